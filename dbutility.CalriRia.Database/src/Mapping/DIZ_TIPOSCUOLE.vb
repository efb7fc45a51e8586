' Maps a lookup row keyed by a string code to public fields, loading it by key through the
' same-named query-layer class. It also forwards filter instances to that class's filter query.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_TIPOSCUOLE

	Public Codice As String = ""
	Public Descrizione As String = ""

	Public Sub New()
		Codice = ""
		Descrizione = ""
	End Sub

	Public Sub New(ByVal iCodice As String, ByRef Err As String)
		Codice = ""
		Descrizione = ""
		Dim M_DIZ_TIPOSCUOLE As New dbutility.CalriRia.Database.Query.DIZ_TIPOSCUOLE
		Dim dt As DataTable = M_DIZ_TIPOSCUOLE.GetRecord(iCodice, Err)
		' A miss leaves Codice as an empty string, which lets a caller tell that no row was found;
		' on a hit the key is kept as given, not read back from the row.
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		Codice = iCodice
		Descrizione = dt.Rows(0).Item("Descrizione")
	End Sub
	Public Function GetRecord_AsDataTable(iFilter As DIZ_TIPOSCUOLE, ByRef Err As String, IflagLike As Boolean) As DataTable
		Dim M_DIZ_TIPOSCUOLE As New dbutility.CalriRia.Database.Query.DIZ_TIPOSCUOLE
		Return M_DIZ_TIPOSCUOLE.GetRecordBYFiltri(iFilter, Err, IflagLike)
	End Function

End Class
End Namespace
