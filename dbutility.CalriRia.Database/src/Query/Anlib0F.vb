' Reads and writes rows of the Anlib0F table on SQL Server, where CDPAR is the numeric code that
' the lookups, updates and maintenance queries key on. Each method builds its SQL as text. String
' values have their single quotes doubled, and the search methods append filter clauses produced
' by CreateWhereCond. Reads go through Dbbind.Popola, which hands back a DataTable. Writes open a
' new SqlConnection from VarConnectionString on every call and close it afterwards. Most failures
' come back as Nothing, 0 or False with the ByRef Err text filled in, and a group of methods
' maintains CDPAR values (highest code, renumbering, duplicate removal).
Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Namespace Query
    ''' <summary>
    ''' Holds no fields, so calls share nothing but the database itself; each method creates its own
    ''' command text and connection, and no call order is enforced by the class.
    ''' </summary>
    Public Class ANLIB0F

        ''' <summary>
        ''' Returns a string of zero or more " AND ..." clauses with no leading WHERE, so callers
        ''' must already have a WHERE in their SQL for the result to attach to. Numeric filters are
        ''' added only when greater than zero, and text filters only when non-empty after Trim. With
        ''' an all-default filter the result is empty and the query is unfiltered. The string
        ''' members AUTORE, TITOLO, CODISBN and NOVITA must not be Nothing, because Trim is called
        ''' on each of them.
        ''' </summary>
        Private Function CreateWhereCond(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANLIB0F, ByVal IFlagLike As Boolean) As String
            Dim idsWhere As String = String.Empty
            idsWhere += IIf(iFilter.CDPAR > 0, " AND CDPAR=" & iFilter.CDPAR, "")
            idsWhere += IIf(iFilter.CODMAT > 0, " And CODMAT=" & iFilter.CODMAT, "")
            ' CODED is qualified with the table name because GetRecordJoinRicerca also reads
            ' ANEDI0F, which has its own CODED column, and an unqualified name would be ambiguous
            ' there.
            idsWhere += IIf(iFilter.CODED > 0, " And Anlib0F.CODED=" & iFilter.CODED, "")
            ' Both sides are trimmed and upper-cased, so the match ignores case and surrounding
            ' blanks whatever the column collation is. In like mode the value is a prefix. For
            ' example, AUTORE " l'arte " with IFlagLike True becomes " AND
            ' UPPER(LTRIM(RTRIM(AUTORE))) Like 'L''ARTE%'", and with IFlagLike False the same
            ' value must match exactly. IIf evaluates both branches, which here only costs
            ' building both strings.
            idsWhere += IIf(iFilter.AUTORE.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(AUTORE))) Like '" & iFilter.AUTORE.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(AUTORE))) ='" & iFilter.AUTORE.Trim.Replace("'", "''").ToUpper & "'"), "")
            idsWhere += IIf(iFilter.TITOLO.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(TITOLO))) Like '" & iFilter.TITOLO.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(TITOLO))) ='" & iFilter.TITOLO.Trim.Replace("'", "''").ToUpper & "'"), "")
            idsWhere += IIf(iFilter.CODISBN.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(CODISBN))) Like '" & iFilter.CODISBN.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(CODISBN))) ='" & iFilter.CODISBN.Trim.Replace("'", "''").ToUpper & "'"), "")
            idsWhere += IIf(iFilter.NOVITA.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(NOVITA))) Like '" & iFilter.NOVITA.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(NOVITA))) ='" & iFilter.NOVITA.Trim.Replace("'", "''").ToUpper & "'"), "")

            Return idsWhere
        End Function

        ''' <summary>
        ''' When CDPAR is zero or negative, no WHERE is added and the whole table comes back ordered
        ''' by CDPAR. Otherwise at most the rows with that code are returned. Err is passed by
        ''' reference to Popola, so whatever Popola sets reaches the caller. An exception gives
        ''' Nothing instead.
        ''' </summary>
        Public Function GetRecord(ByVal CDPAR As Integer, ByRef Err As String) As System.Data.DataTable
            Dim ids As String = "SELECT " _
                           & " UTENTE " _
                           & ", ANN " _
                           & ", CDPAR " _
                           & ", CODAGG " _
                           & ", AUTORE " _
                           & ", TITOLO " _
                           & "      , VOLUME " _
                           & ", CODMAT " _
                           & ", CODED " _
                           & ", CODLIB " _
                           & ", CODDIS " _
                           & ", CODBAR " _
                           & "      , CODISBN " _
                           & ", CODROM " _
                           & ", PREZZO " _
                           & ", EURO " _
                           & ", DATA " _
                           & ", VARIATO " _
                           & "      , CONTROLLO " _
                           & ", TIPSCU " _
                           & ", TIPSCU1 " _
                           & ", TIPSCU2 " _
                           & ", TIPSCU3 " _
                           & "      , CL1 " _
                           & ", CL2 " _
                           & ", CL3 " _
                           & ", CL4 " _
                           & ", CL5 " _
                           & ", PAGINE " _
                           & ", PAGINE1 " _
                           & "      , NOVITA " _
                           & ", SCONTO " _
                           & ", TIPLIB " _
                           & ", ALIVA " _
                           & ", ESAURITO " _
                           & ", ADOZ " _
                           & "      , DATPRE " _
                           & ", SCORTA " _
                           & ", RIORDI " _
                           & ", UBICAZ " _
                           & ", ESPORT" _
                           & " FROM Anlib0F "
            If CDPAR > 0 Then
                ids &= "WHERE CDPAR=" & CDPAR
            End If

            ids &= " ORDER BY CDPAR "
            Try
                GetRecord = Dbbind.Popola(ids, Err)
            Catch ex As Exception
                GetRecord = Nothing
            End Try

        End Function

        ''' <summary>
        ''' The column list matches the other GetRecord overload, except that ESAURITO is wrapped in
        ''' ISNULL, so a NULL there comes back as an empty string.
        ''' </summary>
        Public Function GetRecord(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANLIB0F, ByRef Err As String, ByVal IflagLike As Boolean) As System.Data.DataTable
            Dim ids As String = "SELECT " _
                           & " UTENTE " _
                           & ", ANN " _
                           & ", CDPAR " _
                           & ", CODAGG " _
                           & ", AUTORE " _
                           & ", TITOLO " _
                           & "      , VOLUME " _
                           & ", CODMAT " _
                           & ", CODED " _
                           & ", CODLIB " _
                           & ", CODDIS " _
                           & ", CODBAR " _
                           & "      , CODISBN " _
                           & ", CODROM " _
                           & ", PREZZO " _
                           & ", EURO " _
                           & ", DATA " _
                           & ", VARIATO " _
                           & "      , CONTROLLO " _
                           & ", TIPSCU " _
                           & ", TIPSCU1 " _
                           & ", TIPSCU2 " _
                           & ", TIPSCU3 " _
                           & "      , CL1 " _
                           & ", CL2 " _
                           & ", CL3 " _
                           & ", CL4 " _
                           & ", CL5 " _
                           & ", PAGINE " _
                           & ", PAGINE1 " _
                           & "      , NOVITA " _
                           & ", SCONTO " _
                           & ", TIPLIB " _
                           & ", ALIVA " _
                           & ", ISNULL(ESAURITO,'') ESAURITO " _
                           & ", ADOZ " _
                           & "      , DATPRE " _
                           & ", SCORTA " _
                           & ", RIORDI " _
                           & ", UBICAZ " _
                           & ", ESPORT" _
                           & " FROM Anlib0F WHERE 1=1"
            ' The "WHERE 1=1" above lets every filter clause start with AND without tracking
            ' whether it is the first one.
            ids &= CreateWhereCond(iFilter, IflagLike)

            ids &= " ORDER BY CDPAR "
            Try
                GetRecord = Dbbind.Popola(ids, Err)
            Catch ex As Exception
                GetRecord = Nothing
            End Try

        End Function

        ''' <summary>
        ''' Returns only the Codisbn column of rows whose CDPAR is NULL or 0, because ISNULL maps
        ''' NULL to 0 before the comparison.
        ''' </summary>
        Public Function GetRecord_CDPAR_NULL(ByRef Err As String, ByVal IflagLike As Boolean) As System.Data.DataTable

            Dim ids As String = "SELECT  Codisbn   FROM Anlib0F  WHERE isnull(CDPAR,0)=0"
            Try
                GetRecord_CDPAR_NULL = Dbbind.Popola(ids, Err)
            Catch ex As Exception
                GetRecord_CDPAR_NULL = Nothing
            End Try

        End Function

        ''' <summary>
        ''' COUNT(*) always yields exactly one row, so Rows(0)(0) is present whenever the query
        ''' succeeds. The Object value is converted to Integer implicitly. Any exception, including
        ''' a Nothing table, makes the result 0.
        ''' </summary>
        Public Function GetCOUNT_CDPAR_NULL(ByRef Err As String, ByVal IflagLike As Boolean) As Integer
            Dim ids As String = "SELECT Count(*)    FROM Anlib0F   WHERE isnull(CDPAR,0)=0"
            Try
                GetCOUNT_CDPAR_NULL = Dbbind.Popola(ids, Err).Rows(0)(0)
            Catch ex As Exception
                GetCOUNT_CDPAR_NULL = 0
            End Try

        End Function
        ''' <summary>
        ''' Takes the first cell of the first row of the grouped result, which means a CDPAR value
        ''' that occurs more than once. When no value repeats there are no rows, Rows(0) throws, and
        ''' the catch returns 0.
        ''' </summary>
        Public Function GetCOUNT_CDPAR_DOPPIONI(ByRef Err As String, ByVal IflagLike As Boolean) As Integer
            Dim ids As String = "SELECT cdpar FROM Anlib0F   gROUP BY CDPAR  HAVING COUNT(*)>1"
            Try
                GetCOUNT_CDPAR_DOPPIONI = Dbbind.Popola(ids, Err).Rows(0)(0)
            Catch ex As Exception
                GetCOUNT_CDPAR_DOPPIONI = 0
            End Try
        End Function
        ''' <summary>
        ''' The left outer join keeps rows whose CODMAT has no ANMAT0F match, with Materia then
        ''' NULL. The comma join to ANEDI0F together with the equality in WHERE behaves as an inner
        ''' join, so rows without a matching ANEDI0F.CODED are left out. CODDIS is taken from
        ''' ANEDI0F.DISTRIB rather than from Anlib0F. DISTINCT collapses rows that end up identical,
        ''' which can happen if ANMAT0F has several rows with the same COD.
        ''' </summary>
        Public Function GetRecordJoinRicerca(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANLIB0F, ByRef Err As String, ByVal IflagLike As Boolean) As System.Data.DataTable
            Dim ids As String = "SELECT DISTINCT Anlib0F.CDPAR " _
                           & ", Anlib0F.CODISBN" _
                           & ", Anlib0F.AUTORE " _
                           & "       , Anlib0F.TITOLO " _
                           & ",EURO,ANEDI0F.EDITORE" _
                           & "       , Anlib0F.VOLUME " _
                           & ", Anlib0F.CODMAT " _
                           & ", ANMAT0F.DESCRI AS Materia" _
                           & "         , Anlib0F.CODED " _
                           & ",Anlib0F.CODLIB " _
                           & ", ANEDI0F.DISTRIB CODDIS" _
                           & "         , Anlib0F.NOVITA,Anlib0F.ESAURITO" _
                           & " FROM Anlib0F " _
                           & " left outer join  ANMAT0F on Anlib0F.CODMAT=ANMAT0F.COD " _
                           & " , " _
                           & "     ANEDI0F  " _
                           & " WHERE  ANEDI0F.CODED=Anlib0F.CODED"
            ' The filter clauses are ANDed onto the join condition, which plays the part of the
            ' leading WHERE that CreateWhereCond expects.
            ids &= CreateWhereCond(iFilter, IflagLike)

            ids &= " ORDER BY CDPAR "
            Try
                GetRecordJoinRicerca = Dbbind.Popola(ids, Err)
            Catch ex As Exception
                GetRecordJoinRicerca = Nothing
            End Try

        End Function

        ''' <summary>
        ''' Returns False only when Popola throws. Every other outcome returns True, with iResult
        ''' holding the highest CDPAR below 100000, or 0 when the cell cannot be converted. With no
        ''' qualifying rows MAX gives NULL (DBNull), Convert.ToInt32 throws, and iResult becomes 0,
        ''' so a caller cannot tell an empty range from a stored 0.
        ''' </summary>
        Public Function GetMaxCODICE(ByRef iResult As Integer, ByRef Err As String) As Boolean
            'CONSIDERO IL MASSIMO SOLO PER I VERI TITOLI...SCONTO9
            Dim ids As String = "SELECT MAX(cdpar) FROM Anlib0F WHERE CDPAR <100000"
            ' Declared outside the Try so that the second Try can read the table after the first
            ' one has finished.
            Dim RsPadre As System.Data.DataTable = Nothing

            Try
                RsPadre = Dbbind.Popola(ids, Err)
            Catch ex As Exception
                Return False
            End Try
            Try
                iResult = Convert.ToInt32(RsPadre.Rows(0)(0))
            Catch ex As Exception
                iResult = 0
            End Try

            Return True
        End Function

        ''' <summary>
        ''' Runs the stored procedure pulisci_CDPAR with no parameters and no result. If the
        ''' connection cannot be opened, the method returns silently. Errors raised while the
        ''' procedure runs are not caught here and reach the caller.
        ''' </summary>
        Public Sub EseguiPulisciCDPAR()
            Dim connString As String = VarConnectionString
            Dim conn As New SqlConnection()
            conn.ConnectionString = connString
            Try
                ' A connection that is still Closed is opened here. If opening fails, the state is
                ' checked before closing.
                If conn.State = ConnectionState.Closed Then conn.Open()
            Catch ex As Exception
                ' ConnectionState is used as a number here: Closed is 0, so any other state counts
                ' as True and triggers Close.
                If conn.State Then conn.Close()
                Exit Sub
            End Try

            Dim cmd As SqlCommand = conn.CreateCommand
            cmd.CommandText = "Exec pulisci_CDPAR "
            ' A CommandTimeout of 0 lets the procedure run without a time limit, instead of the
            ' default 30 seconds.
            cmd.CommandTimeout = 0
            cmd.Connection = conn
            ' EndExecuteNonQuery is called right after BeginExecuteNonQuery and blocks until the
            ' command finishes, so the method returns only after the procedure is done.
            Dim r As IAsyncResult = cmd.BeginExecuteNonQuery()
            cmd.EndExecuteNonQuery(r)

            If conn.State Then conn.Close()
        End Sub

        ''' <summary>
        ''' Inserts one row with the caller's CDPAR taken as given; nothing here checks whether it
        ''' is free (GetMaxCODICE can supply a value). Every string member must be non-Nothing
        ''' because Replace is called on it. Returns False with a fixed message when the server is
        ''' unreachable, and with ex.ToString for any other failure.
        ''' </summary>
        Public Function Inserisci(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANLIB0F, ByRef Err As String) As Boolean
            ' Numeric values are written without quotes. Their ToString output has its comma
            ' turned into a dot, so in a culture that uses a comma as the decimal separator, 12,5
            ' becomes the literal 12.5. Dates are written as 'yyyyMMdd', which SQL Server reads
            ' the same way under any language setting. The booleans CL1 to CL5 and ESPORT become 1
            ' or 0.
            Dim ids As String = "INSERT INTO Anlib0F (" _
                                & " UTENTE " _
                                & " , ANN " _
                                & " , CDPAR " _
                                & " , CODAGG " _
                                & " , AUTORE " _
                                & " , TITOLO " _
                                & " , VOLUME " _
                                & " , CODMAT " _
                                & " , CODED " _
                                & " , CODLIB " _
                                & " , CODDIS " _
                                & " , CODBAR " _
                                & " , CODISBN " _
                                & " , CODROM " _
                                & " , PREZZO " _
                                & " , EURO " _
                                & " , DATA " _
                                & " , VARIATO " _
                                & " , CONTROLLO " _
                                & " , TIPSCU " _
                                & " , TIPSCU1 " _
                                & " , TIPSCU2 " _
                                & " , TIPSCU3 " _
                                & " , CL1 " _
                                & " , CL2 " _
                                & " , CL3 " _
                                & " , CL4 " _
                                & " , CL5 " _
                                & " , PAGINE " _
                                & " , PAGINE1 " _
                                & " , NOVITA " _
                                & " , SCONTO " _
                                & " , TIPLIB " _
                                & " , ALIVA " _
                                & " , ESAURITO " _
                                & " , ADOZ " _
                                & " , DATPRE " _
                                & " , SCORTA " _
                                & " , RIORDI " _
                                & " , UBICAZ " _
                                & " , ESPORT)" _
                                & " VALUES ('" & iRecord.UTENTE.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.ANN.Replace("'", "''") & "'" _
                                & "," & iRecord.CDPAR.ToString & "" _
                                & "," & iRecord.CODAGG.ToString & "" _
                                & "," & "'" & iRecord.AUTORE.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.TITOLO.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.VOLUME.Replace("'", "''") & "'" _
                                & "," & iRecord.CODMAT.ToString & "" _
                                & "," & iRecord.CODED.ToString & "" _
                                & "," & "'" & iRecord.CODLIB.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.CODDIS.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.CODBAR.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.CODISBN.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.CODROM.Replace("'", "''") & "'" _
                                & "," & iRecord.PREZZO.ToString.Replace(",", ".") & "" _
                                & "," & iRecord.EURO.ToString.Replace(",", ".") & "" _
                                & "," & "'" & iRecord.DATA.ToString("yyyyMMdd") & "'" _
                                & "," & "'" & iRecord.VARIATO.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.CONTROLLO.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.TIPSCU.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.TIPSCU1.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.TIPSCU2.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.TIPSCU3.Replace("'", "''") & "'" _
                                & "," & IIf(iRecord.CL1, 1, 0) & "" _
                                & "," & IIf(iRecord.CL2, 1, 0) & "" _
                                & "," & IIf(iRecord.CL3, 1, 0) & "" _
                                & "," & IIf(iRecord.CL4, 1, 0) & "" _
                                & "," & IIf(iRecord.CL5, 1, 0) & "" _
                                & "," & iRecord.PAGINE.ToString & "" _
                                & "," & iRecord.PAGINE1.ToString & "" _
                                & "," & "'" & iRecord.NOVITA.Replace("'", "''") & "'" _
                                & "," & iRecord.SCONTO.ToString.Replace(",", ".") & "" _
                                & "," & "'" & iRecord.TIPLIB.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.ALIVA.Replace("'", "''") & "'" _
                                & "," & "'" & iRecord.ESAURITO.Replace("'", "''") & "'" _
                                & "," & iRecord.ADOZ.ToString & "" _
                                & "," & "'" & iRecord.DATPRE.ToString("yyyyMMdd") & "'" _
                                & "," & iRecord.SCORTA.ToString & "" _
                                & "," & iRecord.RIORDI.ToString & "" _
                                & "," & "'" & iRecord.UBICAZ.Replace("'", "''") & "'" _
                                & "," & IIf(iRecord.ESPORT, 1, 0) & "" _
                                & ")"

            Try
                Dim ConnectionString As String = VarConnectionString
                Dim conn As New SqlConnection()
                conn.ConnectionString = ConnectionString
                Try
                    If conn.State = ConnectionState.Closed Then conn.Open()
                Catch ex As Exception
                    ' An open failure is reported with this fixed text rather than the exception,
                    ' so the caller can tell "no server" apart from a failing statement.
                    Err = "Attenzione !!!" & vbCrLf &
                          " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = ids
                cmd.Connection = conn
                Try
                    ' The Finally closes the connection whether or not the statement fails. Its
                    ' exception still travels on to the outer Catch, which puts it in Err.
                    cmd.ExecuteNonQuery()
                Finally
                    If conn.State Then conn.Close()
                End Try
                Return True
            Catch ex As Exception
                Err = ex.ToString
                Return False
            End Try

        End Function

        ''' <summary>
        ''' Rewrites every listed column of the rows whose CDPAR equals iRecord.CDPAR. CDPAR itself
        ''' is only used to find the rows, so this method cannot change it; updateCDPAR does that.
        ''' DATA and DATPRE are not in the SET list and keep their stored values. If no row has that
        ''' CDPAR, nothing changes and the method still returns True.
        ''' </summary>
        Public Function Modifica(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANLIB0F, ByRef Err As String) As Boolean
            Dim ids As String = "UPDATE Anlib0F " _
                                & " SET UTENTE = '" & iRecord.UTENTE.Replace("'", "''") & "'" _
                                & ", ANN = '" & iRecord.ANN.Replace("'", "''") & "'" _
                                & ", CODAGG = " & iRecord.CODAGG.ToString & "" _
                                & ", AUTORE = '" & iRecord.AUTORE.Replace("'", "''") & "'" _
                                & ", TITOLO = '" & iRecord.TITOLO.Replace("'", "''") & "'" _
                                & ", VOLUME = '" & iRecord.VOLUME.Replace("'", "''") & "'" _
                                & ", CODMAT = " & iRecord.CODMAT.ToString & "" _
                                & ", CODED = " & iRecord.CODED.ToString & "" _
                                & ", CODLIB = '" & iRecord.CODLIB.Replace("'", "''") & "'" _
                                & ", CODDIS = '" & iRecord.CODDIS.Replace("'", "''") & "'" _
                                & ", CODBAR = '" & iRecord.CODBAR.Replace("'", "''") & "'" _
                                & ", CODISBN = '" & iRecord.CODISBN.Replace("'", "''") & "'" _
                                & ", CODROM = '" & iRecord.CODROM.Replace("'", "''") & "'" _
                                & ", PREZZO = " & iRecord.PREZZO.ToString.Replace(",", ".") & "" _
                                & ", EURO = " & iRecord.EURO.ToString.Replace(",", ".") & "" _
                                & ", VARIATO = '" & iRecord.VARIATO.ToString.Replace("'", "''") & "'" _
                                & ", CONTROLLO = '" & iRecord.CONTROLLO.Replace("'", "''") & "'" _
                                & ", TIPSCU = '" & iRecord.TIPSCU.Replace("'", "''") & "'" _
                                & ", TIPSCU1 = '" & iRecord.TIPSCU1.Replace("'", "''") & "'" _
                                & ", TIPSCU2 = '" & iRecord.TIPSCU2.Replace("'", "''") & "'" _
                                & ", TIPSCU3 = '" & iRecord.TIPSCU3.Replace("'", "''") & "'" _
                                & ", CL1 = " & IIf(iRecord.CL1, 1, 0) & "" _
                                & ", CL2 = " & IIf(iRecord.CL2, 1, 0) & "" _
                                & ", CL3 = " & IIf(iRecord.CL3, 1, 0) & "" _
                                & ", CL4 = " & IIf(iRecord.CL4, 1, 0) & "" _
                                & ", CL5 = " & IIf(iRecord.CL5, 1, 0) & "" _
                                & ", PAGINE = " & iRecord.PAGINE.ToString & "" _
                                & ", PAGINE1 = " & iRecord.PAGINE1.ToString & "" _
                                & ", NOVITA = '" & iRecord.NOVITA.Replace("'", "''") & "'" _
                                & ", SCONTO = " & iRecord.SCONTO.ToString.Replace(",", ".") & "" _
                                & ", TIPLIB = '" & iRecord.TIPLIB.Replace("'", "''") & "'" _
                                & ", ALIVA = '" & iRecord.ALIVA.Replace("'", "''") & "'" _
                                & ", ESAURITO = '" & iRecord.ESAURITO.Replace("'", "''") & "'" _
                                & ", ADOZ = " & iRecord.ADOZ _
                                & ", SCORTA = " & iRecord.SCORTA.ToString & "" _
                                & ", RIORDI = " & iRecord.RIORDI.ToString & "" _
                                & ", UBICAZ = '" & iRecord.UBICAZ.Replace("'", "''") & "'" _
                                & ", ESPORT = " & IIf(iRecord.ESPORT, 1, 0) & "" _
                                & " WHERE CDPAR=" & iRecord.CDPAR
            Try
                Dim ConnectionString As String = VarConnectionString
                Dim conn As New SqlConnection()
                conn.ConnectionString = ConnectionString
                Try
                    If conn.State = ConnectionState.Closed Then conn.Open()
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf &
                          " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = ids
                cmd.Connection = conn
                Try
                    cmd.ExecuteNonQuery()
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
        ''' Assigns iCDPAR to every row with the given ISBN, so two rows sharing an ISBN both get
        ''' the same code. The ISBN travels as a parameter, and a Nothing ISBN is sent as an empty
        ''' string. iCDPAR is an Integer written straight into the text. Returns True even when no
        ''' row matches.
        ''' </summary>
        Public Function updateCDPAR(ByVal ISBN As String, ByVal iCDPAR As Integer, ByRef Err As String) As Boolean

            Dim ids As String = "UPDATE Anlib0F SET CDPAR = " & iCDPAR & " WHERE CODISBN=@ISBN"

            Try
                Dim ConnectionString As String = VarConnectionString
                Dim conn As New SqlConnection()
                conn.ConnectionString = ConnectionString
                Try
                    If conn.State = ConnectionState.Closed Then conn.Open()
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf &
                          " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = ids
                cmd.Parameters.AddWithValue("@ISBN", If(ISBN, String.Empty))
                cmd.Connection = conn
                Try
                    cmd.ExecuteNonQuery()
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
        ''' Numbers every row whose CDPAR is NULL or equal to '' under ISNULL. Each such row gets
        ''' the current highest CDPAR above 100000 plus its row_number. For example, with a maximum
        ''' of 100250 and three such rows, they receive 100251, 100252 and 100253. If no CDPAR
        ''' exceeds 100000, the subquery is NULL, each sum is NULL, and the rows stay NULL. Updating
        ''' through the CTE writes the new numbers into ANLIB0F itself.
        ''' </summary>
        Public Function updateCDPAR_WithRank(ByRef Err As String) As Boolean
            Dim ids As String = "WITH CTE AS " _
                                & " (" _
                                & "    SELECT CDPAR, row_number() OVER (ORDER BY CDPAR) + (SELECT MAX(cdpar) FROM Anlib0F WHERE CDPAR >100000) AS rank " _
                                & "    FROM ANLIB0F " _
                                & "    WHERE ISNULL(CDPAR,'')='' " _
                                & ") " _
                                & "UPDATE CTE " _
                                & "  SET CDPAR = rank "
            Try
                Dim ConnectionString As String = VarConnectionString
                Dim conn As New SqlConnection()
                conn.ConnectionString = ConnectionString
                Try
                    If conn.State = ConnectionState.Closed Then conn.Open()
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf &
                          " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = ids
                cmd.Connection = conn
                Try
                    cmd.ExecuteNonQuery()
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
        ''' Sets the Euro column, not PREZZO, for every row with the given ISBN. The price is sent
        ''' as a string parameter with its comma replaced by a dot, for example "12,50" becomes
        ''' "12.50", and the server converts it to the column type. A Nothing iPrezzo throws at
        ''' Replace before the Try and reaches the caller. A value the server cannot convert ends in
        ''' the outer Catch.
        ''' </summary>
        Public Function updatePrezzo(ByVal ISBN As String, ByVal iPrezzo As String, ByRef Err As String) As Boolean
            Dim ids As String = "UPDATE Anlib0F SET Euro = @Prezzo WHERE CODISBN=@ISBN"
            Dim prezzoValue As String = iPrezzo.Replace(",", ".")
            Try
                Dim ConnectionString As String = VarConnectionString
                Dim conn As New SqlConnection()
                conn.ConnectionString = ConnectionString
                Try
                    If conn.State = ConnectionState.Closed Then conn.Open()
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf &
                          " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = ids
                cmd.Parameters.AddWithValue("@Prezzo", prezzoValue)
                cmd.Parameters.AddWithValue("@ISBN", If(ISBN, String.Empty))
                cmd.Connection = conn
                Try
                    cmd.ExecuteNonQuery()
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
        ''' Deletes rows with CDPAR above 1000 and rows whose CDPAR is NULL or equal to '' under
        ''' ISNULL. Rows with a CDPAR up to 1000 that fail the second test are kept.
        ''' </summary>
        Public Function CancellaTuttiNonPersonali(ByRef Err As String) As Boolean
            Dim ids As String = "DELETE FROM Anlib0F  " _
                                & " WHERE (CDPAR >1000  OR ISNULL(CDPAR,'')='')"

            Try
                Dim ConnectionString As String = VarConnectionString
                Dim conn As New SqlConnection()
                conn.ConnectionString = ConnectionString
                Try
                    If conn.State = ConnectionState.Closed Then conn.Open()
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf &
                          " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = ids
                cmd.Connection = conn
                Try
                    cmd.ExecuteNonQuery()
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
        ''' Has no As clause, so the return type is Object holding a Boolean. The delete removes a
        ''' row only when its ISBN occurs more than once in the table and its CDPAR is NULL or 0.
        ''' For example, an ISBN held by rows with CDPAR 5 and NULL loses only the NULL row, while
        ''' an ISBN held by two NULL rows loses both.
        ''' </summary>
        Public Function CancellaISBN_Doppioni(ByRef ERr As String)
            Dim ids As String = "DELETE FROM  Anlib0F  " _
                                & " WHERE codisbn IN " _
                                & "(" _
                                & "         SELECT codisbn  " _
                                & "         FROM Anlib0F  " _
                                & "        GROUP BY codisbn" _
                                & "         HAVING COUNT(*) >1)  and isnull(cdpar,0)=0"
            Try
                Dim ConnectionString As String = VarConnectionString
                Dim conn As New SqlConnection()
                conn.ConnectionString = ConnectionString
                Try
                    If conn.State = ConnectionState.Closed Then conn.Open()
                Catch ex As Exception
                    ERr = "Attenzione !!!" & vbCrLf &
                          " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = conn.CreateCommand
                cmd.CommandText = ids
                cmd.Connection = conn
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    If conn.State = ConnectionState.Open Then conn.Close()
                End Try
                Return True
            Catch ex As Exception
                ERr = ex.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Sends all rows of idT to ANLIB0F with SqlBulkCopy. No column mappings are set, so
        ''' columns are matched by position and idT's column order must follow the table's. A
        ''' failure during the copy reports only ex.Message, while failures elsewhere report
        ''' ex.ToString.
        ''' </summary>
        Public Function InsertMassivo(ByVal idT As System.Data.DataTable, ByRef Err As String) As Boolean
            Dim Conn As New SqlConnection
            Try
                Dim ConnectionString As String = VarConnectionString
                Conn.ConnectionString = ConnectionString
                Try
                    If Conn.State = ConnectionState.Closed Then Conn.Open()
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf &
                          " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                ' The SqlBulkCopy uses the already opened connection, which is why the open is
                ' checked first. The copy does not own the connection, so the connection is closed
                ' separately below.
                Dim myCopy As New SqlBulkCopy(Conn)

                myCopy.DestinationTableName = "ANLIB0F"

                Try
                    myCopy.WriteToServer(idT)
                Catch ex As Exception
                    ' Both objects are closed before returning, since the outer Catch closes only
                    ' the connection.
                    myCopy.Close()
                    If Conn.State Then Conn.Close()
                    Err = ex.Message
                    Return False
                End Try
                ' ConnectionState is tested as a number again: any state other than Closed (0)
                ' leads to Close.
                If Conn.State Then Conn.Close()
                myCopy.Close()
                Return True
            Catch ex As Exception
                If Conn.State Then Conn.Close()
                Err = ex.ToString
                Return False
            End Try

        End Function

    End Class
End Namespace
