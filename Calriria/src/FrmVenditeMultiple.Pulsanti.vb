' Handles the buttons and grid selection of a counter-sale form that holds several books. Books
' come in through the search dialog and are removed from the grid; the grid selection decides
' which buttons are enabled and fills the detail box. The sale is completed either through Vendi,
' with printing after it, or by printing first and then registering each row of _DtFrontEnd with
' InserisciCassa, adjusting quantities and bulk-inserting the warehouse rows. Every completing or
' exiting path sets _Esito and hides the form instead of closing it, so the caller can read the
' outcome.
Imports dbutility
Imports TenTec.Windows.iGridLib
Imports DevComponents.DotNetBar
Imports DevComponents.Editors

Partial Public Class FrmVenditeMultiple
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Vendo i Files
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdVendiEStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVendiEStampa.Click

        ' An empty grid means there is nothing to sell, so Vendi and printing never run on zero
        ' rows.
        If IGridRisultato.Rows.Count = 0 Then

            MessageBox.Show("Attenzione " & vbCrLf & "non si è assegnata nessuna Vendita", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            ' Stampo e Vendo

            lblWait.Visible = True
            ' DoEvents lets the wait label paint before the blocking sale work starts.
            System.Windows.Forms.Application.DoEvents()
            ' If Vendi reports failure, the form stays open and nothing is printed.
            If Not Vendi() Then Exit Sub ' Vendo 

            ' Stampo
            Dim oFrmStampaVendita As New FrmStampaVendita("VENDITABANCO", _DtFrontEnd, "Vendita Al Banco", TxtNumDoc.Text, dDataCarico.Value)

            oFrmStampaVendita.ShowDialog()

            Me.Cursor = Cursors.Arrow

            ' True tells the caller a sale was made; Hide rather than Close keeps the instance
            ' available for reading the flag.
            _Esito = True
            Me.Hide()

        End If
    End Sub


    Private Sub CmdSchedaLibro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSchedaLibro.Click
        ' Visualizzo Scheda Libro 

        Dim idLibro As Integer = -1
        ' A typed ISBN takes priority and uses the book already loaded in _ObjLibro; otherwise the
        ' id comes from SelezionaRiga(0).
        If TxtIsbn.Text.Trim.Length > 0 Then

            idLibro = _ObjLibro.CDPAR

        Else

            idLibro = SelezionaRiga(0)

        End If

        ' Both sources can give a negative id, which means no book, so the sheet is not opened.
        If idLibro < 0 Then
            MessageBox.Show("Attenzione " & vbCrLf & "Selezionare una riga", "Selezione Mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The form name is pushed on the shared stack before the sheet is shown.
        PublicVariabili._cStack.addItem("FrmSchedaLibro")
        Dim oSchedaLibro As New FrmSchedaLibro(idLibro)

        oSchedaLibro.ShowDialog()

    End Sub

    Private Sub cmdCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancella.Click

        ' cancello 
        CancellaRiga()
        ' CDPAR -1 marks no current book; with the ISBN box cleared, the detail-sheet button falls
        ' back to the grid selection.
        _ObjLibro.CDPAR = -1

        cmdAdd.Enabled = True
        TxtIsbn.Text = ""
        TxtIsbn.Focus()

    End Sub

    Private Sub cmdCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCerca.Click

        ' The search dialog is modal; its selection is read from _oSetLibriSel before the dialog
        ' is closed and disposed.
        Dim oFrmRicerca As New FrmRicercaLibro()
        Me.Cursor = Cursors.Arrow
        oFrmRicerca.ShowDialog()
        Dim avSetLibri As Calriria.Strutture.Prenotazioni.Ricerca() = oFrmRicerca._oSetLibriSel
        oFrmRicerca.Close()
        oFrmRicerca.Dispose()

        ' A cancelled or empty search leaves the grid unchanged.
        If avSetLibri Is Nothing OrElse avSetLibri.Length = 0 Then

        Else
            TxtIsbn.Text = ""

            lblWait.Visible = True
            System.Windows.Forms.Application.DoEvents()

            Me.Cursor = Cursors.WaitCursor
            ' The form is disabled during the loop so no clicks reach it while each book is
            ' loaded.
            Me.Enabled = False

            For i As Integer = 0 To avSetLibri.Count - 1

                ' Each selected id loads its book record only to pass its EURO price to Inserisci.
                Dim oLibro1 As New dbutility.CalriRia.Database.Mapping.ANLIB0F(avSetLibri(i).IdLibro)

                ' E lo inserisco 
                Inserisci(avSetLibri(i).IdLibro, 1, 1, oLibro1.EURO, False, True)

            Next
            ' The grid is rebound once, after all inserts, rather than once per book.
            ConnettiGriglia()
            lblWait.Visible = False
            System.Windows.Forms.Application.DoEvents()
            Me.Enabled = True

            Me.Cursor = Cursors.Arrow

            TxtIsbn.Focus()

        End If

    End Sub

    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        If IGridRisultato.Rows.Count > 0 Then

            ' The default button is No, so pressing Enter does not discard the sale.
            If MessageBox.Show("Attenzione " & vbCrLf & "ci sono delle vendite non salvate. " & vbCrLf & "Confermando l'uscita, i dati verranno persi " & vbCrLf & "Uscire ?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub

            End If
        End If
        ' False tells the caller that nothing was sold.
        _Esito = False
        Me.Hide()
    End Sub


    Private Sub cmdSconto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSconto.Click

        If IGridRisultato.Rows.Count = 0 Then
            MessageBox.Show("Attenzione , non si è inserito nessun ISBN" _
                         , "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim vSconto As Double
        ' The voucher is a percentage of _totaledocumento, rounded to cents; e.g. a total of 84.50
        ' at 10 gives 8.45.
        vSconto = Math.Round(_totaledocumento * dSconto.Value / 100, 2)
        Dim oBuonoSconto As New dbutility.CalriRia.Database.Mapping.TBL_BUONOSCONTO
        Dim dt As New DataTable("Sconto")

        Dim stringaErrore As String = ""
        ' _GetSchema fills dt with the voucher table's columns, so the new row matches what
        ' _InserisciMassivo expects.
        oBuonoSconto._GetSchema(dt, stringaErrore)
        Dim DR As DataRow
        DR = dt.NewRow

        ' The code ends with the date and the time down to the second, so it changes only as the
        ' clock advances.
        DR("CodiceSconto") = "019999" & Now.ToString("yyyyMMdd") & "37" & Now.ToString("HH") & Now.ToString("mm") & Now.ToString("ss")
        DR("DataIns") = Now
        DR("CODCLI") = 9999
        DR("ValoreSconto") = vSconto
        ' The voucher is stored already marked as printed and not yet used.
        DR("Stampato") = True
        DR("DataStampa") = Now
        DR("Utilizzato") = False
        DR("DataUtilizzato") = DBNull.Value

        dt.Rows.Add(DR)
        stringaErrore = ""
        oBuonoSconto._InserisciMassivo(dt, stringaErrore)
        ' If the insert fails, nothing is printed.
        If stringaErrore <> "" Then
            MessageBox.Show("Attenzione " & vbCrLf & "buono sconto non salvato: " & stringaErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The company columns are added only after the insert, so they reach the report but are
        ' never written to the voucher table.
        dt.Columns.Add("IntestazioneAZ")
        dt.Columns.Add("IndirizzoAZ")
        dt.Columns.Add("ComuneAZ")
        dt.Columns.Add("ProvAZ")
        dt.Columns.Add("TelefonoAZ")
        dt.Rows(0).Item("IntestazioneAZ") = InfoAzienda._cAppConfig.RagSoc
        dt.Rows(0).Item("IndirizzoAZ") = InfoAzienda._cAppConfig.Indirizzo
        dt.Rows(0).Item("ComuneAZ") = InfoAzienda._cAppConfig.Citta
        dt.Rows(0).Item("ProvAZ") = InfoAzienda._cAppConfig.Provincia
        dt.Rows(0).Item("TelefonoAZ") = InfoAzienda._cAppConfig.TelFax

        Dim ofrmstampa As New FrmStampeOrdini("BUONOSCONTO", dt, _
                                              -1, "", -1, _
                                              "Stampa buono sconto ", _
                                              False, False)

        ofrmstampa.ShowDialog()
    End Sub


    Private Sub CmdSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalva.Click
        ' vado a creare 
        If IGridRisultato.Rows.Count = 0 Then

            MessageBox.Show("Attenzione " & vbCrLf & "non si è assegnata nessuna Vendita", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            lblWait.Visible = True
            System.Windows.Forms.Application.DoEvents()

            ' As with selling and printing, a failed Vendi keeps the form open.
            If Not Vendi() Then Exit Sub

            _Esito = True
            Me.Hide()

        End If
    End Sub
    Private Sub CmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStampa.Click

        If IGridRisultato.Rows.Count = 0 Then

            MessageBox.Show("Attenzione " & vbCrLf & "non si è assegnata nessuna Vendita", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else


            ' Stampo o salvo
            Me.Cursor = Cursors.WaitCursor
            lblWait.Visible = True

            Dim oFrmStampaVendita As New FrmStampaVendita("VENDITABANCO", _DtFrontEnd, "Vendita Al Banco", TxtNumDoc.Text, dDataCarico.Value)


            ' In this path the receipt is printed before anything is saved.
            oFrmStampaVendita.ShowDialog()
            Me.Cursor = Cursors.Arrow

            lblWait.Visible = False

            If MessageBox.Show("Si Desidera Salvare la Vendita la Banco ?", _
                          "Salvataggio?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                ' Answering No leaves the grid and the form as they are, with nothing saved.
                Exit Sub
            End If
            lblWait.Visible = True
            System.Windows.Forms.Application.DoEvents()


            ' L'ho deciso qui 
            Dim codCliOrdine As Integer = -1
            ' codCliOrdine stays -1 for every row passed to InserisciCassa.
            For i As Integer = 0 To _DtFrontEnd.Rows.Count - 1
                ' vado a fare il giro 
                Me.InserisciCassa(codCliOrdine, _DtFrontEnd.Rows(i))

            Next
            ' Aggiusto le quantità 
            AggiustaQta()
            'se disponibile la scarico 
            PublicVariabili._pErrore = ""
            ' AggiustaQta has run by now, so the bulk insert writes the adjusted warehouse rows;
            ' on error the form stays open.
            _cMagazzino._InserisciMassivo(_DtMagazinoInsert, PublicVariabili._pErrore)
            If PublicVariabili._pErrore <> "" Then
                lblWait.Visible = False
                MessageBox.Show("Attenzione " & vbCrLf & "scarico del magazzino non eseguito: " & PublicVariabili._pErrore, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            _Esito = True
            Me.Hide()

        End If

    End Sub
    Private Sub IGridRisultato_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IGridRisultato.SelectionChanged

        ' The flag is set around PopolaDettaglioBox below, so selection events raised while it
        ' fills the detail box are ignored.
        If _InLoading = True Then Exit Sub

        If IGridRisultato.Rows.Count > 0 AndAlso IGridRisultato.SelectedRows.Count > 0 Then

            CmdSchedaLibro.Enabled = True
            cmdCancella.Enabled = True
            cmdVendiEStampa.Enabled = True

            ' The index of the first selected row is kept for the other handlers.
            _IndiceGrigliaSelezionato = IGridRisultato.SelectedRows(0).Index
            _InLoading = True
            PopolaDettaglioBox()
            _InLoading = False

            ' Adding is disabled while a row is selected; it comes back when the selection clears
            ' or a row is cancelled.
            cmdAdd.Enabled = False

        Else
            _IndiceGrigliaSelezionato = -1
            CmdSchedaLibro.Enabled = False
            cmdCancella.Enabled = False
            cmdAdd.Enabled = True
            ' Selling and printing stays enabled even without a selection; its own empty-grid
            ' check guards it.
            cmdVendiEStampa.Enabled = True
        End If


    End Sub

End Class
