' Maps one lookup row with an ID, a description and a sub-type string to public fields. The keyed
' constructor fills them through the same-named query-layer class. The filter method forwards a
' caller-built instance to that layer and returns the DataTable it gives.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_PROVENIENZAMAGAZZINO

	Public ID As Integer = -1
	Public Descrizione As String = ""
	Public subTipo As String = ""

	Public Sub New()
		ID = -1
		Descrizione = ""
		subTipo = ""
	End Sub

	Public Sub New(ByVal iid As Integer, ByRef Err As String)
		ID = -1
		Descrizione = ""
		subTipo = ""
		Dim M_DIZ_PROVENIENZAMAGAZZINO As New dbutility.CalriRia.Database.Query.DIZ_PROVENIENZAMAGAZZINO
		Dim dt As DataTable = M_DIZ_PROVENIENZAMAGAZZINO.GetRecord(iid, Err)
		' On no match ID stays -1 and both strings stay empty, because ID is set only once a row
		' exists.
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		ID = iid
		Descrizione = dt.Rows(0).Item("Descrizione")
		subTipo = dt.Rows(0).Item("subTipo")
	End Sub
	Public Function GetRecord_AsDataTable(iFilter As DIZ_PROVENIENZAMAGAZZINO, ByRef Err As String, IflagLike As Boolean) As DataTable
		Dim M_DIZ_PROVENIENZAMAGAZZINO As New dbutility.CalriRia.Database.Query.DIZ_PROVENIENZAMAGAZZINO
		Return M_DIZ_PROVENIENZAMAGAZZINO.GetRecordBYFiltri(iFilter, Err, IflagLike)
	End Function

End Class
End Namespace
