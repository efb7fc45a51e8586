' Maintains the distributor and wholesaler records held as ANADIS0F objects. A SuperGrid lists
' every record, and picking a row loads the full record into a name text box and five user
' controls, which all read from and write to the same ANADIS0F instance through popola and
' GetValori. The text in StatoForm (LETTURA, INSERIMENTO, MODIFICA, RICERCA) decides how the
' toolbar buttons, the save routine and the controls behave. Load sets the starting mode, Shown
' binds the data and then clears _InLoading, and Save checks the record, writes it, reloads the
' grid and selects the saved row again. When opened for an external insert, the form hides itself
' after the save attempt and leaves the resulting code in _CodiceInserito.
#Region "Imports"

Imports DevComponents.DotNetBar

#End Region


Public Class FrmAnagraficaDistributore
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "EVENTI & DELEGATE"
    Public Event ExecutionStopped(ByVal Result As Boolean)
#End Region

    ''' <summary>
    ''' Stays True until Shown has bound the data, so grid events raised while the data is being bound do
    ''' not load records.
    ''' </summary>
    Dim _InLoading As Boolean = True
    Dim ObjGrossisti As New dbutility.CalriRia.Database.Mapping.ANADIS0F
    ''' <summary>
    ''' Code of the record now shown, kept as text. In MODIFICA mode SalvaAnagrafica reloads this
    ''' record before applying the edits.
    ''' </summary>
    Dim _codiceSelezionato As String
    ''' <summary>
    ''' Row count that picks the toolbar layout. Shown sets it from the grid and each successful
    ''' insert adds one; a reload does not recount it.
    ''' </summary>
    Dim Nrecord As Integer
    ''' <summary>
    ''' Current mode. Save, the toolbar handlers and the user controls all compare this exact
    ''' uppercase text, so a misspelt value matches no branch.
    ''' </summary>
    Dim StatoForm As String
    ''' <summary>
    ''' True when the form only adds or edits one record for another caller; SalvaAnagrafica then
    ''' hides the form after the save attempt instead of going back to the list.
    ''' </summary>
    Dim FlagInserimentoEsterno As Boolean = False
    ''' <summary>
    ''' Replaced by each CaricaDataSet call and bound straight to the grid.
    ''' </summary>
    Dim TAnagrafica As DataTable = New DataTable("Grossisto")
    ''' <summary>
    ''' Result for an external caller: the saved record's code on success, 0 on failure.
    ''' SelezionaRiga also overwrites it with the code of every record it loads.
    ''' </summary>
    Public _CodiceInserito As Integer = 0


    ''' <summary>
    ''' Normal browsing mode: the form opens read-only on the full list.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungi le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        FlagInserimentoEsterno = False
    End Sub


    ''' <summary>
    ''' Passing True opens the form in external insert mode, as handled by Load and SalvaAnagrafica.
    ''' </summary>
    Public Sub New(ByVal IFlagInserimentoEsterno As Boolean)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungi le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        FlagInserimentoEsterno = IFlagInserimentoEsterno

    End Sub

    ''' <summary>
    ''' Both interface keys are set before any mode change, so the type and extra controls are
    ''' configured before they are locked or cleared.
    ''' </summary>
    Private Sub FrmAnagraficaDistributore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UTipoSoggetto.SetInterfaccia = "TIPO_GROSSISTADISTRIBUTORE"
        UExtra.SetInterfaccia = "TIPO_GROSSISTADISTRIBUTORE"
        ' In external mode the controls are not locked for reading; only the state and the toolbar
        ' are switched to insert.
        If FlagInserimentoEsterno Then
            'un inserimento Esterno ... solo inserimento ... 
            StatoForm = "INSERIMENTO"
            Calriria.GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
        Else
            TxtDenominazione.ReadOnly = True
            UExtra.SetTipoOperazione = "LETTURA"
            UIndirizzo.SetTipoOperazione = "LETTURA"
            UOrari.SetTipoOperazione = "LETTURA"
            UGiorniApertura.SetTipoOperazione = "LETTURA"
            UTipoSoggetto.SetTipoOperazione = "LETTURA"
            UExtra.MettiInLettura(True, "", "")
            UIndirizzo.MettiInLettura(True, "", "")
            UOrari.MettiInLettura(True, "", "")
            UGiorniApertura.MettiInLettura(True, "", "")
            UTipoSoggetto.MettiInLettura(True, "", "")
            StatoForm = "LETTURA"
        End If
    End Sub
    
    ''' <summary>
    ''' Runs after Load, so the mode is already set when the data is bound and the first row is
    ''' shown.
    ''' </summary>
    Private Sub FrmAnagraficaDistributore_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        CaricaDataSet()

        Nrecord = DGVGrossisti.PrimaryGrid.Rows.Count
        If Nrecord = 0 Then
            Calriria.GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
            LabelXGrid.Text = "Nessuna Anagrafica Distributori /Grossisti Presente : " & DGVGrossisti.PrimaryGrid.Rows.Count

        Else
            Calriria.GestoreForm.Controlli.MenuTool.PutItem_InRecordNONZero(ToolStrip)
            DGVGrossisti.Focus()
            LabelXGrid.Text = "Anagrafica Distributori /Grossisti Presenti : " & DGVGrossisti.PrimaryGrid.Rows.Count
            ' Must be cleared before SelezionaRiga, which otherwise returns -1 straight away and
            ' leaves the detail controls empty.
            _InLoading = False
            SelezionaRiga()
        End If

        ' Also covers the zero-row path, so the grid events work once the user adds the first
        ' record.
        _InLoading = False

    End Sub
#Region "Caricamento Dati "
    ''' <summary>
    ''' Reads every record with the argument -1 into a new table, binds it to the grid and then
    ''' applies the column layout; any error text lands in the shared _pErrore string.
    ''' </summary>
    Private Sub CaricaDataSet()
        Dim l_Istanza As New dbutility.CalriRia.Database.Mapping.ANADIS0F
        _pErrore = ""
        TAnagrafica = l_Istanza.GetRecord_AsDataTable(-1, _pErrore)

        ' The short sleep and DoEvents give the progress panel a chance to paint before the
        ' binding holds the UI thread.
        CP_Caricamento.Visible = True
        Timer_Avanzamento.Enabled = True
        Threading.Thread.Sleep(100)
        Application.DoEvents()

        DGVGrossisti.PrimaryGrid.DataSource = TAnagrafica
        DGVGrossisti.Refresh()

        CP_Caricamento.Visible = False
        Timer_Avanzamento.Enabled = False
        Threading.Thread.Sleep(100)
        Application.DoEvents()

        ' The column layout is applied only when a table came back.
        If TAnagrafica Is Nothing Then Exit Sub

        ModificaLayoutDataGrid()

    End Sub
    ''' <summary>
    ''' Adds a byte-array column and fills it, row by row, with the bytes of Note.png when MEMO has
    ''' non-blank text or Empty.png when it is blank, both read from the PathNote folder.
    ''' </summary>
    Private Sub AggiungiImgTable(ByRef Tabella As DataTable)
        Tabella.Columns.Add("ImgNote", Type.GetType("System.Byte[]"))
        For Each ObjRow As DataRow In Tabella.Rows
            ObjRow("imgNote") = _
                Calriria.GestoreForm.Controlli.imgBox.GetBytesFromFile(PathNote & IIf(ObjRow("MEMO").ToString.Trim.Length = 0, "Empty.png", "Note.png"))
        Next
        ' Marks the filled rows as unchanged, so the added images do not count as pending edits.
        Tabella.AcceptChanges()
    End Sub

#End Region

#Region "Layout e Dati nelle Form "
    ''' <summary>
    ''' Shows only the five known columns, with Italian headers and set widths, and hides every
    ''' other column. CODICE and MEMO are among the hidden ones, yet SelezionaRiga still reads them
    ''' through the row cells.
    ''' </summary>
    Private Sub ModificaLayoutDataGrid()
        Dim N As Integer = DGVGrossisti.PrimaryGrid.Columns.Count - 1
        For Nc As Integer = 0 To N
            Select Case DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Name.ToUpper.Trim
                Case "DESCRI"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).HeaderText = "Rag. Sociale"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Visible = True
                Case "TEL"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).HeaderText = "Telefono"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Visible = True
                Case "INDI"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).HeaderText = "Indirizzo"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Visible = True
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Width = 250
                Case "COMUNE"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).HeaderText = "Comune"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Visible = True
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Width = 150
                Case "PRO"
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).HeaderText = "Prov."
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Visible = True
                    ' The province column fills whatever width the fixed-size columns leave over.
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).AutoSizeMode = DevComponents.DotNetBar.SuperGrid.ColumnAutoSizeMode.Fill
                Case Else
                    DGVGrossisti.PrimaryGrid.Columns.Item(Nc).Visible = False
            End Select
        Next

    End Sub
    ''' <summary>
    ''' Renames the known captions for export and removes every other column. A caption defaults to
    ''' the column name when none was set.
    ''' </summary>
    Private Sub ModificaLayoutDataTableExcel(ByRef idT As DataTable)
        Dim iC As DataColumn
        For Each iC In idT.Columns
            Select Case iC.Caption.ToString.Trim.ToUpper
                Case "RAGIONESOCIALE", "TELEFONO", "INDIRIZZO", "PROVINCIA"

                Case "DESCRI"
                    iC.Caption = "RAGIONESOCIALE"
                Case "TEL"
                    iC.Caption = "Telefono"
                Case "INDI"
                    iC.Caption = "Indirizzo"
                Case "COMUNE"
                    iC.Caption = "Comune"
                Case "PRO"
                    iC.Caption = "PROVINCIA"
                Case Else
                    ' Removing a column during For Each breaks the enumeration, so the scan
                    ' restarts on the smaller table and this pass ends. Example with DESCRI,
                    ' CODICE, TEL: DESCRI becomes RAGIONESOCIALE, CODICE is removed and the scan
                    ' restarts, RAGIONESOCIALE is kept by the first case, and TEL becomes
                    ' Telefono.
                    idT.Columns.Remove(iC)
                    ModificaLayoutDataTableExcel(idT)
                    Exit Sub
            End Select

        Next

    End Sub



    ''' <summary>
    ''' Loads one record into the detail controls and returns its code. It returns -1 while loading
    ''' or when reading the selection fails, and 0 when nothing is selected. Passing a code skips
    ''' the grid, so 0 as an argument means "use the selection".
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal CODICEGROS As Integer = 0, Optional ByVal FlagAggiornaNote As Boolean = False) As Integer
        If _InLoading Then Return -1
        Dim Selected As System.Data.DataRow = Nothing
        Dim CodiceDistributore As Integer = 0
        If CODICEGROS = 0 Then
            ' The loop always reads SelectedRows(0), so with several rows selected the result is
            ' the first selected row's code.
            For IRows As Integer = 0 To DGVGrossisti.PrimaryGrid.SelectedRowCount - 1
                CodiceDistributore = 0
                Try
                    CodiceDistributore = DGVGrossisti.PrimaryGrid.SelectedRows(0).cells("CODICE").VALUE
                    _codiceSelezionato = CodiceDistributore
                Catch ex As Exception
                    MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return -1


                End Try
            Next
           

        Else
            CodiceDistributore = CODICEGROS
            _codiceSelezionato = CodiceDistributore
        End If
        ' With a code of 0 no control is touched, so the controls keep whatever they showed
        ' before.
        If CodiceDistributore > 0 Then

            _pErrore = ""

            ' The constructor that takes a code reads that record, so each selection loads fresh
            ' data instead of using the grid row.
            Dim idgrossisiDist As New dbutility.CalriRia.Database.Mapping.ANADIS0F(CodiceDistributore)
            Me.TxtDenominazione.Text = idgrossisiDist.DESCRI
            _CodiceInserito = CodiceDistributore


            UIndirizzo.popola(idgrossisiDist)
            UExtra.popola(idgrossisiDist)
            UGiorniApertura.popola(idgrossisiDist)
            UOrari.popola(idgrossisiDist)
            UTipoSoggetto.popola(idgrossisiDist)

            ' Only the MEMO cell of the selected row is updated, so the grid does not have to be
            ' reloaded after a note changes.
            If FlagAggiornaNote Then
                DGVGrossisti.PrimaryGrid.SelectedRows(0).Cells("MEMO").Value = idgrossisiDist.MEMO
            End If
        End If
        Return CodiceDistributore

    End Function

#End Region

#Region "Gestione Ricerca Conta e Modifica Dati "
    ''' <summary>
    ''' Returns every control to read-only and re-enables the grid that ModalitaInserisci disabled.
    ''' </summary>
    Private Sub ModalitaNormale()
        StatoForm = "LETTURA"
        TxtDenominazione.ReadOnly = True
        UIndirizzo.SetTipoOperazione = StatoForm
        UExtra.SetTipoOperazione = StatoForm
        UOrari.SetTipoOperazione = StatoForm
        UGiorniApertura.SetTipoOperazione = StatoForm
        UTipoSoggetto.SetTipoOperazione = StatoForm

        TxtDenominazione.ReadOnly = True
        UIndirizzo.MettiInLettura(True, "", "")
        UOrari.MettiInLettura(True, "", "")
        UExtra.MettiInLettura(True, "", "")
        UGiorniApertura.MettiInLettura(True, "", "")
        UTipoSoggetto.MettiInLettura(True, "", "")

        ' Nrecord, not the reloaded grid, decides which toolbar layout is used.
        If Nrecord = 0 Then
            Calriria.GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
            LabelXGrid.Text = "Nessuna Anagrafica Presente"

        Else
            Calriria.GestoreForm.Controlli.MenuTool.PutItem_redo(ToolStrip)
            LabelXGrid.Text = "Anagrafica Grossista/Distributore Presenti : " & DGVGrossisti.PrimaryGrid.Rows.Count

        End If
        DGVGrossisti.Enabled = True
    End Sub
    ''' <summary>
    ''' Unlocks the controls for a new or edited record. Any other state, such as RICERCA, matches
    ''' no case and only disables the grid.
    ''' </summary>
    Private Sub ModalitaInserisci(ByVal stato As String)
        Select Case stato
            Case "INSERIMENTO"
                Dim iResult As Integer = 0
                Dim Err As String = String.Empty
                ' If the highest code cannot be read, the method stops here and no control
                ' changes.
                If Not GetMaxCodiceDistributore(iResult, Err) Then
                    MessageBox.Show(Err, "Nuovo")
                    Exit Sub
                End If
                Me.UTipoSoggetto.SetTipoOperazione = "INSERIMENTO"
                TxtDenominazione.ReadOnly = False
                UIndirizzo.SetTipoOperazione = "INSERIMENTO"
                UOrari.SetTipoOperazione = "INSERIMENTO"
                UExtra.SetTipoOperazione = "INSERIMENTO"
                UGiorniApertura.SetTipoOperazione = "INSERIMENTO"

                TxtDenominazione.ReadOnly = False
                TxtDenominazione.Text = ""
                Me.UIndirizzo.PulisciControlli(False)
                UExtra.PulisciControlli(False)
                UTipoSoggetto.PulisciControlli(False)
                UTipoSoggetto.MettiInLettura(False, Me.StatoForm, "")
                UOrari.PulisciControlli(False)
                UOrari.MettiInLettura(False, Me.StatoForm, "")
                UGiorniApertura.PulisciControlli(False)
                UGiorniApertura.MettiInLettura(False, Me.StatoForm, "")
                ' This object stays local. The code actually stored is read again from the
                ' database in SalvaAnagrafica when the record is saved.
                Dim ObjAnagrafica As New dbutility.CalriRia.Database.Mapping.ANADIS0F
                ObjAnagrafica.Codice = iResult + 1
                Calriria.GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)

            Case "MODIFICA"
                TxtDenominazione.ReadOnly = False
                UIndirizzo.MettiInLettura(False, Me.StatoForm, "")
                UOrari.MettiInLettura(False, Me.StatoForm, "")
                UExtra.MettiInLettura(False, Me.StatoForm, "")
                UGiorniApertura.MettiInLettura(False, Me.StatoForm, "")
                UTipoSoggetto.MettiInLettura(False, Me.StatoForm, "")
                UIndirizzo.SetTipoOperazione = "MODIFICA"
                UOrari.SetTipoOperazione = "MODIFICA"
                UExtra.SetTipoOperazione = "MODIFICA"
                UGiorniApertura.SetTipoOperazione = "MODIFICA"
                UTipoSoggetto.SetTipoOperazione = "MODIFICA"

                Calriria.GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)

        End Select
        ' The grid stays disabled while editing so that a click cannot load another record over
        ' unsaved input; ModalitaNormale enables it again.
        DGVGrossisti.Enabled = False
   

    End Sub

    ''' <summary>
    ''' Thin wrapper over the query: on failure it returns False with the message in Err, and
    ''' iResult holds the highest existing code.
    ''' </summary>
    Private Function GetMaxCodiceDistributore(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim qNum As New dbutility.CalriRia.Database.Query.ANADIS0F
        If Not qNum.GetMaxCODICE(iResult, Err) Then
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Builds a record from the name and the five controls, checks it, then inserts or updates it
    ''' according to StatoForm. Afterwards it reloads the grid and selects the saved row. It returns
    ''' True only on success.
    ''' </summary>
    Private Function SalvaAnagrafica() As Boolean
        'RECUPERO I dati dell'Anagrafica 
        Dim Ianagrafica As New dbutility.CalriRia.Database.Mapping.ANADIS0F
        Ianagrafica.DESCRI = Me.TxtDenominazione.Text
        ' Each GetValori call receives the record and returns it with that control's fields set,
        ' so the chain builds one record step by step.
        Ianagrafica = UIndirizzo.GetValori(Ianagrafica)
        Ianagrafica = UOrari.GetValori(Ianagrafica)
        Ianagrafica = UExtra.GetValori(Ianagrafica)
        Ianagrafica = UGiorniApertura.GetValori(Ianagrafica)
        Ianagrafica = UTipoSoggetto.GetValori(Ianagrafica)

        Ianagrafica.UTENTE = Utente.Denominazione
        
        ' Exit Function returns the default False, so a failed check leaves the form in edit mode
        ' with the input kept.
        If Not ControllaVincoli(Ianagrafica, StatoForm) Then Exit Function
        Select Case StatoForm
            Case "INSERIMENTO"
                'devo recuperare Il max Codice
                Dim qNum As New dbutility.CalriRia.Database.Query.ANADIS0F
                Dim MaxCodice As Integer = 0
                If Not qNum.GetMaxCODICE(MaxCodice, _pErrore) Then
                    MessageBox.Show(_pErrore, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If FlagInserimentoEsterno Then
                        ' E' un inserimento esterno e deve essere Chiuso 
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                End If
                ' The new code is the current highest plus one, read just before the insert: if
                ' the highest is 41, the record gets 42.
                MaxCodice = MaxCodice + 1
                Ianagrafica.CODICE = MaxCodice
                'l'inserimento 
                Dim ErrIns As String = ""
                Dim result1 As Boolean = Ianagrafica._Inserisci(Ianagrafica, ErrIns)
                If Not result1 Then
                    'inserimento non è andato a buon fine
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "L'inserimento non è andato a buon fine" & vbCrLf & _
                        "Controllare La connessione al Server " & vbCrLf & "Errore : " & ErrIns, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    If FlagInserimentoEsterno Then
                        ' E' un inserimento esterno e deve essere Chiuso 
                        _CodiceInserito = 0
                        Me.Hide()

                    End If
                    Return False
                End If
                ' In external mode the form hides as soon as the insert succeeds, so the grid is
                ' not reloaded and _CodiceInserito carries the new code.
                If FlagInserimentoEsterno Then
                    ' E' un inserimento esterno e deve essere Chiuso 
                    _CodiceInserito = Ianagrafica.CODICE
                    Me.Hide()
                    Return True
                End If


                _pErrore = ""
                ' Only the insert path counts rows; an update leaves Nrecord as it is.
                If result1 Then Nrecord = Nrecord + 1

            Case "MODIFICA"
                _pErrore = ""
                ' Reloading the stored record first keeps any field the form does not edit; the
                ' form values are then copied over it.
                Ianagrafica = New dbutility.CalriRia.Database.Mapping.ANADIS0F(_codiceSelezionato)
                Ianagrafica.DESCRI = TxtDenominazione.Text
                Ianagrafica = UIndirizzo.GetValori(Ianagrafica)
                Ianagrafica = UOrari.GetValori(Ianagrafica)
                Ianagrafica = UExtra.GetValori(Ianagrafica)
                Ianagrafica = UGiorniApertura.GetValori(Ianagrafica)
                ianagrafica = uTipoSoggetto.GetValori(ianagrafica)

                _pErrore = ""
                Dim result1 As Boolean = Ianagrafica._Modifica(Ianagrafica, _pErrore)
                If Not result1 Then
                    'la modifica non è andata a buon fine
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "La modifica di " & Ianagrafica.DESCRI & " non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    If FlagInserimentoEsterno Then
                        ' E' un inserimento esterno e deve essere Chiuso 
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                End If
                If FlagInserimentoEsterno Then
                    ' E' un inserimento esterno e deve essere Chiuso 
                    _CodiceInserito = Ianagrafica.CODICE
                    Me.Hide()
                    Return True
                End If
        End Select

        Dim Selezionato As Integer = 0
        If DGVGrossisti.PrimaryGrid.Rows.Count > 0 Then
            If StatoForm = "MODIFICA" Then
                Try
                    Selezionato = DGVGrossisti.PrimaryGrid.SelectedRows(0).Index
                Catch ex As Exception
                    Selezionato = 0
                End Try
            End If
        End If

        ' The code is copied before the reload, because selection events during the rebind can
        ' change _codiceSelezionato.
        Dim _CodiceSelezionatoSave As String = String.Empty

        If StatoForm = "MODIFICA" Then _CodiceSelezionatoSave = _codiceSelezionato
        CaricaDataSet()
        TxtDenominazione.ReadOnly = True
        UIndirizzo.MettiInLettura(True, Me.StatoForm, "")
        UOrari.MettiInLettura(True, Me.StatoForm, "")
        UExtra.MettiInLettura(True, Me.StatoForm, "")
        UGiorniApertura.MettiInLettura(True, Me.StatoForm, "")
        UTipoSoggetto.MettiInLettura(True, Me.StatoForm, "")
        Select Case StatoForm
            Case "INSERIMENTO"
                ' The reload leaves no row selected: the new record's row is selected by the code just written.
                For Each r As SuperGrid.GridRow In DGVGrossisti.PrimaryGrid.Rows
                    If r.Cells("CODICE").Value = Ianagrafica.CODICE Then DGVGrossisti.PrimaryGrid.SetActiveRow(r)
                Next
                SelezionaRiga(Ianagrafica.CODICE)
                Return True
            Case "MODIFICA"
                ' The saved text is converted implicitly back to the Integer parameter.
                SelezionaRiga(_CodiceSelezionatoSave)
                Return True
        End Select

    End Function
#End Region
    ''' <summary>
    ''' Requires a non-empty name. For an insert it also warns when similar names exist, and
    ''' answering No stops the save.
    ''' </summary>
    Private Function ControllaVincoli(ByVal Ianagrafica As dbutility.CalriRia.Database.Mapping.ANADIS0F, ByVal StatoForm As String) As Boolean
        'controllo prima che tutti i dati inseriti siano compilati 
        'e siano corretti
        Dim PrimaParte As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbCrLf & " Impossibile continuare!!!"
        If Ianagrafica.DESCRI.Length = 0 Then
            'RAGIONE SOCIALE NON PUò ESSERE VUOTA 
            MessageBox.Show("Attenzione  " & vbCrLf & PrimaParte.Replace("XXX", "RAGIONE SOCIALE"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If StatoForm = "INSERIMENTO" Then
            '   Verifico che non esista già un distributore simile Non lo faccio per la modifica
            Dim Iriscontro As New dbutility.CalriRia.Database.Mapping.ANADIS0F
            ' Names of three characters or fewer skip the similarity check. Otherwise the last
            ' three characters are dropped: "Distribuzioni" (13) is searched as "Distribuzi" (10).
            If Ianagrafica.DESCRI.Length > 3 Then
                Iriscontro.DESCRI = Ianagrafica.DESCRI.Substring(0, Ianagrafica.DESCRI.Length - 3)
                _pErrore = ""
                ' This local table hides the form field of the same name, so the grid's bound
                ' table is not replaced.
                Dim TAnagrafica As DataTable = Iriscontro.GetRecord_AsDataTable(Iriscontro, _pErrore, True)
                If Not TAnagrafica Is Nothing Then
                    If TAnagrafica.Rows.Count > 0 Then
                        If MessageBox.Show("Attenzione " & vbCrLf & "l'anagrafica Grossista / Distributore, presenta forti similituini con altri " & TAnagrafica.Rows.Count & " Record" & vbCrLf & "Continuare con l'inserimento ? ", "Anagrafica Simile ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return False
                    End If
                End If
            End If
        End If
        Return True
    End Function

#Region "interfaccia Utente"
    ''' <summary>
    ''' Only from read mode: it sets RICERCA and, through ModalitaInserisci, simply disables the
    ''' grid.
    ''' </summary>
    Private Sub TSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case StatoForm
            Case "LETTURA"
                StatoForm = "RICERCA"
                ModalitaInserisci(StatoForm)


        End Select
    End Sub
    ''' <summary>
    ''' Cancels editing: it locks the controls and reloads the selected record from the database,
    ''' which discards any unsaved input.
    ''' </summary>
    Private Sub Tredo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tredo.Click
        ModalitaNormale()
        SelezionaRiga()
    End Sub

    ''' <summary>
    ''' Clearing every column's FilterExpr shows all rows again.
    ''' </summary>
    Private Sub TPulisciFitlri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TPulisciFitlri.Click
        For Each c As DevComponents.DotNetBar.SuperGrid.GridColumn In Me.DGVGrossisti.PrimaryGrid.Columns
            c.FilterExpr = Nothing
        Next

    End Sub
    ''' <summary>
    ''' The state must be set before ModalitaInserisci, which branches on it and passes it to the
    ''' controls.
    ''' </summary>
    Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click
        StatoForm = "INSERIMENTO"
        ModalitaInserisci(StatoForm)
        TxtDenominazione.Focus()


    End Sub
    Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        TxtDenominazione.Focus()

    End Sub
    ''' <summary>
    ''' When the save fails or is refused, the form stays in edit mode; only success brings it back
    ''' to reading.
    ''' </summary>
    Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
        If Not SalvaAnagrafica() Then Exit Sub
        LabelXGrid.Text = "Anagrafica Distributori /Grossisti Presenti : " & DGVGrossisti.PrimaryGrid.Rows.Count
        StatoForm = "LETTURA"

        ModalitaNormale()

    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and _CodiceInserito remain readable by
    ''' whoever opened it.
    ''' </summary>
    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
        Me.Hide()
    End Sub
    Private Sub T_HELP_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "Interfaccia a DGV Reply"


    ''' <summary>
    ''' These three grid handlers all load the selected record and do nothing while _InLoading is
    ''' set.
    ''' </summary>
    Private Sub DGVGrossisti_CellClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridCellClickEventArgs) Handles DGVGrossisti.CellClick
        If _InLoading Then Exit Sub
        SelezionaRiga()
    End Sub

    Private Sub DGVGrossisti_RowClick(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridRowClickEventArgs) Handles DGVGrossisti.RowClick
        If _InLoading Then Exit Sub
        SelezionaRiga()
    End Sub
    Private Sub DGVGrossisti_SelectionChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperGrid.GridEventArgs) Handles DGVGrossisti.SelectionChanged
        If _InLoading Then Exit Sub
        SelezionaRiga()
    End Sub

    ''' <summary>
    ''' Skips reloading during RICERCA so that the controls are not filled while in that state.
    ''' </summary>
    Private Sub DGVClienti_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If StatoForm = "RICERCA" Then Exit Sub
        SelezionaRiga()


    End Sub

    ''' <summary>
    ''' Opens the notes dialog for the selected record. When the dialog reports a change, the record
    ''' is reloaded with FlagAggiornaNote so that only the grid's MEMO cell is refreshed.
    ''' </summary>
    Private Sub DGVGrossisti_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVGrossisti.DoubleClick
        Dim CODICEgrossist As Integer = -1
        CODICEgrossist = SelezionaRiga()


        Dim Ianagrafica As New dbutility.CalriRia.Database.Mapping.ANADIS0F(CODICEgrossist)
        Dim FormNote As New FrmNote(Ianagrafica.DESCRI, CODICEgrossist, Ianagrafica.MEMO.ToUpper, "TIPO_GROSSISTADISTRIBUTORE")
        FormNote.ShowDialog()
        If FormNote._Aggiornato Then
            CODICEgrossist = SelezionaRiga(CODICEgrossist, True)
        End If
        ' ShowDialog does not dispose the form, so it is closed and disposed explicitly once
        ' _Aggiornato has been read.
        FormNote.Close()
        FormNote.Dispose()

    End Sub


#End Region
#Region "Gestione Progress Bar"

    ''' <summary>
    ''' Animates the loading panel while CaricaDataSet enables the timer: the value goes up by 10 on
    ''' each tick, and on reaching 100 it goes back to 0.
    ''' </summary>
    Private Sub Timer_Avanzamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick


        CP_Caricamento.Value += 10
        If CP_Caricamento.Value = 100 Then CP_Caricamento.Value = 0
        Application.DoEvents()

    End Sub

#End Region

End Class
