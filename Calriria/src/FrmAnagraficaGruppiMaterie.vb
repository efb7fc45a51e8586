''' <summary>
''' A Windows form for browsing, searching, adding, editing and deleting records of subject groups
''' (ANGRU0F). It pairs a grid of records with a detail control, UGruppoMaterie. The string
''' StatoForm drives the form's states, LETTURA, RICERCA, INSERIMENTO and MODIFICA: toolbar handlers
''' set it, ModalitaInserisci prepares the detail control and toolbar for an edit or a search, and
''' ModalitaNormale returns to read-only. Selecting a grid row calls SelezionaRiga, which loads that
''' record's code into the detail control. Saving runs SalvaAnagrafica, which validates with
''' ControllaVincoli, writes the record, reloads the grid and reselects the row; in external-insert
''' mode the form instead hides itself and leaves the saved code in _CodiceInserito.
''' </summary>
Public Class FrmAnagraficaGruppiMaterie
    Inherits DevComponents.DotNetBar.Office2007Form
    '  *************************************************************************
    '      Variabili Private 
    '  *************************************************************************
    Private ObjGruppiMaterie As dbutility.CalriRia.Database.Mapping.ANGRU0F = New dbutility.CalriRia.Database.Mapping.ANGRU0F
    ''' <summary>
    ''' Row count from the last full reload (on load, after a delete, plus one after each successful
    ''' insert). EseguiRicerca does not update it, so after a search it can differ from the grid's
    ''' RowCount. ModalitaNormale uses it to pick the toolbar layout, and TSucc uses it as an upper
    ''' bound.
    ''' </summary>
    Private Nrecord As Integer
    ''' <summary>
    ''' Index of the selected grid row, kept in step by SelectionChanged and the navigation buttons.
    ''' </summary>
    Private RecordCorrente As Integer
    ''' <summary>
    ''' Holds exactly one of "LETTURA", "RICERCA", "INSERIMENTO" or "MODIFICA", compared as exact
    ''' strings throughout the class.
    ''' </summary>
    Private StatoForm As String
    ''' <summary>
    ''' When True, the form opens straight into insert mode and hides itself after a save attempt
    ''' instead of reloading the grid.
    ''' </summary>
    Private FlagInserimentoEsterno As Boolean = False
    ''' <summary>
    ''' After a save in external mode, holds the COD of the saved record, or 0 if the save failed;
    ''' the caller reads it once the form is hidden.
    ''' </summary>
    Public _CodiceInserito As Integer = 0

    Public Event ExecutionStopped(ByVal Result As Boolean)

    Public Sub New()
        InitializeComponent()
        FlagInserimentoEsterno = False
    End Sub
    ''' <summary>
    ''' Passing True gives the external-insert behaviour used by Load and SalvaAnagrafica.
    ''' </summary>
    Public Sub New(ByVal IFlagInserimentoEsterno As Boolean)
        InitializeComponent()
        FlagInserimentoEsterno = IFlagInserimentoEsterno
    End Sub

    ''' <summary>
    ''' In external mode the grid is not loaded and the form goes straight to INSERIMENTO. Otherwise
    ''' the detail control is made read-only and every record is listed, with the toolbar layout
    ''' chosen by whether any row came back.
    ''' </summary>
    Private Sub FrmAnagraficaGruppiMaterie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        UGruppoMaterie.SetInterfaccia = "TIPO_GRUPPOMATERIE"

        If FlagInserimentoEsterno = True Then
            StatoForm = "INSERIMENTO"
            GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
        Else
            UGruppoMaterie.SetTipoOperazione = "LETTURA"

            UGruppoMaterie.MettiInLettura(True, "", "")
            StatoForm = "LETTURA"

            ' ObjGruppiMaterie stays an empty filter with exact matching, so this call, like every
            ' later full reload, lists the whole table.
            ConnettiDataGrid(ObjGruppiMaterie, False)
            Nrecord = DGVGruppoMaterie.RowCount
            If Nrecord = 0 Then
                GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
                LabelXGrid.Text = "Nessuna Anagrafica Ente Presente : "
            Else
                GestoreForm.Controlli.MenuTool.PutItem_InRecordNONZero(ToolStrip)
                ' Selecting row 0 raises SelectionChanged, which loads that record into the detail
                ' control because the state is already LETTURA.
                DGVGruppoMaterie.Rows(0).Selected = True
                LabelXGrid.Text = "Anagrafica Gruppi Materie Presenti : " & DGVGruppoMaterie.RowCount
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds a filter from the values typed in the detail control and reloads the grid with LIKE
    ''' matching. FlagRunTime is True for the live search triggered by PerdeFocus, which keeps the
    ''' form in RICERCA, and False for the second toolbar click, which returns the form to
    ''' read-only.
    ''' </summary>
    Private Sub EseguiRicerca(ByVal FlagRunTime As Boolean)
        Dim oGruppoMaterie As dbutility.CalriRia.Database.Mapping.ANGRU0F = New dbutility.CalriRia.Database.Mapping.ANGRU0F
        oGruppoMaterie = UGruppoMaterie.GetValori(oGruppoMaterie)
        ConnettiDataGrid(oGruppoMaterie, True)
        ' With exactly one match, that record is selected and loaded straight away, so no extra
        ' click is needed.
        If DGVGruppoMaterie.RowCount = 1 Then
            DGVGruppoMaterie.Rows(0).Selected = True
            RecordCorrente = 0
            SelezionaRiga()
        End If
        If FlagRunTime = False Then
            ModalitaNormale()
            StatoForm = "LETTURA"
        End If
    End Sub

    ''' <summary>
    ''' Of the named columns only DESCRI is shown. COD stays in the data source, hidden, so
    ''' SelezionaRiga, TDel and SalvaAnagrafica can still read it from the rows.
    ''' </summary>
    Private Sub ModificaLayoutDataGrid()
        For Each col As DataGridViewColumn In DGVGruppoMaterie.Columns
            Select Case col.Name.ToUpper
                Case "UTENTE"
                    col.Visible = False
                Case "DATA"
                    col.Visible = False
                Case "COD"
                    col.Visible = False
                Case "CODAGG"
                    col.Visible = False
                Case "DESCRI"
                    col.HeaderText = "Gruppo Materia "
                    col.Visible = True
                Case Else
                    col.Visible = False
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Binds the query result to the grid; any error text is written into _pErrore. When the result
    ''' is Nothing the grid is left unbound and the layout step is skipped.
    ''' </summary>
    Private Sub ConnettiDataGrid(ByVal oGruppoMaterie As dbutility.CalriRia.Database.Mapping.ANGRU0F, ByVal IflagLike As Boolean)
        Dim ObjTabellaOrigine As dbutility.CalriRia.Database.Mapping.ANGRU0F = New dbutility.CalriRia.Database.Mapping.ANGRU0F
        Dim dtResult As DataTable = New DataTable("GMaterie")
        _pErrore = ""

        dtResult = ObjTabellaOrigine.GetRecord_AsDataTable(oGruppoMaterie, _pErrore, IflagLike)
        DGVGruppoMaterie.DataSource = dtResult

        If dtResult Is Nothing Then Exit Sub

        ModificaLayoutDataGrid()

    End Sub

    ''' <summary>
    ''' With CODE = 0 it takes COD from the selected rows, and the last selected row wins; otherwise
    ''' it uses CODE directly. A code above 0 loads a new ANGRU0F(code) into the detail control. The
    ''' Integer is returned as text: for example, a selected row with COD 7 loads record 7 and
    ''' returns "7". With no row selected, nothing is loaded and "0" is returned.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal CODE As Integer = 0) As String
        Dim Row As System.Data.DataRow = Nothing

        Dim CodiceSel As Integer = 0

        If CODE = 0 Then
            For Each RigaGriglia As DataGridViewRow In DGVGruppoMaterie.SelectedRows
                Row = Nothing
                Try
                    ' If the row is not bound to a DataRowView, Row stays Nothing and the next Try
                    ' reports the bad selection.
                    Dim dataRowView As DataRowView = DirectCast(RigaGriglia.DataBoundItem, DataRowView)
                    Row = dataRowView.Row
                Catch ex As Exception
                End Try

                CodiceSel = 0

                Try

                    CodiceSel = Convert.ToInt32(Row("COD"))
                Catch ex As Exception
                    MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return ""
                End Try

            Next
        Else
            CodiceSel = CODE
        End If

        If CodiceSel > 0 Then
            _pErrore = ""
            Dim oGruppoMaterie As New dbutility.CalriRia.Database.Mapping.ANGRU0F(CodiceSel)
            UGruppoMaterie.popola(oGruppoMaterie)

        End If

        Return CodiceSel

    End Function

    ''' <summary>
    ''' Resets the detail control to read-only and re-enables the grid. The label and toolbar depend
    ''' on Nrecord, not on the current row count.
    ''' </summary>
    Private Sub ModalitaNormale()
        StatoForm = "LETTURA"
        UGruppoMaterie.SetTipoOperazione = StatoForm

        UGruppoMaterie.MettiInLettura(True, "", "")

        If Nrecord = 0 Then
            GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
            LabelXGrid.Text = "Nessuna Anagrafica Gruppo Materie Presente"
        Else
            GestoreForm.Controlli.MenuTool.PutItem_redo(ToolStrip)
            LabelXGrid.Text = "Anagrafica Gruppo Materie Presente : " & DGVGruppoMaterie.RowCount
        End If
        DGVGruppoMaterie.Enabled = True
    End Sub

    ''' <summary>
    ''' Prepares the detail control and toolbar for the given state and disables the grid, so the
    ''' selection cannot change during an edit until ModalitaNormale re-enables it. Callers set
    ''' StatoForm before calling, because MettiInLettura receives that field.
    ''' </summary>
    Private Sub ModalitaInserisci(ByVal stato As String)
        Select Case stato
            Case "INSERIMENTO"
                Dim IdMAX As Integer = 0
                Dim Err As String = String.Empty
                ' If the highest code cannot be read, the method exits without touching the detail
                ' control or disabling the grid.
                If GetMaxCodiceGruppo(IdMAX, Err) = False Then
                    MessageBox.Show(Err, "Nuovo")
                    Exit Sub
                End If
                UGruppoMaterie.SetTipoOperazione = "INSERIMENTO"
                UGruppoMaterie.MettiInLettura(False, StatoForm, "")
                Dim oGruppoMaterie As New dbutility.CalriRia.Database.Mapping.ANGRU0F
                ' The new code is the current maximum plus one: a maximum of 12 gives 13.
                oGruppoMaterie.COD = IdMAX + 1

                UGruppoMaterie.popola(oGruppoMaterie)

                UGruppoMaterie.SetTipoOperazione = "INSERIMENTO"
                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)
            Case "MODIFICA"
                UGruppoMaterie.MettiInLettura(False, StatoForm, "")
                UGruppoMaterie.SetTipoOperazione = "MODIFICA"
                GestoreForm.Controlli.MenuTool.PutItem_InsertMod(ToolStrip)

            Case "RICERCA"
                UGruppoMaterie.SetTipoOperazione = "RICERCA"
                ' Clearing the fields means only the values the user types take part in the search
                ' filter.
                UGruppoMaterie.PulisciControlli(False)
                UGruppoMaterie.MettiInLettura(False, StatoForm, "")
                GestoreForm.Controlli.MenuTool.PutItem_SerchMod(ToolStrip)
        End Select
        DGVGruppoMaterie.Enabled = False
    End Sub

    Private Function GetMaxCodiceGruppo(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim qIde As dbutility.CalriRia.Database.Query.ANGRU0F = New dbutility.CalriRia.Database.Query.ANGRU0F
        If qIde.GetMaxCOD(iResult, Err) = False Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Reads the edited values, stamps the current user, validates, then inserts or updates
    ''' according to StatoForm. In the normal mode it then reloads the full list and reselects the
    ''' saved record. It returns False on a failed validation or write, so TSave leaves the form in
    ''' its edit state.
    ''' </summary>
    Private Function SalvaAnagrafica() As Boolean
        Dim Ianagrafica As New dbutility.CalriRia.Database.Mapping.ANGRU0F

        Ianagrafica = UGruppoMaterie.GetValori(Ianagrafica)

        Ianagrafica.UTENTE = Utente.Denominazione

        If ControllaVincoli(Ianagrafica, StatoForm) = False Then Return False

        Select Case StatoForm
            Case "INSERIMENTO"
                Dim MsgErr As String = ""
                ' A non-zero return from _Inserisci counts as success.
                Dim Resultok As Boolean = (Ianagrafica._Inserisci(Ianagrafica, MsgErr) <> 0)
                If Resultok = False Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "L'inserimento non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server " & vbCrLf & "Errore : " & MsgErr, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If FlagInserimentoEsterno = True Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If

                    Return False

                Else
                    ' In external mode the method returns here, before the grid reload below.
                    If FlagInserimentoEsterno = True Then
                        _CodiceInserito = Ianagrafica.COD
                        Me.Hide()
                        Return True
                    End If
                End If
                _pErrore = ""

                If Resultok Then
                    Nrecord = Nrecord + 1
                End If
            Case "MODIFICA"
                _pErrore = ""
                ' Rebuilds the record from the code held in the detail control, using the same
                ' constructor SelezionaRiga uses to load a record, then overlays the edited
                ' values.
                Ianagrafica = New dbutility.CalriRia.Database.Mapping.ANGRU0F(UGruppoMaterie.SetCodice)
                Ianagrafica = UGruppoMaterie.GetValori(Ianagrafica)
                Ianagrafica.UTENTE = Utente.Denominazione
                _pErrore = ""

                Dim Resultok As Boolean = (Ianagrafica._Modifica(Ianagrafica, _pErrore) <> 0)
                If Resultok = False Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & "La modifica di " & Ianagrafica.DESCRI & " non è andato a buon fine" & vbCrLf & "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If FlagInserimentoEsterno = True Then
                        _CodiceInserito = 0
                        Me.Hide()
                    End If
                    Return False
                Else
                    If FlagInserimentoEsterno = True Then
                        _CodiceInserito = Ianagrafica.COD
                        Me.Hide()
                        Return True

                    End If
                End If

        End Select
        ' The selected index is captured before the reload, because rebinding the grid replaces
        ' its rows.
        Dim oldRecordCorrente As Integer = 0
        If DGVGruppoMaterie.RowCount > 0 Then
            oldRecordCorrente = Me.DGVGruppoMaterie.SelectedRows(0).Index
        End If
        Dim IdeDaSelezionare As Integer = -1
        If StatoForm = "MODIFICA" Then IdeDaSelezionare = UGruppoMaterie.SetCodice

        ConnettiDataGrid(ObjGruppiMaterie, False)

        UGruppoMaterie.MettiInLettura(True, StatoForm, "")
        Select Case StatoForm
            Case "INSERIMENTO"
                ' The list is ordered by DESCRI, so the new record's row is found by the code just
                ' inserted, and the record is shown by that code.
                Dim RigaNuova As Integer = 0
                For Each Riga As DataGridViewRow In DGVGruppoMaterie.Rows
                    ' RigaNuova stays 0 if no row carries the new code.
                    If Riga.Cells("COD").Value = Ianagrafica.COD Then RigaNuova = Riga.Index
                Next
                DGVGruppoMaterie.Rows(RigaNuova).Selected = True
                DGVGruppoMaterie.CurrentCell = DGVGruppoMaterie(4, RigaNuova)


                SelezionaRiga(Ianagrafica.COD)
                Return True
            Case "MODIFICA"

                ' Reselects by the old position, but SelezionaRiga loads by code, so the detail
                ' control shows the edited record even if sorting moved it in the grid.
                DGVGruppoMaterie.Rows(oldRecordCorrente).Selected = True
                DGVGruppoMaterie.CurrentCell = DGVGruppoMaterie(4, oldRecordCorrente)

                SelezionaRiga(IdeDaSelezionare)
                Return True


        End Select

    End Function

    ''' <summary>
    ''' DESCRI must not be empty. On insert, a similarity check drops the last three characters and
    ''' runs a LIKE search: "MATEMATICA" (10 chars) searches "MATEMAT". If matches exist, the user
    ''' may cancel. Descriptions of three characters or fewer skip this check.
    ''' </summary>
    Private Function ControllaVincoli(ByVal Ianagrafica As dbutility.CalriRia.Database.Mapping.ANGRU0F, ByVal StatoForm As String) As Boolean

        Dim MsgVincoliTesto As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbCrLf & " Impossibile continuare!!!"
        If Ianagrafica.DESCRI.Length = 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & MsgVincoliTesto.Replace("XXX", "DENOMINAZIONE"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If StatoForm = "INSERIMENTO" Then
            Dim qAnagrafica As New dbutility.CalriRia.Database.Mapping.ANGRU0F
            If Ianagrafica.DESCRI.Length > 3 Then
                qAnagrafica.DESCRI = Ianagrafica.DESCRI.Substring(0, Ianagrafica.DESCRI.Length - 3)
                _pErrore = ""

                Dim dtAnagraf As DataTable = qAnagrafica.GetRecord_AsDataTable(qAnagrafica, _pErrore, True)

                If Not dtAnagraf Is Nothing AndAlso dtAnagraf.Rows.Count > 0 Then

                    Dim UserChose As DialogResult = MessageBox.Show("Attenzione " & vbCrLf & "l'anagrafica gruppo materie, presenta forti similituini con altri " & dtAnagraf.Rows.Count & " Record" & vbCrLf & "Continuare con l'inserimento ? ", "Anagrafica Simile ", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If UserChose = Windows.Forms.DialogResult.No Then Return False

                End If
            End If

        End If

        Return True

    End Function

    '  *************************************************************************
    '      BOTTONI
    '  *************************************************************************
    Private Sub TSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSearch.Click
        ' The first click switches to search mode and turns on the detail control's event, so
        ' PerdeFocus can run live searches. The second click runs the final search, turns the
        ' event off and returns to read-only.
        Select Case StatoForm
            Case "LETTURA"
                StatoForm = "RICERCA"
                ModalitaInserisci(StatoForm)
                UGruppoMaterie.SetExecRaiseEvent = True
            Case "RICERCA"
                EseguiRicerca(False)
                UGruppoMaterie.SetExecRaiseEvent = False
                StatoForm = "LETTURA"

        End Select
    End Sub

    ''' <summary>
    ''' Abandons the current edit or search, then reloads the selected row so the detail control
    ''' shows its stored values again.
    ''' </summary>
    Private Sub Tredo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tredo.Click
        ModalitaNormale()
        SelezionaRiga()
    End Sub

    Private Sub TPrimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrimo.Click
        DGVGruppoMaterie.Rows(0).Selected = True
        RecordCorrente = 0
        SelezionaRiga()
    End Sub

    Private Sub TPrec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TPrec.Click
        ' Already on the first row, so there is nothing earlier to select.
        If RecordCorrente < 1 Then Exit Sub
        RecordCorrente -= 1
        DGVGruppoMaterie.Rows(RecordCorrente).Selected = True
        SelezionaRiga()
    End Sub

    Private Sub TSucc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSucc.Click

        ' Stops at the last row counted in Nrecord.
        If ((RecordCorrente > 0) AndAlso (RecordCorrente = Nrecord - 1)) Then Exit Sub
        RecordCorrente += 1
        ' After a search the grid can hold fewer rows than Nrecord, so the index is clamped. With
        ' Nrecord 10, a three-row result and RecordCorrente 2, the index becomes 3 and is clamped
        ' back to 2.
        If RecordCorrente >= DGVGruppoMaterie.RowCount Then RecordCorrente = DGVGruppoMaterie.Rows.Count - 1
        DGVGruppoMaterie.Rows(RecordCorrente).Selected = True
        SelezionaRiga()

    End Sub

    Private Sub TUltimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TUltimo.Click
        RecordCorrente = DGVGruppoMaterie.Rows.Count - 1
        DGVGruppoMaterie.Rows(RecordCorrente).Selected = True
        SelezionaRiga()
    End Sub

    Private Sub TAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAdd.Click

        StatoForm = "INSERIMENTO"
        ModalitaInserisci(StatoForm)
        UGruppoMaterie.SetFocusControl()

    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes by the selected row's COD, reloads the full list and
    ''' refreshes Nrecord. Any exception is swallowed, leaving the form as it was at that point.
    ''' </summary>
    Private Sub TDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TDel.Click
        Dim NomeAnagrafica As String = String.Empty
        Try
            If DGVGruppoMaterie.SelectedRows.Count = 0 Then Exit Sub
            Dim oGruppoMaterie As New dbutility.CalriRia.Database.Mapping.ANGRU0F
            oGruppoMaterie.COD = CInt(DGVGruppoMaterie.SelectedRows(0).Cells("COD").Value)
            NomeAnagrafica = DGVGruppoMaterie.SelectedRows(0).Cells("DESCRI").Value.ToString
            If MessageBox.Show("Sicuro di voler cancellare il gruppo materie " & NomeAnagrafica & " ?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            oGruppoMaterie._Cancella(oGruppoMaterie, False, _pErrore, False)
            ConnettiDataGrid(ObjGruppiMaterie, False)
            Nrecord = DGVGruppoMaterie.RowCount
            ModalitaNormale()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub TModifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TModifica.Click
        StatoForm = "MODIFICA"
        ModalitaInserisci(StatoForm)
        UGruppoMaterie.SetFocusControl()
    End Sub

    ''' <summary>
    ''' After a successful save the form returns to read-only; on failure it stays in the edit state
    ''' so the values can be corrected.
    ''' </summary>
    Private Sub TSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSave.Click
        If SalvaAnagrafica() = False Then Exit Sub
        LabelXGrid.Text = "Anagrafica Ente Presente : " & DGVGruppoMaterie.RowCount
        StatoForm = "LETTURA"
        ModalitaNormale()

    End Sub

    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TEsci.Click
        Me.Dispose()
        Me.Close()

    End Sub

    ''' <summary>
    ''' RecordCorrente always follows the selection. During RICERCA the record is not loaded, so
    ''' picking a result does not overwrite the search fields being typed.
    ''' </summary>
    Private Sub DGVGruppoMaterie_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGVGruppoMaterie.SelectionChanged
        If DGVGruppoMaterie.SelectedRows.Count > 0 Then RecordCorrente = DGVGruppoMaterie.SelectedRows(0).Index
        If StatoForm = "RICERCA" Then Exit Sub
        SelezionaRiga()
    End Sub

    ''' <summary>
    ''' Raised by the detail control while the search event is enabled; in RICERCA it refreshes the
    ''' grid without leaving search mode.
    ''' </summary>
    Private Sub PerdeFocus(ByVal Result As Boolean, ByVal NResult As Integer) Handles UGruppoMaterie.ExecutionStopped
        If StatoForm = "RICERCA" Then
            EseguiRicerca(True)
        End If
    End Sub

End Class
