' A return-to-supplier stock unload form. The user looks up a book by ISBN in a book table loaded
' once, enters up to three quantities and a distributor, and each accepted entry becomes a pair of
' rows. One row goes in a back-end table with negated quantities, for storage and printing. The
' other goes in a front-end table with positive quantities, shown in the grid. Saving bulk-inserts
' the back-end table, opens a print form, then writes cash-register rows for lines flagged for the
' register. Built with an external ISBN, the form saves a single line right away and closes.
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Public Class frmAddScarico
    Private _InLoading As Boolean = True
    Private StatoForm As String
    ''' <summary>
    ''' The current book record. ControllaDati replaces it with a lookup of the typed ISBN, and its
    ''' CDPAR then becomes FK_ANALIB in InserisciRigaCarico and the key CmdCarico uses to find a
    ''' book already in the document.
    ''' </summary>
    Private _cLibri As New ANLIB0F
    Private _cMagazzino As New TBL_CARICO
    Private _CCassaGiornaliera As New TBL_CASSAGIORNALIERA
    ''' <summary>
    ''' Loaded once in the constructor. CercaLibro filters its default view in memory instead of
    ''' querying the database for each lookup.
    ''' </summary>
    Private _DtLibri As New DataTable("libri")
    Private _DvLibri As DataView
    ''' <summary>
    ''' Back-end lines with quantities stored negated. This table is what the bulk insert writes and
    ''' what the print form receives.
    ''' </summary>
    Private _DtCaricoMagazzino As New DataTable("Scarico")
    ''' <summary>
    ''' The same lines with positive quantities, plus title, author, publisher and a Cassa flag. It
    ''' is the grid's data source, and row i here pairs with row i of _DtCaricoMagazzino, which the
    ''' delete, merge and edit paths rely on.
    ''' </summary>
    Private _DtCaricoMagazzinoFrontEnd As New DataTable("ScaricoFrontEnd")
    Private _DtMagazzinoView As New DataTable("Magazzino")
    ''' <summary>
    ''' Receives the cash rows built by SalvaCassa. Only its schema is loaded up front.
    ''' </summary>
    Private _DtCassaGiornaliera As New DataTable("Cassa")
    ''' <summary>
    ''' "RESO MAGAZZINO" adds a suffix to the title and picks the return numbering sequence in Load.
    ''' The value is copied into the PROVENIENZA of front-end rows only.
    ''' </summary>
    Private _TipoProvenienza As String = ""
    ''' <summary>
    ''' SelectDefaulDistribuore selects this code, and ControllaDati refuses it as a return target.
    ''' </summary>
    Private _CodiceCampoDistributoreDefault As Integer = 110124
    ''' <summary>
    ''' A non-empty value switches on single-book mode, which is tested in Load, Shown, CmdCarico,
    ''' SalvaCassa and CmdSchedaLibro.
    ''' </summary>
    Private _IIsbnEsterno As String = ""
#Region "CostruttoriForm"
    ''' <summary>
    ''' The general-mode constructor. It loads the books, fills the three tables with their schemas
    ''' only, and binds the distributor combo. _pErrore is reset before these calls but is not
    ''' checked here.
    ''' </summary>
    Public Sub New(ByVal iTipoProvenienza As String)
        MyBase.New()
        Me.InitializeComponent()
        _pErrore = ""
        _DtLibri = _cLibri.GetRecord_AsDataTable(_cLibri, _pErrore, False)
        _DvLibri = _DtLibri.DefaultView
        _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
        _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
        _CCassaGiornaliera._GetSchema(_DtCassaGiornaliera, _pErrore)
        _TipoProvenienza = iTipoProvenienza
        If _TipoProvenienza = "RESO MAGAZZINO" Then
            LabelTitolo.Text += " ( RESO  A FORNITORE)"
        End If
        _IIsbnEsterno = ""
        ' The Boolean Cassa column exists only on the front-end table. InserisciRigaCarico fills
        ' it from CkCassa, and SalvaCassa reads it.
        _DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", Type.GetType("System.Boolean"))
        'Carica Gestione Distributori
        CaricaDataTableAutoComplete()

        ' Every back-end row carries FK_CODCLI 9999, so customer 9999 is made sure to exist. A
        ' negative CODCLI after the lookup means it was not found, and it is then created from the
        ' company name and phone numbers in the application configuration.
        Dim cAnagrafic As New ANACLI0F(9999)
        If cAnagrafic.CODCLI < 0 Then
            cAnagrafic.CODCLI = 9999
            cAnagrafic.TIPO = Strutture.TCliente.Cliente
            cAnagrafic.NOME = _cAppConfig.RagSoc
            ' If reading or trimming the office phone throws, the error is swallowed so the
            ' customer is still inserted, with TEL left unset.
            Try
                cAnagrafic.TEL = _cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try
            cAnagrafic.TEL2 = ""
            cAnagrafic.Fax = _cAppConfig.TelFax.Trim
            cAnagrafic._Inserisci(cAnagrafic, _pErrore)
        End If
    End Sub
    ''' <summary>
    ''' The single-book constructor. When the ISBN is non-blank, a fixed border and a hidden control
    ''' box leave the form's own buttons as the way to close it.
    ''' </summary>
    Public Sub New(ByVal iISBN As String, ByVal iTipoProvenienza As String)
        MyBase.New()
        Me.InitializeComponent()
        _pErrore = ""
        _cLibri.CODISBN = iISBN
        _DtLibri = _cLibri.GetRecord_AsDataTable(_cLibri, _pErrore, False)
        _DvLibri = _DtLibri.DefaultView
        _cMagazzino._GetSchema(_DtCaricoMagazzino, _pErrore)
        _cMagazzino._GetSchemaFrontEnd(_DtCaricoMagazzinoFrontEnd, _pErrore)
        _CCassaGiornaliera._GetSchema(_DtCassaGiornaliera, _pErrore)
        _DtCaricoMagazzinoFrontEnd.Columns.Add("Cassa", Type.GetType("System.Boolean"))
        _IIsbnEsterno = iISBN
        _TipoProvenienza = iTipoProvenienza
        If _IIsbnEsterno.Trim.Length > 0 Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
            Me.ControlBox = False
        End If
        CaricaDataTableAutoComplete()
    End Sub
#End Region
    ''' <summary>
    ''' Dates the document now and proposes the next number from the return sequence or the general
    ''' one. In single-book mode it fills and looks up the ISBN, then locks the ISBN and price in
    ''' yellow. It disables Save because CmdCarico saves that single line itself.
    ''' </summary>
    Private Sub frmAddScarico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        DDataDoc.Value = Now
        Select Case _TipoProvenienza
            Case "RESO MAGAZZINO"
                INumerazione.Value = _cMagazzino._getMaxNumeroDocumento_Reso()
            Case Else
                INumerazione.Value = _cMagazzino._getMaxNumeroDocumento()
        End Select

        If _IIsbnEsterno.Trim.Length > 0 Then
            StatoForm = "INSERIMENTO"
            'gestione combo distributori
            If ComboDistributore.Items.Count = 0 Then CaricaDataTableAutoComplete()

            txtISBN.Text = _IIsbnEsterno
            Call CercaLibro()
            CmdSalva.Enabled = False
            ' CercaLibro has just set quantity 1, so this reset to 0 makes the user type a
            ' quantity; ControllaDati rejects all zeros.
            iQta1.Value = 0
            iQta1.Focus()
            txtISBN.ReadOnly = True
            dPrezzo.Enabled = False
            txtISBN.BackColor = Color.Yellow
            dPrezzo.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' In single-book mode the line is marked for the cash register by default. Otherwise the entry
    ''' group opens with quantity 1 and the cursor goes to the ISBN box.
    ''' </summary>
    Private Sub frmAddScarico_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Me.WindowState = Windows.Forms.FormWindowState.Normal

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
    ''' <summary>
    ''' The timer-driven progress indicator is shown, and DoEvents lets it paint before the blocking
    ''' loop and insert run.
    ''' </summary>
    Private Sub TSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSalva.Click
        Timer_Avanzamento.Enabled = True
        CP_Caricamento.Visible = True
        Windows.Forms.Application.DoEvents()
        Dim i As Integer = 0
        ' Each grid row is matched to its front-end row, whose position pairs with the stored row.
        ' The visible quantities, which the user may have edited, are copied back with the sign
        ' flipped. For example, 3 in the grid is stored as -3.
        For i = 0 To _DtCaricoMagazzino.Rows.Count - 1
            Dim j As Integer = _DtCaricoMagazzinoFrontEnd.Rows.IndexOf(CType(IGridCarico.Rows(i).DataBoundItem, DataRowView).Row)
            _DtCaricoMagazzino.Rows(j)("QTA_NUOVO") = -IGridCarico.Rows(i).Cells("QTA_NUOVO").Value
            _DtCaricoMagazzino.Rows(j)("QTA_USATO") = -IGridCarico.Rows(i).Cells("QTA_USATO").Value
            _DtCaricoMagazzino.Rows(j)("QTA_SAGGIO") = -IGridCarico.Rows(i).Cells("QTA_SAGGIO").Value
        Next
        _DtCaricoMagazzino.AcceptChanges()
        _pErrore = ""
        ' On failure the form stays open with the grid intact, so the user can retry. Nothing is
        ' printed or written to the cash register.
        _cMagazzino._InserisciMassivo(_DtCaricoMagazzino, _pErrore)
        If _pErrore.Length > 0 Then
            Timer_Avanzamento.Enabled = False
            CP_Caricamento.Visible = False
            MessageBox.Show("Errore durante il salvataggio del reso" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The print form gets the back-end table, with negative quantities, and the document
        ' number in its title. Cash rows are written only after this modal dialog closes.
        Dim mChildrenForm As New FrmStampeOrdini("RESODAMAGAZINO", _DtCaricoMagazzino, -1, "", -1, "Stampa Reso (Fornitore) N° " & INumerazione.Value.ToString, False, False)
        mChildrenForm.ShowDialog()
        mChildrenForm.Dispose()
        SalvaCassa()
        Timer_Avanzamento.Enabled = False
        CP_Caricamento.Visible = False
        Windows.Forms.Application.DoEvents()
        _cStack.DeleteCoda()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when Save is enabled and the grid holds lines, that is, when
    ''' lines are still unsaved.
    ''' </summary>
    Private Sub TEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        Dim Answer As Integer
        If CmdSalva.Enabled Then
            If IGridCarico.RowCount > 0 Then
                Answer = MessageBox.Show("Attenzione !!! " & vbCrLf & "Esistono dei carichi che non sono stati salvati" & vbCrLf & "Chiudendo la maschera, i carichi presenti in griglia non saranno salvati." & vbCrLf & "Continuare?", "Chiudi Carico Magazzino", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If
        _cStack.DeleteCoda()
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub SelectDefaulDistribuore()
        ComboDistributore.SelectedValue = _CodiceCampoDistributoreDefault
    End Sub
#Region "Gestione Distributori"
    ''' <summary>
    ''' Fills the distributor combo from ANADIS0F, with CODICE as the value and DESCRI as the
    ''' display text. It also builds a suggest-style autocomplete list from the descriptions. The
    ''' data source is cleared first so the value and display members are set before the new table
    ''' is bound.
    ''' </summary>
    Private Sub CaricaDataTableAutoComplete()
        ComboDistributore.DataSource = Nothing

        Dim mValueMember As String = ""
        Dim mDisplayMember As String = ""
        Dim msource As New AutoCompleteStringCollection
        Dim cAnadis As New ANADIS0F
        Dim dt As DataTable = cAnadis.GetRecord_AsDataTable(cAnadis, _pErrore, False)
        mValueMember = "CODICE"
        mDisplayMember = "DESCRI"
        ComboDistributore.ValueMember = mValueMember
        ComboDistributore.DisplayMember = mDisplayMember
        For Each row As DataRow In dt.Rows
            msource.Add(row(mDisplayMember))
        Next
        ComboDistributore.DataSource = dt
        ComboDistributore.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboDistributore.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboDistributore.AutoCompleteCustomSource = msource
    End Sub
#End Region
    ''' <summary>
    ''' Clears the entry fields. The document number is cleared only when the flag is True; the
    ''' calls here pass False, so the number carries over from one line to the next.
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
    ''' <summary>
    ''' Rebinds the grid to the front-end table, enables Save only when there is at least one line,
    ''' then reapplies the column layout.
    ''' </summary>
    Private Sub ConnettiDataGrid()
        IGridCarico.DataSource = _DtCaricoMagazzinoFrontEnd
        If IGridCarico.RowCount > 0 Then
            CmdSalva.Enabled = True
        Else
            CmdSalva.Enabled = False
        End If
        Call LayOutCArico()
    End Sub
    ''' <summary>
    ''' Finds the first back-end row whose ISBN matches the selected grid row. It removes the row at
    ''' that same index from both tables, relying on their positional pairing, and stops after one
    ''' match.
    ''' </summary>
    Private Sub CancellaRigaCarico()
        Dim i As Integer = 0
        For i = 0 To _DtCaricoMagazzino.Rows.Count - 1
            If _DtCaricoMagazzino.Rows(i)("ISBN") = IGridCarico.SelectedRows(0).Cells("ISBN").Value Then
                _DtCaricoMagazzino.Rows.RemoveAt(i)
                _DtCaricoMagazzinoFrontEnd.Rows.RemoveAt(i)
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends a paired line from the entry fields. Entering 2, 0 and 1 stores -2, 0 and -1 in the
    ''' back-end row, while the front-end row shows 2, 0 and 1.
    ''' </summary>
    Private Sub InserisciRigaCarico()
        Dim NewRowCaricoBackEnd As DataRow
        NewRowCaricoBackEnd = _DtCaricoMagazzino.NewRow
        NewRowCaricoBackEnd("DataIns") = Now
        NewRowCaricoBackEnd("NDOC") = INumerazione.Text
        NewRowCaricoBackEnd("ISBN") = txtISBN.Text
        NewRowCaricoBackEnd("FK_ANALIB") = _cLibri.CDPAR
        NewRowCaricoBackEnd("QTA_NUOVO") = -iQta1.Value
        NewRowCaricoBackEnd("QTA_USATO") = -iQta2.Value
        NewRowCaricoBackEnd("QTA_SAGGIO") = -iQta3.Value
        NewRowCaricoBackEnd("PREZZO") = dPrezzo.Value
        NewRowCaricoBackEnd("FKDISTRIB") = ComboDistributore.SelectedValue
        NewRowCaricoBackEnd("idutente") = Utente.IdUtente
        ' In either mode the back-end row gets PROVENIENZA "RESO MAGAZZINO" and customer 9999.
        If _IIsbnEsterno.Trim.Length = 0 Then
            NewRowCaricoBackEnd("PROVENIENZA") = "RESO MAGAZZINO"
            NewRowCaricoBackEnd("FK_CODCLI") = 9999
        Else
            NewRowCaricoBackEnd("PROVENIENZA") = "RESO MAGAZZINO"
            NewRowCaricoBackEnd("FK_CODCLI") = 9999
        End If

        ' ANNO and DataDocumento come from the clock, not from DDataDoc. TIPO_OPERAZIONE "SCA"
        ' marks the row as an unload.
        NewRowCaricoBackEnd("ANNO") = Now.Year
        NewRowCaricoBackEnd("DataDocumento") = Now
        NewRowCaricoBackEnd("TIPO_OPERAZIONE") = "SCA"
        _DtCaricoMagazzino.Rows.Add(NewRowCaricoBackEnd)

        Dim NewRowCaricoFrontEnd As DataRow
        NewRowCaricoFrontEnd = _DtCaricoMagazzinoFrontEnd.NewRow
        NewRowCaricoFrontEnd("DataIns") = Now
        NewRowCaricoFrontEnd("NDOC") = INumerazione.Text
        NewRowCaricoFrontEnd("ISBN") = txtISBN.Text
        NewRowCaricoFrontEnd("TITOLO") = TxtTitolo.Text
        NewRowCaricoFrontEnd("AUTORE") = TxtAutore.Text
        NewRowCaricoFrontEnd("EDITORE") = TxtEditore.Text
        NewRowCaricoFrontEnd("FK_ANALIB") = _cLibri.CDPAR
        NewRowCaricoFrontEnd("QTA_NUOVO") = iQta1.Value
        NewRowCaricoFrontEnd("QTA_USATO") = iQta2.Value
        NewRowCaricoFrontEnd("QTA_SAGGIO") = iQta3.Value
        NewRowCaricoFrontEnd("PREZZO") = dPrezzo.Value
        NewRowCaricoFrontEnd("FKDISTRIB") = ComboDistributore.SelectedValue
        NewRowCaricoFrontEnd("idutente") = Utente.IdUtente
        ' Unlike the back-end row, the front-end row takes the source type the form was built
        ' with.
        NewRowCaricoFrontEnd("PROVENIENZA") = _TipoProvenienza
        NewRowCaricoFrontEnd("ANNO") = Now.Year
        ' The cash flag is captured when the line is added, so toggling CkCassa later does not
        ' change lines already in the grid.
        If CkCassa.Checked Then
            NewRowCaricoFrontEnd("CASSA") = True
        Else
            NewRowCaricoFrontEnd("CASSA") = False
        End If
        _DtCaricoMagazzinoFrontEnd.Rows.Add(NewRowCaricoFrontEnd)
    End Sub
    ''' <summary>
    ''' Column names are compared in upper case. ISBN, title, author and publisher are shown
    ''' read-only, the three quantities are editable and fill the spare width, and every other
    ''' column is hidden.
    ''' </summary>
    Private Sub LayOutCArico()
        For i As Integer = 0 To IGridCarico.ColumnCount - 1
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
    ''' Checks run in order and stop at the first failure, which focuses the offending field. The
    ''' order is: ISBN present, at least one non-zero quantity, ISBN found among the books,
    ''' distributor selected and non-negative, and distributor not the default code.
    ''' </summary>
    Private Function ControllaDati() As Boolean
        If txtISBN.Text.Trim.Length = 0 Then
            MessageBox.Show("il codice isbn è un dato necessario", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtISBN.Focus()
            Return False
        End If
        If iQta1.Value = 0 AndAlso iQta2.Value = 0 AndAlso iQta3.Value = 0 Then
            MessageBox.Show("E' necessario inserire almeno una quantita ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            iQta1.Focus()
            Return False
        End If
        ' Side effect: _cLibri is replaced here, and callers rely on its CDPAR after validation
        ' succeeds.
        _cLibri = New ANLIB0F(txtISBN.Text)
        If _cLibri.CDPAR < 0 Then
            MessageBox.Show("Il Codice ISBN inserito non è valido ", "Attenzione ", MessageBoxButtons.OK)
            txtISBN.Focus()
            Return False
        End If
        If ComboDistributore.SelectedValue Is Nothing OrElse ComboDistributore.SelectedValue < 0 Then
            MessageBox.Show("E' necessario il Distrubutore ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ComboDistributore.Focus()
            Return False
        End If
        If ComboDistributore.SelectedValue = _CodiceCampoDistributoreDefault Then
            MessageBox.Show("Impossibile effettuare un reso ad un'agenzia non codificata ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ComboDistributore.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Filters the book view by exact CODISBN. Apostrophes are doubled so the filter expression
    ''' stays valid; for example, O'B becomes 'O''B'. When nothing matches, only a message is shown
    ''' and the previous field values stay.
    ''' </summary>
    Private Sub CercaLibro()
        _DvLibri = _DtLibri.DefaultView
        _DvLibri.RowFilter = "CODISBN ='" + txtISBN.Text.Trim.Replace("'", "''") + "'"
        If _DvLibri.Count = 0 Then
            MessageBox.Show("Codice Isbn non presente in archivio", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            CmdCarico.Enabled = True
            CmdSchedaLibro.Enabled = True
            TxtTitolo.Text = CType(_DvLibri(0)("Titolo"), String)
            TxtAutore.Text = _DvLibri(0)("Autore").ToString
            ' The publisher name comes from a separate ANEDI0F record loaded by the book's Coded
            ' value.
            Dim _ANEDI0F As New ANEDI0F(CType(_DvLibri(0)("Coded"), Integer))
            TxtEditore.Text = _ANEDI0F.EDITORE
            ' If the Euro value cannot be converted, for example because it is null, the price
            ' falls back to 0.
            Try
                dPrezzo.Value = CType(_DvLibri(0)("Euro"), Double)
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
    ''' For each front-end row flagged for the cash register, one cash row is written per quantity
    ''' type that is greater than 0. Quantity and total are negated; for example, QTA_NUOVO 3 at
    ''' price 10 gives Qta -3 and Tot -30. The positive front-end quantities are the source, and the
    ''' insert runs only if at least one cash row was built.
    ''' </summary>
    Private Sub SalvaCassa()
        Dim i As Integer = 0
        For i = 0 To _DtCaricoMagazzinoFrontEnd.Rows.Count - 1
            If _DtCaricoMagazzinoFrontEnd.Rows(i)("Cassa") = True Then
                If _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_NUOVO") > 0 Then
                    Dim NewRowCassa As DataRow
                    NewRowCassa = _DtCassaGiornaliera.NewRow
                    NewRowCassa("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(i)("NDOC")
                    NewRowCassa("TipoOperazione") = "SCARICO"
                    NewRowCassa("DataCassa") = Now
                    NewRowCassa("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_NUOVO")
                    NewRowCassa("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(i)("PREZZO")
                    ' pzzounitario was just copied from PREZZO, so the total is the same
                    ' quantity-times-price product used for types 2 and 3.
                    NewRowCassa("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_NUOVO") * NewRowCassa("pzzounitario"))
                    NewRowCassa("Descrizione") = "SCARICO TIPO 1"
                    ' The detail text tells a single-book entry apart from one made through the
                    ' grid.
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        NewRowCassa("DettaglioDescrizione") = "Scarico Magazzino"
                    Else
                        NewRowCassa("DettaglioDescrizione") = "Scarico dal Banco"
                    End If
                    NewRowCassa("TipoPagamento") = "CONTANTI"
                    NewRowCassa("Anno") = Now.Year
                    NewRowCassa("IdUser") = Utente.IdUtente
                    _DtCassaGiornaliera.Rows.Add(NewRowCassa)
                End If
                If _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_USATO") > 0 Then
                    Dim NewRowCassa2 As DataRow
                    NewRowCassa2 = _DtCassaGiornaliera.NewRow
                    NewRowCassa2("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(i)("NDOC")
                    NewRowCassa2("TipoOperazione") = "SCARICO"
                    NewRowCassa2("DataCassa") = Now
                    NewRowCassa2("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_USATO")
                    NewRowCassa2("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(i)("PREZZO")
                    NewRowCassa2("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_USATO") * _DtCaricoMagazzinoFrontEnd.Rows(i)("PREZZO"))
                    NewRowCassa2("Descrizione") = "SCARICO TIPO 2"
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        NewRowCassa2("DettaglioDescrizione") = "Scarico Magazzino"
                    Else
                        NewRowCassa2("DettaglioDescrizione") = "Scarico dal Banco"
                    End If
                    NewRowCassa2("TipoPagamento") = "CONTANTI"
                    NewRowCassa2("Anno") = Now.Year
                    NewRowCassa2("IdUser") = Utente.IdUtente
                    _DtCassaGiornaliera.Rows.Add(NewRowCassa2)
                End If
                If _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_SAGGIO") > 0 Then
                    Dim NewRowCassa3 As DataRow
                    NewRowCassa3 = _DtCassaGiornaliera.NewRow
                    NewRowCassa3("IdRiferimento") = _DtCaricoMagazzinoFrontEnd.Rows(i)("NDOC")
                    NewRowCassa3("TipoOperazione") = "SCARICO"
                    NewRowCassa3("DataCassa") = Now
                    NewRowCassa3("Qta") = -_DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_SAGGIO")
                    NewRowCassa3("pzzounitario") = _DtCaricoMagazzinoFrontEnd.Rows(i)("PREZZO")
                    NewRowCassa3("Tot") = -(_DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_SAGGIO") * _DtCaricoMagazzinoFrontEnd.Rows(i)("PREZZO"))
                    NewRowCassa3("Descrizione") = "SCARICO TIPO 3"
                    If _IIsbnEsterno.Trim.Length = 0 Then
                        NewRowCassa3("DettaglioDescrizione") = "Scarico Magazzino"
                    Else
                        NewRowCassa3("DettaglioDescrizione") = "Scarico dal Banco"
                    End If
                    NewRowCassa3("TipoPagamento") = "CONTANTI"
                    NewRowCassa3("Anno") = Now.Year
                    NewRowCassa3("IdUser") = Utente.IdUtente
                    _DtCassaGiornaliera.Rows.Add(NewRowCassa3)
                End If
            End If
        Next
        If Not (_DtCassaGiornaliera Is Nothing) AndAlso _DtCassaGiornaliera.Rows.Count > 0 Then
            _CCassaGiornaliera._InserisciMassivo(_DtCassaGiornaliera, _pErrore)
        End If
    End Sub
    ''' <summary>
    ''' Each tick adds 20 and wraps at 100, so the bar cycles 20, 40, 60, 80, then 0.
    ''' </summary>
    Private Sub Timer_Avanzamento_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Avanzamento.Tick
        CP_Caricamento.Value += 20
        If CP_Caricamento.Value = 100 Then
            CP_Caricamento.Value = 0
        End If
        Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Text colour shows whether new lines will go to the cash register: navy for yes, red for no.
    ''' </summary>
    Private Sub CkCassa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkCassa.CheckedChanged
        If CkCassa.Checked Then
            CkCassa.TextColor = Drawing.Color.Navy
        Else
            CkCassa.TextColor = Drawing.Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Enter in the ISBN box runs the lookup.
    ''' </summary>
    Private Sub txtISBN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtISBN.KeyPress
        If e.KeyChar = Chr(13) Then
            CercaLibro()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus through quantity 1, quantity 2 and quantity 3 to the add button, so a line
    ''' can be entered from the keyboard alone.
    ''' </summary>
    Private Sub iQta1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta1.KeyPress
        If e.KeyChar = Chr(13) Then
            iQta2.Focus()
        End If
    End Sub

    Private Sub iQta2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta2.KeyPress
        If e.KeyChar = Chr(13) Then
            iQta3.Focus()
        End If
    End Sub
    Private Sub iQta3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta3.KeyPress
        If e.KeyChar = Chr(13) Then
            CmdCarico.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Validates the entry, then either merges it into a line already holding the same book or
    ''' appends a new pair. In single-book mode it then saves and closes at once.
    ''' </summary>
    Private Sub CmdCarico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCarico.Click
        Dim i As Integer = 0
        If ControllaDati() = False Then Exit Sub
        '******************************************************************************************CALCOLO LA GIACENZA****************************************************************************
        If _DtCaricoMagazzino Is Nothing AndAlso _DtCaricoMagazzino.Rows.Count = 0 Then
            InserisciRigaCarico()
            GoTo Ultimo
        End If
        ' Filtering on FK_ANALIB detects whether this book is already in the document, so each
        ' book keeps a single line.
        Dim fiterrow() As DataRow = _DtCaricoMagazzino.Select("FK_ANALIB=" & _cLibri.CDPAR)
        If fiterrow.Length > 0 Then
            For i = 0 To _DtCaricoMagazzino.Rows.Count
                If _DtCaricoMagazzino.Rows(i)("FK_ANALIB").ToString = _cLibri.CDPAR.ToString.Trim Then
                    _DtCaricoMagazzino.Rows(i)("QTA_NUOVO") = -_DtCaricoMagazzino.Rows(i)("QTA_NUOVO") + iQta1.Value
                    _DtCaricoMagazzino.Rows(i)("QTA_USATO") = -_DtCaricoMagazzino.Rows(i)("QTA_USATO") + iQta2.Value
                    _DtCaricoMagazzino.Rows(i)("QTA_SAGGIO") = -_DtCaricoMagazzino.Rows(i)("QTA_SAGGIO") + iQta3.Value
                    _DtCaricoMagazzino.AcceptChanges()
                    ' The grid line grows by the new amounts; for example, 2 already present plus
                    ' 3 entered gives 5.
                    _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_NUOVO") = _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_NUOVO") + iQta1.Value
                    _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_USATO") = _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_USATO") + iQta2.Value
                    _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_SAGGIO") = _DtCaricoMagazzinoFrontEnd.Rows(i)("QTA_SAGGIO") + iQta3.Value
                    _DtCaricoMagazzinoFrontEnd.AcceptChanges()
                    Exit For
                End If
            Next
        Else
            InserisciRigaCarico()
        End If

' Single-book mode writes the line and its cash rows straight away and closes. Otherwise the grid
' is refreshed and the fields are cleared, keeping the document number, for the next ISBN.
Ultimo:
        If _IIsbnEsterno.Trim.Length > 0 Then
            _pErrore = ""
            _cMagazzino._InserisciMassivo(_DtCaricoMagazzino, _pErrore)
            If _pErrore.Length > 0 Then
                MessageBox.Show("Errore durante il salvataggio del reso" & vbCrLf & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            SalvaCassa()
            _cStack.DeleteCoda()
            Me.Close()
            Me.Dispose()
        Else
            Call ConnettiDataGrid()
            Call Svuotacampi(False)
            txtISBN.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected line after confirmation; answering No only clears the entry fields. The
    ''' delete button is disabled once no lines remain, and a new selection enables it again.
    ''' </summary>
    Private Sub CmdCancellaRiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancellaRiga.Click
        If IGridCarico.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare Una Riga da cancellare", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If MessageBox.Show("Sicuro di voler Cancellare il Carico del Libro " & IGridCarico.SelectedRows(0).Cells("TITOLO").Value.ToString & "?", "Cancellazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Call Svuotacampi(False)
            txtISBN.Focus()
            Exit Sub
        End If
        Call CancellaRigaCarico()
        Call ConnettiDataGrid()

        If _DtCaricoMagazzino.Rows.Count = 0 Then
            CmdCancellaRiga.Enabled = False
        End If
        Call Svuotacampi(False)
        txtISBN.Focus()
        Exit Sub
    End Sub
    ''' <summary>
    ''' Acts only on DevComponents double-input cells. It finds the back-end row with the edited
    ''' row's ISBN, writes the edited quantities into it negated, and writes them unsigned to the
    ''' front-end row at the same index. For example, changing Q.ta 1 to 4 stores -4.
    ''' </summary>
    Private Sub IGridCarico_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles IGridCarico.CellEndEdit
        Dim Currentcell As DataGridViewDoubleInputCell
        Dim CurrentColumn As DataGridViewDoubleInputColumn
        Dim ISBN As String
        Currentcell = TryCast(Me.IGridCarico.CurrentCell, DataGridViewDoubleInputCell)
        If Currentcell Is Nothing Then Return

        CurrentColumn = TryCast(IGridCarico.Columns(e.ColumnIndex), DataGridViewDoubleInputColumn)
        If CurrentColumn Is Nothing Then Return
        ISBN = IGridCarico.CurrentRow.Cells("ISBN").Value

        For i As Integer = 0 To _DtCaricoMagazzino.Rows.Count
            If _DtCaricoMagazzino.Rows.Item(i)("ISBN").ToString = ISBN Then
                _DtCaricoMagazzino.Rows.Item(i)("QTA_NUOVO") = -IGridCarico.CurrentRow.Cells("QTA_NUOVO").Value
                _DtCaricoMagazzino.Rows.Item(i)("QTA_USATO") = -IGridCarico.CurrentRow.Cells("QTA_USATO").Value
                _DtCaricoMagazzino.Rows.Item(i)("QTA_SAGGIO") = -IGridCarico.CurrentRow.Cells("QTA_SAGGIO").Value
                _DtCaricoMagazzino.AcceptChanges()
                _DtCaricoMagazzinoFrontEnd.Rows.Item(i)("QTA_NUOVO") = IGridCarico.CurrentRow.Cells("QTA_NUOVO").Value
                _DtCaricoMagazzinoFrontEnd.Rows.Item(i)("QTA_USATO") = IGridCarico.CurrentRow.Cells("QTA_USATO").Value
                _DtCaricoMagazzinoFrontEnd.Rows.Item(i)("QTA_SAGGIO") = IGridCarico.CurrentRow.Cells("QTA_SAGGIO").Value
                _DtCaricoMagazzinoFrontEnd.AcceptChanges()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the book card for the typed ISBN as a modal dialog; a negative CDPAR means the ISBN
    ''' was not found. In single-book mode the form queue held by _cStack is updated first.
    ''' </summary>
    Private Sub CmdSchedaLibro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSchedaLibro.Click
        Dim cLibri As New ANLIB0F(txtISBN.Text.Trim)
        If cLibri.CDPAR < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If _IIsbnEsterno.Trim.Length > 0 Then
            _cStack.NascondiFormCoda()
            _cStack.addItem("FrmSchedaLibro")
        End If
        Dim Frms As New FrmSchedaLibro(cLibri.CDPAR)
        Frms.ShowDialog()
        Frms.Dispose()
    End Sub

    Private Sub IGridCarico_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridCarico.SelectionChanged
        CmdCancellaRiga.Enabled = True
    End Sub
End Class
