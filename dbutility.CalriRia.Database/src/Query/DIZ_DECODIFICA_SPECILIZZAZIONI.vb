Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Namespace Query
Public Class DIZ_DECODIFICA_SPECILIZZAZIONI
    ''' <summary>
    ''' Looks up rows whose CODICE_SPE equals ICodice exactly, with single quotes doubled. Unlike
    ''' most lookups here, an exception is also copied into Err before Nothing is returned.
    ''' </summary>
    Function GetRecord(ByVal ICodice As String, ByRef Err As String) As DataTable
        Dim sSQL As String
        sSQL = "SELECT CODICE_SPE,DECODIFICA  From DIZ_DECODIFICA_SPECILIZZAZIONI Where CODICE_SPE='" & Replace(ICodice, "'", "''") & "'"
        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            Err = ex.Message
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Starts from "Where 1=1" so each filter can be appended with " And" whether or not an earlier
    ''' one was added. A blank field adds no condition. Otherwise the column is trimmed and
    ''' uppercased on the server and compared to the uppercased value, as a prefix match when
    ''' IFlagLike is True, so "ab" yields like 'AB%'. With both fields blank, the whole table is
    ''' returned.
    ''' </summary>
    Function GetRecordBYFiltri(ByVal iClasse As dbutility.CalriRia.Database.Mapping.DIZ_DECODIFICA_SPECILIZZAZIONI, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim sSQL As String
        sSQL = "SELECT CODICE_SPE,DECODIFICA  From DIZ_DECODIFICA_SPECILIZZAZIONI" & _
                 " Where 1=1"

        ' IIf evaluates both branches, so CODICE_SPE and DECODIFICA must not be Nothing; the
        ' exception would occur before the Try and reach the caller.
        sSQL = sSQL & IIf(iClasse.CODICE_SPE.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(CODICE_SPE))) like '" & iClasse.CODICE_SPE.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(CODICE_SPE))) = '" & iClasse.CODICE_SPE.Trim.ToUpper.Replace("'", "''") & "'"), "")
        sSQL = sSQL & IIf(iClasse.DECODIFICA.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(DECODIFICA))) like '" & iClasse.DECODIFICA.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(DECODIFICA))) = '" & iClasse.DECODIFICA.Trim.ToUpper.Replace("'", "''") & "'"), "")

        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception
            Err = ex.Message
            Return Nothing
        End Try

    End Function
End Class
End Namespace
