' Maintains the ISTITUTO records: a grid lists them, the UTipoIstituto control shows and edits one
' record, and the toolbar moves the form between the states kept in StatoForm (LETTURA, RICERCA,
' INSERIMENTO, MODIFICA). Selecting a grid row goes through SelezionaRiga into the control. Saving
' reads the control back with GetValori, checks it in ControllaVincoli, writes it with _Inserisci
' or _Modifica and then reloads the grid. With the external-insert flag the form opens directly in
' insert mode, and after a save it hides itself, leaving the saved code in _CodiceInserito for the
' caller to read.
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility
Imports dbutility.Database.Controlli.ControlesRules
Imports Calriria.GestoreForm.Controlli

Public Class FrmAnagraficaTipoScuola
    ''' <summary>
    ''' While True, SelezionaRiga returns at once, so selection events raised while the grid is
    ''' first filled do not load rows into the control. In this file only the non-external branch of
    ''' Load clears it.
    ''' </summary>
    Private _InLoading As Boolean = True
    ''' <summary>
    ''' Never filled in here, so passing it to ConnettiDataGrid with the like flag off reloads the
    ''' full list.
    ''' </summary>
    Private ObjISTITUTO As New ISTITUTO
    ''' <summary>
    ''' Record count used to choose the toolbar layout. It is set from the grid on load and raised
    ''' by one after each successful insert.
    ''' </summary>
    Private Nrecord As Integer
    ''' <summary>
    ''' Index of the selected grid row. It is shared by the navigation buttons and kept in step by
    ''' SelectionChanged.
    ''' </summary>
    Private RecordCorrente As Integer
    Private StatoForm As String
    ''' <summary>
    ''' When True, the form is used as an insert dialog. Load skips the grid, and a save hides the
    ''' form instead of refreshing it.
    ''' </summary>
    Private FlagInserimentoEsterno As Boolean = False

    ''' <summary>
    ''' Code of the record saved in external-insert mode, or 0 when the insert or update failed.
    ''' </summary>
    Public _CodiceInserito As Integer = 0

    Public Event ExecutionStopped(ByVal Result As Boolean)

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        FlagInserimentoEsterno = False
        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent() 

    End Sub

    Public Sub New(ByVal IFlagInserimentoEsterno As Boolean)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        FlagInserimentoEsterno = IFlagInserimentoEsterno

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent() 

    End Sub

    Private Sub FrmAnagraficaTipoScuola_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before anything else, since every later call on the control works against the
        ' TIPO_ISTITUTO interface.
        Me.UTipoIstituto.SetInterfaccia = "TIPO_ISTITUTO"
        If (FlagInserimentoEsterno) Then
            StatoForm = "INSERIMENTO"
            MenuTool.PutItem_InsertMod(ToolStrip)
        Else
            Me.UTipoIstituto.SetTipoOperazione = "LETTURA"
            Me.UTipoIstituto.MettiInLettura(True, "", "")
            StatoForm = "LETTURA"
            ' Passing the empty object with like off fills the grid with every record before
            ' Nrecord is read from RowCount.
            ConnettiDataGrid(ObjISTITUTO, False)
            Nrecord = Me.DGVTipoIstituto.RowCount
            If (Nrecord = 0) Then
                MenuTool.PutItem_InRecordZero(ToolStrip)
                Me.LabelXGrid.Text = "Nessuna Anagrafica ISTITUTO Presente : "
            Else
                MenuTool.PutItem_InRecordNONZero(ToolStrip)
                ' Selecting row 0 here loads nothing into the control, because _InLoading is still
                ' True until the next line.
                Me.DGVTipoIstituto.Rows(0).Selected = True
                LabelXGrid.Text = "Anagrafica ISTITUTO Presente : " & Me.DGVTipoIstituto.RowCount
            End If
            _InLoading = False
        End If

    End Sub


    ''' <summary>
    ''' Builds a filter from the values typed into the control and reloads the grid with the like
    ''' flag on. A single match is selected and shown at once. FlagRunTime True, used by the
    ''' control's ExecutionStopped handler, keeps the form in RICERCA; False returns it to reading
    ''' mode.
    ''' </summary>
    Private Sub EseguiRicerca(ByVal FlagRunTime As Boolean)
        Dim Ianagrafica As New ISTITUTO

        Ianagrafica = UTipoIstituto.GetValori(Ianagrafica)
        ConnettiDataGrid(Ianagrafica, True)
        If (DGVTipoIstituto.RowCount = 1) Then
            DGVTipoIstituto.Rows(0).Selected = True
            RecordCorrente = 0
            SelezionaRiga("")
        End If
        If (FlagRunTime = False) Then
            ModalitaNormale()
            StatoForm = "LETTURA"
        End If
    End Sub

    Private Sub ModificaLayoutDataGrid()
        Dim Col As DataGridViewColumn
        For Each Col In DGVTipoIstituto.Columns
            ' The name is upper-cased, so column matching ignores case. Any column other than TIPO
            ' and ISTITUTO is hidden.
            Select Case Col.Name.ToUpper
                Case "TIPO"
                    Col.HeaderText = "Tipo ist."
                    Col.Visible = True
                    Col.Width = 80
                Case "ISTITUTO"
                    Col.HeaderText = "Descrizione istituto"
                    Col.Visible = True
                    Col.Width = 400
                Case Else
                    Col.Visible = False
            End Select
        Next
    End Sub


    ''' <summary>
    ''' oISTITUTO acts as the filter and iFlagLike chooses like-matching. The table is bound even
    ''' when it is Nothing, which empties the grid. The column layout is applied only when a table
    ''' came back.
    ''' </summary>
    Private Sub ConnettiDataGrid(ByVal oISTITUTO As ISTITUTO, ByVal iFlagLike As Boolean)
        Dim aISTITUTO As New ISTITUTO
        Dim _Tabella As New DataTable("ISTITUTO")
        Dim NcAnacli As New ISTITUTO

        ' Cleared first so that it holds only the error text from this query.
        _pErrore = ""
        '
        _Tabella = aISTITUTO.GetRecord_AsDataTable(oISTITUTO, _pErrore, iFlagLike)
        DGVTipoIstituto.DataSource = _Tabella

        If _Tabella Is Nothing Then
            Exit Sub
        End If

        ModificaLayoutDataGrid()

    End Sub

    ''' <summary>
    ''' Loads a record into the control and returns its code, or "" when nothing is loaded. An empty
    ''' TIPOIST takes the code from the grid's selected rows; with several rows selected, the last
    ''' one read wins. With no selected row, CodiceTipo stays "" and the control is left alone.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal TIPOIST As String = "") As String

        If _InLoading = True Then
            Return ""
        End If

        Dim RigaIstituto As DataRow = Nothing
        Dim CodiceTipo As String = ""

        If (TIPOIST.Trim.Length = 0) Then
            For Each rowprev As DataGridViewRow In DGVTipoIstituto.SelectedRows
                RigaIstituto = Nothing
                Try
                    ' A failed cast here is swallowed; the read of TIPO below then reports the bad
                    ' selection.
                    Dim _row As DataRowView = rowprev.DataBoundItem
                    RigaIstituto = _row.Row
                Catch ex As Exception
                End Try

                CodiceTipo = 0
                ' If the row has no DataRowView, RigaIstituto stays Nothing and reading TIPO
                ' throws, which ends in the warning.
                Try
                    CodiceTipo = RigaIstituto.Item("TIPO").ToString.Trim
                Catch ex As Exception
                    MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return ""
                End Try
            Next
        Else
            CodiceTipo = TIPOIST
        End If

        If CodiceTipo.Trim.Length > 0 Then
            'Carica l'Anagrafia Associataa
            _pErrore = ""
            ' The ISTITUTO built from the code is handed to popola, which fills the control's
            ' fields.
            Dim NewIstituto As New ISTITUTO(CodiceTipo)
            Me.UTipoIstituto.popola(NewIstituto)
        End If

        Return CodiceTipo
    End Function

    ''' <summary>
    ''' Returns to read-only browsing. Nrecord picks the zero-record or the normal toolbar, and the
    ''' grid is re-enabled after the edit modes disabled it.
    ''' </summary>
    Private Sub ModalitaNormale()
        Dim row As DataGridViewRow


        StatoForm = "LETTURA"
        Me.UTipoIstituto.SetTipoOperazione = StatoForm
        Me.UTipoIstituto.MettiInLettura(True, "", "")

        If (Nrecord = 0) Then
            MenuTool.PutItem_InRecordZero(ToolStrip)
            Me.LabelXGrid.Text = "Nessuna Istituto Ente Presente"
        Else
            MenuTool.PutItem_redo(ToolStrip)
            LabelXGrid.Text = "Anagrafica Istituto Presente : " & Me.DGVTipoIstituto.RowCount
        End If
        Me.DGVTipoIstituto.Enabled = True

    End Sub

    ''' <summary>
    ''' Prepares the control for the state given. INSERIMENTO fills it from a new, empty ISTITUTO;
    ''' MODIFICA unlocks the record already shown; RICERCA clears the fields so they can be used as
    ''' search criteria.
    ''' </summary>
    Private Sub ModalitaInserisci(ByVal stato As String)

        Select Case stato

            Case "INSERIMENTO"
                Dim _codiceold As Integer = 0
                Dim _codicepresente As String = String.Empty
                '
                Me.UTipoIstituto.SetTipoOperazione = "INSERIMENTO"
                Me.UTipoIstituto.MettiInLettura(False, StatoForm, "")

                Dim NewIstituto As New ISTITUTO
                Me.UTipoIstituto.popola(NewIstituto)
                Me.UTipoIstituto.SetTipoOperazione = "INSERIMENTO"
                MenuTool.PutItem_InsertMod(ToolStrip)
            Case "MODIFICA"
                Me.UTipoIstituto.MettiInLettura(False, StatoForm, "")
                Me.UTipoIstituto.SetTipoOperazione = "MODIFICA"
                MenuTool.PutItem_InsertMod(ToolStrip)

            Case "RICERCA"
                Me.UTipoIstituto.SetTipoOperazione = "RICERCA"
                Me.UTipoIstituto.PulisciControlli(False)
                Me.UTipoIstituto.MettiInLettura(False, StatoForm, "")
                MenuTool.PutItem_SerchMod(ToolStrip)

        End Select
        ' The grid is locked in every edit mode, so a selection change cannot load another record
        ' over the values being edited.
        Me.DGVTipoIstituto.Enabled = False
    End Sub

    ''' <summary>
    ''' Saves the control's values according to StatoForm. If ControllaVincoli rejects them, Exit
    ''' Function returns the Boolean default, False. After a save in a non-external form, the grid
    ''' is reloaded and the saved record is selected again.
    ''' </summary>
    Private Function SalvaAnagrafica() As Boolean
        Dim RowsEffect As Integer
        Dim Ianagrafica As New ISTITUTO

        Ianagrafica = UTipoIstituto.GetValori(Ianagrafica)
        Ianagrafica.Utente = Utente.Denominazione

        If ControllaVincoli(Ianagrafica, StatoForm) = False Then
            Exit Function
        End If
        '
        Dim oldId As Integer
        '
        Select Case StatoForm
            Case "INSERIMENTO"
                Dim MsgErr As String = ""
                Dim _ResInsert As Boolean
                'devo blocchare L'inserimento se esiste lo stesso codice Ente in tutto l'archivio
                '
                RowsEffect = Ianagrafica._Inserisci(Ianagrafica, MsgErr)
                ' The row count converts to Boolean, so 0 rows gives False; the comparison with 0
                ' below is then True and the failure message is shown.
                _ResInsert = RowsEffect
                If (_ResInsert = 0) Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "L'inserimento non è andato a buon fine" & vbCrLf &
                                    "Controllare La connessione al Server " & vbCrLf & "Errore : " & MsgErr, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    If FlagInserimentoEsterno Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                Else
                    '------------------------------
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = Ianagrafica.Tipo
                        Me.Hide()
                        Return True
                    End If
                    '------------------------------
                    _pErrore = ""
                    Dim nuovicampi As New DataTable
                    nuovicampi = Ianagrafica.GetRecord_AsDataTable(Ianagrafica, _pErrore, False)
                    Dim newid As Integer = nuovicampi.Rows(0)("CODENT")

                    If _ResInsert Then
                        Nrecord = Nrecord + 1
                    End If
                End If

            Case "MODIFICA"
                _pErrore = ""
                ' The object is rebuilt from the control's code before GetValori, so the update is
                ' aimed at the record being edited.
                Ianagrafica = New ISTITUTO(UTipoIstituto.SetCodice)
                Ianagrafica = UTipoIstituto.GetValori(Ianagrafica)
                _pErrore = ""
                Dim _ResultUpDate As Boolean = Ianagrafica._Modifica(Ianagrafica, _pErrore)
                If _ResultUpDate = False Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "La modifica di " & Ianagrafica.Istituto & " non è andato a buon fine" & vbCrLf &
                                    "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    '
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If

                    Return False
                Else

                    '------------------------------
                    If FlagInserimentoEsterno Then
                        _CodiceInserito = Ianagrafica.Tipo
                        Me.Hide()
                        Return True
                    End If
                    '------------------------------

                End If

        End Select
        '----------------
        Dim CurId As Integer = 0
        If Me.DGVTipoIstituto.RowCount > 0 Then
            ' The selected index is taken before the reload so that MODIFICA can restore the same
            ' row afterwards.
            CurId = Me.DGVTipoIstituto.SelectedRows.Item(0).Index
        End If

        Dim oldCodice As Integer = -1
        If StatoForm = "MODIFICA" Then
            ' The code is read before reloading, because ConnettiDataGrid rebinds the grid and
            ' SelezionaRiga needs the edited record's code.
            oldCodice = UTipoIstituto.SetCodice
        End If
        ConnettiDataGrid(ObjISTITUTO, False)

        UTipoIstituto.MettiInLettura(True, StatoForm, "")
        '------------------------------

        Select Case StatoForm
            Case "INSERIMENTO"
                ' Selects the last row of the reloaded list as the place where the new record is
                ' shown, then reloads the control from the grid selection.
                DGVTipoIstituto.Rows(DGVTipoIstituto.Rows.Count - 1).Selected = True
                DGVTipoIstituto.CurrentCell = DGVTipoIstituto(3, DGVTipoIstituto.Rows.Count - 1)

                Call SelezionaRiga()
                Return True
            Case "MODIFICA"

                DGVTipoIstituto.Rows(CurId).Selected = True
                DGVTipoIstituto.CurrentCell = DGVTipoIstituto(2, CurId)
                ' oldCodice is passed as the code string, so the control reloads the edited record
                ' directly rather than from the grid selection.
                Call SelezionaRiga(oldCodice)
                Return True

        End Select
    End Function


    ''' <summary>
    ''' Returns False after telling the user, for the first check that fails: an empty Istituto, an
    ''' empty Tipo (which also moves focus to the control), or, on insert only, a Tipo already in
    ''' use or a user who declines after a similar-name warning.
    ''' </summary>
    Private Function ControllaVincoli(ByVal Ianagrafica As ISTITUTO, ByVal StatoForm As String) As Boolean
        Dim MSG As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbCrLf &
                            " Impossibile continuare!!!"
        'campi obbligatori
        If (Not (Ianagrafica.Istituto.Length > 0)) Then
            MessageBox.Show("Attenzione  " & vbCrLf & MSG.Replace("XXX", "ISTITUTO"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If (Not (Ianagrafica.Tipo.Length > 0)) Then
            MessageBox.Show("Attenzione  " & vbCrLf & MSG.Replace("XXX", "TIPO ISTITUTO"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            UTipoIstituto.SetFocusControl()
            Return False
        End If
        'chiave duplicata ... doppio codice impossibile!!!!!
        If StatoForm = "INSERIMENTO" Then
            Dim codact As Integer = 0

            Dim IstitutoEsistente As New ISTITUTO(Ianagrafica.Tipo)
            ' An ISTITUTO built from the entered code with Cod above zero means that code already
            ' belongs to a stored record.
            If IstitutoEsistente.Cod > 0 Then
                MessageBox.Show("Attenzione il Tipo Istituto risulta essere assegnato al Tipo Istituto : " & IstitutoEsistente.Istituto, _
                    "Attenzione : Tipo istituto presente in archivio ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return False
            End If
            If Ianagrafica.Istituto.Length > 3 Then
                'cerca istituti simili....non posso dare l'errore!! ma deve chiederesicuro?continuare?.
                IstitutoEsistente.Istituto = Ianagrafica.Istituto.Substring(0, Ianagrafica.Istituto.Length - 3)
                _pErrore = ""
                Dim t As DataTable = IstitutoEsistente.GetRecord_AsDataTable(IstitutoEsistente, _pErrore, True)
                If Not t Is Nothing Then
                    If (t.Rows.Count > 0) Then
                        If MessageBox.Show("Attenzione " & vbCrLf &
                                           "l'anagrafica Istituti, presenta forti similituini con altri " & t.Rows.Count & " Record" & vbCrLf & "Continuare con l'inserimento ? ",
                                           "Anagrafica Simile ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                            Return False
                        End If
                    End If
                End If
            End If
        End If
        '----------------------------------------------
        Return True
    End Function


    ''' <summary>
    ''' One button both enters RICERCA and runs the search. SetExecRaiseEvent is set True on entry
    ''' and back to False once the search has run and the form returns to LETTURA.
    ''' </summary>
    Private Sub TSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSearch.Click
        Select Case StatoForm
            Case "LETTURA"
                StatoForm = "RICERCA"
                ModalitaInserisci(StatoForm)
                UTipoIstituto.SetExecRaiseEvent = True
            Case "RICERCA"
                EseguiRicerca(False)
                UTipoIstituto.SetExecRaiseEvent = False
                StatoForm = "LETTURA"
        End Select
    End Sub

    ''' <summary>
    ''' Cancels the current operation, returning to read mode and reloading the selected row into
    ''' the control.
    ''' </summary>
    Private Sub Tredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tredo.Click
        ModalitaNormale()
        SelezionaRiga()
    End Sub
    Private Sub TPrimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrimo.Click
        DGVTipoIstituto.Rows(0).Selected = True
        RecordCorrente = 0
        SelezionaRiga()

    End Sub

    ''' <summary>
    ''' Does nothing on the first row; otherwise it moves up one row and loads it.
    ''' </summary>
    Private Sub TPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrec.Click
        If (RecordCorrente < 1) Then
            Exit Sub
        End If
        RecordCorrente -= 1
        DGVTipoIstituto.Rows(RecordCorrente).Selected = True
        SelezionaRiga()
    End Sub

    Private Sub TSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSucc.Click
        ' Stops at the last row by Nrecord. The clamp below keeps the index within the grid's rows
        ' when RowCount differs from Nrecord.
        If (RecordCorrente > 0 AndAlso RecordCorrente = Nrecord - 1) Then
            Exit Sub
        End If
        RecordCorrente += 1
        If (RecordCorrente >= DGVTipoIstituto.RowCount) Then
            RecordCorrente = DGVTipoIstituto.Rows.Count - 1
        End If
        DGVTipoIstituto.Rows(RecordCorrente).Selected = True
        SelezionaRiga()
    End Sub
    Private Sub TUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUltimo.Click
        ' With an empty grid the index becomes -1, so this button relies on the zero-record
        ' toolbar layout.
        RecordCorrente = DGVTipoIstituto.Rows.Count - 1
        DGVTipoIstituto.Rows(RecordCorrente).Selected = True
        SelezionaRiga()

    End Sub

    ''' <summary>
    ''' Handles no event in this file; it is wired to its button elsewhere. Focus goes to the
    ''' control so typing can start at once.
    ''' </summary>
    Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatoForm = "INSERIMENTO"
        ModalitaInserisci(StatoForm)
        UTipoIstituto.SetFocusControl()
    End Sub

    Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim risp As String = String.Empty
        Try
        Catch ex As Exception
            'gestione errore...
        End Try
    End Sub
    Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        UTipoIstituto.SetFocusControl()
    End Sub

    Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
        If Not SalvaAnagrafica() Then
            Exit Sub
        End If

        Me.LabelXGrid.Text = "Anagrafica Ente Presente : " & Me.DGVTipoIstituto.RowCount
        StatoForm = "LETTURA"
        ModalitaNormale()
    End Sub

    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
        ' The form is hidden rather than closed, so a caller can still read _CodiceInserito from
        ' the instance.
        Me.Hide()
    End Sub

    Private Sub T_HELP_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub DGVTipoIstituto_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVTipoIstituto.SelectionChanged
        ' RecordCorrente follows the grid even during a search, but the row is not loaded then, so
        ' the criteria typed into the control are kept.
        If DGVTipoIstituto.SelectedRows.Count > 0 Then RecordCorrente = DGVTipoIstituto.SelectedRows(0).Index
        If StatoForm = "RICERCA" Then
            Exit Sub
        End If
        SelezionaRiga()
    End Sub

    ''' <summary>
    ''' Handles the control's ExecutionStopped event. It runs the search live only while in RICERCA,
    ''' passing True so the form stays in search mode.
    ''' </summary>
    Private Sub PerdeFocus(ByVal Result As Boolean, ByVal NResult As Integer) Handles UTipoIstituto.ExecutionStopped
        'Scatenare la Ricera....
        If StatoForm = "RICERCA" Then
            EseguiRicerca(True)
        End If
    End Sub

End Class
