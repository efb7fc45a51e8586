Imports System.IO
Imports System.Net

Namespace Utilities.FTP

    ''' <summary>
    ''' Small FTP client over FtpWebRequest: each call is one request to Hostname with the given
    ''' credentials. Remote paths start at the server's root, e.g. "/backup/x.zip".
    ''' </summary>
    Public Class FTPclient

        Private m_sHostname As String
        Private m_sUsername As String
        Private m_sPassword As String
        Private m_bKeepAlive As Boolean

        Public Sub New(ByVal sHostname As String, ByVal sUsername As String, ByVal sPassword As String, Optional ByVal bKeepAlive As Boolean = False)
            ' "127.0.0.1:2121" and "ftp://127.0.0.1:2121/" name the same server.
            If Not sHostname.ToLower.StartsWith("ftp://") Then sHostname = "ftp://" & sHostname
            m_sHostname = sHostname.TrimEnd("/"c)
            m_sUsername = sUsername
            m_sPassword = sPassword
            m_bKeepAlive = bKeepAlive
        End Sub

        ''' <summary>
        ''' True when the folder can be listed; a folder that is missing answers 550.
        ''' </summary>
        Public Function FtpDirectoryExists(ByVal sDirectory As String) As Boolean
            Try
                Using objResponse As FtpWebResponse = CType(GetRequest(sDirectory, WebRequestMethods.Ftp.ListDirectory).GetResponse(), FtpWebResponse)
                    Using objReader As New StreamReader(objResponse.GetResponseStream())
                        objReader.ReadToEnd()
                    End Using
                End Using
            Catch ex As WebException
                Return False
            End Try
            Return True
        End Function

        Public Function FtpCreateDirectory(ByVal sDirectory As String) As Boolean
            Try
                Using objResponse As FtpWebResponse = CType(GetRequest(sDirectory.TrimEnd("/"c), WebRequestMethods.Ftp.MakeDirectory).GetResponse(), FtpWebResponse)
                End Using
            Catch ex As WebException
                Return False
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Stores the local file as sTargetFilename. On failure returns False with the reason in sMessage.
        ''' </summary>
        Public Function Upload(ByVal fi As FileInfo, ByVal sTargetFilename As String, ByRef sMessage As String) As Boolean
            Try
                Dim objRequest As FtpWebRequest = GetRequest(sTargetFilename, WebRequestMethods.Ftp.UploadFile)
                objRequest.ContentLength = fi.Length
                Using objFile As FileStream = fi.OpenRead()
                    Using objStream As Stream = objRequest.GetRequestStream()
                        objFile.CopyTo(objStream, PublicVariabili.VarSizeFtp)
                    End Using
                End Using
                Using objResponse As FtpWebResponse = CType(objRequest.GetResponse(), FtpWebResponse)
                End Using
            Catch ex As Exception
                sMessage = ex.Message
                Return False
            End Try
            sMessage = ""
            Return True
        End Function

        ''' <summary>
        ''' Fetches sRemoteFile (a path from the server root, e.g. "/dir/a.rpt") into sLocalFile.
        ''' An existing local file is replaced only when bPermitOverwrite is True. Returns False on any failure.
        ''' </summary>
        Public Function Download(ByVal sRemoteFile As String, ByVal sLocalFile As String, ByVal bPermitOverwrite As Boolean) As Boolean
            If File.Exists(sLocalFile) AndAlso Not bPermitOverwrite Then Return False
            Try
                Using objResponse As FtpWebResponse = CType(GetRequest(sRemoteFile, WebRequestMethods.Ftp.DownloadFile).GetResponse(), FtpWebResponse)
                    Using objStream As Stream = objResponse.GetResponseStream()
                        Using objFile As New FileStream(sLocalFile, FileMode.Create)
                            objStream.CopyTo(objFile)
                        End Using
                    End Using
                End Using
            Catch ex As Exception
                Return False
            End Try
            Return True
        End Function

        Private Function GetRequest(ByVal sPath As String, ByVal sMethod As String) As FtpWebRequest
            If Not sPath.StartsWith("/") Then sPath = "/" & sPath
            Dim objRequest As FtpWebRequest = CType(WebRequest.Create(m_sHostname & sPath), FtpWebRequest)
            objRequest.Method = sMethod
            objRequest.Credentials = New NetworkCredential(m_sUsername, m_sPassword)
            objRequest.KeepAlive = m_bKeepAlive
            objRequest.UseBinary = True
            objRequest.UsePassive = True
            Return objRequest
        End Function

    End Class

End Namespace
