' Handlers for the booking form's payment and notes panels. Button_Positivo saves a payment,
' writes matching rows to the daily cash register, then closes the panel and refreshes the payment
' grid and totals. CmdSalvanote stores the client's note and sets whether the note indicator
' shows, while cmdEsciNote closes the notes panel without saving. The handlers share _CodCli,
' _idIncasso and PublicVariabili._pErrore, which is cleared before each save so a failure shows
' only its own message. Each path that closes a panel re-enables the toolbar and both grids.
Imports System.Windows.Forms
Imports dbutility.CalriRia.Database.Mapping
Imports DevComponents.DotNetBar

Imports TenTec.Windows.iGridLib
Imports System.Linq


Partial Public Class FrmAddPrenotazione2
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub Button_Positivo_Click(sender As System.Object, e As System.EventArgs) Handles Button_Positivo.Click
        ' Stays 0 for a new payment. When an existing payment is changed, it holds the old amount
        ' so the cash register can reverse it below.
        Dim ValorePrecedente As Double = 0
        Dim Salvato As Boolean
        Dim Incasso As New TBL_INCASSI
        ' A positive id loads the stored payment to be overwritten. A negative id inserts a new
        ' payment, and an id of exactly 0 also takes the update branch, with a fresh record.
        If _idIncasso > 0 Then
            Incasso = New TBL_INCASSI(_idIncasso)
            ValorePrecedente = Incasso.Incasso '' PER CALCOLO ''
        End If
        Incasso.DataIncasso = dDataIncasso_Ins.Value
        Incasso.FkCliente = _CodCli

        Incasso.Incasso = Dins_Incasso.Value
        If _idIncasso < 0 Then
            Dim PR As New TBL_PRENOTAZIONI
            PR.CodCli = _CodCli
            ' Asks for one booking Id of this client. The new payment is linked to whichever row
            ' comes back, and no row means there is no saved booking to attach it to.
            Dim tb = PR._GetParametrico(" TOP 1 Id", "CodCli =" & PR.CodCli, PublicVariabili._pErrore)
            If Not tb Is Nothing AndAlso tb.Rows.Count = 1 Then
                Incasso.FkPrenotazione = tb.Rows(0).Item("id")
            Else

                MessageBox.Show("Attenzione !!! " & vbCrLf & "non esiste alcuna prenotazione salvata per il Cliente Corrente" & vbCrLf & "Nel caso si stia inserendo una nuova prenotazione, Salvarla prima e poi Inserire gli incassi relativi", "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            End If
            PublicVariabili._pErrore = ""
            ' The insert retries without the time when the first try fails, and that first
            ' error text stays set, so the result tells whether the payment was saved.
            Salvato = Incasso._insirisci(Incasso, ":", PublicVariabili._pErrore)

        Else
            PublicVariabili._pErrore = ""
            Salvato = Incasso._Modifica(Incasso, PublicVariabili._pErrore)
        End If
        ' Nothing is written to the cash register unless the payment itself was saved.
        If Not Salvato Then
            MessageBox.Show(PublicVariabili._pErrore, "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The mode is read from the text after the first "-" in the panel title. Insert mode
        ' writes one cash row for the amount entered.
        If Label_Titolo_Incassi.Text.Split("-")(1).Contains("INS") Then
            Dim TBCassa As New TBL_CASSAGIORNALIERA
            Dim dCassa As New DataTable("Cassa")
            TBCassa._GetSchema(dCassa, PublicVariabili._pErrore)
            Dim drCassa = dCassa.NewRow

            drCassa("ID") = 1
            drCassa("IdRiferimento") = _CodCli
            drCassa("TipoOperazione") = "PRENOTAZIONE"
            drCassa("DataCassa") = dDataIncasso_Ins.Value
            drCassa("Qta") = 1
            drCassa("pzzounitario") = Dins_Incasso.Value
            drCassa("Tot") = Dins_Incasso.Value
            drCassa("Descrizione") = "CAPARRA"
            drCassa("DettaglioDescrizione") = "Versamento Incasso Per Prenoazione : " & Me.ComboCliente.SelectedItem("NOME").ToString
            drCassa("TipoPagamento") = "CONTANTI"
            drCassa("Anno") = Now.Year
            drCassa("IdUser") = Utente.IdUtente
            dCassa.Rows.Add(drCassa)
            PublicVariabili._pErrore = ""
            TBCassa._InserisciMassivo(dCassa, PublicVariabili._pErrore)


        Else

            ' A change writes two rows: the new amount and the old amount negated. For example,
            ' changing 100 to 150 adds +150 and -100, a net +50 in the cash register.
            Dim TBCassa As New TBL_CASSAGIORNALIERA
            Dim dCassa As New DataTable("Cassa")
            TBCassa._GetSchema(dCassa, PublicVariabili._pErrore)
            Dim drCassa = dCassa.NewRow

            drCassa("ID") = 1
            drCassa("IdRiferimento") = _CodCli
            drCassa("TipoOperazione") = "PRENOTAZIONE"
            drCassa("DataCassa") = dDataIncasso_Ins.Value
            drCassa("Qta") = 1
            drCassa("pzzounitario") = Dins_Incasso.Value
            drCassa("Tot") = Dins_Incasso.Value
            drCassa("Descrizione") = "CAPARRA"
            drCassa("DettaglioDescrizione") = "Versamento Incasso Per Prenotazione : " & Me.ComboCliente.SelectedItem("NOME").ToString
            drCassa("TipoPagamento") = "CONTANTI"
            drCassa("Anno") = Now.Year
            drCassa("IdUser") = Utente.IdUtente
            dCassa.Rows.Add(drCassa)
            drCassa = dCassa.NewRow

            drCassa("ID") = 1
            drCassa("IdRiferimento") = _CodCli
            drCassa("TipoOperazione") = "PRENOTAZIONE"
            drCassa("DataCassa") = dDataIncasso_Ins.Value
            drCassa("Qta") = 1
            drCassa("pzzounitario") = -ValorePrecedente
            drCassa("Tot") = -ValorePrecedente
            drCassa("Descrizione") = "MODIFICA CAPARRA"
            drCassa("DettaglioDescrizione") = "modifica Incasso Per Prenotazione : " & Me.ComboCliente.SelectedItem("NOME").ToString
            drCassa("TipoPagamento") = "CONTANTI"
            drCassa("Anno") = Now.Year
            drCassa("IdUser") = Utente.IdUtente
            dCassa.Rows.Add(drCassa)
            TBCassa._InserisciMassivo(dCassa, PublicVariabili._pErrore)


        End If

        Me.Panel_OperazioniINSMOD.Visible = False
        Me.ToolStrip.Enabled = True
        ' Setting -1 sends the next save down the insert path unless a payment is selected again.
        _idIncasso = -1
        Me.IGridPrenotazione.Enabled = True
        Me.IGridincassi.Enabled = True
        ' The totals are recomputed after the payment grid has been reloaded for this client.
        ConnettGriliaIncassi(_CodCli)
        CalcolaTotDareAvere()
        CalcolaTotaleInConsegna()

    End Sub

    ''' <summary>
    ''' Closes the notes panel and discards the edited text. The stored note and the indicator stay
    ''' as they were.
    ''' </summary>
    Private Sub cmdEsciNote_Click(sender As Object, e As EventArgs) Handles cmdEsciNote.Click



        Me.PanelNOTE.Visible = False
        Me.ToolStrip.Enabled = True
        IGridPrenotazione.Enabled = True
        IGridincassi.Enabled = True
    End Sub

    Private Sub CmdSalvanote_Click(sender As Object, e As EventArgs) Handles CmdSalvanote.Click
        PublicVariabili._pErrore = ""
        ' Loads the client by _CodCli and replaces only its NOTE field before the update.
        Dim Cliente As New ANACLI0F(_CodCli)
        Cliente.NOTE = TxtNoteCliente.Text
        ' A failed update returns 0; only a failed connection also sets the error text.
        If Cliente._Modifica(Cliente, PublicVariabili._pErrore) = 0 Then
            MessageBox.Show("Note non salvate" & vbCrLf & PublicVariabili._pErrore, "Attenzione ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Me.PanelNOTE.Visible = False
        Me.ToolStrip.Enabled = True
        ' The indicator shows only for a real client with a note that is not blank. A note of only
        ' spaces hides it, even though that text was saved.
        If _CodCli > 0 AndAlso TxtNoteCliente.Text.Trim.Length > 0 Then
            p_Note.Visible = True
            Me.lblNoteCliente.Visible = True

        Else
            p_Note.Visible = False
            Me.lblNoteCliente.Visible = False
        End If
        IGridPrenotazione.Enabled = True
        IGridincassi.Enabled = True
    End Sub
End Class
