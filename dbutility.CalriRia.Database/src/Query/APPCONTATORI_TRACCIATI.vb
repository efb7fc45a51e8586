Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Namespace Query
Public Class APPCONTATORI_TRACCIATI
    Private _id As Integer
    Private _Login As String
    Private _Pwd As String

    ''' <summary>
    ''' Returns whatever Dbbind.Popola yields for every row of APP_CONTATORI_TRACCIATI. If that call
    ''' throws, Nothing comes back and this method does not set Err.
    ''' </summary>
    Function GetRecord(ByRef Err As String) As DataTable
        Dim sSQL As String
        sSQL = "SELECT *  From APP_CONTATORI_TRACCIATI"
        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Writes iApp.PEARSON into the row with ID 1 and no other row. The value is concatenated
    ''' unquoted, so it must render as a SQL number. Returns True once the update has run; returns
    ''' False with Err set when the connection cannot open or any later step throws.
    ''' </summary>
    Function Modifica(ByVal iApp As dbutility.CalriRia.Database.Mapping.APP_CONTATORI_TRACCIATI, ByRef Err As String) As Boolean
        Dim SSQL As String

        SSQL = "Update APP_CONTATORI_TRACCIATI   SET " & _
              "PEARSON =" & iApp.PEARSON & _
              " WHERE ID=1"

        Try
            Dim MyConnectionString As String = PublicVariabili.Connessione.VarConnectionString

            ' The Using block disposes the connection on every exit, including the early Return
            ' False when Open fails.
            Using Mycn As New SqlConnection
            Mycn.ConnectionString = MyConnectionString
            Try
                If Mycn.State = ConnectionState.Closed Then
                    Mycn.Open()
                End If
            Catch
                ' Open failure is caught on its own so the caller gets this fixed connection
                ' message instead of the exception text, and the UPDATE never runs.
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cmd As SqlCommand = Mycn.CreateCommand
            cmd.CommandText = SSQL
            cmd.Connection = Mycn
            cmd.ExecuteNonQuery()
            If Mycn.State <> ConnectionState.Closed Then Mycn.Close()

            Return True
            End Using

        Catch ex As Exception
            Err = ex.Message
            Return False
        End Try

    End Function

End Class
End Namespace
