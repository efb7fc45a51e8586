' Records incoming stock loads for books as pending rows and, when saved, bulk-inserts them and
' writes matching negative cash-register entries. Two DataTables are kept in parallel:
' _DtCaricoMagazzino holds the rows that get persisted, and _DtCaricoMagazzinoFrontEnd holds the
' same rows, at the same indexes, with title, author, publisher and a Cassa flag for the
' IGridCarico grid. In normal use the flow is: TAdd switches ModalitaInserisci to INSERIMENTO,
' Enter in the ISBN box runs CercaLibro, CmdCarico validates through ControllaDati and adds or
' merges a row, and TSalva saves the load and then calls SalvaCassa. When the form is built with
' an ISBN it works in counter mode instead. In that mode a single book is loaded, saved at once by
' CmdCarico, marked as coming from the counter, and the form then closes itself.
Imports Calriria.GestoreForm.Controlli
Imports TenTec.Windows.iGridLib
Imports dbutility.CalriRia

Public Class FrmMagazzino
    Inherits DevComponents.DotNetBar.Office2007Form
    Private _InLoading As Boolean = True
    ''' <summary>
    ''' Holds the mode string ("INSERIMENTO" or "LETTURA") that the toolbar handlers pass to
    ''' ModalitaInserisci.
    ''' </summary>
    Private StatoForm As String
    ''' <summary>
    ''' Book record whose CDPAR becomes FK_ANALIB in every pending row; ControllaDati replaces it
    ''' with the record looked up by the typed ISBN, so it must run before InserisciRigaCarico.
    ''' </summary>
    Private _cLibri As New dbutility.CalriRia.Database.Mapping.ANLIB0F
    Private _cMagazzino As New dbutility.CalriRia.Database.Mapping.TBL_CARICO
    Private _CCassaGiornaliera As New dbutility.CalriRia.Database.Mapping.TBL_CASSAGIORNALIERA
    ''' <summary>
    ''' In-memory copy of the book table loaded once by the constructor; CercaLibro filters this
    ''' copy, so a book inserted elsewhere after the form opened is reported as not in the archive.
    ''' </summary>
    Private _DtLibri As New DataTable("libri")
    Private _DvLibri As DataView
    ''' <summary>
    ''' Rows to be saved by _InserisciMassivo; row i here and row i in the front-end table describe
    ''' the same book, and CancellaRigaCarico, CmdCarico_Click and IGridCarico_AfterCommitEdit all
    ''' rely on that shared index.
    ''' </summary>
    Private _DtCaricoMagazzino As New DataTable("Carico")
    ''' <summary>
    ''' Display twin of the pending load, bound to IGridCarico, and the only table that carries the
    ''' per-row Cassa choice read by SalvaCassa.
    ''' </summary>
    Private _DtCaricoMagazzinoFrontEnd As New DataTable("CaricoFrontEnd")
    ''' <summary>
    ''' Current stock returned by _GetMagazzino and shown in IGridMagazzinoVIew; reloaded on every
    ''' return to LETTURA mode.
    ''' </summary>
    Private _DtMagazzinoView As New DataTable("Magazzino")
    ''' <summary>
    ''' Cash-register rows built by SalvaCassa; cleared after each bulk insert so the next save does
    ''' not insert them again.
    ''' </summary>
    Private _DtCassaGiornaliera As New DataTable("Cassa")
    ''' <summary>
    ''' Value assigned to the distributor combo's SelectedValue, so it is matched against the CODICE
    ''' column of the distributor table.
    ''' </summary>
    Private _CodiceCampoDistributoreDefault As Integer = 110124
    ''' <summary>
    ''' A non-empty value switches the whole form to counter mode: PROVENIENZA becomes BANCO, the
    ''' cash description reads "Carico dal Banco", and CmdCarico saves and closes at once.
    ''' </summary>
    Private _IIsbnEsterno As String = "" 'passato dal form di vendita per il carico dal banco si usa solo nel caso di carico dal banco di libri nuovi non in archivio
    ''' <summary>
    ''' Default constructor: loads the book archive and the empty schemas of the three working
    ''' tables, then makes sure customer 9999, used as FK_CODCLI in every load row, exists.
    ''' </summary>
    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _pErrore = ""
        ' _cLibri has no fields set here, so the whole book table is read into memory for
        ' CercaLibro.
        _DtLibri = _cLibri.GetRecord_AsDataTable(_cLibri, _pErrore, False)
        _DvLibri = _DtLibri.DefaultView
        _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
        _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
        _CCassaGiornaliera._GetSchema(_DtCassaGiornaliera, _pErrore)
        _IIsbnEsterno = ""
        ' The Boolean Cassa column is added on top of the front-end schema; ModalitaInserisci
        ' repeats this every time it rebuilds the table, so the column is present whenever
        ' InserisciRigaCarico writes it.
        _DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", Type.GetType("System.Boolean"))
        ' inserimento uno al clienti
        Dim cClienti As New dbutility.CalriRia.Database.Mapping.ANACLI0F(9999)
        ' A negative CODCLI means the 9999 record was not found, so it is created from the
        ' application configuration.
        If cClienti.CODCLI < 0 Then
            cClienti.CODCLI = 9999
            cClienti.TIPO = Strutture.TCliente.Cliente
            cClienti.NOME = _cAppConfig.RagSoc
            ' If reading or trimming the office phone throws, the error is swallowed and TEL keeps
            ' whatever the new object already held; the fax line has no such guard.
            Try
                cClienti.TEL = _cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try
            cClienti.TEL2 = ""
            cClienti.Fax = _cAppConfig.TelFax.Trim
            cClienti._Inserisci(cClienti, _pErrore)
        End If
    End Sub
    ''' <summary>
    ''' Counter-mode constructor: stores the ISBN that Load will search for and skips the creation
    ''' of customer 9999 done by the default constructor.
    ''' </summary>
    Public Sub New(ByVal iISBN As String)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _pErrore = ""
        ' Setting CODISBN before the read passes the ISBN into the lookup object used to fill
        ' _DtLibri.
        _cLibri.CODISBN = iISBN
        _DtLibri = _cLibri.GetRecord_AsDataTable(_cLibri, _pErrore, False)
        _DvLibri = _DtLibri.DefaultView
        _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
        _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
        _CCassaGiornaliera._GetSchema(_DtCassaGiornaliera, _pErrore)
        _DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", Type.GetType("System.Boolean"))
        _IIsbnEsterno = iISBN
        ' With a real ISBN the window gets a fixed border and no control box, so the title bar
        ' cannot close it; CmdCarico_Click closes it after saving.
        If _IIsbnEsterno.Trim.Length > 0 Then
            Me.FormBorderStyle = FormBorderStyle.Fixed3D
            Me.ControlBox = False
        End If
    End Sub

    ''' <summary>
    ''' Always opens on the stock tab and reloads stock; in counter mode it also enters insert mode,
    ''' looks up the passed ISBN and locks ISBN and price.
    ''' </summary>
    Private Sub FrmMagazzino_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TabMagazzino.SelectedTabIndex = 0
        dDataCarico.Value = Now
        ConnettiDataGridMagazzino()
        If _IIsbnEsterno.Trim.Length > 0 Then
            StatoForm = "INSERIMENTO"
            ' The distributor list is loaded only the first time insert mode is entered, because
            ' later calls find the combo already filled.
            If ComboDistributore.Items.Count = 0 Then CaricaDataTableAutoComplete()
            ModalitaInserisci(StatoForm)
            txtISBN.Text = _IIsbnEsterno
            ' CercaLibro sets the quantity to 1, and the line that follows resets it to 0, so the
            ' user must type a quantity before ControllaDati accepts the row.
            CercaLibro() ' CERCA IL LIBRO PER ISBN CONTIENUTO IN Iisbn esterno
            ' Save and Cancel are disabled because in counter mode CmdCarico does the saving
            ' itself.
            TSalva.Enabled = False
            TAnnulla.Enabled = False
            iQta1.Value = 0
            iQta1.Focus()
            txtISBN.ReadOnly = True
            dPrezzo.Enabled = False
            ' Yellow marks the two fields the user cannot change in counter mode.
            Me.txtISBN.BackColor = Color.Yellow
            Me.dPrezzo.BackColor = Color.Yellow
        End If
    End Sub
    ''' <summary>
    ''' Runs after Load; in counter mode it ticks CkCassa so the load also writes cash entries, and
    ''' shrinks the window to 225 pixels.
    ''' </summary>
    Private Sub FrmMagazzino_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.WindowState = FormWindowState.Normal
        If _IIsbnEsterno.Trim.Length > 0 Then
            CkCassa.Checked = True
            iQta1.Focus()
            Me.Height = 225
        End If
    End Sub
    ''' <summary>
    ''' Starts a new load; ModalitaInserisci gives it a fresh document number and empty pending
    ''' tables.
    ''' </summary>
    Private Sub TAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAdd.Click
        StatoForm = "INSERIMENTO"
        If ComboDistributore.Items.Count = 0 Then CaricaDataTableAutoComplete()
        ModalitaInserisci(StatoForm)
    End Sub
    ''' <summary>
    ''' Persists only when the load tab (index 1) is selected; from any other tab it falls straight
    ''' through to LETTURA, whose table rebuild drops the pending rows.
    ''' </summary>
    Private Sub TSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSalva.Click
        If TabMagazzino.SelectedTabIndex = 1 Then
            _pErrore = ""
            ' The stock rows are inserted first, and cash entries are written only after this
            ' insert reports no error text.
            _cMagazzino._InserisciMassivo(_DtCaricoMagazzino, _pErrore)
            If _pErrore.Length > 0 Then
                MessageBox.Show("Errore durante il salvataggio del carico" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' On failure the form stays in insert mode with the pending rows intact, so the
                ' user can retry.
                Exit Sub
            End If
            TabMagazzino.SelectedTabIndex = 0
            ' This must run before ModalitaInserisci("LETTURA"), because that call replaces the
            ' front-end table that SalvaCassa reads.
            SalvaCassa() 'salva nella cassa  giornaliera quelli spuntati
        End If
        StatoForm = "LETTURA"
        ModalitaInserisci(StatoForm)
    End Sub
    ''' <summary>
    ''' Asks for confirmation only when there are pending rows, then returns to read mode, which
    ''' discards them.
    ''' </summary>
    Private Sub TAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAnnulla.Click
        If Not _DtCaricoMagazzino Is Nothing AndAlso _DtCaricoMagazzino.Rows.Count > 0 Then
            If System.Windows.Forms.MessageBox.Show("si sta annullando l'operazione di carico " & vbCrLf & "Tutti i libri momentanemente caricati non verrano salvati nel carico di magazzino" & vbCrLf & "continuare?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        StatoForm = "LETTURA"
        ModalitaInserisci(StatoForm)
    End Sub
    Private Sub TEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TEsci.Click
        ' TSalva is enabled for as long as the form is in insert mode, so the warning appears even
        ' when no row has been added yet.
        If TSalva.Enabled = True Then
            If System.Windows.Forms.MessageBox.Show("Attenzione !!! " & vbCrLf & "Esistono dei carichi che non sono stati salvati" & vbCrLf & "Chiudendo la maschera, i carichi presenti in griglia non saranno salvati." & vbCrLf & "Continuare?", "Chiudi Carico Magazzino", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        End If
        _cStack.DeleteCoda()
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Opens the book card for the first selected row of the stock grid; ConnettiDataGridMagazzino
    ''' selects row 0 after each reload, so a row is normally selected.
    ''' </summary>
    Private Sub TDettaglio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDettaglio.Click
        Dim xIsbn As String
        xIsbn = Me.IGridMagazzinoVIew.SelectedRows(0).Cells.Item("ISBN").Value.ToString
        Dim cAnlib As New dbutility.CalriRia.Database.Mapping.ANLIB0F(xIsbn)
        ' A negative CDPAR means no book matched the ISBN in the row.
        If cAnlib.CDPAR < 0 Then
            System.Windows.Forms.MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim f As New FrmSchedaLibro(cAnlib.CDPAR)
        f.ShowDialog()
        f.Dispose()
    End Sub
    Private Sub SelectDefaulDistribuore()
        Me.ComboDistributore.SelectedValue = _CodiceCampoDistributoreDefault
    End Sub
    ''' <summary>
    ''' Clearing DataSource first lets ValueMember and DisplayMember be set before the combo is
    ''' bound again to the freshly read distributor table.
    ''' </summary>
    Private Sub CaricaDataTableAutoComplete()
        Me.ComboDistributore.DataSource = Nothing
        Dim xCodiceCampo As String = ""
        Dim xDescrizioneCampo As String = ""
        Dim cAutoComplete As New System.Windows.Forms.AutoCompleteStringCollection
        Dim oAnadis As New dbutility.CalriRia.Database.Mapping.ANADIS0F
        Dim DtAnadis As DataTable = oAnadis.GetRecord_AsDataTable(oAnadis, _pErrore, False)
        xCodiceCampo = "CODICE"
        xDescrizioneCampo = "DESCRI"
        Me.ComboDistributore.ValueMember = xCodiceCampo
        Me.ComboDistributore.DisplayMember = xDescrizioneCampo
        ' The suggestion list is built from the DESCRI values, so typing in the combo suggests
        ' distributor names while SelectedValue returns CODICE.
        For Each row As DataRow In DtAnadis.Rows
            cAutoComplete.Add(row(xDescrizioneCampo))
        Next
        Me.ComboDistributore.DataSource = DtAnadis
        Me.ComboDistributore.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ComboDistributore.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.ComboDistributore.AutoCompleteCustomSource = cAutoComplete
    End Sub
    ''' <summary>
    ''' Resets the entry fields; passing False keeps the document number, so the rows added one
    ''' after another by CmdCarico share the same NDOC.
    ''' </summary>
    Private Sub Svuotacampi(ByVal iFlagSvuotaDoc As Boolean)
        txtISBN.Text = ""
        iQta1.Value = 0
        iQta2.Value = 0
        iQta3.Value = 0
        dPrezzo.Value = 0
        TxtAutore.Text = ""
        TxtEditore.Text = ""
        TxtTitolo.Text = ""
        If iFlagSvuotaDoc = True Then TxtNumDoc.Text = ""
    End Sub
    ''' <summary>
    ''' Reloads stock from the database into the stock grid; on an empty or Nothing result it stops
    ''' after filling the grid, leaving layout, subtotals and the TDettaglio state unchanged.
    ''' </summary>
    Private Sub ConnettiDataGridMagazzino()
        _DtMagazzinoView = _cMagazzino._GetMagazzino(_cMagazzino, _pErrore)
        Me.IGridMagazzinoVIew.FillWithData(_DtMagazzinoView)
        If _DtMagazzinoView Is Nothing OrElse _DtMagazzinoView.Rows.Count = 0 Then Exit Sub
        LayOutGrigliaMAgazzino()
        iGSubtotalManager.ForeColor = Color.Black
        iGSubtotalManager.BackColor = Color.LightGreen
        ManipolaSubTotals()
        Me.IGridMagazzinoVIew.Focus()
        ' Selecting and focusing row 0 gives TDettaglio_Click a selected row to read.
        Me.IGridMagazzinoVIew.Rows(0).Selected = True
        Me.IGridMagazzinoVIew.PerformAction(iGActions.MoveToFirstRow)
        Me.IGridMagazzinoVIew.PerformAction(iGActions.SelectCurrentRow)
        Me.IGridMagazzinoVIew.CurRow = Me.IGridMagazzinoVIew.Rows(0)
        TDettaglio.Enabled = True
    End Sub
    ''' <summary>
    ''' Existing subtotals are hidden before new ones are shown, so repeated reloads do not stack
    ''' them; columns 3, 4 and 5 are picked by position in the _GetMagazzino result.
    ''' </summary>
    Private Sub ManipolaSubTotals()
        iGSubtotalManager.HideSubtotals(Me.IGridMagazzinoVIew)
        iGSubtotalManager.ShowSubtotalsInCells = True
        iGSubtotalManager.ShowSubtotals(Me.IGridMagazzinoVIew, New Integer() {3, 4, 5})
    End Sub
    ''' <summary>
    ''' Rebinds the load grid to the current front-end table; it is called after every change,
    ''' because ModalitaInserisci replaces the table object.
    ''' </summary>
    Private Sub ConnettiDataGrid()
        Me.IGridCarico.FillWithData(_DtCaricoMagazzinoFrontEnd)
        LayOutGriglia()
    End Sub
    ''' <summary>
    ''' Columns are matched by the upper-cased source column name; any name not listed is hidden,
    ''' and every column is read-only.
    ''' </summary>
    Private Sub LayOutGrigliaMAgazzino()
        Dim index As Integer
        Me.IGridCarico.BeginUpdate()
        For index = 0 To Me.IGridMagazzinoVIew.Cols.Count - 1
            Select Case Me.IGridMagazzinoVIew.Cols(index).Text.ToString.ToUpper
                Case "ISBN"
                    Me.IGridMagazzinoVIew.Cols(index).Visible = True
                    Me.IGridMagazzinoVIew.Cols(index).Text = "Codice Isbn "
                    Me.IGridMagazzinoVIew.Cols(index).Width = 130
                    Me.IGridMagazzinoVIew.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "QTA1"
                    Me.IGridMagazzinoVIew.Cols(index).Visible = True
                    Me.IGridMagazzinoVIew.Cols(index).Text = "Q.ta 1"
                    Me.IGridMagazzinoVIew.Cols(index).AutoWidth(True)
                    Me.IGridMagazzinoVIew.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "QT2"
                    Me.IGridMagazzinoVIew.Cols(index).Visible = True
                    Me.IGridMagazzinoVIew.Cols(index).Text = "Q.ta 2"
                    Me.IGridMagazzinoVIew.Cols(index).AutoWidth(True)
                    Me.IGridMagazzinoVIew.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "QT3"
                    Me.IGridMagazzinoVIew.Cols(index).Visible = True
                    Me.IGridMagazzinoVIew.Cols(index).Text = "Q.ta 3"
                    Me.IGridMagazzinoVIew.Cols(index).AutoWidth(True)
                    Me.IGridMagazzinoVIew.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "TITOLO"
                    Me.IGridMagazzinoVIew.Cols(index).Visible = True
                    Me.IGridMagazzinoVIew.Cols(index).Text = "Titolo"
                    Me.IGridMagazzinoVIew.Cols(index).AutoWidth(True)
                    Me.IGridMagazzinoVIew.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "AUTORE"
                    Me.IGridMagazzinoVIew.Cols(index).Visible = True
                    Me.IGridMagazzinoVIew.Cols(index).Text = "Autore"
                    Me.IGridMagazzinoVIew.Cols(index).AutoWidth(True)
                    Me.IGridMagazzinoVIew.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case Else
                    Me.IGridMagazzinoVIew.Cols(index).Visible = False
                    Me.IGridMagazzinoVIew.Cols(index).CellStyle.ReadOnly = iGBool.True
            End Select
        Next
        Me.IGridCarico.EndUpdate()
    End Sub
    ''' <summary>
    ''' Only the three quantity columns are editable, and IGridCarico_AfterCommitEdit copies those
    ''' edits back into both pending tables; every other listed column is shown read-only.
    ''' </summary>
    Private Sub LayOutGriglia()
        Dim index As Integer
        Me.IGridCarico.BeginUpdate()
        For index = 0 To Me.IGridCarico.Cols.Count - 1
            Select Case Me.IGridCarico.Cols(index).Text.ToString.ToUpper
                Case "ISBN"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Codice Isbn "
                    Me.IGridCarico.Cols(index).AutoWidth()
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "TITOLO"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Titolo"
                    Me.IGridCarico.Cols(index).Width = 270
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "AUTORE"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Autore"
                    Me.IGridCarico.Cols(index).Width = 125
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "EDITORE"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Editore"
                    Me.IGridCarico.Cols(index).Width = 125
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case "QTA_NUOVO"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Q.ta 1"
                    Me.IGridCarico.Cols(index).AutoWidth(True)
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.False
                Case "QTA_USATO"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Q.ta 2"
                    Me.IGridCarico.Cols(index).AutoWidth(True)
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.False
                Case "QTA_SAGGIO"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Q.ta 3"
                    Me.IGridCarico.Cols(index).AutoWidth(True)
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.False
                Case "PREZZO"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Costo Unit"
                    Me.IGridCarico.Cols(index).AutoWidth(True)
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.True
                    ' The unit cost is shown with a euro sign and two decimals, for example 7.5
                    ' appears as €7.50.
                    Me.IGridCarico.Cols(index).CellStyle.FormatString = "{0:€#,##0.00}"
                Case "CASSA"
                    Me.IGridCarico.Cols(index).Visible = True
                    Me.IGridCarico.Cols(index).Text = "Cassa"
                    Me.IGridCarico.Cols(index).AutoWidth(True)
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.True
                Case Else
                    Me.IGridCarico.Cols(index).Visible = False
                    Me.IGridCarico.Cols(index).CellStyle.ReadOnly = iGBool.True
            End Select
        Next
        Me.IGridCarico.EndUpdate()
    End Sub
    ''' <summary>
    ''' Finds the first persist row whose ISBN equals the selected grid row's ISBN and removes the
    ''' row at that same index from both tables; CmdCarico merges repeated books into one row, so
    ''' one match is expected.
    ''' </summary>
    Private Sub CancellaRigaCarico()
        Dim indice As Integer
        For indice = 0 To _DtCaricoMagazzino.Rows.Count - 1
            If _DtCaricoMagazzino.Rows(indice)("ISBN") = Me.IGridCarico.SelectedRows(0).Cells("ISBN").Value Then
                _DtCaricoMagazzino.Rows.RemoveAt(indice)
                _DtCaricoMagazzinoFrontEnd.Rows.RemoveAt(indice)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends one book to both pending tables from the entry fields; _cLibri must already hold the
    ''' record that ControllaDati looked up.
    ''' </summary>
    Private Sub InserisciRigaCarico()
        Dim r As DataRow = _DtCaricoMagazzino.NewRow
        r("DataIns") = Now
        r("NDOC") = Me.TxtNumDoc.Text
        r("ISBN") = Me.txtISBN.Text
        r("FK_ANALIB") = _cLibri.CDPAR
        r("QTA_NUOVO") = iQta1.Value
        r("QTA_USATO") = iQta2.Value
        r("QTA_SAGGIO") = iQta3.Value
        r("PREZZO") = dPrezzo.Value
        r("FKDISTRIB") = ComboDistributore.SelectedValue
        r("idutente") = Utente.IdUtente
        If _IIsbnEsterno.Trim.Length = 0 Then
            r("PROVENIENZA") = "MAGAZZINO"
            ' Both branches use customer 9999; only PROVENIENZA depends on counter mode.
            r("FK_CODCLI") = 9999
        Else
            r("PROVENIENZA") = "BANCO"
            r("FK_CODCLI") = 9999
        End If
        r("ANNO") = Now.Year
        r("DataDocumento") = Now
        ' Only the persist row gets DataDocumento, TIPO_OPERAZIONE and FK_CODCLI; the front-end
        ' row gets the descriptive text and the Cassa flag instead.
        r("TIPO_OPERAZIONE") = "CAR"
        _DtCaricoMagazzino.Rows.Add(r)
        'front End
        Dim rf As DataRow = _DtCaricoMagazzinoFrontEnd.NewRow
        rf("DataIns") = Now
        rf("NDOC") = Me.TxtNumDoc.Text
        rf("ISBN") = Me.txtISBN.Text
        rf("TITOLO") = Me.TxtTitolo.Text
        rf("AUTORE") = Me.TxtAutore.Text
        rf("EDITORE") = Me.TxtEditore.Text
        rf("FK_ANALIB") = _cLibri.CDPAR
        rf("QTA_NUOVO") = iQta1.Value
        rf("QTA_USATO") = iQta2.Value
        rf("QTA_SAGGIO") = iQta3.Value
        rf("PREZZO") = dPrezzo.Value
        rf("FKDISTRIB") = ComboDistributore.SelectedValue
        rf("idutente") = Utente.IdUtente
        If _IIsbnEsterno.Trim.Length = 0 Then
            rf("PROVENIENZA") = "MAGAZZINO"
        Else
            rf("PROVENIENZA") = "BANCO"
        End If
        rf("ANNO") = Now.Year
        ' The Cassa state is captured per row when the row is added, so ticking CkCassa later does
        ' not change rows already in the grid.
        If CkCassa.Checked = True Then
            rf("CASSA") = True
        Else
            rf("CASSA") = False
        End If
        _DtCaricoMagazzinoFrontEnd.Rows.Add(rf)
    End Sub
    ''' <summary>
    ''' Checks the entry in a fixed order: non-empty ISBN, at least one non-zero quantity, then an
    ''' ISBN that exists in the database; quantities 0,0,0 are rejected, while 0,2,0 passes.
    ''' </summary>
    Private Function ControllaDati() As Boolean
        If txtISBN.Text.Trim.Length = 0 Then
            System.Windows.Forms.MessageBox.Show("il codice isbn è un dato necessario", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtISBN.Focus()
            Return False
        End If
        If iQta1.Value = 0 AndAlso iQta2.Value = 0 AndAlso iQta3.Value = 0 Then
            System.Windows.Forms.MessageBox.Show("E' necessario inserire almeno una quantita ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            iQta1.Focus()
            Return False
        End If
        ' This database lookup replaces _cLibri, whose CDPAR is then used by CmdCarico to merge
        ' rows and by InserisciRigaCarico as FK_ANALIB.
        _cLibri = New dbutility.CalriRia.Database.Mapping.ANLIB0F(txtISBN.Text)
        If _cLibri.CDPAR < 0 Then
            System.Windows.Forms.MessageBox.Show("Il Codice ISBN inserito non è valido ", "Attenzione ", MessageBoxButtons.OK)
            txtISBN.Focus()
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Looks the typed ISBN up in the in-memory book table and fills the descriptive fields;
    ''' CmdCarico stays disabled until a match is found.
    ''' </summary>
    Private Sub CercaLibro()
        _DvLibri = _DtLibri.DefaultView
        ' Single quotes are doubled so the RowFilter expression stays valid, for example ab'c
        ' becomes 'ab''c'.
        _DvLibri.RowFilter = "CODISBN ='" & Me.txtISBN.Text.Trim.Replace("'", "''") & "'"
        If _DvLibri.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Codice Isbn non presente in archivio", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        CmdCarico.Enabled = True
        CmdSchedaLibro.Enabled = True
        TxtTitolo.Text = _DvLibri(0)("Titolo")
        TxtAutore.Text = _DvLibri(0)("Autore")
        ' The publisher name is not in the book table, so it is read through ANEDI0F using the
        ' book's Coded value.
        Dim cEditore As New dbutility.CalriRia.Database.Mapping.ANEDI0F(_DvLibri(0)("Coded"))
        TxtEditore.Text = cEditore.EDITORE
        dPrezzo.Value = _DvLibri(0)("Euro")
        ' The entry defaults to one new copy at the archive price taken from the Euro column.
        iQta1.Value = 1
        iQta2.Value = 0
        iQta3.Value = 0
        iQta1.Focus()

    End Sub

    ''' <summary>
    ''' INSERIMENTO and LETTURA both rebuild the two pending tables from their schemas, so entering
    ''' either mode discards any unsaved rows; LETTURA also clears the fields and reloads both
    ''' grids.
    ''' </summary>
    Private Sub ModalitaInserisci(ByVal stato As String)
        Select Case stato
            Case "INSERIMENTO"
                TabMagazzino.SelectedTab = TabItem2
                dDataCarico.Value = Now
                ' Each new load takes its document number from _getMaxNumeroDocumento.
                TxtNumDoc.Text = _cMagazzino._getMaxNumeroDocumento
                GrCarico.Enabled = True
                GrDocCarico.Enabled = True
                txtISBN.Focus()
                MenuTool.PutItem_InsertMod(ToolStrip)
                TSalva.Enabled = True
                TAnnulla.Enabled = True
                SelectDefaulDistribuore()
                TDettaglio.Enabled = False
                CmdCarico.Enabled = False
                CmdSchedaLibro.Enabled = False
                CmdCancellaRiga.Enabled = False
                _DtCaricoMagazzino = New DataTable("CARICO")
                _DtCaricoMagazzinoFrontEnd = New DataTable("CARICOFRONTEND")
                _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
                _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
                _DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", Type.GetType("System.Boolean"))
            Case "MODIFICA"
                MenuTool.PutItem_InsertMod(ToolStrip)
            Case "RICERCA"
                MenuTool.PutItem_SerchMod(ToolStrip)
            Case "LETTURA"
                TabMagazzino.SelectedTabIndex = 0
                MenuTool.PutItem_InRecordZero(ToolStrip)
                Svuotacampi(True)
                GrCarico.Enabled = False
                GrDocCarico.Enabled = False
                _DtCaricoMagazzino = New DataTable("carico")
                _DtCaricoMagazzinoFrontEnd = New DataTable("caricoFrontEnd")
                _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
                _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
                _DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", Type.GetType("System.Boolean"))
                ConnettiDataGrid()
                ConnettiDataGridMagazzino()
        End Select
    End Sub

    ''' <summary>
    ''' For every front-end row flagged Cassa, writes one cash entry for each non-zero quantity
    ''' type, with quantity and total negated; for example QTA_NUOVO 2 at PREZZO 7.50 gives Qta -2
    ''' and Tot -15.
    ''' </summary>
    Private Sub SalvaCassa()
        Dim indice As Integer
        For indice = 0 To _DtCaricoMagazzinoFrontEnd.Rows.Count - 1
            If _DtCaricoMagazzinoFrontEnd.Rows(indice)("Cassa") = True Then
                If _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_NUOVO") > 0 Then
                    Dim r As DataRow = _DtCassaGiornaliera.NewRow
                    ' IdRiferimento links each cash entry to the load through the document number,
                    ' so all rows of one load share it.
                    r("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(indice)("NDOC") 'fk del carico magazzino
                    r("TipoOperazione") = "CARICO"
                    r("DataCassa") = Now
                    r("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_NUOVO")
                    r("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(indice)("PREZZO")
                    r("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_NUOVO") * r("pzzounitario"))
                    r("Descrizione") = "CARICO TIPO 1"
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        r("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        r("DettaglioDescrizione") = "Carico dal Banco"
                    End If

                    r("TipoPagamento") = "CONTANTI"
                    r("Anno") = Now.Year
                    r("IdUser") = Utente.IdUtente
                    _DtCassaGiornaliera.Rows.Add(r)
                End If

                If _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_USATO") > 0 Then
                    Dim r As DataRow = _DtCassaGiornaliera.NewRow
                    r("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(indice)("NDOC") 'fk del carico magazzino
                    r("TipoOperazione") = "CARICO"
                    r("DataCassa") = Now
                    r("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_USATO")
                    ' All three quantity types are valued at the same unit price from the row;
                    ' only Descrizione (TIPO 1, 2 or 3) tells them apart.
                    r("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(indice)("PREZZO")
                    r("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_USATO") * _DtCaricoMagazzinoFrontEnd.Rows(indice)("PREZZO"))
                    r("Descrizione") = "CARICO TIPO 2"
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        r("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        r("DettaglioDescrizione") = "Carico dal Banco"
                    End If
                    r("TipoPagamento") = "CONTANTI"
                    r("Anno") = Now.Year
                    r("IdUser") = Utente.IdUtente
                    _DtCassaGiornaliera.Rows.Add(r)
                End If

                If _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_SAGGIO") > 0 Then
                    Dim r As DataRow = _DtCassaGiornaliera.NewRow
                    r("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(indice)("NDOC") 'fk del carico magazzino
                    r("TipoOperazione") = "CARICO"
                    r("DataCassa") = Now
                    r("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_SAGGIO")
                    r("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(indice)("PREZZO")
                    r("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_SAGGIO") * _DtCaricoMagazzinoFrontEnd.Rows(indice)("PREZZO"))
                    r("Descrizione") = "CARICO TIPO 3"
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        r("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        r("DettaglioDescrizione") = "Carico dal Banco"
                    End If
                    r("TipoPagamento") = "CONTANTI"
                    r("Anno") = Now.Year
                    r("IdUser") = Utente.IdUtente
                    _DtCassaGiornaliera.Rows.Add(r)
                End If

            End If
        Next
        ' The bulk insert runs only when at least one entry was built, and the rows are cleared
        ' afterwards.
        If Not _DtCassaGiornaliera Is Nothing AndAlso _DtCassaGiornaliera.Rows.Count > 0 Then
            _CCassaGiornaliera._InserisciMassivo(_DtCassaGiornaliera, _pErrore)
            _DtCassaGiornaliera.Rows.Clear()
        End If
    End Sub

#Region "Gestione campo provvisoriamente non visibile"

    ''' <summary>
    ''' The text colour shows the Cassa state: navy when ticked and red when not.
    ''' </summary>
    Private Sub CkCassa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkCassa.CheckedChanged
        If CkCassa.Checked = True Then
            Me.CkCassa.TextColor = Color.Navy
        Else
            Me.CkCassa.TextColor = Color.Red
        End If
    End Sub
#End Region

#Region "Gestione evento di TestBox e ComboBox"
    ''' <summary>
    ''' Enter in the ISBN box starts the lookup, which suits a scanner that sends Enter after the
    ''' code.
    ''' </summary>
    Private Sub txtISBN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtISBN.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            CercaLibro()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves focus along the three quantity fields and then to CmdCarico, so a load can be
    ''' keyed without the mouse.
    ''' </summary>
    Private Sub iQta1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta1.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            iQta2.Focus()
        End If
    End Sub
    Private Sub iQta2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta2.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            iQta3.Focus()
        End If
    End Sub
    Private Sub iQta3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta3.KeyPress
        If e.KeyChar = ChrW(Keys.Enter) Then
            CmdCarico.Focus()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Validates the entry and then either adds a new pending row or, if the same book is already
    ''' pending, adds the typed quantities to it; for example a pending 1,0,0 plus a typed 2,1,0
    ''' becomes 3,1,0.
    ''' </summary>
    Private Sub CmdCarico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCarico.Click
        Dim indice As Integer = 0
        ' A False result compares equal to 0, so a failed check stops the click.
        If ControllaDati() = 0 Then
            Exit Sub
        End If
        If _DtCaricoMagazzino Is Nothing AndAlso _DtCaricoMagazzino.Rows.Count = 0 Then
            InserisciRigaCarico()
        Else
            ' Pending rows are matched by FK_ANALIB, which holds the CDPAR that ControllaDati just
            ' loaded.
            Dim xCarico() As DataRow = _DtCaricoMagazzino.Select("FK_ANALIB=" & _cLibri.CDPAR)
            If xCarico.Length > 0 Then
                Dim max As Integer = _DtCaricoMagazzino.Rows.Count
                For indice = 0 To max
                    If _DtCaricoMagazzino.Rows(indice)("FK_ANALIB").ToString = _cLibri.CDPAR.ToString.Trim Then
                        _DtCaricoMagazzino.Rows(indice)("QTA_NUOVO") += iQta1.Value
                        _DtCaricoMagazzino.Rows(indice)("QTA_USATO") += iQta2.Value
                        _DtCaricoMagazzino.Rows(indice)("QTA_SAGGIO") += iQta3.Value
                        _DtCaricoMagazzino.AcceptChanges()
                        ' The same index is updated in the front-end table, which relies on both
                        ' tables being filled in the same order.
                        _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_NUOVO") += iQta1.Value
                        _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_USATO") += iQta2.Value
                        _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_SAGGIO") += iQta3.Value
                        _DtCaricoMagazzinoFrontEnd.AcceptChanges()
                        Exit For
                    End If
                Next
            Else
                InserisciRigaCarico()
            End If
        End If
        ' Counter mode saves the single row and its cash entries at once and then closes the form;
        ' otherwise the row stays pending and the fields are cleared for the next book.
        If _IIsbnEsterno.Trim.Length > 0 Then
            _pErrore = ""
            _cMagazzino._InserisciMassivo(_DtCaricoMagazzino, _pErrore)
            If _pErrore.Length > 0 Then
                MessageBox.Show("Errore durante il salvataggio del carico" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            SalvaCassa() 'salva nella cassa  giornaliera quelli spuntati
            _cStack.DeleteCoda()
            Me.Close()
            Me.Dispose()
        Else
            ConnettiDataGrid()
            Svuotacampi(False)
            txtISBN.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Removes the selected book from the pending load after confirmation; answering No only clears
    ''' the entry fields.
    ''' </summary>
    Private Sub CmdCancellaRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancellaRiga.Click
        If Me.IGridCarico.SelectedRows.Count = 0 Then
            System.Windows.Forms.MessageBox.Show("Selezionare Una Riga da cancellare", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If System.Windows.Forms.MessageBox.Show("Sicuro di voler Cancellare il Carico del Libro" & Me.IGridCarico.SelectedRows(0).Cells.Item("TITOLO").Value.ToString & "?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Svuotacampi(False)
            txtISBN.Focus()
        Else
            CancellaRigaCarico()
            ConnettiDataGrid()
            ' Deletion is disabled again once no pending row remains; any new selection in the
            ' grid re-enables it.
            If _DtCaricoMagazzino.Rows.Count = 0 Then
                Me.CmdCancellaRiga.Enabled = False
            End If
            Svuotacampi(False)
            txtISBN.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Copies the three edited quantity cells of the current grid row into the pending rows with
    ''' the same ISBN, at the same index in both tables.
    ''' </summary>
    Private Sub IGridCarico_AfterCommitEdit(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGAfterCommitEditEventArgs) Handles IGridCarico.AfterCommitEdit
        Dim xISBN As String = Me.IGridCarico.CurRow.Cells.Item("ISBN").Value
        Dim max As Integer = _DtCaricoMagazzino.Rows.Count
        For indice As Integer = 0 To max
            If _DtCaricoMagazzino.Rows(indice)("ISBN").ToString = xISBN Then
                _DtCaricoMagazzino.Rows(indice)("QTA_NUOVO") = Me.IGridCarico.CurRow.Cells.Item("QTA_NUOVO").Value
                _DtCaricoMagazzino.Rows(indice)("QTA_USATO") = Me.IGridCarico.CurRow.Cells.Item("QTA_USATO").Value
                _DtCaricoMagazzino.Rows(indice)("QTA_SAGGIO") = Me.IGridCarico.CurRow.Cells.Item("QTA_SAGGIO").Value
                _DtCaricoMagazzino.AcceptChanges()

                _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_NUOVO") = Me.IGridCarico.CurRow.Cells.Item("QTA_NUOVO").Value
                _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_USATO") = Me.IGridCarico.CurRow.Cells.Item("QTA_USATO").Value
                _DtCaricoMagazzinoFrontEnd.Rows(indice)("QTA_SAGGIO") = Me.IGridCarico.CurRow.Cells.Item("QTA_SAGGIO").Value
                _DtCaricoMagazzinoFrontEnd.AcceptChanges()

                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Opens the book card for the ISBN currently typed; the _cStack calls before the dialog run
    ''' only in counter mode.
    ''' </summary>
    Private Sub CmdSchedaLibro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSchedaLibro.Click
        Dim xIsbn As String
        xIsbn = Me.txtISBN.Text.Trim
        Dim cAnlib As New dbutility.CalriRia.Database.Mapping.ANLIB0F(xIsbn)
        If cAnlib.CDPAR < 0 Then
            System.Windows.Forms.MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If _IIsbnEsterno.Trim.Length > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmSchedaLibro")

        End If
        Dim f As New FrmSchedaLibro(cAnlib.CDPAR)
        f.ShowDialog()
        f.Dispose()
    End Sub
    ''' <summary>
    ''' Any selection change in the load grid enables CmdCancellaRiga; its handler itself checks
    ''' that a row is actually selected.
    ''' </summary>
    Private Sub IGridCarico_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridCarico.SelectionChanged
        CmdCancellaRiga.Enabled = True
    End Sub


End Class
