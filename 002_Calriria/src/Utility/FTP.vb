Imports System.IO
Imports System.Net

Namespace Utility.FTP

''' <summary>
''' FTP client over FtpWebRequest. The server may be given as "host", "host:port" or "ftp://host".
''' </summary>
Public Class FTPclient

    Private _Server As String
    Private _User As String
    Private _Pwd As String

    Public Sub New(ByVal iServer As String, ByVal iUser As String, ByVal iPwd As String)
        _Server = iServer.Trim.TrimEnd("/"c)
        If Not _Server.ToLower.StartsWith("ftp://") Then _Server = "ftp://" & _Server
        _User = iUser
        _Pwd = iPwd
    End Sub

    ''' <summary>
    ''' Fetches iRemoteFile (a path from the server root, e.g. "/dir/a.rpt") into iLocalFile.
    ''' An existing local file is replaced only when iPermitOverwrite is True. Returns False on any failure.
    ''' </summary>
    Public Function Download(ByVal iRemoteFile As String, ByVal iLocalFile As String, ByVal iPermitOverwrite As Boolean) As Boolean
        If File.Exists(iLocalFile) AndAlso Not iPermitOverwrite Then Return False
        If Not iRemoteFile.StartsWith("/") Then iRemoteFile = "/" & iRemoteFile
        Try
            Dim Richiesta As FtpWebRequest = CType(WebRequest.Create(_Server & iRemoteFile), FtpWebRequest)
            Richiesta.Method = WebRequestMethods.Ftp.DownloadFile
            Richiesta.Credentials = New NetworkCredential(_User, _Pwd)
            Richiesta.UseBinary = True
            Using Risposta As FtpWebResponse = CType(Richiesta.GetResponse(), FtpWebResponse)
                Using Sorgente As Stream = Risposta.GetResponseStream()
                    Using Destinazione As New FileStream(iLocalFile, FileMode.Create)
                        Sorgente.CopyTo(Destinazione)
                    End Using
                End Using
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class

End Namespace
