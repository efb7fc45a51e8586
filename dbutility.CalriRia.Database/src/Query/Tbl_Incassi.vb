Imports System.Data.SqlClient
Namespace Query
''' <summary>
''' Data access for TBL_INCASSI. GetRecord reads through Dbbind.Popola. The insert, update and
''' delete methods each open their own SqlConnection from
''' PublicVariabili.Connessione.VarConnectionString, run one SQL text built by concatenation and
''' close the connection. They report problems through the ByRef Err string together with a False or
''' Nothing result.
''' </summary>
Public Class Tbl_Incassi
    ''' <summary>
    ''' Each key of iClasse filters only when it is above zero, so a zeroed instance reads the whole
    ''' table. For example, id=0, FkCliente=7 and FkPrenotazione=0 yield "... Where 1=1 and
    ''' FkCliente=7".
    ''' </summary>
    Public Function GetRecord(ByVal iClasse As Database.Mapping.TBL_INCASSI, ByRef Err As String) As DataTable
        Dim CmpSQL As String
        Dim lDati As DataTable

        ' The always-true 1=1 lets every optional filter below start with " and", whatever subset
        ' of filters is present.
        CmpSQL = " Select id,FkCliente,FkPrenotazione,Incasso,DataIncasso,note " _
                & " From Tbl_Incassi   " _
                & " Where 1=1"
        ' IIf is a function, so both of its branches are evaluated before the test; the
        ' concatenation here is built even when the filter is dropped.
        CmpSQL = CmpSQL & IIf(iClasse.id > 0, " and id=" & iClasse.id, "")
        CmpSQL = CmpSQL & IIf(iClasse.FkCliente > 0, " and FkCliente=" & iClasse.FkCliente, "")
        CmpSQL = CmpSQL & IIf(iClasse.FkPrenotazione > 0, " and FkPrenotazione=" & iClasse.FkPrenotazione, "")
        Try
            lDati = Dbbind.Popola(CmpSQL, Err)
            ' An empty result is turned into Nothing, the same value a failure gives, so callers
            ' can tell the two apart only by looking at Err.
            If lDati Is Nothing OrElse lDati.Rows.Count = 0 Then Return Nothing
            Return lDati
        Catch ex As Exception
            Err = ex.Message
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Inserts one payment row; the id column is left out of the list, so the row's id is not taken
    ''' from cIncasso. iCarattereOre is placed between hours, minutes and seconds of the date
    ''' literal, so with ":" a time of 09:30:15 is written as "yyyyMMdd 09:30:15". The SQL text,
    ''' including Note.Replace, is built before the Try, so a Nothing Note throws straight to the
    ''' caller.
    ''' </summary>
    Public Function Inserisci(ByVal cIncasso As Database.Mapping.TBL_INCASSI, ByVal iCarattereOre As String, ByRef Err As String) As Boolean
        Dim cmp_SQL As String
        cmp_SQL = "INSERT  " _
                & " INTO TBL_INCASSI " _
                & " ( FkCliente  " _
                & " , Incasso  " _
                & " , FkPrenotazione  " _
                & " , DataIncasso  " _
                & " , Note )   " _
                & "  VALUES( " & cIncasso.FkCliente & "," & cIncasso.Incasso.ToString.Replace(",", ".") & "," & cIncasso.FkPrenotazione & ",'" & cIncasso.DataIncasso.ToString("yyyyMMdd HH" & iCarattereOre & "mm" & iCarattereOre & "ss") & "'" _
                & ",'" & cIncasso.Note.Replace("'", "''").Trim & "')"
        Try
            Dim strConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim ConnO As New SqlConnection
            Dim SqlC As SqlClient.SqlCommand

            ConnO.ConnectionString = strConnString
            Try
                ' A newly created connection is Closed, so this test always lets Open run. Any
                ' failure to open is replaced by a fixed message, and the original exception text
                ' is lost.
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            SqlC = ConnO.CreateCommand

            SqlC.CommandText = cmp_SQL
            SqlC.Connection = ConnO

            ' The connection is closed before the exception is rethrown, so the outer Catch only
            ' has to copy the message into Err.
            Try
                SqlC.ExecuteNonQuery()
            Catch
                ConnO.Close()
                Throw
            End Try

            If ConnO.State <> ConnectionState.Closed Then
                ConnO.Close()
            End If
            ' True means the statement ran; the affected-row count is not checked.
            Return True


        Catch ex As Exception
            Err = ex.Message.ToString
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Same as Inserisci, but DataIncasso is written with the "yyyyMMdd" format only, so no time of
    ''' day is sent with the payment date.
    ''' </summary>
    Public Function InserisciSenzaORA(ByVal cIncasso As Database.Mapping.TBL_INCASSI, ByRef Err As String) As Boolean
        Dim cmp_SQL As String
        cmp_SQL = "INSERT  " _
                & " INTO TBL_INCASSI " _
                & " ( FkCliente  " _
                & " , Incasso  " _
                & " , FkPrenotazione  " _
                & " , DataIncasso  " _
                & " , Note )   " _
                & "  VALUES( " & cIncasso.FkCliente & "," & cIncasso.Incasso.ToString.Replace(",", ".") & "," & cIncasso.FkPrenotazione & ",'" & cIncasso.DataIncasso.ToString("yyyyMMdd") & "'" _
                & ",'" & cIncasso.Note.Replace("'", "''").Trim & "')"
        Try
            Dim strConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim ConnO As New SqlConnection
            Dim SqlC As SqlClient.SqlCommand

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            SqlC = ConnO.CreateCommand

            SqlC.CommandText = cmp_SQL
            SqlC.Connection = ConnO

            Try
                SqlC.ExecuteNonQuery()
            Catch
                ConnO.Close()
                Throw
            End Try

            If ConnO.State <> ConnectionState.Closed Then
                ConnO.Close()
            End If
            Return True


        Catch ex As Exception
            Err = ex.Message.ToString
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Rewrites all five data columns of the row whose id equals cIncasso.id, sending the date
    ''' without a time. ExecuteNonQuery's row count is discarded, so an id that matches nothing
    ''' still returns True.
    ''' </summary>
    Public Function Modifica(ByVal cIncasso As Database.Mapping.TBL_INCASSI, ByRef Err As String) As Boolean
        Dim cmp_SQL As String
        cmp_SQL = "update TBL_INCASSI " _
                & " SET FkCliente= " & cIncasso.FkCliente _
                & "  , Incasso = " & cIncasso.Incasso.ToString.Replace(",", ".") _
                & "  , FkPrenotazione =" & cIncasso.FkPrenotazione _
                & "  , DataIncasso ='" & cIncasso.DataIncasso.ToString("yyyyMMdd") & "'" _
                & "  , Note ='" & cIncasso.Note.Replace("'", "''").Trim & "' WHERE ID=" & cIncasso.id
        Try
            Dim strConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim ConnO As New SqlConnection
            Dim SqlC As SqlClient.SqlCommand

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            SqlC = ConnO.CreateCommand

            SqlC.CommandText = cmp_SQL
            SqlC.Connection = ConnO

            Try
                SqlC.ExecuteNonQuery()
            Catch
                ConnO.Close()
                Throw
            End Try

            If ConnO.State <> ConnectionState.Closed Then
                ConnO.Close()
            End If
            Return True

        Catch ex As Exception
            Err = ex.Message.ToString
            Return False
        End Try


    End Function
    ''' <summary>
    ''' Deletes by id only; as in Modifica, True is returned whether or not a row matched.
    ''' </summary>
    Public Function CAncella(ByVal cIncasso As Database.Mapping.TBL_INCASSI, ByRef Err As String) As Boolean
        Dim cmp_SQL As String
        cmp_SQL = "DELETE  " _
                & " FROM TBL_INCASSI WHERE id=" & cIncasso.id
        Try
            Dim strConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim ConnO As New SqlConnection
            Dim SqlC As SqlClient.SqlCommand

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            SqlC = ConnO.CreateCommand

            SqlC.CommandText = cmp_SQL
            SqlC.Connection = ConnO

            Try
                SqlC.ExecuteNonQuery()
            Catch
                ConnO.Close()
                Throw
            End Try

            If ConnO.State <> ConnectionState.Closed Then
                ConnO.Close()
            End If
            Return True

        Catch ex As Exception
            Err = ex.Message.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies every row of the given DataTable into TBL_INCASSI in one SqlBulkCopy call. With no
    ''' ColumnMappings set, SqlBulkCopy pairs columns by ordinal position, so the source table must
    ''' list its columns in the destination table's order.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtTbl_Prenotazioni As DataTable, ByRef Err As String) As Boolean
        Dim ConnO As New SqlConnection
        Try
            Dim strConnString As String = PublicVariabili.Connessione.VarConnectionString


            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim bcp As New SqlBulkCopy(ConnO)
            bcp.DestinationTableName = "TBL_INCASSI"
            Try
                bcp.WriteToServer(dtTbl_Prenotazioni)
            Catch ex As Exception
                bcp.Close()
                If ConnO.State <> ConnectionState.Closed Then ConnO.Close()
                Err = ex.Message
                Return False
            End Try

            If ConnO.State <> ConnectionState.Closed Then ConnO.Close()
            bcp.Close()
            Return True
        Catch ex As Exception
            If ConnO.State <> ConnectionState.Closed Then ConnO.Close()
            Err = ex.ToString
            Return False
        End Try
    End Function
End Class
End Namespace
