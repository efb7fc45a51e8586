' Reads and writes rows of the ANADO0F table by building SQL text and sending it to SQL Server.
' Read methods pass the text to Dbbind.Popola and return its DataTable, or Nothing or 0 when an
' exception is caught. Write methods open their own SqlConnection from
' PublicVariabili.Connessione.VarConnectionString on each call and return True or False, with a
' message in Err. Filters follow one rule: a numeric filter field is applied only when it is above
' 0, and a text field only when it is non-blank after trimming, with single quotes doubled.
' CreateWhereCond holds that rule for ANADO0F and is shared by the filtered GetRecord and by
' Cancella.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.PublicVariabili

Namespace Query
''' <summary>
''' The class has no fields. Each method builds its own SQL and, for writes, its own connection, so
''' no state carries over from one call to the next.
''' </summary>
Public Class ANADO0F

    ''' <summary>
    ''' Returns a string of " AND (...)" fragments, one per set field in the order below, or an
    ''' empty string when every field is 0 or blank. Because each fragment starts with AND, the
    ''' caller must already have a condition in place, as with "WHERE 1=1" in GetRecord or "WHERE
    ''' ((1 = 1) " in Cancella. Every text field of iFilter must be non-Nothing, since .Trim is
    ''' called on each one.
    ''' </summary>
    Private Function CreateWhereCond(ByVal iFilter As Mapping.ANADO0F) As String

        Dim myWhere As String = String.Empty

        ' Text fields are compared case-insensitively against the trimmed column. The filter value
        ' is uppercased and its quotes are doubled, but it is not trimmed. Example: ANN "ab" and
        ' NPROG 5 with all else empty gives " AND (LTRIM(RTRIM(UPPER(ANN)))='AB') AND (NPROG=5)".
        myWhere &= IIf(iFilter.ANN.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(ANN)))='" & iFilter.ANN.Replace("'", "''").ToUpper & "')", "")

        ' Numeric fields are skipped at 0 or below, so these filters can never select rows whose
        ' value is 0.
        myWhere &= IIf(iFilter.NPROG > 0, " AND (NPROG=" & iFilter.NPROG & ")", "")

        myWhere &= IIf(iFilter.CODSCU > 0, " AND (CODSCU=" & iFilter.CODSCU & ")", "")

        myWhere &= IIf(iFilter.CODLIB > 0, " AND (CODLIB=" & iFilter.CODLIB & ")", "")

        myWhere &= IIf(iFilter.CODED > 0, " AND (CODED=" & iFilter.CODED & ")", "")

        myWhere &= IIf(iFilter.CLASSE.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(CLASSE)))='" & iFilter.CLASSE.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.SEZ.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(SEZ)))='" & iFilter.SEZ.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.SPE > 0, " AND (SPE=" & iFilter.SPE & ")", "")

        myWhere &= IIf(iFilter.ADOZ.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(ADOZ)))='" & iFilter.ADOZ.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.PAGINA > 0, " AND (PAGINA=" & iFilter.PAGINA & ")", "")

        myWhere &= IIf(iFilter.EDISCU > 0, " AND (EDISCU=" & iFilter.EDISCU & ")", "")

        myWhere &= IIf(iFilter.TIPO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TIPO)))='" & iFilter.TIPO.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.STAMPATO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(STAMPATO)))='" & iFilter.STAMPATO.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.RAG.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(RAG)))='" & iFilter.RAG.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.ANNOADO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(ANNOADO)))='" & iFilter.ANNOADO.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.Possesso.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(Possesso)))='" & iFilter.Possesso.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.Consigliato.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(Consigliato)))='" & iFilter.Consigliato.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.Tipologia.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(Tipologia)))='" & iFilter.Tipologia.Replace("'", "''").ToUpper & "')", "")

        myWhere &= IIf(iFilter.IdAdozioni > 0, " AND (IdAdozioni=" & iFilter.IdAdozioni & ")", "")

        Return myWhere

    End Function

    ''' <summary>
    ''' Restituisce la lista dei record di ANADO0F
    ''' </summary>
    ''' <param name="NPROG">Se = 0 li restituisce tutti; se > 0 restituisce il record con quel NPROG</param>
    ''' <returns>Un DataTable che contiene i dati dei record</returns>

    Public Function GetRecord(ByVal NPROG As Integer, ByRef Err As String) As DataTable

        ' With NPROG 0 or less no WHERE is added. The leading space in " ORDER BY" keeps the
        ' clause separate from the NPROG value.
        Dim Sql As String = "SELECT * FROM ANADO0F "

        If NPROG > 0 Then
            Sql &= "WHERE NPROG=" & NPROG
        End If
        Sql &= " ORDER BY NPROG "
        Try
            ' An exception here is swallowed and Nothing is returned. Err then holds only what
            ' Popola put there before throwing, if anything.
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Joins ANLIB0F to ANADO0F on CDPAR = CODLIB, and to ANEDI0F on CODED. ANMAT0F is left-joined,
    ''' so a CODMAT with no match still gives a row with a null Materia. Only ANADO0F rows whose
    ''' IdAdozioni is above 0 are kept, with null counted as 0. Num is the constant 1 here, while
    ''' GetRecordJoinRicercaGroupBy returns Count(*) under the same column name.
    ''' </summary>
    Public Function GetRecordJoinRicerca(ByVal iFilterADO As Mapping.ANADO0F, ByVal iFilterLIB As Mapping.ANLIB0F, ByRef Err As String, _
        ByVal iFlagLike As Boolean) As DataTable

        Dim Sql As String = "SELECT distinct  Anlib0F.CODISBN, Anlib0F.CDPAR ,Anlib0F.AUTORE,ANEDI0F.EDITORE, Anlib0F.TITOLO  " & _
                "               , Anlib0F.VOLUME , Anlib0F.CODMAT , ANMAT0F.DESCRI AS Materia,ANADO0F.CLASSE,ANADO0F.SEZ  " & _
                "               , Anlib0F.CODED ,Anlib0F.CODLIB , Anlib0F.CODDIS,1 as Num  " & _
                "               , Anlib0F.EURO ,ANADO0F.IdAdozioni,ANADO0F.Possesso,ANADO0F.Consigliato  " & _
                " FROM " & _
                " Anlib0F  left outer join  ANMAT0F on Anlib0F.CODMAT=ANMAT0F.COD  " & _
                ",        ANADO0F,ANEDI0F   WHERE ANLIB0F.CDPAR = ANADO0F.CODLIB  " & _
                " AND ANEDI0F.CODED=Anlib0F.CODED   " & _
                " AND ANADO0F.coded=Anlib0F.CODED   " & _
                " And isnull(ANADO0F.IdAdozioni,0)>0"

        ' The ANADO0F filters mirror CreateWhereCond, but are written inline so that CODLIB and
        ' CODED can be qualified by table. Both joined tables have those columns.
        Sql &= IIf(iFilterADO.CODSCU > 0, " AND (CODSCU=" & iFilterADO.CODSCU & ")", "")
        Sql &= IIf(iFilterADO.CODLIB > 0, " AND (ANADO0F.CODLIB=" & iFilterADO.CODLIB & ")", "")
        Sql &= IIf(iFilterADO.CODED > 0, " AND (ANADO0F.CODED=" & iFilterADO.CODED & ")", "")
        Sql &= IIf(iFilterADO.CLASSE.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(CLASSE)))='" & iFilterADO.CLASSE.Replace("'", "''").ToUpper & "')", "")
        Sql &= IIf(iFilterADO.SEZ.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(SEZ)))='" & iFilterADO.SEZ.Replace("'", "''").ToUpper & "')", "")
        Sql &= IIf(iFilterADO.SPE > 0, " AND (SPE=" & iFilterADO.SPE & ")", "")
        ' The ANLIB0F filters follow the same rule: numbers above 0, text non-blank after
        ' trimming.
        Sql &= IIf(iFilterLIB.CDPAR > 0, " AND CDPAR=" & iFilterLIB.CDPAR, "")
        Sql &= IIf(iFilterLIB.CODMAT > 0, " And CODMAT=" & iFilterLIB.CODMAT, "")
        Sql &= IIf(iFilterLIB.CODED > 0, " And Anlib0F.CODED=" & iFilterLIB.CODED, "")
        ' With iFlagLike the value is trimmed, uppercased and matched as a prefix; without it, it
        ' must equal the trimmed column. Example: AUTORE " ab" with iFlagLike gives
        ' "UPPER(LTRIM(RTRIM(AUTORE))) Like 'AB%'". A % or _ inside the value keeps its LIKE
        ' meaning.
        Sql &= IIf(iFilterLIB.AUTORE.Trim.Length > 0, IIf(iFlagLike, " AND  UPPER(LTRIM(RTRIM(AUTORE))) Like '" & iFilterLIB.AUTORE.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(AUTORE))) ='" & iFilterLIB.AUTORE.Trim.Replace("'", "''").ToUpper & "'"), "")
        Sql &= IIf(iFilterLIB.TITOLO.Trim.Length > 0, IIf(iFlagLike, " AND  UPPER(LTRIM(RTRIM(TITOLO))) Like '" & iFilterLIB.TITOLO.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(TITOLO))) ='" & iFilterLIB.TITOLO.Trim.Replace("'", "''").ToUpper & "'"), "")
        Sql &= IIf(iFilterLIB.CODISBN.Trim.Length > 0, IIf(iFlagLike, " AND  UPPER(LTRIM(RTRIM(CODISBN))) Like '" & iFilterLIB.CODISBN.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(CODISBN))) ='" & iFilterLIB.CODISBN.Trim.Replace("'", "''").ToUpper & "'"), "")

        ' IdAdozioni comes last in the sort, so rows for the same author, publisher and title are
        ' listed in IdAdozioni order.
        Sql &= " Order By Anlib0F.Autore,ANEDI0F.Editore,Anlib0F.TITOLO ,ANADO0F.IdAdozioni "
        Try
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Groups the same kind of join by the ANLIB0F columns plus Possesso and Consigliato. Num is
    ''' the number of ANADO0F rows behind each group. ANSCU0F is joined on CODSCU so that idComune
    ''' can filter by the ANSCU0F row. QtaPREN and QtaRIASS come from two database functions called
    ''' with each group's CODISBN.
    ''' </summary>
    Public Function GetRecordJoinRicercaGroupBy(ByVal iFilterADO As Mapping.ANADO0F, ByVal iFilterLIB As Mapping.ANLIB0F, _
                                                ByVal idComune As Integer, _
                                                ByRef Err As String, _
        ByVal iFlagLike As Boolean) As DataTable

        Dim Sql As String = "SELECT distinct  Anlib0F.CODISBN, Anlib0F.CDPAR ,Anlib0F.AUTORE,ANEDI0F.EDITORE, Anlib0F.TITOLO  " & _
                "               , Anlib0F.VOLUME , Anlib0F.CODMAT , ANMAT0F.DESCRI AS Materia  " & _
                "               , Anlib0F.CODED ,Anlib0F.CODLIB , Anlib0F.CODDIS,Count(*) as Num  " & _
                "               , Anlib0F.EURO ,ANADO0F.Possesso,ANADO0F.Consigliato " & _
                "               , dbo.Get_Qta_Ordinate(Anlib0F.CODISBN) QtaPREN " & _
                "               , dbo.Get_Qta_inRiassortimento(Anlib0F.CODISBN) QtaRIASS  " & _
                " FROM Anlib0F  left outer join  ANMAT0F on Anlib0F.CODMAT=ANMAT0F.COD   " & _
                "    ,ANADO0F,ANEDI0F,ANSCU0F  WHERE ANLIB0F.CDPAR = ANADO0F.CODLIB  " & _
                " AND ANSCU0F.CODSCU=ANADO0F.CODSCU  " & _
                " AND ANEDI0F.CODED=Anlib0F.CODED   " & _
                " And isnull(ANADO0F.IdAdozioni,0)>0"
        ' With idComune at 0 or below, schools of every idComune are counted.
        If idComune > 0 Then
            Sql &= " AND ANSCU0F.idComune=" & idComune
        End If
        ' Unlike the other text filters, Possesso is compared as given: it is neither trimmed nor
        ' uppercased on either side.
        Sql &= IIf(iFilterADO.Possesso.Trim.Length > 0, " AND (ANADO0F.POSSESSO='" & iFilterADO.Possesso.Replace("'", "''") & "')", "")
        Sql &= IIf(iFilterADO.CODSCU > 0, " AND (ANSCU0F.CODSCU=" & iFilterADO.CODSCU & ")", "")
        Sql &= IIf(iFilterADO.CODLIB > 0, " AND (ANADO0F.CODLIB=" & iFilterADO.CODLIB & ")", "")
        Sql &= IIf(iFilterADO.CODED > 0, " AND (ANADO0F.CODED=" & iFilterADO.CODED & ")", "")
        Sql &= IIf(iFilterADO.CLASSE.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(CLASSE)))='" & iFilterADO.CLASSE.Replace("'", "''").ToUpper & "')", "")
        Sql &= IIf(iFilterADO.SEZ.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(SEZ)))='" & iFilterADO.SEZ.Replace("'", "''").ToUpper & "')", "")
        Sql &= IIf(iFilterADO.SPE > 0, " AND (SPE=" & iFilterADO.SPE & ")", "")
        Sql &= IIf(iFilterLIB.CDPAR > 0, " AND Anlib0F.CDPAR=" & iFilterLIB.CDPAR, "")
        Sql &= IIf(iFilterLIB.CODMAT > 0, " And Anlib0F.CODMAT=" & iFilterLIB.CODMAT, "")
        Sql &= IIf(iFilterLIB.CODED > 0, " And Anlib0F.CODED=" & iFilterLIB.CODED, "")
        ' The CODDIS filter is compared against ANEDI0F.DISTRIB, not against the ANLIB0F CODDIS
        ' column.
        Sql &= IIf(iFilterLIB.CODDIS.Trim.Length > 0, " And ANEDI0F.DISTRIB='" & iFilterLIB.CODDIS.Trim.Replace("'", "''") & "'", "")
        Sql &= IIf(iFilterLIB.AUTORE.Trim.Length > 0, IIf(iFlagLike, " AND  UPPER(LTRIM(RTRIM(AUTORE))) Like '" & iFilterLIB.AUTORE.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(AUTORE))) ='" & iFilterLIB.AUTORE.Trim.Replace("'", "''").ToUpper & "'"), "")
        Sql &= IIf(iFilterLIB.TITOLO.Trim.Length > 0, IIf(iFlagLike, " AND  UPPER(LTRIM(RTRIM(TITOLO))) Like '" & iFilterLIB.TITOLO.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(TITOLO))) ='" & iFilterLIB.TITOLO.Trim.Replace("'", "''").ToUpper & "'"), "")
        Sql &= IIf(iFilterLIB.CODISBN.Trim.Length > 0, IIf(iFlagLike, " AND  UPPER(LTRIM(RTRIM(CODISBN))) Like '" & iFilterLIB.CODISBN.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(CODISBN))) ='" & iFilterLIB.CODISBN.Trim.Replace("'", "''").ToUpper & "'"), "")
        ' This list must contain every non-aggregated column of the SELECT except the two function
        ' columns. A column added to the SELECT must be added here too, or the query fails.
        Sql &= " Group By  Anlib0F.CODISBN, Anlib0F.CDPAR ,Anlib0F.AUTORE,ANEDI0F.EDITORE, Anlib0F.TITOLO  " & _
                "               , Anlib0F.VOLUME , Anlib0F.CODMAT , ANMAT0F.DESCRI " & _
                "                 , Anlib0F.CODED ,Anlib0F.CODLIB , Anlib0F.CODDIS  " & _
                "              , Anlib0F.EURO ,ANADO0F.Possesso,ANADO0F.Consigliato"
        Sql &= " Order By Anlib0F.CODISBN "
        Try
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Counts ANADO0F rows joined to ANSCU0F on CODSCU and to ANASPE0F on SPE.
    ''' iFlagEscludiComuneDaProvincia chooses which filter applies: the IdComune list when False,
    ''' the IdProvincia list when True, never both.
    ''' </summary>
    Public Function GetCountAdozioni_2(ByVal iIsbn As String, ByVal iCdPar As Integer, ByVal iIdComune As String, ByVal iidProvincia As String, ByVal iFlagEscludiComuneDaProvincia As Boolean, ByVal iFlagPersonali As Boolean, ByRef err As String) As Integer
        Dim sSql As String = "Select Count(*) " & _
         " FROM ANSCU0F,ANADO0F,ANASPE0F WHERE ANSCU0F.CODSCU=ANADO0F.CODSCU  AND ANASPE0F.COD = ANADO0F.SPE"
        ' The test is >= 0, so iCdPar 0 filters on CODLIB=0, and only a negative value leaves
        ' CODLIB unfiltered.
        sSql &= IIf(iCdPar >= 0, " AND CODLIB=" & iCdPar, "")
        If Not iFlagEscludiComuneDaProvincia Then
            ' iIdComune and iidProvincia may hold a comma-separated list of ids; the first one is
            ' checked. A value that CInt cannot convert throws, and the method then returns 0.
            If iIdComune.Trim.Length > 0 AndAlso CInt(iIdComune.Split(","c)(0)) > 0 Then
                ' Example: iIdComune "12, 7" has first part 12, so " AND ANSCU0F.IdComune in
                ' (12,7)" is added. For "0,5" the first part is 0 and no filter is added.
                sSql &= " AND ANSCU0F.IdComune in (" & ListaInteri(iIdComune) & ")"
            End If
        Else
            If iidProvincia.Trim.Length > 0 AndAlso CInt(iidProvincia.Split(","c)(0)) > 0 Then
                sSql &= " AND ANSCU0F.IdProvincia in (" & ListaInteri(iidProvincia) & ")"
            End If
        End If
        If iFlagPersonali Then
            sSql &= " AND ANSCU0F.ADOZIONIPERSONALI=1"
        End If
        Try
            Dim dt As DataTable = Dbbind.Popola(sSql, err)
            ' A failed query leaves the database error in err.
            If dt Is Nothing Then Return 0
            ' Count(*) without GROUP BY always yields exactly one row, so row 0 exists whenever a
            ' table comes back.
            Return CInt(dt.Rows(0).Item(0))
        Catch ex As Exception
            ' On an exception, err is overwritten with the SQL text rather than the exception
            ' message.
            err = sSql
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Converts each comma-separated part with CInt and writes it back in invariant culture, so the
    ''' IN list holds only integer literals. Example: " 3 , 14" becomes "3,14". An empty part, as in
    ''' "12,,7", or any text CInt cannot convert throws InvalidCastException. GetCountAdozioni_2
    ''' calls this before its Try block, so that exception reaches its caller.
    ''' </summary>
    Private Function ListaInteri(ByVal iValori As String) As String
        Dim parti As String() = iValori.Split(","c)
        For i As Integer = 0 To parti.Length - 1
            parti(i) = CInt(parti(i).Trim).ToString(Globalization.CultureInfo.InvariantCulture)
        Next
        Return String.Join(",", parti)
    End Function

    ''' <summary>
    ''' Lists the ANADO0F rows for one codLib with the ANSCU0F, ANASPE0F, Comune and Provincia data.
    ''' iCodiceLibro is applied even when it is 0. Because all joins are inner, a row whose ANSCU0F
    ''' record lacks a matching Comune or Provincia is dropped. The SCUOLA column joins text with +,
    ''' so it is null when any part is null under SQL Server's default setting.
    ''' </summary>
    Public Function GetElencoScuolePerAdozioneLibro(ByVal iCodiceLibro As Integer, ByVal iIdComune As Integer, ByVal iIdProvincia As Integer, ByRef Err As String) As DataTable


        Dim Sql As String = "select ANSCU0F.CODSCU, " & _
            "      ANSCU0F.SCUOLA + ' - ' + Comune.Comune + ' (' + provincia.provincia +')' SCUOLA," & _
            "      CLASSE,SEZ,DESCRI " & _
            "  from anado0f,ANASPE0F,ANSCU0F,Comune,Provincia WHERE ANASPE0F.COD=  anado0f.SPE  " & _
            " AND codLib=" & iCodiceLibro & "  " & _
            " AND ANSCU0F.CODSCU=anado0f.CODSCU  " & _
            " and comune.idcomune=ANSCU0F.idcomune  " & _
            " and Provincia.IDProvincia=ANSCU0F.idprovincia"
        ' The comune and provincia filters are independent and can both apply.
        If iIdComune > 0 Then
            Sql &= " And ANSCU0F.idcomune=" & iIdComune
        End If
        If iIdProvincia > 0 Then
            Sql &= " And ANSCU0F.IDProvincia=" & iIdProvincia
        End If
        Sql &= "  " & _
           " ORDER BY CODSCU,CLASSE,SEZ"

        Try
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try


    End Function
    ''' <summary>
    ''' Returns distinct ANSCU0F and ANADO0F combinations by CODSCU, CLASSE, SEZ and SPE. The inner
    ''' join to comune adds the comune name and drops any ANSCU0F row without a matching idcomune.
    ''' The ADO filters use the same above-0 and non-blank rules as CreateWhereCond.
    ''' </summary>
    Public Function GetElencoScuoleConAdozioneRicerca(ByVal iFilterADO As Mapping.ANADO0F, _
        ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable


        Dim Sql As String = "SELECT distinct ANADO0F.CODSCU,ANSCU0F.Scuola , comune.comune,ANSCU0F.TipoIstituto, ANADO0F.CLASSE , ANADO0F.SEZ  " & _
            "             , ANASPE0F.Descri ,ANADO0F.SPE  FROM ANSCU0F,ANADO0F,ANASPE0F,comune WHERE ANSCU0F.CODSCU=ANADO0F.CODSCU  " & _
            " AND ANASPE0F.COD = ANADO0F.SPE  " & _
            " AND ANSCU0F.idcomune=comune.idcomune "
        Sql &= IIf(iFilterADO.CODSCU > 0, " AND (ANADO0F.CODSCU=" & iFilterADO.CODSCU & ")", "")
        Sql &= IIf(iFilterADO.CODLIB > 0, " AND (CODLIB=" & iFilterADO.CODLIB & ")", "")
        Sql &= IIf(iFilterADO.CODED > 0, " AND (CODED=" & iFilterADO.CODED & ")", "")
        Sql &= IIf(iFilterADO.CLASSE.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(CLASSE)))='" & iFilterADO.CLASSE.Replace("'", "''").ToUpper & "')", "")
        Sql &= IIf(iFilterADO.SEZ.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(SEZ)))='" & iFilterADO.SEZ.Replace("'", "''").ToUpper & "')", "")
        Sql &= IIf(iFilterADO.SPE > 0, " AND (ANADO0F.SPE=" & iFilterADO.SPE & ")", "")
        Sql &= " Order By ANSCU0F.Scuola,ANSCU0F.TipoIstituto, ANADO0F.CLASSE , ANADO0F.SEZ "

        Try
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Unlike the other overload, this one does not join comune. It filters on idComune,
    ''' IdProvincia and ADOZIONIPERSONALI instead. It has no ORDER BY, so rows arrive in whatever
    ''' order the server returns them.
    ''' </summary>
    Public Function GetElencoScuoleConAdozioneRicerca(ByVal iFilterADO As Mapping.ANADO0F, _
        ByVal iIdComune As Integer, ByVal iidProvincia As Integer, ByVal iFlagPersonali As Boolean, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
        Dim Sql As String = "SELECT distinct ANADO0F.CODSCU,ANSCU0F.Scuola ,ANSCU0F.TipoIstituto, ANADO0F.CLASSE , ANADO0F.SEZ  " & _
            "             , ANASPE0F.Descri ,ANADO0F.SPE  FROM ANSCU0F,ANADO0F,ANASPE0F WHERE ANSCU0F.CODSCU=ANADO0F.CODSCU  " & _
            " AND ANASPE0F.COD = ANADO0F.SPE"
        ' A value of 0 or less leaves out that filter. Both filters may apply together.
        Sql &= IIf(iIdComune > 0, " AND ANSCU0F.idComune =" & iIdComune, "")
        Sql &= IIf(iidProvincia > 0, " AND ANSCU0F.IdProvincia =" & iidProvincia, "")
        If iFlagPersonali Then
            Sql &= " AND ANSCU0F.adozionipersonali =1"
        End If
        Sql &= IIf(iFilterADO.CODSCU > 0, " AND (ANADO0F.CODSCU=" & iFilterADO.CODSCU & ")", "")
        Sql &= IIf(iFilterADO.CODLIB > 0, " AND (CODLIB=" & iFilterADO.CODLIB & ")", "")
        Sql &= IIf(iFilterADO.CODED > 0, " AND (CODED=" & iFilterADO.CODED & ")", "")
        Sql &= IIf(iFilterADO.CLASSE.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(CLASSE)))='" & iFilterADO.CLASSE.Replace("'", "''").ToUpper & "')", "")
        Sql &= IIf(iFilterADO.SEZ.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(SEZ)))='" & iFilterADO.SEZ.Replace("'", "''").ToUpper & "')", "")
        Sql &= IIf(iFilterADO.SPE > 0, " AND (ANADO0F.SPE=" & iFilterADO.SPE & ")", "")

        Try
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try


    End Function
    ''' <summary>
    ''' "WHERE 1=1" lets every fragment from CreateWhereCond begin with AND. An all-empty filter
    ''' therefore returns the whole table, ordered by IdAdozioni.
    ''' </summary>
    Public Function GetRecord(ByVal iFilter As Mapping.ANADO0F, ByRef Err As String) As DataTable

        Dim Sql As String = "SELECT ANN,NPROG,CODSCU,CODLIB,CODED,CLASSE,SEZ,SPE, " & _
                "       ADOZ,PAGINA,EDISCU,TIPO,STAMPATO,RAG,ANNOADO,FLAG, " & _
                "      Possesso,Consigliato,Tipologia,IdAdozioni " & _
                " FROM ANADO0F " & _
            " WHERE 1=1"

        Sql &= CreateWhereCond(iFilter)
        Sql &= " ORDER BY IdAdozioni "
        Try
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Counts the whole table. If Popola gives back no table, the Rows access throws and 0 is
    ''' returned, so 0 can mean an empty table or a failure. Err tells the two apart only if Popola
    ''' set it.
    ''' </summary>
    Public Function GetCount(ByRef Err As String) As Integer

        Dim Sql As String = "SELECT Count(*) FROM ANADO0F "

        Dim Qta As Integer = 0
        Try
            Dim dt As DataTable = Dbbind.Popola(Sql, Err)
            Qta = CInt(dt.Rows(0).Item(0))
            Return Qta
        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Copies every row of dtANADO0F into ANADO0F with SqlBulkCopy. No ColumnMappings are set, so
    ''' columns are matched by position, and the DataTable's column order must follow the table's.
    ''' The connection is declared before the outer Try so that every catch can close it.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtANADO0F As DataTable, ByRef Err As String) As Boolean
        Dim sqlConnection As New SqlClient.SqlConnection

        Try

            Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
            sqlConnection.ConnectionString = strConnectionString

            Try
                ' An open failure replaces the real exception with a fixed message.
                If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim cpy As SqlClient.SqlBulkCopy
            cpy = New SqlClient.SqlBulkCopy(sqlConnection)
            cpy.DestinationTableName = "ANADO0F"
            Try
                cpy.WriteToServer(dtANADO0F)
            Catch ex As Exception
                ' A copy failure reports only ex.Message, while the outer catch reports
                ' ex.ToString with the stack trace.
                Err = ex.Message
                cpy.Close()
                If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
                Return False

            End Try

            If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
            Return True

        Catch ex As Exception
            If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
            Err = ex.ToString
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Writes all 20 columns from iRecord, with text quoted and quotes doubled, numbers via
    ''' ToString, and FLAG stored as 1 or 0. Every text field must be non-Nothing, because .Replace
    ''' is called on each one. NPROG and IdAdozioni are inserted exactly as given.
    ''' </summary>
    Public Function Inserisci(ByVal iRecord As Mapping.ANADO0F, ByRef Err As String) As Boolean

        Dim Sql As String = "INSERT INTO ANADO0F " & _
            " (ANN  , NPROG  , CODSCU  , CODLIB  , CODED  , CLASSE  , SEZ " & _
            ", SPE  , ADOZ , PAGINA , EDISCU , TIPO , STAMPATO , RAG , ANNOADO , FLAG " & _
            ", Possesso , Consigliato , Tipologia , IdAdozioni) " & _
            "VALUES ('" & iRecord.ANN.Replace("'", "''") & "'," & iRecord.NPROG.ToString & "," & iRecord.CODSCU.ToString & "," & iRecord.CODLIB.ToString & "," & iRecord.CODED.ToString & ",'" & iRecord.CLASSE.Replace("'", "''") & "','" & iRecord.SEZ.Replace("'", "''") & "'," & iRecord.SPE.ToString & ",'" & iRecord.ADOZ.Replace("'", "''") & "'," & iRecord.PAGINA.ToString & "," & iRecord.EDISCU.ToString & ",'" & iRecord.TIPO.Replace("'", "''") & "','" & iRecord.STAMPATO.Replace("'", "''") & "','" & iRecord.RAG.Replace("'", "''") & "','" & iRecord.ANNOADO.Replace("'", "''") & "'," & IIf(iRecord.FLAG, 1, 0) & ",'" & iRecord.Possesso.Replace("'", "''") & "','" & iRecord.Consigliato.Replace("'", "''") & "','" & iRecord.Tipologia.Replace("'", "''") & "'," & iRecord.IdAdozioni.ToString & ")"

        Try

            Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
            ' The connection is created inside the Try, so the outer catch cannot reach it. The
            ' Finally around ExecuteNonQuery is what closes it after a failed execute.
            Dim sqlConnection As New SqlClient.SqlConnection

            sqlConnection.ConnectionString = strConnectionString

            Try
                If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim sqlCommand As SqlClient.SqlCommand = sqlConnection.CreateCommand()

            sqlCommand.CommandText = Sql
            sqlCommand.Connection = sqlConnection
            Try
                ' An execution error passes through the Finally, which closes the connection, to
                ' the outer catch, which returns False with ex.ToString in Err.
                sqlCommand.ExecuteNonQuery()
            Finally
                If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
            End Try

            If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
            Return True

        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Updates every column from iRecord on the rows whose NPROG is iRecord.NPROG. Returns True
    ''' even when no row matched, because the affected-row count is not read.
    ''' </summary>
    Public Function Modifica(ByVal iRecord As Mapping.ANADO0F, ByRef Err As String) As Boolean

        ' NPROG is also in the SET list. It is set to the same value used in the WHERE, so the key
        ' of the matched rows does not change.
        Dim Sql As String = "UPDATE ANADO0F " & _
                "SET" & _
                " ANN = '" & iRecord.ANN.Replace("'", "''") & "', " & _
                " NPROG = " & iRecord.NPROG.ToString & ", " & _
                " CODSCU = " & iRecord.CODSCU.ToString & ", " & _
                " CODLIB = " & iRecord.CODLIB.ToString & ", " & _
                " CODED = " & iRecord.CODED.ToString & ", " & _
                " CLASSE = '" & iRecord.CLASSE.Replace("'", "''") & "', " & _
                " SEZ = '" & iRecord.SEZ.Replace("'", "''") & "', " & _
                " SPE = " & iRecord.SPE.ToString & ", " & _
                " ADOZ = '" & iRecord.ADOZ.Replace("'", "''") & "', " & _
                " PAGINA = " & iRecord.PAGINA.ToString & ", " & _
                " EDISCU = " & iRecord.EDISCU.ToString & ", " & _
                " TIPO = '" & iRecord.TIPO.Replace("'", "''") & "', " & _
                " STAMPATO = '" & iRecord.STAMPATO.Replace("'", "''") & "', " & _
                " RAG = '" & iRecord.RAG.Replace("'", "''") & "', " & _
                " ANNOADO = '" & iRecord.ANNOADO.Replace("'", "''") & "', " & _
                " FLAG = " & IIf(iRecord.FLAG, 1, 0) & ", " & _
                " Possesso = '" & iRecord.Possesso.Replace("'", "''") & "', " & _
                " Consigliato = '" & iRecord.Consigliato.Replace("'", "''") & "', " & _
                " Tipologia = '" & iRecord.Tipologia.Replace("'", "''") & "', " & _
                " IdAdozioni = " & iRecord.IdAdozioni.ToString

        Dim myWhere As String = IIf(iRecord.NPROG > 0, " AND (NPROG=" & iRecord.NPROG & ")", "")

        ' When the record has no NPROG above 0, nothing is updated and the method returns False.
        ' This keeps an empty record from rewriting the whole table.
        If Not String.IsNullOrEmpty(myWhere) Then
            ' "(NPROG = NPROG)" is true for any non-null NPROG, so only the appended condition
            ' decides the match. Example: NPROG 42 gives "WHERE ((NPROG = NPROG)  AND (NPROG=42))
            ' ".
            Sql &= " WHERE ((NPROG = NPROG) "
            Sql &= myWhere
            Sql &= ") "
        Else
            Return False
        End If

        Try

            Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
            Dim sqlConnection As New SqlClient.SqlConnection

            sqlConnection.ConnectionString = strConnectionString

            Try
                If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim sqlCommand As SqlClient.SqlCommand = sqlConnection.CreateCommand()

            sqlCommand.CommandText = Sql
            sqlCommand.Connection = sqlConnection
            Try
                ' The Finally closes the connection whether or not the update throws, and the
                ' close after it then finds the connection already closed.
                sqlCommand.ExecuteNonQuery()
            Finally
                If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
            End Try

            If sqlConnection.State = ConnectionState.Open Then sqlConnection.Close()

            Return True

        Catch ex As Exception
            ' On an execution error it returns False and sets Err.
            Err = ex.ToString
            Return False
        End Try

    End Function

    ''' <summary>
    ''' With bDeleteAll True, iRecord is never read and the statement deletes every row of ANADO0F.
    ''' Otherwise the WHERE is built by CreateWhereCond, so each set field narrows the delete.
    ''' Example: only CODSCU 7 set gives "DELETE FROM ANADO0F WHERE ((1 = 1)  AND (CODSCU=7)) ".
    ''' </summary>
    Public Function Cancella(ByVal iRecord As Mapping.ANADO0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean

        Dim Sql As String = "DELETE FROM ANADO0F "

        If Not bDeleteAll Then

            Dim myWhere As String = CreateWhereCond(iRecord)

            If Not String.IsNullOrEmpty(myWhere) Then
                Sql &= "WHERE ((1 = 1) "
                Sql &= myWhere
                Sql &= ") "
            Else
                ' An all-empty filter returns False without touching the database and leaves Err
                ' unchanged.
                Return False
            End If

        End If

        Try

            Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
            Dim sqlConnection As New SqlClient.SqlConnection

            sqlConnection.ConnectionString = strConnectionString

            Try
                If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim sqlCommand As SqlClient.SqlCommand = sqlConnection.CreateCommand()

            sqlCommand.CommandText = Sql
            sqlCommand.Connection = sqlConnection
            Try
                ' The affected-row count is not read, so a filter that matches nothing still
                ' returns True.
                sqlCommand.ExecuteNonQuery()
            Finally
                If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
            End Try

            If sqlConnection.State = ConnectionState.Open Then sqlConnection.Close()

            Return True

        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Deletes every ANADO0F row with the given CODSCU, with no check on the value, so 0 deletes
    ''' the rows whose CODSCU is 0.
    ''' </summary>
    Public Function CancellaPerCodiceScuola(ByVal iCodiceScuola As Integer, ByRef Err As String) As Boolean

        Dim Sql As String = "DELETE FROM ANADO0F " & " WHERE CODSCU= " & iCodiceScuola

        Try

            Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
            Dim sqlConnection As New SqlClient.SqlConnection

            sqlConnection.ConnectionString = strConnectionString

            Try
                If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim sqlCommand As SqlClient.SqlCommand = sqlConnection.CreateCommand()

            sqlCommand.CommandText = Sql
            sqlCommand.Connection = sqlConnection
            Try
                sqlCommand.ExecuteNonQuery()
            Finally
                If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
            End Try

            If sqlConnection.State = ConnectionState.Open Then sqlConnection.Close()

            Return True

        Catch ex As Exception
            ' Only the connection-open failure sets Err. A failed delete returns False and leaves
            ' Err unchanged.
            Return False
        End Try

    End Function
    ''' <summary>
    ''' The subquery collects the CODSCU values of ANADO0F rows whose ANSCU0F record has the given
    ''' idcomune. The outer delete then removes every ANADO0F row with one of those codes. Example:
    ''' if codes 10 and 11 have idcomune 5, passing 5 deletes all rows with CODSCU 10 or 11.
    ''' </summary>
    Public Function CancellaPerCodiceComune(ByVal iCodiceComune As Integer, ByRef Err As String) As Boolean

        Dim Sql As String = "DELETE FROM ANADO0F " & _
            " WHERE CODSCU in (sELECT  ANADO0F.CODSCU " & _
            "                    FROM  ANSCU0F,ANADO0F  " & _
            "                  WHERE ANSCU0F.CODSCU=ANADO0F.CODSCU " & _
            "                     and ANSCU0F.idcomune=" & iCodiceComune & ")"


        Try

            Dim strConnectionString As String = PublicVariabili.Connessione.VarConnectionString
            Dim sqlConnection As New SqlClient.SqlConnection

            sqlConnection.ConnectionString = strConnectionString

            Try
                If sqlConnection.State = ConnectionState.Closed Then sqlConnection.Open()
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim sqlCommand As SqlClient.SqlCommand = sqlConnection.CreateCommand()

            sqlCommand.CommandText = Sql
            sqlCommand.Connection = sqlConnection
            Try
                sqlCommand.ExecuteNonQuery()
            Finally
                If sqlConnection.State <> ConnectionState.Closed Then sqlConnection.Close()
            End Try

            If sqlConnection.State = ConnectionState.Open Then sqlConnection.Close()

            Return True

        Catch ex As Exception
            ' As in CancellaPerCodiceScuola, an execution error returns False without setting Err.
            Return False
        End Try

    End Function

End Class
End Namespace
