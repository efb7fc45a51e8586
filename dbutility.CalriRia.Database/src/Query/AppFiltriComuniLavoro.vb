Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Imports dbutility.CalriRia.Database.Query
Imports dbutility.CalriRia.Database.Mapping

Namespace Query
Public Class AppFiltriComuniLavoro
    ''' <summary>
    ''' Returns Dbbind.Popola's table for every App_FiltriComuniLavoro row. An exception from that
    ''' call yields Nothing, and Err is not set here.
    ''' </summary>
    Function GetRecord(ByRef Err As String) As DataTable
        Dim sSQL As String
        sSQL = "SELECT *  From App_FiltriComuniLavoro"
        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Deletes every row of App_FiltriComuniLavoro, because the statement has no WHERE clause. True
    ''' means the statement ran, however many rows it removed.
    ''' </summary>
    Public Function Cancella(ByRef Err As String) As Boolean
        Dim sSQL As String
        sSQL = "Delete  From  App_FiltriComuniLavoro"
        Try
            Dim MyConnectionString As String = PublicVariabili.Connessione.VarConnectionString

            Dim Mycn As New SqlConnection
            Mycn.ConnectionString = MyConnectionString
            ' Open failure is caught separately, so callers get a fixed connection message instead
            ' of the exception text, and the method returns False without running the command.
            Try
                If Mycn.State = ConnectionState.Closed Then
                    Mycn.Open()
                End If
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cmd As SqlCommand = Mycn.CreateCommand
            cmd.CommandText = sSQL
            cmd.Connection = Mycn
            ' Finally closes the connection whether ExecuteNonQuery succeeds or throws; a throw
            ' then reaches the outer Catch.
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Mycn.State <> ConnectionState.Closed Then Mycn.Close()
            End Try

            Return True

        Catch ex As Exception
            ' ex.ToString, unlike ex.Message in other methods, also puts the exception type and
            ' stack trace into Err.
            Err = ex.ToString
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Builds one INSERT from the mapping object. IdComune and IdProvincia go in unquoted as
    ''' numbers. Comune, Provincia and Cap are trimmed, uppercased and have each single quote
    ''' doubled, so " d'Aosta" becomes 'D''AOSTA'. All three strings must be non-Nothing, because
    ''' Trim is called on them before the Try and the exception would reach the caller.
    ''' </summary>
    Public Function Inserisci(ByVal iFiltriComuniLavoro As App_FILTRICOMUNILAVORO, ByRef Err As String) As Boolean
        Dim sSQL As String
        sSQL = "Insert Into App_FiltriComuniLavoro(  IdComune, IdProvincia, Comune, Provincia, Cap ) " & _
                " VALUES (" & iFiltriComuniLavoro.IdComune & "," & iFiltriComuniLavoro.IdProvincia & ",'" & _
                    iFiltriComuniLavoro.Comune.Trim.ToUpper.Replace("'", "''") & "','" & _
                    iFiltriComuniLavoro.Provincia.Trim.ToUpper.Replace("'", "''") & "','" & iFiltriComuniLavoro.Cap.Trim.ToUpper.Replace("'", "''") & "')"
        Try
            Dim MyConnectionString As String = PublicVariabili.Connessione.VarConnectionString

            Dim Mycn As New SqlConnection
            Mycn.ConnectionString = MyConnectionString
            Try
                If Mycn.State = ConnectionState.Closed Then
                    Mycn.Open()
                End If
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cmd As SqlCommand = Mycn.CreateCommand
            cmd.CommandText = sSQL
            cmd.Connection = Mycn
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Mycn.State <> ConnectionState.Closed Then Mycn.Close()
            End Try

            Return True

        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Despite the name, this writes the trimmed path into App_Config.Path_Scansioni, the same
    ''' statement as Appconfig.ModificaPathScansioni. With no WHERE clause it updates every
    ''' App_Config row.
    ''' </summary>
    Function ModificaPathBackup(ByVal IPathScansione As String, ByRef Err As String) As Boolean
        Dim SSQL As String

        SSQL = "Update App_Config   SET " & _
              "Path_Scansioni ='" & IPathScansione.Trim.Replace("'", "''") & "'"
        Try
            Dim MyConnectionString As String = PublicVariabili.Connessione.VarConnectionString

            Dim Mycn As New SqlConnection
            Mycn.ConnectionString = MyConnectionString
            Try
                If Mycn.State = ConnectionState.Closed Then
                    Mycn.Open()
                End If
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cmd As SqlCommand = Mycn.CreateCommand
            cmd.CommandText = SSQL
            cmd.Connection = Mycn
            Try
                cmd.ExecuteNonQuery()
            Finally
                If Mycn.State <> ConnectionState.Closed Then Mycn.Close()
            End Try

            Return True

        Catch ex As Exception
            Err = ex.Message
            Return False
        End Try

    End Function
End Class
End Namespace
