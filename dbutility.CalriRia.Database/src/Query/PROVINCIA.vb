Imports System.Data.SqlClient

Namespace Query
Public Class PROVINCIA
    ''' <summary>
    ''' False comes back only if the query call throws. Otherwise the result is True, with iResult
    ''' holding the highest IDPROVINCIA, or 0 when MAX returns NULL on an empty table.
    ''' </summary>
    Public Function GetMaxCOD(ByRef iResult As Integer, ByRef Err As String) As Boolean
        Dim selectSQL As String = "SELECT MAX(IDPROVINCIA) FROM PROVINCIA"
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(selectSQL, Err)
        Catch ex As Exception
            Return False
        End Try
        Try
            iResult = Convert.ToInt32(idt.Rows(0).Item(0))
        Catch ex As Exception
            iResult = 0
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Each clause opens with " AND " to extend "WHERE 1=1". An IDPROVINCIA of zero or less and
    ''' blank strings are skipped, and every string property must be non-Nothing because Trim runs
    ''' on it.
    ''' </summary>
    Private Function CreateWhereCond(ByVal iFilter As Mapping.PROVINCIA, ByVal IFlagLike As Boolean) As String
        Dim Sql As String = String.Empty
        Sql += IIf(iFilter.IDPROVINCIA > 0, " AND (IDPROVINCIA=" & iFilter.IDPROVINCIA & ")", "")
        Sql += IIf(iFilter.PROVINCIA.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(PROVINCIA))) Like '" & iFilter.PROVINCIA.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(PROVINCIA))) ='" & iFilter.PROVINCIA.Trim.Replace("'", "''").ToUpper & "'"), "")
        ' The property CAPUOLOGOPROVINCIA is matched against the column CAPOLUOGOPROVINCIA. Like
        ' the other text filters, it is trimmed, uppercased and quote-doubled, with a trailing %
        ' when IFlagLike is True.
        Sql += IIf(iFilter.CAPUOLOGOPROVINCIA.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(CAPOLUOGOPROVINCIA))) Like '" & iFilter.CAPUOLOGOPROVINCIA.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(CAPOLUOGOPROVINCIA))) ='" & iFilter.CAPUOLOGOPROVINCIA.Trim.Replace("'", "''").ToUpper & "'"), "")
        Sql += IIf(iFilter.NOMEPROVINCIA.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(NOMEPROVINCIA))) Like '" & iFilter.NOMEPROVINCIA.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(NOMEPROVINCIA))) ='" & iFilter.NOMEPROVINCIA.Trim.Replace("'", "''").ToUpper & "'"), "")
        Return Sql
    End Function
    ''' <summary>
    ''' An ID of zero or less omits the WHERE clause and returns all provinces ordered by Provincia.
    ''' An exception yields Nothing.
    ''' </summary>
    Public Function GetRecord(ByVal iIDPROVINCIA As Integer, ByRef Err As String) As DataTable
        Dim Sqlt As String = "SELECT IdProvincia,idRegione,Provincia,nomeprovincia,CapoluogoProvincia   FROM PROVINCIA "
        If iIDPROVINCIA > 0 Then Sqlt += "WHERE IdProvincia=" & iIDPROVINCIA
        Sqlt += " ORDER BY Provincia "
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(Sqlt, Err)
        Catch ex As Exception
            Return Nothing
        End Try
        Return idt
    End Function
    ''' <summary>
    ''' On an exception this returns Nothing without writing ex.Message into Err. Err then holds
    ''' only what the Dbbind.Popola call left in it.
    ''' </summary>
    Public Function GetRecord(ByVal iFilter As Mapping.PROVINCIA, ByRef Err As String, ByVal IflagLikea As Boolean) As DataTable
        Dim Sqlt As String = "SELECT IdProvincia,idRegione,Provincia,nomeprovincia,CapoluogoProvincia   FROM PROVINCIA WHERE 1=1"
        Sqlt += CreateWhereCond(iFilter, IflagLikea)
        Sqlt += " ORDER BY Provincia"
        Dim idt As DataTable = Nothing
        Try
            idt = Dbbind.Popola(Sqlt, Err)
        Catch ex As Exception
            Return Nothing
        End Try
        Return idt
    End Function
End Class
End Namespace
