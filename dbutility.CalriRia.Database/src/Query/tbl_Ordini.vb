Imports dbutility.CalriRia.Database.Mapping

Namespace Query
    ''' <summary>
    ''' Reads and changes rows of Tbl_Ordini, partly joined with Anlib0F, ANEDI0F, ANADIS0F, ANMAT0F
    ''' and Tbl_Prenotazioni. It does this by building SQL text from filter objects and from arrays
    ''' of state or distributor codes. Read methods pass the text to Dbbind.Popola and return
    ''' Nothing when an exception escapes; the two counting methods return 0 instead. Write methods
    ''' open their own SqlConnection from PublicVariabili.Connessione.VarConnectionString, run one
    ''' command or bulk copy, close it, and report failure as False with a message in the ByRef
    ''' error string. The class holds no fields, so its methods can be called in any order.
    ''' </summary>
    Public Class tbl_Ordini
        ''' <summary>
        ''' Counts orders for one ISBN and one client, in a set of states, whose DATAINS lies from
        ''' iData up to but not including iData plus one day. iStato is a comma-separated list of
        ''' integers normalised by ListaInteri. Any exception, including a malformed iStato, makes
        ''' the method return 0, so 0 can mean either no rows or a failure.
        ''' </summary>
        Public Function GetRecordCountISBNInData(ByVal isbn As String, ByVal iData As DateTime, ByVal iStato As String, ByVal iCodiceCliente As Integer, ByRef Err As String) As Integer
            Dim Risultati As Integer
            Try
                ' Apostrophes in isbn are doubled so the value stays inside its quotes, e.g. 12'3
                ' becomes '12''3'. With iStato "5, 10" the state test reads Fkstato in (5,10). The
                ' two DATAINS bounds come straight from DateTime concatenation, so their text
                ' follows VB's default DateTime-to-String conversion for the current culture, not
                ' the yyyyMMdd form that CreateWhereCond writes.
                Dim sqlQuery As String = "SELECT Count(*)  FROM  Tbl_Ordini  " & _
                " WHERE ISBN='" & Replace(isbn, "'", "''") & "'   AND Fkstato in (" & ListaInteri(iStato) & ")    AND CodiceCliente =" & iCodiceCliente & _
                           "   AND DATAINS>='" & iData & "'   AND DATAINS<'" & iData.AddDays(1) & "'"
                Dim iDT As DataTable
                iDT = Dbbind.Popola(sqlQuery, Err)
                ' Count(*) arrives as the first cell of the first row. ToString followed by
                ' implicit conversion to Integer turns the text "3" into 3. If the table is
                ' Nothing or has no rows, the indexing throws and the Catch below sets 0.
                Risultati = iDT.Rows.Item(0).Item(0).ToString
            Catch ex As Exception
                Risultati = 0
            End Try
            Return Risultati
        End Function

        ''' <summary>
        ''' Normalises a comma-separated list of integers for an SQL IN list. Blank entries are
        ''' skipped and each remaining entry is parsed and rewritten in invariant form, so " 10,
        ''' -3,,7 " becomes "10,-3,7". Nothing or an all-blank input returns an empty string, and
        ''' duplicates are kept. An entry that is not an integer, or that overflows Int32, throws
        ''' FormatException or OverflowException to the caller.
        ''' </summary>
        Private Function ListaInteri(ByVal iValori As String) As String
            Dim Parti As New System.Collections.Generic.List(Of String)
            For Each sValore As String In If(iValori, String.Empty).Split(","c)
                If sValore.Trim.Length = 0 Then Continue For
                ' NumberStyles.AllowLeadingSign alone does not permit surrounding white space,
                ' which is why the entry is trimmed first. Re-formatting the parsed number drops
                ' leading zeros and a plus sign, e.g. "+007" becomes "7".
                Parti.Add(Integer.Parse(sValore.Trim, Globalization.NumberStyles.AllowLeadingSign, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture))
            Next
            Return String.Join(",", Parti)
        End Function

        ''' <summary>
        ''' Builds the filter tail shared by GetRecord and the GetRecordJoinLibri methods. Every set
        ''' field on iFilter adds one fragment beginning with " AND ", so callers must already have
        ''' a WHERE clause, such as 1=1 or join conditions, to attach it to. Numeric fields count as
        ''' set when above 0, strings when non-blank, and dates when their year is above 2000; an
        ''' empty filter returns an empty string. Every string field must be non-Nothing, because
        ''' its test calls Trim or Length on it.
        ''' </summary>
        Private Function CreateWhereCond(ByVal iFilter As Mapping.TBL_ORDINI, ByVal IflagLike As Boolean) As String
            Dim Condizione As String = String.Empty
            Condizione += IIf(iFilter.ID > 0, " AND id=" & iFilter.ID, "")
            Condizione += IIf(iFilter.NumeroOrdine > 0, " AND NumeroOrdine=" & iFilter.NumeroOrdine, "")
            Condizione += IIf(iFilter.CodiceCliente > 0, " AND CodiceCliente=" & iFilter.CodiceCliente, "")
            ' Text filters compare the upper-cased, trimmed column with the upper-cased value.
            ' With IflagLike the value becomes a prefix pattern, so "d'ar" yields Like 'D''AR%'
            ' and matches any name starting with D'AR; otherwise the comparison is an exact
            ' equality.
            Condizione += IIf(iFilter.DenominazioneCLiente.Trim.Length > 0, IIf(IflagLike, " AND (LTRIM(RTRIM(UPPER(DenominazioneCLiente))) Like '" & iFilter.DenominazioneCLiente.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(DenominazioneCLiente)))='" & iFilter.DenominazioneCLiente.Replace("'", "''").ToUpper & "')"), "")
            Condizione += IIf(iFilter.Isbn.Trim.Length > 0, IIf(IflagLike, " AND (LTRIM(RTRIM(UPPER(isbn))) Like '" & iFilter.Isbn.Replace("'", "''").ToUpper & "%')", " AND (LTRIM(RTRIM(UPPER(isbn)))='" & iFilter.Isbn.Replace("'", "''").ToUpper & "')"), "")
            Condizione += IIf(iFilter.FkAnalib > 0, " AND FkAnalib=" & iFilter.FkAnalib, "")
            Condizione += IIf(iFilter.FkMAt > 0, " AND FkMAt=" & iFilter.FkMAt, "")
            ' CodEd is qualified with Tbl_Ordini because the join callers also read Anlib0F and
            ' ANEDI0F, which each carry a CODED column of their own; an unqualified name there
            ' would be ambiguous.
            Condizione += IIf(iFilter.CODED > 0, " AND Tbl_Ordini.CodEd=" & iFilter.CODED, "")
            Condizione += IIf(iFilter.CodDistr.Length > 0, " AND Tbl_Ordini.CodDistr='" & iFilter.CodDistr.Trim.Replace("'", "''") & "'", "")
            Condizione += IIf(iFilter.QtaOrd > 0, " AND QtaOrd=" & iFilter.QtaOrd, "")
            Condizione += IIf(iFilter.QtaRic > 0, " AND QtaRic=" & iFilter.QtaRic, "")
            Condizione += IIf(iFilter.FkPrenotazine > 0, " AND FkPrenotazione=" & iFilter.FkPrenotazine, "")
            Condizione += IIf(iFilter.ANNO > 0, " AND ANNO=" & iFilter.ANNO, "")
            ' Each date filter spans the whole day of the given value. A DATAINS at 14:30 on some
            ' day D writes DataIns >= D as yyyyMMdd and DATAINS < D+1 as yyyyMMdd, so every time
            ' on D matches. Years of 2000 or earlier, including the default DateTime with year 1,
            ' count as no filter.
            Condizione += IIf(iFilter.DATAINS.Year > 2000, " AND DataIns>='" & iFilter.DATAINS.ToString("yyyyMMdd") & "' AND DATAINS <'" & iFilter.DATAINS.AddDays(1).ToString("yyyyMMdd") & "'", "")
            Condizione += IIf(iFilter.DATAMOD.Year > 2000, " AND DataMod>='" & iFilter.DATAMOD.ToString("yyyyMMdd") & "' AND DataMod <'" & iFilter.DATAMOD.AddDays(1).ToString("yyyyMMdd") & "'", "")
            Condizione += IIf(iFilter.DATAORD.Year > 2000, " AND DATAORD>='" & iFilter.DATAORD.ToString("yyyyMMdd") & "' AND DATAORD <'" & iFilter.DATAORD.AddDays(1).ToString("yyyyMMdd") & "'", "")
            Condizione += IIf(iFilter.DATARIC.Year > 2000, " AND DATARIC>='" & iFilter.DATARIC.ToString("yyyyMMdd") & "' AND DATARIC <'" & iFilter.DATARIC.AddDays(1).ToString("yyyyMMdd") & "'", "")
            ' FK_STATO, like the numeric fields above, filters only when above 0, so state 0
            ' cannot be selected through this method. GetRecordBYFiltri uses >= 0 and can select
            ' it.
            Condizione += IIf(iFilter.FK_STATO > 0, " AND FKStato=" & iFilter.FK_STATO, "")
            Condizione += IIf(iFilter.STATO.Trim.Length > 0, " AND LTRIM(RTRIM(STATO))='" & iFilter.STATO.Trim.Replace("'", "''") & "'", "")
            Condizione += IIf(iFilter.FkAnalib > 0, " AND FkAnalib=" & iFilter.FkAnalib, "")
            Condizione += IIf(iFilter.FkMAt > 0, " AND FkMAt=" & iFilter.FkMAt, "")
            Return Condizione
        End Function

        ''' <summary>
        ''' Returns the stored columns of Tbl_Ordini for rows matching CreateWhereCond, sorted by
        ''' client and then order date; iFlagLike switches the name and ISBN filters to prefix
        ''' matching. Returns Nothing when the Popola call throws. Exceptions raised while building
        ''' the filter, such as a Nothing string field, reach the caller, because that step runs
        ''' before the Try.
        ''' </summary>
        Public Function GetRecord(ByVal iFilter As Mapping.TBL_ORDINI, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            ' isnull turns a NULL FkMat into -1 so readers of the column always get an integer;
            ' GetRecordBYFiltri selects FkMat without this mapping. WHERE 1=1 gives the AND
            ' fragments something to follow even when the filter is empty.
            Dim sqlQuery As String = "SELECT Id,NumeroOrdine,CodiceCliente, DenominazioneCLiente,isbn, FkAnalib ,isnull(FkMat,-1) FkMat, " & _
                                          "CodEd ,       CodDistr , QtaOrd , QtaRic ," & _
                                          " FKPrenotazione,DataIns,DataMod,        Anno,DataOrd,DataRic,FKStato," & _
                                          "isStampato,Stato,IdUser FROM  Tbl_Ordini " & _
                                      " WHERE 1=1"
            sqlQuery &= CreateWhereCond(iFilter, iFlagLike)
            sqlQuery &= " ORDER BY CodiceCliente,DataOrd "
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function

        ''' <summary>
        ''' Works like GetRecord, but is always restricted to QtaOrd&gt;0 and applies its own filter
        ''' rules. CodiceCliente and FK_STATO filter whenever they are 0 or more, so a caller
        ''' wanting all clients or all states must set them negative. DATAORD selects one day, and
        ''' iArrayNotInStato, when given, removes rows in those states. No ORDER BY is added.
        ''' </summary>
        Public Function GetRecordBYFiltri(ByVal iOrdini As Mapping.TBL_ORDINI, ByRef Err As String, ByVal iFlagLike As Boolean, Optional ByVal iArrayNotInStato() As Integer = Nothing) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = "SELECT Id,NumeroOrdine,CodiceCliente, DenominazioneCLiente,isbn, FkAnalib ,FkMat, " & _
                                          "CodEd ,       CodDistr , QtaOrd , QtaRic ," & _
                                          " FKPrenotazione,DataIns,DataMod,        Anno,DataOrd,DataRic,FKStato," & _
                                          "isStampato,Stato,IdUser FROM  Tbl_Ordini " & _
                                      " Where QtaOrd>0"


            sqlQuery &= IIf(iOrdini.ID > 0, " And id=" & iOrdini.ID, "")
            ' For example, CodiceCliente -1 adds nothing, while 0 adds " And CodiceCliente=0" and
            ' so returns only client 0.
            sqlQuery &= IIf(iOrdini.CodiceCliente >= 0, " And CodiceCliente=" & iOrdini.CodiceCliente, "")
            sqlQuery &= IIf(iOrdini.FkAnalib > 0, " And FkANALIB=" & iOrdini.FkAnalib, "")
            sqlQuery &= IIf(iOrdini.FkMAt > 0, " And FkMat=" & iOrdini.FkMAt, "")
            sqlQuery &= IIf(iOrdini.FK_STATO >= 0, " And FKStato=" & iOrdini.FK_STATO, "")
            sqlQuery &= IIf(iOrdini.CodDistr.Trim.Length > 0, " And CodDistr='" & iOrdini.CodDistr.Trim.Replace("'", "''") & "'", "")
            sqlQuery &= IIf(iOrdini.DenominazioneCLiente.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(DenominazioneCLiente))) like '" & iOrdini.DenominazioneCLiente.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(DenominazioneCLiente))) = '" & iOrdini.DenominazioneCLiente.ToUpper.Replace("'", "''") & "'"), "")
            sqlQuery &= IIf(iOrdini.Isbn.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Isbn))) like '" & iOrdini.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Isbn))) = '" & iOrdini.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")
            ' The day filter applies only for years after 2000. DATAORD passes through its string
            ' form and back to Date before formatting, and the two bounds run from the start of
            ' that day to the start of the next.
            If iOrdini.DATAORD.Year > 2000 Then
                sqlQuery &= " AND DATAORD>='" & CType(iOrdini.DATAORD.ToString, Date).ToString("yyyyMMdd") & "' AND DATAORD <'" & CType(iOrdini.DATAORD.AddDays(1).ToString, Date).ToString("yyyyMMdd") & "'"
            End If
            ' The excluded states are joined into a comma list: {100,500} yields " AND not FKStato
            ' in (100,500)", while a single {500} yields " AND not FKStato=500". Nothing or an
            ' empty array adds no exclusion.
            If iArrayNotInStato IsNot Nothing AndAlso iArrayNotInStato.Length > 0 Then
                Dim sNotInStato As String = ""
                For i As Integer = 0 To iArrayNotInStato.Length - 1
                    sNotInStato &= iArrayNotInStato(i) & ","
                Next
                ' With a non-empty array this test is always true, since every element contributes
                ' its digits and a comma; the Substring removes only the final comma.
                If sNotInStato.Trim.Length > 0 Then
                    sNotInStato = sNotInStato.Substring(0, sNotInStato.Length - 1)
                End If
                Select Case iArrayNotInStato.Length
                    Case 1
                        sqlQuery = sqlQuery & " AND not FKStato=" & sNotInStato
                    Case Else
                        sqlQuery = sqlQuery & " AND not FKStato in (" & sNotInStato & ")"
                End Select

            End If

            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function
        ''' <summary>
        ''' Returns order rows enriched with book data: Anlib0F supplies author, title and the unit
        ''' price Euro, ANEDI0F the publisher, and ANADIS0F the distributor name. QtaDaOrd is
        ''' computed per row as QtaOrd - QtaRic, so ordered 5 and received 2 gives 3. A constant
        ''' column isModificato with value 0 is added. Rows are filtered by CreateWhereCond and
        ''' sorted by client and then order date, and Nothing is returned when the Popola call
        ''' throws.
        ''' </summary>
        Public Function GetRecordJoinLibri(ByVal iFilter As Mapping.TBL_ORDINI, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            ' Only ANMAT0F is outer-joined; the other tables are listed with commas and linked
            ' through WHERE conditions. As a result, an order whose FKANALIB has no Anlib0F row,
            ' or whose book has no publisher or distributor row, is left out of the result.
            Dim sqlQuery As String = "SELECT Tbl_Ordini.Id,Tbl_Ordini.NumeroOrdine,      isbn,Anlib0F.Autore," & _
            "Anlib0F.Titolo Titolo,ANEDI0F.Editore Editore,ANADIS0F.DESCRI Distributore,Tbl_Ordini.FKPrenotazione,       CodiceCliente, DenominazioneCLiente, Tbl_Ordini.FkAnalib " & _
            ",Tbl_Ordini.FkMat, Tbl_Ordini.CodEd ,       Tbl_Ordini.CodDistr ,Anlib0F.Euro Euro, QtaOrd , QtaRic , QtaOrd - QtaRic QtaDaOrd, " & _
            "Tbl_Ordini.FKPrenotazione,Tbl_Ordini.DataIns,Tbl_Ordini.DataMod,        Anno,DataOrd,DataRic,FKStato,isStampato,Stato,IdUser,0 isModificato  FROM Anlib0F" & _
            "  left outer join  ANMAT0F on Anlib0F.CODMAT=ANMAT0F.COD  ,       Tbl_Ordini,ANEDI0F,ANADIS0F " & _
            "        Where Anlib0F.CDPAR=Tbl_Ordini.FKANALIB     AND ANEDI0F.DISTRIB=ANADIS0F.Codice     AND Anlib0F.CODED=ANEDI0F.CODED"

            ' Each CreateWhereCond fragment begins with AND, so the fragments chain directly after
            ' the join conditions.
            sqlQuery &= CreateWhereCond(iFilter, iFlagLike)
            sqlQuery &= " ORDER BY CodiceCliente,DataOrd "
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function
        ''' <summary>
        ''' Sums quantities per book rather than per order. Rows sharing ISBN, author, title,
        ''' publisher, distributor, price, NOVITA (returned as Anno) and FKPrenotazione collapse
        ''' into one row. For two such orders with QtaOrd 3 and 2 and QtaRic 1 and 0, the result
        ''' shows QtaOrd 5, QtaRic 1 and QtaDaOrd 4. iArrayStati and iArrayCodiciDistributori narrow
        ''' the rows before grouping; Nothing or empty arrays leave them unfiltered.
        ''' </summary>
        Public Function GetRecordJoinLibri_GroupBy(ByVal iFilter As Mapping.TBL_ORDINI, ByVal iArrayStati() As Integer, ByVal iArrayCodiciDistributori() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = "SELECT Distinct isbn,Anlib0F.Autore, Anlib0F.Titolo Titolo," & _
            "        ANEDI0F.Editore Editore,ANEDI0F.Distrib,Anlib0F.Euro Euro," & _
            "        sum(QtaOrd) QtaOrd , sum(QtaRic) QtaRic  ," & _
            "        sum(QtaOrd) - sum(QtaRic) QtaDaOrd,Anlib0F.NOVITA Anno,Tbl_Ordini.FKPrenotazione " & _
            " From  Tbl_Ordini,Anlib0F,ANEDI0F      Where  Anlib0F.CDPAR=Tbl_Ordini.FKANALIB" & _
            "    AND Anlib0F.CODED=ANEDI0F.CODED "

            sqlQuery &= CreateWhereCond(iFilter, iFlagLike)
            ' States are comma-joined: one state gives " AND  Fkstato=100", several give " AND
            ' Fkstato in (0,50,100)". The distributor codes below follow the same pattern, tested
            ' against ANEDI0F.DISTRIB rather than the order's own CodDistr column.
            Dim sStati As String = ""
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                End If
                Select Case iArrayStati.Length
                    Case 1
                        sqlQuery = sqlQuery & " AND  Fkstato=" & sStati
                    Case Else
                        sqlQuery = sqlQuery & " AND  Fkstato in (" & sStati & ")"
                End Select
            End If
            Dim sDistr As String = ""
            If iArrayCodiciDistributori IsNot Nothing AndAlso iArrayCodiciDistributori.Length > 0 Then
                For i As Integer = 0 To iArrayCodiciDistributori.Length - 1
                    sDistr &= iArrayCodiciDistributori(i) & ","
                Next
                If sDistr.Trim.Length > 0 Then
                    sDistr = sDistr.Substring(0, sDistr.Length - 1)
                End If
                Select Case iArrayCodiciDistributori.Length
                    Case 1
                        sqlQuery = sqlQuery & " AND  ANEDI0F.DISTRIB=" & sDistr
                    Case Else
                        sqlQuery = sqlQuery & " AND  ANEDI0F.DISTRIB in (" & sDistr & ")"
                End Select
            End If

            ' GROUP BY must list every non-aggregated column of the SELECT above. Adding a plain
            ' column to the select list therefore needs the same column here, or the query fails.
            sqlQuery &= " Group by  isbn,Anlib0F.Autore, Anlib0F.Titolo ,ANEDI0F.Editore,ANEDI0F.Distrib," & _
                        "            Anlib0F.Euro, Anlib0F.NOVITA,Tbl_Ordini.FKPrenotazione "
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function
        ''' <summary>
        ''' Performs the same aggregation as GetRecordJoinLibri_GroupBy, but without FKPrenotazione
        ''' in the columns or the grouping. Orders for the same book that differ only in
        ''' FKPrenotazione therefore merge, so orders of 2 and 3 come back as a single row with
        ''' QtaOrd 5.
        ''' </summary>
        Public Function GetRecordJoinLibri_GroupBy_PerStampaTuttiiRighi(ByVal iFilter As Mapping.TBL_ORDINI, ByVal iArrayStati() As Integer, ByVal iArrayCodiciDistributori() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = "SELECT Distinct isbn,Anlib0F.Autore, Anlib0F.Titolo Titolo," & _
            "        ANEDI0F.Editore Editore,ANEDI0F.Distrib,Anlib0F.Euro Euro," & _
            "        sum(QtaOrd) QtaOrd , sum(QtaRic) QtaRic  ," & _
            "        sum(QtaOrd) - sum(QtaRic) QtaDaOrd,Anlib0F.NOVITA Anno " & _
            " From  Tbl_Ordini,Anlib0F,ANEDI0F      Where  Anlib0F.CDPAR=Tbl_Ordini.FKANALIB" & _
            "    AND Anlib0F.CODED=ANEDI0F.CODED "

            sqlQuery &= CreateWhereCond(iFilter, iFlagLike)
            Dim sStati As String = ""
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                End If
                Select Case iArrayStati.Length
                    Case 1
                        sqlQuery = sqlQuery & " AND  Fkstato=" & sStati
                    Case Else
                        sqlQuery = sqlQuery & " AND  Fkstato in (" & sStati & ")"
                End Select
            End If
            Dim sDistr As String = ""
            If iArrayCodiciDistributori IsNot Nothing AndAlso iArrayCodiciDistributori.Length > 0 Then
                For i As Integer = 0 To iArrayCodiciDistributori.Length - 1
                    sDistr &= iArrayCodiciDistributori(i) & ","
                Next
                If sDistr.Trim.Length > 0 Then
                    sDistr = sDistr.Substring(0, sDistr.Length - 1)
                End If
                Select Case iArrayCodiciDistributori.Length
                    Case 1
                        sqlQuery = sqlQuery & " AND  ANEDI0F.DISTRIB=" & sDistr
                    Case Else
                        sqlQuery = sqlQuery & " AND  ANEDI0F.DISTRIB in (" & sDistr & ")"
                End Select
            End If

            sqlQuery &= " Group by  isbn,Anlib0F.Autore, Anlib0F.Titolo ,ANEDI0F.Editore,ANEDI0F.Distrib," & _
                        "            Anlib0F.Euro,  Anlib0F.NOVITA "
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function

        ''' <summary>
        ''' Also returns ANEDI0F.CODED and adds the condition Tbl_Ordini.CodEd=ANEDI0F.CODED. An
        ''' order is therefore counted only when its own publisher code equals that of the book's
        ''' publisher row, and totals are split per publisher code as well as per book. Like the
        ''' variant above, it does not group by FKPrenotazione.
        ''' </summary>
        Public Function GetRecordJoinLibriDettaglio_GroupBy(ByVal iFilter As Mapping.TBL_ORDINI, ByVal iArrayStati() As Integer, ByVal iArrayCodiciDistributori() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = "SELECT Distinct isbn,Anlib0F.Autore, Anlib0F.Titolo Titolo,ANEDI0F.CODED," & _
            "        ANEDI0F.Editore Editore,ANEDI0F.Distrib,Anlib0F.Euro Euro," & _
            "        sum(QtaOrd) QtaOrd , sum(QtaRic) QtaRic  ," & _
            "        sum(QtaOrd) - sum(QtaRic) QtaDaOrd,Anlib0F.NOVITA Anno " & _
            " From  Tbl_Ordini,Anlib0F,ANEDI0F      Where  Anlib0F.CDPAR=Tbl_Ordini.FKANALIB" & _
            "    AND  Anlib0F.CODED=ANEDI0F.CODED " & _
            "    AND  Tbl_Ordini.CodEd=ANEDI0F.CODED "

            sqlQuery &= CreateWhereCond(iFilter, iFlagLike)
            Dim sStati As String = ""
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                End If
                Select Case iArrayStati.Length
                    Case 1
                        sqlQuery = sqlQuery & " AND  Fkstato=" & sStati
                    Case Else
                        sqlQuery = sqlQuery & " AND  Fkstato in (" & sStati & ")"
                End Select
            End If
            Dim sDistr As String = ""
            If iArrayCodiciDistributori IsNot Nothing AndAlso iArrayCodiciDistributori.Length > 0 Then
                For i As Integer = 0 To iArrayCodiciDistributori.Length - 1
                    sDistr &= iArrayCodiciDistributori(i) & ","
                Next
                If sDistr.Trim.Length > 0 Then
                    sDistr = sDistr.Substring(0, sDistr.Length - 1)
                End If
                Select Case iArrayCodiciDistributori.Length
                    Case 1
                        sqlQuery = sqlQuery & " AND  ANEDI0F.DISTRIB=" & sDistr
                    Case Else
                        sqlQuery = sqlQuery & " AND  ANEDI0F.DISTRIB in (" & sDistr & ")"
                End Select
            End If

            sqlQuery &= " Group by  isbn,Anlib0F.Autore, Anlib0F.Titolo ,ANEDI0F.CODED,ANEDI0F.Editore,ANEDI0F.Distrib," & _
                        "            Anlib0F.Euro,  Anlib0F.NOVITA"
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function
        ''' <summary>
        ''' Lists every order row for one exact ISBN, with the argument trimmed and its apostrophes
        ''' doubled, optionally limited to one state when iFkStato is above 0. iCondizioneCliente
        ''' picks a client range: "&lt;&lt;" keeps negative client codes, "&gt;&gt;" keeps positive
        ''' ones, and "NULL" or any other text adds no client filter. The argument must not be
        ''' Nothing, since it is trimmed before the comparison.
        ''' </summary>
        Public Function GetDetailCountOrdini(ByVal iiSbn As String, ByVal iFkStato As Integer, ByVal iCondizioneCliente As String, ByRef Err As String) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = " SELECT Id,NumeroOrdine,CodiceCliente, DenominazioneCLiente,isbn, FkAnalib ,FkMat, " & _
                                          "CodEd ,        CodDistr , QtaOrd , QtaRic ," & _
                                          " FKPrenotazione,DataIns,DataMod, " & _
                                          "        Anno,DataOrd,DataRic,FKStato,isStampato,Stato,IdUser " & _
                                      " FROM  Tbl_Ordini " & _
                                      " Where ISBN='" & iiSbn.Trim.Replace("'", "''") & "'"

            sqlQuery += IIf(iFkStato > 0, " AND Tbl_Ordini.Fkstato= " & iFkStato, "")

            ' Trim and ToUpper make the choice case-insensitive, so " null " falls into the "NULL"
            ' case, whose empty body adds nothing.
            Select Case iCondizioneCliente.Trim.ToUpper
                Case "NULL"

                Case "<<"
                    sqlQuery &= " AND CodiceCliente<0"
                Case ">>"
                    sqlQuery &= " AND CodiceCliente>0"

            End Select

            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function
        ''' <summary>
        ''' Returns the total ordered quantity for one ISBN, with the same state and client options
        ''' as GetDetailCountOrdini plus "9999", which keeps only client 9999. Here "&gt;&gt;" also
        ''' leaves out client 9999, so "&gt;&gt;" and "9999" split the positive codes between them.
        ''' </summary>
        Public Function GetCountOrdini(ByVal iiSbn As String, ByVal iFkStato As Integer, ByVal iCondizioneCliente As String, ByRef Err As String) As Integer
            Dim Risultati As Integer
            Dim sqlQuery As String = "   SELECT  SUM(QTAORD) "
            sqlQuery &= "    From Tbl_Ordini" & _
            "    Where ISBN='" & iiSbn.Trim.Replace("'", "''") & "'"


            sqlQuery += IIf(iFkStato > 0, " AND Tbl_Ordini.Fkstato= " & iFkStato, "")

            Select Case iCondizioneCliente.Trim.ToUpper
                Case "NULL"

                Case "<<"
                    sqlQuery &= " AND CodiceCliente<0"
                Case ">>"
                    sqlQuery &= " AND CodiceCliente>0 and not codicecliente=9999 "
                Case "9999"
                    sqlQuery &= " AND CodiceCliente=9999"
            End Select

            Try
                ' When no row matches, SUM returns NULL and converting DBNull to Integer throws,
                ' so the Catch returns 0. A failed query also ends as 0, so 0 does not distinguish
                ' an empty quantity from an error.
                Risultati = Dbbind.Popola(sqlQuery, Err).Rows(0)(0)
            Catch ex As Exception
                Risultati = 0
            End Try
            Return Risultati
        End Function

        ''' <summary>
        ''' Lists each order date once per evasion flag, formatted by SQL Server style 105 as
        ''' dd-mm-yyyy text. statoEvaso is 'SI' when FkStato is exactly 500 and 'NO' otherwise, so a
        ''' date holding both kinds of order appears twice. Rows are sorted newest first by year,
        ''' month and day taken from that text.
        ''' </summary>
        Public Function GetElencoDateOrdine(ByRef Err As String, ByVal IflagincludiOrdineEvaso As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = "SELECT CONVERT(VARCHAR(10), DAtaOrd, 105) DataOrdine, " & _
                                        "  CASE " & _
                                        "     WHEN FkStato =500 Then 'SI' " & _
                                        "    ELSE 'NO' " & _
                                        " END statoEvaso " & _
                                       " From TBl_Ordini "
            ' With the flag off, every state of 500 or more is removed before grouping, so only
            ' 'NO' rows remain. With it on, states above 500 are kept but still labelled 'NO',
            ' because the CASE tests equality with 500.
            If Not IflagincludiOrdineEvaso Then sqlQuery &= " WHERE FkStato<500 "
            sqlQuery &= " Group By CONVERT(VARCHAR(10), DAtaOrd, 105), " & _
                      " case " & _
                        "  WHEN FkStato =500 Then 'SI' " & _
                      "    ELSE 'NO' " & _
                      " END " & _
                      " Order By year(CONVERT(VARCHAR(10),DAtaOrd, 105)) desc, " & _
                      "           month(CONVERT(VARCHAR(10),DAtaOrd, 105)) desc, " & _
                      "           day(CONVERT(VARCHAR(10), DAtaOrd, 105)) desc"
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function


        ''' <summary>
        ''' Reads bookings from Tbl_Prenotazioni rather than orders, joined to the book, publisher
        ''' and distributor tables, and returns QtaDaOrdinare initialised to the booked Quantita.
        ''' Id, book, material and distributor filter only when above 0, while client and state
        ''' filter whenever they are 0 or more, so -1 leaves them open. Rows are sorted by client
        ''' code, and Nothing is returned when the Popola call throws.
        ''' </summary>
        Public Function GetRecordBYFiltriJoinDaPrenotazioni(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByVal iArrayStati() As Integer, ByVal ICodiceDistributore As Integer, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = " Select  id, Tbl_Prenotazioni.CodCli,Denominazione, isbn,FkANALIB,FkMat, " & _
            "        Anlib0F.Titolo Titolo,Anlib0F.Autore,ANEDI0F.CODED, ANEDI0F.Editore Editore," & _
            "          ANEDI0F.DISTRIB CodDistr, ANADIS0F.DESCRI Distributore,Materia,Quantita,         Quantita QtaDaOrdinare,PzzoUnitario,Tbl_Prenotazioni.Sconto " & _
            " sconto,         Totale ,DataPrenotazione,FkStato,Stato " & _
            "   From Tbl_Prenotazioni,Anlib0F,ANEDI0F,ANADIS0F" & _
            "      Where Anlib0F.CDPAR=Tbl_Prenotazioni.FKANALIB     AND ANEDI0F.DISTRIB=ANADIS0F.Codice     AND Anlib0F.CODED=ANEDI0F.CODED"
            sqlQuery &= IIf(ICodiceDistributore > 0, " And ANADIS0F.Codice=" & ICodiceDistributore, "")
            sqlQuery &= IIf(iPrenotazioni.id > 0, " And id=" & iPrenotazioni.id, "")
            sqlQuery &= IIf(iPrenotazioni.CodCli >= 0, " And Tbl_Prenotazioni.CodCli=" & iPrenotazioni.CodCli, "")
            sqlQuery &= IIf(iPrenotazioni.FkANALIB > 0, " And FkANALIB=" & iPrenotazioni.FkANALIB, "")
            sqlQuery &= IIf(iPrenotazioni.FkMat > 0, " And FkMat=" & iPrenotazioni.FkMat, "")
            sqlQuery &= IIf(iPrenotazioni.FkStato >= 0, " And FkStato=" & iPrenotazioni.FkStato, "")
            ' The booking-date bounds are written as dd/MM/yyyy text, unlike the yyyyMMdd text
            ' used for Tbl_Ordini dates. Formatting drops the time, so the range covers one day
            ' from the start of that date.
            sqlQuery &= IIf(iPrenotazioni.DataPrenotazione > "01/01/1900", " AND DataPrenotazione >='" & iPrenotazioni.DataPrenotazione.ToString("dd/MM/yyyy") & "' AND DataPrenotazione <'" & iPrenotazioni.DataPrenotazione.AddDays(1).ToString("dd/MM/yyyy") & "'", "")
            sqlQuery &= IIf(iPrenotazioni.Denominazione.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Denominazione))) like '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Denominazione))) = '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sqlQuery &= IIf(iPrenotazioni.Isbn.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Isbn))) like '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Isbn))) = '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sqlQuery &= IIf(iPrenotazioni.Materia.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Materia))) like '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Materia))) = '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "'"), "")
            ' Even a single state is written as an IN list here, e.g. {300} gives " And FkStato in
            ' (300)"; Nothing or an empty array adds no state filter.
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim sStati As String = ""
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                    sqlQuery &= " And FkStato in (" & sStati & ")"
                End If
            End If
            sqlQuery &= " Order By Tbl_Prenotazioni.CodCli"
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function
        ''' <summary>
        ''' Returns order rows filtered by book, material, ISBN and an optional list of states; only
        ''' FkAnalib, FkMAt and Isbn are read from iOrdini, and no ORDER BY is added.
        ''' </summary>
        Public Function GetRecordBYOrdiniDaEvaderePerSTati(ByVal iOrdini As Mapping.TBL_ORDINI, ByVal iArrayStati() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = "SELECT Id,NumeroOrdine,CodiceCliente, DenominazioneCLiente,isbn, FkAnalib ,FkMat, " & _
                                          "CodEd ,       CodDistr , QtaOrd , QtaRic ," & _
                                          " FKPrenotazione,DataIns,DataMod, " & _
                                          "       Anno,DataOrd,DataRic,FKStato,isStampato,Stato,IdUser" & _
                                      " FROM  Tbl_Ordini " & _
                                      " WHERE 1=1"
            sqlQuery &= IIf(iOrdini.FkAnalib > 0, " And FkAnalib=" & iOrdini.FkAnalib, "")
            sqlQuery &= IIf(iOrdini.FkMAt > 0, " And FkMAt=" & iOrdini.FkMAt, "")
            sqlQuery &= IIf(iOrdini.Isbn.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Isbn))) like '" & iOrdini.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Isbn))) = '" & iOrdini.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")

            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim sStati As String = ""
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                    sqlQuery &= " And FkStato in (" & sStati & ")"
                End If
            End If
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function


        ''' <summary>
        ''' Returns the open quantity per book, material, publisher, distributor and ISBN.
        ''' QtaOrdinata is sum(QtaOrd) minus sum(QtaRic) over the matching orders, so orders of 4
        ''' and 3 with 1 received give 6; QtaRicevuto is a constant 0. Only orders with QTAORD above
        ''' 0 and FKPrenotazione above -1 count, so rows set to -1 by ScollegaDaPrenotazione drop
        ''' out. Filters come from an Anlib0F record, and the optional states are kept with IN.
        ''' </summary>
        Public Function GetRecordBYOrdiniDaEvadereJOIN(ByVal iLibri As Mapping.ANLIB0F, ByVal iArrayStati() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = " Select  Distinct  FkANALIB,FkMat, " & _
            "        FkANALIB,FkMat,ANEDI0F.CODED, ANEDI0F.Editore Editore," & _
            "        ANEDI0F.DISTRIB CodDistr, ANADIS0F.DESCRI Distributore," & _
            " isbn,Anlib0F.Titolo Titolo,Anlib0F.Autore," & _
            "        ANMAT0F.DESCRI Materia,sum(QtaOrd)-Sum(QtaRic)  QtaOrdinata,0 QtaRicevuto " & _
            "  FROM   Anlib0F  left outer join  ANMAT0F on Anlib0F.CODMAT=ANMAT0F.COD  ," & _
            "        Tbl_Ordini,ANEDI0F,ANADIS0F" & _
            "        Where Anlib0F.CDPAR=Tbl_Ordini.FKANALIB     AND ANEDI0F.DISTRIB=ANADIS0F.Codice" & _
            "     AND Anlib0F.CODED=ANEDI0F.CODED" & _
            "     AND QTAORD>0 " & _
            "     AND FKPrenotazione>-1"
            ' Each book filter applies when its numeric field is above 0 or its text is non-empty.
            ' Text values are trimmed and upper-cased and compared with the trimmed, upper-cased
            ' column, with a trailing % in like mode.
            sqlQuery &= IIf(iLibri.CDPAR > 0, " And CDPAR=" & iLibri.CDPAR, "")
            sqlQuery &= IIf(iLibri.CODMAT > 0, " And CODMAT=" & iLibri.CODMAT, "")
            sqlQuery &= IIf(iLibri.AUTORE.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Anlib0F.AUTORE))) like '" & iLibri.AUTORE.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Anlib0F.AUTORE))) = '" & iLibri.AUTORE.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sqlQuery &= IIf(iLibri.TITOLO.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Anlib0F.TITOLO))) like '" & iLibri.TITOLO.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Anlib0F.TITOLO))) = '" & iLibri.TITOLO.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sqlQuery &= IIf(iLibri.CODISBN.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(CODISBN))) like '" & iLibri.CODISBN.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(CODISBN))) = '" & iLibri.CODISBN.Trim.ToUpper.Replace("'", "''") & "'"), "")
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim sStati As String = ""
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                    sqlQuery &= " And FkStato in (" & sStati & ")"
                End If
            End If
            sqlQuery &= " Group By FkANALIB,FkMat,FkANALIB,FkMat,Anlib0F.Titolo,Anlib0F.Autore," & _
                        "ANEDI0F.CODED, ANEDI0F.Editore," & _
                        "          ANEDI0F.DISTRIB , ANADIS0F.DESCRI ,ANMAT0F.DESCRI ," & _
                        " isbn"
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati

        End Function
        ''' <summary>
        ''' Runs the same open-quantity query with three differences. The order's own CodEd and
        ''' CodDistr must match the book's publisher and that publisher's distributor. The given
        ''' states are excluded with NOT IN rather than included. A HAVING clause drops groups with
        ''' nothing left to receive.
        ''' </summary>
        Public Function GetRecordBYOrdiniDaEvadereJOIN_NOTSTATI(ByVal iLibri As Mapping.ANLIB0F, ByVal iArrayStati() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = " Select  Distinct  FkANALIB,FkMat, " & _
            "        FkANALIB,FkMat,ANEDI0F.CODED, ANEDI0F.Editore Editore," & _
            "        ANEDI0F.DISTRIB CodDistr, ANADIS0F.DESCRI Distributore," & _
            " isbn,Anlib0F.Titolo Titolo,Anlib0F.Autore," & _
            "        ANMAT0F.DESCRI Materia,sum(QtaOrd)-Sum(QtaRic)  QtaOrdinata,0 QtaRicevuto " & _
            "  FROM   Anlib0F  left outer join  ANMAT0F on Anlib0F.CODMAT=ANMAT0F.COD  ," & _
            "        Tbl_Ordini,ANEDI0F,ANADIS0F" & _
            "        Where Anlib0F.CDPAR=Tbl_Ordini.FKANALIB     AND ANEDI0F.DISTRIB=ANADIS0F.Codice" & _
            "     AND Anlib0F.CODED=ANEDI0F.CODED" & _
            "     AND QTAORD>0 " & _
            "     AND FKPrenotazione>-1" & _
            "     AND Tbl_Ordini.Coded   =Anlib0F.CODED" & _
            "     AND Tbl_Ordini.CodDistr =  ANEDI0F.DISTRIB "
            sqlQuery &= IIf(iLibri.CDPAR > 0, " And CDPAR=" & iLibri.CDPAR, "")
            sqlQuery &= IIf(iLibri.CODMAT > 0, " And CODMAT=" & iLibri.CODMAT, "")
            sqlQuery &= IIf(iLibri.AUTORE.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Anlib0F.AUTORE))) like '" & iLibri.AUTORE.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Anlib0F.AUTORE))) = '" & iLibri.AUTORE.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sqlQuery &= IIf(iLibri.TITOLO.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Anlib0F.TITOLO))) like '" & iLibri.TITOLO.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Anlib0F.TITOLO))) = '" & iLibri.TITOLO.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sqlQuery &= IIf(iLibri.CODISBN.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(CODISBN))) like '" & iLibri.CODISBN.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(CODISBN))) = '" & iLibri.CODISBN.Trim.ToUpper.Replace("'", "''") & "'"), "")
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim sStati As String = ""
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                    sqlQuery &= " And FkStato NOT in (" & sStati & ")"
                End If
            End If
            ' HAVING keeps a group only when sum(QtaOrd)-Sum(QtaRic) is above 0: ordered 5 and
            ' received 5 gives 0 and is dropped, while ordered 5 and received 2 gives 3 and is
            ' kept.
            sqlQuery &= " Group By FkANALIB,FkMat,FkANALIB,FkMat,Anlib0F.Titolo,Anlib0F.Autore," & _
                        "ANEDI0F.CODED, ANEDI0F.Editore," & _
                        "          ANEDI0F.DISTRIB , ANADIS0F.DESCRI ,ANMAT0F.DESCRI ," & _
                        " isbn having sum(QtaOrd)-Sum(QtaRic)>0" & vbTab
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati

        End Function

        ''' <summary>
        ''' Summarises orders per distributor, additionally per publisher when IflagGropByConEditore
        ''' is set and per evasion flag when iFlagGroupByStato is set. importo sums Euro × QtaOrd,
        ''' and the quantity columns sum ordered, received and outstanding units. QtadaPrenotazione
        ''' counts order rows with FkPrenotazione above 0, not their quantities. Rows are sorted by
        ''' distributor name.
        ''' </summary>
        Public Function GetRecordManutenzioneBYGRoupBy_JOIN(ByVal iOrdini As Mapping.TBL_ORDINI, ByVal iArrayStati() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean, ByVal iFlagGroupByStato As Boolean, ByVal IflagGropByConEditore As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = " Select  ANEDI0F.DISTRIB CodDistr,ANADIS0F.DESCRI Distributore,ANADIS0F.PRO Provincia,"
            If IflagGropByConEditore Then sqlQuery &= "ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI,"
            ' For example, two orders priced 10 and 5 with QtaOrd 3 and 2 give importo 40 and
            ' QtaOrdinata 5; if only the first has FkPrenotazione above 0, QtadaPrenotazione is 1.
            sqlQuery &= "   sum(Anlib0F.Euro * QtaOrd) importo," & _
            "sum(QtaOrd) QtaOrdinata,   Sum(QtaRic) QtaRicevuta,sum(QtaOrd)-Sum(QtaRic)  QtaDaOrdinare,    Sum( " & _
            "     CASE " & _
            "      WHEN (FkPrenotazione >0 )THEN 1" & _
            "     ELSE 0" & _
            " END) QtadaPrenotazione"
            ' StatoEvaso is the BIT 1 when fkStato is above 499 and 0 otherwise. The same CASE
            ' must also appear in GROUP BY, which the block further down appends under the same
            ' flag.
            If iFlagGroupByStato Then sqlQuery &= "         ,CASE " & _
                  "            WHEN (fkStato >499 )THEN CONVERT(BIT,1)" & _
                  "            ELSE CONVERT(BIT,0)" & _
                  "         END StatoEvaso"
            sqlQuery &= "       From Tbl_Ordini,Anlib0F,ANEDI0F,ANADIS0F" & _
            "         Where Anlib0F.CDPAR=Tbl_Ordini.FKANALIB     And   Tbl_Ordini.coded=ANEDI0F.coded     And   Tbl_Ordini.coddistr=ANADIS0F.codice " & _
            "    AND ANEDI0F.DISTRIB=ANADIS0F.Codice     AND Anlib0F.CODED=ANEDI0F.CODED"
            ' Any DATAORD other than the default year-1 value limits the rows to that one day,
            ' with the bounds written as dd/MM/yyyy text. CodDistr, CODED, CodiceCliente and the
            ' client name apply only when set; the client name becomes a prefix match in like
            ' mode.
            sqlQuery &= IIf(iOrdini.DATAORD.Year > 1, " AND DATAORD>='" & iOrdini.DATAORD.ToString("dd/MM/yyyy") & "' AND DATAORD<'" & iOrdini.DATAORD.AddDays(1).ToString("dd/MM/yyyy") & "'", "")
            sqlQuery &= IIf(iOrdini.CodDistr.Trim.Length > 0, " AND CodDistr='" & iOrdini.CodDistr.Replace("'", "''") & "'", "")
            sqlQuery &= IIf(iOrdini.CODED > 0, " AND CodED=" & iOrdini.CODED, "")
            sqlQuery &= IIf(iOrdini.CodiceCliente > 0, " AND CodiceCliente=" & iOrdini.CodiceCliente, "")
            sqlQuery &= IIf(iOrdini.DenominazioneCLiente.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(DenominazioneCLiente))) like '" & iOrdini.DenominazioneCLiente.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(DenominazioneCLiente))) = '" & iOrdini.DenominazioneCLiente.Trim.ToUpper.Replace("'", "''") & "'"), "")
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim sStati As String = ""
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                    sqlQuery &= " And Tbl_Ordini.FkStato in (" & sStati & ")"
                End If
            End If
            ' Each column that a flag adds to the SELECT is added here under the same flag,
            ' keeping the grouping in step with the column list.
            sqlQuery &= " Group By ANEDI0F.DISTRIB ,ANADIS0F.DESCRI ,ANADIS0F.PRO  "
            If IflagGropByConEditore Then sqlQuery &= ",ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI"
            If iFlagGroupByStato Then sqlQuery &= "         ,CASE " & _
            "            WHEN (FkStato >499 )THEN CONVERT(BIT,1)" & _
            "            ELSE CONVERT(BIT,0)" & _
            "         END "
            sqlQuery &= " ORDER BY ANADIS0F.DESCRI"
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function
        ''' <summary>
        ''' Produces the same summary as GetRecordManutenzioneBYGRoupBy_JOIN, but also groups per
        ''' ISBN and requires Tbl_Ordini.CodEd=ANEDI0F.CODED. Each row is therefore one ISBN at one
        ''' distributor, optionally split by publisher and evasion flag.
        ''' </summary>
        Public Function GetRecordManutenzioneBYGRoupBy_JOINConISNB(ByVal iOrdini As Mapping.TBL_ORDINI, ByVal iArrayStati() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean, ByVal iFlagGroupByStato As Boolean, ByVal IflagGropByConEditore As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = " Select Tbl_Ordini.ISBN, ANEDI0F.DISTRIB CodDistr,ANADIS0F.DESCRI Distributore,ANADIS0F.PRO Provincia,"
            If IflagGropByConEditore Then sqlQuery &= "ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI,"
            sqlQuery &= "   sum(Anlib0F.Euro * QtaOrd) importo," & _
            "sum(QtaOrd) QtaOrdinata,   Sum(QtaRic) QtaRicevuta,sum(QtaOrd)-Sum(QtaRic)  QtaDaOrdinare,    Sum( " & _
            "     CASE " & _
            "      WHEN (FkPrenotazione >0 )THEN 1" & _
            "     ELSE 0" & _
            " END) QtadaPrenotazione"
            If iFlagGroupByStato Then sqlQuery &= "         ,CASE " & _
                  "            WHEN (fkStato >499 )THEN CONVERT(BIT,1)" & _
                  "            ELSE CONVERT(BIT,0)" & _
                  "         END StatoEvaso"
            sqlQuery &= "       From Tbl_Ordini,Anlib0F,ANEDI0F,ANADIS0F" & _
            "         Where Anlib0F.CDPAR=Tbl_Ordini.FKANALIB     AND ANEDI0F.DISTRIB=ANADIS0F.Codice     AND Anlib0F.CODED=ANEDI0F.CODED     AND Tbl_Ordini.CodEd=ANEDI0F.CODED  " & _
            "  And Tbl_Ordini.coddistr=ANADIS0F.codice"
            sqlQuery &= IIf(iOrdini.DATAORD.Year > 1, " AND DATAORD>='" & iOrdini.DATAORD.ToString("dd/MM/yyyy") & "' AND DATAORD<'" & iOrdini.DATAORD.AddDays(1).ToString("dd/MM/yyyy") & "'", "")
            sqlQuery &= IIf(iOrdini.CodDistr.Trim.Length > 0, " AND CodDistr='" & iOrdini.CodDistr.Replace("'", "''") & "'", "")
            sqlQuery &= IIf(iOrdini.CODED > 0, " AND CodED=" & iOrdini.CODED, "")
            sqlQuery &= IIf(iOrdini.CodiceCliente > 0, " AND CodiceCliente=" & iOrdini.CodiceCliente, "")
            sqlQuery &= IIf(iOrdini.DenominazioneCLiente.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(DenominazioneCLiente))) like '" & iOrdini.DenominazioneCLiente.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(DenominazioneCLiente))) = '" & iOrdini.DenominazioneCLiente.Trim.ToUpper.Replace("'", "''") & "'"), "")
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim sStati As String = ""
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                    sqlQuery &= " And Tbl_Ordini.FkStato in (" & sStati & ")"
                End If
            End If
            sqlQuery &= " Group By Tbl_Ordini.ISBN,ANEDI0F.DISTRIB ,ANADIS0F.DESCRI ,ANADIS0F.PRO  "
            If IflagGropByConEditore Then sqlQuery &= ",ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI"
            ' The ORDER BY Editore is part of the text appended under iFlagGroupByStato, so only
            ' that flag produces a sort; without it, row order is left to the database.
            If iFlagGroupByStato Then sqlQuery &= "         ,CASE " & _
            "            WHEN (FkStato >499 )THEN CONVERT(BIT,1)" & _
            "            ELSE CONVERT(BIT,0)" & _
            "         END  Order By Editore"
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function

        ''' <summary>
        ''' Totals the amount and ordered quantity per distributor, with city and province,
        ''' optionally split by publisher. Unlike the other joins, orders are matched to books
        ''' through Anlib0F.codisbn=TBL_ORDINI.isbn, the ISBN text, rather than through FKANALIB.
        ''' Only the list of states narrows the rows.
        ''' </summary>
        Public Function GetDistributoriDiOrdini(ByVal iOrdini As Mapping.TBL_ORDINI, ByVal iArrayStati() As Integer, ByRef Err As String, ByVal iFlagLike As Boolean, ByVal IflagGropByConEditore As Boolean) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = " Select  ANEDI0F.DISTRIB CodDistr,ANADIS0F.DESCRI Distributore," & _
            "          ANADIS0F.COMUNE,ANADIS0F.PRO Provincia,"
            If IflagGropByConEditore Then sqlQuery &= "ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI,"
            sqlQuery &= "   sum(Anlib0F.Euro * QtaOrd) importo,sum(QtaOrd) QtaOrdinare" & _
            "       From TBL_ORDINI,Anlib0F,ANEDI0F,ANADIS0F" & _
            "         Where Anlib0F.codisbn=TBL_ORDINI.isbn        AND ANEDI0F.DISTRIB=ANADIS0F.Codice     AND Anlib0F.CODED=ANEDI0F.CODED"
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim sStati As String = ""
                For i As Integer = 0 To iArrayStati.Length - 1
                    sStati &= iArrayStati(i) & ","
                Next
                If sStati.Trim.Length > 0 Then
                    sStati = sStati.Substring(0, sStati.Length - 1)
                    sqlQuery &= " And FkStato in (" & sStati & ")"
                End If
            End If
            sqlQuery &= " Group By ANEDI0F.DISTRIB ,ANADIS0F.DESCRI ," & _
            "          ANADIS0F.COMUNE,ANADIS0F.PRO  "
            If IflagGropByConEditore Then sqlQuery &= ",ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI"
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function


        ''' <summary>
        ''' Runs a SELECT on Tbl_Ordini built from caller-supplied text: CampiSelect becomes the
        ''' column list and CampiWhere the condition, both inserted verbatim. CampiWhere must not be
        ''' blank, since WHERE is always written. For example, "Count(*)" and "FkStato=500" give
        ''' Select Count(*) From Tbl_Ordini Where FkStato=500.
        ''' </summary>
        Public Function GetParametrico(ByVal CampiSelect As String, ByVal CampiWhere As String, ByRef Err As String) As DataTable
            Dim Risultati As DataTable
            Dim sqlQuery As String = " Select  " & CampiSelect & "  From   Tbl_Ordini  " & _
            "Where   " & CampiWhere
            Try
                Risultati = Dbbind.Popola(sqlQuery, Err)
            Catch ex As Exception
                Risultati = Nothing
            End Try
            Return Risultati
        End Function

        ''' <summary>
        ''' Copies every row of iDtOrdini into Tbl_Ordini with SqlBulkCopy. No column mappings are
        ''' set, so SqlBulkCopy matches columns by position, and the DataTable's column order must
        ''' follow the table's. A failed open returns False with a fixed message, a failed copy with
        ''' the exception message only, and any other exception with its full text.
        ''' </summary>
        Public Function InsertMassivo(ByVal iDtOrdini As DataTable, ByRef Err As String) As Boolean
            ' Declared outside the Try so that every Catch below can still reach and close the
            ' connection.
            Dim myConnection As New System.Data.SqlClient.SqlConnection
            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim bcp As New Data.SqlClient.SqlBulkCopy(myConnection)
                bcp.DestinationTableName = "Tbl_Ordini"
                Try
                    bcp.WriteToServer(iDtOrdini)
                Catch exBulck As Exception
                    ' The connection is closed before returning, so a failed copy does not leave
                    ' it open.
                    If myConnection.State <> ConnectionState.Closed Then myConnection.Close()
                    Err = exBulck.Message
                    Return False
                End Try
                If myConnection.State <> ConnectionState.Closed Then
                    myConnection.Close()
                End If
                Return True
            Catch exGenerale As Exception
                If myConnection.State <> ConnectionState.Closed Then
                    myConnection.Close()
                End If
                Err = exGenerale.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Inserts one order from iRecord, writing only the listed columns; Id, QtaRic, the dates,
        ''' Anno and IsStampato are left to the database. Returns True once ExecuteNonQuery
        ''' succeeds, and False with the error text otherwise.
        ''' </summary>
        Public Function Inserisci(ByVal iRecord As Mapping.TBL_ORDINI, ByRef Err As String) As Boolean
            ' Text values have their apostrophes doubled and are upper-cased and trimmed, so "
            ' d'ar " is stored as D'AR. CodDistr is trimmed but keeps its case, and numbers are
            ' written unquoted.
            Dim sqlQuery As String = "INSERT INTO TBL_ORDINI (" & _
                                     " NumeroOrdine  , CodiceCliente  , DenominazioneCLiente ," & _
                                     " Isbn , FkAnalib  , FkMat , CodEd  , CodDistr , QtaOrd ," & _
                                     " FKPrenotazione , FKstato , Stato , IdUser)" & _
                                     " VALUES (" & iRecord.NumeroOrdine & "," & iRecord.CodiceCliente & ",'" & iRecord.DenominazioneCLiente.Replace("'", "''").ToUpper.Trim & "','" & _
                                           iRecord.Isbn.Replace("'", "''").ToUpper.Trim & "'," & iRecord.FkAnalib & "," & iRecord.FkMAt & "," & iRecord.CODED & ",'" & iRecord.CodDistr.Trim.Replace("'", "''") & "'," & iRecord.QtaOrd & "," & iRecord.FkPrenotazine & "," & iRecord.FK_STATO & ",'" & iRecord.STATO.Replace("'", "''").Trim.ToUpper & "'," & iRecord.IdUser & ")"
            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                ' Only ExecuteNonQuery sits in the inner Try. Its Finally closes the connection,
                ' and the exception then reaches the outer Catch, which stores its full text in
                ' Err.
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = sqlQuery
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State <> ConnectionState.Closed Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                Err = exGenerale.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Overwrites QtaOrd, QtaRic, FKStato, Stato and IsStampato of the row with iRecord.ID, and
        ''' stamps DataMod with today's date as yyyyMMdd, dropping the time. The affected-row count
        ''' is discarded, so True is returned even when no row has that id.
        ''' </summary>
        Public Function ModificaById(ByVal iRecord As Mapping.TBL_ORDINI, ByRef Err As String) As Boolean
            Dim sqlQuery As String = "UPDATE TBL_ORDINI " & _
                                     " SET QtaOrd = " & iRecord.QtaOrd & _
                                     "    ,QtaRic=" & iRecord.QtaRic & _
                                     "    ,DataMod='" & Now.ToString("yyyyMMdd") & "'"
            If iRecord.DATAORD.Year > 2000 Then
                sqlQuery &= " ,DataRic='" & iRecord.DATAORD.ToString("yyyyMMdd") & "'"
            End If
            ' isStampato becomes 1 or 0, and Stato is trimmed, upper-cased and has its apostrophes
            ' doubled, as Inserisci does.
            sqlQuery += "    ,FKStato=" & iRecord.FK_STATO & _
                        "    ,Stato='" & iRecord.STATO.Trim.ToUpper.Replace("'", "''") & "'" & _
                        "    ,IsStampato=" & IIf(iRecord.isStampato, 1, 0) & _
                                     " WHERE id = " & iRecord.ID

            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = sqlQuery
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                Err = exGenerale.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Deletes the rows whose id equals iRecord.ID. As with the other commands, True means the
        ''' statement ran, not that a row was found.
        ''' </summary>
        Public Function CancellaById(ByVal iRecord As Mapping.TBL_ORDINI, ByRef Err As String) As Boolean
            Dim sqlQuery As String = "Delete FROM TBL_ORDINI " & _
                                     " WHERE id = " & iRecord.ID
            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = sqlQuery
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                Err = exGenerale.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Updates every order that shares iRecord's booking, book and client, not a single id, so
        ''' several rows can change at once. QtaRic and DataMod are always written, DataRic only
        ''' when DATARIC's year is after 2001, and FKStato with Stato only when FK_STATO is above 0.
        ''' For example, FK_STATO 0 leaves both state columns untouched.
        ''' </summary>
        Public Function ModificaByPrenotazione(ByVal iRecord As Mapping.TBL_ORDINI, ByRef Err As String) As Boolean
            Dim sqlQuery As String = "UPDATE TBL_ORDINI " & _
                                     " SET QtaRic=" & iRecord.QtaRic & _
                                     "    ,DataMod='" & Now.ToString("yyyyMMdd") & "'"
            If iRecord.DATARIC.Year > 2001 Then sqlQuery &= "    ,DataRic='" & iRecord.DATARIC.ToString("yyyyMMdd") & "'"
            If iRecord.FK_STATO > 0 Then
                sqlQuery &= "    ,FKStato=" & iRecord.FK_STATO & _
                       "    ,Stato='" & iRecord.STATO.Trim.ToUpper.Replace("'", "''") & "'"
            End If


            ' With FkPrenotazine at -1, this condition also matches orders already unlinked by
            ' ScollegaDaPrenotazione.
            sqlQuery &= " WHERE FkPrenotazione = " & iRecord.FkPrenotazine & _
                                    "   And FkAnalib=" & iRecord.FkAnalib & _
                                    "   And CodiceCliente=" & iRecord.CodiceCliente

            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = sqlQuery
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                Err = exGenerale.ToString
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Moves orders from one day to iNewdata. Rows whose DataOrd falls on iRecord.DATAORD's day
        ''' and whose state is 0, 50 or 100 get the new date, with the time dropped by yyyyMMdd;
        ''' Anno is set to the new year and DataMod is stamped. Orders in other states keep their
        ''' date.
        ''' </summary>
        Public Function ModificaDataOrdine(ByVal iRecord As Mapping.TBL_ORDINI, ByVal iNewdata As DateTime, ByRef Err As String) As Boolean
            Dim sqlQuery As String = "UPDATE TBL_ORDINI " & _
                                                        " SET DataOrd='" & iNewdata.ToString("yyyyMMdd") & "'" & _
                                                        "    ,DataMod='" & Now.ToString("yyyyMMdd") & "'" & _
                                                        "    ,Anno=" & iNewdata.Year & _
     " Where DataOrd>='" & iRecord.DATAORD.ToString("yyyyMMdd") & "'" & _
     "   And DataOrd<'" & iRecord.DATAORD.AddDays(1).ToString("yyyyMMdd") & "'" & _
     "   And Fkstato in (0,50,100)"
            ' CODED and CodDistr narrow the move to one publisher or one distributor when set;
            ' with both unset, every qualifying order of that day moves.
            If iRecord.CODED > 0 Then
                sqlQuery &= " And CodEd=" & iRecord.CODED
            End If
            If iRecord.CodDistr.Trim.Length > 0 Then
                sqlQuery &= " And CodDistr='" & iRecord.CodDistr.Trim.Replace("'", "''") & "'"
            End If
            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = sqlQuery
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                Err = exGenerale.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Builds UPDATE TBL_ORDINI from three parallel arrays: column names, values as text, and
        ''' .NET type names that decide quoting. "System.String" values are quoted with their
        ''' apostrophes doubled, and "System.Int32" values are written as given. iArrayValori and
        ''' iArrayTipi must be at least as long as iArrayCampi. The text is built before the Try, so
        ''' an index error or a Nothing entry reaches the caller as an exception rather than as
        ''' False; iCondizioneWhere is appended verbatim.
        ''' </summary>
        Public Function ModificaParametrico(ByVal iArrayCampi() As String, ByVal iArrayValori() As String, ByVal iArrayTipi() As String, ByVal iCondizioneWhere As String, ByRef iErrore As String) As Boolean
            Dim sqlQuery As String = "UPDATE TBL_ORDINI " & _
                                     "   SET "
            ' For example, Campi {Stato, FkStato}, Valori {OK, 500} and Tipi {System.String,
            ' System.Int32} give SET Stato = 'OK',FkStato = 500, and the final comma is then cut
            ' before WHERE.
            For i As Integer = 0 To iArrayCampi.Length - 1
                sqlQuery &= iArrayCampi(i)
                Select Case iArrayTipi(i).ToString
                    Case "System.String"
                        sqlQuery &= " = '" & iArrayValori(i).ToString.Replace("'", "''") & "',"
                    Case "System.Int32"
                        sqlQuery &= " = " & iArrayValori(i) & ","
                End Select
            Next
            If sqlQuery.Last = "," Then
                sqlQuery = sqlQuery.Substring(0, sqlQuery.Trim.Length - 1)
            End If
            sqlQuery &= " WHERE " & iCondizioneWhere
            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = sqlQuery
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                iErrore = exGenerale.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Executes the caller's statement text as given through ExecuteNonQuery on a new
        ''' connection. The result only says whether the statement ran, and failures come back in
        ''' iErrore.
        ''' </summary>
        Public Function ModificaParametricoLibero(ByVal Query As String, ByRef iErrore As String) As Boolean
            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = Query
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                iErrore = exGenerale.ToString
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Unlinks orders from their booking by setting FkPrenotazione to -1 on every row matching
        ''' iRecord's booking, book and client. -1 fails the FKPrenotazione&gt;-1 test of the
        ''' GetRecordBYOrdiniDaEvadereJOIN queries and is not counted by the FkPrenotazione&gt;0
        ''' booking count of the maintenance summaries, so unlinked orders drop out of both.
        ''' </summary>
        Public Function ScollegaDaPrenotazione(ByVal iRecord As Mapping.TBL_ORDINI, ByRef Err As String) As Boolean
            Dim sqlQuery As String = "UPDATE TBL_ORDINI" & _
                                    " SET FkPrenotazione=-1" & _
                                    " WHERE FkPrenotazione = " & iRecord.FkPrenotazine & _
                                       "   And FkAnalib=" & iRecord.FkAnalib & _
                                       "   And CodiceCliente=" & iRecord.CodiceCliente
            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = sqlQuery
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                Err = exGenerale.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Deletes the rows with iRecord.ID, or, with bDeleteAll set, every row of TBL_ORDINI. In
        ''' that case iRecord is never read and may be Nothing.
        ''' </summary>
        Public Function Cancella(ByVal iRecord As Mapping.TBL_ORDINI, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
            Dim sqlQuery As String = "DELETE FROM TBL_ORDINI "
            If Not bDeleteAll Then sqlQuery &= " WHERE id = " & iRecord.ID
            Try
                Dim MyStringConnection As String = PublicVariabili.Connessione.VarConnectionString
                Dim myConnection As New System.Data.SqlClient.SqlConnection
                myConnection.ConnectionString = MyStringConnection
                Try
                    If myConnection.State = Data.ConnectionState.Closed Then
                        myConnection.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim myCommand As System.Data.SqlClient.SqlCommand = myConnection.CreateCommand
                myCommand.CommandText = sqlQuery
                myCommand.Connection = myConnection
                Try
                    myCommand.ExecuteNonQuery()
                Finally
                    If myConnection.State = ConnectionState.Open Then
                        myConnection.Close()
                    End If
                End Try
                Return True
            Catch exGenerale As Exception
                Err = exGenerale.ToString
                Return False
            End Try
        End Function


    End Class
End Namespace
