Imports System.Data.SqlClient

''' <summary>
''' What the program calls: Connect to the database, then EseguiBackup (Backup Archivi: the
''' FormInviaDB wizard backs the database up, compresses it and publishes it on the FTP server) or
''' EseguiNuovoAnno (FormNuovoAnno: archive copy of last year, then the chosen tables cleared).
''' </summary>
Public Class Backup

    Private m_SqlManage As SqlManage

    Public Function Connect(ByVal sServer As String, ByVal sDatabase As String, ByVal sUser As String, ByVal sPassword As String, ByRef sErr As String) As Boolean
        Dim objSqlManage As New SqlManage(sServer, sDatabase, sUser, sPassword)
        Try
            Using objConn As New SqlConnection(objSqlManage.ConnectionString)
                objConn.Open()
            End Using
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try
        m_SqlManage = objSqlManage
        sErr = ""
        Return True
    End Function

    Public Function EseguiBackup(ByRef sMsg As String, ByRef sErr As String) As Boolean
        Dim oForm As New FormInviaDB(m_SqlManage, "", PublicFtpServer.CodiceFiliale, PublicFtpServer.ServerFtpEpp, PublicFtpServer.CartellaFtpBackup, PublicFtpServer.UserFtp, PublicFtpServer.PwdFtp)
        oForm.ShowDialog()
        Dim bEsito As Boolean = oForm.Esito
        sMsg = oForm.Result
        sErr = oForm.Result
        oForm.Dispose()
        Return bEsito
    End Function

    Public Function EseguiNuovoAnno(ByRef sErr As String, ByVal aTabelle As String()) As Boolean
        Dim oForm As New FormNuovoAnno(m_SqlManage, aTabelle)
        oForm.ShowDialog()
        Dim bEsito As Boolean = oForm.Esito
        sErr = oForm.Result
        oForm.Dispose()
        Return bEsito
    End Function

End Class
