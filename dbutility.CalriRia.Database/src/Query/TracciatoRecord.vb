Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Namespace Query
Public Class TracciatoRecord
    ''' <summary>
    ''' Filters App_TracciatoRecords by CodRed when it is positive and by exact trimmed NomeFile
    ''' when it is non-blank; with neither set, every row is selected. NomeFile must not be Nothing,
    ''' since Trim runs before the Try.
    ''' </summary>
    Function GetRecord(ByVal iClasse As dbutility.CalriRia.Database.Mapping.APP_TRACCIATORECORD, ByRef Err As String) As DataTable
        Dim sSQL As String
        sSQL = "SELECT id,CodRed,FilePath,IsProprietario,NomeFile  From App_TracciatoRecords" & _
                " Where 1=1 "

        sSQL = sSQL + IIf(iClasse.CodRed > 0, " and Codred=" & iClasse.CodRed, "")
        sSQL = sSQL + IIf(iClasse.NomeFile.Trim.Length > 0, " and NomeFile='" & iClasse.NomeFile.Trim.Replace("'", "''") & "'", "")
        sSQL = sSQL & "ORDER BY ID"
        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' iSelect and iWhere go into the statement as given, so callers supply complete SQL fragments.
    ''' For example, "id,NomeFile" and "CodRed=3" give SELECT id,NomeFile From App_TracciatoRecords
    ''' Where CodRed=3. A blank iWhere selects every row, and iWhere must not be Nothing.
    ''' </summary>
    Function GetRecord_Parametrico(ByVal iSelect As String, ByVal iWhere As String, ByRef Err As String) As DataTable
        Dim sSQL As String
        sSQL = "SELECT " & iSelect & "  From App_TracciatoRecords"
        If iWhere.Trim.Length > 0 Then
            sSQL = sSQL & " Where " & iWhere
        End If

        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Inserts one row with IsProprietario and Aggiornato set to 1 whatever the mapping object
    ''' holds. CodRed goes in unquoted; FilePath keeps its spaces and NomeFile is trimmed, both with
    ''' single quotes doubled.
    ''' </summary>
    Public Function Inserisci(ByVal iRecord As dbutility.CalriRia.Database.Mapping.APP_TRACCIATORECORD, ByRef Err As String) As Boolean
        Dim sSQL As String
        sSQL = "INSERT INTO APP_TRACCIATORECORDS " & _
                    "( CodRed  " & _
                        " , FilePath  " & _
                        " , IsProprietario " & _
                        " , Aggiornato " & _
                        " , NomeFile)" & _
                " VALUES (" & iRecord.CodRed & ",'" & Replace(iRecord.FilePath, "'", "''") & "',1,1,'" & iRecord.NomeFile.Trim.Replace("'", "''") & "')"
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
            ' ex.ToString puts the exception type and stack trace into Err, not just the message.
            Err = ex.ToString
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Deletes every row sharing iRecord.CodRed, which can be several because only that column is
    ''' matched, and only CodRed is read from the record. True means the statement ran, even if no
    ''' row matched.
    ''' </summary>
    Public Function DeleteByCodred(ByVal iRecord As dbutility.CalriRia.Database.Mapping.APP_TRACCIATORECORD, ByRef Err As String) As Boolean
        Dim sSQL As String
        sSQL = "delete  APP_TRACCIATORECORDS " & _
              " Where  CodRed=" & iRecord.CodRed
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
    ''' Deletes the rows whose id equals iid. A nonexistent id still returns True, because the
    ''' affected-row count from ExecuteNonQuery is ignored.
    ''' </summary>
    Public Function DeleteByid(ByVal iid As Integer, ByRef Err As String) As Boolean
        Dim sSQL As String
        sSQL = "delete  APP_TRACCIATORECORDS " & _
              " Where  id=" & iid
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
                ' Finally closes the connection even when the DELETE throws, before the outer
                ' Catch copies ex.ToString into Err.
                If Mycn.State <> ConnectionState.Closed Then Mycn.Close()
            End Try

            Return True

        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try

    End Function
End Class
End Namespace
