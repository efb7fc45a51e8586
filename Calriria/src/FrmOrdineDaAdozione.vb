' Shows a caller-supplied table of adoption books in an iGrid, lets the user tick the books to
' buy, and saves each ticked book as an order line. The constructor adds a boolean SEL column to
' the table and makes sure customer 9999 exists. Load fills and lays out the grid and clears every
' tick. Shown focuses the first cell and then clears _InLoading, which the grid event handlers
' check before acting. Each change to the ticks recalculates the purchase totals and turns TSalva
' on or off. TSalva_Click builds rows on the TBL_ORDINI schema and inserts them together for
' customer 9999.
Imports dbutility
Imports dbutility.CalriRia
Imports dbutility.CalriRia.Database.Mapping
Imports TenTec.Windows.iGridLib
Public Class FrmOrdineDaAdozione


    ''' <summary>
    ''' Stays True until the end of the Shown handler. The KeyPress, Enter and DoubleClick handlers
    ''' exit early while it is True, so the focus and edit actions in Shown cannot flip a tick.
    ''' </summary>
    Dim _InLoading As Boolean = True

    ''' <summary>
    ''' This is the caller's DataTable object, not a copy, so the SEL column added below also
    ''' appears in the caller's table.
    ''' </summary>
    Dim _DtLibri As DataTable

    Dim _Scuola As String = ""
    Dim _classe As String = ""
    Dim _sezione As String = ""
    Dim _specializzazione As String = ""

    Public Sub New(ByVal iDtLibriDAAdozioni As DataTable, _
                   ByVal iScuola As String, _
                   ByVal iClasse As String, _
                   ByVal iSeziona As String, _
                   ByVal iSpecializzazione As String)
        MyBase.New()

        InitializeComponent()

        _DtLibri = iDtLibriDAAdozioni
        ' Columns.Add throws if the table already has a column named SEL, for example when the
        ' same table is passed in again. The empty Catch ignores that, and the existing column is
        ' then used.
        Try
            _DtLibri.Columns.Add("SEL", Type.GetType("System.Boolean"))
        Catch ex As Exception
        End Try
        ' Commits pending row states so every row is Unchanged before it is shown.
        _DtLibri.AcceptChanges()


        _Scuola = iScuola
        _classe = iClasse
        _sezione = iSeziona
        _specializzazione = iSpecializzazione


        ' Loads customer 9999, the customer code every order row gets in TSalva_Click. A negative
        ' CODCLI is taken to mean no record, and one is then built from the company configuration
        ' and inserted.
        Dim rCliente As New ANACLI0F(9999)
        If rCliente.CODCLI < 0 Then
            rCliente.CODCLI = 9999
            rCliente.TIPO = Strutture.TCliente.Cliente
            rCliente.NOME = InfoAzienda._cAppConfig.RagSoc
            Try
                ' Trim throws if TelUff1 is Nothing. The Catch then leaves TEL unset and lets the
                ' insert go ahead.
                rCliente.TEL = InfoAzienda._cAppConfig.TelUff1.Trim
            Catch ex As Exception
            End Try
            rCliente.TEL2 = ""
            rCliente.Fax = InfoAzienda._cAppConfig.TelFax.Trim
            ' Any error text goes into PublicVariabili._pErrore. The result is not checked here,
            ' and construction carries on.
            rCliente._Inserisci(rCliente, PublicVariabili._pErrore)
        End If

    End Sub

    Private Sub FrmOrdineDaAdozione_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        TxtScuola.Text = _Scuola
        TxtClasse_2strip.Text = _classe
        TxtSez_2Strip.Text = _sezione
        TxtSpecializzazione.Text = _specializzazione

        ' FillWithData creates one grid column per table column. LayOutGriglia then finds the
        ' columns by their header text.
        IGridRisultato.FillWithData(_DtLibri)

        LayOutGriglia()

        ' The SEL values added in the constructor start as DBNull. Setting each one to False gives
        ' every row a Boolean, which the True/False comparisons elsewhere depend on.
        SettaTuttiiCheckLibri(False)

    End Sub

    Private Sub FrmOrdineDaAdozione_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        IGridRisultato.Focus()
        ' Selects the first cell and opens it for editing while _InLoading is still True, so the
        ' Enter event raised by Focus does not toggle that row.
        IGridRisultato.Cells(0, 0).Selected = True
        IGridRisultato.PerformAction(iGActions.CellEnterCurrent)
        IGridRisultato.PerformAction(iGActions.CellBeginEdit)
        ' The full-list totals are computed only once, because no row is added or removed after
        ' loading.
        ControllaTotaleLista()

        _InLoading = False
    End Sub

    ''' <summary>
    ''' Adds up Euro and counts the rows whose sel is True, then enables TSalva only when the count
    ''' is above zero. Example: with two rows ticked at 12.5 and 8, the cost label shows 20.5 in the
    ''' current culture's number format, the count label shows 2, and TSalva is enabled.
    ''' </summary>
    Private Sub ControllaTotaliAcquisti()
        Dim _Acquisti As Integer = 0
        Dim _CostoLibriDaAcquistare As Double = 0

        Dim Riga As Integer = -1
        For Riga = 0 To IGridRisultato.Rows.Count - 1
            If IGridRisultato.Rows(Riga).Cells("sel").Value = True Then
                _CostoLibriDaAcquistare += IGridRisultato.Rows(Riga).Cells("Euro").Value
                _Acquisti += 1
            End If
        Next
        lblTotCostoDaAcquistare.Text = _CostoLibriDaAcquistare.ToString.Trim
        lblTotDaAcquitare.Text = _Acquisti.ToString.Trim

        If _Acquisti = 0 Then
            TSalva.Enabled = False
        Else
            TSalva.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Totals Euro across every row, ticked or not, and shows the row count next to it.
    ''' </summary>
    Private Sub ControllaTotaleLista()
        Dim _CountLibri As Integer = IGridRisultato.Rows.Count

        Dim _totaleListaLibri As Double = 0

        Dim Riga As Integer = -1
        For Riga = 0 To IGridRisultato.Rows.Count - 1
            _totaleListaLibri += IGridRisultato.Rows(Riga).Cells("Euro").Value
        Next
        lblTotCosto.Text = _totaleListaLibri.ToString.Trim
        lblTotNumero.Text = _CountLibri.ToString.Trim

    End Sub


    ''' <summary>
    ''' Upper-cases each column's header to pick a case. Known columns are shown with their
    ''' captions, widths and formats, and every other column is hidden. The hidden ones, such as
    ''' CDPAR, CODISBN, codMat and CODED, still hold the values TSalva_Click reads. BeginUpdate and
    ''' EndUpdate hold back repainting until all the columns are set.
    ''' </summary>
    Private Sub LayOutGriglia()

        IGridRisultato.BeginUpdate()


        Dim iiCol As Integer = 0

        For iiCol = 0 To IGridRisultato.Cols.Count - 1
            Select Case IGridRisultato.Cols(iiCol).Text.ToString.ToUpper
                Case "AUTORE"
                    IGridRisultato.Cols(iiCol).Visible = True
                    IGridRisultato.Cols(iiCol).Text = "Autore"
                    IGridRisultato.Cols(iiCol).Width = 130
                    IGridRisultato.Cols(iiCol).CellStyle.ReadOnly = iGBool.False
                Case "TITOLO"
                    IGridRisultato.Cols(iiCol).Visible = True
                    IGridRisultato.Cols(iiCol).Text = "Titolo"
                    IGridRisultato.Cols(iiCol).AutoWidth()
                    IGridRisultato.Cols(iiCol).CellStyle.ReadOnly = iGBool.False
                Case "EDITORE"
                    IGridRisultato.Cols(iiCol).Visible = True
                    IGridRisultato.Cols(iiCol).Text = "Editore"
                    IGridRisultato.Cols(iiCol).Width = 130
                    IGridRisultato.Cols(iiCol).CellStyle.ReadOnly = iGBool.False
                Case "MATERIA"
                    IGridRisultato.Cols(iiCol).Visible = True
                    IGridRisultato.Cols(iiCol).Text = "Materia"
                    IGridRisultato.Cols(iiCol).AutoWidth()
                    IGridRisultato.Cols(iiCol).CellStyle.ReadOnly = iGBool.False
                Case "EURO"
                    IGridRisultato.Cols(iiCol).Visible = True
                    IGridRisultato.Cols(iiCol).Text = "Prezzo"
                    IGridRisultato.Cols(iiCol).CellStyle.TextAlign = iGContentAlignment.MiddleRight
                    IGridRisultato.Cols(iiCol).CellStyle.ReadOnly = iGBool.False
                    IGridRisultato.Cols(iiCol).AutoWidth()
                    ' Shows the price with a euro sign, thousands grouping and two decimals, using
                    ' the current culture's separators.
                    IGridRisultato.Cols(iiCol).CellStyle.FormatString = "{0:€#,##0.00}"
                Case "POSSESSO"
                    IGridRisultato.Cols(iiCol).Visible = True
                    IGridRisultato.Cols(iiCol).Text = "Poss."
                    IGridRisultato.Cols(iiCol).CellStyle.ReadOnly = iGBool.False
                    IGridRisultato.Cols(iiCol).AutoWidth()
                Case "CONSIGLIATO"
                    IGridRisultato.Cols(iiCol).Visible = True
                    IGridRisultato.Cols(iiCol).Text = "Cons."
                    IGridRisultato.Cols(iiCol).CellStyle.ReadOnly = iGBool.False
                    IGridRisultato.Cols(iiCol).AutoWidth()
                Case "SEL"
                    IGridRisultato.Cols(iiCol).Visible = True
                    IGridRisultato.Cols(iiCol).Text = "Sel."
                    IGridRisultato.Cols(iiCol).AutoWidth()
                Case Else
                    IGridRisultato.Cols(iiCol).Visible = False
                    IGridRisultato.Cols(iiCol).CellStyle.ReadOnly = iGBool.False

            End Select


        Next


        IGridRisultato.EndUpdate()


    End Sub


    ''' <summary>
    ''' Sets every row's tick to the given value. It does not refresh the totals or TSalva, so
    ''' callers must do that.
    ''' </summary>
    Private Sub SettaTuttiiCheckLibri(ByVal iFlagSett As Boolean)
        Dim _iiR As Integer = 0
        For _iiR = 0 To IGridRisultato.Rows.Count - 1
            IGridRisultato.Rows(_iiR).Cells("sel").Value = iFlagSett
        Next


    End Sub

    ''' <summary>
    ''' Flips every row's tick while the form is disabled under a wait cursor. _ElementiSettati
    ''' becomes True when any row goes from False to True, which means at least one tick exists
    ''' afterwards.
    ''' </summary>
    Private Sub InvertiSelelzione()
        Cursor = Cursors.WaitCursor
        Enabled = False
        Dim _ElementiSettati As Boolean = False
        Dim _iiR As Integer = 0
        For _iiR = 0 To IGridRisultato.Rows.Count - 1
            Select Case IGridRisultato.Rows(_iiR).Cells("sel").Value
                Case Is = False
                    IGridRisultato.Rows(_iiR).Cells("sel").Value = True
                    _ElementiSettati = True
                Case Is = True
                    IGridRisultato.Rows(_iiR).Cells("sel").Value = False
            End Select

        Next
        ' Example: ticks True, False, False become False, True, True, so _ElementiSettati is True
        ' and the totals are recalculated. When no row was newly ticked, none is ticked now, and
        ' the labels are zeroed directly.
        If _ElementiSettati Then
            TSalva.Enabled = True
            ControllaTotaliAcquisti()
        Else
            TSalva.Enabled = False
            lblTotCostoDaAcquistare.Text = "0,00"
            lblTotDaAcquitare.Text = "0"
        End If

        Cursor = Cursors.Arrow
        Enabled = True
    End Sub

    Private Sub IGridRisultato_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles IGridRisultato.KeyPress
        If _InLoading Then Exit Sub

        ' The Enter key toggles the tick on the current row and refreshes the totals.
        If e.KeyChar = ChrW(Keys.Enter) Then
            Dim _iiIndexRow As Integer
            _iiIndexRow = IGridRisultato.CurRow.Index
            IGridRisultato.Rows(_iiIndexRow).Cells("sel").Value = Not IGridRisultato.Rows(_iiIndexRow).Cells("sel").Value
            ControllaTotaliAcquisti()

        Else

        End If
    End Sub

    ''' <summary>
    ''' Each time the grid gains focus without a mouse click after loading, the current row's tick is flipped.
    ''' </summary>
    Private Sub IGridRisultato_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridRisultato.Enter
        If _InLoading Then Exit Sub
        ' Exits if a mouse button is down when focus arrives, so clicking into the grid does not
        ' toggle a row.
        If Windows.Forms.Control.MouseButtons <> Windows.Forms.MouseButtons.None Then Exit Sub
        Dim _iiIndexRow As Integer

        _iiIndexRow = IGridRisultato.CurRow.Index
        IGridRisultato.Rows(_iiIndexRow).Cells("sel").Value = Not IGridRisultato.Rows(_iiIndexRow).Cells("sel").Value
        ControllaTotaliAcquisti()
    End Sub

    Private Sub IGridRisultato_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles IGridRisultato.DoubleClick
        If _InLoading Then Exit Sub
        ' A double-click with no current row, for example on an empty grid, does nothing.
        If IGridRisultato.CurRow Is Nothing Then Exit Sub

        Dim _iiIndexRow As Integer
        _iiIndexRow = IGridRisultato.CurRow.Index

        IGridRisultato.Rows(_iiIndexRow).Cells("sel").Value = Not IGridRisultato.Rows(_iiIndexRow).Cells("sel").Value
        ControllaTotaliAcquisti()

    End Sub

    Private Sub TEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TEsci.Click
        ' Choosing No keeps the form open with its ticks as they are.
        If MessageBox.Show("attenzione !!! " & ChrW(13) & ChrW(10) & _
                           "si sta uscendo senza effettuare nessun ordine" & ChrW(13) & ChrW(10) & _
                           "Continuare?", _
                           "Chiudi maschera ", _
                           MessageBoxButtons.YesNo, _
                           MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub TAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TAll.Click
        ' Ticks every row. ControllaTotaliAcquisti then fills in the purchase totals.
        SettaTuttiiCheckLibri(True)
        ControllaTotaliAcquisti()
        TSalva.Enabled = True

    End Sub

    Private Sub TDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TDel.Click
        ' Clears every tick and resets the purchase labels directly instead of recalculating them.
        SettaTuttiiCheckLibri(False)
        lblTotCostoDaAcquistare.Text = "0,00"
        lblTotDaAcquitare.Text = "0"
        TSalva.Enabled = False

    End Sub

    Private Sub TInverti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TInverti.Click

        InvertiSelelzione()

    End Sub

    Private Sub TSalva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSalva.Click

        Dim Riga As Integer = 0
        Cursor = Cursors.WaitCursor
        Enabled = False

        Dim objOrdini As New TBL_ORDINI

        Dim CampiDB As DataTable = Nothing
        ' Fills CampiDB with the TBL_ORDINI column layout. One new row is added to it for each
        ' ticked book.
        objOrdini._GetSchema(CampiDB, PublicVariabili._pErrore)

        For Riga = 0 To IGridRisultato.Rows.Count - 1

            If IGridRisultato.Rows(Riga).Cells("sel").Value = True Then

                Dim dRow As DataRow = CampiDB.NewRow

                ' Loads the book record by CDPAR. CInt throws if that cell does not hold an
                ' integer string.
                Dim _ANLIB0F As New ANLIB0F(CInt(IGridRisultato.Rows(Riga).Cells("CDPAR").Value.ToString.Trim))

                ' ID, NumeroOrdine and CodiceCliente get the same fixed values on every row. The
                ' customer is the 9999 record that the constructor makes sure exists.
                dRow.Item("ID") = 1
                dRow.Item("NumeroOrdine") = 0
                dRow.Item("CodiceCliente") = 9999
                dRow.Item("DenominazioneCLiente") = InfoAzienda._cAppConfig.RagSoc
                dRow.Item("ISBN") = IGridRisultato.Rows(Riga).Cells("CODISBN").Value
                dRow.Item("FkAnalib") = IGridRisultato.Rows(Riga).Cells("CDPAR").Value
                dRow.Item("FkMat") = IGridRisultato.Rows(Riga).Cells("codMat").Value
                dRow.Item("CODED") = IGridRisultato.Rows(Riga).Cells("CODED").Value

                ' Uses the book's own CODDIS when it is not blank. Otherwise it takes CODDIS from
                ' the first row of the join search. If the search returns no rows, CodDistr keeps
                ' the value NewRow gave it.
                If _ANLIB0F.CODDIS.Trim.Length = 0 Then
                    Dim _dtTableDistri As DataTable = _ANLIB0F.GetRecordJoinRicerca_AsDataTable(_ANLIB0F, PublicVariabili._pErrore, False)
                    If Not _dtTableDistri Is Nothing AndAlso _dtTableDistri.Rows.Count > 0 Then
                        dRow.Item("CodDistr") = _dtTableDistri.Rows(0).Item("CODDIS").ToString
                    End If
                Else
                    dRow.Item("CodDistr") = _ANLIB0F.CODDIS
                End If

                ' Each ticked book is ordered with a quantity of 1 and 0 received.
                dRow.Item("QtaOrd") = 1
                dRow.Item("QtaRic") = 0
                dRow.Item("FKPrenotazione") = -1
                dRow.Item("DataIns") = Now
                dRow.Item("DataMod") = Now
                dRow.Item("ANNO") = Now.Year
                dRow.Item("DataOrd") = Now
                ' These two dates are stored as database NULL.
                dRow.Item("DataRic") = System.Convert.DBNull
                dRow.Item("DataInvio") = System.Convert.DBNull
                dRow.Item("Istampato") = 0
                ' Every row is saved with state CARICATO and the status text below.
                dRow.Item("FKStato") = OrdiniSQL.STATO_ORDINE.CARICATO
                dRow.Item("Stato") = "Ordine Da Riassortimento"

                dRow.Item("IdUser") = Utente.IdUtente

                CampiDB.Rows.Add(dRow)

            End If
        Next
        ' Marks all the added rows Unchanged before the table is passed to _InsertMassivo.
        CampiDB.AcceptChanges()

        ' Cleared so that any text shown after the insert comes only from _InsertMassivo.
        PublicVariabili._pErrore = ""
        ' On failure the error is shown and the form is re-enabled with its ticks intact, so the
        ' save can be tried again. On success the form is closed and disposed.
        If Not objOrdini._InsertMassivo(CampiDB, PublicVariabili._pErrore) Then
            MessageBox.Show(PublicVariabili._pErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Cursor = Cursors.Arrow
            Enabled = True
        Else
            MessageBox.Show("Operazione Conclusa con successo", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Cursor = Cursors.Arrow
            Enabled = True
            Me.Close()
            Me.Dispose()
        End If

    End Sub
End Class
