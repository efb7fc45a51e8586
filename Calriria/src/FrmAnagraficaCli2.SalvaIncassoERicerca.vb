' Saves a customer payment from the insert/edit panel and writes the matching daily-cash
' movements, and reruns the customer search whenever a filter box changes. The save handler reads
' the form's _IdIncasso: a value above zero loads the stored payment to edit, and a negative value
' means a new insert. After a successful save it adds cash rows, reopens the rest of the form,
' resets _IdIncasso to -1 and reselects the first row. Both filter boxes call EseguiRicerca, so
' clearing a box with its button also runs a search through TextChanged.
Imports dbUtility
Imports TenTec.Windows.iGridLib
Imports DevComponents.Editors
Partial Public Class FrmAnagraficaCli2
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Delegate Sub ExecutionStoppedEventHandler(ByVal Result As Boolean)

    Private Sub Button_Positivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Positivo.Click


        ' Holds the stored amount before an edit, so a reversal cash row can be written later. It
        ' stays 0 on insert.
        Dim ValorePrecedente As Double = 0
        Dim Salvato As Boolean
        Dim Incasso As New dbutility.CalriRia.Database.Mapping.TBL_INCASSI
        If (_IdIncasso > 0) Then
            Incasso = New dbutility.CalriRia.Database.Mapping.TBL_INCASSI(_IdIncasso)
            ValorePrecedente = Incasso.Incasso
        End If

        Incasso.DataIncasso = dDataIncasso_Ins.Value
        ' Needs a selected customer row: SelectedRows(0) throws if the grid has no selection.
        Incasso.FkCliente = CType(DgvClienti.SelectedRows(0).Cells("CODCLI").Value, Integer)
        Incasso.Incasso = Dins_Incasso.Value
        Incasso.Note = txtNoteIncasso.Text.Trim
        ' The booking link is set only on insert. On edit, the loaded record keeps its own
        ' FkPrenotazione.
        If (_IdIncasso < 0) Then
            If (Ck_AgganciaPrenotazioni.Checked = False) Then
                Incasso.FkPrenotazione = -1

            Else
                ' "-" in lblPren means no booking is chosen. Any other text is parsed as the
                ' booking id, and CInt throws if it is not numeric.
                If (Me.lblPren.Text = "-") Then
                    Incasso.FkPrenotazione = -1

                Else
                    Incasso.FkPrenotazione = CInt(lblPren.Text.Trim)

                End If
            End If
            _pErrore = ""

            Salvato = Incasso._insirisci(Incasso, ":", _pErrore)
        Else
            Salvato = Incasso._Modifica(Incasso, _pErrore)

        End If
        ' On failure the panel stays open and no cash row is written, so the user can correct the
        ' data and retry.
        If Not Salvato Then
            MessageBox.Show(_pErrore, "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Panel_OperazioniINSMOD.Visible = False

        ToolStrip.Enabled = True
        DgvClienti.Enabled = True
        IGridincassi.Enabled = True

        ' The cash branch is chosen from the title text after its first "-", not from _IdIncasso.
        ' The title must contain a "-" or Split(...)(1) throws.
        If (Me.Label_Titolo_Incassi.Text.Split("-")(1).Contains("INS") = True) Then

            _pErrore = ""
            Dim CassaGiornaliera As New dbutility.CalriRia.Database.Mapping.TBL_CASSAGIORNALIERA
            Dim DtInsMovimentazione As New System.Data.DataTable("Cassa")
            ' Fills the empty table with the cash table's columns, so the named columns below
            ' exist.
            CassaGiornaliera._GetSchema(DtInsMovimentazione, _pErrore)
            Dim row1 As DataRow = DtInsMovimentazione.NewRow
            row1("ID") = 1
            row1("IdRiferimento") = Me.DgvClienti.SelectedRows(0).Cells("CODCLI").Value
            row1("TipoOperazione") = "PRENOTAZIONE"
            row1("DataCassa") = dDataIncasso_Ins.Value
            row1("Qta") = 1
            row1("pzzounitario") = Me.Dins_Incasso.Value
            row1("Tot") = Me.Dins_Incasso.Value
            row1("Descrizione") = ("CAPARRA")
            row1("DettaglioDescrizione") = "Versamento Incasso Per Prenotazione : " & Me.DgvClienti.SelectedRows(0).Cells("Nome").Value.ToString.ToUpper

            row1("TipoPagamento") = "CONTANTI"
            row1("Anno") = Now.Year
            row1("IdUser") = IdUtente
            DtInsMovimentazione.Rows.Add(row1)

            CassaGiornaliera._InserisciMassivo(DtInsMovimentazione, _pErrore)
        Else
            ' The edit path writes the new amount in full and then cancels the old amount with a
            ' second row.
            Dim CassaGiornaliera As New dbutility.CalriRia.Database.Mapping.TBL_CASSAGIORNALIERA
            Dim DtInsMovimentazione As New System.Data.DataTable("Cassa")
            CassaGiornaliera._GetSchema(DtInsMovimentazione, _pErrore)
            Dim row1 As DataRow = DtInsMovimentazione.NewRow
            row1("ID") = 1
            row1("IdRiferimento") = Me.DgvClienti.SelectedRows(0).Cells("CODCLI").Value
            row1("TipoOperazione") = "PRENOTAZIONE"
            row1("DataCassa") = dDataIncasso_Ins.Value
            row1("Qta") = 1
            row1("pzzounitario") = Me.Dins_Incasso.Value
            row1("Tot") = Me.Dins_Incasso.Value
            row1("Descrizione") = ("CAPARRA")
            row1("DettaglioDescrizione") = "Versamento Incasso Per Prenotazione : " & Me.DgvClienti.SelectedRows(0).Cells("Nome").Value.ToString.ToUpper

            row1("TipoPagamento") = "CONTANTI"
            row1("Anno") = Now.Year
            row1("IdUser") = IdUtente
            DtInsMovimentazione.Rows.Add(row1)

            ' Reversal row. For example, an edit from 50 to 80 writes +80 and -50, so the day's
            ' cash changes by a net +30.
            Dim RigaStorno As DataRow = DtInsMovimentazione.NewRow
            RigaStorno("ID") = 1
            RigaStorno("IdRiferimento") = Me.DgvClienti.SelectedRows(0).Cells("CODCLI").Value
            RigaStorno("TipoOperazione") = "PRENOTAZIONE"
            RigaStorno("DataCassa") = dDataIncasso_Ins.Value
            RigaStorno("Qta") = 1
            RigaStorno("pzzounitario") = -ValorePrecedente
            RigaStorno("Tot") = -ValorePrecedente
            RigaStorno("Descrizione") = ("MODIFICA CAPARRA")
            RigaStorno("DettaglioDescrizione") = "modifica Incasso Per Prenotazione : " & Me.DgvClienti.SelectedRows(0).Cells("Nome").Value.ToString.ToUpper

            RigaStorno("TipoPagamento") = "CONTANTI"
            RigaStorno("Anno") = Now.Year
            RigaStorno("IdUser") = IdUtente
            DtInsMovimentazione.Rows.Add(RigaStorno)

            CassaGiornaliera._InserisciMassivo(DtInsMovimentazione, _pErrore)
        End If

        ' Resets the id so the next save is treated as an insert unless an edit sets it again.
        _IdIncasso = -1
        SelezionaRiga(0)
    End Sub

    Private Sub Ck_AgganciaPrenotazioni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ck_AgganciaPrenotazioni.CheckedChanged
        ' The caption colour shows the link state: green when bookings are linked, red when not.
        If (Ck_AgganciaPrenotazioni.Checked = True) Then
            Ck_AgganciaPrenotazioni.TextColor = Color.Green
        Else
            Ck_AgganciaPrenotazioni.TextColor = Color.Red


        End If

    End Sub


    Private Sub txtNominativo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNominativo.TextChanged
        EseguiRicerca()

    End Sub
    Private Sub TxtCodFis_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodFis.TextChanged
        EseguiRicerca()

    End Sub
    Private Sub txtNominativo_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNominativo.ButtonCustomClick
        ' Clearing the text raises TextChanged, which runs EseguiRicerca again with the emptied
        ' filter.
        txtNominativo.Text = ""
    End Sub
    Private Sub TxtCodFis_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCodFis.ButtonCustomClick
        TxtCodFis.Text = ""
    End Sub
End Class
