' Records books returned by a customer as a stock load, then prints the return and can book the
' matching cash outflow. The user looks up a book by ISBN in an in-memory copy of the book
' archive, picks a customer and enters three quantities. Each confirmed entry goes into two
' parallel tables: a stored table sent to the database and a display table, bound to the grid,
' with title, author, publisher and a cash flag. Both tables are filled, merged and trimmed at the
' same row index, so the i-th row of one always describes the i-th row of the other. Given an
' external ISBN, the form handles a single book and saves as soon as the load button is pressed.
Imports dbutility.CalriRia.Database.Mapping
Public Class FrmAddCaricoReso
    Private _InLoading As Boolean = True
    Private StatoForm As String
    ''' <summary>
    ''' Book record reused across steps. ControllaDati replaces it with the record for the typed
    ''' ISBN, and its CDPAR and CODED then feed FK_ANALIB, the distributor lookup and the merge key
    ''' in CmdCarico_Click.
    ''' </summary>
    Private _cLibri As New ANLIB0F
    ''' <summary>
    ''' Source of the stored and display schemas, the next document number and the bulk insert of
    ''' the finished load.
    ''' </summary>
    Private _cMagazzino As New TBL_CARICO
    Private _CCassaGiornaliera As New TBL_CASSAGIORNALIERA
    ''' <summary>
    ''' Whole book archive loaded once in the constructor, so CercaLibro filters it in memory
    ''' instead of querying for every entered row.
    ''' </summary>
    Private _DtLibri As New DataTable("libri")
    Private _DvLibri As DataView
    ''' <summary>
    ''' Rows in this table are what the bulk insert and the print form receive; it carries
    ''' FK_CODCLI, TIPO_OPERAZIONE and DataDocumento, which the display table does not get.
    ''' </summary>
    Private _DtCaricoMagazzino As New DataTable("Carico")
    ''' <summary>
    ''' Display copy of the stored table, with TITOLO, AUTORE, EDITORE and the added Cassa column;
    ''' the grid is bound to it, so quantities typed in the grid land here first.
    ''' </summary>
    Private _DtCaricoMagazzinoFrontEnd As New DataTable("CaricoFrontEnd")
    Private _DtMagazzinoView As New DataTable("Magazzino")
    ''' <summary>
    ''' Filled by SalvaCassa with one cash row per quantity type and written in bulk at the end.
    ''' </summary>
    Private _DtCassaGiornaliera As New DataTable("Cassa")

    Private _DwAutcompletamentoClienti As New DataView
    Private _DtClienti As DataTable
    ''' <summary>
    ''' A non-empty value (after Trim) switches the form into single-book mode: fixed ISBN and
    ''' price, immediate save on load, "Carico dal Banco" in cash rows.
    ''' </summary>
    Private _IIsbnEsterno As String = ""
    ''' <summary>
    ''' -1 means no customer chosen; ControllaDati refuses any entry while this is negative, and it
    ''' is set only by the lookup dialog or a single autocomplete match.
    ''' </summary>
    Private _idCliente As Integer = -1
    ''' <summary>
    ''' Written to PROVENIENZA on each row; in single-book mode an empty value becomes "BANCO".
    ''' </summary>
    Private _TipoProvenienza As String = ""

    ''' <summary>
    ''' Constructor for the normal multi-row mode: loads books, schemas and customers, then makes
    ''' sure customer 9999 exists.
    ''' </summary>
    Public Sub New(ByVal iTipoProvenienza As String)


        InitializeComponent()

        ' Collects error text from the data calls that follow.
        _pErrore = ""

        ' legge tutti le righe di libri in archivio ed inserisce in memoria per togliere quesry  al database ad ogni riga inserita
        _DtLibri = _cLibri.GetRecord_AsDataTable(_cLibri, _pErrore, False)
        _DvLibri = _DtLibri.DefaultView

        ' carica la tabella di inserimento in memoria per poterla poi accodare verso il basso
        _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
        ' The display schema must exist before the Cassa column is added below, since the column
        ' is appended to it.
        _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
        _CCassaGiornaliera._GetSchema(_DtCassaGiornaliera, _pErrore)
        _TipoProvenienza = iTipoProvenienza
        _IIsbnEsterno = ""
        ' Per-row cash flag copied from CkCassa at insertion time, so rows entered with and
        ' without the box checked keep their own choice when SalvaCassa runs.
        Me._DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", GetType(System.Boolean))
        ' carica la tabella dei clienti e prepara il widget autosuggestivo
        CaricaDataTableAutoClienti()
        ' A negative CODCLI after loading is taken as "not found", the same test used for books in
        ' ControllaDati; the record is then filled from the company configuration and inserted.
        Dim cCliente As New ANACLI0F(9999)
        If cCliente.CODCLI < 0 Then
            cCliente.CODCLI = 9999
            cCliente.TIPO = Strutture.TCliente.Cliente
            cCliente.NOME = InfoAzienda._cAppConfig.RagSoc
            ' Trim on a Nothing TelUff1 would throw; the empty Catch lets the customer be created
            ' without an office phone.
            Try
                cCliente.TEL = InfoAzienda._cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try

            cCliente.TEL2 = ""
            cCliente.Fax = InfoAzienda._cAppConfig.TelFax.Trim
            cCliente._Inserisci(cCliente, _pErrore)
        End If
        ' Reloaded after the possible insert so the newly created customer appears in the
        ' autocomplete list.
        CaricaDataTableAutoClienti()

    End Sub
    ''' <summary>
    ''' Constructor for single-book mode; unlike the other constructor it does not check customer
    ''' 9999.
    ''' </summary>
    Public Sub New(ByVal iISBN As String, ByVal iTipoProvenienza As String)

        InitializeComponent()

        _pErrore = ""
        _cLibri.CODISBN = iISBN
        ' legge tutti le righe di libri in archivio ed inserisce in memoria per togliere quesry  al database ad ogni riga inserita
        _DtLibri = _cLibri.GetRecord_AsDataTable(_cLibri, _pErrore, False)
        _DvLibri = _DtLibri.DefaultView
        ' carica la tabella di inserimento in memoria per poterla poi accodare verso il basso
        _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
        _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
        _CCassaGiornaliera._GetSchema(_DtCassaGiornaliera, _pErrore)

        Me._DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", GetType(System.Boolean))
        _IIsbnEsterno = iISBN
        _TipoProvenienza = iTipoProvenienza
        ' Fixed border and no control box leave the buttons as the only way out, so the stack
        ' cleanup in the button handlers always runs.
        If Me._IIsbnEsterno.Trim.Length > 0 Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            Me.ControlBox = False
        End If
        CaricaDataTableAutoClienti()
    End Sub
    ''' <summary>
    ''' Sets today's date and the next document number; in single-book mode it fills and looks up
    ''' the ISBN, then locks ISBN and price and disables Save because CmdCarico saves by itself.
    ''' </summary>
    Private Sub FrmAddCaricoReso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.DDataDoc.Value = Now
        Me.INumerazione.Value = _cMagazzino._getMaxNumeroDocumento()
        If Me._IIsbnEsterno.Trim.Length > 0 Then
            StatoForm = "INSERIMENTO"
            CaricaDataTableAutoClienti()
            Me.txtISBN.Text = Me._IIsbnEsterno
            CercaLibro()
            Me.CmdSalva.Enabled = False
            ' CercaLibro has just defaulted this quantity to 1; resetting to 0 makes the user type
            ' the returned quantity.
            iQta1.Value = 0
            Me.iQta1.Focus()
            Me.txtISBN.ReadOnly = True
            Me.dPrezzo.Enabled = False
            Me.txtISBN.BackColor = Color.Yellow
            Me.dPrezzo.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' Single-book mode starts with the cash box checked so the return also books a cash row;
    ''' normal mode enables the entry group and defaults the first quantity to 1.
    ''' </summary>
    Private Sub FrmAddCaricoReso_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Normal

        If Me._IIsbnEsterno.Trim.Length > 0 Then
            Me.CkCassa.Checked = True
            Me.iQta1.Focus()

        Else
            Me.GrCarico.Enabled = True
            Me.iQta1.Value = 1
            Me.txtISBN.ReadOnly = False
            Me.txtISBN.Focus()
        End If


    End Sub

#Region "BOTTONIERA "


    ''' <summary>
    ''' Saves the whole load: shows the spinning progress bar, copies grid quantities into the
    ''' stored table, inserts it in bulk, prints, writes the cash rows and closes.
    ''' </summary>
    Private Sub TSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        Timer_Avanzamento.Enabled = True
        Me.CP_Caricamento.Visible = True
        ' Lets the progress bar paint before the blocking save starts.
        Application.DoEvents()
        ' Copies the quantities edited in the grid back into the stored table. Each grid row is
        ' matched to its front-end row, whose position pairs with the stored row.
        For i = 0 To Me._DtCaricoMagazzino.Rows.Count - 1
            Dim j As Integer = Me._DtCaricoMagazzinoFrontEnd.Rows.IndexOf(CType(Me.IGridCarico.Rows(i).DataBoundItem, DataRowView).Row)
            Me._DtCaricoMagazzino.Rows(j).Item("QTA_NUOVO") = Me.IGridCarico.Rows(i).Cells("QTA_NUOVO").Value
            Me._DtCaricoMagazzino.Rows(j).Item("QTA_USATO") = Me.IGridCarico.Rows(i).Cells("QTA_USATO").Value
            Me._DtCaricoMagazzino.Rows(j).Item("QTA_SAGGIO") = Me.IGridCarico.Rows(i).Cells("QTA_SAGGIO").Value
        Next
        Me._DtCaricoMagazzino.AcceptChanges()
        _pErrore = ""
        _cMagazzino._InserisciMassivo(Me._DtCaricoMagazzino, _pErrore)
        ' On error the form stays open with the grid intact, so nothing entered is lost and the
        ' user can retry.
        If _pErrore.Length > 0 Then
            Timer_Avanzamento.Enabled = False
            Me.CP_Caricamento.Visible = False
            MessageBox.Show("Errore durante il salvataggio del reso" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The print form receives the stored table and a title built from the current document
        ' number.
        Dim FStampa As FrmStampeOrdini = New FrmStampeOrdini("RESODACLIENTE", Me._DtCaricoMagazzino, -1, "", -1, "Stampa Reso (DA CLIENTE) N° " & Me.INumerazione.Value.ToString, False, False)
        FStampa.ShowDialog()

        ' Runs after the print dialog closes; it reads the display table, whose quantities already
        ' hold the grid edits.
        SalvaCassa()
        Timer_Avanzamento.Enabled = False
        Me.CP_Caricamento.Visible = False
        Application.DoEvents()
        ' Clears the form queue before closing, as every exit path in this form does.
        _cStack.DeleteCoda()
        Me.Close()


    End Sub

    ''' <summary>
    ''' Asks for confirmation only when Save is enabled and the grid has rows; in single-book mode
    ''' Save stays disabled, so no prompt appears.
    ''' </summary>
    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        If Me.CmdSalva.Enabled Then
            If Me.IGridCarico.RowCount > 0 Then
                If MessageBox.Show("Attenzione !!! " & vbCrLf & "Esistono dei carichi che non sono stati salvati" & vbCrLf & "Chiudendo la maschera, i carichi presenti in griglia non saranno salvati." & vbCrLf & "Continuare?", "Chiudi Carico Magazzino", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If

            End If
        End If
        _cStack.DeleteCoda()
        Me.Close()
        ' Dispose follows Close so the form's resources are released even when it was not shown
        ' modally.
        Me.Dispose()
    End Sub
#End Region
#Region "Caricamento Clienti"

    ''' <summary>
    ''' Re-reads all customers from the database, keeps the table for LostFocus filtering and
    ''' rebuilds the autocomplete list from the Nome column; each call replaces the previous list.
    ''' </summary>
    Private Sub CaricaDataTableAutoClienti()
        Dim oSourceCliente As New System.Windows.Forms.AutoCompleteStringCollection
        Dim cCliente As New ANACLI0F
        _DtClienti = cCliente.GetRecord_AsDataTable(cCliente, _pErrore, False)
        _DwAutcompletamentoClienti = _DtClienti.DefaultView
        For Each cRow As DataRow In _DtClienti.Rows
            oSourceCliente.Add(cRow.Item("Nome").ToString)
        Next
        Me.txtCliente.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.txtCliente.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.txtCliente.AutoCompleteCustomSource = oSourceCliente
    End Sub

#End Region

    ''' <summary>
    ''' Resets the entry fields after a row is added or a deletion is answered; the document number
    ''' is cleared only when the flag is True, and every call here passes False so the number
    ''' survives across rows.
    ''' </summary>
    Private Sub Svuotacampi(ByVal iFlagSvuotaDoc As Boolean)
        Me.txtISBN.Text = ""
        Me.iQta1.Value = 0
        Me.iQta2.Value = 0
        Me.iQta3.Value = 0
        Me.dPrezzo.Value = 0
        Me.TxtAutore.Text = ""

        Me.TxtEditore.Text = ""
        Me.TxtTitolo.Text = ""
        If iFlagSvuotaDoc Then
            Me.INumerazione.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Binds the grid to the display table, enables Save only when at least one row exists and
    ''' reapplies the column layout.
    ''' </summary>
    Private Sub ConnettiDataGrid()
        Me.IGridCarico.DataSource = Me._DtCaricoMagazzinoFrontEnd

        If IGridCarico.RowCount > 0 Then
            Me.CmdSalva.Enabled = True
        Else
            Me.CmdSalva.Enabled = False
        End If
        LayOutCArico()

    End Sub
    ''' <summary>
    ''' Removes the first stored row whose ISBN matches the selected grid row, and the display row
    ''' at the same index; callers must ensure a row is selected.
    ''' </summary>
    Private Sub CancellaRigaCarico()
        For i = 0 To Me._DtCaricoMagazzino.Rows.Count - 1
            If _DtCaricoMagazzino.Rows(i).Item("ISBN") = Me.IGridCarico.SelectedRows(0).Cells("ISBN").Value Then
                Me._DtCaricoMagazzino.Rows.RemoveAt(i)
                Me._DtCaricoMagazzinoFrontEnd.Rows.RemoveAt(i)
                ' Stopping here is required, because removing a row shifts the indexes the loop is
                ' still walking.
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Builds one stored row and one display row from the current fields; ControllaDati must have
    ''' run first so that _cLibri matches the typed ISBN and _idCliente is set.
    ''' </summary>
    Private Sub InserisciRigaCarico()
        ' se non esiste la riga del libro allora una nuova 
        Dim NewRow As DataRow = Me._DtCaricoMagazzino.NewRow

        NewRow.Item("DataIns") = Now
        ' The document number comes from the control's text, so every row of one load shares the
        ' same NDOC.
        NewRow.Item("NDOC") = Me.INumerazione.Text
        NewRow.Item("ISBN") = Me.txtISBN.Text
        NewRow.Item("FK_ANALIB") = Me._cLibri.CDPAR
        NewRow.Item("QTA_NUOVO") = Me.iQta1.Value
        NewRow.Item("QTA_USATO") = Me.iQta2.Value
        NewRow.Item("QTA_SAGGIO") = Me.iQta3.Value
        NewRow.Item("PREZZO") = Me.dPrezzo.Value
        ' The distributor is taken from the publisher record of the book, while the display row
        ' just gets -1.
        Dim Cedi As New ANEDI0F(_cLibri.CODED)
        NewRow.Item("FKDISTRIB") = Cedi.DISTRIB
        NewRow.Item("idutente") = Utente.IdUtente
        NewRow.Item("FK_CODCLI") = _idCliente
        NewRow.Item("ANNO") = Now.Year
        NewRow.Item("DataDocumento") = Now
        NewRow.Item("TIPO_OPERAZIONE") = "CAR"
        ' Provenance rule: in normal mode _TipoProvenienza is used as is, even if empty; in
        ' single-book mode an empty value becomes "BANCO", otherwise the given value is kept.
        If Me._IIsbnEsterno.Trim.Length = 0 Then
            NewRow.Item("PROVENIENZA") = Me._TipoProvenienza
        Else
            If Me._TipoProvenienza.Trim.Length = 0 Then
                NewRow.Item("PROVENIENZA") = "BANCO"
            Else
                NewRow.Item("PROVENIENZA") = _TipoProvenienza
            End If


        End If
        ' The stored and display rows are added in the same call and order, which keeps the two
        ' tables aligned by index.
        Me._DtCaricoMagazzino.Rows.Add(NewRow)

        Dim NewRowFrontEnd As DataRow = Me._DtCaricoMagazzinoFrontEnd.NewRow
        NewRowFrontEnd.Item("DataIns") = Now
        NewRowFrontEnd.Item("NDOC") = Me.INumerazione.Text
        NewRowFrontEnd.Item("ISBN") = Me.txtISBN.Text
        NewRowFrontEnd.Item("TITOLO") = Me.TxtTitolo.Text
        NewRowFrontEnd.Item("AUTORE") = Me.TxtAutore.Text
        NewRowFrontEnd.Item("EDITORE") = Me.TxtEditore.Text
        NewRowFrontEnd.Item("FK_ANALIB") = Me._cLibri.CDPAR
        NewRowFrontEnd.Item("QTA_NUOVO") = Me.iQta1.Value
        NewRowFrontEnd.Item("QTA_USATO") = Me.iQta2.Value
        NewRowFrontEnd.Item("QTA_SAGGIO") = Me.iQta3.Value
        NewRowFrontEnd.Item("PREZZO") = Me.dPrezzo.Value
        NewRowFrontEnd.Item("FKDISTRIB") = -1
        NewRowFrontEnd.Item("idutente") = Utente.IdUtente
        If Me._IIsbnEsterno.Trim.Length = 0 Then
            NewRowFrontEnd.Item("PROVENIENZA") = Me._TipoProvenienza
        Else
            If _TipoProvenienza.Trim.Length = 0 Then
                NewRowFrontEnd.Item("PROVENIENZA") = "BANCO"
            Else
                NewRowFrontEnd.Item("PROVENIENZA") = _TipoProvenienza
            End If
        End If
        NewRowFrontEnd.Item("ANNO") = Now.Year
        If CkCassa.Checked Then
            NewRowFrontEnd.Item("CASSA") = True
        Else
            NewRowFrontEnd.Item("CASSA") = False
        End If
        Me._DtCaricoMagazzinoFrontEnd.Rows.Add(NewRowFrontEnd)
    End Sub
    ''' <summary>
    ''' Shows ISBN, title, author and publisher read-only and the three quantity columns editable as
    ''' "Q.ta 1", "Q.ta 2" and "Q.ta 3"; every other column is hidden.
    ''' </summary>
    Private Sub LayOutCArico()
        For i = 0 To Me.IGridCarico.ColumnCount - 1
            ' valorizza le colonne necessarie 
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
    ''' Validates in order: ISBN present, at least one quantity, book in the archive, customer
    ''' chosen; it stops at the first failure and focuses the offending field.
    ''' </summary>
    Private Function ControllaDati() As Boolean
        ' controllacodice ISBN
        If txtISBN.Text.Trim.Length() = 0 Then
            MessageBox.Show("il codice isbn è un dato necessario", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtISBN.Focus()
            Return False
        End If
        ' controllo quantita
        If iQta1.Value = 0 And iQta2.Value = 0 And iQta3.Value = 0 Then
            MessageBox.Show("E' necessario inserire almeno una quantita ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.iQta1.Focus()
            Return False
        End If

        ' controllo che l'articolo sia in anagrafica 
        _cLibri = New ANLIB0F(Me.txtISBN.Text)
        If _cLibri.CDPAR < 0 Then
            MessageBox.Show("Il Codice ISBN inserito non è valido ", "Attenzione ", MessageBoxButtons.OK)
            Me.txtISBN.Focus()
            Return False
        End If
        If _idCliente < 0 Then
            MessageBox.Show("E' necessario Indicare il Cliente." & vbCrLf & "Per validare il cliente Cliccare sulla lente A destra della casella di Testo", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtCliente.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Looks up the typed ISBN in the in-memory archive, fills title, author, publisher and price,
    ''' and defaults the quantities to 1/0/0; on no match it only shows a message.
    ''' </summary>
    Private Sub CercaLibro()
        _DvLibri = _DtLibri.DefaultView
        ' Single quotes are doubled so an ISBN containing an apostrophe still forms a valid filter
        ' expression.
        _DvLibri.RowFilter = "CODISBN ='" & Me.txtISBN.Text.Trim.Replace("'", "''") & "'"
        If _DvLibri.Count = 0 Then
            MessageBox.Show("Codice Isbn non presente in archivio", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Me.CmdCarico.Enabled = True
            Me.CmdSchedaLibro.Enabled = True
            Me.TxtTitolo.Text = _DvLibri.Item(0).Item("Titolo")
            Me.TxtAutore.Text = _DvLibri.Item(0).Item("Autore").ToString
            Dim Cedi As New ANEDI0F(_DvLibri.Item(0).Item("Coded"))
            Me.TxtEditore.Text = Cedi.EDITORE
            ' The price falls back to 0 when the Euro value cannot be assigned to the control,
            ' e.g. when it is empty in the archive.
            Try
                dPrezzo.Value = _DvLibri.Item(0).Item("Euro")
            Catch ex As Exception
                dPrezzo.Value = 0
            End Try

            iQta1.Value = 1
            iQta2.Value = 0
            iQta3.Value = 0
            Me.iQta1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' For each display row flagged Cassa, writes one cash row per quantity type above zero, with
    ''' negative quantity and total; e.g. QTA_NUOVO 2 and QTA_USATO 1 at PREZZO 12.50 give "CARICO
    ''' TIPO 1" with Qta -2 and Tot -25.00, and "CARICO TIPO 2" with Qta -1 and Tot -12.50.
    ''' </summary>
    Private Sub SalvaCassa()
        Dim i As Integer = 0
        For i = 0 To Me._DtCaricoMagazzinoFrontEnd.Rows.Count - 1
            If Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("Cassa") = True Then
                If Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO") > 0 Then
                    Dim NewRow As Data.DataRow = Me._DtCassaGiornaliera.NewRow
                    NewRow.Item("IdRiferimento") = Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("NDOC")
                    NewRow.Item("TipoOperazione") = "CARICO"
                    NewRow.Item("DataCassa") = Now
                    'importo!!!! - perche ho caricato una quantita che quindi co costituito debiti
                    NewRow.Item("Qta") = -Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO")
                    NewRow.Item("pzzounitario") = Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO")
                    NewRow.Item("Tot") = -(Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_NUOVO") * NewRow.Item("pzzounitario"))
                    NewRow.Item("Descrizione") = "CARICO TIPO 1"
                    ' The detail text tells the two modes apart: normal loads read "Carico
                    ' Magazzino", single-book loads read "Carico dal Banco".
                    If Me._IIsbnEsterno.Trim.Length = 0 Then
                        NewRow.Item("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        NewRow.Item("DettaglioDescrizione") = "Carico dal Banco"
                    End If
                    NewRow.Item("TipoPagamento") = "CONTANTI"
                    NewRow.Item("Anno") = Now.Year
                    NewRow.Item("IdUser") = Utente.IdUtente
                    Me._DtCassaGiornaliera.Rows.Add(NewRow)
                End If

                If Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO") > 0 Then
                    Dim NewRow As Data.DataRow = Me._DtCassaGiornaliera.NewRow
                    NewRow.Item("IdRiferimento") = Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("NDOC")
                    NewRow.Item("TipoOperazione") = "CARICO"
                    NewRow.Item("DataCassa") = Now
                    'importo!!!! - perche ho caricato una quantita che quindi co costituito debiti
                    NewRow.Item("Qta") = -Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO")
                    NewRow.Item("pzzounitario") = Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO")
                    NewRow.Item("Tot") = -(Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_USATO") * Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO"))
                    NewRow.Item("Descrizione") = "CARICO TIPO 2"
                    If Me._IIsbnEsterno.Trim.Length = 0 Then
                        NewRow.Item("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        NewRow.Item("DettaglioDescrizione") = "Carico dal Banco"
                    End If

                    NewRow.Item("TipoPagamento") = "CONTANTI"
                    NewRow.Item("Anno") = Now.Year
                    NewRow.Item("IdUser") = Utente.IdUtente

                    Me._DtCassaGiornaliera.Rows.Add(NewRow)
                End If

                If Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO") > 0 Then
                    Dim NewRow As Data.DataRow = Me._DtCassaGiornaliera.NewRow
                    NewRow.Item("IdRiferimento") = Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("NDOC")
                    NewRow.Item("TipoOperazione") = "CARICO"
                    NewRow.Item("DataCassa") = Now
                    'importo!!!! - perche ho caricato una quantita che quindi co costituito debiti
                    NewRow.Item("Qta") = -Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO")
                    NewRow.Item("pzzounitario") = Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO")
                    NewRow.Item("Tot") = -(Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("QTA_SAGGIO") * Me._DtCaricoMagazzinoFrontEnd.Rows(i).Item("PREZZO"))
                    NewRow.Item("Descrizione") = "CARICO TIPO 3"
                    If Me._IIsbnEsterno.Trim.Length = 0 Then
                        NewRow.Item("DettaglioDescrizione") = "Carico Magazzino"
                    Else
                        NewRow.Item("DettaglioDescrizione") = "Carico dal Banco"
                    End If
                    NewRow.Item("TipoPagamento") = "CONTANTI"
                    NewRow.Item("Anno") = Now.Year
                    NewRow.Item("IdUser") = Utente.IdUtente
                    Me._DtCassaGiornaliera.Rows.Add(NewRow)
                End If
            End If
        Next
        ' The bulk insert runs only when at least one cash row was built, so a load with no
        ' flagged rows writes nothing.
        If Not (Me._DtCassaGiornaliera Is Nothing) AndAlso Me._DtCassaGiornaliera.Rows.Count > 0 Then
            Me._CCassaGiornaliera._InserisciMassivo(Me._DtCassaGiornaliera, _pErrore)
        End If

    End Sub

#Region "Evento txtCliente"
    ''' <summary>
    ''' Opens the customer search seeded with the typed text in upper case; a positive _id means a
    ''' customer was selected, otherwise the previous choice is kept.
    ''' </summary>
    Private Sub txtCliente_ButtonCustomClick(ByVal sender As Object, ByVal e As EventArgs) Handles txtCliente.ButtonCustomClick
        Dim OFChild As New FrmCercaGenerico("Cerca Cliente", "Seleziona un CLIENTE e Cliccare su <b>SELEZIONA</b>", Me.txtCliente.Text.Trim.ToUpper, "TIPO_CLIENTE")
        OFChild.ShowDialog()
        If OFChild._id > 0 Then
            _idCliente = OFChild._id
            Me.txtCliente.Text = OFChild._Descrizione1
        End If
        OFChild.Close()
        OFChild.Dispose()

    End Sub


    ''' <summary>
    ''' Clears the chosen customer, so ControllaDati will refuse the next entry until a new one is
    ''' picked.
    ''' </summary>
    Private Sub txtCliente_ButtonCustom2Click(ByVal sender As Object, ByVal e As EventArgs) Handles txtCliente.ButtonCustom2Click
        _idCliente = -1
        Me.txtCliente.Text = ""

    End Sub

    ''' <summary>
    ''' Resolves typed text to a customer by prefix: no match shows a message and leaves _idCliente
    ''' unchanged, one match is taken directly, and several matches open the search dialog; e.g.
    ''' "ROS" with ROSSI and ROSA on file opens the dialog.
    ''' </summary>
    Private Sub txtCliente_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtCliente.LostFocus
        ' Empty text is ignored without clearing an already chosen customer.
        If Me.txtCliente.Text.Trim.Length = 0 Then
            Exit Sub
        End If
        _DwAutcompletamentoClienti = _DtClienti.DefaultView
        _DwAutcompletamentoClienti.RowFilter = "  NOME Like '" & EscapeLike(Me.txtCliente.Text.Replace("'", "''").ToUpper) & "%'"
        Select Case _DwAutcompletamentoClienti.Count
            Case Is = 0
                MessageBox.Show("Cliente  non individuato", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case Is = 1
                Me.txtCliente.Text = _DwAutcompletamentoClienti.Item(0).Item("Nome").ToString.ToUpper
                _idCliente = _DwAutcompletamentoClienti.Item(0).Item("codcli")
            Case Is > 1
                Dim OFChild As New FrmCercaGenerico("Cerca Cliente", "Seleziona un CLIENTE e Cliccare su <b>SELEZIONA</b>", Me.txtCliente.Text.Trim.ToUpper, "TIPO_CLIENTE")
                OFChild.ShowDialog()
                If OFChild._id > 0 Then
                    _idCliente = OFChild._id
                    Me.txtCliente.Text = OFChild._Descrizione1
                End If

                OFChild.Close()
                OFChild.Dispose()
        End Select
    End Sub
#End Region

#Region "TimerAvanzamento"
    ''' <summary>
    ''' Moves the progress bar in steps of 20, resetting to 0 when it reaches 100, so it loops while
    ''' the save runs.
    ''' </summary>
    Private Sub Timer_Avanzamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick
        Me.CP_Caricamento.Value += 20
        If Me.CP_Caricamento.Value = 100 Then
            Me.CP_Caricamento.Value = 0
        End If
        Application.DoEvents()
    End Sub
#End Region

#Region "Ev Check "

    ''' <summary>
    ''' Navy when cash rows will be written, red when they will not, so the choice is visible before
    ''' each entry.
    ''' </summary>
    Private Sub CkCassa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkCassa.CheckedChanged
        If Me.CkCassa.Checked Then
            Me.CkCassa.TextColor = Color.Navy
        Else
            Me.CkCassa.TextColor = Color.Red
        End If
    End Sub

#End Region
#Region "Evento KeyPress"
    ''' <summary>
    ''' Enter in the ISBN box runs the lookup.
    ''' </summary>
    Private Sub txtISBN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtISBN.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            CercaLibro()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus from quantity 1 to 2 to 3 and then to the load button, so a row can be
    ''' entered from the keyboard alone.
    ''' </summary>
    Private Sub iQta1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta1.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Me.iQta2.Focus()
        End If
    End Sub
    Private Sub iQta2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta2.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Me.iQta3.Focus()
        End If
    End Sub
    Private Sub iQta3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta3.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            Me.CmdCarico.Focus()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Validates the fields, then either adds the quantities to an existing row for the same book
    ''' or appends a new row; in single-book mode it saves at once, otherwise it refreshes the grid.
    ''' </summary>
    Private Sub CmdCarico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCarico.Click
        Dim cnt As Integer = 0
        If ControllaDati() = False Then
            Exit Sub
        End If
        If _DtCaricoMagazzino Is Nothing AndAlso _DtCaricoMagazzino.Rows.Count = 0 Then
            'pertanto la tabella è vuota e  lo possiamo caricare senza aver selezionato necessariamente una riga
            InserisciRigaCarico()
        Else

            Dim DrRow() As DataRow
            ' Rows are matched by the book's archive key, not by ISBN text, so the same book
            ' entered twice is merged.
            DrRow = _DtCaricoMagazzino.Select("FK_ANALIB=" & _cLibri.CDPAR)

            ' se lo trova invece vuol dire che dobbiamo accodare le quantità
            If DrRow.Length > 0 Then
                For cnt = 0 To _DtCaricoMagazzino.Rows.Count
                    If _DtCaricoMagazzino.Rows(cnt).Item("FK_ANALIB").ToString() = _cLibri.CDPAR.ToString.Trim Then
                        ' Merge example: a row holding 1/0/0 plus an entry of 2/1/0 becomes 3/1/0,
                        ' and the same sums go into the display row at the same index.
                        _DtCaricoMagazzino.Rows(cnt).Item("QTA_NUOVO") = _DtCaricoMagazzino.Rows(cnt).Item("QTA_NUOVO") + Me.iQta1.Value
                        _DtCaricoMagazzino.Rows(cnt).Item("QTA_USATO") = _DtCaricoMagazzino.Rows(cnt).Item("QTA_USATO") + Me.iQta2.Value
                        _DtCaricoMagazzino.Rows(cnt).Item("QTA_SAGGIO") = _DtCaricoMagazzino.Rows(cnt).Item("QTA_SAGGIO") + Me.iQta3.Value
                        _DtCaricoMagazzino.AcceptChanges()
                        _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_NUOVO") = _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_NUOVO") + Me.iQta1.Value
                        _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_USATO") = _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_USATO") + Me.iQta2.Value
                        _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_SAGGIO") = _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_SAGGIO") + Me.iQta3.Value
                        _DtCaricoMagazzinoFrontEnd.AcceptChanges()
                        Exit For
                    End If

                Next
            Else

                ' se non esiste la riga del libro allora una nuova 
                InserisciRigaCarico()

            End If
        End If


        ' effettua il caricamento del libro
        If Me._IIsbnEsterno.Trim.Length > 0 Then
            ' Single-book mode saves the stored table and the cash rows and closes immediately; on
            ' a save error the form stays open.
            _pErrore = ""
            Me._cMagazzino._InserisciMassivo(Me._DtCaricoMagazzino, _pErrore)
            If _pErrore.Length > 0 Then
                MessageBox.Show("Errore durante il salvataggio del reso" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            SalvaCassa()
            _cStack.DeleteCoda()
            Me.Close()
            Me.Dispose()

        Else

            ' Normal mode rebinds the grid and clears the fields but keeps the document number for
            ' the next row.
            ConnettiDataGrid()
            Svuotacampi(False)
            txtISBN.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Requires a selected grid row and a confirmation; afterwards the delete button is disabled
    ''' once the load is empty.
    ''' </summary>
    Private Sub CmdCancellaRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancellaRiga.Click
        If Me.IGridCarico.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare Una Riga da cancellare", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If
        If MessageBox.Show("Sicuro di voler Cancellare il Carico del Libro " & Me.IGridCarico.SelectedRows(0).Cells("TITOLO").Value.ToString & "?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Svuotacampi(False)
            txtISBN.Focus()
            Exit Sub
        End If
        CancellaRigaCarico()
        ConnettiDataGrid()
        If Me._DtCaricoMagazzino.Rows.Count = 0 Then
            Me.CmdCancellaRiga.Enabled = False
        End If
        Svuotacampi(False)
        txtISBN.Focus()
    End Sub

    ''' <summary>
    ''' After editing one of the DotNetBar double-input cells, finds the stored row with the current
    ''' row's ISBN and copies the three quantities from the grid into both tables at that index.
    ''' </summary>
    Private Sub IGridCarico_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles IGridCarico.CellEndEdit
        Dim _DCell As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell = TryCast(IGridCarico.CurrentCell, DevComponents.DotNetBar.Controls.DataGridViewDoubleInputCell)
        If Not _DCell Is Nothing Then
            Dim _DCol As DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn = TryCast(IGridCarico.Columns(e.ColumnIndex), DevComponents.DotNetBar.Controls.DataGridViewDoubleInputColumn)
            If Not _DCol Is Nothing Then

                Dim isbn As String = IGridCarico.CurrentRow.Cells("ISBN").Value
                For cnt = 0 To _DtCaricoMagazzino.Rows.Count
                    If _DtCaricoMagazzino.Rows(cnt).Item("ISBN").ToString = isbn Then
                        _DtCaricoMagazzino.Rows(cnt).Item("QTA_NUOVO") = IGridCarico.CurrentRow.Cells("QTA_NUOVO").Value
                        _DtCaricoMagazzino.Rows(cnt).Item("QTA_USATO") = IGridCarico.CurrentRow.Cells("QTA_USATO").Value
                        _DtCaricoMagazzino.Rows(cnt).Item("QTA_SAGGIO") = IGridCarico.CurrentRow.Cells("QTA_SAGGIO").Value
                        _DtCaricoMagazzino.AcceptChanges()
                        _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_NUOVO") = IGridCarico.CurrentRow.Cells("QTA_NUOVO").Value
                        _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_USATO") = IGridCarico.CurrentRow.Cells("QTA_USATO").Value
                        _DtCaricoMagazzinoFrontEnd.Rows(cnt).Item("QTA_SAGGIO") = IGridCarico.CurrentRow.Cells("QTA_SAGGIO").Value
                        _DtCaricoMagazzinoFrontEnd.AcceptChanges()
                        Exit For
                    End If

                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the book card for the ISBN in the text box; in single-book mode it first hides the
    ''' queued forms and registers the card in the form queue.
    ''' </summary>
    Private Sub CmdSchedaLibro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSchedaLibro.Click
        Dim cLibro As New ANLIB0F(Me.txtISBN.Text.Trim)
        If cLibro.CDPAR < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf _
                        & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        Else
            ' la coda delle Form
            If Me._IIsbnEsterno.Trim.Length > 0 Then
                _cStack.NascondiFormCoda()
                ' chiama la maschera SCHEDA LIBRO
                _cStack.addItem("FrmSchedaLibro")
            End If

            Dim oFrmSchedaLibro As New FrmSchedaLibro(cLibro.CDPAR)
            oFrmSchedaLibro.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Any selection change re-enables deletion, because a row is now available to remove.
    ''' </summary>
    Private Sub IGridCarico_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IGridCarico.SelectionChanged
        Me.CmdCancellaRiga.Enabled = True

    End Sub


End Class
