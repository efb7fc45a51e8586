Namespace Query

    ''' <summary>
    ''' Methods report failure through a False or Nothing return together with Err, not through
    ''' exceptions, except where noted on a method.
    ''' </summary>
    Public Class ANADIS0F

#Region "Method"

        ''' <summary>
        ''' Returns True with iResult set to the highest CODICE below 100000, or to 0 when the table
        ''' has no such row. On an empty range MAX yields NULL, Convert.ToInt32 throws on the
        ''' DBNull, and the catch turns that into 0. False is returned only when Popola throws or
        ''' returns Nothing.
        ''' </summary>
        Public Function GetMaxCODICE(ByRef iResult As Integer, ByRef Err As String) As Boolean
            Dim sSql As String
            Dim dt As DataTable
            sSql = "SELECT MAX(CODICE) FROM ANADIS0F WHERE CODICE <100000"
            dt = Nothing
            Try
                ' Err is passed by reference into Popola, so whatever it writes there reaches the
                ' caller.
                dt = Dbbind.Popola(sSql, Err)
            Catch Ex As Exception
                Return False
            End Try
            If dt Is Nothing Then Return False
            Try
                ' An aggregate with no GROUP BY always yields one row, so Rows(0) exists whenever
                ' the query ran.
                iResult = Convert.ToInt32(dt.Rows(0).Item(0))
            Catch ex As Exception
                iResult = 0
            End Try
            Return True
        End Function


        ''' <summary>
        ''' Builds the " AND (...)" chain from the filter. A number is used only when it is greater
        ''' than 0, and a string only when it is non-blank after Trim, so 0 and blank both mean "no
        ''' filter". IIf evaluates both branches, so Replace and ToUpper run even on a blank field.
        ''' A string field that is Nothing therefore throws, and that exception is not caught here.
        ''' With nothing set, it returns an empty string.
        ''' </summary>
        Private Function CreateWhereCond(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANADIS0F, ByVal IflagLike As Boolean) As String
            Dim sCondizione As String
            sCondizione = String.Empty
            ' The column is trimmed and uppercased, but the value is only uppercased, so a value
            ' with surrounding spaces never matches. Quotes are doubled to keep the text inside
            ' the literal: D'ARCO becomes 'D''ARCO'.
            sCondizione += IIf(iFilter.UTENTE.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(UTENTE)))='" & iFilter.UTENTE.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.ANN.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(ANN)))='" & iFilter.ANN.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.CODICE > 0, " AND (CODICE=" & iFilter.CODICE & ")", "")
            sCondizione += IIf(iFilter.CODAGG > 0, " AND (CODAGG=" & iFilter.CODAGG & ")", "")
            ' DESCRI, INDI, CAP and COMUNE are the only fields that honour IflagLike. With it,
            ' "ros" gives LIKE 'ROS%', a prefix match. Without it, the column must equal 'ROS'
            ' exactly.
            sCondizione += IIf(iFilter.DESCRI.Trim.Length > 0, IIf(IflagLike, "  AND LTRIM(RTRIM(UPPER(DESCRI))) LIKE '" & iFilter.DESCRI.Replace("'", "''").ToUpper() & "%'", " AND LTRIM(RTRIM(UPPER(DESCRI)))='" & iFilter.DESCRI.Replace("'", "''").ToUpper() & "'"), "")
            sCondizione += IIf(iFilter.INDI.Trim.Length > 0, IIf(IflagLike, "  AND LTRIM(RTRIM(UPPER(INDI))) LIKE '" & iFilter.INDI.Replace("'", "''").ToUpper() & "%'", " AND LTRIM(RTRIM(UPPER(INDI)))='" & iFilter.INDI.Replace("'", "''").ToUpper() & "'"), "")
            sCondizione += IIf(iFilter.CAP.Trim.Length > 0, IIf(IflagLike, "  AND LTRIM(RTRIM(UPPER(CAP))) LIKE '" & iFilter.CAP.Replace("'", "''").ToUpper() & "%'", " AND LTRIM(RTRIM(UPPER(CAP)))='" & iFilter.CAP.Replace("'", "''").ToUpper() & "'"), "")
            sCondizione += IIf(iFilter.COMUNE.Trim.Length > 0, IIf(IflagLike, "  AND LTRIM(RTRIM(UPPER(COMUNE))) LIKE '" & iFilter.COMUNE.Replace("'", "''").ToUpper() & "%'", " AND LTRIM(RTRIM(UPPER(COMUNE)))='" & iFilter.COMUNE.Replace("'", "''").ToUpper() & "'"), "")
            sCondizione += IIf(iFilter.PRO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(PRO)))='" & iFilter.PRO.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.TEL.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TEL)))='" & iFilter.TEL.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.TEL2.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TEL2)))='" & iFilter.TEL2.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.FAX.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(FAX)))='" & iFilter.FAX.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.EMAIL.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(EMAIL)))='" & iFilter.EMAIL.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.FLAG_DG.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(FLAG_DG)))='" & iFilter.FLAG_DG.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.ADOZ > 0, " AND (ADOZ=" & iFilter.ADOZ & ")", "")
            Try
                ' DATA is skipped when it equals either of the two dates tested, which play the
                ' role of "not set". Otherwise it is written as an eight-digit yyyyMMdd literal.
                ' Any exception in this block is swallowed, leaving DATA out of the filter.
                If iFilter.DATA.Date <> New Date(1, 1, 1) AndAlso iFilter.DATA.Date <> New Date(1900, 1, 1) Then
                    sCondizione &= IIf(iFilter.DATA.ToString.Length > 0, " AND (DATA='" & iFilter.DATA.ToString("yyyyMMdd") & "')", "")
                End If
            Catch ex As Exception

            End Try
            sCondizione += IIf(iFilter.FLAGSTA.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(FLAGSTA)))='" & iFilter.FLAGSTA.Replace("'", "''").ToUpper() & "')", "")
            ' For the four time fields, "0:00" and "00:00" count as empty, just like a blank
            ' string, so a zero time can never be used as a filter value.
            sCondizione += IIf(iFilter.MATTINADAL.Trim.Length > 0 AndAlso iFilter.MATTINADAL.Trim <> "0:00" AndAlso iFilter.MATTINADAL.Trim <> "00:00", " AND (LTRIM(RTRIM(UPPER(MATTINADAL)))='" & iFilter.MATTINADAL.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.MATTINAAL.Trim.Length > 0 AndAlso iFilter.MATTINAAL.Trim <> "0:00" AndAlso iFilter.MATTINAAL.Trim <> "00:00", " AND (LTRIM(RTRIM(UPPER(MATTINAAL)))='" & iFilter.MATTINAAL.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.POMERIGGIODAL.Trim.Length > 0 AndAlso iFilter.POMERIGGIODAL.Trim <> "0:00" AndAlso iFilter.POMERIGGIODAL.Trim <> "00:00", " AND (LTRIM(RTRIM(UPPER(POMERIGGIODAL)))='" & iFilter.POMERIGGIODAL.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.POMERIGGIOAL.Trim.Length > 0 AndAlso iFilter.POMERIGGIOAL.Trim <> "0:00" AndAlso iFilter.POMERIGGIOAL.Trim <> "00:00", " AND (LTRIM(RTRIM(UPPER(POMERIGGIOAL)))='" & iFilter.POMERIGGIOAL.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.INTERNET.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(INTERNET)))='" & iFilter.INTERNET.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.MEMO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(MEMO)))='" & iFilter.MEMO.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.DISPRO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(DISPRO)))='" & iFilter.DISPRO.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.CodCli.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(CodCli)))='" & iFilter.CodCli.Replace("'", "''").ToUpper() & "')", "")
            sCondizione += IIf(iFilter.CdPar > 0, " AND (CdPar=" & iFilter.CdPar & ")", "")

            Return sCondizione

        End Function

        ''' <summary>
        ''' When CODICE is 0 or negative there is no WHERE clause, so every row is returned in
        ''' CODICE order.
        ''' </summary>
        Public Function GetRecord(ByVal CODICE As Double, ByRef Err As String) As DataTable

            Dim sSql As String = "SELECT * FROM ANADIS0F "
            If CODICE > 0 Then
                sSql += "WHERE CODICE=" & CODICE
            End If

            sSql += " ORDER BY CODICE "

            Try
                Return Dbbind.Popola(sSql, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function

        Public Function GetRecordElenco(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANADIS0F, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable

            ' WHERE 1=1 gives the " AND" fragments from CreateWhereCond something to attach to,
            ' and it still holds when the filter adds nothing.
            Dim sSql As String = "SELECT DISTINCT ANADIS0F.*    FROM ANADIS0F  WHERE 1=1"
            sSql += Me.CreateWhereCond(iFilter, IflagLike)
            sSql += " ORDER BY DESCRI "

            Try
                Return Dbbind.Popola(sSql, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function

        Public Function GetRecord(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANADIS0F, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable

            ' Only distributors referenced by at least one ANEDI0F.DISTRIB come back. DISTINCT
            ' collapses the copies that appear when several ANEDI0F rows point to the same CODICE.
            ' The fragments from CreateWhereCond use unqualified column names, so they resolve
            ' only while no joined table has a column with the same name.
            Dim sSql As String = "SELECT DISTINCT ANADIS0F.*    FROM ANADIS0F,ANEDI0F  WHERE ANADIS0F.CODICE=ANEDI0F.DISTRIB"
            sSql += Me.CreateWhereCond(iFilter, IflagLike)
            sSql += " ORDER BY DESCRI "

            Try
                Return Dbbind.Popola(sSql, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function


        Public Function GetRecordConAdozione(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANADIS0F, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable

            ' The joins follow the chain ANADO0F.CodEd to ANEDI0F.CodEd, then ANEDI0F.DISTRIB to
            ' ANADIS0F.CODICE. The result therefore holds the distributors with at least one
            ' adoption through one of their publishers, each listed once because of DISTINCT.
            Dim sSql As String = "SELECT distinct ANADIS0F.*   FROM ANEDI0F,ANADO0F,ANADIS0F  WHERE ANADO0F.CodEd=ANEDI0F.CodEd   AND ANEDI0F.DISTRIB=ANADIS0F.CODICE"
            sSql += Me.CreateWhereCond(iFilter, IflagLike)
            sSql += " ORDER BY DESCRI "

            Try
                Return Dbbind.Popola(sSql, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function

        ''' <summary>
        ''' Writes every row of the DataTable to ANADIS0F in a single SqlBulkCopy call. No column
        ''' mappings are set, so SqlBulkCopy matches columns by position, and the DataTable must
        ''' list its columns in the table's order.
        ''' </summary>
        Public Function InsertMassivo(ByVal dtANADIS0F As DataTable, ByRef Err As String) As Boolean
            Dim MySQLConn As New SqlClient.SqlConnection

            Try
                'Open connection.
                Dim sInterconnessione As String = PublicVariabili.Connessione.VarConnectionString
                MySQLConn.ConnectionString = sInterconnessione

                Try
                    If MySQLConn.State = ConnectionState.Closed Then MySQLConn.Open()
                Catch
                    ' A failure to connect gives this fixed message. A failure during the copy
                    ' gives only ex.Message, and any other failure gives the full exception text.
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                ' Open BulkCopy to insert into MyTable
                Dim s As New SqlClient.SqlBulkCopy(MySQLConn)
                s.DestinationTableName = "ANADIS0F"
                Try

                    s.WriteToServer(dtANADIS0F)
                Catch ex As Exception
                    Err = ex.Message
                    s.Close()
                    MySQLConn.Close()
                    Return False
                End Try

                ' State is converted to Boolean here: Closed is 0 and becomes False, while any
                ' other state is non-zero and becomes True, so the test means "not closed".
                If MySQLConn.State Then MySQLConn.Close()
                Return True
            Catch msg As Exception
                If MySQLConn.State Then MySQLConn.Close()
                Err = msg.ToString
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Inserts one row with every listed column taken from iRecord. DATA is not in the column
        ''' list. The SQL is built before the Try, so a string field that is Nothing throws straight
        ''' to the caller instead of returning False.
        ''' </summary>
        Public Function Inserisci(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANADIS0F, ByRef Err As String) As Boolean

            Dim sSql As String = "" & _
            "INSERT INTO ANADIS0F " & _
            " (UTENTE " & _
            " , ANN " & _
            " , CODICE " & _
            " , CODAGG " & _
            " , DESCRI " & _
            " , INDI " & _
            " , CAP " & _
            " , COMUNE , PRO " & _
            " , TEL , TEL2 , FAX , EMAIL , FLAG_DG , ADOZ , FLAGSTA" & _
            " , GGAPER1 , GGAPER2 , GGAPER3 , GGAPER4 , GGAPER5 , GGAPER6 , GGAPER7" & _
            " , MATTINADAL , MATTINAAL , POMERIGGIODAL , POMERIGGIOAL , INTERNET , MEMO , DISPRO , CodCli , CdPar " & _
            ")" & _
            "VALUES (" & _
            "'" & iRecord.UTENTE.Replace("'", "''") & "'" & _
            ",'" & iRecord.ANN.Replace("'", "''") & "'" & _
            "," & iRecord.CODICE.ToString & "" & _
            "," & iRecord.CODAGG.ToString & "" & _
            ",'" & iRecord.DESCRI.Replace("'", "''") & "'" & _
            ",'" & iRecord.INDI.Replace("'", "''") & "'" & _
            ",'" & iRecord.CAP.Replace("'", "''") & "'" & _
            ",'" & iRecord.COMUNE.Replace("'", "''") & "','" & iRecord.PRO.Replace("'", "''") & "'" & _
            ",'" & iRecord.TEL.Replace("'", "''") & "','" & iRecord.TEL2.Replace("'", "''") & "','" & iRecord.FAX.Replace("'", "''") & "','" & iRecord.EMAIL.Replace("'", "''") & "','" & iRecord.FLAG_DG.Replace("'", "''") & "'," & iRecord.ADOZ.ToString & "" & _
            ",'" & iRecord.FLAGSTA.Replace("'", "''") & "'," & _
            IIf(iRecord.GGAPER1, 1, 0) & "," & _
            IIf(iRecord.GGAPER2, 1, 0) & "," & _
            IIf(iRecord.GGAPER3, 1, 0) & "," & _
            IIf(iRecord.GGAPER4, 1, 0) & "," & _
            IIf(iRecord.GGAPER5, 1, 0) & "," & _
            IIf(iRecord.GGAPER6, 1, 0) & "," & _
            IIf(iRecord.GGAPER7, 1, 0) & ",'" & _
            iRecord.MATTINADAL.Replace("'", "''") & "'" & _
            ",'" & iRecord.MATTINAAL.Replace("'", "''") & "'" & _
            ",'" & iRecord.POMERIGGIODAL.Replace("'", "''") & "'" & _
            ",'" & iRecord.POMERIGGIOAL.Replace("'", "''") & "'" & _
            ",'" & iRecord.INTERNET.Replace("'", "''") & "'" & _
            ",'" & iRecord.MEMO.Replace("'", "''") & "'" & _
            ",'" & iRecord.DISPRO.Replace("'", "''") & "'" & _
            ",'" & iRecord.CodCli.Replace("'", "''") & "'" & _
            "," & iRecord.CdPar.ToString & _
            ")"


            ' Each call opens and closes its own connection, so nothing is shared with other
            ' calls.
            Try

                'Open connection.
                Dim sInterconnessione As String = PublicVariabili.Connessione.VarConnectionString
                Dim MySQLConn As New SqlClient.SqlConnection
                MySQLConn.ConnectionString = sInterconnessione

                Try
                    If MySQLConn.State = ConnectionState.Closed Then MySQLConn.Open()
                Catch
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                'Create new Command, with CommandText as the Query, and set the Connection
                Dim cmd As SqlClient.SqlCommand = MySQLConn.CreateCommand
                cmd.CommandText = sSql
                cmd.Connection = MySQLConn

                'execute the statement that does not return any result
                Try
                    ' On an execution error the connection is closed and the exception is
                    ' rethrown. The outer catch then stores its full text, stack trace included,
                    ' in Err and returns False.
                    cmd.ExecuteNonQuery()
                Catch
                    MySQLConn.Close()
                    Throw
                End Try

                If MySQLConn.State Then MySQLConn.Close()
                Return True

            Catch msg As Exception
                Err = msg.ToString
                Return False

            End Try

        End Function


        ''' <summary>
        ''' Rewrites every column except CODICE, which only selects the row. DATA is not taken from
        ''' iRecord but set to the current date as a dd/MM/yyyy string. The affected-row count is
        ''' not read, so a CODICE with no matching row still returns True. As in Inserisci, a
        ''' Nothing string field throws before the Try.
        ''' </summary>
        Public Function Modifica(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANADIS0F, ByRef Err As String) As Boolean

            Dim sSql As String = "" & _
            "UPDATE ANADIS0F " & _
            " SET UTENTE = '" & iRecord.UTENTE.Replace("'", "''") & "'" & _
            ", ANN = '" & iRecord.ANN.Replace("'", "''") & "'" & _
            ", CODAGG = " & iRecord.CODAGG.ToString & "" & _
            ", DESCRI = '" & iRecord.DESCRI.Replace("'", "''") & "'" & _
            ", INDI = '" & iRecord.INDI.Replace("'", "''") & "'" & _
            ", CAP = '" & iRecord.CAP.Replace("'", "''") & "'" & _
            ", COMUNE = '" & iRecord.COMUNE.Replace("'", "''") & "'" & _
            ", PRO = '" & iRecord.PRO.Replace("'", "''") & "'" & _
            ", TEL = '" & iRecord.TEL.Replace("'", "''") & "'" & _
            ", TEL2 = '" & iRecord.TEL2.Replace("'", "''") & "'" & _
            ", FAX = '" & iRecord.FAX.Replace("'", "''") & "'" & _
            ", EMAIL = '" & iRecord.EMAIL.Replace("'", "''") & "'" & _
            ", FLAG_DG = '" & iRecord.FLAG_DG.Replace("'", "''") & "'" & _
            ", ADOZ = " & iRecord.ADOZ.ToString & "" & _
            ", DATA = '" & Now.ToString("dd/MM/yyyy") & "'" & _
            ", FLAGSTA = '" & iRecord.FLAGSTA.Replace("'", "''") & "'" & _
            ", GGAPER1 = " & IIf(iRecord.GGAPER1, 1, 0) & _
            ", GGAPER2 = " & IIf(iRecord.GGAPER2, 1, 0) & _
            ", GGAPER3 = " & IIf(iRecord.GGAPER3, 1, 0) & _
            ", GGAPER4 = " & IIf(iRecord.GGAPER4, 1, 0) & _
            ", GGAPER5 = " & IIf(iRecord.GGAPER5, 1, 0) & _
            ", GGAPER6 = " & IIf(iRecord.GGAPER6, 1, 0) & _
            ", GGAPER7 = " & IIf(iRecord.GGAPER7, 1, 0) & _
            ", MATTINADAL = '" & iRecord.MATTINADAL.Replace("'", "''") & "'" & _
            ", MATTINAAL = '" & iRecord.MATTINAAL.Replace("'", "''") & "'" & _
            ", POMERIGGIODAL = '" & iRecord.POMERIGGIODAL.Replace("'", "''") & "'" & _
            ", POMERIGGIOAL = '" & iRecord.POMERIGGIOAL.Replace("'", "''") & "'" & _
            ", INTERNET = '" & iRecord.INTERNET.Replace("'", "''") & "'" & _
            ", MEMO = '" & iRecord.MEMO.Replace("'", "''") & "'" & _
            ", DISPRO = '" & iRecord.DISPRO.Replace("'", "''") & "'" & _
            ", CodCli = '" & iRecord.CodCli.Replace("'", "''") & "'" & _
            ", CdPar = " & iRecord.CdPar.ToString & _
            "WHERE   CODICE = " & iRecord.CODICE

            Try

                'Open connection.
                Dim sInterconnessione As String = PublicVariabili.Connessione.VarConnectionString
                Dim MySQLConn As New SqlClient.SqlConnection
                MySQLConn.ConnectionString = sInterconnessione

                Try
                    If MySQLConn.State = ConnectionState.Closed Then MySQLConn.Open()
                Catch
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                'Create new Command, with CommandText as the Query, and set the Connection
                Dim cmd As SqlClient.SqlCommand = MySQLConn.CreateCommand
                cmd.CommandText = sSql
                cmd.Connection = MySQLConn

                'execute the statement that does not return any result
                Try
                    cmd.ExecuteNonQuery()
                Catch
                    MySQLConn.Close()
                    Throw
                End Try

                ' Unlike Inserisci, this compares State with Open explicitly, so it closes only a
                ' connection that is fully open.
                If MySQLConn.State = ConnectionState.Open Then MySQLConn.Close()
                Return True

            Catch msg As Exception
                Err = msg.ToString
                Return False

            End Try

        End Function

        ''' <summary>
        ''' With bDeleteAll the whole table is emptied and iRecord is never read, so it may be
        ''' Nothing. Otherwise exactly the rows whose CODICE equals iRecord.CODICE are deleted, and
        ''' 0 is not rejected. The method returns True even when no row matched.
        ''' </summary>
        Public Function Cancella(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANADIS0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean

            Dim sSql As String = "" & _
              "DELETE FROM ANADIS0F "
            If Not bDeleteAll Then
                Dim SklCondition As String = " WHERE CODICE=" & iRecord.CODICE
                sSql += SklCondition
            End If

            Try

                'Open connection.
                Dim sInterconnessione As String = PublicVariabili.Connessione.VarConnectionString
                Dim MySQLConn As New SqlClient.SqlConnection
                MySQLConn.ConnectionString = sInterconnessione

                Try
                    If MySQLConn.State = ConnectionState.Closed Then MySQLConn.Open()
                Catch
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                'Create new Command, with CommandText as the Query, and set the Connection
                Dim cmd As SqlClient.SqlCommand = MySQLConn.CreateCommand
                cmd.CommandText = sSql
                cmd.Connection = MySQLConn

                'execute the statement that does not return any result
                Try
                    cmd.ExecuteNonQuery()
                Catch
                    MySQLConn.Close()
                    Throw
                End Try

                If MySQLConn.State = ConnectionState.Open Then MySQLConn.Close()

                Return True

            Catch msg As Exception
                Err = msg.ToString
                Return False

            End Try

        End Function

        ''' <summary>
        ''' Deletes every row whose CODICE is above 100000, the range that GetMaxCODICE leaves out.
        ''' A row whose CODICE is exactly 100000 falls in neither range.
        ''' </summary>
        Public Function Cancella_Arezzo(ByRef Err As String) As Boolean

            Dim sSql As String = "DELETE FROM ANADIS0F  WHERE CODICE>100000"

            Try

                'Open connection.
                Dim sInterconnessione As String = PublicVariabili.Connessione.VarConnectionString
                Dim MySQLConn As New SqlClient.SqlConnection
                MySQLConn.ConnectionString = sInterconnessione

                Try
                    If MySQLConn.State = ConnectionState.Closed Then MySQLConn.Open()
                Catch
                    ' Err is set only when the connection cannot be opened.
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                'Create new Command, with CommandText as the Query, and set the Connection
                Dim cmd As SqlClient.SqlCommand = MySQLConn.CreateCommand
                cmd.CommandText = sSql
                cmd.Connection = MySQLConn

                'execute the statement that does not return any result
                Try
                    cmd.ExecuteNonQuery()
                Catch
                    MySQLConn.Close()
                    Throw
                End Try

                If MySQLConn.State = ConnectionState.Open Then MySQLConn.Close()
                Return True

            Catch msg As Exception
                ' Here Err is left as it was, so a caller that receives False after a failed
                ' DELETE gets no message.
                Return False

            End Try

        End Function
#End Region
    End Class

End Namespace
