Namespace Utility.FTP

''' <summary>
''' The program's FTP client: the backup library's client (SqlBackup), which serves both.
''' The server may be given as "host", "host:port" or "ftp://host".
''' </summary>
Public Class FTPclient
    Inherits SqlBackup.Utilities.FTP.FTPclient

    Public Sub New(ByVal iServer As String, ByVal iUser As String, ByVal iPwd As String)
        MyBase.New(iServer.Trim, iUser, iPwd)
    End Sub

End Class

End Namespace
