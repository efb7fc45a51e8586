' Reads, bulk-loads, inserts, updates and deletes rows of the SQL Server table ANAZI00F, using a
' Mapping.ANAZI00F record both as the row data and as the filter. Reads build a SELECT string and
' hand it to Dbbind.Popola. Writes open their own SqlConnection from
' PublicVariabili.Connessione.VarConnectionString and close it before returning. Inserisci and
' Modifica bind every column through AggiungiParametri. Modifica and Cancella pick rows only
' through CreateWhereCond, which yields a filter only when NUM_DOC is above zero. Failures come
' back as False or Nothing, and only some paths write a message into the ByRef Err argument.
Imports System.Data.SqlClient
Imports dbutility.PublicVariabili

Namespace Query

    Public Class ANAZI00F

        ''' <summary>
        ''' Returns " AND (NUM_DOC=n)" when the filter's NUM_DOC is above zero, and an empty string
        ''' otherwise. Callers place it after "(NUM_DOC=NUM_DOC)" so the leading AND always has a
        ''' condition to join. Example: NUM_DOC = 42 gives " AND (NUM_DOC=42)", while 0 or -5 gives
        ''' "". Modifica and Cancella read "" as "no filter" and refuse to run. The number goes into
        ''' the SQL as literal text, not as a parameter.
        ''' </summary>
        Private Function CreateWhereCond(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANAZI00F) As String

            Dim Query$ = String.Empty

            ' IIf evaluates both of its arms before choosing, so the filter text is always built,
            ' but it is appended only when NUM_DOC is positive.
            Query += IIf(iFilter.NUM_DOC > 0, " AND " & "(NUM_DOC=" + CStr(iFilter.NUM_DOC) + ")", "")

            Return Query

        End Function


        ''' <summary>
        ''' Adds one named parameter per column of ANAZI00F. The same set serves both the INSERT in
        ''' Inserisci and the UPDATE in Modifica, so a new column must be added here and in both
        ''' statement texts. A placeholder with no matching parameter makes ExecuteNonQuery throw.
        ''' </summary>
        Private Sub AggiungiParametri(ByVal cmd As SqlCommand, ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANAZI00F)

            With cmd.Parameters
                .AddWithValue("@PLIBRO", iRecord.PLIBRO)
                .AddWithValue("@PPROF", iRecord.PPROF)
                .AddWithValue("@CODRED", iRecord.CODRED)
                .AddWithValue("@PEDIT", iRecord.PEDIT)
                .AddWithValue("@PSCUO", iRecord.PSCUO)
                .AddWithValue("@PADOZ", iRecord.PADOZ)
                .AddWithValue("@PMAT", iRecord.PMAT)
                .AddWithValue("@PDIST", iRecord.PDIST)
                .AddWithValue("@PISTITU", iRecord.PISTITU)
                .AddWithValue("@PSPEC", iRecord.PSPEC)
                .AddWithValue("@PGRU", iRecord.PGRU)
                .AddWithValue("@PBUONI", iRecord.PBUONI)
                .AddWithValue("@PCLIENTI", iRecord.PCLIENTI)
                .AddWithValue("@PSCBUO", iRecord.PSCBUO)
                .AddWithValue("@PMOMA", iRecord.PMOMA)
                .AddWithValue("@PMATINS", iRecord.PMATINS)
                .AddWithValue("@PINC", iRecord.PINC)
                .AddWithValue("@PMAGA", iRecord.PMAGA)
                .AddWithValue("@SMaga", iRecord.SMaga)
                .AddWithValue("@PENTI", iRecord.PENTI)
                .AddWithValue("@PCLIPRE", iRecord.PCLIPRE)
                .AddWithValue("@PPROPRE", iRecord.PPROPRE)
                .AddWithValue("@NUM_DOC", iRecord.NUM_DOC)
                ' SqlClient treats a parameter whose value is Nothing as not supplied, and the
                ' statement then fails. Coalescing with If(x, "") keeps the command runnable, so a
                ' missing text value is stored as an empty string, not as NULL.
                .AddWithValue("@ANNO", If(iRecord.ANNO, ""))
                .AddWithValue("@UTENTE", If(iRecord.UTENTE, ""))
                .AddWithValue("@PATH", If(iRecord.PATH, ""))
                .AddWithValue("@PSWSCAR", If(iRecord.PSWSCAR, ""))
                .AddWithValue("@NDOCSCA", If(iRecord.NDOCSCA, ""))
                .AddWithValue("@NCOPIE", If(iRecord.NCOPIE, ""))
                .AddWithValue("@QTAVEND", If(iRecord.QTAVEND, ""))
                .AddWithValue("@CARRIC", If(iRecord.CARRIC, ""))
                .AddWithValue("@ADOPROV", If(iRecord.ADOPROV, ""))
                .AddWithValue("@P", If(iRecord.P, ""))
                .AddWithValue("@CODCLI", If(iRecord.CODCLI, ""))
                .AddWithValue("@CITTADO", If(iRecord.CITTADO, ""))
                .AddWithValue("@GGORDINI", If(iRecord.GGORDINI, ""))
                .AddWithValue("@DESORDINI", If(iRecord.DESORDINI, ""))
                .AddWithValue("@CODCRED", iRecord.CODCRED)
                .AddWithValue("@PCOLLA", iRecord.PCOLLA)
                .AddWithValue("@COMPILAT", If(iRecord.COMPILAT, ""))
                .AddWithValue("@PRESTAMP", If(iRecord.PRESTAMP, ""))
                .AddWithValue("@PBOLL", iRecord.PBOLL)
                .AddWithValue("@PFTSOSP", iRecord.PFTSOSP)
                .AddWithValue("@STAMPARAGS", If(iRecord.STAMPARAGS, ""))
                .AddWithValue("@COPIEFAT", iRecord.COPIEFAT)
                ' The parameter is named after the column SPESEXFATT, which both statements use,
                ' while its value comes from the property spelled SPESEXFAT.
                .AddWithValue("@SPESEXFATT", iRecord.SPESEXFAT)
                .AddWithValue("@NCF", iRecord.NCF)
                .AddWithValue("@NCC", iRecord.NCC)
                .AddWithValue("@BOLSOS", iRecord.BOLSOS)
                .AddWithValue("@FATT", iRecord.FATT)
                .AddWithValue("@A1", If(iRecord.A1, ""))
                .AddWithValue("@A2", If(iRecord.A2, ""))
                .AddWithValue("@PIVA", If(iRecord.PIVA, ""))
                .AddWithValue("@ANN", If(iRecord.ANN, ""))
                .AddWithValue("@CODAZI", If(iRecord.CODAZI, ""))
                .AddWithValue("@RAGSOC", If(iRecord.RAGSOC, ""))
                .AddWithValue("@SESSO", If(iRecord.SESSO, ""))
                .AddWithValue("@NOME", If(iRecord.NOME, ""))
                .AddWithValue("@INDAN", If(iRecord.INDAN, ""))
                .AddWithValue("@LOCAN", If(iRecord.LOCAN, ""))
                .AddWithValue("@CAPAN", iRecord.CAPAN)
                .AddWithValue("@PROAN", If(iRecord.PROAN, ""))
                .AddWithValue("@INDFI", If(iRecord.INDFI, ""))
                .AddWithValue("@LOCFI", If(iRecord.LOCFI, ""))
                .AddWithValue("@CAPFI", iRecord.CAPFI)
                .AddWithValue("@PROFI", If(iRecord.PROFI, ""))
                ' Dates go to the server as text in yyyyMMdd form, whatever the current culture.
                ' The time of day is dropped.
                .AddWithValue("@DATANAS", iRecord.DATANAS.ToString("yyyyMMdd"))
                .AddWithValue("@LUOGONAS", If(iRecord.LUOGONAS, ""))
                .AddWithValue("@PROVNAS", If(iRecord.PROVNAS, ""))
                .AddWithValue("@CODFIS", If(iRecord.CODFIS, ""))
                .AddWithValue("@PARTIVA", If(iRecord.PARTIVA, ""))
                .AddWithValue("@NATGIU", If(iRecord.NATGIU, ""))
                .AddWithValue("@ATTIVESERC", If(iRecord.ATTIVESERC, ""))
                .AddWithValue("@TIPCO", If(iRecord.TIPCO, ""))
                .AddWithValue("@CATAZI", If(iRecord.CATAZI, ""))
                .AddWithValue("@NPRMC", iRecord.NPRMC)
                .AddWithValue("@PAGLG", iRecord.PAGLG)
                .AddWithValue("@RIGALG", iRecord.RIGALG)
                .AddWithValue("@DATALG", iRecord.DATALG.ToString("yyyyMMdd"))
                .AddWithValue("@PROGLG", iRecord.PROGLG)
                .AddWithValue("@NMOV", iRecord.NMOV)
                .AddWithValue("@NCODCLIFO", iRecord.NCODCLIFO)
                .AddWithValue("@IE", If(iRecord.IE, ""))
                .AddWithValue("@RAPCOGN", If(iRecord.RAPCOGN, ""))
                .AddWithValue("@RAPNOM", If(iRecord.RAPNOM, ""))
                .AddWithValue("@RAPDATANAS", iRecord.RAPDATANAS.ToString("yyyyMMdd"))
                .AddWithValue("@RAPLUOGONA", If(iRecord.RAPLUOGONA, ""))
                .AddWithValue("@RAPCODFIS", If(iRecord.RAPCODFIS, ""))
                .AddWithValue("@RAPINDAN", If(iRecord.RAPINDAN, ""))
                .AddWithValue("@RAPCAPAN", iRecord.RAPCAPAN)
                .AddWithValue("@RAPLOCAN", If(iRecord.RAPLOCAN, ""))
                .AddWithValue("@RAPPROVAN", If(iRecord.RAPPROVAN, ""))
                .AddWithValue("@ANNOSCO", If(iRecord.ANNOSCO, ""))
                .AddWithValue("@ADOLET", If(iRecord.ADOLET, ""))
                .AddWithValue("@ADOSTA", If(iRecord.ADOSTA, ""))
                .AddWithValue("@SEZ1", iRecord.SEZ1)
                .AddWithValue("@SEZTOT", iRecord.SEZTOT)
                .AddWithValue("@DESSAGGI", If(iRecord.DESSAGGI, ""))
                .AddWithValue("@INTERNET", If(iRecord.INTERNET, ""))
                .AddWithValue("@EMAIL", If(iRecord.EMAIL, ""))
                .AddWithValue("@IMPEXE", If(iRecord.IMPEXE, ""))
                .AddWithValue("@IMPDAT", If(iRecord.IMPDAT, ""))
                .AddWithValue("@EXPORDAT", If(iRecord.EXPORDAT, ""))
                .AddWithValue("@EXPORTXT", If(iRecord.EXPORTXT, ""))
                .AddWithValue("@Adegua", iRecord.Adegua)
                .AddWithValue("@Adegua2008", iRecord.Adegua2008)
                .AddWithValue("@ProgOrdPBM", iRecord.ProgOrdPBM)
            End With

        End Sub


        ''' <summary>
        ''' Without a positive NUM_DOC this returns the whole table. Example: 15 builds "SELECT *
        ''' FROM ANAZI00F WHERE NUM_DOC=15 ORDER BY NUM_DOC ". Example: 0 builds "SELECT * FROM
        ''' ANAZI00F  ORDER BY NUM_DOC ".
        ''' </summary>
        Public Function GetRecord(ByVal NUM_DOC As Double, ByRef Err As String) As DataTable

            Dim Query As String = "SELECT * FROM ANAZI00F "
            If NUM_DOC > 0 Then
                Query += "WHERE NUM_DOC=" & CStr(NUM_DOC)
            End If

            Query += " ORDER BY NUM_DOC "

            ' Any exception thrown out of Popola is swallowed and the caller gets Nothing. Err is
            ' not written here, so it holds only what Popola put there.
            Try
                Return Dbbind.Popola(Query, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function


        ''' <summary>
        ''' "(NUM_DOC=NUM_DOC)" is true for every row whose NUM_DOC is not NULL. Under SQL
        ''' comparison rules, rows with a NULL NUM_DOC fail it and never appear. With a filter
        ''' NUM_DOC of zero or less, nothing is appended, and every such row comes back ordered by
        ''' NUM_DOC.
        ''' </summary>
        Public Function GetRecord(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANAZI00F, ByRef Err As String) As DataTable

            Dim Query As String = "SELECT * FROM ANAZI00F WHERE (NUM_DOC=NUM_DOC)"
            Query += CreateWhereCond(iFilter)
            Query += " ORDER BY NUM_DOC "

            Try
                Return Dbbind.Popola(Query, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function
        ''' <summary>
        ''' Copies every row of the given DataTable into ANAZI00F with SqlBulkCopy on a dedicated
        ''' connection. No ColumnMappings are set, so columns are matched by position, and the
        ''' DataTable's column order must follow the table's. Returns True only when WriteToServer
        ''' completes without throwing.
        ''' </summary>
        Public Function InsertMassivo(ByVal dtANAZI00F As DataTable, ByRef Err As String) As Boolean



            ' Declared outside the Try so that the outer Catch can still see and close the
            ' connection.
            Dim oConnection As New SqlConnection

            Try

                Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString

                oConnection.ConnectionString = strConnectionString

                Try
                    If oConnection.State = ConnectionState.Closed Then
                        oConnection.Open()
                    End If

                Catch ex As Exception
                    ' The exception from Open is dropped. The caller receives only this fixed
                    ' message, which says the server cannot be reached.
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                ' A SqlBulkCopy built on an existing SqlConnection needs that connection to be
                ' open already, which is why it is created only after the Open step succeeds.
                Dim oBulkCopy As New SqlBulkCopy(oConnection)

                oBulkCopy.DestinationTableName = "ANAZI00F"

                Try
                    oBulkCopy.WriteToServer(dtANAZI00F)
                Catch exBulk As Exception
                    ' Only the exception's Message is passed on here. The outer Catch, by
                    ' contrast, reports ex.ToString, which includes the stack trace.
                    Err = exBulk.Message
                    oBulkCopy.Close()
                    oConnection.Close()
                    Return False
                End Try
                If oConnection.State <> ConnectionState.Closed Then
                    oConnection.Close()
                End If

                Return True

            Catch ex As Exception
                ' Reached for failures outside the open and copy steps. The connection may or may
                ' not be open at this point, so its state is checked before closing.
                If oConnection.State <> ConnectionState.Closed Then
                    oConnection.Close()
                End If
                Err = ex.ToString
                Return False
            End Try

        End Function


        ''' <summary>
        ''' Inserts one row built from iRecord with a parameterised INSERT. The column list and the
        ''' VALUES placeholders must stay in the same order, and each placeholder needs a parameter
        ''' from AggiungiParametri. Returns True once ExecuteNonQuery returns without throwing; the
        ''' affected-row count is not checked.
        ''' </summary>
        Public Function Inserisci(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANAZI00F, ByRef Err As String) As Boolean

            Dim Query As String = "INSERT INTO ANAZI00F " & " (PLIBRO , PPROF , CODRED , PEDIT , PSCUO , PADOZ , PMAT , PDIST , PISTITU , PSPEC , PGRU , PBUONI , PCLIENTI , PSCBUO , PMOMA , PMATINS , PINC , PMAGA , SMaga , PENTI , PCLIPRE , PPROPRE , NUM_DOC , ANNO , UTENTE , PATH , PSWSCAR , NDOCSCA , NCOPIE , QTAVEND , CARRIC , ADOPROV , P , CODCLI , CITTADO , GGORDINI , DESORDINI , CODCRED , PCOLLA , COMPILAT , PRESTAMP , PBOLL , PFTSOSP , STAMPARAGS , COPIEFAT , SPESEXFATT , NCF , NCC , BOLSOS , FATT , A1 , A2 , PIVA , ANN , CODAZI , RAGSOC , SESSO , NOME , INDAN , LOCAN , CAPAN , PROAN , INDFI , LOCFI , CAPFI , PROFI , DATANAS , LUOGONAS , PROVNAS , CODFIS , PARTIVA , NATGIU , ATTIVESERC , TIPCO , CATAZI , NPRMC , PAGLG , RIGALG , DATALG , PROGLG , NMOV , NCODCLIFO , IE , RAPCOGN , RAPNOM , RAPDATANAS , RAPLUOGONA , RAPCODFIS , RAPINDAN , RAPCAPAN , RAPLOCAN , RAPPROVAN , ANNOSCO , ADOLET , ADOSTA , SEZ1 , SEZTOT , DESSAGGI , INTERNET , EMAIL , IMPEXE , IMPDAT , EXPORDAT , EXPORTXT , Adegua , Adegua2008 , ProgOrdPBM)" _
                                         & " VALUES (@PLIBRO, @PPROF, @CODRED, @PEDIT, @PSCUO, @PADOZ, @PMAT, @PDIST, @PISTITU, @PSPEC, @PGRU, @PBUONI, @PCLIENTI, @PSCBUO, @PMOMA, @PMATINS, @PINC, @PMAGA, @SMaga, @PENTI, @PCLIPRE, @PPROPRE, @NUM_DOC, @ANNO, @UTENTE, @PATH, @PSWSCAR, @NDOCSCA, @NCOPIE, @QTAVEND, @CARRIC, @ADOPROV, @P, @CODCLI, @CITTADO, @GGORDINI, @DESORDINI, @CODCRED, @PCOLLA, @COMPILAT, @PRESTAMP, @PBOLL, @PFTSOSP, @STAMPARAGS, @COPIEFAT, @SPESEXFATT, @NCF, @NCC, @BOLSOS, @FATT, @A1, @A2, @PIVA, @ANN, @CODAZI, @RAGSOC, @SESSO, @NOME, @INDAN, @LOCAN, @CAPAN, @PROAN, @INDFI, @LOCFI, @CAPFI, @PROFI, @DATANAS, @LUOGONAS, @PROVNAS, @CODFIS, @PARTIVA, @NATGIU, @ATTIVESERC, @TIPCO, @CATAZI, @NPRMC, @PAGLG, @RIGALG, @DATALG, @PROGLG, @NMOV, @NCODCLIFO, @IE, @RAPCOGN, @RAPNOM, @RAPDATANAS, @RAPLUOGONA, @RAPCODFIS, @RAPINDAN, @RAPCAPAN, @RAPLOCAN, @RAPPROVAN, @ANNOSCO, @ADOLET, @ADOSTA, @SEZ1, @SEZTOT, @DESSAGGI, @INTERNET, @EMAIL, @IMPEXE, @IMPDAT, @EXPORDAT, @EXPORTXT, @Adegua, @Adegua2008, @ProgOrdPBM)"

            Try

                Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
                Dim oCn As New SqlConnection

                oCn.ConnectionString = strConnectionString

                Try
                    If oCn.State = ConnectionState.Closed Then
                        oCn.Open()
                    End If

                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = oCn.CreateCommand

                cmd.CommandText = Query
                ' CreateCommand already ties cmd to oCn, so this assignment sets the same
                ' connection again.
                cmd.Connection = oCn
                AggiungiParametri(cmd, iRecord)

                ' The Finally closes the connection whether or not the insert throws. An exception
                ' then goes on to the outer Catch, which writes the full ex.ToString into Err.
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    oCn.Close()
                End Try

                If oCn.State <> ConnectionState.Closed Then oCn.Close()
                Return True

            Catch ex As Exception
                Err = ex.ToString
                Return False
            End Try

        End Function


        ''' <summary>
        ''' Overwrites every column of the rows whose NUM_DOC equals iRecord.NUM_DOC with the values
        ''' in iRecord. NUM_DOC appears in the SET list too, but the same record value also selects
        ''' the rows, so the key is written back unchanged and a row cannot be renumbered this way.
        ''' </summary>
        Public Function Modifica(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANAZI00F, ByRef Err As String) As Boolean

            Dim Query As String = "UPDATE ANAZI00F " & "SET " _
            + " PLIBRO  = @PLIBRO, " _
            + " PPROF  = @PPROF, " _
            + " CODRED  = @CODRED, " _
            + " PEDIT  = @PEDIT, " _
            + " PSCUO  = @PSCUO, " _
            + " PADOZ  = @PADOZ, " _
            + " PMAT  = @PMAT, " _
            + " PDIST  = @PDIST, " _
            + " PISTITU  = @PISTITU, " _
            + " PSPEC  = @PSPEC, " _
            + " PGRU  = @PGRU, " _
            + " PBUONI  = @PBUONI, " _
            + " PCLIENTI  = @PCLIENTI, " _
            + " PSCBUO  = @PSCBUO, " _
            + " PMOMA  = @PMOMA, " _
            + " PMATINS  = @PMATINS, " _
            + " PINC  = @PINC, " _
            + " PMAGA  = @PMAGA, " _
            + " SMaga  = @SMaga, " _
            + " PENTI  = @PENTI, " _
            + " PCLIPRE  = @PCLIPRE, " _
            + " PPROPRE  = @PPROPRE, " _
            + " NUM_DOC  = @NUM_DOC, " _
            + " ANNO  = @ANNO, " _
            + " UTENTE  = @UTENTE, " _
            + " PATH  = @PATH, " _
            + " PSWSCAR  = @PSWSCAR, " _
            + " NDOCSCA  = @NDOCSCA, " _
            + " NCOPIE  = @NCOPIE, " _
            + " QTAVEND  = @QTAVEND, " _
            + " CARRIC  = @CARRIC, " _
            + " ADOPROV  = @ADOPROV, " _
            + " P  = @P, " _
            + " CODCLI  = @CODCLI, " _
            + " CITTADO  = @CITTADO, " _
            + " GGORDINI  = @GGORDINI, " _
            + " DESORDINI  = @DESORDINI, " _
            + " CODCRED  = @CODCRED, " _
            + " PCOLLA  = @PCOLLA, " _
            + " COMPILAT  = @COMPILAT, " _
            + " PRESTAMP  = @PRESTAMP, " _
            + " PBOLL  = @PBOLL, " _
            + " PFTSOSP  = @PFTSOSP, " _
            + " STAMPARAGS  = @STAMPARAGS, " _
            + " COPIEFAT  = @COPIEFAT, " _
            + " SPESEXFATT  = @SPESEXFATT, " _
            + " NCF  = @NCF, " _
            + " NCC  = @NCC, " _
            + " BOLSOS  = @BOLSOS, " _
            + " FATT  = @FATT, " _
            + " A1  = @A1, " _
            + " A2  = @A2, " _
            + " PIVA  = @PIVA, " _
            + " ANN  = @ANN, " _
            + " CODAZI  = @CODAZI, " _
            + " RAGSOC  = @RAGSOC, " _
            + " SESSO  = @SESSO, " _
            + " NOME  = @NOME, " _
            + " INDAN  = @INDAN, " _
            + " LOCAN  = @LOCAN, " _
            + " CAPAN  = @CAPAN, " _
            + " PROAN  = @PROAN, " _
            + " INDFI  = @INDFI, " _
            + " LOCFI  = @LOCFI, " _
            + " CAPFI  = @CAPFI, " _
            + " PROFI  = @PROFI, " _
            + " DATANAS  = @DATANAS, " _
            + " LUOGONAS  = @LUOGONAS, " _
            + " PROVNAS  = @PROVNAS, " _
            + " CODFIS  = @CODFIS, " _
            + " PARTIVA  = @PARTIVA, " _
            + " NATGIU  = @NATGIU, " _
            + " ATTIVESERC  = @ATTIVESERC, " _
            + " TIPCO  = @TIPCO, " _
            + " CATAZI  = @CATAZI, " _
            + " NPRMC  = @NPRMC, " _
            + " PAGLG  = @PAGLG, " _
            + " RIGALG  = @RIGALG, " _
            + " DATALG  = @DATALG, " _
            + " PROGLG  = @PROGLG, " _
            + " NMOV  = @NMOV, " _
            + " NCODCLIFO  = @NCODCLIFO, " _
            + " IE  = @IE, " _
            + " RAPCOGN  = @RAPCOGN, " _
            + " RAPNOM  = @RAPNOM, " _
            + " RAPDATANAS  = @RAPDATANAS, " _
            + " RAPLUOGONA  = @RAPLUOGONA, " _
            + " RAPCODFIS  = @RAPCODFIS, " _
            + " RAPINDAN  = @RAPINDAN, " _
            + " RAPCAPAN  = @RAPCAPAN, " _
            + " RAPLOCAN  = @RAPLOCAN, " _
            + " RAPPROVAN  = @RAPPROVAN, " _
            + " ANNOSCO  = @ANNOSCO, " _
            + " ADOLET  = @ADOLET, " _
            + " ADOSTA  = @ADOSTA, " _
            + " SEZ1  = @SEZ1, " _
            + " SEZTOT  = @SEZTOT, " _
            + " DESSAGGI  = @DESSAGGI, " _
            + " INTERNET  = @INTERNET, " _
            + " EMAIL  = @EMAIL, " _
            + " IMPEXE  = @IMPEXE, " _
            + " IMPDAT  = @IMPDAT, " _
            + " EXPORDAT  = @EXPORDAT, " _
            + " EXPORTXT  = @EXPORTXT, " _
            + " Adegua  = @Adegua, " _
            + " Adegua2008  = @Adegua2008, " _
            + " ProgOrdPBM  = @ProgOrdPBM"

            ' Example: NUM_DOC = 42 appends " WHERE ((NUM_DOC = NUM_DOC)  AND (NUM_DOC=42)) "
            ' after the SET list. The key is matched as literal text from CreateWhereCond, while
            ' the @NUM_DOC parameter feeds only the SET clause.
            Dim sWhere As String = CreateWhereCond(iRecord)
            If Not String.IsNullOrEmpty(sWhere) Then
                Query += " WHERE ((NUM_DOC = NUM_DOC) "
                Query += sWhere
                Query += ") "
            Else
                ' A NUM_DOC of zero or less stops here, before any connection is made. This keeps
                ' the UPDATE from running without a WHERE clause and rewriting every row. Err is
                ' left as it was.
                Return False
            End If

            Try

                Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
                Dim oCn As New SqlConnection

                oCn.ConnectionString = strConnectionString

                Try
                    If oCn.State = ConnectionState.Closed Then
                        oCn.Open()
                    End If

                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim cmd As SqlCommand = oCn.CreateCommand

                cmd.CommandText = Query
                cmd.Connection = oCn
                AggiungiParametri(cmd, iRecord)

                ' The connection is closed in the Finally even when the UPDATE throws. The
                ' exception then falls through to the outer Catch.
                Try
                    cmd.ExecuteNonQuery()
                Finally
                    oCn.Close()
                End Try

                If oCn.State = ConnectionState.Open Then
                    oCn.Close()
                End If

                Return True

            Catch ex As Exception
                ' Unlike Inserisci, this Catch does not write Err. A failed update shows up only
                ' as False, and Err keeps whatever it held before.
                Return False
            End Try

        End Function


        ''' <summary>
        ''' With bDeleteAll True, iRecord is not read, and the statement has no WHERE clause, so
        ''' every row of ANAZI00F is removed. With bDeleteAll False, a positive NUM_DOC is needed;
        ''' otherwise it returns False without touching the database.
        ''' </summary>
        Public Function Cancella(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANAZI00F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean

            Dim Query As String = "DELETE FROM ANAZI00F "

            If Not bDeleteAll Then
                Dim sWhere As String = CreateWhereCond(iRecord)
                If Not String.IsNullOrEmpty(sWhere) Then
                    ' Example: NUM_DOC = 42 gives "DELETE FROM ANAZI00F WHERE ((NUM_DOC = NUM_DOC)
                    ' AND (NUM_DOC=42)) ".
                    Query += "WHERE ((NUM_DOC = NUM_DOC) "
                    Query += sWhere
                    Query += ") "
                Else
                    Return False
                End If
            End If

            Try

                Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
                Dim oCn As New SqlConnection

                oCn.ConnectionString = strConnectionString

                Try
                    If oCn.State = ConnectionState.Closed Then
                        oCn.Open()
                    End If

                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                ' No parameters are added, because the only variable part of the DELETE is the
                ' literal NUM_DOC already placed in the text.
                Dim cmd As SqlCommand = oCn.CreateCommand

                cmd.CommandText = Query
                cmd.Connection = oCn

                Try
                    cmd.ExecuteNonQuery()
                Finally
                    oCn.Close()
                End Try

                If oCn.State = ConnectionState.Open Then
                    oCn.Close()
                End If

                Return True

            Catch ex As Exception
                ' As in Modifica, Err is not written on failure. The caller gets only False.
                Return False
            End Try

        End Function


    End Class

End Namespace
