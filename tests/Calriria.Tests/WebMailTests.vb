' Mail and the licence web service, against the servers of scripts/services.sh (aiosmtpd keeping mails in
' $RUN_DIR/mail, default run/mail of the repository; the licence service stand-in at the proxy's WS_BOOK1_Url).
Public Class WebMailTests

    <Fact>
    Public Sub SendMail_Invia_ConsegnaLaMailAlServerSmtpLocale()
        Dim oggetto As String = "Libro arrivato " & Guid.NewGuid().ToString("N")
        Dim porta As Integer = CInt(If(Environment.GetEnvironmentVariable("SMTP_PORT"), "8025"))
        Dim err As String = ""
        Dim mail As New Calriria.SendMail("cliente@example.com", oggetto, "<b>Il libro prenotato è arrivato</b>", System.Net.Mail.MailPriority.High)
        Assert.True(mail.Invia(False, "127.0.0.1", "libreria@localhost", "pwd", porta, "Libreria", err), err)
        Dim cartella As String = System.IO.Path.Combine(If(Environment.GetEnvironmentVariable("RUN_DIR"),
            System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "run")), "mail", "new")
        Assert.Contains(System.IO.Directory.GetFiles(cartella), Function(f) System.IO.File.ReadAllText(f).Contains("Subject: " & oggetto))
    End Sub

    <Fact>
    Public Sub SendMail_Invia_SenzaTestoNonInvia()
        Dim err As String = ""
        Assert.False(New Calriria.SendMail("cliente@example.com", "Vuota", "", System.Net.Mail.MailPriority.Normal).Invia(False, "127.0.0.1", "libreria@localhost", "pwd", 8025, "Libreria", err))
        Assert.Equal("", err)
    End Sub

End Class
