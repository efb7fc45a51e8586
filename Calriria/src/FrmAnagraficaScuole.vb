' Lists school records in a grid and shows the selected one in two text boxes and three data
' controls (UIndirizzo, UExtra, UAltridati_DISTR). The Load and Shown handlers set up read-only or
' insert mode from the constructor flag and bind the grid through CaricaDataSet. Grid clicks go
' through SelezionaRiga, which reloads the chosen school from the database by its
' CodMeccanografico and fills the controls. Toolbar buttons move StatoForm between "LETTURA",
' "INSERIMENTO" and "MODIFICA" through ModalitaInserisci and ModalitaNormale. Save runs
' SalvaAnagrafica, which validates with ControllaVincoli, writes the record, rebinds the grid and
' reselects the row; in external-insert mode it hides the form instead and leaves the code in
' _CodiceInserito.
Imports dbutility
Imports dbutility.CalriRia
Imports DevComponents.DotNetBar.SuperGrid
Public Class FrmAnagraficaScuole
    ''' <summary>
    ''' Record template passed to GetRecord_AsDataTable in CaricaDataSet; it is not changed anywhere
    ''' in this class.
    ''' </summary>
    Private ObjScuola As New dbutility.CalriRia.Database.Mapping.ANSCU0F
    ''' <summary>
    ''' CodMeccanografico of the school last shown by SelezionaRiga; a MODIFICA save reloads the
    ''' stored record by this code and reselects it afterwards.
    ''' </summary>
    Private _codiceSelezionato As String
    ''' <summary>
    ''' Row count taken from the grid; ModalitaNormale uses it to pick the toolbar layout, with zero
    ''' giving the empty-archive items.
    ''' </summary>
    Private Nrecord As Integer
    Private RecordCorrente As Integer
    ''' <summary>
    ''' Holds "LETTURA", "INSERIMENTO" or "MODIFICA"; SalvaAnagrafica and ControllaVincoli compare
    ''' these exact uppercase strings.
    ''' </summary>
    Private StatoForm As String
    ''' <summary>
    ''' Set only by the constructors; when True the form opens in insert state and a save hides the
    ''' form instead of returning to read mode.
    ''' </summary>
    Private FlagInserimentoEsterno As Boolean = False
    ''' <summary>
    ''' Starts True and is cleared only in the read-only branch of Load; while True, SelezionaRiga
    ''' and the grid click handlers do nothing, so in external-insert mode clicks never fill the
    ''' controls.
    ''' </summary>
    Private _FlagLoad As Boolean = True
    ''' <summary>
    ''' Filled by SalvaAnagrafica before it hides the form in external mode; a failed modification
    ''' sets it to 0.
    ''' </summary>
    Public _CodiceInserito As Integer = 0
    Public Event ExecutionStopped(ByVal Result As Boolean)
    ''' <summary>
    ''' Opens the form for normal browsing, with grid clicks enabled once Load has run.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        FlagInserimentoEsterno = False
    End Sub
    ''' <summary>
    ''' Passing True opens the form directly in insert state, for a caller that wants one new school
    ''' back.
    ''' </summary>
    Public Sub New(ByVal IFlagInserimentoEsterno As Boolean)
        InitializeComponent()
        FlagInserimentoEsterno = IFlagInserimentoEsterno
    End Sub
#Region "TITOLO: Caricamento Form"
    ''' <summary>
    ''' Sets the "TIPO_SCUOLE" interface on two controls first, then locks every field unless the
    ''' form was opened for external insert.
    ''' </summary>
    Private Sub FrmAnagraficaScuole_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.UExtra.SetInterfaccia = "TIPO_SCUOLE"
        Me.UAltridati_DISTR.SetInterfaccia = "TIPO_SCUOLE"
        If FlagInserimentoEsterno Then
            StatoForm = "INSERIMENTO"
            GestoreForm.Controlli.MenuTool.PutItem_InsertMod(Me.ToolStrip)
        Else
            Me.TxtDenominazione.ReadOnly = True
            Me.TxtDenominazione.BackColor = Color.WhiteSmoke
            Me.txtCodice.ReadOnly = True
            Me.txtCodice.BackColor = Color.WhiteSmoke
            Me.UExtra.SetTipoOperazione = "LETTURA"
            Me.UIndirizzo.SetTipoOperazione = "LETTURA"
            Me.UAltridati_DISTR.SetTipoOperazione = "LETTURA"
            Me.UExtra.MettiInLettura(True, "", "")
            Me.UIndirizzo.MettiInLettura(True, "", "")
            Me.UAltridati_DISTR.MettiInLettura(True, "", "")
            StatoForm = "LETTURA"
            ' Clearing the flag here is what lets grid clicks and SelezionaRiga start working.
            _FlagLoad = False
        End If
    End Sub
    ''' <summary>
    ''' Loads data only once the form is visible, so the progress control in CaricaDataSet can be
    ''' seen.
    ''' </summary>
    Private Sub FrmAnagraficaScuole_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        CaricaDataSet()
        Me.Nrecord = Me.DGVScuola.PrimaryGrid.Rows.Count

        ' With zero rows the label says no schools exist and the toolbar gets the zero-record
        ' items; otherwise it shows the count.
        If Nrecord = 0 Then
            GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(Me.ToolStrip)
            Me.LabelXGrid.Text = "Nessuna Anagrafica Scuola Presente"
        Else
            GestoreForm.Controlli.MenuTool.PutItem_InRecordNONZero(Me.ToolStrip)
            Me.LabelXGrid.Text = "Anagrafiche Scuola Presente : " & Me.DGVScuola.PrimaryGrid.Rows.Count
        End If
        ' In external mode this replaces whichever toolbar layout was chosen above with the
        ' insert/modify items.
        If FlagInserimentoEsterno Then GestoreForm.Controlli.MenuTool.PutItem_InsertMod(Me.ToolStrip)
    End Sub
    ''' <summary>
    ''' Must run after the DataSource is set, because the columns come from the bound table.
    ''' </summary>
    Private Sub ModificaLayoutDataGrid()
        'Questo sub modifica il layout dei dati della datagrid
        For k = 0 To Me.DGVScuola.PrimaryGrid.Columns.Count - 1
            ' Names are compared trimmed and uppercased; only the seven listed columns stay
            ' visible, so a column named CodScu falls to Case Else and is hidden.
            Select Case DGVScuola.PrimaryGrid.Columns(k).Name.ToUpper.Trim
                Case "SCUOLA"
                    Me.DGVScuola.PrimaryGrid.Columns(k).HeaderText = "Denominazione"
                    Me.DGVScuola.PrimaryGrid.Columns(k).Visible = True
                    Me.DGVScuola.PrimaryGrid.Columns(k).Width = 200
                Case "CODMECCANOGRAFICO"
                    Me.DGVScuola.PrimaryGrid.Columns(k).HeaderText = "Cod. Mecc."
                    Me.DGVScuola.PrimaryGrid.Columns(k).Visible = True
                    Me.DGVScuola.PrimaryGrid.Columns(k).ToolTip = "Codice Meccanografico"
                Case "INDI"
                    Me.DGVScuola.PrimaryGrid.Columns(k).HeaderText = "Indirizzo"
                    Me.DGVScuola.PrimaryGrid.Columns(k).Visible = True
                    Me.DGVScuola.PrimaryGrid.Columns(k).Width = 200
                Case "COMUNE"
                    Me.DGVScuola.PrimaryGrid.Columns(k).HeaderText = "Comune"
                    Me.DGVScuola.PrimaryGrid.Columns(k).Visible = True
                    Me.DGVScuola.PrimaryGrid.Columns(k).Width = 150
                Case "PROVINCIA"
                    Me.DGVScuola.PrimaryGrid.Columns(k).HeaderText = "Provincia"
                    Me.DGVScuola.PrimaryGrid.Columns(k).Visible = True
                    Me.DGVScuola.PrimaryGrid.Columns(k).Width = 60
                Case "TEL"
                    Me.DGVScuola.PrimaryGrid.Columns(k).HeaderText = "Telefono"
                    Me.DGVScuola.PrimaryGrid.Columns(k).Visible = True
                Case "FAX"
                    Me.DGVScuola.PrimaryGrid.Columns(k).HeaderText = "Fax"
                    Me.DGVScuola.PrimaryGrid.Columns(k).Visible = True
                Case Else
                    Me.DGVScuola.PrimaryGrid.Columns(k).Visible = False
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Renames the known columns of a table in place, matched by Caption, and removes every other
    ''' column.
    ''' </summary>
    Private Sub ModificaLayoutdataTableExel(ByRef Idt As DataTable)
        'Questo sub modifica il layout dei dati, usato per i dati caricati in memoria da excel
        For Each col As DataColumn In Idt.Columns
            Select Case col.Caption.ToString.Trim.ToUpper
                Case "SCUOLA"
                    col.ColumnName = "Denominazione"
                ' These are names the renames above produce; when Caption has not been set on its
                ' own it follows ColumnName, so listing them keeps renamed columns on a restarted
                ' pass. For example, with SCUOLA, X and COMUNE, SCUOLA becomes Denominazione and X
                ' is removed; the restart then keeps DENOMINAZIONE and COMUNE.
                Case "DENOMINAZIONE", "INDIRIZZO", "TELEFONO"
                Case "CODMECCANOGRAFICO"
                    col.ColumnName = "CodMeccanografico"
                Case "INDI"
                    col.ColumnName = "Indirizzo"
                Case "COMUNE"
                    col.ColumnName = "Comune"
                Case "PROVINCIA"
                    col.ColumnName = "Provincia"
                Case "TEL"
                    col.ColumnName = "Telefono"
                Case "FAX"
                    col.ColumnName = "Fax"
                Case Else
                    ' Removing a column inside For Each breaks the enumerator, so the scan
                    ' restarts on the smaller table and this pass returns at once.
                    Idt.Columns.Remove(col)
                    ModificaLayoutdataTableExel(Idt)
                    Return
            End Select
        Next
    End Sub
    ''' <summary>
    ''' Reads the schools for the working province on the UI thread, binds them to the grid and then
    ''' applies the column layout.
    ''' </summary>
    Private Sub CaricaDataSet()
        Dim ANS As New Database.Mapping.ANSCU0F
        Dim Idt As New DataTable("Scuole")
#Region "Esempio Lettura Tab AS400 filtrando per condizioni"
        _pErrore = ""
        ' Error text, if any, comes back in _pErrore; the result table may be Nothing.
        Idt = ANS.GetRecord_AsDataTable(ObjScuola, _pErrore, False, "", InfoAzienda.IdProvinciaLavoro)

        Me.CP_Caricamento.Visible = True
        Me.Timer_Avanzamento.Enabled = True
        ' The pause and DoEvents let the progress control paint before the binding blocks the UI
        ' thread.
        System.Threading.Thread.Sleep(100)
        System.Windows.Forms.Application.DoEvents()

        Me.DGVScuola.PrimaryGrid.DataSource = Idt
        Me.DGVScuola.Refresh()

        Me.CP_Caricamento.Visible = False
        Me.Timer_Avanzamento.Enabled = False
        System.Threading.Thread.Sleep(100)
        System.Windows.Forms.Application.DoEvents()

        ' The layout is skipped when no table came back, since there would be no columns to set.
        If Idt Is Nothing Then
            Return
        Else
            ModificaLayoutDataGrid()
        End If

#End Region
    End Sub
    ''' <summary>
    ''' With no argument it reads the code from the grid selection, otherwise it uses the code
    ''' given; it then reloads that school and returns its code.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal CODSCU As String = "") As String
        If _FlagLoad = True Then
            ' The Integer -1 is converted to the String "-1"; nothing on screen is changed.
            Return -1
        Else
            Dim dr As DataRow = Nothing
            Dim codice As String = ""

            If CODSCU.Trim.Length = 0 Then
                ' With several selected rows each one overwrites codice, so the last selected row
                ' is the one shown; with none, codice stays empty and the controls keep their
                ' content.
                For k = 0 To DGVScuola.PrimaryGrid.SelectedRowCount - 1
                    codice = ""
                    Try
                        codice = Me.DGVScuola.PrimaryGrid.SelectedRows(k)("CodMeccanografico").value.ToString.Trim
                        _codiceSelezionato = codice
                    Catch ex As Exception
                        MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        ' Any failure reading the cell, such as a missing column, ends with a
                        ' message and an empty code.
                        Return ""
                    End Try
                Next
            Else
                codice = CODSCU
                _codiceSelezionato = codice
            End If
            'Richiama i dati della scuola selezionata per visualizzarla nella maschera
            If codice.Trim.Length > 0 Then
                _pErrore = ""
                ' Reloads the record from the database instead of reading grid cells, so the
                ' controls show stored values.
                Dim ANS As New Database.Mapping.ANSCU0F(codice, False)
                TxtDenominazione.Text = ANS.Scuola
                Me.txtCodice.Text = ANS.CodMeccanografico
                Me.UIndirizzo.popola(ANS)
                Me.UExtra.popola(ANS)
                Me.UAltridati_DISTR.popola(ANS)
            End If
            Return codice
        End If
    End Function
#End Region
#Region "TITOLO Gestione Tool bar"
    ''' <summary>
    ''' Returns every field to read-only and re-enables the grid that ModalitaInserisci disabled.
    ''' </summary>
    Private Sub ModalitaNormale()
        StatoForm = "LETTURA"
        TxtDenominazione.ReadOnly = True
        Me.txtCodice.ReadOnly = True
        TxtDenominazione.BackColor = Color.WhiteSmoke
        Me.txtCodice.BackColor = Color.WhiteSmoke

        Me.UIndirizzo.SetTipoOperazione = StatoForm
        Me.UExtra.SetTipoOperazione = StatoForm
        Me.UAltridati_DISTR.SetTipoOperazione = StatoForm

        UIndirizzo.MettiInLettura(True, "", "")
        UAltridati_DISTR.MettiInLettura(True, "", "")
        UExtra.MettiInLettura(True, "", "")

        ' Nrecord is raised by a successful insert in SalvaAnagrafica, so the first school saved
        ' moves the toolbar off the zero-record layout.
        If Nrecord = 0 Then
            GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(Me.ToolStrip)
            Me.LabelXGrid.Text = "Nessuna Anagrafica Scuola Presente"
        Else
            GestoreForm.Controlli.MenuTool.PutItem_redo(Me.ToolStrip)
            Me.LabelXGrid.Text = "Anagrafica Scuole Presenti : " & Me.DGVScuola.PrimaryGrid.Rows.Count
        End If
        Me.DGVScuola.Enabled = True
    End Sub
    ''' <summary>
    ''' Opens the fields for editing; INSERIMENTO also clears them, MODIFICA keeps the loaded
    ''' values.
    ''' </summary>
    Private Sub ModalitaInserisci(ByVal stato As String)
        Select Case stato
            Case "INSERIMENTO"
                Dim iRes As Integer = 0
                Dim iErr As String = String.Empty
                ' If the highest CODSCU can't be read, the error is shown and the method exits
                ' before any control or the grid changes.
                If Not GetMaxCodiceScuola(iRes, iErr) Then
                    MessageBox.Show(iErr, "Nuovo")
                    Exit Sub
                End If
                Me.UIndirizzo.MettiInLettura(False, "INSERIMENTO", "")
                Me.UIndirizzo.SetTipoOperazione = "INSERIMENTO"
                Me.UAltridati_DISTR.SetTipoOperazione = "INSERIMENTO"
                Me.UExtra.SetTipoOperazione = "INSERIMENTO"
                Me.txtCodice.ReadOnly = False
                Me.TxtDenominazione.ReadOnly = False
                Me.TxtDenominazione.BackColor = Color.White
                Me.txtCodice.BackColor = Color.White
                Me.txtCodice.Text = ""
                Me.TxtDenominazione.Text = ""

                Me.UIndirizzo.PulisciControlli(False)
                Me.UAltridati_DISTR.PulisciControlli(False)
                Me.UAltridati_DISTR.MettiInLettura(False, "INSERIMENTO", "")
                Me.UExtra.PulisciControlli(False)

                Dim NuovaScuola As New Database.Mapping.ANSCU0F
                Me.UIndirizzo.SetTipoOperazione = "INSERIMENTO"
                Me.UAltridati_DISTR.SetTipoOperazione = "INSERIMENTO"
                Me.UExtra.SetTipoOperazione = "INSERIMENTO"
                ' The next code is the current highest plus one, so a highest of 41 gives 42.
                NuovaScuola.CodScu = iRes + 1

                ' Nrecord follows the rows actually in the grid; the new row is counted only
                ' once it is saved.
                Me.Nrecord = Me.DGVScuola.PrimaryGrid.Rows.Count
                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(Me.ToolStrip)

                Me.txtCodice.Focus()
            Case "MODIFICA"
                Me.TxtDenominazione.ReadOnly = False
                Me.txtCodice.ReadOnly = False
                ' StatoForm, passed here, has already been set to "MODIFICA" by the calling button
                ' handler.
                Me.UIndirizzo.MettiInLettura(False, StatoForm, "")
                Me.UAltridati_DISTR.MettiInLettura(False, StatoForm, "")
                Me.UExtra.MettiInLettura(False, StatoForm, "")
                Me.UIndirizzo.SetTipoOperazione = "MODIFICA"
                Me.UAltridati_DISTR.SetTipoOperazione = "MODIFICA"
                Me.UExtra.SetTipoOperazione = "MODIFICA"
                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(Me.ToolStrip)
                Me.txtCodice.Focus()
        End Select
        ' Disabling the grid stops a click from calling SelezionaRiga and overwriting the fields
        ' being edited.
        Me.DGVScuola.Enabled = False
    End Sub
    ''' <summary>
    ''' Passes the highest CODSCU and any error text back through the ByRef arguments; False means
    ''' the query failed.
    ''' </summary>
    Private Function GetMaxCodiceScuola(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim QueryScuole As New Database.Query.ANSCU0F
        If Not QueryScuole.GetMaxCODSCU(iResult, Err) Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Builds a record from the form, validates it, writes it and rebinds the grid; False leaves
    ''' the form in edit mode so the user can retry.
    ''' </summary>
    Private Function SalvaAnagrafica() As Boolean
        Dim Ianagrafica As New Database.Mapping.ANSCU0F

        Ianagrafica.Scuola = Me.TxtDenominazione.Text
        ' Each control's GetValori receives the record and returns it with its own fields filled,
        ' so the three calls build up one object.
        Ianagrafica = Me.UIndirizzo.GetValori(Ianagrafica)
        Ianagrafica = Me.UAltridati_DISTR.GetValori(Ianagrafica)
        Ianagrafica = Me.UExtra.GetValori(Ianagrafica)

        Ianagrafica.CodMeccanografico = Me.txtCodice.Text

        ' Validation runs before any write; the duplicate-code check inside it applies only to
        ' INSERIMENTO.
        If Not ControllaVincoli(Ianagrafica, Me.StatoForm) Then
            Return False
        End If

        Select Case Me.StatoForm
            Case "INSERIMENTO"
                Dim _pErr As String = ""
                Dim Res As Boolean = Ianagrafica._Inserisci(Ianagrafica, _pErr)

                If Not Res Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "L'inserimento non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server " & vbCrLf & "Errore : " & _pErr, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If Me.FlagInserimentoEsterno Then
                        'CODICE DI RITORNO
                        Me._CodiceInserito = Ianagrafica.CodScu
                        Me.Hide()
                    End If
                    Return False
                End If
                ' In external mode the method returns right after a good insert, before the grid
                ' is rebuilt.
                If Me.FlagInserimentoEsterno Then
                    'CODICE DI RITORNO
                    Me._CodiceInserito = Ianagrafica.CodScu
                    Me.Hide()
                    Return True
                End If
                _pErrore = ""
                ' Res is always True at this point, so one row is added to the count, for example
                ' 0 to 1.
                If Res Then
                    'Aggiunge un record in caso di inserimento
                    Nrecord = Nrecord + 1
                End If
            Case "MODIFICA"
                _pErrore = ""
                ' The stored record is reloaded by the selected code and the edited values are
                ' laid over it; txtCodice is not copied back in this branch.
                Ianagrafica = New Database.Mapping.ANSCU0F(_codiceSelezionato, False)
                Ianagrafica.Scuola = Me.TxtDenominazione.Text

                Ianagrafica = Me.UIndirizzo.GetValori(Ianagrafica)
                Ianagrafica = Me.UAltridati_DISTR.GetValori(Ianagrafica)
                Ianagrafica = Me.UExtra.GetValori(Ianagrafica)

                _pErrore = ""
                Dim Res As Boolean = Ianagrafica._Modifica(Ianagrafica, _pErrore)

                If Not Res Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "La modifica di " & Ianagrafica.Scuola & " non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If Me.FlagInserimentoEsterno Then
                        'CODICE DI RITORNO
                        Me._CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                End If
                If Me.FlagInserimentoEsterno Then
                    'CODICE DI RITORNO
                    Me._CodiceInserito = Ianagrafica.CodScu
                    Me.Hide()
                    Return True
                End If
        End Select
#Region "Popola DataGrid"
        'Popola la datagrid rileggendo la registrazione
        Dim iRiga As Integer = 0
        Try
            If Me.DGVScuola.PrimaryGrid.Rows.Count > 0 Then
                iRiga = Me.DGVScuola.PrimaryGrid.SelectedRows(0).Index
            End If
        Catch ex As Exception

        End Try
        ' The code is captured before CaricaDataSet rebinds the grid and drops the selection, so
        ' the edited school can be reselected.
        Dim sCodice As String = ""
        If Me.StatoForm = "MODIFICA" Then
            sCodice = _codiceSelezionato
        End If

        CaricaDataSet()
#End Region
        Me.TxtDenominazione.ReadOnly = True
        Me.TxtDenominazione.BackColor = Color.WhiteSmoke
        Me.txtCodice.ReadOnly = True
        Me.txtCodice.BackColor = Color.WhiteSmoke
        'Se tutto è andato bene ritorna in normale
        Me.UIndirizzo.MettiInLettura(True, StatoForm, "")
        Me.UAltridati_DISTR.MettiInLettura(True, StatoForm, "")
        Me.UExtra.MettiInLettura(True, StatoForm, "")

        '------------------------------------------
        'Carica datatable per Filtri Movimentazione 
        '------------------------------------------
        Dim CodComunePiuUsati As String = ""
        Dim CodProvPiuUsate As String = ""

        ' Builds comma lists of commune and province ids from the shared filter table; rows (5,1)
        ' and (7,1) give "5,7," and "1,1,".
        For Each dr As Object In PublicDataTable.pFiltriComuniLavoro.Rows
            CodComunePiuUsati += dr("IdComune") & ","
            CodProvPiuUsate += dr("IdProvincia") & ","
        Next

        ' Both lists grow by one entry per row, so testing only the commune list is enough; the
        ' trailing comma is cut, giving "5,7" and "1,1".
        If CodComunePiuUsati.Trim.Length > 0 Then
            CodComunePiuUsati = CodComunePiuUsati.Substring(0, CodComunePiuUsati.Length - 1)
            CodProvPiuUsate = CodProvPiuUsate.Substring(0, CodProvPiuUsate.Length - 1)

            Dim oScuola As New Database.Mapping.ANSCU0F
            ' The shared table of schools used by the movement filters is refreshed from those
            ' provinces; with no filter rows it is left as it was.
            PublicDataTable.pFiltriScuoleUtilizzate = oScuola.GetEleconByProvincia_AsDataTable(CodProvPiuUsate, _pErrore)
        End If
        '------------------------------------------

        Select Case Me.StatoForm
            Case "INSERIMENTO"
                ' The list is ordered by code, so the new school is shown by its code and its row selected.
                For Each r As GridRow In Me.DGVScuola.PrimaryGrid.Rows
                    ' Every row with the new code is selected, and SelezionaRiga then fills the
                    ' controls from the database.
                    If r("CodMeccanografico").Value.ToString.Trim = Ianagrafica.CodMeccanografico.Trim Then Me.DGVScuola.PrimaryGrid.Select(r)
                Next
                SelezionaRiga(Ianagrafica.CodMeccanografico)
                Return True
            ' Any state other than these two reaches End Function and returns the default False.
            Case "MODIFICA"
                SelezionaRiga(sCodice)
                Return True
        End Select

    End Function

    ''' <summary>
    ''' Checks run in order and the first failure shows its message and returns False, so a record
    ''' missing both code and name reports only the code.
    ''' </summary>
    Private Function ControllaVincoli(ByVal Ianagrafica As Database.Mapping.ANSCU0F, ByVal StatoForm As String) As Boolean
        Dim MessaggioBase As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbCrLf & " Impossibile continuare!!!"

        If Ianagrafica.CodMeccanografico.Trim.Length = 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & MessaggioBase.Replace("XXX", "CODICE MACCANOGRAFICO"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return False
        End If

        If Ianagrafica.Scuola.Trim.Length = 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & MessaggioBase.Replace("XXX", "DENOMINAZIONE SCUOLA"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return False
        End If
        ' Zero or a negative IdComune counts as no commune chosen.
        If Ianagrafica.IdComune <= 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & MessaggioBase.Replace("XXX", "COMUNE SCUOLA"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return False
        End If
        If StatoForm = "INSERIMENTO" Then
            Dim oScuola As New Database.Mapping.ANSCU0F
            oScuola.CodMeccanografico = Ianagrafica.CodMeccanografico
            _pErrore = ""
            ' Looks up the code entered; any row returned means the school already exists, so the
            ' insert is refused.
            Dim Dt As DataTable = oScuola.GetRecord_AsDataTable(oScuola, _pErrore, True, "", "")
            If Dt IsNot Nothing AndAlso Dt.Rows.Count > 0 Then
                MessageBox.Show("Attenzione " & vbCrLf & "la SCUOLA con codice maccanografico " & oScuola.CodMeccanografico & " è gia presente in archivio ", "Anagrafica Già presente ", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Return False
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Setting FilterExpr to Nothing on every column removes all grid filters.
    ''' </summary>
    Private Sub TPulisciFitlri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPulisciFitlri.Click
        Dim objGridPanel As GridPanel = Me.DGVScuola.PrimaryGrid
        For Each column As GridColumn In objGridPanel.Columns
            column.FilterExpr = Nothing
        Next
    End Sub
    ''' <summary>
    ''' Cancels an edit: the form returns to read mode and the selected school is reloaded from the
    ''' database, discarding unsaved changes.
    ''' </summary>
    Private Sub Tredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tredo.Click
        ModalitaNormale()
        SelezionaRiga("")
    End Sub
    ''' <summary>
    ''' The insert flow needs StatoForm set before ModalitaInserisci, which SalvaAnagrafica later
    ''' branches on.
    ''' </summary>
    Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click
        StatoForm = "INSERIMENTO"
        ModalitaInserisci(StatoForm)
        Me.txtCodice.Focus()
    End Sub
    Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDel.Click
        Dim sResp As String = String.Empty
        Try

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' T_Modifica_Click below does the same; both buttons open the loaded school for editing.
    ''' </summary>
    Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        Me.TxtDenominazione.Focus()
    End Sub
    ''' <summary>
    ''' Shows the progress control while saving; on failure only the progress is reset, and the form
    ''' stays in edit mode.
    ''' </summary>
    Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
        Me.CP_Caricamento.Value = 0
        Me.CP_Caricamento.Visible = True
        Me.Timer_Avanzamento.Enabled = True
        System.Threading.Thread.Sleep(50)
        System.Windows.Forms.Application.DoEvents()
        Dim Res As Boolean = SalvaAnagrafica()
        If Not Res Then
            Me.CP_Caricamento.Value = 0
            Me.CP_Caricamento.Visible = False
            Me.Timer_Avanzamento.Enabled = False
            System.Threading.Thread.Sleep(50)
            System.Windows.Forms.Application.DoEvents()
            Exit Sub
        End If
        Me.LabelXGrid.Text = "Anagrafica Ente Presente : " & Me.DGVScuola.PrimaryGrid.Rows.Count
        ' After a successful save the form goes back to read mode through ModalitaNormale.
        StatoForm = "LETTURA"
        ModalitaNormale()
        Me.CP_Caricamento.Value = 0
        Me.CP_Caricamento.Visible = False
        Me.Timer_Avanzamento.Enabled = False
        System.Threading.Thread.Sleep(50)
        System.Windows.Forms.Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Hide keeps the instance and its fields, such as _CodiceInserito, available to whoever showed
    ''' it.
    ''' </summary>
    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
        Me.Hide()
    End Sub
    Private Sub T_HELP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region
    ''' <summary>
    ''' A click can raise more than one of these three events, and each reloads the selected school.
    ''' </summary>
    Private Sub DGVScuola_CellClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridCellClickEventArgs) Handles DGVScuola.CellClick
        If _FlagLoad Then Exit Sub
        SelezionaRiga("")
    End Sub
    Private Sub DGVScuola_RowClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridRowClickEventArgs) Handles DGVScuola.RowClick
        If _FlagLoad Then Exit Sub
        SelezionaRiga("")
    End Sub
    Private Sub DGVScuola_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DGVScuola.Click
        If _FlagLoad Then Exit Sub
        SelezionaRiga("")
    End Sub
    Private Sub T_Modifica_Click(ByVal sender As Object, ByVal e As EventArgs) Handles T_Modifica.Click
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        Me.TxtDenominazione.Focus()
    End Sub
    ''' <summary>
    ''' Advances by 2 per tick and wraps: 0, 2, …, 98, 100, then back to 0; because TSave starts
    ''' from 0, the value lands exactly on 100.
    ''' </summary>
    Private Sub Timer_Avanzamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick
        Me.CP_Caricamento.Value += 2
        If Me.CP_Caricamento.Value = 100 Then Me.CP_Caricamento.Value = 0
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
