''' <summary>
''' Payment check, opened by the splash and by FrmLogin when the unlock code is recorded but the invoice
''' is not. It asks the licence service for this customer's licence of the current year: only an answer
''' with an invoice number records the payment; any other answer leaves the program in the demo.
''' </summary>
Public Class FrmControlloRegistrazione

    Private Sub cmdVerifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVerifica.Click
        cmdVerifica.Enabled = False
        cmdAnnulla.Enabled = False
        LblStato.Text = "Connessione Con il Server In Corso ..."
        Application.DoEvents()

        Dim _LicenzaSblocco As New WS_BOOK1.LicenzeSblocco_Book
        _LicenzaSblocco.idAnagrafica = InfoAzienda._cAppConfig.IdCliente
        _LicenzaSblocco.Anno = Now.Year
        _LicenzaSblocco.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina
        If _LicenzaSblocco.CodiceKey.Trim.Length = 0 Then _LicenzaSblocco.CodiceKey = "@@@"
        _LicenzaSblocco.CodiceComunicato = InfoAzienda._cAppConfig.CodiceSblocco
        Dim uErrore As String = ""
        Try
            Dim dt As DataTable = New WS_BOOK1.Service().BOOKREV_GetLicenzeSblocchi("<service-password>", _LicenzaSblocco, uErrore)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 AndAlso dt.Rows(0).Item("NumFat").ToString.Length > 0 Then
                InfoAzienda._cAppConfig.NumFatt = dt.Rows(0).Item("NumFat")
                InfoAzienda._cAppConfig.DataFatt = dt.Rows(0).Item("dataFat")
                PublicVariabili._pErrore = ""
                InfoAzienda._cAppConfig._AggiornaRegistrazione(InfoAzienda._cAppConfig, PublicVariabili._pErrore)
                InfoAzienda.FlagVersioneDemo = False
                BookMessageBox.ShowInformation("Registrazione Vs. Fattura", "Il Vs. Pagamento risulta registrato con la fattura n. <b>" & InfoAzienda._cAppConfig.NumFatt & "</b>")
            Else
                InfoAzienda.FlagVersioneDemo = True
                BookMessageBox.ShowAlert("Registrazione Vs. Fattura", "Attenzione <br/> il Vs. Pagamento non risulta ancora registrato<br/>" & uErrore & "<br/>Il programma prosegue nella versione DEMO")
            End If
        Catch ex As Exception
            InfoAzienda.FlagVersioneDemo = True
            BookMessageBox.ShowAlert("Registrazione Vs. Fattura", "Attenzione <br/> non è stato possibile contattare il Server<br/>Controlli il suo stato di connettività<br/>Il programma prosegue nella versione DEMO")
        End Try
        Me.Close()
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        InfoAzienda.FlagVersioneDemo = True
        Me.Close()
    End Sub

End Class
