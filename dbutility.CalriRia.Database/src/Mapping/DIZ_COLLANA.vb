' Maps one lookup row to public fields. The keyed constructor loads it through the query-layer
' class of the same name. The filter method passes a caller-built instance to that layer and
' returns its DataTable as is.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_COLLANA

	Public Codice As Integer = -1
	Public Descrizione As String = ""

	Public Sub New()
		Codice = -1
		Descrizione = ""
	End Sub

	Public Sub New(ByVal iCodice As Integer, ByRef Err As String)
		Codice = -1
		Descrizione = ""
		Dim M_DIZ_COLLANA As New dbutility.CalriRia.Database.Query.DIZ_COLLANA
		Dim dt As DataTable = M_DIZ_COLLANA.GetRecord(iCodice, Err)
		' A null or empty result leaves Codice at -1, which callers can test to detect a miss.
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		Codice = iCodice
		Descrizione = dt.Rows(0).Item("Descrizione")
	End Sub
	Public Function GetRecord_AsDataTable(iFilter As DIZ_COLLANA, ByRef Err As String, IflagLike As Boolean) As DataTable
		Dim M_DIZ_COLLANA As New dbutility.CalriRia.Database.Query.DIZ_COLLANA
		Return M_DIZ_COLLANA.GetRecordBYFiltri(iFilter, Err, IflagLike)
	End Function

End Class
End Namespace
