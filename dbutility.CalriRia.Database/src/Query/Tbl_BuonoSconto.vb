Imports System.Data.SqlClient
Namespace Query
''' <summary>
''' Queries and changes rows of TBL_BUONOSCONTO. The write methods open their own SqlConnection from
''' PublicVariabili.Connessione.VarConnectionString. They report problems through a ByRef error
''' string and a False or Nothing result instead of throwing.
''' </summary>
Public Class Tbl_BuonoSconto
    ''' <summary>
    ''' Gets the rows whose CodiceSconto matches the given integer. If Dbbind.Popola throws, the
    ''' result is Nothing and Err keeps whatever Popola wrote into it.
    ''' </summary>
    Public Function GetRecordBycodice(ByVal iCodiceSconto As Integer, ByRef Err As String) As DataTable
        Dim CmpSQL As String
        Dim lDati As DataTable

        CmpSQL = " Select *    From Tbl_BuonoSconto   "
        ' The integer is written between quotes, so 42 becomes CodiceSconto ='42'.
        CmpSQL = CmpSQL & " Where CodiceSconto ='" & iCodiceSconto & "'"
        Try
            lDati = Dbbind.Popola(CmpSQL, Err)
        Catch ex As Exception
            lDati = Nothing
        End Try
        Return lDati
    End Function
    ''' <summary>
    ''' Bulk-copies every row of the given DataTable into TBL_BUONOSCONTO. No ColumnMappings are
    ''' added, so SqlBulkCopy matches source and destination columns by position. The column order
    ''' of the DataTable must therefore follow the table's. Returns True only when WriteToServer
    ''' completes.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtTbl_Prenotazioni As DataTable, ByRef Err As String) As Boolean
        Dim strConnString As String
        Dim ConnO As SqlConnection

        ConnO = New SqlConnection
        Try
            strConnString = PublicVariabili.Connessione.VarConnectionString

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                ' A fixed message replaces the exception text when the connection cannot be
                ' opened.
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim bcp As New SqlBulkCopy(ConnO)
            bcp.DestinationTableName = "TBL_BUONOSCONTO"
            Try
                bcp.WriteToServer(dtTbl_Prenotazioni)
            Catch ex As Exception
                Err = ex.Message
                ' On a write failure, the bulk copy and the connection are closed before returning
                ' the driver's message.
                bcp.Close()
                If ConnO.State <> ConnectionState.Closed Then ConnO.Close()
                Return False
            End Try

            If ConnO.State <> ConnectionState.Closed Then ConnO.Close()
            Return True
        Catch ex As Exception
            If ConnO.State <> ConnectionState.Closed Then
                ConnO.Close()
            End If
            Err = ex.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Updates one voucher by CodiceSconto. It stores Stampato and Utilizzato as bits and always
    ''' stamps DataStampa with the server time from getdate().
    ''' </summary>
    Public Function Modifica(ByVal iClasse As Database.Mapping.TBL_BUONOSCONTO, ByRef iErrore As String) As Boolean
        Dim CmpSQL As String

        ' IIf turns the Booleans into literals: Stampato True and Utilizzato False give "Stampato
        ' = 1, DataStampa = getdate(), Utilizzato = 0".
        CmpSQL = "UPDATE TBL_BUONOSCONTO    SET Stampato = " & IIf(iClasse.Stampato, 1, 0) & ",  DataStampa = getdate(),  Utilizzato = " & IIf(iClasse.Utilizzato, 1, 0)

        ' Only a year after 2000 writes DataUtilizzato, so a default Date (year 1) leaves the
        ' column unchanged. The date is sent as eight digits, yyyyMMdd.
        If iClasse.DataUtilizzato.Year > 2000 Then CmpSQL = CmpSQL & " ,DataUtilizzato ='" & iClasse.DataUtilizzato.ToString("yyyyMMdd") & "'"

        ' Doubling apostrophes keeps a code that contains one inside a single SQL string literal.
        CmpSQL = CmpSQL & " WHERE CodiceSconto='" & Replace(iClasse.CodiceSconto, "'", "''") & "'"

        Try
            Dim strConnString As String
            strConnString = PublicVariabili.Connessione.VarConnectionString

            Dim ConnO As New SqlConnection
            Dim SqlC As SqlClient.SqlCommand

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            SqlC = ConnO.CreateCommand
            SqlC.CommandText = CmpSQL
            SqlC.Connection = ConnO


            Try
                SqlC.ExecuteNonQuery()
            Catch ex As Exception
                ' Execution errors return the driver message after closing the connection.
                iErrore = ex.Message
                If ConnO.State = ConnectionState.Open Then ConnO.Close()
                Return False
            End Try
            If ConnO.State = ConnectionState.Open Then ConnO.Close()
            Return True
        Catch ex As Exception
            ' This path returns False without setting iErrore, so the caller sees whatever value
            ' it passed in.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the caller's complete SQL text as a non-query, with the same connection handling and
    ''' error reporting as Modifica.
    ''' </summary>
    Public Function ModificaParametricoLibero(ByVal Query As String, ByRef iErrore As String) As Boolean
        Try
            Dim strConnString As String
            strConnString = PublicVariabili.Connessione.VarConnectionString

            Dim ConnO As New SqlConnection
            Dim SqlC As SqlClient.SqlCommand

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            SqlC = ConnO.CreateCommand
            SqlC.CommandText = Query
            SqlC.Connection = ConnO


            Try
                SqlC.ExecuteNonQuery()
            Catch ex As Exception
                iErrore = ex.Message
                If ConnO.State = ConnectionState.Open Then ConnO.Close()
                Return False
            End Try
            If ConnO.State = ConnectionState.Open Then ConnO.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
End Namespace
