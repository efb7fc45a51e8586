Module PublicFtpServer


    Public ServerFtp As String = "ftp.calriria.example"
    Public UserFtp As String = "ftpuser@hosting.example"
    Public PwdFtp As String = "<FTP_PASSWORD>"
    Public PortFtp As Integer = 21

    Public Applicazione As String = "BookRevolution"
    Public FileLocale As String = "ver.xml"

End Module
