Imports System.Data.SqlClient

Namespace Query
Public Class ANREDI0F
    ''' <summary>
    ''' Only CODRED values below 100000 count, so with codes 5, 12 and 100003 iResult is 12. An
    ''' exception from Popola returns False. A NULL maximum, a Nothing table or a missing row sets
    ''' iResult to 0 and still returns True.
    ''' </summary>
    Public Function GetMaxCOD(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim selectSQL As String = "SELECT MAX(CODRED) " & _
                                  "  FROM ANREDI0F WHERE CODRED<100000"
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(selectSQL, Err)
        Catch ex As Exception
            Return False
        End Try
        Try
            iResult = Convert.ToInt32(idt.Rows(0).Item(0))
        Catch ex As Exception
            iResult = 0
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Adds " AND (CODRED=n)" when CODRED is above zero, and a RAGGEDIT test when its trimmed text
    ''' is not blank; RAGGEDIT must not be Nothing. The text is trimmed, its apostrophes are doubled
    ''' and it is upper-cased. IFlagLike chooses a prefix Like with a trailing % instead of
    ''' equality, and both compare against the trimmed, upper-cased column.
    ''' </summary>
    Private Function CreateWhereCond(ByVal iFilter As Mapping.ANREDI0F, ByVal IFlagLike As Boolean) As String
        Dim Sql As String = String.Empty
        Sql += IIf(iFilter.CODRED > 0, " AND (CODRED=" & iFilter.CODRED & ")", "")
        Sql += IIf(iFilter.RAGGEDIT.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(RAGGEDIT))) Like '" & iFilter.RAGGEDIT.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(RAGGEDIT))) ='" & iFilter.RAGGEDIT.Trim.Replace("'", "''").ToUpper & "'"), "")
        Return Sql
    End Function
    ''' <summary>
    ''' A CODRED of zero or below returns the whole table, ordered by CODRED. An exception from
    ''' Popola yields Nothing.
    ''' </summary>
    Public Function GetRecord(ByVal CODRED As Integer, ByRef Err As String) As DataTable
        Dim Sqlt As String = "SELECT * FROM ANREDI0F "
        If CODRED > 0 Then Sqlt += "WHERE CODRED=" & CODRED
        Sqlt += " ORDER BY CODRED "
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(Sqlt, Err)
        Catch ex As Exception
            Return Nothing
        End Try
        Return idt
    End Function
    Public Function GetRecord(ByVal iFilter As Mapping.ANREDI0F, ByRef Err As String, ByVal IflagLikea As Boolean) As DataTable
        ' CODRED>0 is the anchor for the AND clauses. It also drops rows whose CODRED is zero or
        ' negative, which the single-code overload would return. Results are sorted by RAGGEDIT,
        ' not by code.
        Dim Sqlt As String = "SELECT * FROM ANREDI0F WHERE CODRED>0"
        Sqlt += CreateWhereCond(iFilter, IflagLikea)
        Sqlt += " ORDER BY RAGGEDIT "
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(Sqlt, Err)
        Catch ex As Exception
            Return Nothing
        End Try
        Return idt
    End Function
    Public Function Inserisci(ByVal iRecord As Mapping.ANREDI0F, ByRef Err As String) As Boolean
        ' Only UTENTE, CODRED, CODAGG and RAGGEDIT are written. CODRED comes from the caller and
        ' is not generated here.
        Dim isql As String = "INSERT INTO ANREDI0F (" & _
         " UTENTE  " & _
              ", CODRED  " & _
              ", CODAGG  " & _
              ", RAGGEDIT) VALUES ('" & iRecord.UTENTE.Replace("'", "''") & "'," & _
              iRecord.CODRED.ToString & "," & _
              iRecord.CODAGG.ToString & "," & _
              "'" & iRecord.RAGGEDIT.Replace("'", "''") & "')"
        Try
            Dim strconn As String = PublicVariabili.Connessione.VarConnectionString
            Dim iConn As New SqlConnection
            iConn.ConnectionString = strconn
            Try
                ' If the connection cannot open, Err gets a fixed message rather than the
                ' exception, and False is returned.
                If iConn.State = ConnectionState.Closed Then iConn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim cmd As SqlCommand
            cmd = iConn.CreateCommand
            cmd.CommandText = isql
            cmd.Connection = iConn
            Try
                cmd.ExecuteNonQuery()
            Finally
                ' ConnectionState.Closed is 0, so CBool is False only when the connection is
                ' closed, and any other state closes it. The Finally runs even when
                ' ExecuteNonQuery throws, and the outer Catch then reports ex.ToString.
                If CBool(iConn.State) Then iConn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function

    Public Function InsertMassivo(ByVal idT As DataTable, ByRef Err As String) As Boolean
        ' Created before the Try so each Catch can close it.
        Dim sc As New SqlConnection
        Try
            Dim strconn As String = PublicVariabili.Connessione.VarConnectionString
            sc.ConnectionString = strconn
            Try
                If sc.State = ConnectionState.Closed Then sc.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            ' Without column mappings, SqlBulkCopy pairs idT columns with ANREDI0F columns by
            ' position. The DataTable's column order and types must therefore follow the table.
            Dim cop As New SqlClient.SqlBulkCopy(sc)
            cop.DestinationTableName = "ANREDI0F"
            Try
                cop.WriteToServer(idT)
            Catch ex As Exception
                cop.Close()
                If CBool(sc.State) Then sc.Close()
                Err = ex.Message
                Return False
            End Try
            If CBool(sc.State) Then sc.Close()
            cop.Close()
            Return True
        Catch ex As Exception
            If CBool(sc.State) Then sc.Close()
            Err = ex.ToString
            Return False
        End Try
    End Function

    Public Function Modifica(ByVal iRecord As Mapping.ANREDI0F, ByRef Err As String) As Boolean
        ' Updates UTENTE, CODAGG and RAGGEDIT of the row keyed by CODRED; CODRED itself is not
        ' changed. True is returned after the statement runs, whether or not a row matched.
        Dim isql As String = "UPDATE ANREDI0F " & _
             " SET UTENTE = '" & iRecord.UTENTE.Replace("'", "''") & "'" & _
              ", CODAGG = " & iRecord.CODAGG.ToString & "" & _
              ", RAGGEDIT = '" & iRecord.RAGGEDIT.Replace("'", "''") & "' " & _
              " WHERE CODRED=" & iRecord.CODRED
        Try
            Dim strconn As String = PublicVariabili.Connessione.VarConnectionString
            Dim iConn As New SqlConnection
            iConn.ConnectionString = strconn
            Try
                If iConn.State = ConnectionState.Closed Then iConn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim cmd As SqlCommand
            cmd = iConn.CreateCommand
            cmd.CommandText = isql
            cmd.Connection = iConn
            Try
                cmd.ExecuteNonQuery()
            Finally
                If iConn.State = ConnectionState.Open Then iConn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' With bDeleteAll True every row is removed. Otherwise only CODRED selects rows, with no range
    ''' check.
    ''' </summary>
    Public Function Cancella(ByVal iRecord As Mapping.ANREDI0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
        Dim isql As String = "DELETE FROM ANREDI0F "
        If Not bDeleteAll Then
            isql = isql & " WHERE CODRED=" & iRecord.CODRED
        End If
        Try
            Dim strconn As String = PublicVariabili.Connessione.VarConnectionString
            Dim iConn As New SqlConnection
            iConn.ConnectionString = strconn
            Try
                If iConn.State = ConnectionState.Closed Then iConn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim cmd As SqlCommand
            cmd = iConn.CreateCommand
            cmd.CommandText = isql
            cmd.Connection = iConn
            Try
                cmd.ExecuteNonQuery()
            Finally
                If iConn.State = ConnectionState.Open Then iConn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function
    Public Function CancellaParametrico(ByVal iParamentro As String, ByRef Err As String) As Boolean
        ' The caller's condition is appended unchanged after WHERE. An empty one leaves a bare
        ' WHERE, which fails on the server and ends in the Catch with False.
        Dim isql As String = "DELETE FROM ANREDI0F " & _
              " WHERE " & iParamentro
        Try
            Dim strconn As String = PublicVariabili.Connessione.VarConnectionString
            Dim iConn As New SqlConnection
            iConn.ConnectionString = strconn
            Try
                If iConn.State = ConnectionState.Closed Then iConn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim cmd As SqlCommand
            cmd = iConn.CreateCommand
            cmd.CommandText = isql
            cmd.Connection = iConn
            Try
                cmd.ExecuteNonQuery()
            Finally
                If iConn.State = ConnectionState.Open Then iConn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function
End Class
End Namespace
