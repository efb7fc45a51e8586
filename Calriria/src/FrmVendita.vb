' Records a counter sale of one book and, optionally, the delivery of a reservation for it. The
' constructor loads the book, the empty cash and stock table schemas, the discount tables and,
' when the caller passes a nonzero reservation count, the reservations for the book's ISBN. The
' three quantity check boxes choose the discount column applied to the list price and the stock
' columns that are decremented. Salva writes a cash row, then a stock movement, then the
' reservation and order updates; each step reports failure through PublicVariabili._pErrore. The
' outcome is left in the public _Esito, and the form is hidden rather than closed.
Imports dbutility.CalriRia.Database.Mapping

Public Class FrmVendita

    ''' <summary>
    ''' Stock counts passed in by the caller; they are only shown in the read-only text boxes on
    ''' Load and never recomputed here.
    ''' </summary>
    Private _MAG1 As Integer
    Private _MAG2 As Integer
    Private _MAG3 As Integer
    Private _TOTMAG As Integer
    ''' <summary>
    ''' Reservation count from the caller; zero skips loading reservations and disables the
    ''' reservation check box on Load.
    ''' </summary>
    Private _INPRENOTAZIONEA As Integer
    Private _iCdPar As Integer

    ''' <summary>
    ''' True until the constructor has bound the discount combo, so that CkQta1_CheckedChanged
    ''' ignores changes made during setup.
    ''' </summary>
    Private _InLoading As Boolean = True
    ''' <summary>
    ''' Written into FKDISTRIB of every stock row this form creates.
    ''' </summary>
    Private _CodiceCampoDistributoreDefault As Integer = 110124


    Private objLibro As ANLIB0F
    Private oBJCassaGiornaliera As New TBL_CASSAGIORNALIERA
    Private OBJPrenotazioni As New TBL_PRENOTAZIONI
    Private objMagazzino As New TBL_CARICO
    Private _DtCassaGiornaliera As New DataTable("Cassa")
    Private _DtMagazzino As DataTable
    Private _DtPrenotazioni As New DataTable("Pren")
    Private _DvPrenotazioni As DataView

    ''' <summary>
    ''' Read by the caller after the form is hidden: True only when every save step in
    ''' cmdSalva_Click succeeded.
    ''' </summary>
    Public _Esito As Boolean = False

    Public Sub New(ByVal iCdPAr As Integer, ByVal imag1 As Integer, ByVal imag2 As Integer, ByVal imag3 As Integer, ByVal itot As Integer, ByVal iInprenotazione As Integer)

        InitializeComponent()

        _MAG1 = imag1
        _MAG2 = imag2
        _MAG3 = imag3
        _TOTMAG = itot
        _INPRENOTAZIONEA = iInprenotazione
        _iCdPar = iCdPAr

        Me.objLibro = New ANLIB0F(_iCdPar)


        ' Only the column layout is loaded here; InserisciCassa and InserisciRigaCarico fill one
        ' row into these tables per save.
        oBJCassaGiornaliera._GetSchema(_DtCassaGiornaliera, PublicVariabili._pErrore)
        objMagazzino._GetSchema(_DtMagazzino, PublicVariabili._pErrore)

        ' Reservations are fetched by the book's ISBN, and only when the caller reports some, so
        ' _DvPrenotazioni stays unset otherwise.
        If iInprenotazione > 0 Then
            OBJPrenotazioni.Isbn = objLibro.CODISBN
            _DtPrenotazioni = OBJPrenotazioni._GetElencoPrenotazioniJOIN_asDataTable(OBJPrenotazioni, True, PublicVariabili._pErrore, False)
            _DvPrenotazioni = _DtPrenotazioni.DefaultView
        End If


        ' The discount combo must be bound before _InLoading is cleared, because binding sets the
        ' check box tags that the price calculation reads.
        ConnettiCombo()
        _InLoading = False
    End Sub

    Private Sub FrmVendita_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Txt_Mag_GF_Incorso_Nuovo.Text = _MAG1
        Me.Txt_Mag_GF_Incorso_usato.Text = _MAG2
        Me.Txt_Mag_GF_Incorso_saggio.Text = _MAG3
        Me.Txt_Mag_GF_Incorso_tot.Text = _TOTMAG
        Me.TxtInPrenotazione_InCorso.Text = _INPRENOTAZIONEA

        ' With no reservations the sale can only be a plain counter sale, so the check box is
        ' disabled and greyed.
        If _INPRENOTAZIONEA = 0 Then
            Me.CkInPrenotazione.Enabled = False
            Me.CkInPrenotazione.TextColor = Color.Gray
        End If

        Try

            Me.TextIsbn.Text = objLibro.CODISBN
            Me.TextTitolo.Text = objLibro.TITOLO
            Me.TextAutore.Text = objLibro.AUTORE
            ' Both the read-only list price and the editable sale price start at the book's EURO
            ' value, with a quantity of one.
            Me.DprezzoLeggi.Value = objLibro.EURO

            Dim objED As New ANEDI0F(objLibro.CODED)
            Me.TextEdt.Text = objED.EDITORE
            Me.Dprezzo.Value = objLibro.EURO
            Me.iQta.Value = 1


            ' _DtPrenotazioni is created empty, so the grid is filled only when the reservation
            ' query actually returned rows.
            If Not _DtPrenotazioni Is Nothing AndAlso _DtPrenotazioni.Rows.Count > 0 Then
                Me.IGridPrenotazioni.FillWithData(_DtPrenotazioni)
                ModificaLayoutDataGrid()
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub FrmVendita_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        iQta.Focus()
    End Sub

    Private Sub cmbSconti_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSconti.SelectedIndexChanged
        ' Copies the selected table's three percentages into the tags of the three quantity check
        ' boxes, then reprices. If several boxes are checked, the later ones overwrite Dprezzo, so
        ' CkQta3 wins over ckQta2, which wins over CkQta1.
        Dim iIndex As Integer = cmbSconti.SelectedIndex
        Dim dt As DataTable = CType(cmbSconti.DataSource, DataTable)

        CkQta1.Tag = dt.Rows(iIndex)("Sconto1")
        ckQta2.Tag = dt.Rows(iIndex)("Sconto2")
        CkQta3.Tag = dt.Rows(iIndex)("Sconto3")


        If CkQta1.Checked = True Then
            ' Worked example: EURO 20 with a Sconto1 of 15 gives 20 - (20 * 15 / 100) = 17.
            Dprezzo.Value = objLibro.EURO - ((objLibro.EURO * CkQta1.Tag) / 100)
        End If

        If ckQta2.Checked = True Then
            Dprezzo.Value = objLibro.EURO - ((objLibro.EURO * ckQta2.Tag) / 100)
        End If

        If CkQta3.Checked = True Then
            Dprezzo.Value = objLibro.EURO - ((objLibro.EURO * CkQta3.Tag) / 100)
        End If
    End Sub

    Private Sub CkInPrenotazione_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkInPrenotazione.CheckedChanged

        ' Checking enables the reservation group and moves focus to the customer filter;
        ' unchecking returns focus to the quantity.
        If Me.CkInPrenotazione.Checked = True Then
            Me.GrINPrenotazioni.Enabled = True
            Me.CkInPrenotazione.TextColor = Color.Navy
            Me.TxtCli.Focus()
        Else
            Me.GrINPrenotazioni.Enabled = False
            Me.CkInPrenotazione.TextColor = Color.Red
            Me.iQta.Focus()
        End If

    End Sub

    Private Sub TxtCli_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCli.TextChanged
        Dim sFIltro As String = ""

        ' Builds a prefix filter on the customer name: the text is upper-cased, its single quotes
        ' are doubled for the filter syntax, it is passed through EscapeLike, and % is appended.
        ' Blank text leaves the filter empty, which shows every reservation.
        If Me.TxtCli.Text.Trim.Length > 0 Then
            sFIltro &= "Denominazione LIKE '" & EscapeLike(Me.TxtCli.Text.ToUpper.Replace("'", "''")) & "%'"
        End If

        _DvPrenotazioni.RowFilter = sFIltro

        ' The grid is refilled from the view, and the layout is reapplied because refilling
        ' restores the column headings.
        ConnettiDataGrid(_DvPrenotazioni)
    End Sub

    Private Sub CkQta1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkQta1.CheckedChanged

        ' Only this handler checks _InLoading; the price is recomputed from the list price each
        ' time, so any earlier manual price is replaced.
        If _InLoading = True Then Exit Sub

        If Me.CkQta1.Checked = True Then
            Me.CkQta1.TextColor = Color.Navy
            Dprezzo.Value = objLibro.EURO - ((objLibro.EURO * CkQta1.Tag) / 100)
        Else
            Me.CkQta1.TextColor = Color.Red
        End If

    End Sub

    Private Sub ckQta2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckQta2.CheckedChanged
        If Me.ckQta2.Checked = True Then
            Me.ckQta2.TextColor = Color.Navy
            Dprezzo.Value = objLibro.EURO - ((objLibro.EURO * ckQta2.Tag) / 100)
        Else
            Me.ckQta2.TextColor = Color.Red
        End If
    End Sub

    Private Sub CkQta3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkQta3.CheckedChanged

        If Me.CkQta3.Checked = True Then
            Me.CkQta3.TextColor = Color.Navy
            Dprezzo.Value = objLibro.EURO - ((objLibro.EURO * CkQta3.Tag) / 100)
        Else
            Me.CkQta3.TextColor = Color.Red
        End If

    End Sub

    Private Sub cmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click

        ' A sale from a reservation needs a selected grid row, because the customer code and
        ' reservation id are read from it below.
        If Me.CkInPrenotazione.Checked = True Then
            If Me.IGridPrenotazioni.SelectedRows.Count = 0 Then
                MessageBox.Show("Attenzione !!! " & ControlChars.NewLine & "VENDITA DA PRENOTAZIONE" & ControlChars.NewLine & "SELEZIONARE UN CLIENTE", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If


        ' The form is disabled during the save. Every Exit Sub inside the Try still runs the
        ' Finally, so the form is re-enabled on failure too.
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Try

        Dim iCodCli As Integer = -1
        Dim iID_Prenotazione As Integer = -1
        If Me.CkInPrenotazione.Checked = True Then
            ' CodCli and id are read from the selected row's cells even though
            ' ModificaLayoutDataGrid hides those columns.
            iCodCli = CType(Me.IGridPrenotazioni.SelectedRows(0).Cells.Item("CodCli").Value, Integer)
            iID_Prenotazione = CType(Me.IGridPrenotazioni.SelectedRows(0).Cells.Item("id").Value, Integer)
        End If

        ' The cash entry, stock movement and reservation update are separate calls made in this
        ' order. The reservation and order are only touched when the sale comes from a
        ' reservation. A failed call stops the sale with its message, before the next one.
        PublicVariabili._pErrore = ""
        InserisciCassa(iCodCli, _iCdPar)
        If PublicVariabili._pErrore <> "" Then
            MessageBox.Show("Attenzione " & vbCrLf & "registrazione in cassa non eseguita: " & PublicVariabili._pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        PublicVariabili._pErrore = ""
        InserisciRigaCarico()
        If PublicVariabili._pErrore <> "" Then
            MessageBox.Show("Attenzione " & vbCrLf & "scarico del magazzino non eseguito: " & PublicVariabili._pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If Me.CkInPrenotazione.Checked = True Then
            ModificaPrenotazione(iID_Prenotazione, iCodCli)
            If PublicVariabili._pErrore <> "" Then
                MessageBox.Show("Attenzione " & vbCrLf & "prenotazione non aggiornata: " & PublicVariabili._pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        End If

        Finally
            Me.Enabled = True
            Me.Cursor = Cursors.Arrow
        End Try
        ' Reached only when no step reported an error; the early exits leave _Esito False and the
        ' form open.
        MessageBox.Show("Operazione Conclusa", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        _Esito = True
        ' Hide keeps the instance alive so the caller can read _Esito.
        Me.Hide()

    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        _Esito = False
        Me.Hide()
    End Sub


    Private Sub ConnettiCombo()
        Dim objsconti As New DIZ_SCONTI

        Dim dt As DataTable = objsconti._GetAllRecord(PublicVariabili._pErrore)
        ' When the query returns nothing or no rows, a placeholder row with all three discounts at
        ' zero is put at index 0. The combo therefore always has a row 0, and prices stay at the
        ' list price.
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then

            ' A Nothing result gets a table built with the same five columns the combo and the tag
            ' assignments read.
            If dt Is Nothing Then
                dt = New DataTable
                dt.Columns.Add("id", GetType(Integer))
                dt.Columns.Add("Denominazione", GetType(String))
                dt.Columns.Add("Sconto1", GetType(Decimal))
                dt.Columns.Add("Sconto2", GetType(Decimal))
                dt.Columns.Add("Sconto3", GetType(Decimal))
            End If

            Dim dr As DataRow = dt.NewRow
            dr("id") = -1
            dr("Denominazione") = "- Nessuna Tab. Sconti -"
            dr("Sconto1") = 0
            dr("Sconto2") = 0
            dr("Sconto3") = 0

            dt.Rows.InsertAt(dr, 0)

        End If

        Me.cmbSconti.DisplayMember = "Denominazione"
        Me.cmbSconti.ValueMember = "id"
        Me.cmbSconti.DataSource = dt


        ' Row 0 is selected and its discounts are copied to the tags directly, so the tags hold
        ' row 0's values whether or not the selection event has run.
        Me.cmbSconti.SelectedIndex = 0

        CkQta1.Tag = dt.Rows(0)("Sconto1")
        ckQta2.Tag = dt.Rows(0)("Sconto2")
        CkQta3.Tag = dt.Rows(0)("Sconto3")
    End Sub

    Private Sub ConnettiDataGrid(ByVal IdV As DataView)
        Me.IGridPrenotazioni.FillWithData(IdV)
        ModificaLayoutDataGrid()
    End Sub

    Private Sub ModificaLayoutDataGrid()

        ' Columns are matched by upper-cased header text: the four known ones are renamed and
        ' auto-sized, and every other column is hidden.
        For i As Integer = 0 To Me.IGridPrenotazioni.Cols.Count - 1
            Select Case ((Me.IGridPrenotazioni.Cols.Item(i).Text)).ToString.ToUpper
                Case "DENOMINAZIONE"
                    Me.IGridPrenotazioni.Cols.Item(i).Text = "Cliente"

                    Me.IGridPrenotazioni.Cols.Item(i).Visible = True
                    Me.IGridPrenotazioni.Cols.Item(i).AutoWidth(True)
                Case "DATAPRENOTAZIONE"
                    Me.IGridPrenotazioni.Cols.Item(i).Text = "Prenotato il"
                    Me.IGridPrenotazioni.Cols.Item(i).Visible = True
                    Me.IGridPrenotazioni.Cols.Item(i).AutoWidth(True)

                Case "DATAORDINE"
                    Me.IGridPrenotazioni.Cols.Item(i).Text = "Ordinato il"
                    Me.IGridPrenotazioni.Cols.Item(i).Visible = True
                    Me.IGridPrenotazioni.Cols.Item(i).AutoWidth(True)
                Case "DATARICEVUTO"
                    Me.IGridPrenotazioni.Cols.Item(i).Text = "Ricevuto il"
                    Me.IGridPrenotazioni.Cols.Item(i).Visible = True
                    Me.IGridPrenotazioni.Cols.Item(i).AutoWidth(True)

                Case Else
                    Me.IGridPrenotazioni.Cols.Item(i).Visible = False
            End Select
        Next
    End Sub

    Private Sub InserisciRigaCarico()
        Dim dr As DataRow = _DtMagazzino.NewRow
        dr("DataIns") = Now
        ' The document number is one more than the current maximum read from the stock table.
        dr("NDOC") = objMagazzino._getMaxNumeroDocumento + 1
        dr("ISBN") = Me.TextIsbn.Text
        dr("FK_ANALIB") = objLibro.CDPAR
        ' Each checked type gets the quantity as a negative movement. For example, a quantity of 2
        ' with CkQta1 and CkQta3 checked writes QTA_NUOVO -2, QTA_USATO 0 and QTA_SAGGIO -2.
        If Me.CkQta1.Checked = True Then
            dr("QTA_NUOVO") = -iQta.Value
        Else
            dr("QTA_NUOVO") = 0
        End If

        If Me.ckQta2.Checked = True Then
            dr("QTA_USATO") = -iQta.Value
        Else
            dr("QTA_USATO") = 0
        End If


        If Me.CkQta3.Checked = True Then
            dr("QTA_SAGGIO") = -iQta.Value
        Else
            dr("QTA_SAGGIO") = 0
        End If

        dr("PROVENIENZA") = "VENDUTO AL BANCO"

        ' The row stores the unit price from Dprezzo, after any discount or manual edit, not the
        ' list price.
        dr("PREZZO") = Me.Dprezzo.Value
        dr("FKDISTRIB") = _CodiceCampoDistributoreDefault
        dr("idutente") = Utente.IdUtente
        dr("ANNO") = Now.Year

        ' Only this sale's row is written: a row left by a Salva that stopped is not sent again.
        _DtMagazzino.Rows.Clear()
        _DtMagazzino.Rows.Add(dr)
        objMagazzino._InserisciMassivo(_DtMagazzino, PublicVariabili._pErrore)
    End Sub

    Private Sub InserisciCassa(ByVal icodCli As Integer, ByVal iCdPar As Integer)


        ' icodCli is above zero only for a sale from a reservation; cmdSalva passes -1 otherwise.
        Dim dr As DataRow = _DtCassaGiornaliera.NewRow
        dr("ID") = 1
        If icodCli > 0 Then

            ' For a reservation, the reference is the reservation id from the selected row, and
            ' the detail text includes that row's customer name and ISBN.
            dr("IdRiferimento") = Me.IGridPrenotazioni.SelectedRows(0).Cells.Item("id").Value
            dr("TipoOperazione") = "PRENOTAZIONE"
            dr("Descrizione") = "CONSEGNA"

            dr("DettaglioDescrizione") = "Cosegna signolo Libro da Prenotazione : " & Me.IGridPrenotazioni.SelectedRows(0).Cells.Item("denominazione").Value & "(ISBN :" & Me.IGridPrenotazioni.SelectedRows(0).Cells.Item("Isbn").Value.ToString & ")"
        Else
            Dim sDesc As String = ""
            ' The type suffix follows the last checked box, so 3 overrides 2, which overrides 1.
            ' With none checked, the description ends in "TIPO " with nothing after it.
            If Me.CkQta1.Checked = True Then sDesc = "1"
            If Me.ckQta2.Checked = True Then sDesc = "2"
            If Me.CkQta3.Checked = True Then sDesc = "3"

            dr("IdRiferimento") = iCdPar
            dr("TipoOperazione") = "VENDITA BANCO"
            dr("Descrizione") = "VENDITA BANCO TIPO " & sDesc
            dr("DettaglioDescrizione") = "Vendita al Banco  : " & Me.TextTitolo.Text

        End If
        dr("DataCassa") = Now
        dr("Qta") = iQta.Value
        dr("pzzounitario") = Dprezzo.Value
        ' The total is the unit price times the quantity, for example 17 * 2 = 34, and payment is
        ' always recorded as cash.
        dr("Tot") = Dprezzo.Value * iQta.Value
        dr("TipoPagamento") = "CONTANTI"
        dr("Anno") = Now.Year
        dr("IdUser") = Utente.IdUtente

        ' The table is cleared first so only this sale's cash row is sent, even after an earlier
        ' Salva that stopped partway.
        _DtCassaGiornaliera.Rows.Clear()
        _DtCassaGiornaliera.Rows.Add(dr)
        If Not _DtCassaGiornaliera Is Nothing AndAlso _DtCassaGiornaliera.Rows.Count > 0 Then
            Me.oBJCassaGiornaliera._InserisciMassivo(_DtCassaGiornaliera, PublicVariabili._pErrore)
        End If

    End Sub

    Private Sub ModificaPrenotazione(ByVal iID_Prenotazione As Integer, ByVal iCodCli As Integer)
        Dim iQtaB As Integer = iQta.Value
        Dim iFkAnalib As Integer = _iCdPar
        Dim iCodiceCliente As Integer = iCodCli

        ' modifica stato ordine

        Dim objPren As New TBL_PRENOTAZIONI(iID_Prenotazione)
        ' The reservation is loaded by id, marked as fulfilled and given today's delivery date.
        objPren.FkStato = Strutture.Prenotazioni.Stato.EVASO
        objPren.Stato = "Prenotazione Evasa"
        ' A received date with a year before 1900 counts as unset and is filled with now, so the
        ' order below also gets a real received date.
        If objPren.DataRicevuto.Year < 1900 Then
            objPren.DataRicevuto = Now
        End If

        objPren.DataConsegna = Now
        ' The reservation is saved before the order is built, because the order copies the
        ' reservation's possibly updated DataRicevuto.
        objPren._Modifica(objPren, PublicVariabili._pErrore)

        Dim objord As New TBL_ORDINI


        ' The order is matched through its reservation id and updated with the received quantity,
        ' book, customer and received date. Any failure lands in PublicVariabili._pErrore for
        ' cmdSalva to report.
        With objord
            .FkPrenotazine = iID_Prenotazione
            .STATO = "Ordine Evaso"
            .FK_STATO = 500

            .QtaRic = iQtaB
            .FkAnalib = _iCdPar
            .CodiceCliente = iCodCli
            .DATARIC = objPren.DataRicevuto


            .DATAMOD = Now
            ._ModificaByPrenotazione(objord, PublicVariabili._pErrore)
        End With

    End Sub

    Private Sub iQta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iQta.KeyPress
        ' Enter moves focus along quantity, then price, then the Salva button, so a sale can be
        ' entered from the keyboard.
        If e.KeyChar = Microsoft.VisualBasic.vbCr Then
            Me.Dprezzo.Focus()
        End If
    End Sub

    Private Sub Dprezzo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dprezzo.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.vbCr Then
            Me.cmdSalva.Focus()
        End If
    End Sub


End Class
