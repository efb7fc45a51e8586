Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Namespace Query
Public Class DIZ_PROVENIENZAMAGAZZINO
    ''' <summary>
    ''' Val reads the leading number of ICodice, so "12x" queries id=12, and a blank or non-numeric
    ''' code queries id=0.
    ''' </summary>
    Function GetRecord(ByVal ICodice As String, ByRef Err As String) As DataTable
        Dim sSQL As String
        sSQL = "SELECT ID,DESCRIZIONE,SUBTIPO  From DIZ_PROVENIENZAMAGAZZINO Where id=" & Val(ICodice)
        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Uses the same 1=1 filter pattern. ID adds an exact condition only when it is positive.
    ''' Descrizione and subTipo add a trimmed, uppercased equality, or a prefix LIKE when IFlagLike
    ''' is True. Both strings must be non-Nothing, because they are read before the Try.
    ''' </summary>
    Function GetRecordBYFiltri(ByVal iClasse As dbutility.CalriRia.Database.Mapping.DIZ_PROVENIENZAMAGAZZINO, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim sSQL As String
        sSQL = "SELECT ID,DESCRIZIONE,SUBTIPO  From DIZ_PROVENIENZAMAGAZZINO" & _
                 " Where 1=1"

        sSQL = sSQL & IIf(iClasse.ID > 0, " And Id=" & iClasse.ID, "")
        sSQL = sSQL & IIf(iClasse.Descrizione.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Descrizione))) like '" & iClasse.Descrizione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Descrizione))) = '" & iClasse.Descrizione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        sSQL = sSQL & IIf(iClasse.subTipo.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(subTipo))) like '" & iClasse.subTipo.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(subTipo))) = '" & iClasse.subTipo.Trim.ToUpper.Replace("'", "''") & "'"), "")
        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function
End Class
End Namespace
