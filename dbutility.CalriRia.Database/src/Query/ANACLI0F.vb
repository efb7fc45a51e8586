Namespace Query
''' <summary>
''' Query layer for the ANACLI0F table. Reads go through Dbbind.Popola. Writes open their own
''' SqlConnection from PublicVariabili.Connessione.VarConnectionString and close it again after the
''' statement runs. Failures are reported through the ByRef Err string and a False or Nothing result
''' rather than as exceptions.
''' </summary>
Public Class ANACLI0F

    ''' <summary>
    ''' Builds a chain of " AND (...)" clauses, one for each filter field that is set. A number
    ''' counts as set when it is above 0, a string when it is non-empty after Trim. An empty filter
    ''' yields String.Empty, which Cancella relies on. Single quotes are doubled and the value is
    ''' upper-cased, matched against the trimmed, upper-cased column. With IFlagLike the match is a
    ''' prefix: NOME "l'arte" gives " AND (LTRIM(RTRIM(UPPER(NOME))) LIKE 'L''ARTE%')". A string
    ''' field left as Nothing throws on Trim.
    ''' </summary>
    Private Function CreateWhereCond(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANACLI0F, ByVal IFlagLike As Boolean) As String

        Dim retCond As String = String.Empty
        ' Codes of 0 or below add no clause, so an unset code of 0 or -1 never restricts the
        ' search.
        retCond += IIf(iFilter.CODCLI > 0, " AND (CODCLI=" & iFilter.CODCLI & ")", "")
        retCond += IIf(iFilter.CODENT > 0, " AND (CODENT=" & iFilter.CODENT & ")", "")
        retCond += IIf(iFilter.NOME.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(NOME))) LIKE '" & iFilter.NOME.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(NOME)))='" & iFilter.NOME.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.TEL.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(TEL))) LIKE '" & iFilter.TEL.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(TEL)))='" & iFilter.TEL.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.TEL2.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(TEL2))) like '" & iFilter.TEL2.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(TEL2)))='" & iFilter.TEL2.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.Fax.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(Fax))) like '" & iFilter.Fax.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(Fax)))='" & iFilter.Fax.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.INDI.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(INDI))) Like '" & iFilter.INDI.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(INDI)))='" & iFilter.INDI.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.COMUNE.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(COMUNE))) like '" & iFilter.COMUNE.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(COMUNE)))='" & iFilter.COMUNE.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.PRO.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(PRO))) like '" & iFilter.PRO.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(PRO)))='" & iFilter.PRO.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.CAP.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(CAP))) LIKE '" & iFilter.CAP.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(CAP)))='" & iFilter.CAP.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.CODFIS.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(CODFIS))) like '" & iFilter.CODFIS.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(CODFIS)))='" & iFilter.CODFIS.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.PIVA.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(PIVA))) like '" & iFilter.PIVA.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(PIVA)))='" & iFilter.PIVA.Replace("'", "''").ToUpper & "')"), "")
        ' The number's culture-formatted text has its comma replaced with a dot so SQL reads it as
        ' a decimal: 12,5 becomes 12.5. SCONTO is matched exactly, never with LIKE.
        retCond += IIf(iFilter.SCONTO > 0, " AND (SCONTO=" & iFilter.SCONTO.ToString.Replace(",", ".") & ")", "")
        ' TIPOPAG, TIPO and INTERNET always use an exact match, even when IFlagLike is True.
        retCond += IIf(iFilter.TIPOPAG.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TIPOPAG)))='" & iFilter.TIPOPAG.Replace("'", "''").ToUpper & "')", "")
        retCond += IIf(iFilter.NOTE.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(NOTE))) like '" & iFilter.NOTE.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(NOTE)))='" & iFilter.NOTE.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.TIPO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TIPO)))='" & iFilter.TIPO.Replace("'", "''").ToUpper & "')", "")
        retCond += IIf(iFilter.SPESEFATT > 0, " AND (SPESEFATT=" & iFilter.SPESEFATT.ToString.Replace(",", ".") & ")", "")
        retCond += IIf(iFilter.SPESERESO > 0, " AND (SPESERESO=" & iFilter.SPESERESO.ToString.Replace(",", ".") & ")", "")
        retCond += IIf(iFilter.INTERNET.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(INTERNET)))='" & iFilter.INTERNET.Replace("'", "''").ToUpper & "')", "")
        retCond += IIf(iFilter.EMAIL.Trim.Length > 0, IIf(IFlagLike, " AND (LTRIM(RTRIM(UPPER(EMAIL))) like '" & iFilter.EMAIL.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(EMAIL)))='" & iFilter.EMAIL.Replace("'", "''").ToUpper & "')"), "")
        retCond += IIf(iFilter.Sconto1 > 0, " AND (Sconto1=" & iFilter.Sconto1.ToString.Replace(",", ".") & ")", "")
        retCond += IIf(iFilter.Sconto2 > 0, " AND (Sconto2=" & iFilter.Sconto2.ToString.Replace(",", ".") & ")", "")
        retCond += IIf(iFilter.Sconto3 > 0, " AND (Sconto3=" & iFilter.Sconto3.ToString.Replace(",", ".") & ")", "")
        retCond += IIf(iFilter.EIMPANT1 > 0, " AND (EIMPANT1=" & iFilter.EIMPANT1.ToString.Replace(",", ".") & ")", "")
        retCond += IIf(iFilter.EIMPANT2 > 0, " AND (EIMPANT2=" & iFilter.EIMPANT2.ToString.Replace(",", ".") & ")", "")
        retCond += IIf(iFilter.EIMPANT3 > 0, " AND (EIMPANT3=" & iFilter.EIMPANT3.ToString.Replace(",", ".") & ")", "")
        Try
            ' A date is skipped when it equals DateTime's minimum (1/1/0001) or 1/1/1900.
            ' Otherwise it is compared as a yyyyMMdd string, e.g. 3 March 2021 gives '20210303'.
            ' Any exception here is swallowed, so that date simply adds no clause.
            If iFilter.DATANT1.Date <> New Date(1, 1, 1) AndAlso iFilter.DATANT1.Date <> New Date(1900, 1, 1) Then retCond &= IIf(iFilter.DATANT1.ToString.Length > 0, " AND (DATANT1='" & iFilter.DATANT1.ToString("yyyyMMdd") & "')", "")
        Catch ex As Exception

        End Try
        Try
            If iFilter.DATANT2.Date <> New Date(1, 1, 1) AndAlso iFilter.DATANT2.Date <> New Date(1900, 1, 1) Then retCond &= IIf(iFilter.DATANT2.ToString.Length > 0, " AND (DATANT2='" & iFilter.DATANT2.ToString("yyyyMMdd") & "')", "")
        Catch ex As Exception

        End Try
        Try
            If iFilter.DATANT3.Date <> New Date(1, 1, 1) AndAlso iFilter.DATANT3.Date <> New Date(1900, 1, 1) Then retCond &= IIf(iFilter.DATANT3.ToString.Length > 0, " AND (DATANT3='" & iFilter.DATANT3.ToString("yyyyMMdd") & "')", "")
        Catch ex As Exception

        End Try
        ' The finished string is appended to a WHERE clause that is already open.
        retCond += IIf(iFilter.Caparra > 0, " AND (Caparra=" & iFilter.Caparra.ToString.Replace(",", ".") & ")", "")
        Return retCond

    End Function

    ''' <summary>
    ''' A CODCLI of 0 or below drops the WHERE, so every row comes back ordered by CODCLI. A
    ''' positive code returns at most the matching rows.
    ''' </summary>
    Public Function GetRecord(ByVal CODCLI As Integer, ByRef Err As String) As DataTable

        Dim sSQL As String
        Dim dtResult As DataTable
        sSQL = "SELECT * FROM ANACLI0F "
        If CODCLI > 0 Then sSQL &= "WHERE CODCLI=" & CODCLI
        sSQL &= " ORDER BY CODCLI "

        Try
            ' If Popola throws, the result is Nothing and Err keeps whatever value it had; callers
            ' must check for Nothing.
            dtResult = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            dtResult = Nothing
        End Try

        Return dtResult

    End Function

    ''' <summary>
    ''' "WHERE 1=1" gives every clause from CreateWhereCond a base to start with AND. An empty
    ''' filter therefore returns the whole table, ordered by Nome.
    ''' </summary>
    Public Function GetRecord(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANACLI0F, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable

        Dim sSQL As String
        Dim dtResult As DataTable
        sSQL = "SELECT * FROM ANACLI0F WHERE 1=1"
        sSQL &= Me.CreateWhereCond(iFilter, IflagLike)
        sSQL &= " ORDER BY Nome "
        Try
            dtResult = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            dtResult = Nothing
        End Try

        Return dtResult

    End Function

    ''' <summary>
    ''' Reads the highest CODCLI among codes below 9999. For codes 5, 12 and 10000 the result is 12.
    ''' False means only that the query threw or returned Nothing.
    ''' </summary>
    Public Function GetMaxCODCLI(ByRef iResult As Integer, ByRef Err As String) As Boolean

        Dim sSQL As String
        Dim dtResult As DataTable
        sSQL = "SELECT MAX(CODCLI) FROM ANACLI0F  WHERE CODCLI<9999"
        dtResult = Nothing
        Try
            dtResult = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            Return False
        End Try
        If dtResult Is Nothing Then Return False

        Try
            ' MAX over no qualifying rows returns NULL, and converting DBNull throws. iResult then
            ' becomes 0 and the function still returns True.
            iResult = Convert.ToInt32(dtResult.Rows(0)(0))
        Catch ex As Exception
            iResult = 0
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Copies every row of the table into ANACLI0F in one bulk operation. No column mappings are
    ''' set, so SqlBulkCopy matches columns by position. The table's column order must therefore
    ''' follow the destination table's.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtANACLI0F As DataTable, ByRef Err As String) As Boolean
        Dim conn As New System.Data.SqlClient.SqlConnection
        Try
            Dim connectionString As String = PublicVariabili.Connessione.VarConnectionString
            conn.ConnectionString = connectionString
            Try
                ' A failed Open returns a fixed message in Err instead of the exception text.
                If conn.State = ConnectionState.Closed Then conn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim bulkCopy As New System.Data.SqlClient.SqlBulkCopy(conn)
            bulkCopy.DestinationTableName = "ANACLI0F"
            Try
                ' A copy failure puts only ex.Message in Err, while the outer handler puts the
                ' full ex.ToString. Each exit path closes the connection it opened.
                bulkCopy.WriteToServer(dtANACLI0F)
            Catch ex As Exception
                If conn.State <> ConnectionState.Closed Then conn.Close()
                Err = ex.Message
                Return False
            End Try
            If conn.State <> ConnectionState.Closed Then conn.Close()
            Return True
        Catch ex As Exception
            If conn.State <> ConnectionState.Closed Then conn.Close()
            Err = ex.ToString
            Return False
        End Try
    End Function

    Public Function Inserisci(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANACLI0F, ByRef Err As String) As Boolean

        ' A date equal to DateTime's minimum is written as the SQL literal NULL. Any other date is
        ' written as a quoted dd-MM-yyyy string.
        Dim DATANT1 As String = "NULL"
        If iRecord.DATANT1.ToString("yyyy-MM-dd") <> "0001-01-01" Then DATANT1 = "'" & iRecord.DATANT1.ToString("dd-MM-yyyy") & "'"
        Dim DATANT2 As String = "NULL"
        If iRecord.DATANT2.ToString("yyyy-MM-dd") <> "0001-01-01" Then DATANT2 = "'" & iRecord.DATANT2.ToString("dd-MM-yyyy") & "'"
        Dim DATANT3 As String = "NULL"
        If iRecord.DATANT3.ToString("yyyy-MM-dd") <> "0001-01-01" Then DATANT3 = "'" & iRecord.DATANT3.ToString("dd-MM-yyyy") & "'"

        ' The values are concatenated in the same order as the column list, so adding a column
        ' means editing both lists in step. CODCLI comes from the caller and is not generated
        ' here. Booleans go through Convert.ToInt32, so True is stored as 1 and False as 0.
        Dim sSQL As String = "INSERT INTO ANACLI0F ( CODCLI  , CODENT  , NOME  , TEL  , TEL2  , Fax  , INDI  , COMUNE  , PRO  , CAP  , CODFIS  , PIVA  , SCONTO  , TIPOPAG  , TIPOCLI  , NOTE  , TIPO  , SPESEFATT  , SPESERESO  , INTERNET  , EMAIL  , Sconto1  , Sconto2  , Sconto3  , EIMPANT1  , EIMPANT2  , EIMPANT3  , DATANT1  , DATANT2  , DATANT3  , Caparra  , RicevutoCedola1  , RicevutoCedola2  , CopertinaLibri ) VALUES (" & iRecord.CODCLI.ToString & "," & iRecord.CODENT.ToString & ",'" & iRecord.NOME.Replace("'", "''") & "','" & iRecord.TEL.Replace("'", "''") & "','" & iRecord.TEL2.Replace("'", "''") & "','" & iRecord.Fax.Replace("'", "''") & "','" & iRecord.INDI.Replace("'", "''") & "','" & iRecord.COMUNE.Replace("'", "''") & "','" & iRecord.PRO.Replace("'", "''") & "','" & iRecord.CAP.Replace("'", "''") & "','" & iRecord.CODFIS.Replace("'", "''") & "','" & iRecord.PIVA.Replace("'", "''") & "'," & iRecord.SCONTO.ToString.Replace(",", ".") & ",'" & iRecord.TIPOPAG.Replace("'", "''") & "','" & iRecord.TIPOCLI.Replace("'", "''") & "','" & iRecord.NOTE.Replace("'", "''") & "','" & iRecord.TIPO.Replace("'", "''") & "'," & iRecord.SPESEFATT.ToString.Replace(",", ".") & "," & iRecord.SPESERESO.ToString.Replace(",", ".") & ",'" & iRecord.INTERNET.Replace("'", "''") & "','" & iRecord.EMAIL.Replace("'", "''") & "'," & iRecord.Sconto1.ToString.Replace(",", ".") & "," & iRecord.Sconto2.ToString.Replace(",", ".") & "," & iRecord.Sconto3.ToString.Replace(",", ".") & "," & iRecord.EIMPANT1.ToString.Replace(",", ".") & "," & iRecord.EIMPANT2.ToString.Replace(",", ".") & "," & iRecord.EIMPANT3.ToString.Replace(",", ".") & "," & DATANT1 & "," & DATANT2 & "," & DATANT3 & "," & iRecord.Caparra.ToString.Replace(",", ".") & "," & Convert.ToInt32(iRecord.RicevutoCedola1).ToString & "," & Convert.ToInt32(iRecord.RicevutoCedola2).ToString & "," & Convert.ToInt32(iRecord.CopertinaLibri).ToString & ")"

        Try
            Dim connectionString As String = PublicVariabili.Connessione.VarConnectionString
            Dim conn As New System.Data.SqlClient.SqlConnection
            conn.ConnectionString = connectionString
            Try
                If conn.State = ConnectionState.Closed Then conn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim sqlComm As System.Data.SqlClient.SqlCommand = conn.CreateCommand
            sqlComm.CommandText = sSQL
            sqlComm.Connection = conn
            Try
                ' The Finally closes the connection even when the statement throws. The exception
                ' then reaches the outer Catch, which sets Err and returns False. True is returned
                ' whatever the number of affected rows.
                sqlComm.ExecuteNonQuery()
            Finally
                If conn.State <> ConnectionState.Closed Then conn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Overwrites every column except CODCLI, which selects the row. Fields left at their defaults
    ''' are written too, not skipped. The date placeholders follow the same NULL rule as Inserisci
    ''' but use the yyyyMMdd format.
    ''' </summary>
    Public Function Modifica(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANACLI0F, ByRef Err As String) As Boolean

        Dim DATANT1 As String = "NULL"
        If iRecord.DATANT1.ToString("yyyy-MM-dd") <> "0001-01-01" Then DATANT1 = "'" & iRecord.DATANT1.ToString("yyyyMMdd") & "'"
        Dim DATANT2 As String = "NULL"
        If iRecord.DATANT2.ToString("yyyy-MM-dd") <> "0001-01-01" Then DATANT2 = "'" & iRecord.DATANT2.ToString("yyyyMMdd") & "'"
        Dim DATANT3 As String = "NULL"
        If iRecord.DATANT3.ToString("yyyy-MM-dd") <> "0001-01-01" Then DATANT3 = "'" & iRecord.DATANT3.ToString("yyyyMMdd") & "'"

        ' If no row has this CODCLI, the UPDATE changes nothing and the function still returns
        ' True.
        Dim sSQL As String = "UPDATE ANACLI0F " & _
                             " SET CODENT = " & iRecord.CODENT.ToString & ", NOME = '" & iRecord.NOME.Replace("'", "''") & "', TEL = '" & iRecord.TEL.Replace("'", "''") & "', TEL2 = '" & iRecord.TEL2.Replace("'", "''") & "', Fax = '" & iRecord.Fax.Replace("'", "''") & "', INDI = '" & iRecord.INDI.Replace("'", "''") & "', COMUNE = '" & iRecord.COMUNE.Replace("'", "''") & "', PRO = '" & iRecord.PRO.Replace("'", "''") & "', CAP = '" & iRecord.CAP.Replace("'", "''") & "', CODFIS = '" & iRecord.CODFIS.Replace("'", "''") & "', PIVA = '" & iRecord.PIVA.Replace("'", "''") & "', SCONTO = " & iRecord.SCONTO.ToString.Replace(",", ".") & ", TIPOPAG = '" & iRecord.TIPOPAG.Replace("'", "''") & "', TIPOCLI = '" & iRecord.TIPOCLI.Replace("'", "''") & "', NOTE = '" & iRecord.NOTE.Replace("'", "''") & "', TIPO = '" & iRecord.TIPO.Replace("'", "''") & "', SPESEFATT = " & iRecord.SPESEFATT.ToString.Replace(",", ".") & ", SPESERESO = " & iRecord.SPESERESO.ToString.Replace(",", ".") & ", INTERNET = '" & iRecord.INTERNET.Replace("'", "''") & "', EMAIL = '" & iRecord.EMAIL.Replace("'", "''") & "', Sconto1 = " & iRecord.Sconto1.ToString.Replace(",", ".") & ", Sconto2 = " & iRecord.Sconto2.ToString.Replace(",", ".") & ", Sconto3 = " & iRecord.Sconto3.ToString.Replace(",", ".") & ", EIMPANT1 = " & iRecord.EIMPANT1.ToString.Replace(",", ".") & ", EIMPANT2 = " & iRecord.EIMPANT2.ToString.Replace(",", ".") & ", EIMPANT3 = " & iRecord.EIMPANT3.ToString.Replace(",", ".") & ", DATANT1 = " & DATANT1 & ", DATANT2 = " & DATANT2 & ", DATANT3 = " & DATANT3 & ", Caparra = " & iRecord.Caparra.ToString.Replace(",", ".") & ", RicevutoCedola1 = " & Convert.ToInt32(iRecord.RicevutoCedola1).ToString & ", RicevutoCedola2 = " & Convert.ToInt32(iRecord.RicevutoCedola2).ToString & ", CopertinaLibri = " & Convert.ToInt32(iRecord.CopertinaLibri).ToString & " WHERE CODCLI=" & iRecord.CODCLI

        Try
            Dim connectionString As String = PublicVariabili.Connessione.VarConnectionString
            Dim conn As New System.Data.SqlClient.SqlConnection
            conn.ConnectionString = connectionString
            Try
                If conn.State = ConnectionState.Closed Then conn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim sqlComm As System.Data.SqlClient.SqlCommand = conn.CreateCommand
            sqlComm.CommandText = sSQL
            sqlComm.Connection = conn
            Try
                sqlComm.ExecuteNonQuery()
            Finally
                If conn.State = ConnectionState.Open Then conn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Deletes the rows matching the filter, or every row when bDeleteAll is True.
    ''' </summary>
    Public Function Cancella(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANACLI0F, ByVal bDeleteAll As Boolean, ByRef Err As String, ByVal IflagLike As Boolean) As Boolean

        Dim sSQL As String = "DELETE FROM ANACLI0F "
        If bDeleteAll = False Then
            Dim strCond As String = CreateWhereCond(iRecord, IflagLike)
            ' When the filter sets no field, the function returns False without contacting the
            ' server and leaves Err unchanged. This keeps an empty filter from turning into an
            ' unrestricted DELETE.
            If strCond <> String.Empty Then
                ' "(CODCLI = CODCLI)" holds for any row whose CODCLI is not NULL, giving the AND
                ' chain from CreateWhereCond something to attach to.
                sSQL &= "WHERE ((CODCLI = CODCLI) "
                sSQL &= strCond
                sSQL &= ") "
            Else
                Return False
            End If
        End If

        Try
            Dim connectionString As String = PublicVariabili.Connessione.VarConnectionString
            Dim conn As New System.Data.SqlClient.SqlConnection
            conn.ConnectionString = connectionString
            Try
                If conn.State = ConnectionState.Closed Then conn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim sqlComm As System.Data.SqlClient.SqlCommand = conn.CreateCommand
            sqlComm.CommandText = sSQL
            sqlComm.Connection = conn
            Try
                ' As in Modifica, True means the statement ran, not that any row was deleted.
                sqlComm.ExecuteNonQuery()
            Finally
                If conn.State = ConnectionState.Open Then conn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try

    End Function

End Class
End Namespace
