' Reads and writes the ANEDI0F table by building SQL text from a Mapping.ANEDI0F filter or record.
' Read methods assemble a SELECT, optionally append the AND clauses built by CreateWhereCond, and
' pass the text to Dbbind.Popola, returning Nothing if that call throws. Write methods open their
' own SqlConnection from PublicVariabili.Connessione.VarConnectionString, run one statement or a
' bulk copy, and close the connection again. They return a Boolean, with any message in the ByRef
' error string. The FlagModificaManuale column ties the writers together: Inserisci stores 1,
' Modifica stores the record's value, and ModificaDISTRIB, Cancella_ByCodedNoModificato and
' Cancella_RecordArezzo act only on rows where it is 0.
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Query
Imports dbutility.PublicFunction
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.PublicVariabili

Namespace Query
''' <summary>
''' Holds no fields, so each call stands alone and no order of calls is required. Every write builds
''' and closes its own connection.
''' </summary>
Public Class ANEDI0F
    ''' <summary>
    ''' Puts the highest CODED below 100000 into iResult. Returns False only when Dbbind.Popola
    ''' throws. A Nothing table, an empty result or a NULL maximum makes the conversion fail, which
    ''' leaves iResult at 0 and still returns True.
    ''' </summary>
    Public Function GetMaxCODICE(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim ssql As String
        Dim dtMax As DataTable
        ' The strict < 100000 keeps this range apart from the CODED > 100000 range used by
        ' GetRecordEditoriAlternativi and Cancella_RecordArezzo. A code of exactly 100000 falls in
        ' neither range.
        ssql = "SELECT MAX(CODED) FROM ANEDI0F WHERE CODED <100000"
        dtMax = Nothing
        Try
            dtMax = Dbbind.Popola(ssql, Err)
        Catch ex As Exception
            Return False
        End Try
        Try
            ' MAX over no matching rows yields DBNull, which Convert.ToInt32 rejects. The catch
            ' below then turns that into 0.
            iResult = Convert.ToInt32(dtMax.Rows(0).Item(0))
        Catch ex As Exception
            iResult = 0
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Builds a string of " AND ..." clauses, one for each filter field that is set. The string
    ''' never contains WHERE, so every caller must already have a WHERE with a leading condition
    ''' (1=1, a join or a range). Every string field is trimmed, so none may be Nothing.
    ''' </summary>
    Private Function CreateWhereCond(ByVal iFilter As Mapping.ANEDI0F, ByVal IFlagLike As Boolean) As String
        Dim ris As String = String.Empty
        ' Numeric fields join the filter only when greater than 0, so 0 means "any value". They
        ' are always matched exactly, whatever IFlagLike says.
        ris += IIf(iFilter.CODED > 0, " AND (CODED=" & iFilter.CODED & ")", "")
        ris += IIf(iFilter.RAGGEDI > 0, " AND (RAGGEDI=" & iFilter.RAGGEDI & ")", "")
        ' String fields are compared case-insensitively against the trimmed column, with quotes
        ' doubled. For example, CAP " ab'c " with IFlagLike True gives: AND
        ' UPPER(LTRIM(RTRIM(CAP))) Like 'AB''C%', which is a prefix match. With IFlagLike False it
        ' gives ='AB''C'.
        ris += IIf(iFilter.CAP.Trim.Length > 0, IIf(IFlagLike = True, " AND  UPPER(LTRIM(RTRIM(CAP))) Like '" & iFilter.CAP.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(CAP))) ='" & iFilter.CAP.Trim.Replace("'", "''").ToUpper & "'"), "")
        ris += IIf(iFilter.CODCLI.Trim.Length > 0, IIf(IFlagLike = True, " AND  UPPER(LTRIM(RTRIM(CODCLI))) Like '" & iFilter.CODCLI.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(CODCLI))) ='" & iFilter.CODCLI.Trim.Replace("'", "''").ToUpper & "'"), "")
        ris += IIf(iFilter.COMUNE.Trim.Length > 0, IIf(IFlagLike = True, " AND  UPPER(LTRIM(RTRIM(COMUNE))) Like '" & iFilter.COMUNE.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(COMUNE))) ='" & iFilter.COMUNE.Trim.Replace("'", "''").ToUpper & "'"), "")
        ris += IIf(iFilter.EDITORE.Trim.Length > 0, IIf(IFlagLike = True, " AND  UPPER(LTRIM(RTRIM(EDITORE))) Like '" & iFilter.EDITORE.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(EDITORE))) ='" & iFilter.EDITORE.Trim.Replace("'", "''").ToUpper & "'"), "")
        ris += IIf(iFilter.EMAIL.Trim.Length > 0, IIf(IFlagLike = True, " AND  UPPER(LTRIM(RTRIM(EMAIL))) Like '" & iFilter.EMAIL.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(EMAIL))) ='" & iFilter.EMAIL.Trim.Replace("'", "''").ToUpper & "'"), "")
        ris += IIf(iFilter.INDI.Trim.Length > 0, IIf(IFlagLike = True, " AND  UPPER(LTRIM(RTRIM(INDI))) Like '" & iFilter.INDI.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(INDI))) ='" & iFilter.INDI.Trim.Replace("'", "''").ToUpper & "'"), "")
        ris += IIf(iFilter.INTERNET.Trim.Length > 0, IIf(IFlagLike = True, " AND  UPPER(LTRIM(RTRIM(INTERNET))) Like '" & iFilter.INTERNET.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(INTERNET))) ='" & iFilter.INTERNET.Trim.Replace("'", "''").ToUpper & "'"), "")
        Return ris
    End Function
    ''' <summary>
    ''' Returns one code's rows, or the whole table when CODED is 0 or negative, sorted by CODED.
    ''' Returns Nothing if Popola throws.
    ''' </summary>
    Public Function GetRecord(ByVal CODED As Integer, ByRef Err As String) As DataTable
        Dim sSQL As String
        Dim myDt As DataTable
        sSQL = "SELECT * FROM ANEDI0F "
        ' No WHERE is added for non-positive codes, so passing 0 reads every row.
        If CODED > 0 Then sSQL = sSQL & "WHERE CODED=" & CODED
        sSQL = sSQL & " ORDER BY CODED "
        Try
            myDt = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            myDt = Nothing
        End Try
        Return myDt
    End Function
    ''' <summary>
    ''' Lists each CODED value that occurs in more than one row, together with its row count.
    ''' Returns Nothing if Popola throws.
    ''' </summary>
    Public Function GetRecordCodEd_Duplicati(ByRef Err As String) As DataTable
        Dim sSQL As String
        Dim myDt As DataTable
        ' The count column is not named in the SQL, so read it by position (index 1) rather than
        ' by name.
        sSQL = "SELECT CodEd ,Count(*)FROM ANEDI0F  GROUP BY CODED  Having Count(*)>1 "
        Try
            myDt = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            myDt = Nothing
        End Try
        Return myDt
    End Function
    ''' <summary>
    ''' Filtered read ordered by EDITORE. An empty filter (all numbers 0, all strings blank) returns
    ''' every row.
    ''' </summary>
    Public Function GetRecord(ByVal iFilter As Mapping.ANEDI0F, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim sSQL As String
        Dim myDt As DataTable
        ' WHERE 1=1 gives the AND clauses from CreateWhereCond something to follow, even when it
        ' returns an empty string.
        sSQL = "SELECT * FROM ANEDI0F WHERE 1=1"
        sSQL += CreateWhereCond(iFilter, IFlagLike)
        sSQL = sSQL & " ORDER BY EDITORE "
        Try
            myDt = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            myDt = Nothing
        End Try
        Return myDt
    End Function
    ''' <summary>
    ''' Same filtering as GetRecord, with each row extended by the matching ANADIS0F CODICE and
    ''' DESCRI.
    ''' </summary>
    Public Function GetRecordjoinDistributore(ByVal iFilter As Mapping.ANEDI0F, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim sSQL As String
        Dim myDt As DataTable
        ' The left outer join keeps rows whose DISTRIB has no match in ANADIS0F; their CODICE and
        ' DESCRI come back as DBNull.
        sSQL = "  SELECT ANEDI0F.*,ANADIS0F.CODICE,ANADIS0F.DESCRI   FROM ANEDI0F  left outer join ANADIS0F ON  ANEDI0F.DISTRIB=ANADIS0F.CODICE  WHERE 1=1"
        sSQL += CreateWhereCond(iFilter, IFlagLike)
        sSQL = sSQL & " ORDER BY EDITORE "
        Try
            myDt = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            myDt = Nothing
        End Try
        Return myDt
    End Function
    ''' <summary>
    ''' Reads only codes above 100000 and always uses exact matching, because it passes IFlagLike as
    ''' False.
    ''' </summary>
    Public Function GetRecordEditoriAlternativi(ByVal iFilter As Mapping.ANEDI0F, ByRef Err As String) As DataTable
        Dim sSQL As String
        Dim myDt As DataTable
        sSQL = "SELECT * FROM ANEDI0F WHERE CODED>100000"
        sSQL += CreateWhereCond(iFilter, False)
        sSQL = sSQL & " ORDER BY EDITORE "
        Try
            myDt = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            myDt = Nothing
        End Try
        Return myDt
    End Function
    ''' <summary>
    ''' Returns only the ANEDI0F rows that have at least one ANADO0F row with the same CodEd,
    ''' filtered and ordered by EDITORE.
    ''' </summary>
    Public Function GetRecordConAdozioni(ByVal iFilter As Mapping.ANEDI0F, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim sSQL As String
        Dim myDt As DataTable
        ' The join repeats a row once for each matching ANADO0F row. DISTINCT collapses these
        ' repeats back to one row per ANEDI0F record.
        sSQL = "SELECT distinct ANEDI0F.* FROM ANEDI0F,ANADO0F WHERE ANADO0F.CodEd=ANEDI0F.CodEd"
        sSQL += CreateWhereCond(iFilter, IFlagLike)
        sSQL = sSQL & " ORDER BY EDITORE "
        Try
            myDt = Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            myDt = Nothing
        End Try
        Return myDt
    End Function

    ''' <summary>
    ''' Inserts one row from iRecord and always stores FlagModificaManuale as 1. Returns False with
    ''' a fixed message if the connection cannot open, or with the exception text if the insert
    ''' fails.
    ''' </summary>
    Public Function Inserisci(ByVal iRecord As Mapping.ANEDI0F, ByRef Err As String) As Boolean
        Dim sSQL As String
        sSQL = "INSERT INTO ANEDI0F " & _
        " (" & _
        "UTENTE " & _
        " , CODED " & _
        " , CODAGG " & _
        " , CODEDV " & _
        " , SIGLA " & _
        " , EDITORE " & _
        " , GESTITO " & _
        " , DISTRIB " & _
        " , AGENTE " & _
        " , CODEDALT " & _
        " , RAGGEDI " & _
        " , CODCLI " & _
        " , INDI " & _
        " , COMUNE " & _
        " , CAP " & _
        " , PRO " & _
        " , TEL " & _
        " , TEL2 " & _
        " , FAX " & _
        " , INTERNET " & _
        " , EMAIL " & _
        " , MEMO " & _
        " , ADOZ " & _
        " , NUMLIB " & _
        " , TOTSCE " & _
        " , TOTADO " & _
        " , GRUPPO "
        ' The four date columns are listed only when their Year is above 1, which leaves out unset
        ' DateTime values (year 1). The same four tests are repeated for the values further down,
        ' so the two lists must stay in the same order.
        sSQL += IIf(iRecord.CAT_ARR.Year > 1, ", CAT_ARR ", "")
        sSQL += IIf(iRecord.CAT_FIN.Year > 1, ", CAT_FIN ", "")
        sSQL += IIf(iRecord.LIS_ARR.Year > 1, ", LIS_ARR  ", "")
        sSQL += IIf(iRecord.LIS_FIN.Year > 1, ", LIS_FIN ", "")
        ' Columns from here on must line up, one by one, with the values appended in the last
        ' statement of the VALUES list.
        sSQL += " , NCAT_PRE " & " , NCAT_ARR " & " , SCONTO " & " , SCOFORN " & " , SCFR1 " & " , SCFR2 " & " , SCFR3 " & _
        " , SCFR4 " & _
        " , SCFR5 " & _
        " , SCFR6 " & _
        " , SCFR7 " & _
        " , SCCL1 " & _
        " , SCCL2 " & _
        " , SCCL3 " & _
        " , SCCL4 " & _
        " , SCCL5 " & _
        " , SCCL6 " & _
        " , SCCL7 " & _
        " , FlagModificaManuale " & _
        ") VALUES (" & _
        "'" & iRecord.UTENTE.Replace("'", "''") & "'," & _
        "" & iRecord.CODED.ToString & "," & iRecord.CODAGG.ToString & "," & iRecord.CODEDV.ToString & ",'" & iRecord.SIGLA.Replace("'", "''") & "','" & iRecord.EDITORE.Replace("'", "''") & "'," & _
         IIf(iRecord.GESTITO = True, "1", "0") & "," & iRecord.DISTRIB.ToString.Replace(",", ".") & "," & iRecord.AGENTE.ToString.Replace(",", ".") & "," & iRecord.CODEDALT.ToString & "," & iRecord.RAGGEDI.ToString & ",'" & iRecord.CODCLI.Replace("'", "''") & "'" & ",'" & iRecord.INDI.Replace("'", "''") & "'" & ",'" & iRecord.COMUNE.Replace("'", "''") & "'" & ",'" & iRecord.CAP.Replace("'", "''") & "'" & ",'" & iRecord.PRO.Replace("'", "''") & "'" & ",'" & iRecord.TEL.Replace("'", "''") & "'" & ",'" & iRecord.TEL2.Replace("'", "''") & "'" & ",'" & iRecord.FAX.Replace("'", "''") & "'" & ",'" & iRecord.INTERNET.Replace("'", "''") & "'" & ",'" & iRecord.EMAIL.Replace("'", "''") & "'" & ",'" & iRecord.MEMO.Replace("'", "''") & "'" & "," & iRecord.ADOZ.ToString & "," & iRecord.NUMLIB.ToString & "," & iRecord.TOTSCE.ToString & "," & iRecord.TOTADO.ToString & ",'" & iRecord.GRUPPO.Replace("'", "''") & "'"
        ' Dates are sent as day/month/year text. The server must therefore read day first, and the
        ' "/" in the format string becomes the current culture's date separator.
        sSQL += IIf(iRecord.CAT_ARR.Year > 1, ", '" & iRecord.CAT_ARR.ToString("dd/MM/yyyy") & "'", "")
        sSQL += IIf(iRecord.CAT_FIN.Year > 1, ", '" & iRecord.CAT_FIN.ToString("dd/MM/yyyy") & "'", "")
        sSQL += IIf(iRecord.LIS_ARR.Year > 1, ", '" & iRecord.LIS_ARR.ToString("dd/MM/yyyy") & "'", "")
        sSQL += IIf(iRecord.LIS_FIN.Year > 1, ", '" & iRecord.LIS_FIN.ToString("dd/MM/yyyy") & "'", "")
        ' Decimal values go through ToString in the current culture, so a comma decimal separator
        ' is swapped for a dot. For example, 12,5 becomes 12.5. The closing ",1)" is the constant
        ' FlagModificaManuale value.
        sSQL += "," & iRecord.NCAT_PRE.ToString & "," & iRecord.NCAT_ARR.ToString & "," & iRecord.SCONTO.ToString.Replace(",", ".") & "," & iRecord.SCOFORN.ToString.Replace(",", ".") & "," & _
            iRecord.SCFR1.ToString.Replace(",", ".") & "," & _
            iRecord.SCFR2.ToString.Replace(",", ".") & "," & _
            iRecord.SCFR3.ToString.Replace(",", ".") & "," & _
            iRecord.SCFR4.ToString.Replace(",", ".") & "," & _
            iRecord.SCFR5.ToString.Replace(",", ".") & "," & _
            iRecord.SCFR6.ToString.Replace(",", ".") & "," & _
            iRecord.SCFR7.ToString.Replace(",", ".") & "," & iRecord.SCCL1.ToString.Replace(",", ".") & "," & iRecord.SCCL2.ToString.Replace(",", ".") & "," & iRecord.SCCL3.ToString.Replace(",", ".") & "," & iRecord.SCCL4.ToString.Replace(",", ".") & "," & iRecord.SCCL5.ToString.Replace(",", ".") & "," & iRecord.SCCL6.ToString.Replace(",", ".") & "," & iRecord.SCCL7.ToString.Replace(",", ".") & ",1)"
        Try
            ' A fresh connection is built on each call, so nothing is shared with Dbbind or with
            ' other methods.
            Dim ConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim Conn As New Data.SqlClient.SqlConnection
            Conn.ConnectionString = ConnString
            Try
                ' Open failures are reported with a fixed connection-failure message rather than
                ' the exception text.
                If Conn.State = ConnectionState.Closed Then Conn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim Comm As SqlCommand = Conn.CreateCommand
            Comm.CommandText = sSQL
            Comm.Connection = Conn
            Try
                ' On failure the connection is closed first, and the exception is then rethrown to
                ' the outer catch, which puts ex.ToString into Err.
                Comm.ExecuteNonQuery()
            Catch
                If Conn.State <> ConnectionState.Closed Then Conn.Close()
                Throw
            End Try
            If Conn.State <> ConnectionState.Closed Then Conn.Close()
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Copies every row of idT into ANEDI0F in a single SqlBulkCopy call. Err receives ex.Message
    ''' on a copy failure, or ex.ToString on other failures.
    ''' </summary>
    Public Function InsertMassivo(ByVal idT As DataTable, ByRef Err As String) As Boolean
        Dim Conn As New Data.SqlClient.SqlConnection
        Try
            Dim ConnString As String = PublicVariabili.Connessione.VarConnectionString
            Conn.ConnectionString = ConnString
            Try
                If Conn.State = ConnectionState.Closed Then Conn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            ' No ColumnMappings are set, so SqlBulkCopy matches columns by position. The columns
            ' of idT must therefore follow the table's column order.
            Dim bulk As New SqlBulkCopy(Conn)
            bulk.DestinationTableName = "ANEDI0F"
            Try
                bulk.WriteToServer(idT)
            Catch ex As Exception
                ' The bulk copier and the connection are both closed before returning, so a failed
                ' copy leaves no open connection.
                bulk.Close()
                If Conn.State <> ConnectionState.Closed Then Conn.Close()
                Err = ex.Message
                Return False
            End Try
            If Conn.State <> ConnectionState.Closed Then Conn.Close()
            bulk.Close()
            Return True
        Catch ex As Exception
            If Conn.State <> ConnectionState.Closed Then Conn.Close()
            Err = ex.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Overwrites every listed column of the row identified by iRecord.CODED. CODED itself is only
    ''' the key and is never changed. Returns False without setting Err when the update fails, and
    ''' with the fixed message when the connection cannot open.
    ''' </summary>
    Public Function Modifica(ByVal iRecord As Mapping.ANEDI0F, ByRef Err As String) As Boolean
        Dim sSQL As String
        ' DATA is always set to today's date in day/month/year form, whatever iRecord holds.
        sSQL = "UPDATE ANEDI0F " & _
        " SET " & _
        " UTENTE = '" & iRecord.UTENTE.Replace("'", "''") & "'" & _
        ", CODAGG = " & iRecord.CODAGG.ToString & _
        ", CODEDV = " & iRecord.CODEDV.ToString & _
        ", DATA = '" & Now.ToString("dd/MM/yyyy") & "'" & _
         ", SIGLA = '" & iRecord.SIGLA.Replace("'", "''") & "'" & _
         ", EDITORE = '" & iRecord.EDITORE.Replace("'", "''") & "'" & _
            ", GESTITO = " & IIf(iRecord.GESTITO = True, "1", "0") & _
            ", DISTRIB = " & iRecord.DISTRIB.ToString.Replace(",", ".") & _
            ", AGENTE = " & iRecord.AGENTE.ToString.Replace(",", ".") & _
            ", CODEDALT = " & iRecord.CODEDALT.ToString & _
            ", RAGGEDI = " & iRecord.RAGGEDI.ToString & _
            ", CODCLI = '" & iRecord.CODCLI.Replace("'", "''") & "'" & _
            ", INDI = '" & iRecord.INDI.Replace("'", "''") & "'" & _
            ", COMUNE = '" & iRecord.COMUNE.Replace("'", "''") & "'" & _
            ", CAP = '" & iRecord.CAP.Replace("'", "''") & "'" & _
            ", PRO = '" & iRecord.PRO.Replace("'", "''") & "'" & _
            ", TEL = '" & iRecord.TEL.Replace("'", "''") & "'" & _
            ", TEL2 = '" & iRecord.TEL2.Replace("'", "''") & "'" & _
            ", FAX = '" & iRecord.FAX.Replace("'", "''") & "'" & _
            ", INTERNET = '" & iRecord.INTERNET.Replace("'", "''") & "'" & _
            ", EMAIL = '" & iRecord.EMAIL.Replace("'", "''") & "'" & _
            ", MEMO = '" & iRecord.MEMO.Replace("'", "''") & "'" & _
            ", ADOZ = " & iRecord.ADOZ.ToString & _
            ", NUMLIB = " & iRecord.NUMLIB.ToString & _
            ", TOTSCE = " & iRecord.TOTSCE.ToString & _
            ", TOTADO = " & iRecord.TOTADO.ToString & _
            ", GRUPPO = '" & iRecord.GRUPPO.Replace("'", "''") & "'"
        ' Dates whose Year is 1 are left out of the SET list, so the stored value stays unchanged
        ' rather than being cleared.
        sSQL += IIf(iRecord.CAT_ARR.Year > 1, ", CAT_ARR = '" & iRecord.CAT_ARR.ToString("dd/MM/yyyy") & "'", "")
        sSQL += IIf(iRecord.CAT_FIN.Year > 1, ", CAT_FIN = '" & iRecord.CAT_FIN.ToString("dd/MM/yyyy") & "'", "")
        sSQL += IIf(iRecord.LIS_ARR.Year > 1, ", LIS_ARR = '" & iRecord.LIS_ARR.ToString("dd/MM/yyyy") & "'", "")
        sSQL += IIf(iRecord.LIS_FIN.Year > 1, ", LIS_FIN = '" & iRecord.LIS_FIN.ToString("dd/MM/yyyy") & "'", "")
        ' Unlike Inserisci, the flag here comes from the record, so an update can set
        ' FlagModificaManuale back to 0.
        sSQL += "                      , NCAT_PRE = " & iRecord.NCAT_PRE.ToString & _
                            ", NCAT_ARR = " & iRecord.NCAT_ARR.ToString & _
                            ", SCONTO = " & iRecord.SCONTO.ToString.Replace(",", ".") & _
                            ", SCOFORN = " & iRecord.SCOFORN.ToString.Replace(",", ".") & _
                            ", SCFR1 = " & iRecord.SCFR1.ToString.Replace(",", ".") & _
                            ", SCFR2 = " & iRecord.SCFR2.ToString.Replace(",", ".") & _
                            ", SCFR3 = " & iRecord.SCFR3.ToString.Replace(",", ".") & _
                            ", SCFR4 = " & iRecord.SCFR4.ToString.Replace(",", ".") & _
                            ", SCFR5 = " & iRecord.SCFR5.ToString.Replace(",", ".") & _
                            ", SCFR6 = " & iRecord.SCFR6.ToString.Replace(",", ".") & _
                            ", SCFR7 = " & iRecord.SCFR7.ToString.Replace(",", ".") & _
                            ", SCCL1 = " & iRecord.SCCL1.ToString.Replace(",", ".") & _
                            ", SCCL2 = " & iRecord.SCCL2.ToString.Replace(",", ".") & _
                            ", SCCL3 = " & iRecord.SCCL3.ToString.Replace(",", ".") & _
                            ", SCCL4 = " & iRecord.SCCL4.ToString.Replace(",", ".") & _
                            ", SCCL5 = " & iRecord.SCCL5.ToString.Replace(",", ".") & _
                            ", SCCL6 = " & iRecord.SCCL6.ToString.Replace(",", ".") & _
                            ", SCCL7 = " & iRecord.SCCL7.ToString.Replace(",", ".") & _
            ", FlagModificaManuale =" & _
            IIf(iRecord.FlagModificaManuale = True, "1", "0") & " WHERE CODED=" & iRecord.CODED
        Try
            Dim ConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim Conn As New Data.SqlClient.SqlConnection
            Conn.ConnectionString = ConnString
            Try
                If Conn.State = ConnectionState.Closed Then Conn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim Comm As SqlCommand = Conn.CreateCommand
            Comm.CommandText = sSQL
            Comm.Connection = Conn
            Try
                Comm.ExecuteNonQuery()
            Catch
                If Conn.State <> ConnectionState.Closed Then Conn.Close()
                Throw
            End Try
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Return True
        Catch ex As Exception
            ' Err is not filled here, so callers see only False when execution fails.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sets DISTRIB for one code, but only on rows whose FlagModificaManuale is 0. Rows written by
    ''' Inserisci (flag 1) are never changed here.
    ''' </summary>
    Public Function ModificaDISTRIB(ByVal iCodiceEditore As Integer, ByVal iCodiceDistributore As Integer, ByRef eRR As String) As Boolean
        Dim sSQL As String
        ' Both numbers are concatenated straight into the SQL. If the code is absent or its row is
        ' flagged, zero rows change.
        sSQL = "UPDATE ANEDI0F " & _
        "   SET  DISTRIB=" & iCodiceDistributore & " WHERE Coded = " & iCodiceEditore & "   AND FlagModificaManuale=0"
        Try
            Dim ConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim Conn As New Data.SqlClient.SqlConnection
            Conn.ConnectionString = ConnString
            Try
                If Conn.State = ConnectionState.Closed Then Conn.Open()
            Catch ex As Exception
                eRR = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim Comm As SqlCommand = Conn.CreateCommand
            Comm.CommandText = sSQL
            Comm.Connection = Conn
            Try
                ' The affected-row count is ignored, so the method returns True even when no row
                ' matched.
                Comm.ExecuteNonQuery()
            Catch
                If Conn.State <> ConnectionState.Closed Then Conn.Close()
                Throw
            End Try
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Return True
        Catch ex As Exception
            eRR = ex.ToString
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Deletes the row with iRecord.CODED, or every row in the table when bDeleteAll is True.
    ''' </summary>
    Public Function Cancella(ByVal iRecord As Mapping.ANEDI0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
        Dim sSQL As String
        sSQL = "DELETE FROM ANEDI0F "
        ' When bDeleteAll is True, iRecord is never read, so it may be Nothing in that case.
        If bDeleteAll = False Then
            sSQL = sSQL & " where coded=" & iRecord.CODED
        End If
        Try
            Dim ConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim Conn As New Data.SqlClient.SqlConnection
            Conn.ConnectionString = ConnString
            Try
                If Conn.State = ConnectionState.Closed Then Conn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim Comm As SqlCommand = Conn.CreateCommand
            Comm.CommandText = sSQL
            Comm.Connection = Conn
            Try
                Comm.ExecuteNonQuery()
            Catch
                If Conn.State <> ConnectionState.Closed Then Conn.Close()
                Throw
            End Try
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes the given code only where FlagModificaManuale is 0. A matching flagged row stays,
    ''' and True is still returned.
    ''' </summary>
    Public Function Cancella_ByCodedNoModificato(ByVal iCoded As Integer, ByRef Err As String) As Boolean
        Dim sSQL As String
        sSQL = "DELETE  FROM ANEDI0F  WHERE CODED=" & iCoded & "   AND FlagModificaManuale=0"
        Try
            Dim ConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim Conn As New Data.SqlClient.SqlConnection
            Conn.ConnectionString = ConnString
            Try
                If Conn.State = ConnectionState.Closed Then Conn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim Comm As SqlCommand = Conn.CreateCommand
            Comm.CommandText = sSQL
            Comm.Connection = Conn
            Try
                Comm.ExecuteNonQuery()
            Catch
                If Conn.State <> ConnectionState.Closed Then Conn.Close()
                Throw
            End Try
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Return True
        Catch ex As Exception
            ' Execution failures return False without a message in Err.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Removes every row above 100000 whose FlagModificaManuale is 0. Flagged rows in that range
    ''' are kept.
    ''' </summary>
    Public Function Cancella_RecordArezzo(ByRef Err As String) As Boolean
        Dim sSQL As String
        ' Uses the same > 100000 boundary as GetRecordEditoriAlternativi, so rows that method
        ' reads are the ones this method can delete.
        sSQL = "DELETE  FROM ANEDI0F  WHERE CODED>100000   AND FlagModificaManuale=0"
        Try
            Dim ConnString As String = PublicVariabili.Connessione.VarConnectionString
            Dim Conn As New Data.SqlClient.SqlConnection
            Conn.ConnectionString = ConnString
            Try
                If Conn.State = ConnectionState.Closed Then Conn.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim Comm As SqlCommand = Conn.CreateCommand
            Comm.CommandText = sSQL
            Comm.Connection = Conn
            Try
                Comm.ExecuteNonQuery()
            Catch
                If Conn.State <> ConnectionState.Closed Then Conn.Close()
                Throw
            End Try
            If Conn.State = ConnectionState.Open Then Conn.Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
End Namespace
