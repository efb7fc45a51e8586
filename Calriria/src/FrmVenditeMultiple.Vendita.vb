' Runs a counter sale of several books at once. Each book becomes a row in a front-end table and a
' warehouse table, matched by Fk_Analib, and the grid is bound to those tables. The discount combo
' and the three quantity checkboxes reprice the current book, or every listed row. Selling writes
' one cash entry per row, then flips the quantities negative and posts the warehouse table in
' bulk, then posts reorder bookings for rows flagged under stock. _InLoading makes the repricing
' handlers stand aside while a book is being loaded, and _IndiceGrigliaSelezionato is the grid row
' that edits apply to, with -1 meaning none.
Imports System.Data.OleDb
Imports dbutility
Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.Database

Partial Public Class FrmVenditeMultiple
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Removes the selected grid row's book from both tables and from _HashIdLibri, rebinds the
    ''' grid, then selects the row above. Only the first matching row in each table is removed, so
    ''' each book id is expected to appear once per table.
    ''' </summary>
    Private Sub CancellaRiga()

        Dim row As TenTec.Windows.iGridLib.iGRow
        Dim vecchioIndiceSelezione As Integer
        Dim selez As DataRow()

        ' The row to delete comes from the grid selection, not from _IndiceGrigliaSelezionato, so
        ' the two may refer to different rows.
        If IGridRisultato.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare una Riga ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        row = IGridRisultato.SelectedRows(0)


        If MessageBox.Show("Si sta elimando la Vendita del Libro " & row.Cells("Titolo").Value & vbCrLf & "Continuare?", "Cancellazione Libro Vendita", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        ' The index is read before the rows are removed and the grid is rebound, because the row
        ' object is not used again after that.
        vecchioIndiceSelezione = row.Index

        ' The id is concatenated into the Select filter expression, so it must be numeric for the
        ' filter to parse.
        selez = _DtMagazinoInsert.Select("Fk_Analib=" & row.Cells("Fk_Analib").Value)
        If selez.Length > 0 Then _DtMagazinoInsert.Rows.Remove(selez(0))

        selez = _DtFrontEnd.Select("Fk_Analib=" & row.Cells("Fk_Analib").Value)
        If selez.Length > 0 Then _DtFrontEnd.Rows.Remove(selez(0))

        _HashIdLibri.Remove(row.Cells("Fk_ANALIB").Value)

        _DtFrontEnd.AcceptChanges()
        _DtMagazinoInsert.AcceptChanges()

        ConnettiGriglia()

        ' Once the grid is empty there is nothing left to save, sell or delete, so the commands
        ' are disabled and no row is reselected.
        If IGridRisultato.Rows.Count = 0 Then
            cmdCancella.Enabled = False
            CmdSchedaLibro.Enabled = False
            cmdSalva.Enabled = False
            cmdVendiEStampa.Enabled = False
            cmdVendiEStampa.Enabled = False
            Exit Sub
        End If

        ' Deleting the first row leaves nothing selected. Otherwise the row just above is
        ' selected, so deleting index 3 selects index 2.
        If vecchioIndiceSelezione = 0 Then Exit Sub
        IGridRisultato.PerformAction(CType(13, TenTec.Windows.iGridLib.iGActions))
        IGridRisultato.PerformAction(CType(0, TenTec.Windows.iGridLib.iGActions))

        IGridRisultato.Rows(vecchioIndiceSelezione - 1).Selected = True
    End Sub

    ''' <summary>
    ''' Builds one cash-register row from a front-end row and writes it at once through the bulk
    ''' insert. Any error comes back in _pErrore, which Vendi checks after each call.
    ''' </summary>
    Private Sub InserisciCassa(ByVal icodCli As Integer, ByVal r As DataRow)
        Dim riga As DataRow

        riga = _DtCassaGiornaliera.NewRow
        riga("ID") = 1


        Dim tipoVendita As String = ""


        ' The sale type follows the last non-zero column in the order new, used, sample. A row
        ' with QTA_USATO 2 and QTA_SAGGIO 1 is recorded as type "3". With all three at zero, the
        ' description ends with an empty type.
        If r("QTA_NUOVO") > 0 Then
            tipoVendita = "1"
        End If
        If r("QTA_USATO") > 0 Then
            tipoVendita = "2"
        End If
        If r("QTA_SAGGIO") > 0 Then
            tipoVendita = "3"
        End If
        riga("IdRiferimento") = r("Fk_Analib")
        riga("TipoOperazione") = "VENDITA BANCO"
        riga("Descrizione") = "VENDITA BANCO TIPO " & tipoVendita
        riga("DettaglioDescrizione") = "Vendita al Banco ISBN: " & r("ISBN").ToString.Trim.ToUpper
        riga("DataCassa") = Now
        ' Qta sums the three columns, e.g. 2 new + 0 + 0 = 2. Tot is copied from the row rather
        ' than recomputed from Qta and the unit price.
        riga("Qta") = r("QTA_NUOVO") + r("QTA_USATO") + r("QTA_SAGGIO")
        riga("pzzounitario") = r("Prezzo_scontato")
        riga("Tot") = r("Tot")
        riga("TipoPagamento") = "CONTANTI"
        riga("Anno") = Now.Year
        riga("IdUser") = Utente.IdUtente

        ' Clearing before adding means the bulk insert sends exactly this one row on each call.
        _DtCassaGiornaliera.Rows.Clear()
        _DtCassaGiornaliera.Rows.Add(riga)

        If _DtCassaGiornaliera IsNot Nothing AndAlso _DtCassaGiornaliera.Rows.Count > 0 Then
            _obJCassaGiornaliera._InserisciMassivo(_DtCassaGiornaliera, _pErrore)
        End If

    End Sub
    ''' <summary>
    ''' Turns positive quantities negative so the warehouse rows record stock leaving. Zero and
    ''' already negative values are left alone, so a second call does not flip them back. Vendi
    ''' calls it just before the bulk warehouse insert.
    ''' </summary>
    Private Sub AggiustaQta()

        Dim i As Integer
        For i = 0 To _DtMagazinoInsert.Rows.Count - 1
            If _DtMagazinoInsert.Rows(i)("QTA_NUOVO") > 0 Then _DtMagazinoInsert.Rows(i)("QTA_NUOVO") = -_DtMagazinoInsert.Rows(i)("QTA_NUOVO")
            If _DtMagazinoInsert.Rows(i)("QTA_USATO") > 0 Then _DtMagazinoInsert.Rows(i)("QTA_USATO") = -_DtMagazinoInsert.Rows(i)("QTA_USATO")
            If _DtMagazinoInsert.Rows(i)("QTA_SAGGIO") > 0 Then _DtMagazinoInsert.Rows(i)("QTA_SAGGIO") = -_DtMagazinoInsert.Rows(i)("QTA_SAGGIO")
        Next

        ' After the sign change every row is marked Unchanged.
        _DtMagazinoInsert.AcceptChanges()

    End Sub
    ''' <summary>
    ''' Applies the form's current values to the selected book through ModificaRiga: the quantity
    ''' type from the checkboxes, the quantity, the price and the under-stock checkbox. It then
    ''' enables the commands, clears the ISBN box and reselects row _IndiceGrigliaSelezionato. Every
    ''' caller checks that this index is &gt;= 0 first.
    ''' </summary>
    Private Sub Modifica()
        Dim tipoQta As Integer = 0


        ' When several boxes are checked the last test wins, so 3 beats 2 beats 1. With none
        ' checked, the type stays 0.
        If CkQta1.Checked Then tipoQta = 1
        If ckQta2.Checked Then tipoQta = 2
        If CkQta3.Checked Then tipoQta = 3

        ModificaRiga(_ObjLibro.CDPAR, tipoQta, iQta.Value, Dprezzo.Value, CkInserissciSottoScorta.Checked, True, False)

        ' The first change enables the commands; later calls find them already enabled.
        If cmdSalva.Enabled = False Then
            cmdSalva.Enabled = True
            cmdVendiEStampa.Enabled = True
            cmdCancella.Enabled = True
            CmdSchedaLibro.Enabled = True
        End If

        TxtIsbn.Text = ""
        TxtIsbn.Focus()

        ' The stored index must still fall inside the grid's rows after ModificaRiga has run.
        If _IndiceGrigliaSelezionato >= 0 Then
            IGridRisultato.CurRow = IGridRisultato.Rows(_IndiceGrigliaSelezionato)
            IGridRisultato.Rows(_IndiceGrigliaSelezionato).Selected = True
        End If

        lblWait.Visible = False
        lblWait.Refresh()
        ' DoEvents lets the hidden label repaint before control returns to the caller.
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Recomputes one grid row from that row's own cells instead of the form's controls. It reloads
    ''' the book by id, takes the quantity type and amount from the row's quantity cells, and prices
    ''' the book with the discount held in the matching checkbox Tag. CambiaSelezioneSconto calls it
    ''' for each row with popolaGriglia False and rebinds only once, at the end.
    ''' </summary>
    Private Sub Modifica(ByVal indiceRiferimento As Integer, ByVal popolaGriglia As Boolean)
        Dim tipoQta As Integer = 0
        Dim qta As Integer = 0
        Dim prezzoScontato As Double = 0
        Dim idLibro As Integer = -1

        idLibro = CInt(IGridRisultato.Rows(indiceRiferimento).Cells("Fk_Analib").Value)

        ' This replaces _ObjLibro, so after the call the form's current book is the book at
        ' indiceRiferimento.
        _ObjLibro = New ANLIB0F(idLibro)

        ' Same last-wins order: sample overrides used, used overrides new, and qta takes the value
        ' of the winning column.
        If IGridRisultato.Rows(indiceRiferimento).Cells("QTA_NUOVO").Value > 0 Then
            tipoQta = 1
            qta = IGridRisultato.Rows(indiceRiferimento).Cells("QTA_NUOVO").Value
        End If
        If IGridRisultato.Rows(indiceRiferimento).Cells("QTA_USATO").Value > 0 Then
            tipoQta = 2
            qta = IGridRisultato.Rows(indiceRiferimento).Cells("QTA_USATO").Value
        End If
        If IGridRisultato.Rows(indiceRiferimento).Cells("QTA_SAGGIO").Value > 0 Then
            tipoQta = 3
            qta = IGridRisultato.Rows(indiceRiferimento).Cells("QTA_SAGGIO").Value
        End If

        ' Price is EURO minus Tag percent of EURO: EURO 20 with Tag 15 gives 20 - 3 = 17. If CDPAR
        ' is not positive, or no quantity is above zero, the price stays 0.
        If _ObjLibro.CDPAR > 0 Then
            If tipoQta = 1 Then prezzoScontato = _ObjLibro.EURO - ((_ObjLibro.EURO * CkQta1.Tag) / 100)
            If tipoQta = 2 Then prezzoScontato = _ObjLibro.EURO - ((_ObjLibro.EURO * ckQta2.Tag) / 100)
            If tipoQta = 3 Then prezzoScontato = _ObjLibro.EURO - ((_ObjLibro.EURO * CkQta3.Tag) / 100)
        End If


        ' The row keeps its own under-stock flag; the form's checkbox belongs to the selected row only.
        ModificaRiga(_ObjLibro.CDPAR, tipoQta, qta, prezzoScontato, IGridRisultato.Rows(indiceRiferimento).Cells("SottoScorta").Value, popolaGriglia, False)

        If cmdSalva.Enabled = False Then
            cmdSalva.Enabled = True
            cmdVendiEStampa.Enabled = True
            cmdCancella.Enabled = True
            CmdSchedaLibro.Enabled = True
        End If

        TxtIsbn.Text = ""
        TxtIsbn.Focus()

        ' Reselection happens only when the grid is repopulated, so the batch pass in
        ' CambiaSelezioneSconto skips it.
        If _IndiceGrigliaSelezionato >= 0 AndAlso popolaGriglia Then
            IGridRisultato.CurRow = IGridRisultato.Rows(_IndiceGrigliaSelezionato)
            IGridRisultato.Rows(_IndiceGrigliaSelezionato).Selected = True
        End If

        lblWait.Visible = False
        lblWait.Refresh()
        Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Makes sure the counter customer with code 9999 exists, then processes every _DtFrontEnd row.
    ''' Returns True only when the cash, warehouse and booking writes all finish without an error.
    ''' On each failure it hides lblWait and shows the message.
    ''' </summary>
    Private Function Vendi() As Boolean

        Dim cliente As ANACLI0F
        Dim codCliOrdine As Integer
        Dim dt As DataTable
        Dim oLibro As ANLIB0F

        cliente = New ANACLI0F(9999)

        ' A negative CODCLI after loading code 9999 is treated as a missing customer, which is
        ' then inserted with code 9999 and the company details from the app config.
        If cliente.CODCLI < 0 Then
            cliente.CODCLI = 9999
            cliente.TIPO = Strutture.TCliente.Cliente
            cliente.NOME = _cAppConfig.RagSoc
            ' Any exception raised while reading the office phone is ignored, so TEL keeps its
            ' loaded value and the insert still goes ahead.
            Try
                cliente.TEL = _cAppConfig.TelUff1.Trim
            Catch ex As Exception

            End Try
            cliente.TEL2 = ""
            cliente.Fax = _cAppConfig.TelFax.Trim


            cliente._Inserisci(cliente, _pErrore)
        End If
        ' codCliOrdine stays -1 and is passed unchanged to InserisciCassa for every row.
        codCliOrdine = -1

        ' dt takes the bookings table's schema, so its rows match what the bookings bulk insert
        ' expects.
        dt = New DataTable("Ordine")
        Dim ObjPrenotazioneTemp As New TBL_PRENOTAZIONI
        ObjPrenotazioneTemp._GetSchema(dt, _pErrore)

        ' Each sold row writes its cash entry first. The warehouse movements and reorder bookings
        ' follow in bulk after the loop. A failed write shows its message and stops the sale there.
        For i As Integer = 0 To _DtFrontEnd.Rows.Count - 1
            ' Clearing _pErrore before each row keeps an earlier message from being read as this
            ' row's failure.
            _pErrore = ""
            InserisciCassa(codCliOrdine, _DtFrontEnd.Rows(i))
            If _pErrore <> "" Then
                lblWait.Visible = False
                MessageBox.Show("Attenzione " & vbCrLf & "registrazione in cassa non eseguita: " & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If


            ' Each under-stock row adds one reorder booking of quantity 1 at the list price,
            ' whatever quantity was sold. FkMat falls back to -1 when the book has no material
            ' code.
            If _DtFrontEnd.Rows(i)("SottoScorta") = True Then
                Dim row As DataRow
                oLibro = New ANLIB0F(CInt(_DtFrontEnd.Rows(i)("Fk_ANALIB").ToString))

                row = dt.NewRow
                row("ID") = 0
                row("CODCLI") = 9999
                row("DENOMINAZIONE") = InfoAzienda._cAppConfig.RagSoc
                row("ISBN") = _DtFrontEnd.Rows(i)("ISBN")
                row("FkAnalib") = _DtFrontEnd.Rows(i)("Fk_ANALIB")
                If oLibro.CODMAT.ToString.Trim.Length > 0 Then
                    row("FkMat") = oLibro.CODMAT
                Else
                    row("FkMat") = -1
                End If
                row("QUANTITA") = 1
                row("PzzoUnitario") = oLibro.EURO
                row("Sconto") = 0
                row("TOTALE") = oLibro.EURO * 1
                row("DataPrenotazione") = Now
                row("DataOrdine") = Convert.DBNull
                row("DataRicevuto") = Convert.DBNull
                row("DataConsegna") = Convert.DBNull
                row("Caparra1") = 0
                row("DataCaparra1") = Convert.DBNull
                row("Caparra2") = 0
                row("DataCaparra2") = Convert.DBNull
                row("Caparra3") = 0
                row("DataCaparra3") = Convert.DBNull
                ' The state id and its description text are set together here and must change
                ' together.
                row("FKStato") = 15
                row("Stato") = "Prenotato per Riassortimento"

                dt.Rows.Add(row)

            End If

        Next
        ' Runs only after every cash entry has succeeded, so a failed cash write leaves the
        ' warehouse quantities positive and unsent.
        AggiustaQta()
        _pErrore = ""
        _cMagazzino._InserisciMassivo(_DtMagazinoInsert, _pErrore)
        If _pErrore <> "" Then
            lblWait.Visible = False
            MessageBox.Show("Attenzione " & vbCrLf & "scarico del magazzino non eseguito: " & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If

        ' Bookings are sent only when at least one row was under stock. This insert reports
        ' failure through its Boolean result, while the cash and warehouse writes are judged by
        ' _pErrore.
        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            If Not ObjPrenotazioneTemp._InserisciMassivo(dt, _pErrore) Then
                lblWait.Visible = False
                MessageBox.Show("Attenzione " & vbCrLf & "prenotazioni di riassortimento non inserite: " & _pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If
        End If

        Return True
    End Function

    ''' <summary>
    ''' Copies the chosen discount's three percentages into the quantity checkbox Tags and reprices
    ''' the current book in Dprezzo. It then reprices each grid row but the last through
    ''' Modifica(ii, False) and rebinds once. It does nothing while _InLoading is set.
    ''' </summary>
    Private Sub CambiaSelezioneSconto()
        If _InLoading Then Exit Sub
        Dim sIndex As Integer = cmbSconti.SelectedIndex

        Dim dtSconti As DataTable

        dtSconti = cmbSconti.DataSource

        ' cmbSconti.DataSource must be a DataTable with Sconto1 to Sconto3 columns whose row order
        ' matches the combo items. A SelectedIndex of -1 would fail on this line.
        CkQta1.Tag = dtSconti.Rows(sIndex)("Sconto1")
        ckQta2.Tag = dtSconti.Rows(sIndex)("Sconto2")
        CkQta3.Tag = dtSconti.Rows(sIndex)("Sconto3")


        If _ObjLibro.CDPAR > 0 Then

            If CkQta1.Checked Then Dprezzo.Value = _ObjLibro.EURO - ((_ObjLibro.EURO * CkQta1.Tag) / 100)
            If ckQta2.Checked Then Dprezzo.Value = _ObjLibro.EURO - ((_ObjLibro.EURO * ckQta2.Tag) / 100)
            If CkQta3.Checked Then Dprezzo.Value = _ObjLibro.EURO - ((_ObjLibro.EURO * CkQta3.Tag) / 100)

        Else
            ' With no book loaded (CDPAR not positive), the price and the stock fields are zeroed.
            Dprezzo.Value = 0
            iGiacenza1.Value = 0
            iGiacenza2.Value = 0
            iGiacenza3.Value = 0
            iOrdinato.Value = 0
        End If


        ' The loop stops at Count - 2. With three rows, indexes 0 and 1 are repriced; with one
        ' row, the loop does not run.
        If IGridRisultato.Rows.Count > 1 Then
            ' Each pass sets _IndiceGrigliaSelezionato to ii, so the user's selection is saved
            ' here and restored after the loop.
            Dim ind As Integer = _IndiceGrigliaSelezionato
            For ii As Integer = 0 To IGridRisultato.Rows.Count - 2
                _IndiceGrigliaSelezionato = ii
                Modifica(ii, False)
            Next
            _IndiceGrigliaSelezionato = ind
        End If



        ConnettiGriglia()
    End Sub
    ''' <summary>
    ''' Checking the box reprices the current book with this box's discount Tag. When a grid row is
    ''' selected, the new price is pushed into it through Modifica. Unchecking only turns the text
    ''' red.
    ''' </summary>
    Private Sub CkQta1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkQta1.CheckedChanged
        If _InLoading Then Exit Sub

        If CkQta1.Checked Then
            If _ObjLibro.CDPAR >= 0 Then
                CkQta1.TextColor = Color.Navy
                Dprezzo.Value = _ObjLibro.EURO - ((_ObjLibro.EURO * CkQta1.Tag) / 100)
                If _IndiceGrigliaSelezionato >= 0 Then
                    Modifica()
                End If
            End If
        Else
            CkQta1.TextColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Same handling as CkQta1, but using ckQta2's Tag.
    ''' </summary>
    Private Sub ckQta2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckQta2.CheckedChanged
        If _InLoading Then Exit Sub

        If ckQta2.Checked Then
            If _ObjLibro.CDPAR >= 0 Then
                ckQta2.TextColor = Color.Navy
                Dprezzo.Value = _ObjLibro.EURO - ((_ObjLibro.EURO * ckQta2.Tag) / 100)
                If _IndiceGrigliaSelezionato >= 0 Then
                    Modifica()
                End If
            End If
        Else
            ckQta2.TextColor = Color.Red
        End If
    End Sub
    ''' <summary>
    ''' Same handling as CkQta1, but using CkQta3's Tag.
    ''' </summary>
    Private Sub CkQta3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkQta3.CheckedChanged
        If _InLoading Then Exit Sub

        If CkQta3.Checked Then
            If _ObjLibro.CDPAR >= 0 Then
                CkQta3.TextColor = Color.Navy
                Dprezzo.Value = _ObjLibro.EURO - ((_ObjLibro.EURO * CkQta3.Tag) / 100)
                If _IndiceGrigliaSelezionato >= 0 Then
                    Modifica()
                End If
            End If
        Else
            CkQta3.TextColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Every index change, including those made during loading, goes through CambiaSelezioneSconto,
    ''' which itself returns early while _InLoading is set.
    ''' </summary>
    Private Sub cmbSconti_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSconti.SelectedIndexChanged
        CambiaSelezioneSconto()

    End Sub



    ''' <summary>
    ''' Loads the book on leaving the ISBN box only while no price is shown. A positive Dprezzo
    ''' means a book is already loaded, so nothing is reloaded.
    ''' </summary>
    Private Sub TxtIsbn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIsbn.LostFocus
        If _InLoading Then Exit Sub

        If Dprezzo.Value > 0 Then Exit Sub

        CaricaLibro()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Every keystroke reloads the book with _InLoading set, so the checkbox and discount handlers
    ''' fired by that load skip their repricing.
    ''' </summary>
    Private Sub TxtIsbn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIsbn.TextChanged
        _InLoading = True
        CaricaLibro()
        _InLoading = False
    End Sub

    ''' <summary>
    ''' After a quantity edit, recolours the current row's three stock cells: coral when stock is 0,
    ''' yellow when that column's quantity exceeds stock, green otherwise. Any coral or yellow cell
    ''' raises the alarm. A SOTTOSCORTA edit pushes the form's values and the new flag into the
    ''' selected row. Any exception in between is swallowed, and the alarm is then hidden.
    ''' </summary>
    Private Sub IGridRisultato_AfterCommitEdit(ByVal sender As Object, ByVal e As TenTec.Windows.iGridLib.iGAfterCommitEditEventArgs) Handles IGridRisultato.AfterCommitEdit
        Dim sottoScorta As Boolean = False
        Try
            ' The column key is trimmed and uppercased, so letter case in the keys does not affect
            ' the match.
            Select Case sender.curcell.Colkey.ToString.Trim.ToUpper

                Case "QTA_NUOVO", "QTA_USATO", "QTA_GIACENZA"
                    ' Only a positive edited value triggers the stock check. A zero or negative
                    ' edit leaves the colours as they are and hides the alarm below.
                    If sender.Curcell.Value > 0 Then
                        ' With Giacenza1 at 3, a QTA_NUOVO of 5 gives yellow and a QTA_NUOVO of 2
                        ' gives green. Negative stock matches neither case and keeps its current
                        ' colour.
                        Select Case IGridRisultato.CurRow.Cells("Giacenza1").Value
                            Case 0
                                IGridRisultato.CurRow.Cells("Giacenza1").BackColor = System.Drawing.Color.LightCoral
                                IGridRisultato.CurRow.Cells("Giacenza1").ForeColor = System.Drawing.Color.DarkBlue
                                sottoScorta = True
                            Case Is > 0
                                If IGridRisultato.CurRow.Cells("QTA_NUOVO").Value > IGridRisultato.CurRow.Cells("Giacenza1").Value Then
                                    IGridRisultato.CurRow.Cells("Giacenza1").BackColor = System.Drawing.Color.LightYellow
                                    IGridRisultato.CurRow.Cells("Giacenza1").ForeColor = System.Drawing.Color.DarkBlue
                                    sottoScorta = True
                                Else
                                    IGridRisultato.CurRow.Cells("Giacenza1").BackColor = System.Drawing.Color.LightGreen
                                    IGridRisultato.CurRow.Cells("Giacenza1").ForeColor = System.Drawing.Color.DarkBlue
                                End If
                        End Select

                        Select Case IGridRisultato.CurRow.Cells("Giacenza2").Value
                            Case 0
                                IGridRisultato.CurRow.Cells("Giacenza2").BackColor = System.Drawing.Color.LightCoral
                                IGridRisultato.CurRow.Cells("Giacenza2").ForeColor = System.Drawing.Color.DarkBlue
                                sottoScorta = True
                            Case Is > 0
                                If IGridRisultato.CurRow.Cells("QTA_USATO").Value > IGridRisultato.CurRow.Cells("Giacenza2").Value Then
                                    IGridRisultato.CurRow.Cells("Giacenza2").BackColor = System.Drawing.Color.LightYellow
                                    IGridRisultato.CurRow.Cells("Giacenza2").ForeColor = System.Drawing.Color.DarkBlue
                                    sottoScorta = True
                                Else
                                    IGridRisultato.CurRow.Cells("Giacenza2").BackColor = System.Drawing.Color.LightGreen
                                    IGridRisultato.CurRow.Cells("Giacenza2").ForeColor = System.Drawing.Color.DarkBlue
                                End If
                        End Select
                        Select Case IGridRisultato.CurRow.Cells("Giacenza3").Value
                            Case 0
                                IGridRisultato.CurRow.Cells("Giacenza3").BackColor = System.Drawing.Color.LightCoral
                                IGridRisultato.CurRow.Cells("Giacenza3").ForeColor = System.Drawing.Color.DarkBlue
                                sottoScorta = True
                            Case Is > 0
                                If IGridRisultato.CurRow.Cells("QTA_SAGGIO").Value > IGridRisultato.CurRow.Cells("Giacenza3").Value Then
                                    IGridRisultato.CurRow.Cells("Giacenza3").BackColor = System.Drawing.Color.LightYellow
                                    IGridRisultato.CurRow.Cells("Giacenza3").ForeColor = System.Drawing.Color.DarkBlue
                                    sottoScorta = True
                                Else
                                    IGridRisultato.CurRow.Cells("Giacenza3").BackColor = System.Drawing.Color.LightGreen
                                    IGridRisultato.CurRow.Cells("Giacenza3").ForeColor = System.Drawing.Color.DarkBlue
                                End If
                        End Select

                    End If
                ' Unlike Modifica, this takes the flag from the edited cell rather than from
                ' CkInserissciSottoScorta.
                Case "SOTTOSCORTA"
                    If _IndiceGrigliaSelezionato >= 0 Then
                        Dim tipoQta As Integer = 0

                        If CkQta1.Checked Then tipoQta = 1
                        If ckQta2.Checked Then tipoQta = 2
                        If CkQta3.Checked Then tipoQta = 3

                        ModificaRiga(_ObjLibro.CDPAR, tipoQta, iQta.Value, Dprezzo.Value, CBool(sender.Curcell.Value), True, False)

                        If cmdSalva.Enabled = False Then
                            cmdSalva.Enabled = True
                            cmdVendiEStampa.Enabled = True
                            cmdCancella.Enabled = True
                            CmdSchedaLibro.Enabled = True
                        End If

                        TxtIsbn.Text = ""
                        TxtIsbn.Focus()

                        If _IndiceGrigliaSelezionato >= 0 Then
                            IGridRisultato.CurRow = IGridRisultato.Rows(_IndiceGrigliaSelezionato)
                            IGridRisultato.Rows(_IndiceGrigliaSelezionato).Selected = True
                        End If

                        lblWait.Visible = False
                        lblWait.Refresh()
                        Application.DoEvents()

                    End If


            End Select
        Catch ex As Exception

        End Try
        ' Here the wait label doubles as the under-stock warning and is shown together with the
        ' alarm image.
        If sottoScorta Then
            lblWait.Visible = True
            imgallarme.Visible = True
        Else
            lblWait.Visible = False
            imgallarme.Visible = False
        End If
    End Sub

    Private Sub dSconto_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dSconto.ValueChanged


    End Sub

    ''' <summary>
    ''' Clearing the ISBN box raises TextChanged and so runs CaricaLibro. Setting the index to -1
    ''' stops later form edits from being pushed into a grid row.
    ''' </summary>
    Private Sub CmdPulisci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPulisci.Click
        TxtIsbn.Text = ""
        cmdCancella.Enabled = False
        _IndiceGrigliaSelezionato = -1
    End Sub

    ''' <summary>
    ''' The colour follows the box even while loading. When a row is selected, the new flag is
    ''' applied to it at once through Modifica.
    ''' </summary>
    Private Sub CkInserissciSottoScorta_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkInserissciSottoScorta.CheckedChanged
        If CkInserissciSottoScorta.Checked = True Then
            CkInserissciSottoScorta.TextColor = Color.Navy
        Else
            CkInserissciSottoScorta.TextColor = Color.Maroon
        End If

        If _IndiceGrigliaSelezionato >= 0 Then
            Modifica()
        End If
    End Sub

    ''' <summary>
    ''' Enter applies the typed price to the selected row, if there is one, and moves focus on to
    ''' the first stock field.
    ''' </summary>
    Private Sub Dprezzo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Dprezzo.KeyPress
        If e.KeyChar = Chr(13) Then
            If _IndiceGrigliaSelezionato >= 0 Then
                Modifica()
            End If
            iGiacenza1.Focus()

        End If
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdAdd.Click
        InserisciRiga()

    End Sub

End Class
