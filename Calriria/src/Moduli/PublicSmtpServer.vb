Imports System.Configuration

''' <summary>
''' Server di posta della richiesta d'acquisto (settaggi ServerSmtp, PortSmtp, UserSmtp, PwdSmtp).
''' </summary>
Public Module PublicSmtpServer

    Public ServerSmtp As String = If(ConfigurationManager.AppSettings("ServerSmtp"), "127.0.0.1")
    Public PortSmtp As Integer = CInt(If(ConfigurationManager.AppSettings("PortSmtp"), "25"))
    Public UserSmtp As String = If(ConfigurationManager.AppSettings("UserSmtp"), "")
    Public PwdSmtp As String = If(ConfigurationManager.AppSettings("PwdSmtp"), "")

End Module
