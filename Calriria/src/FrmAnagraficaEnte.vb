' Keeps the ente master records: a grid lists rows fetched through the ANAENT0F mapping, and four
' user controls (UEnte, UIndirizzo, USconti, UExtra) show and edit the selected record. StatoForm
' holds the mode, and the toolbar handlers switch it through ModalitaInserisci and
' ModalitaNormale. SalvaAnagrafica gathers values from the four controls in turn, checks them with
' ControllaVincoli, inserts or updates, then reloads the grid and reselects a row. Grid selection
' and the navigation buttons all go through SelezionaRiga, which reads CODENT and refills the
' controls. When the form is built with the flag True, it opens in insert mode and, after saving,
' hides itself with the result in _CodiceInserito.
Imports Calriria.GestoreForm.Controlli

Public Class FrmAnagraficaEnte
    Inherits DevComponents.DotNetBar.Office2007Form

    Event ExecutionStopped(ByVal Result As Boolean)
    ''' <summary>
    ''' DGVEnti_SelectionChanged refreshes the controls only while this is True; it starts True and
    ''' Shown sets it True again.
    ''' </summary>
    Private _LoadingForm As Boolean = True
    Private ObjEnti As New dbutility.CalriRia.Database.Mapping.ANAENT0F
    ''' <summary>
    ''' Row count kept in step with the grid: set at load and after a delete, raised by one after an
    ''' internal insert, and used by ModalitaNormale and TSucc.
    ''' </summary>
    Private Nrecord As Integer
    ''' <summary>
    ''' Zero-based grid index used by the navigation buttons; it is not updated when the user clicks
    ''' a row directly.
    ''' </summary>
    Private RecordCorrente As Integer
    ''' <summary>
    ''' One of "LETTURA", "INSERIMENTO", "MODIFICA" or "RICERCA"; SalvaAnagrafica and
    ''' ControllaVincoli branch on it.
    ''' </summary>
    Private StatoForm As String
    Private FlagInserimentoEsterno As Boolean = False
    ''' <summary>
    ''' Read by the caller after the form hides in external-insert mode: the saved CODENT on
    ''' success, 0 on a failed save.
    ''' </summary>
    Public _CodiceInserito As Integer = 0

    Public Sub New()
        InitializeComponent()
        Me.FlagInserimentoEsterno = False
    End Sub
    Public Sub New(ByVal IFlagInserimentoEsterno As Boolean)
        InitializeComponent()
        Me.FlagInserimentoEsterno = IFlagInserimentoEsterno
    End Sub

    Private Sub FrmAnagraficaEnte_Load(sender As Object, e As EventArgs) Handles Me.Load
        'se il form viene caricato dall'esterno per inserire un ente, predo i controlli e creo la modalita inserimento
        If Me.FlagInserimentoEsterno = True Then
            Me.StatoForm = "INSERIMENTO"
            ' Only the mode and the toolbar are set here; the grid is not loaded in this path.
            MenuTool.PutItem_InsertMod(Me.ToolStrip)
        Else
            'non venendo dall'esterno predo tutto il necessario per la mia gestione anagrafica in lettura
            Me.UEnte.SetTipoOperazione = "LETTURA"
            Me.UExtra.SetTipoOperazione = "LETTURA"
            Me.UIndirizzo.SetTipoOperazione = "LETTURA"
            Me.USconti.SetTipoOperazione = "LETTURA"
            ' The empty strings leave the controls in plain read-only mode, as ModalitaNormale
            ' also does.
            Me.UEnte.MettiInLettura(True, "", "")
            Me.UExtra.MettiInLettura(True, "", "")
            Me.UIndirizzo.MettiInLettura(True, "", "")
            Me.USconti.MettiInLettura(True, "", "")
            Me.StatoForm = "LETTURA"
            Me.ConnettiDataGrid(Me.ObjEnti, False)
            Me.Nrecord = Me.DGVEnti.RowCount

            If Me.Nrecord = 0 Then
                MenuTool.PutItem_InRecordZero(Me.ToolStrip)
                Me.LabelXGrid.Text = "Nessuna Anagrafica Ente Presente : "
            Else
                MenuTool.PutItem_InRecordNONZero(Me.ToolStrip)
                ' Selecting row 0 here gives Shown a selected row to read through
                ' SelezionaRiga(0).
                Me.DGVEnti.Rows(0).Selected = True
                Me.LabelXGrid.Text = "Anagrafica Ente Presente : " & Me.DGVEnti.RowCount
            End If
        End If

    End Sub
    Private Sub FrmAnagraficaEnte_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me._LoadingForm = True
        ' Passing 0 makes SelezionaRiga take the code from the selected row rather than from the
        ' argument.
        Me.SelezionaRiga(0)
    End Sub
    Private Sub ModificaLayoutDataGrid()
        For Each D As DataGridViewColumn In Me.DGVEnti.Columns
            ' Matching on the upper-cased name makes the column test case-insensitive. Every
            ' column not listed, CODENT included, is hidden, but its value can still be read
            ' through Cells("CODENT").
            Select Case D.Name.ToUpper
                Case "ENTE"
                    D.HeaderText = "Nominativo"
                    D.Visible = True
                    D.Width = 200
                Case "TEL"
                    D.HeaderText = "Telefono"
                    D.Visible = True
                Case "INDI"
                    D.HeaderText = "Indirizzo"
                    D.Visible = True
                    D.Width = 200
                Case "COMUNE"
                    D.HeaderText = "Comune"
                    D.Visible = True
                    D.Width = 150
                Case "COPERTINALIBRI"
                    D.HeaderText = "Copertina Libri"
                    D.Visible = True
                Case Else
                    D.Visible = False
            End Select
        Next
    End Sub
    ''' <summary>
    ''' oEnti is the filter model passed to GetRecord_AsDataTable, and iFlagLike selects its
    ''' like-style matching. The form always passes ObjEnti with False, while ControllaVincoli
    ''' queries with True.
    ''' </summary>
    Private Sub ConnettiDataGrid(ByVal oEnti As dbutility.CalriRia.Database.Mapping.ANAENT0F, ByVal iFlagLike As Boolean)
        Dim DB As New dbutility.CalriRia.Database.Mapping.ANAENT0F
        Dim DT As New DataTable("Clienti")
        _pErrore = ""
        DT = DB.GetRecord_AsDataTable(oEnti, _pErrore, iFlagLike)
        Me.DGVEnti.DataSource = DT
        ' A Nothing table still replaces the grid's data source, clearing it, and the column
        ' layout step is skipped.
        If DT Is Nothing Then Exit Sub
        Me.ModificaLayoutDataGrid()
    End Sub
    ''' <summary>
    ''' With CODENTE 0, the code is read from the CODENT column of the grid's selected rows;
    ''' otherwise the argument is used directly. A code above zero builds the model for that code
    ''' and fills all four controls. The Integer result is returned as text, so code 12 yields "12",
    ''' and a failed read yields "".
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal CODENTE As Integer = 0) As String
        Dim CODICE As Integer
        Dim row As DataGridViewRow
        Dim RigaEnte As DataRow = Nothing

        CODICE = 0
        If CODENTE = 0 Then
            ' With several rows selected the loop keeps only the last CODENT read, so the controls
            ' show that record.
            For Each row In Me.DGVEnti.SelectedRows
                RigaEnte = Nothing
                Try

                    Dim view = DirectCast(row.DataBoundItem, DataRowView)
                    RigaEnte = view.Row
                Catch ex As Exception

                End Try
                CODICE = 0
                Try

                    ' A row not bound to a DataRowView leaves RigaEnte as Nothing, and this line
                    ' then fails into the warning.
                    CODICE = Convert.ToInt32(RigaEnte("CODENT"))
                Catch ex As Exception
                    MessageBox.Show("Selezione Errata. ", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return ""
                End Try

            Next
        Else
            CODICE = CODENTE
        End If
        ' A code of 0, such as an empty selection, leaves the controls as they were.
        If CODICE > 0 Then
            _pErrore = ""
            Dim oModel As New dbutility.CalriRia.Database.Mapping.ANAENT0F(CODICE)
            Me.UEnte.popola(oModel)
            Me.UIndirizzo.popola(oModel)
            Me.UExtra.popola(oModel)
            Me.USconti.popola(oModel)
        End If
        Return CODICE
    End Function
    Private Sub ModalitaNormale()
        Me.StatoForm = "LETTURA"
        Me.UEnte.SetTipoOperazione = Me.StatoForm
        Me.UIndirizzo.SetTipoOperazione = Me.StatoForm
        Me.UExtra.SetTipoOperazione = Me.StatoForm
        Me.USconti.SetTipoOperazione = Me.StatoForm
        Me.UEnte.MettiInLettura(True, "", "")
        Me.UIndirizzo.MettiInLettura(True, "", "")
        Me.USconti.MettiInLettura(True, "", "")
        Me.UExtra.MettiInLettura(True, "", "")
        ' With no records the toolbar gets the empty-table item set; otherwise it gets
        ' PutItem_redo.
        If Me.Nrecord = 0 Then
            MenuTool.PutItem_InRecordZero(Me.ToolStrip)
            Me.LabelXGrid.Text = "Nessuna Anagrafica Ente Presente"
        Else
            MenuTool.PutItem_redo(Me.ToolStrip)
            Me.LabelXGrid.Text = "Anagrafica Ente Presente : " & Me.DGVEnti.RowCount
        End If
        ' Re-enables the grid that ModalitaInserisci disables, so selection works again in read
        ' mode.
        Me.DGVEnti.Enabled = True
    End Sub
    Private Sub ModalitaInserisci(ByVal stato As String)

        Select Case stato
            Case "INSERIMENTO"


                Dim iResult As Integer = 0
                Dim ErrString As String = String.Empty

                ' The highest CODENT is fetched before anything else is touched. On failure the
                ' sub exits early, leaving the controls, the toolbar and the grid as they were;
                ' the grid stays enabled.
                If Me.GetMaxCodiceEnte(iResult, ErrString) = False Then
                    MessageBox.Show(ErrString, "Nuovo")
                    Exit Sub
                End If
                Me.UEnte.SetTipoOperazione = "INSERIMENTO"
                Me.UIndirizzo.SetTipoOperazione = "INSERIMENTO"
                Me.USconti.SetTipoOperazione = "INSERIMENTO"
                Me.UExtra.SetTipoOperazione = "INSERIMENTO"
                Me.UEnte.MettiInLettura(False, Me.StatoForm, "")
                Me.UIndirizzo.PulisciControlli(False)
                Me.USconti.PulisciControlli(False)
                Me.USconti.MettiInLettura(False, "", "")
                Me.UExtra.PulisciControlli(False)

                Dim NAnagrafica As New dbutility.CalriRia.Database.Mapping.ANAENT0F
                ' The proposed code is the current maximum plus one: with a highest CODENT of 41
                ' the new record is offered 42.
                NAnagrafica.CODENT = iResult + 1
                Me.UEnte.popola(NAnagrafica)

                Me.UEnte.SetTipoOperazione = "INSERIMENTO"
                Me.UIndirizzo.SetTipoOperazione = "INSERIMENTO"
                Me.USconti.SetTipoOperazione = "INSERIMENTO"
                Me.UExtra.SetTipoOperazione = "INSERIMENTO"
                MenuTool.PutItem_InsertMod(Me.ToolStrip)

            Case "MODIFICA"

                Me.UEnte.MettiInLettura(False, Me.StatoForm, "")
                Me.UIndirizzo.MettiInLettura(False, Me.StatoForm, "")
                Me.USconti.MettiInLettura(False, Me.StatoForm, "")
                Me.UExtra.MettiInLettura(False, Me.StatoForm, "")

                Me.UEnte.SetTipoOperazione = "MODIFICA"
                Me.UIndirizzo.SetTipoOperazione = "MODIFICA"
                Me.USconti.SetTipoOperazione = "MODIFICA"
                Me.UExtra.SetTipoOperazione = "MODIFICA"

                MenuTool.PutItem_InsertMod(Me.ToolStrip)

            Case "RICERCA"

                Me.UEnte.SetTipoOperazione = "RICERCA"
                Me.UEnte.PulisciControlli(False)
                Me.UIndirizzo.PulisciControlli(False)
                Me.USconti.PulisciControlli(False)
                Me.UExtra.PulisciControlli(False)

                Me.UEnte.MettiInLettura(False, Me.StatoForm, "")
                Me.UIndirizzo.MettiInLettura(False, Me.StatoForm, "")
                Me.USconti.MettiInLettura(False, Me.StatoForm, "")
                Me.UExtra.MettiInLettura(False, Me.StatoForm, "")

                MenuTool.PutItem_SerchMod(Me.ToolStrip)
        End Select
        ' The grid stays disabled during editing so a row click cannot reload the controls over
        ' unsaved input.
        Me.DGVEnti.Enabled = False
    End Sub
    Private Function GetMaxCodiceEnte(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim MaxCodice As New dbutility.CalriRia.Database.Query.ANAENT0F

        ' Passes the database result and error text straight through: False with Err filled, or
        ' True with iResult holding the highest CODENT.
        If MaxCodice.GetMaxCODENT(iResult, Err) = False Then
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Collects values from the four controls into one model, each GetValori call returning the
    ''' model with its fields added. If ControllaVincoli rejects the data, the function exits
    ''' returning False. In external mode it hides the form after the write. Otherwise it reloads
    ''' the grid, locks the controls and reselects the saved row, returning True only in the insert
    ''' and update branches.
    ''' </summary>
    Private Function SalvaAnagrafica() As Boolean
        Dim Operazione As Boolean
        Dim dbModel As New dbutility.CalriRia.Database.Mapping.ANAENT0F
        dbModel = Me.UEnte.GetValori(dbModel)
        dbModel = Me.UIndirizzo.GetValori(dbModel)
        dbModel = Me.USconti.GetValori(dbModel)
        dbModel = Me.UExtra.GetValori(dbModel)
        If Me.ControllaVincoli(dbModel, Me.StatoForm) = False Then Exit Function
        Dim posizioneGrid As Integer
        Dim CODICEGrid As Integer

        Select Case Me.StatoForm

            Case "INSERIMENTO"
                Dim Err As String = ""
                Dim Result As Boolean

                ' A nonzero return from _Inserisci counts as success.
                Result = (dbModel._Inserisci(dbModel, Err) <> 0)
                If Result = False Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & _
                                         "L'inserimento non è andato a buon fine" & vbCrLf & _
                                         "Controllare La connessione al Server " & vbCrLf & _
                                         "Errore : " & Err, "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' In external mode a failed insert still hides the form, with _CodiceInserito
                    ' set to 0 so the caller can tell.
                    If Me.FlagInserimentoEsterno = True Then
                        Me._CodiceInserito = 0
                        Me.Hide()
                    End If
                    SalvaAnagrafica = False
                    Exit Function
                Else
                    If Me.FlagInserimentoEsterno = True Then
                        Me._CodiceInserito = dbModel.CODENT
                        Me.Hide()
                        SalvaAnagrafica = True
                        Exit Function
                    Else
                        _pErrore = ""

                        If Result = True Then
                            Me.Nrecord = Me.Nrecord + 1
                        End If

                    End If
                End If


            Case "MODIFICA"
                _pErrore = ""
                ' The update model starts from the model built for the code shown in UEnte, and
                ' the four controls then write their values over it before _Modifica.
                dbModel = New dbutility.CalriRia.Database.Mapping.ANAENT0F(Me.UEnte.SetCodice)
                dbModel = Me.UEnte.GetValori(dbModel)
                dbModel = Me.UIndirizzo.GetValori(dbModel)
                dbModel = Me.USconti.GetValori(dbModel)
                dbModel = Me.UExtra.GetValori(dbModel)

                _pErrore = ""
                Dim Result As Boolean
                Result = (dbModel._Modifica(dbModel, _pErrore) <> 0)
                If Result = False Then
                    MessageBox.Show("Attenzione !!! " & vbCrLf & _
                                         "La modifica di " & dbModel.ENTE & " non è andato a buon fine" & vbCrLf & _
                                         "Controllare La connessione al Server ", "Errore ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If Me.FlagInserimentoEsterno = True Then
                        Me._CodiceInserito = 0
                        Me.Hide()
                    End If
                    SalvaAnagrafica = False
                    Exit Function
                Else
                    If Me.FlagInserimentoEsterno = True Then
                        Me._CodiceInserito = dbModel.CODENT
                        Me.Hide()
                        SalvaAnagrafica = True
                        Exit Function
                    End If
                End If

        End Select

        ' The selected row index is read before ConnettiDataGrid replaces the grid's data source,
        ' so the same position can be selected again after the reload.
        posizioneGrid = 0
        If Me.DGVEnti.RowCount > 0 Then
            posizioneGrid = Me.DGVEnti.SelectedRows(0).Index
        End If
        CODICEGrid = -1
        If Me.StatoForm = "MODIFICA" Then
            CODICEGrid = Me.UEnte.SetCodice
        End If
        Me.ConnettiDataGrid(Me.ObjEnti, False)
        Me.UEnte.MettiInLettura(True, Me.StatoForm, "")
        Me.UIndirizzo.MettiInLettura(True, Me.StatoForm, "")
        Me.USconti.MettiInLettura(True, Me.StatoForm, "")
        Me.UExtra.MettiInLettura(True, Me.StatoForm, "")

        Select Case Me.StatoForm

            Case "INSERIMENTO"
                ' After an insert the last row of the reloaded grid is selected. Column 3 is made
                ' the current cell, and SelezionaRiga reads the code from the selection.
                Me.DGVEnti.Rows(Me.DGVEnti.Rows.Count - 1).Selected = True
                Me.DGVEnti.CurrentCell = Me.DGVEnti.Item(3, Me.DGVEnti.Rows.Count - 1)
                Me.SelezionaRiga()
                SalvaAnagrafica = True
                Exit Function
            Case "MODIFICA"
                Me.DGVEnti.Rows(posizioneGrid).Selected = True
                Me.DGVEnti.CurrentCell = Me.DGVEnti.Item(3, posizioneGrid)
                ' After an update the code saved from UEnte is passed explicitly, so the controls
                ' reload that record whatever row ends up selected.
                Me.SelezionaRiga(CODICEGrid)
                SalvaAnagrafica = True
                Exit Function
        End Select
    End Function
    Private Function ControllaVincoli(ByVal Ianagrafica As dbutility.CalriRia.Database.Mapping.ANAENT0F, ByVal StatoForm As String) As Boolean
        Dim MesgAnomalo As String = " Il Campo XXX è un dato necessario per il completamento dell'operazione" & vbCrLf & _
                                    " Impossibile continuare!!!"

        ' A blank denomination is rejected in every mode before any database query.
        If Ianagrafica.ENTE.Length = 0 Then
            MessageBox.Show("Attenzione  " & vbCrLf & _
                            MesgAnomalo.Replace("XXX", "DENOMINAZIONE"), "Errore : Dati non Completi", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        If StatoForm = "INSERIMENTO" Then
            Dim dbRicerca As New dbutility.CalriRia.Database.Mapping.ANAENT0F
            ' For an insert with a name over 3 characters, its last 3 characters are dropped and
            ' the rest is searched with like matching. For example, "Comune di Roma" is searched
            ' as "Comune di R". Any match asks the user whether to go on, and only a No answer
            ' blocks the save.
            If Ianagrafica.ENTE.Length > 3 Then
                dbRicerca.ENTE = Ianagrafica.ENTE.Substring(0, Ianagrafica.ENTE.Length - 3)
                _pErrore = ""
                Dim DT As DataTable = dbRicerca.GetRecord_AsDataTable(dbRicerca, _pErrore, True)
                If DT IsNot Nothing Then
                    If DT.Rows.Count > 0 Then
                        If MessageBox.Show("Attenzione " & vbCrLf & _
                                           "l'anagrafica Ente, presenta forti similituini con altri " & DT.Rows.Count & " Record" & vbCrLf & _
                                           "Continuare con l'inserimento ? ", "Anagrafica Simile ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                            Return False
                        End If
                    End If
                End If

            End If
        End If
        Return True
    End Function
    Private Sub Tredo_Click(sender As Object, e As EventArgs) Handles Tredo.Click
        Me.ModalitaNormale()
        ' Leaving edit mode reloads the selected row into the controls, discarding unsaved input.
        Me.SelezionaRiga()
    End Sub
    Private Sub TPrimo_Click(sender As Object, e As EventArgs) Handles TPrimo.Click
        Me.DGVEnti.Rows(0).Selected = True
        Me.RecordCorrente = 0
        Me.SelezionaRiga()
    End Sub
    Private Sub TPrec_Click(sender As Object, e As EventArgs) Handles TPrec.Click
        ' At index 0 there is no earlier row, so the click is ignored.
        If Me.RecordCorrente < 1 Then Exit Sub
        Me.RecordCorrente -= 1
        Me.DGVEnti.Rows(Me.RecordCorrente).Selected = True
        Me.SelezionaRiga()
    End Sub
    Private Sub TSucc_Click(sender As Object, e As EventArgs) Handles TSucc.Click
        ' The last-row check only runs when the index is above 0. The clamp then keeps the index
        ' within the grid: with 5 records, index 4 exits, and with a single row, index 0 stays 0.
        If Me.RecordCorrente > 0 Then
            If Me.RecordCorrente = Me.Nrecord - 1 Then Exit Sub
        End If
        Me.RecordCorrente += 1
        If Me.RecordCorrente >= Me.DGVEnti.RowCount Then Me.RecordCorrente = Me.DGVEnti.Rows.Count - 1
        Me.DGVEnti.Rows(Me.RecordCorrente).Selected = True

        Me.SelezionaRiga()
    End Sub
    Private Sub TUltimo_Click(sender As Object, e As EventArgs) Handles TUltimo.Click
        ' On an empty grid this gives -1.
        Me.RecordCorrente = Me.DGVEnti.Rows.Count - 1
        Me.DGVEnti.Rows(Me.RecordCorrente).Selected = True
        Me.SelezionaRiga()
    End Sub
    Private Sub TAdd_Click(sender As Object, e As EventArgs) Handles TAdd.Click
        Me.StatoForm = "INSERIMENTO"
        Me.ModalitaInserisci(Me.StatoForm)
        Me.UEnte.SetFocusControl()
    End Sub
    Private Sub TDel_Click(sender As Object, e As EventArgs) Handles TDel.Click
        Dim MesgAnomalo As String = String.Empty
        Try
            If Me.DGVEnti.SelectedRows.Count = 0 Then Exit Sub
            Dim dbModel As New dbutility.CalriRia.Database.Mapping.ANAENT0F
            ' The code comes from the hidden CODENT cell of the first selected row. The user must
            ' confirm before _Cancella is called, and the grid and Nrecord are refreshed
            ' afterwards.
            dbModel.CODENT = CInt(Me.DGVEnti.SelectedRows(0).Cells("CODENT").Value)
            If MessageBox.Show("Sicuro di voler cancellare l'ente " & Me.DGVEnti.SelectedRows(0).Cells("ENTE").Value & " ?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
            dbModel._Cancella(dbModel, False, MesgAnomalo)
            Me.ConnettiDataGrid(Me.ObjEnti, False)
            Me.Nrecord = Me.DGVEnti.RowCount
            ' Any exception in the delete path is caught and dropped without a message.
            Me.ModalitaNormale()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TModifica_Click(sender As Object, e As EventArgs) Handles TModifica.Click
        Me.StatoForm = "MODIFICA"
        Me.ModalitaInserisci(Me.StatoForm)
        Me.UEnte.SetFocusControl()
    End Sub
    Private Sub TSave_Click(sender As Object, e As EventArgs) Handles TSave.Click
        ' A failed or rejected save returns early, leaving the form in its edit mode so the user
        ' can correct the data.
        If Me.SalvaAnagrafica = False Then Exit Sub
        Me.LabelXGrid.Text = "Anagrafica Ente Presente : " & Me.DGVEnti.RowCount
        Me.StatoForm = "LETTURA"
        Me.ModalitaNormale()
    End Sub
    Private Sub TEsci_Click(sender As Object, e As EventArgs) Handles TEsci.Click
        ' Hiding keeps the instance alive, so a caller can still read _CodiceInserito afterwards.
        Me.Hide()
    End Sub
    Private Sub T_HELP_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub DGVEnti_SelectionChanged(sender As Object, e As EventArgs) Handles DGVEnti.SelectionChanged
        If Me._LoadingForm = False Then Exit Sub
        ' Each selection change, including those made in code by the navigation and save steps,
        ' refills the four controls from the selected row.
        Me.SelezionaRiga()
    End Sub
End Class
