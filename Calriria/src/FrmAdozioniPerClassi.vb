' Lets the user choose a school, class, section and specialisation, loads the matching adoption
' rows into _DtRicerca and shows them in IGridRisultato with colours and cost totals. Books picked
' in FrmRicercaLibroSenzaScuola or FrmImporta are merged by InserisciNellastruttura into both
' _DtRicerca and _DtAdozioni, and _DtAdozioni is what FrmSalvaAdozioni receives when saving. The
' _InLoading flag is shared by every handler: it stays True while combos are rebound, so their
' change events do nothing, and it must be False again before ElaboraAdozioni will redraw. The
' filter fields must be filled before the specialisation combos are bound. Each new search then
' runs AvviaRicercaPerTabellaAdozioni followed by ElaboraAdozioni. T_Salva being enabled marks
' unsaved additions, and the exit and order buttons check it.
Imports dbutility.CalriRia.Utilita
Imports dbutility.CalriRia.Utilita.PublicVariabili
Imports TenTec.Windows.iGridLib

Public Class FrmAdozioniPerClassi

    ''' <summary>
    ''' When True, Load restores the school, class, section and specialisation passed to the second
    ''' constructor and shows the results at once.
    ''' </summary>
    Private _FlagMDI As Boolean = False
    ''' <summary>
    ''' Preset values from the second constructor; -1 for the school or specialisation means nothing
    ''' was passed, which Load checks before selecting a specialisation.
    ''' </summary>
    Private _CodScuola As Integer = -1
    Private _Classe As String = ""
    Private _Sezione As String = ""
    Private _CodSpecializzazione As Integer = -1
    ''' <summary>
    ''' Starts True so change events raised while the designer and the first combo binding run are
    ''' ignored; ElaboraAdozioni and the combo and checkbox handlers all exit early while it is
    ''' True.
    ''' </summary>
    Private _InLoading As Boolean = True
    ''' <summary>
    ''' List of schools that have adoptions; it becomes the school combo source when
    ''' CkRicercaPerScuola is checked and is reloaded by T_Ricomincia after a save.
    ''' </summary>
    Private _DtSoloScuoleConAdozione As DataTable
    ''' <summary>
    ''' Table shown in the grid: the last search result plus any books merged in during this
    ''' session.
    ''' </summary>
    Private _DtRicerca As DataTable
    ''' <summary>
    ''' Books added in this session, with the same columns as _DtRicerca (see CreaSchemaAdozioni);
    ''' it is passed to FrmSalvaAdozioni and emptied by T_Ricomincia.
    ''' </summary>
    Private _DtAdozioni As New DataTable
    ''' <summary>
    ''' Keys are book ids added through InserisciNellastruttura; values are a running index kept as
    ''' a string.
    ''' </summary>
    Private _HashIdLibri As New Hashtable
    ''' <summary>
    ''' Set after a save while only schools with adoptions are listed, so that T_Ricomincia reloads
    ''' that list and a newly saved school appears in it.
    ''' </summary>
    Private _FlagSalvataggioEffettuato As Boolean = False

#Region "New Form"
    ''' <summary>
    ''' Plain constructor: only the list of schools with adoptions is loaded, and the form opens on
    ''' the filter tab at its start size.
    ''' </summary>
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        '
        Dim ANSCU0F As New dbutility.CalriRia.Database.Mapping.ANSCU0F
        _DtSoloScuoleConAdozione = ANSCU0F.GetElencoScuoleConAdozione_AsDataTable(_pErrore)
        _FlagMDI = False
    End Sub
    ''' <summary>
    ''' Constructor for opening the form on a preset class: the given result table is kept as
    ''' _DtRicerca, and with iFlagMDI True, Load selects the same filters and draws the grid without
    ''' a new query.
    ''' </summary>
    Public Sub New(ByVal idtRicerca As DataTable, _
                   ByVal iCodScuola As Integer, _
                   ByVal iClasse As Integer, _
                   ByVal iSezione As String, _
                   ByVal iCodSpecializzazione As Integer, _
                   ByVal iFlagMDI As Boolean)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        '
        Dim ANSCU0F As New dbutility.CalriRia.Database.Mapping.ANSCU0F
        _DtSoloScuoleConAdozione = ANSCU0F.GetElencoScuoleConAdozione_AsDataTable(_pErrore)
        _DtRicerca = idtRicerca
        _FlagMDI = iFlagMDI
        _CodScuola = iCodScuola
        _Classe = iClasse
        _Sezione = iSezione
        _CodSpecializzazione = iCodSpecializzazione
        Me.WindowState = FormWindowState.Maximized
        TabRicerca.SelectedTab = TabItemRisultati
        lblMessaggio.Visible = False
        lblMessaggio.Refresh()
    End Sub

#End Region
#Region "Routine Di Gestione Adozioni"

    ''' <summary>
    ''' Binds the school combo and shrinks the form to its start size. When the adoption table is
    ''' empty it opens the school picker straight away, and in MDI mode it rebuilds the filters from
    ''' the constructor values.
    ''' </summary>
    Private Sub FrmAdozioniPerClassi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ConnettiComboScuole()
        InizializzaStartForm()
        _InLoading = False
        Dim cAdozioni As New dbutility.CalriRia.Database.Mapping.ANADO0F
        ' With GetCount returning 0 there are no adoptions to browse, so the user goes directly to
        ' choosing a school.
        If cAdozioni.GetCount(_pErrore) = 0 Then
            AvviaCercaScuolaNoAdizione()
        End If
        If _FlagMDI Then
            _InLoading = False
            ' Switches the school list to schools with adoptions, where the preset school code is
            ' looked up; the explicit rebinding that follows covers the case where the box was
            ' already checked and no change event fired.
            CkRicercaPerScuola.Checked = True
            ConnettiComboScuole()
            ' ConnettiComboScuole leaves _InLoading False, so ComboScuole_SelectedIndexChanged
            ' runs here and empties class and section; this is why both text boxes are filled only
            ' after this step.
            ComboScuole.SelectedValue = _CodScuola
            TxtScuola.Text = ComboScuole.Text
            TxtClasse.Text = _Classe
            TxtClasse_2strip.Text = _Classe
            TxtSezione.Text = _Sezione
            TxtSez_2Strip.Text = _Sezione
            ' Binding the specialisation combos reads the school, class and section just set, so
            ' it has to follow them.
            If ComboSpec_2Strip.DataSource Is Nothing Then
                ConnettiComboSpecializzazione()
            End If

            If _CodSpecializzazione < 0 Then
                Dim s As String = ""
            Else
                ' Whether ComboSpec_2Strip_SelectedIndexChanged reruns the search here depends on
                ' _InLoading, which ConnettiComboSpecializzazione leaves True when it has just
                ' been called.
                ComboSpec_2Strip.SelectedValue = _CodSpecializzazione
            End If
            ' ConnettiComboSpecializzazione does not clear _InLoading itself; without this reset
            ' ElaboraAdozioni would return without filling the grid.
            _InLoading = False
            ' _DtRicerca here is still the table handed to the constructor.
            ElaboraAdozioni()
            Me.WindowState = FormWindowState.Maximized
            TabRicerca.SelectedTab = TabItemRisultati
            lblMessaggio.Visible = False
            lblMessaggio.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Validates the filters, runs the adoption query, copies the filters into the result strip and
    ''' shows the results maximised. The form stays disabled with a wait cursor while this runs.
    ''' </summary>
    Private Sub CmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCerca.Click
        If Not ControllaParametri() Then Exit Sub
        lblMessaggio.Visible = True
        lblMessaggio.Refresh()
        ' DoEvents lets the "working" label paint before the query blocks the UI thread.
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        _DtRicerca = AvviaRicercaPerTabellaAdozioni()
        ' SelectedItem is the bound DataRowView, so the school name and town are read from its
        ' SCUOLA and COMUNE columns.
        TxtScuola.Text = ComboScuole.SelectedItem("SCUOLA").ToString
        txtComune.Text = ComboScuole.SelectedItem("COMUNE").ToString
        TxtClasse_2strip.Text = TxtClasse.Text
        TxtSez_2Strip.Text = TxtSezione.Text
        ' ComboSpecializ has no value when it was never bound, for example when the class and
        ' section fields never lost focus. In that case only the strip combo is bound, directly
        ' from the school's type.
        If ComboSpecializ.SelectedValue Is Nothing Then
            ConnettiComboSpecializzazioneAssolute()
            _InLoading = False
        Else
            ' When _InLoading is False this also runs ComboSpec_2Strip_SelectedIndexChanged, which
            ' repeats the search with the same specialisation.
            ComboSpec_2Strip.SelectedValue = ComboSpecializ.SelectedValue
        End If
        ElaboraAdozioni()
        Me.WindowState = FormWindowState.Maximized
        TabRicerca.SelectedTab = TabItemRisultati
        lblMessaggio.Visible = False
        lblMessaggio.Refresh()

        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Closes without the unsaved-changes question that T_Esci asks.
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The button is enabled only while the list shows all used schools (see
    ''' CkRicercaPerScuola_CheckedChanged).
    ''' </summary>
    Private Sub CmdDettaglio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDettaglio.Click
        AvviaCercaScuolaNoAdizione()
    End Sub


    ''' <summary>
    ''' Toggles the school list between all schools in use (unchecked, red text) and only schools
    ''' with adoptions (checked, navy text), then rebinds the combo.
    ''' </summary>
    Private Sub CkRicercaPerScuola_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkRicercaPerScuola.CheckedChanged
        If _InLoading Then Exit Sub
        lblMessaggio.Visible = True
        lblMessaggio.Refresh()
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False

        ' Clearing the source first makes ConnettiComboScuole rebuild the list from the source
        ' chosen by the new check state.
        ComboScuole.DataSource = Nothing
        If CkRicercaPerScuola.Checked Then
            CkRicercaPerScuola.TextColor = Color.Navy
            cmdDettaglio.Enabled = False
        Else
            CkRicercaPerScuola.TextColor = Color.Red
            cmdDettaglio.Enabled = True
        End If
        ConnettiComboScuole()

        lblMessaggio.Visible = False
        lblMessaggio.Refresh()
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens the full school picker. If a school is chosen it becomes the combo selection and the
    ''' class and section fields are unlocked.
    ''' </summary>
    Private Sub AvviaCercaScuolaNoAdizione()
        Dim icerca As New FrmCercaScuole("TIPO_SCUOLE")
        icerca.ShowDialog()
        If Not icerca._Selezionato Then
            icerca.Close()
            icerca.Dispose()
            Exit Sub
        End If

        ' The id is read before Dispose releases the dialog.
        Dim iCodScuola As Integer = icerca._idScuola
        icerca.Close()
        icerca.Dispose()

        ' Setting the value runs ComboScuole_SelectedIndexChanged, which clears class and section
        ' and may disable them, so they are re-enabled only afterwards. The chosen code must be
        ' present in the current combo list for the selection to take.
        ComboScuole.SelectedValue = iCodScuola
        TxtClasse.Enabled = True
        TxtSezione.Enabled = True
        TxtClasse.Focus()

    End Sub

#Region "Gestione Form Ricerca e Form Ricerca Libri senza ADozione "

    ''' <summary>
    ''' Opens the book search dialog and reads its selection after it closes. A Nothing or empty
    ''' array means the user picked nothing; otherwise the books are merged into the adoption
    ''' tables.
    ''' </summary>
    Private Sub AvviaFormRicerca()
        Me.Cursor = Cursors.WaitCursor
        Dim iFormRicercaLibro As New FrmRicercaLibroSenzaScuola
        iFormRicercaLibro.ShowDialog()
        Dim iSetLibriSel As Calriria.Strutture.Adozioni.Ricerca() = iFormRicercaLibro._oSetLibriSel
        If iSetLibriSel Is Nothing OrElse iSetLibriSel.Length = 0 Then
            iFormRicercaLibro.Dispose()
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If
        ' An enabled T_Salva marks unsaved additions: T_Esci asks before closing and T_Ordine
        ' saves first.
        T_Salva.Enabled = True
        iFormRicercaLibro.Close()
        iFormRicercaLibro.Dispose()
        InserisciNellastruttura(iSetLibriSel)
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Merges selected books into _DtRicerca and _DtAdozioni, skipping any whose ISBN is already in
    ''' _DtRicerca and collecting their titles for a single warning. Rows with a positive IdAdozione
    ''' are appended and all others go to the top. The tables are then accepted and the grid is
    ''' redrawn.
    ''' </summary>
    Private Sub InserisciNellastruttura(ByVal isetLibriSel As Calriria.Strutture.Adozioni.Ricerca())
        Dim i As Integer = 0
        Dim AvvisoConLibriEsistenti As String = ""
        Dim k As Integer = 0
        For i = 0 To isetLibriSel.Length - 1
            ' Author, title, volume, codes and price come from the book record loaded by id;
            ' publisher, subject, ISBN and the Possesso and Consigliato flags come from the
            ' selection itself.
            Dim LibroSel As New dbutility.CalriRia.Database.Mapping.ANLIB0F(isetLibriSel(i).IdLibro)
            ' k continues counting from the entries already in the hash.
            If Not _HashIdLibri Is Nothing Then
                k = _HashIdLibri.Count
            End If

            ' The first insertion builds _DtAdozioni's columns from _DtRicerca, so both tables
            ' accept the same column names below.
            If _DtAdozioni Is Nothing OrElse _DtAdozioni.Columns.Count = 0 Then
                CreaSchemaAdozioni()
            End If
            ' The ISBN scan is skipped only for a new book id while the grid is empty. The grid is
            ' refilled only at the end of this method, so on an empty grid every distinct id in
            ' one selection takes this branch. A repeated id falls through to the ISBN scan.
            If _HashIdLibri(isetLibriSel(i).IdLibro) Is Nothing AndAlso _
               IGridRisultato.Rows.Count = 0 Then
                _HashIdLibri.Add(isetLibriSel(i).IdLibro, _
                                 k.ToString.Trim)
                k += 1
                Dim IDR As DataRow = _DtAdozioni.NewRow()
                Dim iDrric As DataRow = _DtRicerca.NewRow()

                ' CODISBN is written twice; the later value, taken from the selection's Isbn, is
                ' the one kept and the one later compared by the duplicate check and by
                ' ControllaInserimenti.
                IDR("CDPAR") = LibroSel.CDPAR
                IDR("EDITORE") = isetLibriSel(i).Editore
                IDR("AUTORE") = LibroSel.AUTORE
                IDR("TITOLO") = LibroSel.TITOLO
                IDR("VOLUME") = LibroSel.VOLUME
                IDR("codMat") = isetLibriSel(i).IdMateria
                IDR("Materia") = isetLibriSel(i).Materia
                IDR("classe") = TxtClasse.Text
                IDR("sez") = TxtSezione.Text
                IDR("CODED") = isetLibriSel(i).IdEditore
                IDR("CODLIB") = LibroSel.CODLIB
                IDR("CODDIS") = LibroSel.CODDIS
                IDR("CODISBN") = LibroSel.CODISBN
                IDR("EURO") = LibroSel.EURO
                IDR("idAdozioni") = isetLibriSel(i).IdAdozione
                IDR("CODISBN") = isetLibriSel(i).Isbn
                IDR("Possesso") = isetLibriSel(i).Possesso
                IDR("Consigliato") = isetLibriSel(i).Consigliato

                iDrric("CDPAR") = LibroSel.CDPAR
                iDrric("EDITORE") = isetLibriSel(i).Editore
                iDrric("AUTORE") = LibroSel.AUTORE
                iDrric("TITOLO") = LibroSel.TITOLO
                iDrric("VOLUME") = LibroSel.VOLUME
                iDrric("codMat") = isetLibriSel(i).IdMateria
                iDrric("Materia") = isetLibriSel(i).Materia
                iDrric("classe") = TxtClasse.Text
                iDrric("sez") = TxtSezione.Text
                iDrric("CODED") = isetLibriSel(i).IdEditore
                iDrric("CODLIB") = LibroSel.CODLIB
                iDrric("CODDIS") = LibroSel.CODDIS
                iDrric("CODISBN") = LibroSel.CODISBN
                iDrric("EURO") = LibroSel.EURO
                iDrric("idAdozioni") = isetLibriSel(i).IdAdozione
                iDrric("CODISBN") = isetLibriSel(i).Isbn
                iDrric("Possesso") = isetLibriSel(i).Possesso
                iDrric("Consigliato") = isetLibriSel(i).Consigliato
                ' Books already adopted (IdAdozione > 0) are appended at the end. Others, such as
                ' a selection with IdAdozione -1 that ControllaInserimenti colours orange, are
                ' placed first so they show at the top of the grid.
                If isetLibriSel(i).IdAdozione > 0 Then
                    _DtRicerca.Rows.Add(iDrric)
                    _DtAdozioni.Rows.Add(IDR)
                Else
                    _DtRicerca.Rows.InsertAt(iDrric, 0)
                    _DtAdozioni.Rows.InsertAt(IDR, 0)

                End If
            Else
                ' The duplicate test compares the selection's ISBN with the codisbn column of
                ' every row already in _DtRicerca. Column lookup on a DataRow ignores case, and
                ' the first match stops the scan. This branch does not add the id to _HashIdLibri.
                Dim Trovato As Boolean = False
                Dim WIsbn As String = isetLibriSel(i).Isbn
                For Each row As Object In _DtRicerca.Rows
                    If row("codisbn") = WIsbn Then
                        Trovato = True
                        AvvisoConLibriEsistenti &= "*" & LibroSel.TITOLO & vbCrLf
                        Exit For
                    End If
                Next
                If Not Trovato Then
                    k += 1
                    Dim IDR As DataRow = _DtAdozioni.NewRow()
                    Dim iDrric As DataRow = _DtRicerca.NewRow()
                    IDR("CDPAR") = LibroSel.CDPAR
                    IDR("EDITORE") = isetLibriSel(i).Editore
                    IDR("AUTORE") = LibroSel.AUTORE
                    IDR("TITOLO") = LibroSel.TITOLO
                    IDR("VOLUME") = LibroSel.VOLUME
                    IDR("codMat") = isetLibriSel(i).IdMateria
                    IDR("Materia") = isetLibriSel(i).Materia
                    IDR("classe") = TxtClasse.Text
                    IDR("sez") = TxtSezione.Text
                    IDR("CODED") = isetLibriSel(i).IdEditore
                    IDR("CODLIB") = LibroSel.CODLIB
                    IDR("CODDIS") = LibroSel.CODDIS
                    IDR("CODISBN") = LibroSel.CODISBN
                    IDR("EURO") = LibroSel.EURO
                    IDR("idAdozioni") = isetLibriSel(i).IdAdozione
                    IDR("CODISBN") = isetLibriSel(i).Isbn
                    IDR("Possesso") = isetLibriSel(i).Possesso
                    IDR("Consigliato") = isetLibriSel(i).Consigliato
                    iDrric("CDPAR") = LibroSel.CDPAR
                    iDrric("EDITORE") = isetLibriSel(i).Editore
                    iDrric("AUTORE") = LibroSel.AUTORE
                    iDrric("TITOLO") = LibroSel.TITOLO
                    iDrric("VOLUME") = LibroSel.VOLUME
                    iDrric("codMat") = isetLibriSel(i).IdMateria
                    iDrric("Materia") = isetLibriSel(i).Materia
                    iDrric("classe") = TxtClasse.Text
                    iDrric("sez") = TxtSezione.Text
                    iDrric("CODED") = isetLibriSel(i).IdEditore
                    iDrric("CODLIB") = LibroSel.CODLIB
                    iDrric("CODDIS") = LibroSel.CODDIS
                    iDrric("CODISBN") = LibroSel.CODISBN
                    iDrric("EURO") = LibroSel.EURO
                    iDrric("idAdozioni") = isetLibriSel(i).IdAdozione
                    iDrric("CODISBN") = isetLibriSel(i).Isbn
                    iDrric("Possesso") = isetLibriSel(i).Possesso
                    iDrric("Consigliato") = isetLibriSel(i).Consigliato
                    If isetLibriSel(i).IdAdozione > 0 Then
                        _DtRicerca.Rows.Add(iDrric)
                        _DtAdozioni.Rows.Add(IDR)
                    Else
                        _DtRicerca.Rows.InsertAt(iDrric, 0)
                        _DtAdozioni.Rows.InsertAt(IDR, 0)
                    End If
                End If
            End If
        Next
        ' All duplicates are reported in one message after the loop, each title prefixed by an
        ' asterisk.
        If AvvisoConLibriEsistenti.Trim.Length > 0 Then
            MessageBox.Show("Attenzione, i Libri :" & vbCrLf & AvvisoConLibriEsistenti & vbCrLf & "sono gia presenti nell'adozione", "Informazione", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
        ' After AcceptChanges every added row has RowState Unchanged.
        _DtAdozioni.AcceptChanges()
        _DtRicerca.AcceptChanges()
        ' Cleared so ElaboraAdozioni does not return early.
        _InLoading = False
        ElaboraAdozioni()
    End Sub

    ''' <summary>
    ''' Redraws the results from _DtRicerca: grid fill, column layout, row colours and totals,
    ''' subtotals, then the Print and Order buttons. It does nothing while _InLoading is True or no
    ''' search result exists.
    ''' </summary>
    Private Sub ElaboraAdozioni()

        If _InLoading Then Exit Sub
        If _DtRicerca Is Nothing Then Exit Sub
        ' LayOutGriglia runs after every fill to give the filled columns their captions, widths
        ' and visibility.
        IGridRisultato.FillWithData(_DtRicerca)
        LayOutGriglia()
        ' Totals are read from the grid rows, so they must be computed after the fill.
        ControllaInserimenti()
        iGSubtotalManager.ForeColor = Color.Black
        iGSubtotalManager.BackColor = Color.LightGreen
        ManipolaSubTotals()
        Try
            Windows.Forms.Application.DoEvents()
        Catch ex As Exception

        End Try
        ' Print and Order are enabled only when the grid has rows.
        If IGridRisultato.Rows.Count > 0 Then
            T_Stampa.Enabled = True
            T_Ordine.Enabled = True
        Else
            T_Stampa.Enabled = False
            T_Ordine.Enabled = False
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Existing subtotals are hidden first, so repeated redraws do not stack them; the subtotal is
    ''' computed on the grid column at index 13, which depends on the column order of _DtRicerca.
    ''' </summary>
    Private Sub ManipolaSubTotals()
        iGSubtotalManager.HideSubtotals(IGridRisultato)
        iGSubtotalManager.ShowSubtotalsInCells = True
        iGSubtotalManager.ShowSubtotals(IGridRisultato, New Integer() {13})
    End Sub
   
    ''' <summary>
    ''' Walks the grid rows to colour them and to total count and cost. Rows with Possesso "N" are
    ''' counted as to buy; among the others, rows with Consigliato "C" are counted as recommended,
    ''' and CkConsigliati adds those to the to-buy totals. Example: prices 10 (N), 20 (S, C) and 5
    ''' (S) give a total cost of 35 and 1 to buy at 10; with the box checked the labels show 2 and
    ''' 30.
    ''' </summary>
    Private Sub ControllaInserimenti()
        Dim iNumeroTotale As Integer = IGridRisultato.Rows.Count
        Dim iCostoTotale As Double = 0

        Dim iNumeroDaAcquistare As Integer = 0
        Dim iCostoGgiaAcquistare As Double = 0

        Dim iNumeroConsigliati As Integer = 0
        Dim iCostoConsigliati As Double = 0


        Dim i As Integer = -1

        For i = 0 To IGridRisultato.Rows.Count - 1
            ' A row with an empty price is neither coloured nor totalled, though it still counts
            ' in the total number of rows.
            If IGridRisultato.Rows(i).Cells("Euro").Value.ToString.Trim.Length > 0 Then
                iCostoTotale += IGridRisultato.Rows(i).Cells("Euro").Value

                ' An exception on one row skips the rest of that row's checks, but its price has
                ' already been added to the total cost.
                Try
                    ' IdAdozioni -1 rows are orange; other rows turn yellow only when their ISBN
                    ' is also in _DtAdozioni, that is, when they were added in this session.
                    If IGridRisultato.Rows(i).Cells("IdAdozioni").Value = -1 Then
                        IGridRisultato.Rows(i).BackColor = Color.Orange
                    Else
                        If Not _DtAdozioni Is Nothing AndAlso _DtAdozioni.Rows.Count > 0 Then
                            ' Single quotes are doubled for the Select filter syntax, so an ISBN
                            ' such as O'X becomes CODISBN='O''X'.
                            Dim RigheTrovate As DataRow() = _DtAdozioni.Select("CODISBN='" & Convert.ToString(IGridRisultato.Rows(i).Cells("CODISBN").Value).Replace("'", "''") & "'")
                            If RigheTrovate.Length > 0 Then
                                IGridRisultato.Rows(i).BackColor = Color.Yellow
                            End If
                        End If
                    End If
                    If IGridRisultato.Rows(i).Cells("Possesso").Value = "N" Then
                        iNumeroDaAcquistare += 1
                        iCostoGgiaAcquistare += IGridRisultato.Rows(i).Cells("Euro").Value
                    Else
                        If IGridRisultato.Rows(i).Cells("Consigliato").Value = "C" Then
                            iNumeroConsigliati += 1
                            iCostoConsigliati += IGridRisultato.Rows(i).Cells("Euro").Value
                        End If
                    End If

                Catch ex As Exception
                End Try
            End If
        Next

        If CkConsigliati.Checked Then
            lblTotDaAcquitare.Text = (iNumeroDaAcquistare + iNumeroConsigliati).ToString
            lblTotCostoDaAcquistare.Text = (iCostoGgiaAcquistare + iCostoConsigliati).ToString
        Else
            lblTotDaAcquitare.Text = iNumeroDaAcquistare.ToString
            lblTotCostoDaAcquistare.Text = iCostoGgiaAcquistare.ToString
        End If
        ' Totals are written with ToString in the current culture, without the currency format
        ' used in the grid.
        lblTotCosto.Text = iCostoTotale.ToString.Trim
        lblTotNumero.Text = iNumeroTotale.ToString.Trim

    End Sub
    ''' <summary>
    ''' Copies each column of _DtRicerca by Caption and type. Caption returns the column name when
    ''' none was set, so the copied names match. It adds nothing when _DtRicerca is Nothing.
    ''' </summary>
    Private Sub CreaSchemaAdozioni()
        If Not _DtRicerca Is Nothing Then
            For Each col As DataColumn In _DtRicerca.Columns
                _DtAdozioni.Columns.Add(col.Caption, col.DataType)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Matches each column by its upper-cased header text, which after a fill is still the table's
    ''' column name. Known columns are shown with an Italian caption and width, and any other column
    ''' is hidden. A second pass without a refill would hide the columns whose captions no longer
    ''' match, such as Prezzo or Cl., so it runs only right after FillWithData.
    ''' </summary>
    Private Sub LayOutGriglia()

        ' BeginUpdate and EndUpdate batch the column changes into one repaint.
        IGridRisultato.BeginUpdate()
        Dim i As Integer = 0
        For i = 0 To IGridRisultato.Cols.Count - 1

            Select Case IGridRisultato.Cols(i).Text.ToString.ToUpper
                Case "AUTORE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Autore"
                    IGridRisultato.Cols(i).Width = 130
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "TITOLO"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Titolo"
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                Case "EDITORE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Editore"
                    IGridRisultato.Cols(i).Width = 130
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "MATERIA"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Materia"
                    IGridRisultato.Cols(i).AutoWidth(True)
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                Case "CLASSE"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Cl."
                    IGridRisultato.Cols(i).Width = 30
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "SEZ"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Sez."
                    IGridRisultato.Cols(i).Width = 40
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False

                Case "EURO"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Prezzo"
                    IGridRisultato.Cols(i).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                    IGridRisultato.Cols(i).Width = 70
                    ' Prices show with a euro sign and two decimals, for example 12.5 as €12.50.
                    IGridRisultato.Cols(i).CellStyle.FormatString = "{0:€#,##0.00}"

                Case "CODISBN"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "ISBN"
                    IGridRisultato.Cols(i).Width = 90
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False
                Case "POSSESSO"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Poss."
                    IGridRisultato.Cols(i).AutoWidth(True)
                Case "CONSIGLIATO"
                    IGridRisultato.Cols(i).Visible = True
                    IGridRisultato.Cols(i).Text = "Cons."
                    IGridRisultato.Cols(i).AutoWidth(True)
                Case Else
                    IGridRisultato.Cols(i).Visible = False
                    IGridRisultato.Cols(i).CellStyle.ReadOnly = False
            End Select
        Next
        IGridRisultato.EndUpdate()
    End Sub

    ''' <summary>
    ''' Checks that a school, class and section are given and marks each missing one with a red
    ''' "****" watermark. When both class and section are missing but a school is chosen, it offers
    ''' the school's adopted classes and fills class, section and specialisation from the choice.
    ''' </summary>
    Private Function ControllaParametri() As Boolean
        Dim RitValue As Boolean = True

        ' The placeholder row at the top of the school list has CODSCU -1, so selecting it fails
        ' this test.
        If CInt(ComboScuole.SelectedValue) < 0 Then
            ComboScuole.WatermarkColor = Color.Red
            ComboScuole.WatermarkText = "****"
            RitValue = False
        Else
            ComboScuole.WatermarkColor = Color.Gray
            ComboScuole.WatermarkText = "Scuola"
        End If
        If TxtClasse.Text.Length = 0 Then
            TxtClasse.WatermarkColor = Color.Red
            TxtClasse.WatermarkText = "****"
            RitValue = False
        Else
            TxtClasse.WatermarkColor = Color.Gray
            TxtClasse.WatermarkText = "CLASSE"
        End If
        If TxtSezione.Text.Length = 0 Then
            TxtSezione.WatermarkColor = Color.Red
            TxtSezione.WatermarkText = "****"
            RitValue = False
        Else
            TxtSezione.WatermarkColor = Color.Gray
            TxtSezione.WatermarkText = "SEZIONE"

        End If
        ' The watermark texts set just above act as the flags for this call: both "****" means
        ' both class and section were empty.
        If TxtClasse.WatermarkText.Trim = "****" AndAlso _
           TxtSezione.WatermarkText.Trim = "****" Then
            If ComboScuole.WatermarkText = "****" Then
                RitValue = False
            Else
                Dim iCerca As New FrmCercaScuole("TIPO_ADOZIONICONCLASSE", ComboScuole.SelectedValue, ComboScuole.Text, False)
                iCerca.ShowDialog()
                If Not iCerca._Selezionato Then
                    iCerca.Close()
                    iCerca.Dispose()
                    RitValue = False
                Else
                    TxtClasse.Text = iCerca._Descrizione1
                    TxtSezione.Text = iCerca._Descrizione2
                    ' The dialog's _idScuola value is what goes into the specialisation combo
                    ' here.
                    ComboSpecializ.SelectedValue = iCerca._idScuola
                    iCerca.Dispose()
                    iCerca.Close()
                    TxtSezione.WatermarkColor = Color.Gray
                    TxtClasse.WatermarkColor = Color.Gray
                    RitValue = True
                End If
            End If

        End If
        ' A single message covers every missing value.
        If Not RitValue Then
            MessageBox.Show("Attenzione !!! " & vbCrLf & _
           "Sono Stati Omessi dei Valori necessari per la ricerca" & vbCrLf & _
           "I Valori mancanti sono segnati in rosso ", _
           "Dati Mancanti", _
           MessageBoxButtons.OK, _
           MessageBoxIcon.Exclamation)
        End If

        Return RitValue
    End Function

    ''' <summary>
    ''' Compact start layout; searches switch the form to maximised.
    ''' </summary>
    Private Sub InizializzaStartForm()
        Me.Width = 577
        Me.Height = 332
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal

    End Sub

    ''' <summary>
    ''' Builds the school list from a copy of either the global list of used schools or
    ''' _DtSoloScuoleConAdozione, adds a -1 placeholder row at the top and sets autocomplete from
    ''' the display column. _InLoading is True during the build and goes False just before binding,
    ''' so any SelectedIndexChanged raised by the binding is handled.
    ''' </summary>
    Private Sub ConnettiComboScuole()
        _InLoading = True
        If Not ComboScuole.Items.Count > 0 Then
            ComboScuole.DataSource = Nothing
        End If
        Dim iAutoComplete As New Windows.Forms.AutoCompleteStringCollection
        Dim NomeCampoVisualizzato As String = "Scuola_Comune"
        Dim indtElencoScuole As New DataTable("SCUOLE")
        If Not CkRicercaPerScuola.Checked Then
            ' Copying keeps the shared global table untouched when its leading row is removed.
            indtElencoScuole = PublicDataTable.pFiltriScuoleUtilizzate.Copy
            ' The global list may start with its own -1 row; it is removed so that only one
            ' placeholder appears.
            If indtElencoScuole.Rows.Count > 0 AndAlso indtElencoScuole.Rows(0).Item("codsCU") = -1 Then
                indtElencoScuole.Rows.RemoveAt(0)

            End If
        Else
            indtElencoScuole = _DtSoloScuoleConAdozione.Copy
        End If

        ComboScuole.ValueMember = "CODSCU"
        ComboScuole.DisplayMember = NomeCampoVisualizzato

        ' An empty list gets a single "Nessuna Scuola presente" row with code -1, which
        ' ControllaParametri rejects.
        If indtElencoScuole Is Nothing OrElse indtElencoScuole.Rows.Count = 0 Then
            Dim indr As DataRow = indtElencoScuole.NewRow()
            indr.Item("CODSCU") = -1
            indr.Item("SCUOLA") = "Nessuna Scuola presente"
            indtElencoScuole.Rows.InsertAt(indr, 0)
            _InLoading = False
            ComboScuole.DataSource = indtElencoScuole
        Else
            Dim WIndr As DataRow
            For Each WIndr In indtElencoScuole.Rows
                ' Autocomplete entries are collected before the placeholder row is inserted, so
                ' "Nessuna Selezione" is never suggested.
                iAutoComplete.Add(WIndr.Item(NomeCampoVisualizzato).ToString)
            Next
            WIndr = indtElencoScuole.NewRow()
            WIndr.Item("CODSCU") = -1
            WIndr.Item("SCUOLA") = "Nessuna Selezione"
            indtElencoScuole.Rows.InsertAt(WIndr, 0)

            ComboScuole.AutoCompleteMode = AutoCompleteMode.Suggest
            ComboScuole.AutoCompleteSource = AutoCompleteSource.CustomSource
            ComboScuole.AutoCompleteCustomSource = iAutoComplete
            _InLoading = False
            ComboScuole.DataSource = indtElencoScuole
            ComboScuole.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Binds both specialisation combos to one list: every specialisation for the school's type
    ''' when all schools are listed, or those joined with the adoptions of this school, class and
    ''' section otherwise. It needs school, class and section to be set first. It leaves _InLoading
    ''' True, and its callers reset it.
    ''' </summary>
    Private Sub ConnettiComboSpecializzazione()
        _InLoading = True
        Dim iAutoComplete As New Windows.Forms.AutoCompleteStringCollection
        Dim NomeCampoVisualizzato As String = "DESCRI"
        Dim ANADO0F As New dbutility.CalriRia.Database.Mapping.ANADO0F
        Dim ANASPEOF As New dbutility.CalriRia.Database.Mapping.ANASPEOF
        If Not CkRicercaPerScuola.Checked Then
            ' TipoIstituto of the selected school row filters the specialisations by school type.
            ANASPEOF.SPE = ComboScuole.SelectedItem("TipoIstituto").ToString.Trim
        End If
        ANADO0F.CLASSE = TxtClasse.Text.Trim.ToUpper
        ANADO0F.SEZ = TxtSezione.Text.Trim.ToUpper

        ANADO0F.CODSCU = CInt(ComboScuole.SelectedValue)
        Dim indtElencoSpecializzazioni As New DataTable("SPE")
        If Not CkRicercaPerScuola.Checked Then
            indtElencoSpecializzazioni = ANASPEOF.GetRecord_AsDataTable(ANASPEOF, _pErrore)
        Else
            indtElencoSpecializzazioni = ANASPEOF.GetRecordJoinAdozioni_AsDataTable(ANADO0F, _pErrore)
        End If

        ComboSpecializ.ValueMember = "COD"
        ComboSpecializ.DisplayMember = NomeCampoVisualizzato

        ComboSpec_2Strip.ValueMember = "COD"
        ComboSpec_2Strip.DisplayMember = NomeCampoVisualizzato

        Dim WIndr As DataRow
        For Each WIndr In indtElencoSpecializzazioni.Rows
            ' Autocomplete text is collected before the placeholder is added.
            iAutoComplete.Add(CStr(WIndr.Item(NomeCampoVisualizzato)))
        Next
        ' The -1 row is added whenever the new table has rows.
        If indtElencoSpecializzazioni.Rows.Count > 0 Then
            WIndr = indtElencoSpecializzazioni.NewRow()
            WIndr.Item("COD") = -1
            WIndr.Item("DESCRI") = "Nessuna Selezione"
            indtElencoSpecializzazioni.Rows.InsertAt(WIndr, 0)
        End If


        ComboSpecializ.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboSpecializ.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboSpecializ.AutoCompleteCustomSource = iAutoComplete

        ComboSpec_2Strip.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboSpec_2Strip.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboSpec_2Strip.AutoCompleteCustomSource = iAutoComplete

        ' Both combos receive the same DataTable instance, so through the form's BindingContext
        ' they share one position and a selection in one shows in the other.
        ComboSpecializ.DataSource = indtElencoSpecializzazioni
        ComboSpec_2Strip.DataSource = indtElencoSpecializzazioni
        ' Default specialisation: for school types EE and 1E the code 9 is preselected, for any
        ' other type 65.
        If Not CkRicercaPerScuola.Checked Then
            Dim TutoSelezionato As String
            If Not ANASPEOF.SPE = "EE" AndAlso _
                  Not ANASPEOF.SPE = "1E" Then
                If ANASPEOF.SPE = "MM" OrElse _
                   ANASPEOF.SPE = "1M" Then
                    ComboSpecializ.SelectedValue = 65
                Else
                    ComboSpecializ.SelectedValue = 65

                End If

            Else
                ComboSpecializ.SelectedValue = 9
            End If
            TutoSelezionato = ""
        Else

            ' In adoption mode the first row is selected; if that fails, the code falls back to
            ' 65.
            Try
                ComboSpecializ.SelectedIndex = 0

            Catch ex As Exception
                ComboSpecializ.SelectedValue = 65
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Binds only ComboSpec_2Strip. The school type is first looked up in the specialisation decode
    ''' table, and when it has no decoding the filter "--" is used instead of the type.
    ''' </summary>
    Private Sub ConnettiComboSpecializzazioneAssolute()
        _InLoading = True
        Dim iAutoComplete As New Windows.Forms.AutoCompleteStringCollection
        Dim NomeCampoVisualizzato As String = "DESCRI"
        Dim ANADO0F As New dbutility.CalriRia.Database.Mapping.ANADO0F
        Dim ANASPEOF As New dbutility.CalriRia.Database.Mapping.ANASPEOF
        _pErrore = ""
        ' _pErrore is cleared before this lookup.
        Dim WDIZSPE As New dbutility.CalriRia.Database.Mapping.DIZ_DECODIFICA_SPECILIZZAZIONI(ComboScuole.SelectedItem("TipoIstituto").ToString.Trim, _pErrore)
        If WDIZSPE.DECODIFICA.Trim.Length = 0 Then
            ANASPEOF.SPE = "--"
        Else
            ANASPEOF.SPE = ComboScuole.SelectedItem("TipoIstituto").ToString.Trim
        End If
        ' With only schools that have adoptions, the specialisations come from the adoptions of
        ' this school, class and section.
        ANADO0F.CLASSE = TxtClasse.Text.Trim.ToUpper
        ANADO0F.SEZ = TxtSezione.Text.Trim.ToUpper
        ANADO0F.CODSCU = CInt(ComboScuole.SelectedValue)

        Dim indtElencoSpecializzazioni As New DataTable("SPE")
        If Not CkRicercaPerScuola.Checked Then
            indtElencoSpecializzazioni = ANASPEOF.GetRecord_AsDataTable(ANASPEOF, _pErrore)
        Else
            indtElencoSpecializzazioni = ANASPEOF.GetRecordJoinAdozioni_AsDataTable(ANADO0F, _pErrore)
        End If

        ComboSpec_2Strip.ValueMember = "COD"
        ComboSpec_2Strip.DisplayMember = NomeCampoVisualizzato

        Dim WIndr As DataRow
        For Each WIndr In indtElencoSpecializzazioni.Rows
            iAutoComplete.Add(CStr(WIndr.Item(NomeCampoVisualizzato)))
        Next
        ' The placeholder row depends on ComboSpecializ holding more than one item, not on the
        ' rows of the new table.
        If ComboSpecializ.Items.Count > 1 Then
            WIndr = indtElencoSpecializzazioni.NewRow()
            WIndr.Item("COD") = -1
            WIndr.Item("DESCRI") = "Nessuna Selezione"
            indtElencoSpecializzazioni.Rows.InsertAt(WIndr, 0)
        End If


        ComboSpec_2Strip.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ComboSpec_2Strip.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboSpec_2Strip.AutoCompleteCustomSource = iAutoComplete
        ComboSpec_2Strip.DataSource = indtElencoSpecializzazioni
    End Sub

    ''' <summary>
    ''' Builds the adoption filter from the trimmed class and section, the school code and the
    ''' specialisation, and returns the join of adoptions and books for it.
    ''' </summary>
    Private Function AvviaRicercaPerTabellaAdozioni() As DataTable
        Dim Dominio As New dbutility.CalriRia.Database.Mapping.ANADO0F
        Dominio.CLASSE = TxtClasse.Text.Trim
        Dominio.SEZ = TxtSezione.Text.Trim

        Dim ANLIB0F As New dbutility.CalriRia.Database.Mapping.ANLIB0F

        Dominio.CODSCU = CInt(ComboScuole.SelectedValue)
        ' A bound value such as 65 is used as is. An unbound combo, a Nothing value or "0" gives
        ' -1, and the placeholder's -1 also passes through unchanged.
        If ComboSpecializ.Items.Count > 0 AndAlso _
           Not ComboSpecializ.SelectedValue = Nothing AndAlso _
           Not ComboSpecializ.SelectedValue.ToString = "0" Then
            Dominio.SPE = CInt(ComboSpecializ.SelectedValue)
        Else
            Dominio.SPE = -1
        End If

        Return Dominio.GetRecordJoinRicerca_AsDataTable(Dominio, ANLIB0F, _pErrore, True)


    End Function


    ''' <summary>
    ''' Recolours the checkbox and recomputes the totals without refilling the grid.
    ''' </summary>
    Private Sub CkConsigliati_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkConsigliati.CheckedChanged
        If CkConsigliati.Checked Then
            CkConsigliati.TextColor = Color.Navy
        Else
            CkConsigliati.TextColor = Color.Red
        End If
        ControllaInserimenti()
    End Sub

    ''' <summary>
    ''' Any school change empties class and section and unbinds the specialisation combo, which
    ''' PerdeFocus binds again once both fields are filled. The placeholder at index 0 also locks
    ''' the text fields.
    ''' </summary>
    Private Sub ComboScuole_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboScuole.SelectedIndexChanged
        If _InLoading Then Exit Sub

        If ComboScuole.SelectedIndex = 0 Then
            TxtClasse.Enabled = False
            TxtSezione.Enabled = False

        Else
            TxtClasse.Enabled = True
            TxtSezione.Enabled = True
        End If
        TxtClasse.Text = ""
        TxtSezione.Text = ""
        ComboSpecializ.DataSource = Nothing
        ComboSpecializ.Enabled = False

    End Sub

    ''' <summary>
    ''' Copies the strip's specialisation to ComboSpecializ (-1 when it has none) and reruns the
    ''' search, because AvviaRicercaPerTabellaAdozioni reads ComboSpecializ.
    ''' </summary>
    Private Sub ComboSpec_2Strip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboSpec_2Strip.SelectedIndexChanged
        If _InLoading Then Exit Sub
        If ComboSpec_2Strip.SelectedValue = Nothing Then
            ComboSpecializ.SelectedValue = -1
        Else
            ComboSpecializ.SelectedValue = ComboSpec_2Strip.SelectedValue
        End If
        _DtRicerca = AvviaRicercaPerTabellaAdozioni()
        ElaboraAdozioni()


    End Sub

    ''' <summary>
    ''' Only the first character is checked: "3" moves focus to the section field, while "A" is
    ''' erased.
    ''' </summary>
    Private Sub TxtClasse_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtClasse.TextChanged
        If TxtClasse.Text.Trim.Length = 1 Then
            If IsNumeric(TxtClasse.Text) Then
                TxtSezione.Focus()
            Else
                TxtClasse.Text = ""
                TxtClasse.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Once both class and section are filled, rebinds the specialisation combo for them.
    ''' _InLoading is held True so the binding does not start a search. The combo is enabled only
    ''' when it has items.
    ''' </summary>
    Private Sub PerdeFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtClasse.LostFocus, _
                                                                                               TxtSezione.LostFocus
        If TxtClasse.Text.Trim.Length > 0 AndAlso TxtSezione.Text.Trim.Length > 0 Then
            _InLoading = True
            ConnettiComboSpecializzazione()
            If ComboSpecializ.Items.Count > 0 Then
                ComboSpecializ.Enabled = True
            Else
                ComboSpecializ.Enabled = False

            End If
            _InLoading = False
        Else
            ComboSpecializ.DataSource = Nothing
            ComboSpecializ.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Any selection change enables delete; T_Elimina_Click disables it again after use.
    ''' </summary>
    Private Sub IGridRisultato_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridRisultato.SelectionChanged
        T_Elimina.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns to the filter tab and drops the session's additions; the saved-schools list is
    ''' reloaded only when a save happened, so a newly saved school can be found.
    ''' </summary>
    Private Sub T_Ricomincia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Ricomincia.Click
        TabRicerca.SelectedTab = TabItemFiltri
        _DtAdozioni = New DataTable
        _HashIdLibri = New Hashtable
        InizializzaStartForm()
        If _FlagSalvataggioEffettuato Then
            Dim ANSCU0F As New dbutility.CalriRia.Database.Mapping.ANSCU0F
            _DtSoloScuoleConAdozione = ANSCU0F.GetElencoScuoleConAdozione_AsDataTable(_pErrore)
            _FlagSalvataggioEffettuato = False
        End If

    End Sub

    ''' <summary>
    ''' Opens the import dialog on the current strip values and merges the books it returns exactly
    ''' as a search selection is merged.
    ''' </summary>
    Private Sub T_Importa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Importa.Click
        Me.Cursor = Cursors.WaitCursor
        Dim wScuole As String = ""
        Dim wCodScuole As Integer = -1
        If CkRicercaPerScuola.Checked Then
            wScuole = ""
            wCodScuole = -1
        Else
            wScuole = TxtScuola.Text
            wCodScuole = CInt(ComboScuole.SelectedValue)
        End If
        Dim iFormImporta As New FrmImporta(TxtScuola.Text, _
                                                CInt(ComboScuole.SelectedValue), _
                                                TxtClasse_2strip.Text, _
                                                TxtSez_2Strip.Text, _
                                                CInt(ComboSpec_2Strip.SelectedValue))
        iFormImporta.ShowDialog()
        Dim iSetLibriSel As Calriria.Strutture.Adozioni.Ricerca() = iFormImporta._oSetLibriSel
        If iSetLibriSel Is Nothing OrElse iSetLibriSel.Length = 0 Then
            iFormImporta.Dispose()
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If
        T_Salva.Enabled = True
        iFormImporta.Close()
        iFormImporta.Dispose()
        InserisciNellastruttura(iSetLibriSel)
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Deletes only the first selected row. It is removed from _DtRicerca and, if present,
    ''' _DtAdozioni, the grid is redrawn, and then _Cancella runs with the row's class, section,
    ''' CDPAR (as CODLIB) and IdAdozioni plus the current school and specialisation.
    ''' </summary>
    Private Sub T_Elimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Elimina.Click

        If IGridRisultato.SelectedRows.Count = 0 Then
            T_Elimina.Enabled = False
            Exit Sub
        End If

        If MessageBox.Show("Sei Sicurot Di voler cancellare la riga selezionata ?", "Conferma Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Me.Enabled = False
        Dim Sel As iGSelectedRowsCollection

        Sel = IGridRisultato.SelectedRows
        Dim ANADO0F As New dbutility.CalriRia.Database.Mapping.ANADO0F
        Dim iClasse As String = Sel.Item(0).Cells("Classe").Value
        Dim iSez As String = Sel.Item(0).Cells("sez").Value
        Dim iIdAdozioni As Integer = Sel.Item(0).Cells("idAdozioni").Value
        Dim iCDPAR As Integer = Sel.Item(0).Cells("CDPAR").Value
        Dim iCodSpecializzazione As Integer = CInt(ComboSpecializ.SelectedValue)
        Dim iCodSCuola As Integer = CInt(ComboScuole.SelectedValue)


        ANADO0F.SEZ = iSez
        ANADO0F.CLASSE = iClasse
        ANADO0F.CODSCU = iCodSCuola

        ANADO0F.CODLIB = iCDPAR
        ANADO0F.IdAdozioni = iIdAdozioni
        ANADO0F.SPE = iCodSpecializzazione

        ' The numeric filter cdpar=<code> finds the row; the first match is removed.
        Dim iRow() As DataRow = _DtRicerca.Select("cdpar=" & iCDPAR)
        _DtRicerca.Rows.Remove(iRow(0))
        Dim iStoreBottoneSalva As Boolean
        Try
            Dim iRowAdozioni() As DataRow = _DtAdozioni.Select("cdpar=" & iCDPAR)
            If iRowAdozioni.Length > 0 Then
                _DtAdozioni.Rows.Remove(iRowAdozioni(0))
            End If
        Catch ex As Exception
            Dim s As String = ""
        End Try
        ' T_Salva's state is kept across the redraw.
        iStoreBottoneSalva = T_Salva.Enabled
        ElaboraAdozioni()
        T_Salva.Enabled = iStoreBottoneSalva


        ' The database delete runs after the in-memory removal and redraw.
        ANADO0F._Cancella(ANADO0F, False, _pErrore)
        Me.Cursor = Cursors.Arrow
        Me.Enabled = True
        T_Elimina.Enabled = False
    End Sub

    ''' <summary>
    ''' Offers the school's adopted classes. On a choice it fills class, section and specialisation,
    ''' binding the specialisation combo if the value was not found, then searches and shows the
    ''' result.
    ''' </summary>
    Private Sub T_Mappa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Mappa.Click
        Dim iCerca As New FrmCercaScuole("TIPO_ADOZIONICONCLASSE", ComboScuole.SelectedValue, ComboScuole.SelectedItem("SCUOLA").ToString, False)
        iCerca.ShowDialog()
        If Not iCerca._Selezionato Then
            iCerca.Close()
            iCerca.Dispose()
            Exit Sub
        Else
            TxtClasse.Text = iCerca._Descrizione1
            TxtSezione.Text = iCerca._Descrizione2
            ComboSpecializ.SelectedValue = iCerca._idScuola
            If ComboSpecializ.SelectedValue Is Nothing Then
                ConnettiComboSpecializzazione()
                ComboSpecializ.SelectedValue = iCerca._idScuola
            End If
            _DtRicerca = AvviaRicercaPerTabellaAdozioni()
            ' ConnettiComboSpecializzazione may have left _InLoading True, and ElaboraAdozioni
            ' would otherwise not redraw.
            _InLoading = False
            TxtScuola.Text = ComboScuole.Text
            TxtClasse_2strip.Text = TxtClasse.Text
            TxtSez_2Strip.Text = TxtSezione.Text
            ' With _InLoading False this selection can also run
            ' ComboSpec_2Strip_SelectedIndexChanged, which repeats the search.
            ComboSpec_2Strip.SelectedValue = ComboSpecializ.SelectedValue
            ElaboraAdozioni()
            ControllaInserimenti()
            iCerca.Dispose()
            iCerca.Close()


        End If
    End Sub

    ''' <summary>
    ''' After a search that leaves the grid empty there is nothing to save.
    ''' </summary>
    Private Sub T_Cerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_cerca.Click
        AvviaFormRicerca()
        If IGridRisultato.Rows.Count = 0 Then T_Salva.Enabled = False
    End Sub

    ''' <summary>
    ''' The print title joins class and section, for example class 3 and section B give "Stampa
    ''' Adozioni per Classi 3° B".
    ''' </summary>
    Private Sub T_Stampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Stampa.Click
        Dim iStampa As New FrmStampaAdozioni("ADOZIONIPERCLASSI", _DtRicerca, "Stampa Adozioni per Classi " & TxtClasse_2strip.Text & "° " & TxtSez_2Strip.Text, CInt(ComboScuole.SelectedValue), ComboSpec_2Strip.Text)
        iStampa.ShowDialog()
        iStampa.Dispose()
    End Sub

    ''' <summary>
    ''' Ordering needs rows in the grid. Unsaved additions are saved through FrmSalvaAdozioni first
    ''' and the results reloaded from the database, so the order form receives the stored rows.
    ''' </summary>
    Private Sub T_Ordine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Ordine.Click
        If IGridRisultato.Rows.Count = 0 Then
            MessageBox.Show("nessun Libro da ordinare presente ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            If T_Salva.Enabled Then
                Dim isalva As New FrmSalvaAdozioni(_DtAdozioni, CInt(ComboScuole.SelectedValue), CInt(ComboSpec_2Strip.SelectedValue))
                isalva.ShowDialog()
                isalva.Dispose()
                If CkRicercaPerScuola.Checked Then _FlagSalvataggioEffettuato = True
                _DtRicerca = AvviaRicercaPerTabellaAdozioni()
                ElaboraAdozioni()
                T_Salva.Enabled = False
            End If
            Dim iOrdine As New FrmOrdineDaAdozione(_DtRicerca, TxtScuola.Text, TxtClasse_2strip.Text, TxtSez_2Strip.Text, ComboSpec_2Strip.Text)
            iOrdine.ShowDialog()
            iOrdine.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation only when T_Salva shows unsaved additions.
    ''' </summary>
    Private Sub T_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Esci.Click
        If T_Salva.Enabled Then
            If MessageBox.Show("Attenzione !!!" & vbCrLf & _
                               "Si sta chiudendo la maschera delle adozioni senza confermare Le Modifiche effettuate." & vbCrLf & _
                               "In Tal modo le stesse andranno perse." & vbCrLf & _
                               "Continuare?", _
                               "Chiusura Adozioni", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Saves _DtAdozioni for the current school and strip specialisation, then reruns the search so
    ''' the grid shows what is stored. It also flags the list of schools with adoptions for reload
    ''' by T_Ricomincia.
    ''' </summary>
    Private Sub T_Salva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Salva.Click
        Dim isalva As New FrmSalvaAdozioni(_DtAdozioni, CInt(ComboScuole.SelectedValue), CInt(ComboSpec_2Strip.SelectedValue))
        isalva.ShowDialog()
        isalva.Dispose()
        MessageBox.Show("operazione Terminata", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        If CkRicercaPerScuola.Checked Then _FlagSalvataggioEffettuato = True
        _DtRicerca = AvviaRicercaPerTabellaAdozioni()
        ElaboraAdozioni()
        T_Salva.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies the ISBN of the first selected row, followed by a line break, to the clipboard; the
    ''' loop stops after the first row.
    ''' </summary>
    Private Sub T_CopiaCodiceBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CopiaCodiceBarra.Click
        Dim testo As String = String.Empty
        If IGridRisultato.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare una Riga ", "Nessuna Selezione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Clipboard.Clear()
        Dim i As Integer = -1

        For i = 0 To IGridRisultato.SelectedRows.Count - 1
            Me.Cursor = Cursors.WaitCursor
            testo &= IGridRisultato.SelectedRows(i).Cells("CODISBN").Value.ToString() & vbCrLf
            Exit For
        Next
        Me.Cursor = Cursors.Arrow
        ' Clipboard.SetText can throw when the clipboard is unavailable; the error is shown and
        ' the clipboard cleared.
        Try
            Clipboard.SetText(testo)
        Catch ex As Exception

            MessageBox.Show("Memoria esaurita. Riprovare  " & vbCrLf & "ERR :" & ex.ToString, "Errore", MessageBoxButtons.OK)
            Clipboard.Clear()
        End Try
    End Sub
#End Region

End Class
