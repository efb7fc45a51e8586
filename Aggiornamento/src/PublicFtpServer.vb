Module PublicFtpServer


    Public ServerFtp As String = If(System.Configuration.ConfigurationManager.AppSettings("ServerFtp"), "ftp.calriria.example")
    Public UserFtp As String = If(System.Configuration.ConfigurationManager.AppSettings("UtenteFtp"), "ftpuser@hosting.example")
    Public PwdFtp As String = If(System.Configuration.ConfigurationManager.AppSettings("PasswordFtp"), "<FTP_PASSWORD>")
    Public PortFtp As Integer = 21

    Public Applicazione As String = "BookRevolution"
    Public FileLocale As String = "ver.xml"

    ''' <summary>
    ''' Name of the updater program (Aggiornamento.exe) that the splash starts.
    ''' </summary>
    Public Aggiornamento As String = "Aggiornamento"
    ''' <summary>
    ''' Full address of the version file (Ver.xml, table Versione, column Ver) the splash downloads.
    ''' </summary>
    Public remoteUrlHttp As String = If(System.Configuration.ConfigurationManager.AppSettings("RemoteUrlHttp"), "ftp.backup.example/master/")
    ''' <summary>
    ''' HTTP server that serves the companion files of the reports (FrmDownLoad), e.g. "http://host:port".
    ''' </summary>
    Public ServerHttp As String = If(System.Configuration.ConfigurationManager.AppSettings("ServerHttp"), "")

End Module
