''' <summary>
''' Records stock loads of books: the user types an ISBN, the book is found in an in-memory copy of
''' the book table, three quantities are entered, and each accepted entry becomes a row in two
''' parallel tables. One table holds the columns that are saved; the other holds display columns and
''' is bound to the grid. Saving writes the first table in bulk, then SalvaCassa adds negative cash
''' rows for lines flagged Cassa, then the queue is cleared and the form closes. When built with an
''' ISBN the form runs in single-book mode, where pressing the load button saves at once. Row i of
''' each table must describe the same line, since several handlers use one index for both.
''' </summary>
Public Class FrmAddCarico

    Private _InLoading As Boolean = True

    Private StatoForm As String

    ''' <summary>
    ''' Book record. CercaLibro and the constructors use it to load the table; ControllaDati
    ''' replaces it with the record for the typed ISBN. Its CDPAR then keys the line that is added
    ''' or merged.
    ''' </summary>
    Dim _cLibri As New dbutility.CalriRia.Database.Mapping.ANLIB0F

    ''' <summary>
    ''' Supplies the empty schemas, the next document number and the bulk insert used by both save
    ''' paths.
    ''' </summary>
    Dim _cMagazzino As New dbutility.CalriRia.Database.Mapping.TBL_CARICO
    Dim _CCassaGiornaliera As New dbutility.CalriRia.Database.Mapping.TBL_CASSAGIORNALIERA

    ''' <summary>
    ''' Loaded once at construction. CercaLibro filters its default view instead of querying the
    ''' database for each ISBN.
    ''' </summary>
    Dim _DtLibri As New DataTable("libri")
    Dim _DvLibri As DataView

    ''' <summary>
    ''' Row i here and row i in _DtCaricoMagazzinoFrontEnd are the same line. The second table adds
    ''' title, author, publisher and Cassa for display.
    ''' </summary>
    Dim _DtCaricoMagazzino As New DataTable("Carico")
    Dim _DtCaricoMagazzinoFrontEnd As New DataTable("CaricoFrontEnd")

    Dim _DtMagazzinoView As New DataTable("Magazzino")

    ''' <summary>
    ''' Filled only by SalvaCassa. Its schema comes from _CCassaGiornaliera.
    ''' </summary>
    Dim _DtCassaGiornaliera As New DataTable("Cassa")

    ''' <summary>
    ''' Distributor preselected by SelectDefaulDistribuore. It is matched against the CODICE value
    ''' member of ComboDistributore.
    ''' </summary>
    Dim _CodiceCampoDistributoreDefault As Integer = 110124

    ''' <summary>
    ''' A non-blank value switches the whole form into single-book mode; every check trims it first.
    ''' It stays empty with the parameterless constructor.
    ''' </summary>
    Dim _IIsbnEsterno As String = ""

    ''' <summary>
    ''' Builds the form for multi-line loading. It loads the book table and the three empty schemas,
    ''' fills the distributor combo, and makes sure client 9999 exists.
    ''' </summary>
    Public Sub New()

        Call InitializeComponent()
        _pErrore = ""
        _DtLibri = _cLibri.GetRecord_AsDataTable(_cLibri, _pErrore, False)
        _DvLibri = _DtLibri.DefaultView

        _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
        _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
        _CCassaGiornaliera._GetSchema(_DtCassaGiornaliera, _pErrore)

        _IIsbnEsterno = ""

        ' Extra flag column read by SalvaCassa. InserisciRigaCarico writes it as "CASSA"; this
        ' works because DataTable column lookup falls back to a case-insensitive match.
        _DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", Type.GetType("System.Boolean"))


        Call CaricaDataTableAutoComplete()

        ' A negative CODCLI after loading means client 9999 is missing. It is then created from
        ' the application settings, so the FK_CODCLI 9999 that InserisciRigaCarico writes refers
        ' to an existing record.
        Dim _CAzienda As New dbutility.CalriRia.Database.Mapping.ANACLI0F(9999)
        If _CAzienda.CODCLI < 0 Then
            _CAzienda.CODCLI = 9999
            _CAzienda.TIPO = Strutture.TCliente.Cliente
            _CAzienda.NOME = _cAppConfig.RagSoc
            ' Any exception while reading the office phone is ignored, and TEL keeps whatever
            ' value it already had.
            Try
                _CAzienda.TEL = _cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try

            _CAzienda.TEL2 = ""
            _CAzienda.Fax = _cAppConfig.TelFax.Trim

            _CAzienda._Inserisci(_CAzienda, _pErrore)
        End If
    End Sub

    ''' <summary>
    ''' Builds the form for single-book mode. The book table is loaded with CODISBN set to iISBN,
    ''' and client 9999 is not checked here.
    ''' </summary>
    Public Sub New(ByVal iISBN As String)

        Call InitializeComponent()


        _pErrore = ""
        _cLibri.CODISBN = iISBN
        _DtLibri = _cLibri.GetRecord_AsDataTable(_cLibri, _pErrore, False)
        _DvLibri = _DtLibri.DefaultView

        _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
        _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
        _CCassaGiornaliera._GetSchema(_DtCassaGiornaliera, _pErrore)

        _DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", Type.GetType("System.Boolean"))
        _IIsbnEsterno = iISBN

        ' A whitespace-only ISBN leaves the window style unchanged. Without a control box the user
        ' must leave through the form's own buttons.
        If _IIsbnEsterno.Trim.Length > 0 Then

            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            Me.ControlBox = False
        End If

        Call CaricaDataTableAutoComplete()

    End Sub

    'Carico Database e imposto i dati 
    Private Sub FrmAddCarico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        DDataDoc.Value = Now

        ' Every line added in this session takes its NDOC from INumerazione, so they all share
        ' this number.
        INumerazione.Value = _cMagazzino._getMaxNumeroDocumento

        If _IIsbnEsterno.Trim.Length > 0 Then
            StatoForm = "INSERIMENTO"

            ' The constructor has normally filled the combo already; it is reloaded only if it is
            ' still empty.
            If ComboDistributore.Items.Count = 0 Then
                Call CaricaDataTableAutoComplete()
            End If
            txtISBN.Text = _IIsbnEsterno
            ' CercaLibro fills title, author, publisher and price and sets iQta1 to 1. The lines
            ' below reset the quantity to 0 and disable Save, because in this mode CmdCarico saves
            ' directly.
            CercaLibro()


            CmdSalva.Enabled = False

            iQta1.Value = 0


            iQta1.Focus()


            txtISBN.ReadOnly = True
            dPrezzo.Enabled = False

            ' Yellow marks the two fields that are locked to the passed book.
            txtISBN.BackColor = Color.Yellow
            dPrezzo.BackColor = Color.Yellow
        End If

    End Sub

    ''' <summary>
    ''' Runs after Load. In single-book mode Cassa is pre-checked, so the direct save also writes
    ''' cash rows; otherwise the input group is enabled with a default quantity of 1.
    ''' </summary>
    Private Sub FrmAddCarico_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Normal


        If _IIsbnEsterno.Trim.Length > 0 Then
            CkCassa.Checked = True
            iQta1.Focus()

        Else
            GrCarico.Enabled = True
            iQta1.Value = 1
            txtISBN.ReadOnly = False

            txtISBN.Focus()
        End If
    End Sub

    ' Evento salvataggio
    Private Sub TSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click


        ' DoEvents lets the progress control paint before the synchronous save blocks the UI
        ' thread.
        Timer_Avanzamento.Enabled = True
        CP_Caricamento.Visible = True
        Application.DoEvents()

        ' Copies the grid's quantities back through each grid row's bound front-end row, whose
        ' index in the front-end table matches the line in _DtCaricoMagazzino whatever the
        ' grid's sort order.
        For i = 0 To _DtCaricoMagazzino.Rows.Count - 1
            Dim j As Integer = _DtCaricoMagazzinoFrontEnd.Rows.IndexOf(CType(IGridCarico.Rows(i).DataBoundItem, DataRowView).Row)
            _DtCaricoMagazzino.Rows(j).Item("QTA_NUOVO") = IGridCarico.Rows(i).Cells("QTA_NUOVO").Value
            _DtCaricoMagazzino.Rows(j).Item("QTA_USATO") = IGridCarico.Rows(i).Cells("QTA_USATO").Value
            _DtCaricoMagazzino.Rows(j).Item("QTA_SAGGIO") = IGridCarico.Rows(i).Cells("QTA_SAGGIO").Value
        Next

        _DtCaricoMagazzino.AcceptChanges()
        _pErrore = ""
        _cMagazzino._InserisciMassivo(_DtCaricoMagazzino, _pErrore)
        ' A non-empty _pErrore means the insert failed. The form stays open with the grid intact
        ' and no cash rows are written.
        If _pErrore.Length > 0 Then
            Timer_Avanzamento.Enabled = False
            CP_Caricamento.Visible = False
            MessageBox.Show("Errore durante il salvataggio del carico" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Cash rows are written only after the load itself was saved.
        SalvaCassa()


        Timer_Avanzamento.Enabled = False
        CP_Caricamento.Visible = False
        Application.DoEvents()
        ' The queue is cleared before closing on every exit path: save, direct save and exit.
        _cStack.DeleteCoda()
        Me.Close()

    End Sub

    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        ' The warning appears only when Save is enabled and the grid has lines. In single-book
        ' mode Save stays disabled, so the form closes without asking.
        If CmdSalva.Enabled Then

            If IGridCarico.RowCount > 0 Then


                If MessageBox.Show("Attenzione !!! " & vbCrLf & _
                "Esistono dei carichi che non sono stati salvati" & vbCrLf & _
                "Chiudendo la maschera, i carichi presenti in griglia non saranno salvati." & vbCrLf & _
                "Continuare?", "Chiudi Carico Magazzino", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If

        _cStack.DeleteCoda()

        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Has an effect only after CaricaDataTableAutoComplete has bound the combo, because selection
    ''' matches the CODICE value member.
    ''' </summary>
    Private Sub SelectDefaulDistribuore()
        ComboDistributore.SelectedValue = _CodiceCampoDistributoreDefault

    End Sub


    ' carico Il combo Autocomplete per i soggetti
    Private Sub CaricaDataTableAutoComplete()
        ' The old source is detached before ValueMember and DisplayMember are set, so they are
        ' applied to the new table.
        ComboDistributore.DataSource = Nothing

        Dim iIDCode As String = ""
        Dim iDisplayMember As String = ""

        Dim autoCompleteCode As New AutoCompleteStringCollection()
        Dim _CDistributori As New dbutility.CalriRia.Database.Mapping.ANADIS0F
        Dim _ElencoDistributori As DataTable = _CDistributori.GetRecord_AsDataTable(_CDistributori, _pErrore, False)


        iIDCode = "CODICE"
        iDisplayMember = "DESCRI"

        ComboDistributore.ValueMember = iIDCode
        ComboDistributore.DisplayMember = iDisplayMember

        ' Suggestions come from the DESCRI texts only. The selected value still comes from the
        ' bound table's CODICE column.
        For Each row As DataRow In _ElencoDistributori.Rows
            autoCompleteCode.Add(CType(row(iDisplayMember), String))

        Next

        Me.ComboDistributore.DataSource = _ElencoDistributori

        Me.ComboDistributore.AutoCompleteMode = AutoCompleteMode.Suggest
        Me.ComboDistributore.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.ComboDistributore.AutoCompleteCustomSource = autoCompleteCode


    End Sub


    ''' <summary>
    ''' Clears the book and quantity inputs. The flag also clears the document number; every caller
    ''' here passes False, so the number carries over between lines.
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

        If iFlagSvuotaDoc Then
            INumerazione.Text = ""


        End If


    End Sub

    '  Aggancio La griglia
    Private Sub ConnettiDataGrid()
        ' Rebound after each change to the lines. Save is enabled only while at least one line
        ' exists.
        IGridCarico.DataSource = _DtCaricoMagazzinoFrontEnd
        If IGridCarico.RowCount > 0 Then
            CmdSalva.Enabled = True

        Else
            CmdSalva.Enabled = False

        End If

        Call LayOutCArico()
    End Sub

    'CancellaCarico
    Private Sub CancellaRigaCarico()
        ' Finds the first line whose ISBN equals the selected grid row's ISBN. It removes the same
        ' index from both tables, which keeps them aligned.
        For i = 0 To _DtCaricoMagazzino.Rows.Count - 1
            If _DtCaricoMagazzino.Rows(i).Item("ISBN") = IGridCarico.SelectedRows(0).Cells("ISBN").Value Then
                _DtCaricoMagazzino.Rows.RemoveAt(i)
                _DtCaricoMagazzinoFrontEnd.Rows.RemoveAt(i)
                Exit For


            End If
        Next
    End Sub

    'InserisciNuovoCarico
    Private Sub InserisciRigaCarico()
        ' Appends one line to each table from the current inputs. ControllaDati must run first so
        ' _cLibri holds the typed book.
        Dim row As DataRow
        row = _DtCaricoMagazzino.NewRow()
        row.Item("DataIns") = Now
        row.Item("NDOC") = INumerazione.Text
        row.Item("ISBN") = txtISBN.Text
        row.Item("FK_ANALIB") = _cLibri.CDPAR
        row.Item("QTA_NUOVO") = iQta1.Value
        row.Item("QTA_USATO") = iQta2.Value
        row.Item("QTA_SAGGIO") = iQta3.Value
        row.Item("PREZZO") = dPrezzo.Value
        row.Item("FKDISTRIB") = ComboDistributore.SelectedValue
        row.Item("idutente") = Utente.IdUtente

        ' Both branches write client 9999; only PROVENIENZA depends on the mode.
        If _IIsbnEsterno.Trim.Length = 0 Then
            row.Item("PROVENIENZA") = "MAGAZZINO"
            row.Item("FK_CODCLI") = 9999
        Else
            row.Item("PROVENIENZA") = "BANCO"
            row.Item("FK_CODCLI") = 9999
        End If


        ' Both DataIns and DataDocumento are taken from the clock when the line is added.
        row.Item("ANNO") = Now.Year
        row.Item("DataDocumento") = Now
        row.Item("TIPO_OPERAZIONE") = "CAR"

        _DtCaricoMagazzino.Rows.Add(row)

        Dim row2 As DataRow
        ' The display row carries title, author and publisher instead of DataDocumento,
        ' TIPO_OPERAZIONE and FK_CODCLI.
        row2 = _DtCaricoMagazzinoFrontEnd.NewRow()
        row2.Item("DataIns") = Now
        row2.Item("NDOC") = INumerazione.Text
        row2.Item("ISBN") = txtISBN.Text
        row2.Item("TITOLO") = TxtTitolo.Text
        row2.Item("AUTORE") = TxtAutore.Text
        row2.Item("EDITORE") = TxtEditore.Text
        row2.Item("FK_ANALIB") = _cLibri.CDPAR
        row2.Item("QTA_NUOVO") = iQta1.Value
        row2.Item("QTA_USATO") = iQta2.Value
        row2.Item("QTA_SAGGIO") = iQta3.Value
        row2.Item("PREZZO") = dPrezzo.Value
        row2.Item("FKDISTRIB") = ComboDistributore.SelectedValue
        row2.Item("idutente") = Utente.IdUtente

        If _IIsbnEsterno.Trim.Length = 0 Then
            row2.Item("PROVENIENZA") = "MAGAZZINO"
        Else
            row2.Item("PROVENIENZA") = "BANCO"
        End If

        row2.Item("ANNO") = Now.Year

        ' The Cassa choice is captured per line when it is added, so toggling CkCassa later leaves
        ' earlier lines unchanged.
        If CkCassa.Checked Then
            row2.Item("CASSA") = True
        Else
            row2.Item("CASSA") = False
        End If


        _DtCaricoMagazzinoFrontEnd.Rows.Add(row2)

    End Sub

    ' lay out griglia
    Private Sub LayOutCArico()

        ' Shows ISBN, title, author, publisher and the three quantities; only the quantities are
        ' editable. Every other column is hidden, and names are compared in upper case.
        For i = 0 To IGridCarico.ColumnCount - 1

            Select Case IGridCarico.Columns(i).Name.ToUpper


                Case "ISBN"

                    IGridCarico.Columns(i).HeaderText = "Isbn"
                    IGridCarico.Columns(i).Visible = True
                    IGridCarico.Columns(i).ReadOnly = True

                Case "TITOLO"
                    IGridCarico.Columns(i).HeaderText = "Titolo"
                    IGridCarico.Columns(i).Visible = True
                    IGridCarico.Columns(i).ReadOnly = True
                    IGridCarico.Columns(i).Width = 100

                Case "AUTORE"
                    IGridCarico.Columns(i).HeaderText = "Autore"
                    IGridCarico.Columns(i).Visible = True
                    IGridCarico.Columns(i).ReadOnly = True
                    IGridCarico.Columns(i).Width = 100

                Case "EDITORE"
                    IGridCarico.Columns(i).HeaderText = "Editore"
                    IGridCarico.Columns(i).Visible = True
                    IGridCarico.Columns(i).ReadOnly = True
                    IGridCarico.Columns(i).Width = 80

                Case "QTA_NUOVO"
                    IGridCarico.Columns(i).HeaderText = "Q.ta 1"
                    IGridCarico.Columns(i).Visible = True
                    IGridCarico.Columns(i).ReadOnly = False
                    IGridCarico.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


                Case "QTA_USATO"
                    IGridCarico.Columns(i).HeaderText = "Q.ta 2"
                    IGridCarico.Columns(i).Visible = True
                    IGridCarico.Columns(i).ReadOnly = False
                    IGridCarico.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


                Case "QTA_SAGGIO"
                    IGridCarico.Columns(i).HeaderText = "Q.ta 3"
                    IGridCarico.Columns(i).Visible = True
                    IGridCarico.Columns(i).ReadOnly = False
                    IGridCarico.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


                Case Else
                    IGridCarico.Columns(i).Visible = False

            End Select
        Next

    End Sub

    ''' <summary>
    ''' Checks run in order: ISBN present, at least one quantity, then the book lookup. As a side
    ''' effect, _cLibri is replaced with the looked-up book.
    ''' </summary>
    Private Function ControllaDati() As Boolean

        If txtISBN.Text.Trim.Length = 0 Then
            MessageBox.Show("il codice isbn è un dato necessario", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtISBN.Focus()
            Return False
        End If


        ' For example, quantities 0/0/0 are rejected, while 0/1/0 passes.
        If iQta1.Value = 0 AndAlso iQta2.Value = 0 AndAlso iQta3.Value = 0 Then
            MessageBox.Show("E' necessario inserire almeno una quantita ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            iQta1.Focus()
            Return False
        End If


        _cLibri = New dbutility.CalriRia.Database.Mapping.ANLIB0F(txtISBN.Text)
        ' A negative CDPAR means no book has that ISBN.
        If _cLibri.CDPAR < 0 Then
            MessageBox.Show("Il Codice ISBN inserito non è valido ", "Attenzione ", MessageBoxButtons.OK)
            txtISBN.Focus()
            Return False
        End If



        Return True

    End Function

    ''' <summary>
    ''' Searches the cached book table, not the database. Quotes are doubled for the filter, so 12'3
    ''' becomes CODISBN ='12''3'. A match enables the load and book-card buttons and resets the
    ''' quantities to 1/0/0.
    ''' </summary>
    Private Sub CercaLibro()
        _DvLibri = _DtLibri.DefaultView
        _DvLibri.RowFilter = "CODISBN ='" + txtISBN.Text.Trim.Replace("'", "''") + "'"
        If _DvLibri.Count = 0 Then
            MessageBox.Show("Codice Isbn non presente in archivio", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            CmdCarico.Enabled = True
            CmdSchedaLibro.Enabled = True
            TxtTitolo.Text = _DvLibri(0).Item("Titolo")
            ' ToString turns a null author into empty text.
            TxtAutore.Text = _DvLibri(0).Item("Autore").ToString
            Dim _AnEdi As New dbutility.CalriRia.Database.Mapping.ANEDI0F(CInt(_DvLibri(0).Item("Coded")))
            TxtEditore.Text = _AnEdi.EDITORE

            ' If Euro cannot be assigned to the price control, the price falls back to 0.
            Try
                dPrezzo.Value = _DvLibri(0).Item("Euro")
            Catch ex As Exception
                dPrezzo.Value = 0
            End Try


            iQta1.Value = 1
            iQta2.Value = 0
            iQta3.Value = 0
            iQta1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' For each front-end line flagged Cassa, adds one cash row per kind with a positive quantity.
    ''' Quantity and total are negated and the line's single price is used for all kinds. For
    ''' example, QTA_NUOVO 2, QTA_USATO 1 and PREZZO 10 give two rows: -2/-20 "CARICO TIPO 1" and
    ''' -1/-10 "CARICO TIPO 2".
    ''' </summary>
    Private Sub SalvaCassa()
        Dim i As Integer = 0


        ' Reads the grid-bound table, which already holds any quantities edited in the grid.
        For i = 0 To _DtCaricoMagazzinoFrontEnd.Rows.Count - 1
            If _DtCaricoMagazzinoFrontEnd.Rows(i).Item("Cassa") = True Then

                If _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO") > 0 Then
                    Dim row As DataRow
                    row = _DtCassaGiornaliera.NewRow()
                    row.Item("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("NDOC")
                    row.Item("TipoOperazione") = "CARICO" 'uscita Banco
                    row.Item("DataCassa") = Now

                    row.Item("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO")
                    row.Item("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO")
                    row.Item("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO") * row.Item("pzzounitario"))

                    row.Item("Descrizione") = "CARICO TIPO 1"
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        row.Item("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        row.Item("DettaglioDescrizione") = "Carico dal Banco"
                    End If

                    row.Item("TipoPagamento") = "CONTANTI"
                    row.Item("Anno") = Now.Year
                    row.Item("IdUser") = Utente.IdUtente
                    _DtCassaGiornaliera.Rows.Add(row)

                End If

                If _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO") > 0 Then
                    Dim row As DataRow
                    row = _DtCassaGiornaliera.NewRow()
                    row.Item("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("NDOC")
                    row.Item("TipoOperazione") = "CARICO" 'uscita Banco
                    row.Item("DataCassa") = Now

                    row.Item("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO")
                    row.Item("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO")
                    row.Item("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO") * _DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO"))
                    row.Item("Descrizione") = "CARICO TIPO 2"
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        row.Item("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        row.Item("DettaglioDescrizione") = "Carico dal Banco"
                    End If
                    row.Item("TipoPagamento") = "CONTANTI"
                    row.Item("Anno") = Now.Year
                    row.Item("IdUser") = Utente.IdUtente

                    _DtCassaGiornaliera.Rows.Add(row)
                End If

                If _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO") > 0 Then
                    Dim row As DataRow
                    row = _DtCassaGiornaliera.NewRow()
                    row.Item("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("NDOC")
                    row.Item("TipoOperazione") = "CARICO" 'uscita Banco
                    row.Item("DataCassa") = Now

                    row.Item("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO")
                    row.Item("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO")
                    row.Item("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO") * _DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO"))
                    row.Item("Descrizione") = "CARICO TIPO 3"
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        row.Item("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        row.Item("DettaglioDescrizione") = "Carico dal Banco"
                    End If
                    row.Item("TipoPagamento") = "CONTANTI"
                    row.Item("Anno") = Now.Year
                    row.Item("IdUser") = Utente.IdUtente

                    _DtCassaGiornaliera.Rows.Add(row)
                End If

            End If


        Next

        ' Nothing is inserted when no line produced a cash row.
        If Not _DtCassaGiornaliera Is Nothing Then
            If _DtCassaGiornaliera.Rows.Count > 0 Then
                _CCassaGiornaliera._InserisciMassivo(_DtCassaGiornaliera, _pErrore)
            End If
        End If


    End Sub
    ''' <summary>
    ''' The bar advances 20 per tick and resets on reaching 100, so it cycles through 20, 40, 60,
    ''' 80, then 0.
    ''' </summary>
    Private Sub Timer_Avanzamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick

        CP_Caricamento.Value += 20
        If CP_Caricamento.Value = 100 Then
            CP_Caricamento.Value = 0

        End If
        Application.DoEvents()

    End Sub

    Private Sub CkCassa_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkCassa.CheckedChanged
        If CkCassa.Checked Then
            CkCassa.TextColor = Color.Navy
        Else
            CkCassa.TextColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Enter runs the lookup; the quantity handlers below chain Enter from iQta1 through iQta3 to
    ''' CmdCarico.
    ''' </summary>
    Private Sub txtISBN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtISBN.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            Call CercaLibro()
        End If
    End Sub

    Private Sub iQta1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta1.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            iQta2.Focus()
        End If
    End Sub

    Private Sub iQta2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta2.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            iQta3.Focus()
        End If
    End Sub

    Private Sub iQta3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta3.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            CmdCarico.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Validates the input and either merges it into the existing line for the same book or appends
    ''' a new line. It then saves at once in single-book mode or refreshes the grid otherwise.
    ''' </summary>
    Private Sub CmdCarico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCarico.Click

        Dim i As Integer = 0


        If Not ControllaDati() Then Exit Sub


        If _DtCaricoMagazzino Is Nothing AndAlso _DtCaricoMagazzino.Rows.Count = 0 Then
            Call InserisciRigaCarico()

        Else
            Dim result() As DataRow
            result = _DtCaricoMagazzino.Select("FK_ANALIB=" & _cLibri.CDPAR)
            If result.Length > 0 Then

                For i = 0 To _DtCaricoMagazzino.Rows.Count

                    ' The comparison is done on text, so the numeric key and CDPAR match
                    ' regardless of their types.
                    If _DtCaricoMagazzino.Rows(i).Item("FK_ANALIB").ToString = _cLibri.CDPAR.ToString.Trim Then

                        _DtCaricoMagazzino.Rows(i).Item("QTA_NUOVO") = _DtCaricoMagazzino.Rows(i).Item("QTA_NUOVO") + iQta1.Value
                        _DtCaricoMagazzino.Rows(i).Item("QTA_USATO") = _DtCaricoMagazzino.Rows(i).Item("QTA_USATO") + iQta2.Value
                        _DtCaricoMagazzino.Rows(i).Item("QTA_SAGGIO") = _DtCaricoMagazzino.Rows(i).Item("QTA_SAGGIO") + iQta3.Value
                        _DtCaricoMagazzino.AcceptChanges()

                        ' The same index addresses the display row, relying on the two tables
                        ' being kept parallel.
                        _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO") + iQta1.Value
                        _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO") + iQta2.Value
                        _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO") = _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO") + iQta3.Value
                        _DtCaricoMagazzinoFrontEnd.AcceptChanges()

                        Exit For

                    End If

                Next

            Else
                Call InserisciRigaCarico()


            End If

        End If

        ' The direct-save path for single-book mode. It does the same insert and cash step as
        ' TSalva_Click without the progress bar; on error the form stays open.
        If _IIsbnEsterno.Trim.Length > 0 Then
            _pErrore = ""
            _cMagazzino._InserisciMassivo(_DtCaricoMagazzino, _pErrore)
            If _pErrore.Length > 0 Then
                MessageBox.Show("Errore durante il salvataggio del carico" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            SalvaCassa()

            _cStack.DeleteCoda()
            Me.Close()
            Me.Dispose()
        Else
            ' In multi-line mode the grid is rebound and the inputs are cleared, while the
            ' document number is kept.
            ConnettiDataGrid()
            Call Svuotacampi(False)
            txtISBN.Focus()
        End If


    End Sub

    Private Sub CmdCancellaRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancellaRiga.Click
        If IGridCarico.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare Una Riga da cancellare", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Answering No only clears the inputs; the line stays.
            If MessageBox.Show("Sicuro di voler Cancellare il Carico del Libro " & IGridCarico.SelectedRows(0).Cells("TITOLO").Value.ToString & "?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Call Svuotacampi(False)
                txtISBN.Focus()
            Else

                Call CancellaRigaCarico()
                ConnettiDataGrid()
                ' Delete is disabled once no lines remain; any later grid selection enables it
                ' again.
                If _DtCaricoMagazzino.Rows.Count = 0 Then
                    CmdCancellaRiga.Enabled = False
                End If

                Call Svuotacampi(False)
                txtISBN.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Acts only when the edited cell and its column are double-input types, which covers the
    ''' quantity columns. The edited row's three quantities are copied into the line with the same
    ''' ISBN in both tables.
    ''' </summary>
    Private Sub IGridCarico_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles IGridCarico.CellEndEdit
        Dim _DCell As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell
        _DCell = TryCast(IGridCarico.CurrentCell, DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell)
        If _DCell Is Nothing Then
        Else


            Dim _DCol As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn
            _DCol = TryCast(IGridCarico.Columns(e.ColumnIndex),
               DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn)
            If _DCol Is Nothing Then
            Else

                ' ISBN identifies the line. CmdCarico merges repeat entries of a book, so normally
                ' only one line carries it.
                Dim ISBN As String = IGridCarico.CurrentRow.Cells("ISBN").Value
                Dim i As Integer
                For i = 0 To _DtCaricoMagazzino.Rows.Count
                    If _DtCaricoMagazzino.Rows(i).Item("ISBN").ToString = ISBN Then


                        _DtCaricoMagazzino.Rows(i).Item("QTA_NUOVO") = IGridCarico.CurrentRow.Cells("QTA_NUOVO").Value
                        _DtCaricoMagazzino.Rows(i).Item("QTA_USATO") = IGridCarico.CurrentRow.Cells("QTA_USATO").Value
                        _DtCaricoMagazzino.Rows(i).Item("QTA_SAGGIO") = IGridCarico.CurrentRow.Cells("QTA_SAGGIO").Value
                        _DtCaricoMagazzino.AcceptChanges()

                        _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO") = IGridCarico.CurrentRow.Cells("QTA_NUOVO").Value
                        _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO") = IGridCarico.CurrentRow.Cells("QTA_USATO").Value
                        _DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO") = IGridCarico.CurrentRow.Cells("QTA_SAGGIO").Value
                        _DtCaricoMagazzinoFrontEnd.AcceptChanges()
                        Exit For


                    End If

                Next


            End If

        End If
    End Sub

    Private Sub CmdSchedaLibro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSchedaLibro.Click

        ' The book is looked up by the typed ISBN, not by the selected grid row.
        Dim _cLibro As New dbutility.CalriRia.Database.Mapping.ANLIB0F(txtISBN.Text.Trim)

        If _cLibro.CDPAR < 0 Then

            MessageBox.Show("Attenzione " & vbCrLf & _
                            "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' In single-book mode the queued forms are hidden and FrmSchedaLibro is pushed onto
        ' _cStack before the modal card opens.
        If _IIsbnEsterno.Trim.Length > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmSchedaLibro")

        End If


        Dim nuovaScheda As New FrmSchedaLibro(_cLibro.CDPAR)
        nuovaScheda.ShowDialog()


    End Sub

    Private Sub IGridCarico_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridCarico.SelectionChanged
        CmdCancellaRiga.Enabled = True


    End Sub
End Class
