''' <summary>
''' Maintains ANMAT0F records: a grid lists them, two user controls (UMaterie and UAltridatiMaterie)
''' show and edit the selected one, and toolbar buttons drive reading, searching, inserting,
''' modifying and deleting. The string StatoForm holds the current mode and decides what each click,
''' grid selection change and save does, while ModalitaNormale and ModalitaInserisci switch the
''' controls, toolbar and grid between read-only and editing. Data flows from the selected grid row
''' through SelezionaRiga into both controls, and back through GetValori into an ANMAT0F object that
''' SalvaAnagrafica validates, writes and reloads into the grid. Built with the external-insert
''' flag, the form opens in insert mode and, after a save, hides itself, leaving the saved code in
''' _CodiceInserito.
''' </summary>
Public Class FrmAnagraficaMaterie
    ''' <summary>
    ''' Empty filter object, never filled in this class; passing it to ConnettiDataGrid with the
    ''' like flag off reloads the full list.
    ''' </summary>
    Private ObjMaterie As New dbutility.CalriRia.Database.Mapping.ANMAT0F
    ''' <summary>
    ''' Set from the grid row count on load and after a delete, and incremented after an internal
    ''' insert; ModalitaNormale uses it to pick the toolbar layout and TSucc uses it as its stop
    ''' bound.
    ''' </summary>
    Private Nrecord As Integer                                                          'numero di record
    ''' <summary>
    ''' This is the grid row index used by the navigation buttons.
    ''' </summary>
    Private RecordCorrente As Integer
    ''' <summary>
    ''' Holds one of "LETTURA", "INSERIMENTO", "MODIFICA" or "RICERCA"; callers must set it before
    ''' ModalitaInserisci, which passes it on to MettiInLettura.
    ''' </summary>
    Private StatoForm As String                                                         'stato del form (Ins-Mod-Lettura-Ricerca)
    ''' <summary>
    ''' When True, a save (successful or not) hides the form instead of returning it to read mode.
    ''' </summary>
    Private FlagInserimentoEsterno As Boolean = False
    ''' <summary>
    ''' After an external-mode save this is the COD of the written record, or 0 if the write failed.
    ''' </summary>
    Public _CodiceInserito As Integer = 0
    Public Event ExecutionStopped(ByVal Result As Boolean)

    Public Sub New()
        InitializeComponent()
        FlagInserimentoEsterno = False
    End Sub

    ''' <summary>
    ''' Used by callers that open the form only to add or change one record and then read
    ''' _CodiceInserito.
    ''' </summary>
    Public Sub New(ByVal IFlagInserimentoEsterno As Boolean)
        InitializeComponent()
        FlagInserimentoEsterno = IFlagInserimentoEsterno
    End Sub

    Private Sub FrmAnagraficaMaterie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'do i riferimenti al controllo usere che file leggere
        UMaterie.SetInterfaccia = "TIPO_MATERIE"
        UAltridatiMaterie.SetInterfaccia = "TIPO_MATERIE"
        ' External mode only sets the state and the insert toolbar; the grid is not loaded here,
        ' so Nrecord stays 0.
        If FlagInserimentoEsterno Then
            StatoForm = "INSERIMENTO"
            GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
        Else
            UMaterie.SetTipoOperazione() = "LETTURA"
            UAltridatiMaterie.SetTipoOperazione = "LETTURA"
            UMaterie.MettiInLettura(True, "", "")
            UAltridatiMaterie.MettiInLettura(True, "", "")
            ' The state is set to read mode before the grid is bound, so SelectionChanged events
            ' raised during binding load the row into the controls instead of being skipped.
            StatoForm = "LETTURA"
            ConnettiDataGrid(ObjMaterie, False)
            Nrecord = DGVMaterie.RowCount
            If Nrecord = 0 Then
                GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
                LabelXGrid.Text = "Nessuna Anagrafica Ente Presente : "
            Else
                GestoreForm.Controlli.MenuTool.PutItem_InRecordNONZero(ToolStrip)
                ' Selecting the first row raises SelectionChanged, which fills both controls
                ' through SelezionaRiga.
                DGVMaterie.Rows(0).Selected = True
                LabelXGrid.Text = "Anagrafica Ente Presente : " & DGVMaterie.RowCount
            End If
        End If
    End Sub

#Region " Gestione Operazioni Principali "

    ''' <summary>
    ''' Builds the filter from the values currently in both controls and binds the grid with the
    ''' like flag on. FlagRunTime is True for the live search from PerdeFocus, which keeps the form
    ''' in search mode, and False for the toolbar search, which returns to read mode.
    ''' </summary>
    Private Sub EseguiRicerca(ByVal FlagRunTime As Boolean)
        Dim oRicerca As New dbutility.CalriRia.Database.Mapping.ANMAT0F
        oRicerca = UMaterie.GetValori(oRicerca)
        oRicerca = UAltridatiMaterie.GetValori(oRicerca)
        ConnettiDataGrid(oRicerca, True)
        ' In search mode SelectionChanged does not load rows, so with exactly one match the row is
        ' loaded here explicitly.
        If (DGVMaterie.RowCount = 1) Then
            DGVMaterie.Rows(0).Selected = True
            Me.RecordCorrente = 0
            SelezionaRiga()
        End If
        If Not FlagRunTime Then
            ModalitaNormale()
            StatoForm = "LETTURA"
        End If
    End Sub

#End Region

#Region "Connesioni DataGrid - LaYoutGrid"


    Private Sub ModificaLayoutDataGrid()

        ' Names are compared in upper case, so "Descri" and "DESCRI" match alike; COD ends up
        ' hidden but stays in the table for SelezionaRiga and TDel to read.
        For Each col As DataGridViewColumn In DGVMaterie.Columns
            Select Case col.Name.ToUpper
                Case "DESCRI"
                    col.HeaderText = "Materia"
                    col.Visible = True
                    col.Width = 150
                Case "SIGLA"
                    col.HeaderText = "Sigla"
                    col.Visible = True
                    col.Width = 80
                Case "PRIORITA"
                    col.HeaderText = "Priorità"
                    col.Visible = True
                    col.Width = 40
                Case Else
                    col.Visible = False
            End Select
        Next
    End Sub

    ''' <summary>
    ''' A fresh ANMAT0F runs the join query with oMaterie as the filter; any error text is written
    ''' to _pErrore.
    ''' </summary>
    Private Sub ConnettiDataGrid(ByVal oMaterie As dbutility.CalriRia.Database.Mapping.ANMAT0F, ByVal iFlagLike As Boolean)
        Dim oAnagrafica As New dbutility.CalriRia.Database.Mapping.ANMAT0F
        Dim oDataTable As New DataTable("Materie")
        _pErrore = ""
        oDataTable = oAnagrafica.GetRecordJoin_AsDataTable(oMaterie, _pErrore, iFlagLike)
        ' The result is bound even when it is Nothing, which empties the grid before the early
        ' exit; the layout is applied only to a real table.
        DGVMaterie.DataSource = oDataTable
        If (oDataTable Is Nothing) Then Exit Sub

        'Cambio label alla griglia
        ModificaLayoutDataGrid()
    End Sub

#End Region

#Region "caricamento form dalla griglia"

    ''' <summary>
    ''' With CODMAT = 0 the code comes from the selected grid rows, otherwise CODMAT is used
    ''' directly. The record is loaded only for a code above 0; the return value is the code as text
    ''' (for example "7"), "0" when no row is selected, and "" after a bad selection.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal CODMAT As Integer = 0) As String
        Dim rowDG As DataGridViewRow
        Dim rowDR As System.Data.DataRow = Nothing
        Dim Rowview As System.Data.DataRowView
        Dim iCodice As Integer = 0
        Dim Obj As dbutility.CalriRia.Database.Mapping.ANMAT0F

        'seleziono riga della datagrid
        If CODMAT = 0 Then
            ' If several rows are selected, the last one visited supplies the code.
            For Each rowDG In DGVMaterie.SelectedRows()
                rowDR = Nothing
                Try
                    Rowview = rowDG.DataBoundItem
                    ' If the bound item is not a DataRowView, rowDR stays Nothing and the COD read
                    ' below fails, which shows the error message.
                    rowDR = Rowview.Row
                Catch ex As Exception
                End Try

                iCodice = 0
                Try
                    iCodice = Convert.ToInt32(rowDR("COD"))
                Catch ex As Exception
                    MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return ""
                End Try
            Next
        Else
            iCodice = CODMAT
        End If

        'Carico l'anagrafica col codice letto
        If (iCodice > 0) Then
            _pErrore = ""
            ' The record is read again by its code rather than taken from the grid row, so the
            ' controls get every field, not only the visible columns.
            Obj = New dbutility.CalriRia.Database.Mapping.ANMAT0F(iCodice)
            UMaterie.popola(Obj)
            UAltridatiMaterie.popola(Obj)
        End If
        Return (iCodice)
    End Function

#End Region

#Region "Gestione ModalitA Menu"

    ''' <summary>
    ''' Besides resetting the controls and toolbar, this re-enables the grid that ModalitaInserisci
    ''' disabled.
    ''' </summary>
    Private Sub ModalitaNormale()
        StatoForm = "LETTURA"
        UMaterie.SetTipoOperazione() = StatoForm
        UAltridatiMaterie.SetTipoOperazione = StatoForm
        UMaterie.MettiInLettura(True, "", "")
        UAltridatiMaterie.MettiInLettura(True, "", "")
        If Nrecord = 0 Then
            GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
            LabelXGrid.Text = "Nessuna Anagrafica Materie Presente"
        Else
            GestoreForm.Controlli.MenuTool.PutItem_redo(ToolStrip)
            LabelXGrid.Text = "Anagrafica Materie Presente : " & DGVMaterie.RowCount
        End If
        DGVMaterie.Enabled = True
    End Sub

    Private Sub ModalitaInserisci(ByVal stato As String)
        Select Case stato
            Case "INSERIMENTO"
                ' New codes are the current maximum COD plus one: with a maximum of 12 the form
                ' proposes 13. If the maximum cannot be read, the method exits before touching the
                ' controls, so the grid stays enabled.
                Dim NumeroMaxRecord As Integer = 0
                Dim Err As String = String.Empty
                If Not GetMaxCodiceMateria(NumeroMaxRecord, Err) Then MessageBox.Show(Err, "Nuovo") : Exit Sub

                UMaterie.SetTipoOperazione() = "INSERIMENTO"                    'SERVE PER STABILIRE CHE FILE LEGGERE
                UAltridatiMaterie.SetTipoOperazione = "INSERIMENTO"
                UMaterie.MettiInLettura(False, StatoForm, "")                   'legge le costanti
                UAltridatiMaterie.PulisciControlli(False)
                UAltridatiMaterie.MettiInLettura(False, StatoForm, "")          'legge le costanti
                ' An empty object carrying only the proposed COD, so popola shows the new code in
                ' otherwise blank fields.
                Dim obj As New dbutility.CalriRia.Database.Mapping.ANMAT0F
                obj.COD = NumeroMaxRecord + 1
                UMaterie.popola(obj)
                UMaterie.SetTipoOperazione = "INSERIMENTO"
                UAltridatiMaterie.SetTipoOperazione = "INSERIMENTO"

                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
            Case "MODIFICA"
                ' Modify mode keeps the values already loaded and only unlocks the controls.
                UMaterie.MettiInLettura(False, StatoForm, "")           'legge le costanti
                UAltridatiMaterie.MettiInLettura(False, StatoForm, "")          'legge le costanti
                UMaterie.SetTipoOperazione() = "MODIFICA"
                UAltridatiMaterie.SetTipoOperazione = "MODIFICA"
                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
            Case "RICERCA"
                UMaterie.SetTipoOperazione() = "RICERCA"
                ' Search mode clears both controls so that only what the user types becomes the
                ' filter.
                UMaterie.PulisciControlli(False)                     'pulisce i controlli
                UAltridatiMaterie.PulisciControlli(False)                     'pulisce i controlli
                UMaterie.MettiInLettura(False, StatoForm, "")           'legge le costanti
                UAltridatiMaterie.MettiInLettura(False, StatoForm, "")          'legge le costanti
                GestoreForm.Controlli.MenuTool.PutItem_SerchMod(ToolStrip)
            Case Else
        End Select
        ' The grid is locked in every edit mode, so a selection change cannot overwrite the
        ' controls while data is being entered.
        DGVMaterie.Enabled = False
    End Sub

    ''' <summary>
    ''' Wraps Query.GetMaxCOD: the maximum goes out through iResult and any error text through Err.
    ''' </summary>
    Private Function GetMaxCodiceMateria(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim Query As New dbutility.CalriRia.Database.Query.ANMAT0F
        If Not Query.GetMaxCOD(iResult, Err) Then
            Return False
        End If
        Return True
    End Function

    Private Function SalvaAnagrafica() As Boolean
        Dim oMateria As New dbutility.CalriRia.Database.Mapping.ANMAT0F
        oMateria = UMaterie.GetValori(oMateria)
        oMateria = UAltridatiMaterie.GetValori(oMateria)
        oMateria.UTENTE = Utente.Denominazione

        'CONTROLLO VINCOLI
        If Not ControllaVincoli(oMateria, StatoForm) Then Exit Function

        Select Case StatoForm
            Case "INSERIMENTO"
                Dim Err As String = ""
                ' _Inserisci reports success with a non-zero value.
                Dim Result As Boolean = (oMateria._Inserisci(oMateria, Err) <> 0)
                If Not Result Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "L'inserimento non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server " & vbCrLf & "Errore : " & Err, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                Else
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = oMateria.COD
                        Me.Hide()
                        Return True
                    Else
                        _pErrore = ""
                        If Result Then
                            Nrecord += 1
                        End If
                    End If
                End If
            Case "MODIFICA"
                _pErrore = ""
                ' The stored record is read by the code shown in UMaterie and the control values
                ' are laid over it, so fields the controls do not handle keep their stored values.
                oMateria = New dbutility.CalriRia.Database.Mapping.ANMAT0F(UMaterie.SetCodice)
                oMateria = UMaterie.GetValori(oMateria)
                oMateria = UAltridatiMaterie.GetValori(oMateria)
                oMateria.UTENTE = Utente.Denominazione
                _pErrore = ""
                Dim Result As Boolean = (oMateria._Modifica(oMateria, _pErrore) <> 0)
                If Not Result Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "La modifica di " & oMateria.DESCRI & " non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                Else
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = oMateria.COD
                        Me.Hide()
                        Return True
                    End If
                End If
        End Select

        ' The selected row index and, when modifying, the record code are saved before the grid
        ' reload, which resets the selection.
        Dim RigaSelezionata As Integer = 0
        If DGVMaterie.RowCount > 0 Then
            RigaSelezionata = DGVMaterie.SelectedRows(0).Index
        End If
        Dim CodiceMateria As Integer = -1
        If StatoForm = "MODIFICA" Then
            CodiceMateria = Me.UMaterie.SetCodice
        End If
        ConnettiDataGrid(ObjMaterie, False)
        UMaterie.MettiInLettura(True, StatoForm, "")
        UAltridatiMaterie.MettiInLettura(True, StatoForm, "")
        Select Case StatoForm
            Case "INSERIMENTO"
                ' After an insert the last grid row is selected and loaded.
                DGVMaterie.Rows(DGVMaterie.Rows.Count - 1).Selected = True
                DGVMaterie.CurrentCell = DGVMaterie.Item(4, DGVMaterie.Rows.Count - 1)
                SelezionaRiga()
                Return True
            Case "MODIFICA"
                ' After a modify the same row index is selected again, but the controls are loaded
                ' by the saved code, so they show the edited record even if reloading changed the
                ' row order.
                DGVMaterie.Rows(RigaSelezionata).Selected = True
                DGVMaterie.CurrentCell = DGVMaterie.Item(4, RigaSelezionata)
                SelezionaRiga(CodiceMateria)
                Return True
        End Select


        ' Reached only when the state is neither insert nor modify.
        Return False
    End Function

    ''' <summary>
    ''' An empty DESCRI is always rejected; the StatoForm parameter hides the field of the same
    ''' name.
    ''' </summary>
    Private Function ControllaVincoli(ByVal Ianagrafica As dbutility.CalriRia.Database.Mapping.ANMAT0F, ByVal StatoForm As String) As Boolean
        Dim Msg As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbCrLf & " Impossibile continuare!!!"
        If Ianagrafica.DESCRI.Length = 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & Msg.Replace("XXX", "DESCRIZIONE"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Return False
        End If

        If StatoForm = "INSERIMENTO" Then
            'Cerco se esiste gia nell'Anagrafica una descrizione simile
            Dim iDescri As New dbutility.CalriRia.Database.Mapping.ANMAT0F
            ' The similarity check drops the last three characters and searches with the like
            ' flag: "Matematica" (10 characters) searches for "Matemat". Descriptions of three
            ' characters or fewer skip the check.
            If (Ianagrafica.DESCRI.Length > 3) Then
                iDescri.DESCRI = Ianagrafica.DESCRI.Substring(0, Ianagrafica.DESCRI.Length - 3)
                _pErrore = ""
                Dim oDataTable As DataTable = iDescri.GetRecord_AsDataTable(iDescri, _pErrore, True)
                If oDataTable IsNot Nothing Then
                    If oDataTable.Rows.Count > 0 Then
                        ' Answering No cancels the save; Yes goes on even with similar records
                        ' present.
                        If MessageBox.Show("Attenzione " & vbCrLf & "l'anagrafica Materie, presenta forti similituini con altri " & oDataTable.Rows.Count & " Record" & vbCrLf & "Continuare con l'inserimento ? ", "Anagrafica Simile ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                            Return False
                        End If
                    End If
                End If
            End If
        End If
        Return True
    End Function

#End Region

#Region "gestione ToolStrip "

    ''' <summary>
    ''' Works in two clicks: from read mode it clears the controls for search and turns on
    ''' UMaterie's event raising, which feeds PerdeFocus; in search mode it runs the search, turns
    ''' events off and returns to read mode. Clicks in any other state do nothing.
    ''' </summary>
    Private Sub TSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSearch.Click
        Select Case StatoForm
            Case "LETTURA"
                StatoForm = "RICERCA"
                ModalitaInserisci(StatoForm)
                UMaterie.SetExecRaiseEvent = True
            Case "RICERCA"
                EseguiRicerca(False)
                Me.UMaterie.SetExecRaiseEvent = False
                StatoForm = "LETTURA"
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Cancels any edit by returning to read mode and reloading the selected row, which discards
    ''' the values typed into the controls.
    ''' </summary>
    Private Sub Tredo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tredo.Click
        ModalitaNormale()
        SelezionaRiga()
    End Sub

    Private Sub TPrimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrimo.Click
        DGVMaterie.Rows(0).Selected = True
        Me.RecordCorrente = 0
        SelezionaRiga()
    End Sub

    Private Sub TPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrec.Click
        ' Clamps an index left past the end, for example after a search shrank the grid: with 4
        ' rows and RecordCorrente 9 it becomes 4, then 3, the last row.
        If RecordCorrente > DGVMaterie.RowCount Then RecordCorrente = DGVMaterie.RowCount
        ' Row 0 is the first row, so there is nothing before it.
        If RecordCorrente < 1 Then Exit Sub
        RecordCorrente -= 1
        DGVMaterie.Rows(RecordCorrente).Selected = True
        SelezionaRiga()
    End Sub

    Private Sub TSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSucc.Click
        ' The stop check is skipped at index 0; with one row the index goes to 1 and is clamped
        ' back to 0 below.
        If RecordCorrente > 0 Then
            If RecordCorrente = Nrecord - 1 Then Exit Sub
        End If
        RecordCorrente += 1
        ' With 5 rows, moving from 3 gives 4; any index past the end is clamped to the last row.
        If RecordCorrente >= DGVMaterie.RowCount Then
            RecordCorrente = DGVMaterie.Rows.Count - 1
        End If
        DGVMaterie.Rows(RecordCorrente).Selected = True
        SelezionaRiga()
    End Sub

    Private Sub TUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUltimo.Click
        RecordCorrente = DGVMaterie.Rows.Count - 1
        DGVMaterie.Rows(RecordCorrente).Selected = True
        SelezionaRiga()
    End Sub

    Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click
        ' The state is set first because ModalitaInserisci passes it on to MettiInLettura.
        StatoForm = "INSERIMENTO"
        ModalitaInserisci(StatoForm)
        UMaterie.SetFocusControl()
    End Sub

    Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDel.Click
        Dim Errore As String = String.Empty
        Try
            If DGVMaterie.SelectedRows.Count = 0 Then Exit Sub
            Dim obj As New dbutility.CalriRia.Database.Mapping.ANMAT0F
            ' The code and description come from the first selected row, using the hidden COD
            ' column.
            obj.COD = CInt(DGVMaterie.SelectedRows(0).Cells("COD").Value)
            If MessageBox.Show("Sicuro di voler cancellare la materia " & DGVMaterie.SelectedRows(0).Cells("DESCRI").Value & " ?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub
            obj._Cancella(obj, False, Errore)
            ' The grid is reloaded and the row count recomputed without checking Errore; any
            ' exception in these steps is caught and ignored.
            ConnettiDataGrid(ObjMaterie, False)
            Nrecord = DGVMaterie.RowCount
            ModalitaNormale()
        Catch Exc As Exception
        End Try
    End Sub

    Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        UMaterie.SetFocusControl()
    End Sub

    Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
        ' Only a successful save updates the label and returns to read mode; a rejected one keeps
        ' the form in edit mode.
        If Not SalvaAnagrafica() Then Exit Sub
        Me.LabelXGrid.Text = "Anagrafica Materie Presente : " & DGVMaterie.RowCount
        StatoForm = "LETTURA"
        ModalitaNormale()
    End Sub

    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
        ' Hiding keeps the instance alive, so a caller can still read _CodiceInserito.
        Me.Hide()
    End Sub

    Private Sub T_HELP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

    Private Sub DGVMaterie_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGVMaterie.SelectionChanged
        ' Keeps RecordCorrente in step with clicks on the grid, so the navigation buttons continue
        ' from the row the user picked.
        If DGVMaterie.SelectedRows.Count > 0 Then RecordCorrente = DGVMaterie.SelectedRows(0).Index
        ' In search mode the controls hold the search criteria, so the selected row is not loaded
        ' over them.
        If StatoForm = "RICERCA" Then Exit Sub
        SelezionaRiga()
    End Sub

    ''' <summary>
    ''' Handles UMaterie.ExecutionStopped and runs a live search only in search mode, where TSearch
    ''' turned event raising on.
    ''' </summary>
    Private Sub PerdeFocus(ByVal Result As Boolean, ByVal NResult As Integer) Handles UMaterie.ExecutionStopped
        If StatoForm = "RICERCA" Then
            EseguiRicerca(True)
        End If
    End Sub

End Class
