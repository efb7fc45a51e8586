' Event handlers for the reservation form's toolbar, client combo and payments grid; most of them
' forward to helper methods elsewhere in the partial class. Books picked in a search dialog go
' into three shared DataTables. _DtNuovePrenotazioniDaSalvare holds new rows,
' _DtPrenotazioniDaAggionare holds quantity updates to saved rows, and _DtPrenotazioniFrontEnd
' holds the full rows with title and author. _HashIdLibri records each book id already on the
' sheet, so picking the same book again raises its quantity instead of adding a row. Saving hands
' the two pending tables to FrmSalvataggioPrenotazioni and reads the outcome from
' PublicVariabili._pErrore, which is emptied first; FlagSalvataggioEffettuato then drives the exit
' warning.
Imports dbutility
Imports dbutility.CalriRia.Database.Mapping
Imports TenTec.Windows.iGridLib
Imports Calriria.Strutture.Prenotazioni
Partial Public Class FrmAddPrenotazione2
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Variabili"

#End Region

#Region "Controlli"
#End Region

#Region "Operazioni Libri" 'TOOLSTRIP E SUDDIVISIONE PER Opportunita
    ''' <summary>
    ''' Adds the books chosen in FrmCercaLibriSoloAdozione for the selected client. A book id not
    ''' yet in _HashIdLibri gets one new row, with quantity 1, in both _DtNuovePrenotazioniDaSalvare
    ''' and _DtPrenotazioniFrontEnd. A known id instead raises the quantity of its front-end row by
    ''' one and, unless AggiornaRigaInSospeso returns True, queues a copy in
    ''' _DtPrenotazioniDaAggionare.
    ''' </summary>
    Private Sub TInserisciDaPreno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInserisciDaPreno.Click
        _CodCli = ComboCliente.SelectedItem("codcli")

        ' A negative code counts as no client chosen; zero passes this check.
        If _CodCli < 0 Then
            MessageBox.Show("Indicare il Cliente per cui si intende aprira una Prenotazione ", "Dato mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            IGridPrenotazione.Focus()
            Exit Sub
        End If
        Dim i As Integer = 0

        Me.Cursor = Cursors.WaitCursor
        Dim FormRicerca As New FrmCercaLibriSoloAdozione
        Me.Cursor = Cursors.Arrow
        FormRicerca.ShowDialog()
        ' _oSetLibriSel is read before the dialog is closed and disposed. A result of Nothing or
        ' an empty array ends the handler before anything is marked unsaved.
        Dim RisultatoRicerca() As Strutture.Prenotazioni.Ricerca = FormRicerca._oSetLibriSel
        FormRicerca.Close()
        FormRicerca.Dispose()

        If RisultatoRicerca Is Nothing Then Exit Sub
        If RisultatoRicerca.Length = 0 Then Exit Sub
        FlagSalvataggioEffettuato = False

        Dim TotaleDare As Double = 0
        If IGridPrenotazione.Rows.Count > 0 Then
            ' The running total starts from column 13 of the last grid row, the grand-total row.
            TotaleDare = IGridPrenotazione.Rows(IGridPrenotazione.Rows.Count - 1).Cells(13).Value
        End If

        Dim c As Integer = 0
        For i = 0 To RisultatoRicerca.Length - 1
            ' Entries with an id of zero or less are skipped, so they never reach ANLIB0F or the
            ' tables.
            If RisultatoRicerca(i).IdLibro <= 0 Then Continue For
            Dim AnagLib As New ANLIB0F(RisultatoRicerca(i).IdLibro)
            ' c takes the map's current count, so each new book is stored with its insertion index
            ' as text. For example, with 3 ids already mapped, the next new book is stored as "3".
            If _HashIdLibri IsNot Nothing Then c = _HashIdLibri.Count
            If _Dtprenotazioni Is Nothing Then _cPrenotazioni._GetSchemaFrontEnd(_Dtprenotazioni, PublicVariabili._pErrore)
            ' The front-end table gets its column schema from _cPrenotazioni on first use, before
            ' NewRow is called on it below.
            If _DtPrenotazioniFrontEnd Is Nothing Then _cPrenotazioni._GetSchemaFrontEnd(_DtPrenotazioniFrontEnd, PublicVariabili._pErrore)
            ' A missing key means the book is not on the sheet yet; any existing key takes the
            ' quantity-increase branch.
            If _HashIdLibri(RisultatoRicerca(i).IdLibro) Is Nothing Then
                _HashIdLibri.Add(RisultatoRicerca(i).IdLibro, c.ToString.Trim)
                c = c + 1

                Dim rNewPren As DataRow = _DtNuovePrenotazioniDaSalvare.NewRow
                Dim rNewPrenFront As DataRow = _DtPrenotazioniFrontEnd.NewRow

                rNewPren("ID") = 0
                rNewPren("CODCLI") = ComboCliente.SelectedItem("codcli")
                rNewPren("DENOMINAZIONE") = (ComboCliente.SelectedItem("NOME")).ToString
                rNewPren("Isbn") = RisultatoRicerca(i).Isbn
                rNewPren("FkANALIB") = RisultatoRicerca(i).IdLibro
                rNewPren("Fkmat") = RisultatoRicerca(i).IdMateria
                rNewPren("Materia") = RisultatoRicerca(i).Materia
                rNewPren("Quantita") = 1
                rNewPren("PzzoUnitario") = AnagLib.EURO
                rNewPren("Sconto") = DpercSconto.Value
                ' The discount percent is taken off the unit price. With EURO 20 and a discount of
                ' 10, the total is 20 - (10 * 20) / 100 = 18.
                rNewPren("Totale") = AnagLib.EURO - ((DpercSconto.Value * (AnagLib.EURO)) / 100)

                TotaleDare += (AnagLib.EURO - ((DpercSconto.Value * (AnagLib.EURO)) / 100))
                rNewPren("DataPrenotazione") = Now
                ' The row to save stores DBNull for the order and delivery dates, while the
                ' front-end row below stores Date's default value instead.
                rNewPren("DataOrdine") = Convert.DBNull
                rNewPren("DataConsegna") = Convert.DBNull
                rNewPren("FKSTATO") = 0
                rNewPren("STATO") = "Prenotato"

                rNewPrenFront("ID") = 0
                rNewPrenFront("CODCLI") = ComboCliente.SelectedItem("codcli")
                rNewPrenFront("DENOMINAZIONE") = ComboCliente.SelectedItem("nome")
                rNewPrenFront("Isbn") = RisultatoRicerca(i).Isbn
                rNewPrenFront("FkANALIB") = RisultatoRicerca(i).IdLibro
                rNewPrenFront("FkMat") = RisultatoRicerca(i).IdMateria
                rNewPrenFront("Titolo") = AnagLib.TITOLO
                rNewPrenFront("Autore") = AnagLib.AUTORE
                ' The publisher is wrapped so that a failure reading or storing it leaves the
                ' column unset instead of aborting the whole add.
                Try
                    rNewPrenFront("Editore") = RisultatoRicerca(i).Editore
                Catch ex As Exception

                End Try
                rNewPrenFront("Materia") = RisultatoRicerca(i).Materia
                rNewPrenFront("Quantita") = 1
                rNewPrenFront("PzzoUnitario") = AnagLib.EURO
                rNewPrenFront("Sconto") = DpercSconto.Value
                rNewPrenFront("Totale") = AnagLib.EURO - ((DpercSconto.Value * (AnagLib.EURO)) / 100)

                rNewPrenFront("DataPrenotazione") = Now
                rNewPrenFront("DataOrdine") = New Date
                rNewPrenFront("DataConsegna") = New Date
                rNewPrenFront("FKSTATO") = 0
                rNewPrenFront("STATO") = "Prenotato"

                ' Each row is added to its table only after all of its columns are filled.
                _DtPrenotazioniFrontEnd.Rows.Add(rNewPrenFront)
                _DtNuovePrenotazioniDaSalvare.Rows.Add(rNewPren)

            Else

                Dim IdLibro As Integer = RisultatoRicerca(i).IdLibro
                ' A linear scan finds the front-end row whose FkAnaLib matches; the Exit For calls
                ' mean only the first match is changed.
                For Each rRighePrenotazionFrontEnd In _DtPrenotazioniFrontEnd.Rows

                    If rRighePrenotazionFrontEnd("FkAnaLib") = IdLibro Then


                        rRighePrenotazionFrontEnd("Quantita") += 1
                        ' The total is recomputed from the new quantity. With quantity 2, price 20
                        ' and discount 10, it is 40 - 4 = 36.
                        rRighePrenotazionFrontEnd("Totale") = (rRighePrenotazionFrontEnd("Quantita") * rRighePrenotazionFrontEnd("PzzoUnitario")) - (rRighePrenotazionFrontEnd("Quantita") * rRighePrenotazionFrontEnd("PzzoUnitario") * (rRighePrenotazionFrontEnd("Sconto") / 100))
                        ' The running total grows by one discounted unit, which is 18 in the same
                        ' example.
                        TotaleDare += +(rRighePrenotazionFrontEnd("PzzoUnitario") - (rRighePrenotazionFrontEnd("PzzoUnitario") * (rRighePrenotazionFrontEnd("Sconto") / 100)))
                        ' A saved row with no update queued yet gets one below.
                        If AggiornaRigaInSospeso(rRighePrenotazionFrontEnd) Then Exit For
                        Dim rNewPrenFrontUpdate As DataRow = _DtPrenotazioniDaAggionare.NewRow

                        ' The update row carries the saved row's ID so the save targets that
                        ' record; its other values mirror the front-end row after the increment.
                        rNewPrenFrontUpdate("ID") = rRighePrenotazionFrontEnd("ID")
                        rNewPrenFrontUpdate("CODCLI") = ComboCliente.SelectedItem("codcli")
                        rNewPrenFrontUpdate("DENOMINAZIONE") = ComboCliente.SelectedItem("nome")
                        rNewPrenFrontUpdate("ISBN") = rRighePrenotazionFrontEnd("Isbn")
                        rNewPrenFrontUpdate("FkANALIB") = RisultatoRicerca(i).IdLibro
                        rNewPrenFrontUpdate("FkMat") = RisultatoRicerca(i).IdMateria
                        rNewPrenFrontUpdate("Materia") = RisultatoRicerca(i).Materia
                        rNewPrenFrontUpdate("Quantita") = rRighePrenotazionFrontEnd("Quantita")
                        rNewPrenFrontUpdate("PzzoUnitario") = rRighePrenotazionFrontEnd("PzzoUnitario")
                        rNewPrenFrontUpdate("Sconto") = rRighePrenotazionFrontEnd("Sconto")
                        rNewPrenFrontUpdate("Totale") = rRighePrenotazionFrontEnd("Totale")
                        Try
                            rNewPrenFrontUpdate("Editore") = RisultatoRicerca(i).Editore
                        Catch ex As Exception
                        End Try
                        rNewPrenFrontUpdate("DataPrenotazione") = rRighePrenotazionFrontEnd("DataPrenotazione")
                        rNewPrenFrontUpdate("DataOrdine") = rRighePrenotazionFrontEnd("DataOrdine")
                        rNewPrenFrontUpdate("DataConsegna") = rRighePrenotazionFrontEnd("DataConsegna")
                        rNewPrenFrontUpdate("FKSTATO") = rRighePrenotazionFrontEnd("FKSTATO")
                        rNewPrenFrontUpdate("STATO") = rRighePrenotazionFrontEnd("STATO")
                        _DtPrenotazioniDaAggionare.Rows.Add(rNewPrenFrontUpdate)

                        Exit For
                    End If
                Next
            End If
        Next

        ' AcceptChanges marks every row Unchanged. The save and exit checks therefore look at how
        ' many rows the tables hold, not at their RowState.
        _DtPrenotazioniFrontEnd.AcceptChanges()
        _DtNuovePrenotazioniDaSalvare.AcceptChanges()

        ' The refresh runs only after all picks are applied. Unlike the call in
        ' TConsegnaTutto_Click, this one passes no client code.
        ElaboraPrenotazioni()

        CalcolaTotDareAvere()
        CalcolaTotaleInConsegna()
    End Sub

    ''' <summary>
    ''' Shares ConsegnaSingolo with T_ConsegnaSingolo_Click.
    ''' </summary>
    Private Sub TConsenga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TConsenga.Click
        ConsegnaSingolo()
    End Sub

    Private Sub TConsegnaTutto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TConsegnaTutto.Click
        If MessageBox.Show("Si Sta Disponendo la Consegna Di Tutti i Libri " & vbCrLf & "Confermare L'operazione?", "Conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ' The form stays disabled while DisponiConsegnatoSingolo runs for each grid row, so no
        ' other input can interleave with the loop.
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        For Each rIgridPren As iGRow In IGridPrenotazione.Rows

            DisponiConsegnatoSingolo(rIgridPren)
        Next
        Me.Enabled = True

        Me.Cursor = Cursors.Arrow
        MessageBox.Show("Operazione Conclusa", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Reservations for _CodCli are reloaded only once every row has been processed.
        ElaboraPrenotazioni(_CodCli)
        CalcolaTotaleInConsegna()
    End Sub

    ''' <summary>
    ''' Saves the pending new and updated rows through FrmSalvataggioPrenotazioni, then reloads the
    ''' client's reservations and keeps the form open.
    ''' </summary>
    Private Sub Tsalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tsalva.Click
        If ComboCliente.SelectedItem IsNot Nothing Then _CodCli = ComboCliente.SelectedItem("codcli")

        If ComboCliente.SelectedItem Is Nothing OrElse _CodCli < 0 Then
            MessageBox.Show("Attenzione non si è specificato il cliente Per cui si intende Effettuare una prenotazione", "Dato mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' There is nothing to save when both pending tables are missing or empty; front-end rows
        ' alone do not count.
        If (_DtNuovePrenotazioniDaSalvare Is Nothing OrElse _DtNuovePrenotazioniDaSalvare.Rows.Count = 0) AndAlso (_DtPrenotazioniDaAggionare Is Nothing OrElse _DtPrenotazioniDaAggionare.Rows.Count = 0) Then
            MessageBox.Show("Nessuna Variazione Effettuata ", "Salvataggio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' _pErrore is a shared global. It is cleared first so that any text found after the dialog
        ' comes from this save.
        PublicVariabili._pErrore = ""
        Dim caparra As Double = dCaparra.Value
        ' The current dCaparra value is passed together with both pending tables and the client
        ' code.
        Dim RcSalvataggio As New FrmSalvataggioPrenotazioni(_DtNuovePrenotazioniDaSalvare, _DtPrenotazioniDaAggionare, _CodCli, caparra)
        RcSalvataggio.ShowDialog()
        RcSalvataggio.Dispose()

        If PublicVariabili._pErrore.Trim.Length > 0 Then
            MessageBox.Show(PublicVariabili._pErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On error the pending tables are kept, so the same rows can be saved again.
            FlagSalvataggioEffettuato = False
            Exit Sub
        Else
            FlagSalvataggioEffettuato = True
            ' On success all three tables are emptied, and _cPrenotazioni is replaced with a fresh
            ' TBL_PRENOTAZIONI for the same client before CaricaPrenotazioneCliente reloads.
            _DtNuovePrenotazioniDaSalvare.Rows.Clear()
            _DtPrenotazioniDaAggionare.Rows.Clear()
            _DtPrenotazioniFrontEnd.Rows.Clear()
            _cPrenotazioni = New TBL_PRENOTAZIONI
            _cPrenotazioni.CodCli = _CodCli
            CaricaPrenotazioneCliente()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same checks and save as Tsalva_Click, but on success it confirms and closes the
    ''' form instead of reloading.
    ''' </summary>
    Private Sub TSalva_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSalva_Esci.Click
        If ComboCliente.SelectedItem IsNot Nothing Then _CodCli = ComboCliente.SelectedItem("codcli")

        If ComboCliente.SelectedItem Is Nothing OrElse _CodCli < 0 Then
            MessageBox.Show("Attenzione non si è specificato il cliente Per cui si intende Effettuare una prenotazione", "Dato mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If (_DtNuovePrenotazioniDaSalvare Is Nothing OrElse _DtNuovePrenotazioniDaSalvare.Rows.Count = 0) AndAlso (_DtPrenotazioniDaAggionare Is Nothing OrElse _DtPrenotazioniDaAggionare.Rows.Count = 0) Then
            MessageBox.Show("Nessuna Variazione Effettuata ", "Salvataggio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        PublicVariabili._pErrore = ""
        Dim caparra As Double = dCaparra.Value
        Dim RcSalvataggio As New FrmSalvataggioPrenotazioni(_DtNuovePrenotazioniDaSalvare, _DtPrenotazioniDaAggionare, _CodCli, caparra)
        RcSalvataggio.ShowDialog()
        RcSalvataggio.Dispose()

        If PublicVariabili._pErrore.Trim.Length > 0 Then
            MessageBox.Show(PublicVariabili._pErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FlagSalvataggioEffettuato = False
            Exit Sub
        Else
            MessageBox.Show("Operazione Completata Con successo", "Salvataggio", MessageBoxButtons.OK, MessageBoxIcon.Information)
            FlagSalvataggioEffettuato = True
            Me.Close()
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Opens the client's reservation-sheet print. It refuses while unsaved new rows exist, but
    ''' queued quantity updates do not block it.
    ''' </summary>
    Private Sub T_stampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_stampa.Click
        If ComboCliente.SelectedItem IsNot Nothing Then _CodCli = ComboCliente.SelectedItem("CODCLI")

        If ComboCliente.SelectedItem Is Nothing OrElse _CodCli < 0 Then
            MessageBox.Show("Attenzione non si è specificato il cliente Per cui si intende Effettuare una Stampa Scheda Prenotazione", "Dato mancante", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If _DtNuovePrenotazioniDaSalvare IsNot Nothing AndAlso _DtNuovePrenotazioniDaSalvare.Rows.Count > 0 Then
            MessageBox.Show("Attenzione per poter Effettuare la Stampa delle prenotazioni è necessario prima Effettuare il Salvataggio", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim FormStampaPrevendita As New FrmStampePrenotazioni("SCHEDAPRENOTAZIONECLIENTE", _CodCli, "Stampa Prenotazioni Per Cliente ")
        FormStampaPrevendita.ShowDialog()
        FormStampaPrevendita.Dispose()
    End Sub

    ''' <summary>
    ''' Shares CancellaRiga with T_EliminaCodiciSel_Click.
    ''' </summary>
    Private Sub TCancella_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TCancella.Click
        CancellaRiga()
    End Sub

    Private Sub Tesci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tesci.Click
        ' While the flag is True the form closes without asking.
        If FlagSalvataggioEffettuato = False Then
            ' The warning covers unsaved new rows and pending quantity updates in
            ' _DtPrenotazioniDaAggionare.
            If (_DtNuovePrenotazioniDaSalvare IsNot Nothing AndAlso _DtNuovePrenotazioniDaSalvare.Rows.Count > 0) OrElse (_DtPrenotazioniDaAggionare IsNot Nothing AndAlso _DtPrenotazioniDaAggionare.Rows.Count > 0) Then
                If MessageBox.Show("Attenzione!!!" & vbCrLf & "Si sono inserite delle prenotazioni. Chiudendo la maschera queste verranno perse" & vbCrLf & "Continuare ?", "Attenzione ", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
        End If
        Me.Close()
        Me.Dispose()
    End Sub
#End Region

#Region "Operazioni Combo Cliente E Note"
    ''' <summary>
    ''' When the combo loses focus, text that matches no client leads to an offer to create one. An
    ''' existing client with a positive code enables both add buttons and loads that client's
    ''' discount and extra data.
    ''' </summary>
    Private Sub ComboCliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboCliente.LostFocus
        If ComboCliente.SelectedItem Is Nothing Then
            ' If the user declines to create the client, both add buttons stay disabled.
            TInserisci.Enabled = False
            TInserisciDaPreno.Enabled = False
            Dim rep As DialogResult = MessageBox.Show("Attenzione " & vbCrLf & "Il Cliente  risulta  non essere presente in archivio" & vbCrLf & "Si desidera inserirlo ?", "Cliente non Presente", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If rep = Windows.Forms.DialogResult.No Then Exit Sub

            Dim NewMaxCodcli As New dbutility.CalriRia.Database.Query.ANACLI0F
            PublicVariabili._pErrore = ""
            ' GetMaxCODCLI writes the highest existing code into _CodCli, and the new client gets
            ' one more; for example, a highest code of 457 gives 458.
            NewMaxCodcli.GetMaxCODCLI(_CodCli, PublicVariabili._pErrore)
            If PublicVariabili._pErrore IsNot Nothing AndAlso PublicVariabili._pErrore.Trim.Length > 0 Then
                MessageBox.Show(PublicVariabili._pErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ' This local CAnagrafica hides the same-named member tested in
            ' CkPrenotazioniEvase_CheckedChanged, so that member is not set here.
            Dim CAnagrafica As New ANACLI0F
            CAnagrafica.CODCLI = _CodCli + 1
            CAnagrafica.TIPO = Strutture.TCliente.Cliente
            CAnagrafica.NOME = ComboCliente.Text
            ' _pErrore is still empty at this point, because the check above returns on any text;
            ' _Inserisci reports failure through it.
            CAnagrafica._Inserisci(CAnagrafica, PublicVariabili._pErrore)
            If PublicVariabili._pErrore IsNot Nothing AndAlso PublicVariabili._pErrore.Trim.Length > 0 Then
                MessageBox.Show(PublicVariabili._pErrore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' ConnettiClienti receives the new code before _CodCli is updated to it.
            ConnettiClienti(CAnagrafica.CODCLI)
            _CodCli = CAnagrafica.CODCLI
            CkPrenotazioniEvase.Visible = False
            TInserisci.Enabled = True
            TInserisciDaPreno.Enabled = True
            Exit Sub
        End If


        ' Only codes above zero enable adding; zero or less disables both add buttons.
        If ComboCliente.SelectedItem("CODCLI") > 0 Then
            TInserisci.Enabled = True
            TInserisciDaPreno.Enabled = True
            Dim CCliRiga As New ANACLI0F(ComboCliente.SelectedItem("CodCLi"))
            ' The client's Sconto1 becomes DpercSconto, which TInserisciDaPreno_Click applies to
            ' every book added afterwards. Rows already on the sheet keep their stored Sconto.
            DpercSconto.Value = CCliRiga.Sconto1
            UExtra.popola(CCliRiga)
            UExtra.RM_Operazioni.Visible = True
        Else
            TInserisci.Enabled = False
            TInserisciDaPreno.Enabled = False

        End If
    End Sub

    Private Sub T_EliminaCodiciSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_EliminaCodiciSel.Click
        CancellaRiga()
    End Sub

    Private Sub T_ConsegnaSingolo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ConsegnaSingolo.Click
        ConsegnaSingolo()
    End Sub

    Private Sub T_ModificaCodBarra_InCons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ModificaCodBarra_InCons.Click
        ModificaISBN_inConsegna()
    End Sub

    Private Sub T_CopiaCodiceBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CopiaCodiceBarra.Click
        Dim testo As String = String.Empty
        ' The clipboard is cleared only after the selection check, so with no selection it is
        ' left as it was.
        If Me.IGridPrenotazione.SelectedRows.Count = 0 Then
            MessageBox.Show("Selezionare una Riga ", "Nessuna Selezione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Clipboard.Clear()
        ' Copies the ISBN of CurRow with a trailing line break, even when several rows are
        ' selected.
        testo = Me.IGridPrenotazione.CurRow.Cells("ISBN").Value.ToString & vbCrLf
        Try
            ' Clipboard.SetText can throw, for instance when another process holds the clipboard.
            ' The handler then shows the exception text and clears the clipboard.
            Clipboard.SetText(testo)
        Catch ex As Exception
            MessageBox.Show("Memoria esaurita. Riprovare  " & vbCrLf & "ERR :" & ex.ToString, "Errore", MessageBoxButtons.OK)
            Clipboard.Clear()
        End Try
    End Sub

    Private Sub T_InserisciNuovoServizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_InserisciNuovoServizio.Click
        InserisciIncasso()
    End Sub

    Private Sub T_ModificaAssociazineServizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_ModificaAssociazineServizio.Click
        ModificaIncasso()
    End Sub

    Private Sub T_CancellaAssociazioneServizio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_CancellaAssociazioneServizio.Click
        CancellaIncasso()
    End Sub

    Private Sub lblNoteCliente_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNoteCliente.DoubleClick
        VisualizzaNote()
    End Sub

    Private Sub p_Note_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_Note.DoubleClick
        VisualizzaNote()
    End Sub

    Private Sub cmdNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNote.Click
        VisualizzaNote()
    End Sub
#End Region

#Region "Griglia Incassi "
    ''' <summary>
    ''' Switches the checkbox text colour. Once a client record exists, it also reloads
    ''' reservations, the payments grid and both totals for _CodCli.
    ''' </summary>
    Private Sub CkPrenotazioniEvase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CkPrenotazioniEvase.CheckedChanged
        If CkPrenotazioniEvase.Checked = False Then
            CkPrenotazioniEvase.TextColor = Color.Maroon
        Else
            CkPrenotazioniEvase.TextColor = Color.Navy
        End If
        Dim Evase As Boolean = Not CkPrenotazioniEvase.Checked
        ' When CAnagrafica is Nothing, only the colour changes.
        If CAnagrafica Is Nothing Then Exit Sub
        ElaboraPrenotazioni(_CodCli)
        ConnettGriliaIncassi(_CodCli)
        CalcolaTotDareAvere()
        CalcolaTotaleInConsegna()
    End Sub


    ''' <summary>
    ''' Enables edit and delete once a payment row is selected. An empty selection leaves the
    ''' buttons as they were, because this handler never disables them.
    ''' </summary>
    Private Sub IGridincassi_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IGridincassi.SelectionChanged
        If IGridincassi.SelectedRows.Count = 0 Then Exit Sub
        CmdModIncasso.Enabled = True
        CmdCancellaIncasso.Enabled = True
    End Sub

    Private Sub CmdAddIncasso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAddIncasso.Click
        InserisciIncasso()
    End Sub

    Private Sub CmdModIncasso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModIncasso.Click
        ModificaIncasso()
    End Sub

    Private Sub CmdCancellaIncasso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdCancellaIncasso.Click
        CancellaIncasso()
    End Sub

    ''' <summary>
    ''' Closes the payment entry panel. Confirmation is asked only when Dins_Incasso is above zero,
    ''' so a zero or negative amount is discarded without a prompt; Yes is the default button.
    ''' </summary>
    Private Sub Button_Negativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Negativo.Click
        If Dins_Incasso.Value > 0 Then
            Dim rep As DialogResult = MessageBox.Show("Attenzione " & vbCrLf & "Si sta chiudendo la maschera di inserimento incasso senza salvare." & vbCrLf & "i dati inseriti/modificati andranno persi" & vbCrLf & "Continuare ?", "Uscire?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            If rep = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        Panel_OperazioniINSMOD.Visible = False
        ToolStrip.Enabled = True
        IGridPrenotazione.Enabled = True
        IGridincassi.Enabled = True
        _idIncasso = -1
    End Sub

#End Region

End Class
