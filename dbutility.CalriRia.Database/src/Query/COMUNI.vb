Imports System.Data.SqlClient

Namespace Query
Public Class COMUNI
    ''' <summary>
    ''' Returns False, leaving iResult untouched, only when the query call throws; any later failure
    ''' still returns True with iResult set to 0.
    ''' </summary>
    Public Function GetMaxCOD(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim selectSQL As String = "SELECT MAX(IDCOMUNE) FROM COMUNE"
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(selectSQL, Err)
        Catch ex As Exception
            Return False
        End Try
        Try
            ' An empty COMUNE table makes MAX yield NULL, and Convert.ToInt32 on DBNull throws, so
            ' the catch sets 0. A Nothing table or a missing row also ends here.
            iResult = Convert.ToInt32(idt.Rows(0).Item(0))
        Catch ex As Exception
            iResult = 0
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Builds zero or more clauses, each opening with " AND " so they follow "WHERE 1=1". An ID of
    ''' zero or less, or a blank string, adds nothing. String properties must not be Nothing, since
    ''' Trim runs on them.
    ''' </summary>
    Private Function CreateWhereCond(ByVal iFilter As Mapping.COMUNI, ByVal IFlagLike As Boolean) As String
        Dim Sql As String = String.Empty
        Sql += IIf(iFilter.IDCOMUNE > 0, " AND (IDCOMUNE=" & iFilter.IDCOMUNE & ")", "")
        Sql += IIf(iFilter.IDPROVINCIA > 0, " AND (IDPROVINCIA=" & iFilter.IDPROVINCIA & ")", "")
        ' The text is trimmed, uppercased and quote-doubled, then compared to the trimmed,
        ' uppercased column. With IFlagLike a trailing % makes it a prefix match, e.g. " d'ar"
        ' gives Like 'D''AR%'.
        Sql += IIf(iFilter.COMUNE.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(COMUNE))) Like '" & iFilter.COMUNE.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(COMUNE))) ='" & iFilter.COMUNE.Trim.Replace("'", "''").ToUpper & "'"), "")
        Sql += IIf(iFilter.CODICECOMUNE.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(CODICECOMUNE))) Like '" & iFilter.CODICECOMUNE.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(CODICECOMUNE))) ='" & iFilter.CODICECOMUNE.Trim.Replace("'", "''").ToUpper & "'"), "")
        Sql += IIf(iFilter.CAP.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(CAP))) Like '" & iFilter.CAP.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(CAP))) ='" & iFilter.CAP.Trim.Replace("'", "''").ToUpper & "'"), "")
        Return Sql
    End Function
    ''' <summary>
    ''' An ID of zero or less drops the WHERE clause, so every row comes back ordered by name. An
    ''' exception returns Nothing without setting Err here.
    ''' </summary>
    Public Function GetRecord(ByVal iIDComune As Integer, ByRef Err As String) As DataTable
        Dim Sqlt As String = "SELECT idComune,IdProvincia,Comune,CodiceComunediNascita,Cap FROM COMUNE "
        If iIDComune > 0 Then Sqlt += "WHERE IDCOMUNE=" & iIDComune
        Sqlt += " ORDER BY Comune "
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(Sqlt, Err)
        Catch ex As Exception
            Return Nothing
        End Try
        Return idt
    End Function
    Public Function GetRecord(ByVal iCodiceComune As String, ByRef Err As String) As DataTable
        Dim Sqlt As String = "SELECT idComune,IdProvincia,Comune,CodiceComunediNascita,Cap FROM COMUNE "
        ' Only the emptiness test trims. The value goes into the query untrimmed with its quotes
        ' doubled, and a Nothing argument throws before the Try.
        If iCodiceComune.Trim.Length > 0 Then Sqlt += "WHERE CodiceComuneDiNascita='" & iCodiceComune.Replace("'", "''") & "'"
        Sqlt += " ORDER BY Comune "
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(Sqlt, Err)
        Catch ex As Exception
            Return Nothing
        End Try
        Return idt
    End Function
    Public Function GetRecord(ByVal iFilter As Mapping.COMUNI, ByRef Err As String, ByVal IflagLikea As Boolean) As DataTable
        Dim Sqlt As String = "SELECT idComune,IdProvincia,Comune,CodiceComunediNascita,Cap   FROM COMUNE WHERE 1=1 "
        Sqlt += CreateWhereCond(iFilter, IflagLikea)
        Sqlt += " ORDER BY COMUNE"
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(Sqlt, Err)
        Catch ex As Exception
            ' Only this overload copies the exception message into Err before returning Nothing.
            Err = ex.Message
            Return Nothing
        End Try
        Return idt
    End Function
End Class
End Namespace
