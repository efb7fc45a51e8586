' Reads and writes rows of the ANAENT0F table on SQL Server. The search methods build SQL text,
' run it through Dbbind.Popola and hand back a DataTable, or Nothing when that call throws. The
' write methods each open their own SqlConnection from
' PublicVariabili.Connessione.VarConnectionString, run one parameterized command or a bulk copy,
' and close it before returning. Every public method reports problems through the ByRef Err string
' plus a False or Nothing result rather than by throwing, and no state is kept between calls.
Imports dbutility.CalriRia.Database.Mapping

Namespace Query
Public Class ANAENT0F


#Region "Metodi di ricerca"
    ''' <summary>
    ''' Returns a string of " AND ..." fragments meant to follow "WHERE 1=1", one per filter field
    ''' that is set; with nothing set it returns an empty string. Numeric fields count as set when
    ''' greater than zero, string fields when non-blank after Trim. String fields must not be
    ''' Nothing, or the Trim call throws. Only ENTE, CAP, INDI and COMUNE honour iFlagLike as a
    ''' prefix match.
    ''' </summary>
    Private Function CreateWhereCond(ByVal iFilter As Mapping.ANAENT0F, ByVal iFlagLike As Boolean) As String
        Dim bResult As String = String.Empty
        bResult += Iif( iFilter.CODENT > 0, " AND (CODENT=" & iFilter.CODENT & ")", "")
        ' The stored column is trimmed and upper-cased, while the filter value only has its quotes
        ' doubled and is upper-cased, so leading spaces typed in the filter stay in it. For
        ' example, ENTE "d'Ore" with iFlagLike True gives " AND LTRIM(RTRIM(UPPER(ENTE))) LIKE
        ' 'D''ORE%'".
        bResult += IIf(iFilter.ENTE.Trim.Length > 0, IIf(iFlagLike, "  AND LTRIM(RTRIM(UPPER(ENTE))) LIKE '" & iFilter.ENTE.Replace("'", "''").ToUpper & "%'", " AND LTRIM(RTRIM(UPPER(ENTE)))='" & iFilter.ENTE.Replace("'", "''").ToUpper & "'"), "")
        bResult += IIf(iFilter.CAP.Trim.Length > 0, IIf(iFlagLike, "  AND LTRIM(RTRIM(UPPER(CAP))) LIKE '" & iFilter.CAP.Replace("'", "''").ToUpper & "%'", " AND LTRIM(RTRIM(UPPER(CAP)))='" & iFilter.CAP.Replace("'", "''").ToUpper & "'"), "")
        bResult += IIf(iFilter.INDI.Trim.Length > 0, IIf(iFlagLike, "  AND LTRIM(RTRIM(UPPER(INDI))) LIKE '" & iFilter.INDI.Replace("'", "''").ToUpper & "%'", " AND LTRIM(RTRIM(UPPER(INDI)))='" & iFilter.INDI.Replace("'", "''").ToUpper & "'"), "")
        bResult += IIf(iFilter.COMUNE.Trim.Length > 0, IIf(iFlagLike, "  AND LTRIM(RTRIM(UPPER(COMUNE))) LIKE '" & iFilter.COMUNE.Replace("'", "''").ToUpper & "%'", " AND LTRIM(RTRIM(UPPER(COMUNE)))='" & iFilter.COMUNE.Replace("'", "''").ToUpper & "'"), "")
        ' PRO, TEL, TEL2, FAX and EMAIL ignore iFlagLike and always compare for case-insensitive
        ' equality.
        bResult += IIf(iFilter.PRO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(PRO)))='" & iFilter.PRO.Replace("'", "''").ToUpper & "')", "")
        bResult += IIf(iFilter.TEL.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TEL)))='" & iFilter.TEL.Replace("'", "''").ToUpper & "')", "")
        bResult += IIf(iFilter.TEL2.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TEL2)))='" & iFilter.TEL2.Replace("'", "''").ToUpper & "')", "")
        bResult += IIf(iFilter.FAX.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(FAX)))='" & iFilter.FAX.Replace("'", "''").ToUpper & "')", "")
        bResult += IIf(iFilter.EMAIL.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(EMAIL)))='" & iFilter.EMAIL.Replace("'", "''").ToUpper & "')", "")
        ' ToString follows the current culture, so a comma decimal separator is swapped for a dot
        ' that SQL reads as a number: 12,5 becomes "SCONTO1=12.5". A discount of zero or less
        ' never filters.
        bResult += IIf(iFilter.SCONTO1 > 0, " AND (SCONTO1=" & iFilter.SCONTO1.ToString.Replace(",", ".").Trim & ")", "")
        bResult += IIf(iFilter.SCONTO2 > 0, " AND (SCONTO2=" & iFilter.SCONTO2.ToString.Replace(",", ".").Trim & ")", "")
        bResult += IIf(iFilter.SCONTO3 > 0, " AND (SCONTO3=" & iFilter.SCONTO3.ToString.Replace(",", ".").Trim & ")", "")

        Return bResult

    End Function
    ''' <summary>
    ''' A CODENT of zero or less drops the WHERE clause and returns the whole table ordered by
    ''' CODENT. Otherwise it returns only the rows with that code.
    ''' </summary>
    Public Function GetRecord(ByVal CODENT As Double, ByRef Err As String) As DataTable
        Dim sSQL As String = "SELECT * FROM ANAENT0F "

        If CODENT > 0 Then
            sSQL &= "WHERE CODENT=" & CODENT
        End If
        sSQL &= " ORDER BY CODENT "

        Try
            ' Any exception from Popola is swallowed and Nothing is returned, so callers must test
            ' the result for Nothing.
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Function GetRecord(ByVal iFilter As Mapping.ANAENT0F, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable
        ' "WHERE 1=1" lets every fragment from CreateWhereCond begin with " AND". An empty filter
        ' therefore selects every row.
        Dim sSQL As String = "SELECT * FROM ANAENT0F WHERE 1=1"

        sSQL &= CreateWhereCond(iFilter, IflagLike)


        sSQL &= " ORDER BY CODENT "

        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns True with iResult set to the highest CODENT below 100000, so codes of 100000 and
    ''' above never count. It returns False only when the query throws or gives no table.
    ''' </summary>
    Public Function GetMaxCODENT(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim sSQL As String = "SELECT MAX(CODENT) FROM ANAENT0F WHERE CODENT<100000"
        Dim Dt As DataTable = Nothing
        Try
            Dt = dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            Return False
        End Try
        If Dt Is Nothing Then Return False

        Try
            ' On an empty table MAX yields DBNull, and Convert.ToInt32 throws on it. A missing row
            ' also throws, so both cases give iResult 0 while the method still returns True. For
            ' example, codes 5, 99998 and 100001 give 99998.
            iResult = Convert.ToInt32(Dt.Rows(0).Item(0))
        Catch ex As Exception
            iResult = 0
        End Try

        Return True

    End Function
#End Region

    ''' <summary>
    ''' Copies all rows of dtANAENT0F into ANAENT0F with a single SqlBulkCopy. No column mappings
    ''' are set, so columns are matched by position and the DataTable's column order must follow the
    ''' table's. A write error returns only ex.Message, while other failures return the full
    ''' ex.ToString.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtANAENT0F As DataTable, ByRef Err As String) As Boolean
        Dim varSQLCnn As New Data.SqlClient.SqlConnection
        Try
            With varSQLCnn
                Dim sconn As String = PublicVariabili.Connessione.VarConnectionString
                .ConnectionString = sconn
                ' A failed Open is reported with a fixed Italian message instead of the exception
                ' text, and the method stops before the bulk copy is created.
                Try : If .State = ConnectionState.Closed Then .Open()
                Catch
                    Err = "Attenzione !!!" & vbCrLf & _
                        " Non risulta esserci connessione con il Server" & vbCrLf & _
                        "Impossibile continuare "
                    Return False
                End Try
            End With

            Dim bulkCopy As New System.Data.SqlClient.SqlBulkCopy(varSQLCnn)
            bulkCopy.DestinationTableName = "ANAENT0F"
            Try
                bulkCopy.WriteToServer(dtANAENT0F)
            Catch ex As Exception
                Err = ex.Message
                bulkCopy.Close()
                If varSQLCnn.State <> Data.ConnectionState.Closed Then varSQLCnn.Close()
                Return False
            End Try
            If varSQLCnn.State <> Data.ConnectionState.Closed Then varSQLCnn.Close()
            Return True
        Catch ex As Exception
            If varSQLCnn.State <> Data.ConnectionState.Closed Then varSQLCnn.Close()
            Err = ex.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts one row, passing every property of iRecord as a parameter through AddWithValue. Each
    ''' SQL parameter type therefore follows the .NET type of its property, and quotes in strings
    ''' need no escaping.
    ''' </summary>
    Public Function Inserisci(ByVal iRecord As Mapping.ANAENT0F, ByRef Err As String) As Boolean
        Dim sSQL As String = "INSERT INTO ANAENT0F " & _
                             "(   CODENT  ," & _
                             " ENTE  ," & _
                             " CAP  ," & _
                             " INDI  ," & _
                             " COMUNE  ," & _
                             " PRO  ," & _
                             " TEL  ," & _
                             " TEL2  ," & _
                             " FAX  ," & _
                             " EMAIL  ," & _
                             " SCONTO1  ," & _
                             " SCONTO2  ," & _
                             " SCONTO3 ) " & _
                             "VALUES (@CODENT,@ENTE,@CAP,@INDI,@COMUNE,@PRO,@TEL,@TEL2,@FAX,@EMAIL,@SCONTO1,@SCONTO2,@SCONTO3)"
        Try
            Dim sconn As String = PublicVariabili.Connessione.VarConnectionString
            Dim Cnn As New Data.SqlClient.SqlConnection
            Cnn.ConnectionString = sconn
            Try : If Cnn.State = ConnectionState.Closed Then Cnn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & _
                    " Non risulta esserci connessione con il Server" & vbCrLf & _
                    "Impossibile continuare "
                Return False
            End Try
            Dim Cmd As Data.SqlClient.SqlCommand = Cnn.CreateCommand
            Cmd.CommandText = sSQL
            Cmd.Connection = Cnn
            Cmd.Parameters.AddWithValue("@CODENT", iRecord.CODENT)
            Cmd.Parameters.AddWithValue("@ENTE", iRecord.ENTE)
            Cmd.Parameters.AddWithValue("@CAP", iRecord.CAP)
            Cmd.Parameters.AddWithValue("@INDI", iRecord.INDI)
            Cmd.Parameters.AddWithValue("@COMUNE", iRecord.COMUNE)
            Cmd.Parameters.AddWithValue("@PRO", iRecord.PRO)
            Cmd.Parameters.AddWithValue("@TEL", iRecord.TEL)
            Cmd.Parameters.AddWithValue("@TEL2", iRecord.TEL2)
            Cmd.Parameters.AddWithValue("@FAX", iRecord.FAX)
            Cmd.Parameters.AddWithValue("@EMAIL", iRecord.EMAIL)
            Cmd.Parameters.AddWithValue("@SCONTO1", iRecord.SCONTO1)
            Cmd.Parameters.AddWithValue("@SCONTO2", iRecord.SCONTO2)
            Cmd.Parameters.AddWithValue("@SCONTO3", iRecord.SCONTO3)
            ' The Finally closes the connection whether or not ExecuteNonQuery succeeds. An
            ' exception from it then reaches the outer Catch, which returns False with ex.ToString
            ' in Err.
            Try
                Cmd.ExecuteNonQuery()
            Finally
                If Cnn.State <> ConnectionState.Closed Then Cnn.Close()
            End Try
            Return True

        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function


    Public Function Modifica(ByVal iRecord As Mapping.ANAENT0F, ByRef Err As String) As Boolean


        Dim sSQL As String = "UPDATE ANAENT0F SET " & _
                             "CODENT = @CODENT, " & _
                             "ENTE = @ENTE, " & _
                             "CAP = @CAP, " & _
                             "INDI = @INDI, " & _
                             "COMUNE = @COMUNE, " & _
                             "PRO = @PRO, " & _
                             "TEL = @TEL, " & _
                             "TEL2 = @TEL2, " & _
                             "FAX = @FAX, " & _
                             "EMAIL = @EMAIL, " & _
                             "SCONTO1 = @SCONTO1, " & _
                             "SCONTO2 = @SCONTO2, " & _
                             "SCONTO3 = @SCONTO3 " & _
                             "WHERE CODENT=@CODENT"
        Try
            Dim sconn As String = PublicVariabili.Connessione.VarConnectionString
            Dim Cnn As New Data.SqlClient.SqlConnection
            Cnn.ConnectionString = sconn
            Try : If Cnn.State = ConnectionState.Closed Then Cnn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & _
                    " Non risulta esserci connessione con il Server" & vbCrLf & _
                    "Impossibile continuare "
                Return False
            End Try
            Dim Cmd As Data.SqlClient.SqlCommand = Cnn.CreateCommand
            Cmd.CommandText = sSQL
            Cmd.Connection = Cnn
            Cmd.Parameters.AddWithValue("@CODENT", iRecord.CODENT)
            Cmd.Parameters.AddWithValue("@ENTE", iRecord.ENTE)
            Cmd.Parameters.AddWithValue("@CAP", iRecord.CAP)
            Cmd.Parameters.AddWithValue("@INDI", iRecord.INDI)
            Cmd.Parameters.AddWithValue("@COMUNE", iRecord.COMUNE)
            Cmd.Parameters.AddWithValue("@PRO", iRecord.PRO)
            Cmd.Parameters.AddWithValue("@TEL", iRecord.TEL)
            Cmd.Parameters.AddWithValue("@TEL2", iRecord.TEL2)
            Cmd.Parameters.AddWithValue("@FAX", iRecord.FAX)
            Cmd.Parameters.AddWithValue("@EMAIL", iRecord.EMAIL)
            Cmd.Parameters.AddWithValue("@SCONTO1", iRecord.SCONTO1)
            Cmd.Parameters.AddWithValue("@SCONTO2", iRecord.SCONTO2)
            Cmd.Parameters.AddWithValue("@SCONTO3", iRecord.SCONTO3)
            Try
                Cmd.ExecuteNonQuery()
            Finally
                ' This close checks for Open rather than not-Closed, but it otherwise follows
                ' Inserisci: the connection is released and an execute exception goes to the outer
                ' Catch.
                If Cnn.State = ConnectionState.Open Then Cnn.Close()
            End Try
            Return True

        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Deletes the rows whose CODENT equals iRecord.CODENT, and no other field of iRecord is read.
    ''' As in Modifica, True means the statement ran, not that a row was removed.
    ''' </summary>
    Public Function Cancella(ByVal iRecord As Mapping.ANAENT0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean

        Dim sSQL As String = "DELETE FROM ANAENT0F  WHERE CODENT=@CODENT"
        Try
            Dim sconn As String = PublicVariabili.Connessione.VarConnectionString
            Dim Cnn As New Data.SqlClient.SqlConnection
            Cnn.ConnectionString = sconn
            Try : If Cnn.State = ConnectionState.Closed Then Cnn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & _
                    " Non risulta esserci connessione con il Server" & vbCrLf & _
                    "Impossibile continuare "
                Return False
            End Try
            Dim Cmd As Data.SqlClient.SqlCommand = Cnn.CreateCommand
            Cmd.CommandText = sSQL
            Cmd.Connection = Cnn
            Cmd.Parameters.AddWithValue("@CODENT", iRecord.CODENT)
            Try
                Cmd.ExecuteNonQuery()
            Finally
                ' Closing here runs before Return True and before any execute exception reaches
                ' the outer Catch that fills Err with ex.ToString.
                If Cnn.State = ConnectionState.Open Then Cnn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try

    End Function
End Class
End Namespace
