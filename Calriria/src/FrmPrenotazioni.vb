' Shows all reservations in a grid grouped by its second column, where users filter, browse, add,
' edit, delete, print, invoice and order them. Loading runs on Shown: InizilizzaForm fills the
' state filter combo and reads the reservations into _Tprenotazioni, then ConnettiDataGrid binds
' the table's DefaultView, lays out and groups the grid. ApplicaFiltri rewrites the view's
' RowFilter from the client text box, the state combo and the two date pickers, then rebinds the
' grid. SelezionaRiga reads the client code of the selected row and turns the order button on or
' off, and most toolbar actions rely on it. After a child dialog closes, the data is reloaded and
' filters are reapplied.
Imports dbutility.CalriRia.Database.Mapping
Public Class FrmPrenotazioni
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "Costruttore - Inizializzazione "
    ''' <summary>
    ''' Only assigned here.
    ''' </summary>
    Private FlagControlloScroll As Boolean = False
    ''' <summary>
    ''' Reservations as read from the database, replaced on every reload; case-insensitive
    ''' comparisons are set in the constructor.
    ''' </summary>
    Private _Tprenotazioni As New DataTable("prenotazioni")
    ''' <summary>
    ''' DefaultView of _Tprenotazioni. Each reload points it at the new table's view, whose
    ''' RowFilter is empty until ApplicaFiltri runs again.
    ''' </summary>
    Private _dataViewPrenotazioni As DataView
    ''' <summary>
    ''' Stays True until Load ends; while True, SelezionaRiga returns -1 and the filter and date
    ''' handlers do nothing.
    ''' </summary>
    Private _InLoading As Boolean = True
    Private ObjPrenotazioni As New TBL_PRENOTAZIONI
    Private ObjStatiPrenotazioni As New DIZ_STATIPRENOTAZIONE
    ''' <summary>
    ''' Grid row count captured after grouping in ConnettiDataGrid; TSucc uses it to spot the last
    ''' row.
    ''' </summary>
    Private Nrecord As Integer
    ''' <summary>
    ''' Index of the grid row the navigation buttons last selected.
    ''' </summary>
    Private RecordCorrente As Integer
    ''' <summary>
    ''' One font shared by every group row built in AfterAutoGroupRowCreated, so it is freed once
    ''' when the form is disposed rather than per row.
    ''' </summary>
    Private ReadOnly _FontGruppo As New System.Drawing.Font("Taoma", 10, FontStyle.Bold Or FontStyle.Italic)
    Private Sub FrmPrenotazioni_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        _FontGruppo.Dispose()
    End Sub
    Public Sub New()
        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _Tprenotazioni.CaseSensitive = False
    End Sub
#End Region
#Region "Gestione Inizallizazione e visulalizzale "
    ''' <summary>
    ''' The order button stays off until a selected row has state 0 or 10.
    ''' </summary>
    Private Sub FrmPrenotazioni_Load(sender As Object, e As EventArgs) Handles Me.Load
        TOrdini.Enabled = False
        _InLoading = False
    End Sub
    ''' <summary>
    ''' Runs after the form is visible so the progress bar and wait label can paint while data
    ''' loads; the DoEvents calls let them repaint between steps.
    ''' </summary>
    Private Sub FrmPrenotazioni_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        MDIMain.BI_Prenotazioni.Enabled = True
        CP_Caricamento.Visible = True
        LabelXWait.Visible = True
        Application.DoEvents()
        CP_Caricamento.Value += 1
        Application.DoEvents()
        ' The table must be loaded before the grid is bound.
        InizilizzaForm()
        ConnettiDataGrid()
        Me.WindowState = FormWindowState.Maximized
        CP_Caricamento.Visible = False
        LabelXWait.Visible = False
        Application.DoEvents()
    End Sub
#End Region
#Region "Gestione Toolbar e Routine di Supporto "
    ''' <summary>
    ''' Selects the first grid row and refreshes the order button through SelezionaRiga.
    ''' </summary>
    Private Sub TPrimo_Click(sender As Object, e As EventArgs) Handles TPrimo.Click
        IGridPrenotazione.Rows(0).Selected = True
        RecordCorrente = 0
        SelezionaRiga()
    End Sub
    ''' <summary>
    ''' Steps back one row and stops at index 0.
    ''' </summary>
    Private Sub TPrec_Click(sender As Object, e As EventArgs) Handles TPrec.Click
        If (RecordCorrente < 1) Then
            Exit Sub
        End If
        RecordCorrente -= 1
        IGridPrenotazione.Rows(RecordCorrente).Selected = True
        SelezionaRiga()

    End Sub
    ''' <summary>
    ''' Stops at the last row as counted by Nrecord. Otherwise it steps forward, clamping to the
    ''' grid's current count: with 5 rows and RecordCorrente at 4 it exits; if Nrecord is stale, the
    ''' index is held at Rows.Count - 1.
    ''' </summary>
    Private Sub TSucc_Click(sender As Object, e As EventArgs) Handles TSucc.Click
        If (RecordCorrente > 0 AndAlso RecordCorrente = Nrecord - 1) Then
            Exit Sub
        End If
        RecordCorrente += 1
        If (RecordCorrente >= IGridPrenotazione.Rows.Count) Then
            RecordCorrente = IGridPrenotazione.Rows.Count - 1
        End If
        IGridPrenotazione.Rows(RecordCorrente).Selected = True
        SelezionaRiga()

    End Sub
    ''' <summary>
    ''' Jumps to the last grid row.
    ''' </summary>
    Private Sub TUltimo_Click(sender As Object, e As EventArgs) Handles TUltimo.Click
        RecordCorrente = IGridPrenotazione.Rows.Count - 1
        IGridPrenotazione.Rows(RecordCorrente).Selected = True
        SelezionaRiga()
    End Sub
    ''' <summary>
    ''' After the modal add dialog closes, the combo and the data are rebuilt from the database. The
    ''' reload leaves the new view unfiltered.
    ''' </summary>
    Private Sub TAdd_Click(sender As Object, e As EventArgs) Handles TAdd.Click
        Dim frmaddPren As New FrmAddPrenotazione2
        frmaddPren.ShowDialog()
        InizilizzaForm()
        ConnettiDataGrid()
    End Sub
    Private Sub TAggiorna_Click(sender As Object, e As EventArgs) Handles TAggiorna.Click
        EffettuaAggiorna()
    End Sub
    ''' <summary>
    ''' Deletes or cancels all reservations of the selected client, then reloads.
    ''' </summary>
    Private Sub TDel_Click(sender As Object, e As EventArgs) Handles TDel.Click
        Dim CodiceCliente As Integer
        If (IGridPrenotazione.SelectedRows.Count = 0) Then
            MessageBox.Show("Selezionare La riga per cui si vuole effettuare la cancellazione della Prenotazione", "Cancellazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        CodiceCliente = SelezionaRiga() 'Torno il codice cliente
        ' When the selected row yields no client code, selection moves to the row below and the
        ' code is read again from there.
        If CodiceCliente = -1 Then
            'non è una riga ma l'header di una gruppo , mi posizione sulla prossima
            Dim Posizione As Integer = IGridPrenotazione.SelectedRows(0).Index
            IGridPrenotazione.Rows(Posizione + 1).Selected = True
            IGridPrenotazione.PerformAction(TenTec.Windows.iGridLib.iGActions.MoveToFirstRow)
            IGridPrenotazione.PerformAction(TenTec.Windows.iGridLib.iGActions.ScrollBarDown)
            IGridPrenotazione.CurRow = IGridPrenotazione.Rows(Posizione + 1)
            CodiceCliente = SelezionaRiga()

        End If
        Dim StatoOkCancellazione As Integer
        StatoOkCancellazione = IGridPrenotazione.CurRow.Cells("FKSTATO").Value
        Try
        Catch ex As Exception
            Exit Sub
        End Try
        ' CancellaRiga asks for confirmation and may exit without changes, but the reload below
        ' still runs.
        CancellaRiga(CodiceCliente)

        Dim oPrenotazioni As New TBL_PRENOTAZIONI
        _pErrore = ""
        _Tprenotazioni = oPrenotazioni._GetElencoPrenotazioniGroupBy_asDataTable(oPrenotazioni, _pErrore, False)
        _dataViewPrenotazioni = _Tprenotazioni.DefaultView
        ' ConnettiDataGrid binds the unfiltered view; ApplicaFiltri then sets the filter and
        ' rebinds, so the filtered result is what remains on screen.
        ConnettiDataGrid()
        ApplicaFiltri()
    End Sub
    Private Sub TModifica_Click(sender As Object, e As EventArgs) Handles TModifica.Click
        ' The code is passed to the edit dialog without a check. Prices are aligned with the book
        ' data before the dialog opens, and EffettuaAggiorna reloads and refilters afterwards.
        Dim CodiceCliente As Integer = SelezionaRiga() 'Torno il codice cliente
        Dim objPrenota As New TBL_PRENOTAZIONI
        objPrenota._AllineaPrezziConLibri(_pErrore)
        Dim frmaddPren As New FrmAddPrenotazione2(CodiceCliente)
        frmaddPren.ShowDialog()
        EffettuaAggiorna()
    End Sub

    ''' <summary>
    ''' Opens the print menu on hover, so no click is needed to reach the items.
    ''' </summary>
    Private Sub TStampa_MouseHover(sender As Object, e As EventArgs) Handles TStampa.MouseHover
        TStampa.ShowDropDown()
    End Sub
    Private Sub TStampa_SchedaCliente_Click(sender As Object, e As EventArgs) Handles TStampa_SchedaCliente.Click
        Dim CODICECLIENTE As Integer

        CODICECLIENTE = SelezionaRiga()
        ' Zero means no row is selected and -1 means the code could not be read; both stop the
        ' print.
        If CODICECLIENTE <= 0 Then
            MessageBox.Show("Selezionare il cliente per cui si vuole effettuare una stampa ", "Stampa", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim objStampe As New FrmStampePrenotazioni("SCHEDAPRENOTAZIONECLIENTE", CODICECLIENTE, "Stampa Scheda Prenotazione Cliente ")
        objStampe.ShowDialog()
    End Sub
    Private Sub TStampa_Pren_Cliente_Click(sender As Object, e As EventArgs) Handles TStampa_Pren_Cliente.Click

        Dim CODICECLIENTE As Integer
        CODICECLIENTE = SelezionaRiga()
        Dim objStampe As New FrmStampePrenotazioni("TUTTELEPRENOTAZIONI_GROUPBYCLI", CODICECLIENTE, "Stampa Prenotazioni Per Cliente ")
        objStampe.ShowDialog()
    End Sub
    Private Sub TSTAMPA_pren_Edit_Click(sender As Object, e As EventArgs) Handles TSTAMPA_pren_Edit.Click
        ' Passes the whole reservation table, not the filtered view, so the printout ignores the
        ' grid filters.
        Dim objStampe As New FrmStampePrenotazioni("TUTTELEPRENOTAZIONI_GROUPBYEDI", _Tprenotazioni, "Stampa Prenotazioni Per Editore ")
        objStampe.ShowDialog()
    End Sub
    Private Sub TStampa_Pren_lib_Click(sender As Object, e As EventArgs) Handles TStampa_Pren_lib.Click
        Dim objStampe As New FrmStampePrenotazioni("TUTTELEPRENOTAZIONI_GROUPBYLIBRO", _Tprenotazioni, "Stampa Prenotazioni Per Libro ")
        objStampe.ShowDialog()
    End Sub
    Private Sub TStampa_Prenotazioni_PerStati_Click(sender As Object, e As EventArgs) Handles TStampa_Prenotazioni_PerStati.Click
        Dim Objfrm As New frmStampaPrenotazioniPerStati
        Objfrm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Collects the ids of the client's reservations in state 200 or 500 and opens invoicing with
    ''' them.
    ''' </summary>
    Private Sub T_Fatturazione_Click(sender As Object, e As EventArgs) Handles T_Fatturazione.Click
        Dim i As Integer = 0
        Dim StatoRiga As Object = Nothing
        _pErrore = ""
        Dim CodiceCliente As Integer = SelezionaRiga()
        Dim oPrenotazioniCliente As New TBL_PRENOTAZIONI()

        oPrenotazioniCliente.CodCli = CodiceCliente
        If (CodiceCliente = -1) Then
            MessageBox.Show("Si è cliccato sulla testata della denominazione " & vbCrLf & "si prega di cliccare su un riga della prenotazione ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        ' Reads every reservation of this client from the database, not from the grid.
        Dim dati_prenotazioni As DataTable = oPrenotazioniCliente._GetElencoPrenotazioniJOIN_asDataTable(oPrenotazioniCliente, False, _pErrore, False)
        Dim IDREC_DATASOURCE() As Integer = Nothing

        Dim j As Integer = 1
        ' The user is asked whenever the client has no reservation in state 200 or 500.
        If dati_prenotazioni.Select("FkStato = 200 OR FkStato = 500").Length = 0 Then
            If (MessageBox.Show("Non ci sono Libri nello stato Evaso o Ricevuto" & vbCrLf & "Aprire ugualmente la maschera di Fatturazione ?", "Fatturazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
                Exit Sub
            End If
        End If
        ' The id array grows by one slot per match. With rows in states 100, 200 and 500, it ends
        ' as the ids of the second and third rows, length 2. If none match and the user goes on
        ' anyway, it stays Nothing.
        For i = 0 To dati_prenotazioni.Rows.Count - 1

            StatoRiga = dati_prenotazioni.Rows(i)("FkStato")

            If (StatoRiga = 200 OrElse StatoRiga = 500) Then
                Array.Resize(IDREC_DATASOURCE, j)
                IDREC_DATASOURCE(j - 1) = dati_prenotazioni.Rows(i)("id")
                j += 1
            End If
        Next


        Dim frmaddFatture As New FrmAddFatturazione(CodiceCliente, IDREC_DATASOURCE)
        frmaddFatture.ShowDialog()
        ' Rebinds the current view only; nothing is reloaded from the database here.
        ConnettiDataGrid()
    End Sub
    ''' <summary>
    ''' Builds order candidates for the selected client and opens the order saving dialog. The form
    ''' is disabled meanwhile so no other action can start.
    ''' </summary>
    Private Sub TOrdini_Click(sender As Object, e As EventArgs) Handles TOrdini.Click
        Dim dati_prenotazioni As New DataTable

        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Dim oOrdini As New TBL_ORDINI
        Dim oFrprenotazione As New TBL_PRENOTAZIONI
        ' Fills the table with the order schema, but the query below replaces it.
        oOrdini._GetSchemaFrontEnd(dati_prenotazioni, _pErrore)

        Dim listAccettati() As Integer = Nothing
        Dim Dat As Date = "01/01/1900"
        ' Reservation states 0 and 10 are passed as the accepted list, the same states for which
        ' SelezionaRiga turns this button on.
        Array.Resize(listAccettati, 2)
        listAccettati(0) = 0
        listAccettati(1) = 10
        oFrprenotazione.DataPrenotazione = Dat
        oFrprenotazione.CodCli = SelezionaRiga()
        dati_prenotazioni = oOrdini._GetElencoPrenotazioniJOIN_asDataTable(oFrprenotazione, listAccettati, -1, _pErrore, False)
        Dim objFrmOrdini As New FrmSalvataggioOrdini(dati_prenotazioni, "GENORDINI")
        objFrmOrdini.ShowDialog()
        EffettuaAggiorna()
        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
        ' Off again until a new selection with state 0 or 10 turns it back on.
        TOrdini.Enabled = False
        _InLoading = False
    End Sub
    Private Sub TEsci_Click(sender As Object, e As EventArgs) Handles TEsci.Click
        Me.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Skipped while loading, because binding the combo in InizilizzaForm also raises this event.
    ''' </summary>
    Private Sub CmbFiltri_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbFiltri.SelectedIndexChanged
        If _InLoading = True Then Exit Sub
        ApplicaFiltri()
        ConnettiDataGrid()

    End Sub
    ''' <summary>
    ''' Rebuilds the RowFilter of the DefaultView from every filter control, then rebinds the grid.
    ''' Each condition is added with one leading space and a trailing " AND".
    ''' </summary>
    Private Sub ApplicaFiltri()
        Dim Stringa As String = ""
        _dataViewPrenotazioni = _Tprenotazioni.DefaultView
        If TxtCliente.Text.Trim().Length > 0 Then
            ' Quotes are doubled before EscapeLike is applied, and the name is matched anywhere in
            ' Denominazione.
            Stringa += " Denominazione LIKE '%" & EscapeLike(TxtCliente.Text.Replace("'", "''").Trim()) & "%' AND"
        End If


        ' The selected ID from the state table; the "Tutte le Prenotazioni" row holds -1, so no
        ' state condition is added for it.
        Dim Stato As Integer = CmbFiltri.SelectedValue.ToString
        ' A date picker set to a year up to 2012 adds no bound on that side.
        If dDataDa.Value.Year > 2012 Then
            Stringa += " dataPrenotazione>='" & dDataDa.Value.ToString("dd/MM/yyyy") & "' AND"
        End If
        If dDataA.Value.Year > 2012 Then
            ' The end date is moved one day forward and compared with a strict <, so reservations
            ' on the end day itself are included.
            Stringa += " dataPrenotazione<'" & dDataA.Value.AddDays(1).ToString("dd/MM/yyyy") & "' AND"
        End If
        If Stato > 0 Then
            Stringa += " FkStato =" & Stato & " AND"
        End If
        ' The Trim drops the single leading space, so the cut length is the full length minus 4,
        ' which removes the trailing " AND". Example: " FkStato =200 AND" has 17 chars, trims to
        ' 16, and Substring(0, 13) gives " FkStato =200".
        If Stringa.Contains("AND") Then
            Stringa = Stringa.Substring(0, Stringa.Trim.Length - 3)

        End If

        _dataViewPrenotazioni.RowFilter = Stringa
        ConnettiDataGrid()
    End Sub
    ''' <summary>
    ''' Rebinds the state combo and reloads all reservations into _Tprenotazioni. The grid is bound
    ''' separately by the caller.
    ''' </summary>
    Private Sub InizilizzaForm()
        Dim autoComplete As New AutoCompleteStringCollection

        Dim miacolonnaDesc As String = "DESCRIZIONE"
        Dim TbStati As New DataTable
        TbStati.CaseSensitive = False
        TbStati = ObjStatiPrenotazioni.GetRecord_AsDataTable(ObjStatiPrenotazioni, _pErrore, False)
        'Aggiungo informazoini per i filtri 
        CmbFiltri.ValueMember = "ID"
        CmbFiltri.DisplayMember = "DESCRIZIONE"

        CP_Caricamento.Value += 1
        Application.DoEvents()

        ' Each state description goes into the combo's suggestion list, one progress step per
        ' state.
        For Each riga As DataRow In TbStati.Rows
            autoComplete.Add(riga(miacolonnaDesc))
            CP_Caricamento.Value += 1
            Application.DoEvents()
        Next
        Dim RigaTutte As DataRow
        RigaTutte = TbStati.NewRow

        ' Synthetic first row meaning no state filter; ApplicaFiltri only filters when the ID is
        ' greater than 0.
        RigaTutte.Item("ID") = -1
        RigaTutte.Item("DESCRIZIONE") = "Tutte le Prenotazioni"

        TbStati.Rows.InsertAt(RigaTutte, 0)
        ' Marks the added row as unchanged so the table has no pending changes.
        TbStati.AcceptChanges()
        CmbFiltri.AutoCompleteMode = AutoCompleteMode.Suggest
        CmbFiltri.AutoCompleteSource = AutoCompleteSource.CustomSource
        CmbFiltri.AutoCompleteCustomSource = autoComplete
        CmbFiltri.DataSource = TbStati
        ' Setting DataSource and SelectedIndex can raise SelectedIndexChanged, which filters the
        ' table as it was before the reload below.
        CmbFiltri.SelectedIndex = 0
        CP_Caricamento.Value += 1
        Application.DoEvents()

        Dim oPrenotazioni As New TBL_PRENOTAZIONI
        _pErrore = ""
        ' Reservations are reloaded from the database on every call.
        _Tprenotazioni = oPrenotazioni._GetElencoPrenotazioniGroupBy_asDataTable(oPrenotazioni, _pErrore, False)
        _dataViewPrenotazioni = _Tprenotazioni.DefaultView
        CP_Caricamento.Value += 1
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Reloads reservations from the database and reapplies the current filters; ApplicaFiltri also
    ''' rebinds the grid.
    ''' </summary>
    Private Sub EffettuaAggiorna()
        CP_Caricamento.Value = 0
        CP_Caricamento.Visible = True
        LabelXWait.Visible = True
        Application.DoEvents()
        Dim oPrenotazioni As New TBL_PRENOTAZIONI
        _pErrore = ""
        _Tprenotazioni = oPrenotazioni._GetElencoPrenotazioniGroupBy_asDataTable(oPrenotazioni, _pErrore, False)
        _dataViewPrenotazioni = _Tprenotazioni.DefaultView
        ApplicaFiltri()
        CP_Caricamento.Value = 0
        CP_Caricamento.Visible = False
        LabelXWait.Visible = False
        Application.DoEvents()
    End Sub
#End Region
#Region "Gestione DataGrid "
    ''' <summary>
    ''' Fills the grid from the current view and updates the count label and the toolbar state. For
    ''' a non-empty view it also lays out and groups the columns and records the row count in
    ''' Nrecord.
    ''' </summary>
    Private Sub ConnettiDataGrid()
        CP_Caricamento.Value += 1
        Application.DoEvents()
        IGridPrenotazione.FillWithData(_dataViewPrenotazioni)
        CP_Caricamento.Value += 1
        Application.DoEvents()
        Dim righeInGrid As Integer = _dataViewPrenotazioni.Count
        If righeInGrid = 0 Then
            LabelXGrid.Text = "Nessuna Prenotazione Da evadere Presente "
            ' GestoreForm helpers switch the toolbar between its empty and non-empty states.
            GestoreForm.Controlli.MenuTool.PutItem_InRecordZero(ToolStrip)
        Else
            GestoreForm.Controlli.MenuTool.PutItem_InRecordNONZero(ToolStrip)
            ' Counts grid rows right after the fill, before grouping adds header rows.
            LabelXGrid.Text = "Prenotazioni da Evadare Presenti : " & IGridPrenotazione.Rows.Count
        End If

        CP_Caricamento.Value += 1
        Application.DoEvents()
        ' With no rows there is nothing to lay out or group.
        If _dataViewPrenotazioni Is Nothing OrElse _dataViewPrenotazioni.Count = 0 Then
            Exit Sub
        End If
        ModificaLayoutDataGrid()
        ' Groups by the column at index 1; group rows are styled in AfterAutoGroupRowCreated.
        IGridPrenotazione.GroupObject.Add(1)
        IGridPrenotazione.Group()
        CP_Caricamento.Value += 1
        Application.DoEvents()
        CP_Caricamento.Value += 1
        Application.DoEvents()
        ' Counted after grouping, so group header rows are included.
        Nrecord = IGridPrenotazione.Rows.Count
        TOrdini.Enabled = False
        CP_Caricamento.Value += 1
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Matches each column's header text without regard to case, renames the known ones, sizes them
    ''' to content and hides every other column.
    ''' </summary>
    Private Sub ModificaLayoutDataGrid()
        Dim i As Integer = 0
        For i = 0 To IGridPrenotazione.Cols.Count - 1
            Select Case IGridPrenotazione.Cols(i).Text.ToString.ToUpper
                Case "DENOMINAZIONE"
                    IGridPrenotazione.Cols(i).Text = "Nominativo"
                    IGridPrenotazione.Cols(i).Visible = True
                    IGridPrenotazione.Cols(i).AutoWidth(True)
                    IGridPrenotazione.Cols(i).CellStyle.BackColor = Color.White
                    IGridPrenotazione.Cols(i).CellStyle.ForeColor = Color.Navy

                    IGridPrenotazione.Cols(i).CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.True

                Case "QTA"
                    IGridPrenotazione.Cols(i).Text = "Qta. Pronotata"
                    IGridPrenotazione.Cols(i).Visible = True
                    IGridPrenotazione.Cols(i).CellStyle.ValueType = Type.GetType("System.Int32")
                    IGridPrenotazione.Cols(i).AutoWidth(True)

                Case "TOT"
                    IGridPrenotazione.Cols(i).Text = "Tot. Prenotato"
                    IGridPrenotazione.Cols(i).Visible = True
                    ' Shows the total as euros with thousands separators and two decimals.
                    IGridPrenotazione.Cols(i).CellStyle.FormatString = "{0:€#,##0.00}"
                    IGridPrenotazione.Cols(i).AutoWidth(True)
                Case "STATO"
                    IGridPrenotazione.Cols(i).Text = "Stato"
                    IGridPrenotazione.Cols(i).Visible = True
                    IGridPrenotazione.Cols(i).AutoWidth(True)
                Case "DATAPRENOTAZIONE"
                    IGridPrenotazione.Cols(i).Text = "Prenotato il"
                    IGridPrenotazione.Cols(i).Visible = True
                    IGridPrenotazione.Cols(i).AutoWidth(True)
                Case "DATAORDINE"
                    IGridPrenotazione.Cols(i).Text = "Ordinato il"
                    IGridPrenotazione.Cols(i).Visible = True
                    IGridPrenotazione.Cols(i).AutoWidth(True)
                Case "DATARICEVUTO"
                    IGridPrenotazione.Cols(i).Text = "Ricevuto il"
                    IGridPrenotazione.Cols(i).Visible = True
                    IGridPrenotazione.Cols(i).AutoWidth(True)
                Case Else
                    IGridPrenotazione.Cols(i).Visible = False
            End Select
        Next
        IGridPrenotazione.Refresh()
    End Sub
    ''' <summary>
    ''' Works on every reservation of the client, not only the selected row. States 0, 10 and 900
    ''' are deleted, and state 500 is deleted only if the user agreed to include those. States 100,
    ''' 101, 110 and 111 become 900 "Annullata" and their order is either cancelled or unlinked.
    ''' Rows in any other state are left as they are.
    ''' </summary>
    Private Sub CancellaRiga(ByVal iCodCli As Integer)
        Dim Riga As TenTec.Windows.iGridLib.iGRow

        Dim Denominazione As String
        Riga = IGridPrenotazione.SelectedRows(0)
        ' Cell index 1 is read for the name shown in the confirmation prompt.
        Denominazione = IGridPrenotazione.SelectedRows(0).Cells(1).Value.ToString.Trim.ToUpper
        If (MessageBox.Show("Si stanno Cancellando Tutte le prenotazioni legate la cliente " & Denominazione & "." & vbCrLf & "Continuare?", "Cancellazione Lista di Prenotazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Exit Sub
        End If
        Dim objPrenotazioni As New TBL_PRENOTAZIONI
        objPrenotazioni.CodCli = iCodCli
        Dim ListaCancellazioni() As Integer = Nothing
        ' On No, the list holds only the EVASO state and goes to the query below. On Yes it stays
        ' Nothing, and only then are state-500 rows deleted in the loop.
        If (MessageBox.Show("Si Desidera Cancellare anche le prenotazioni Eventualmente Evase ?", "Cancellazioni Evase ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No) Then
            Array.Resize(ListaCancellazioni, 1)
            ListaCancellazioni(0) = Strutture.Prenotazioni.Stato.EVASO
        End If

        Dim Elenco_prenotazioni As DataTable = objPrenotazioni._GetElencoPrenotazioni_asDataTable(objPrenotazioni, _pErrore, False, True, ListaCancellazioni)
        Dim i As Integer = 0
        Dim AnnullaAnche_Ordine As Boolean = False


        For i = 0 To Elenco_prenotazioni.Rows.Count - 1
            ' Each row is loaded as its own object by ID before it is deleted or changed.
            Dim Obj_prn As New TBL_PRENOTAZIONI(CInt(Elenco_prenotazioni.Rows(i)("ID")))

            Dim Stato As Object = Elenco_prenotazioni.Rows(i)("FkStato")
            If Stato = 500 Then
                'Il libro è stato evaso
                If IsNothing(ListaCancellazioni) Then
                    'Cancello la prenotazione evasa
                    Obj_prn._Cancella(Obj_prn, _pErrore)
                End If

            ElseIf Stato = 0 OrElse Stato = 10 OrElse Stato = 900 Then
                Obj_prn._Cancella(Obj_prn, _pErrore)
            ElseIf Stato = 100 OrElse Stato = 110 OrElse Stato = 101 OrElse Stato = 111 Then
                Obj_prn.FkStato = 900
                Obj_prn.Stato = "Annullata"
                ' The fixed 1900 date goes to _ModificaStato together with the new state.
                Obj_prn._ModificaStato(Obj_prn.id, Obj_prn.FkStato, Obj_prn.Stato, "01/01/1900", _pErrore)
                'Verifica se la prenotazione è legata un ordine , in tal caso chiede se annullarlo 
                Dim Obj_Ordine As New TBL_ORDINI
                Obj_Ordine.FkPrenotazine = Obj_prn.id
                Obj_Ordine.FkAnalib = Obj_prn.FkANALIB
                Obj_Ordine.CodiceCliente = iCodCli
                ' AnnullaAnche_Ordine turns True after the first No, and from then on every
                ' remaining order of this client is unlinked without asking again. After a Yes the
                ' question is asked again for the next reservation.
                If Not AnnullaAnche_Ordine Then
                    If (MessageBox.Show("Esiste un prenotazione soggetta ad un Ordine." & vbCrLf & "Si desidera Annullare anche l'ordine?", "ANNULLA ORDINE", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                        ' State 999 "Ordine Annullato" marks the order linked to this reservation
                        ' as cancelled.
                        Obj_Ordine.FK_STATO = 999
                        Obj_Ordine.STATO = "Ordine Annullato"
                        Obj_Ordine._ModificaByPrenotazione(Obj_Ordine, _pErrore)
                        AnnullaAnche_Ordine = False
                    Else
                        Obj_Ordine._ScollegadaPrenotazione(Obj_Ordine, _pErrore)
                        AnnullaAnche_Ordine = True

                    End If

                Else
                    'Ho gia proceduto ad annullamento 
                    Obj_Ordine._ScollegadaPrenotazione(Obj_Ordine, _pErrore)
                End If
            End If

        Next
        ' Reloads the combo and data; callers reload and rebind again after this.
        InizilizzaForm()
    End Sub
    ''' <summary>
    ''' Returns the client code of the selected row and, as a side effect, enables the order button
    ''' only when FKSTATO is 0 or 10. With several rows selected, the last one decides both. It
    ''' returns 0 when nothing is selected and -1 while loading or when CODCLI cannot be converted.
    ''' A caller can pass a code to get it back without reading the grid.
    ''' </summary>
    Private Function SelezionaRiga(Optional ByVal CODCLI As Integer = -1) As Integer
        If _InLoading = True Then Return -1
        Dim Riga As TenTec.Windows.iGridLib.iGRow
        Dim Codice As Integer = 0
        If CODCLI = -1 Then
            For Each Riga In IGridPrenotazione.SelectedRows
                Codice = 0
                Try
                    Codice = Convert.ToInt32(Riga.Cells("CODCLI").Value)
                Catch ex As Exception
                    Return -1
                End Try
                If Riga.Cells("FKSTATO").Value.ToString.Trim.Length = 0 Then
                    TOrdini.Enabled = False
                End If
                If (Riga.Cells("FKSTATO").Value = 0 OrElse Riga.Cells("FKSTATO").Value = 10) Then
                    TOrdini.Enabled = True
                Else
                    TOrdini.Enabled = False
                End If
            Next
        Else
            Codice = CODCLI
        End If
        Return Codice
    End Function
    ''' <summary>
    ''' Applies navy text, a white background and the shared bold italic font to the column that
    ''' holds the group row text.
    ''' </summary>
    Private Sub IGridPrenotazione_AfterAutoGroupRowCreated(sender As Object, e As TenTec.Windows.iGridLib.iGAfterAutoGroupRowCreatedEventArgs) Handles IGridPrenotazione.AfterAutoGroupRowCreated

        Dim TextCell As TenTec.Windows.iGridLib.iGCell = IGridPrenotazione.RowTextCol.Cells(e.AutoGroupRowIndex)
        Dim Denom As TenTec.Windows.iGridLib.iGCell = IGridPrenotazione.Cells(e.GroupedRowIndex, e.GroupedColIndex)
        TextCell.Col.CellStyle.ForeColor = Color.Navy
        TextCell.Col.CellStyle.BackColor = Color.White
        TextCell.Col.CellStyle.Font = _FontGruppo
    End Sub
    ''' <summary>
    ''' Every selection change re-reads the row so the order button follows the selected
    ''' reservation's state.
    ''' </summary>
    Private Sub IGridPrenotazione_SelectionChanged(sender As Object, e As EventArgs) Handles IGridPrenotazione.SelectionChanged
        TDel.Enabled = True
        SelezionaRiga()
    End Sub
    ''' <summary>
    ''' Opens the edit dialog for the double-clicked client. It moves off a row with no readable
    ''' code as TDel does, then reloads, rebinds and refilters.
    ''' </summary>
    Private Sub IGridPrenotazione_DoubleClick(sender As Object, e As EventArgs) Handles IGridPrenotazione.DoubleClick
        Dim CodiceCliente As Integer = SelezionaRiga() 'Torno il codice cliente
        If CodiceCliente < 0 Then
            'non è una riga ma l'header di una gruppo , mi posizione sulla prossima
            Dim Posizione As Integer = IGridPrenotazione.SelectedRows(0).Index
            IGridPrenotazione.Rows(Posizione + 1).Selected = True
            IGridPrenotazione.PerformAction(TenTec.Windows.iGridLib.iGActions.MoveToFirstRow)
            IGridPrenotazione.PerformAction(TenTec.Windows.iGridLib.iGActions.ScrollBarDown)
            IGridPrenotazione.CurRow = IGridPrenotazione.Rows(Posizione + 1)
            CodiceCliente = SelezionaRiga()

        End If

        Dim objPrenota As New TBL_PRENOTAZIONI
        objPrenota._AllineaPrezziConLibri(_pErrore)
        Dim frmaddPren As New FrmAddPrenotazione2(CodiceCliente)
        frmaddPren.ShowDialog()
        Dim oPrenotazioni As New TBL_PRENOTAZIONI
        _pErrore = ""
        _Tprenotazioni = oPrenotazioni._GetElencoPrenotazioniGroupBy_asDataTable(oPrenotazioni, _pErrore, False)
        _dataViewPrenotazioni = _Tprenotazioni.DefaultView
        ConnettiDataGrid()
        ApplicaFiltri()

    End Sub
#End Region
#Region "Gestione Eventi Filtri "
    ''' <summary>
    ''' The button text holds the current mode: "Compatta" collapses, anything else expands.
    ''' ApplicaFiltri rebuilds and regroups the grid so the new default expansion takes effect.
    ''' </summary>
    Private Sub cmdEspandiChiudu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEspandiChiudu.Click
        If cmdEspandiChiudu.Text.ToUpper.Contains("COMPATTA") = True Then

            IGridPrenotazione.DefaultAutoGroupRow.Expanded = False
            cmdEspandiChiudu.Text = "Espandi Tutte le Righe"
            cmdEspandiChiudu.Image = ImgListEXP_CLOSE.Images(1)
            ApplicaFiltri()

        Else
            IGridPrenotazione.DefaultAutoGroupRow.Expanded = True
            cmdEspandiChiudu.Text = "Compatta Tutte le Righe"
            cmdEspandiChiudu.Image = ImgListEXP_CLOSE.Images(0)
            ApplicaFiltri()

        End If
    End Sub
    ''' <summary>
    ''' Filters again on every keystroke.
    ''' </summary>
    Private Sub TxtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.TextChanged
        ApplicaFiltri()
    End Sub
    Private Sub TxtCliente_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCliente.ButtonCustomClick

        ' Clearing the text raises TextChanged, which removes the name filter.
        Me.TxtCliente.Text = ""
    End Sub
    Private Sub TStampa_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TStampa.ButtonClick
    End Sub
    ''' <summary>
    ''' Keeps the end date from going before the start date, then filters again.
    ''' </summary>
    Private Sub dDataDa_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dDataDa.Validating
        If _InLoading Then Exit Sub
        dDataA.MinDate = dDataDa.Value
        ApplicaFiltri()
    End Sub
    Private Sub dDataA_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dDataA.Validating
        If _InLoading Then Exit Sub
        ' Raises an end date below the minimum up to the start date before filtering.
        If dDataA.Value < dDataA.MinDate Then dDataA.Value = dDataA.MinDate

        ApplicaFiltri()
    End Sub
#End Region


End Class
