' Maps a lookup row keyed by a string code to a code and a description, loading it through the
' same-named query-layer class. Filter instances are forwarded to that class's filter query.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_TIPOSTAMPEDISTRIBUTORE

	Public Codice As String = ""
	Public Descrizione As String = ""

	Public Sub New()
		Codice = ""
		Descrizione = ""
	End Sub

	Public Sub New(ByVal iCodice As String, ByRef Err As String)
		Codice = ""
		Descrizione = ""
		Dim M_DIZ_TIPOSTAMPEDISTRIBUTORE As New dbutility.CalriRia.Database.Query.DIZ_TIPOSTAMPEDISTRIBUTORE
		Dim dt As DataTable = M_DIZ_TIPOSTAMPEDISTRIBUTORE.GetRecord(iCodice, Err)
		' With a null or empty result both fields stay empty; only the first row is read, so any
		' further rows are ignored.
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		Codice = iCodice
		Descrizione = dt.Rows(0).Item("Descrizione")
	End Sub
	Public Function GetRecord_AsDataTable(iFilter As DIZ_TIPOSTAMPEDISTRIBUTORE, ByRef Err As String, IflagLike As Boolean) As DataTable
		Dim M_DIZ_TIPOSTAMPEDISTRIBUTORE As New dbutility.CalriRia.Database.Query.DIZ_TIPOSTAMPEDISTRIBUTORE
		Return M_DIZ_TIPOSTAMPEDISTRIBUTORE.GetRecordBYFiltri(iFilter, Err, IflagLike)
	End Function

End Class
End Namespace
