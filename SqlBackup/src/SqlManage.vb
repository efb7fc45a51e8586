Imports System.Data.SqlClient

''' <summary>
''' The connection of the backup forms to SQL Server. Each ExecQuery opens its own connection, so
''' the forms can call it from their BackgroundWorker threads. Statements run outside any
''' transaction and without a time limit, because BACKUP and RESTORE allow neither.
''' </summary>
Public Class SqlManage

    Private m_sConnectionString As String = String.Empty
    Private m_sDatabase As String = String.Empty

    Public Sub New(ByVal sServer As String, ByVal sDatabase As String, ByVal sUser As String, ByVal sPassword As String)
        Dim objBuilder As New SqlConnectionStringBuilder()
        objBuilder.DataSource = sServer
        objBuilder.InitialCatalog = sDatabase
        objBuilder.UserID = sUser
        objBuilder.Password = sPassword
        m_sConnectionString = objBuilder.ConnectionString
        m_sDatabase = sDatabase
    End Sub

    ''' <summary>
    ''' The database the connection opens, used in the BACKUP and RESTORE statements.
    ''' </summary>
    Public ReadOnly Property Database() As String
        Get
            Return m_sDatabase
        End Get
    End Property

    Friend ReadOnly Property ConnectionString() As String
        Get
            Return m_sConnectionString
        End Get
    End Property

    ''' <summary>
    ''' Runs sSql and fills its rows, if any, into ds.Tables(sTableName). On failure returns False
    ''' with the server's message in sErr.
    ''' </summary>
    Public Function ExecQuery(ByVal sSql As String, ByVal ds As DataSet, ByVal sTableName As String, ByRef sErr As String) As Boolean
        Try
            Using objConn As New SqlConnection(m_sConnectionString)
                objConn.Open()
                Using objCmd As New SqlCommand(sSql, objConn)
                    objCmd.CommandTimeout = 0
                    Using objAdapter As New SqlDataAdapter(objCmd)
                        objAdapter.Fill(ds, sTableName)
                    End Using
                End Using
            End Using
        Catch ex As Exception
            sErr = ex.Message
            Return False
        End Try
        sErr = ""
        Return True
    End Function

End Class
