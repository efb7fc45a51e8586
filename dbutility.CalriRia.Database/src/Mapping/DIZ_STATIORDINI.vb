' Loads one lookup row by a string key into an integer id and a description through the same-named
' query-layer class. It also forwards filter instances to that layer's filter query.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_STATIORDINI

	Public id As Integer = -1
	Public Descrizione As String = ""

	Public Sub New()
		id = -1
		Descrizione = ""
	End Sub

	Public Sub New(ByVal iCodice As String, ByRef Err As String)
		id = -1
		Descrizione = ""

		Dim dizStatiOrdini As New dbutility.CalriRia.Database.Query.DIZ_STATIORDINI
		Dim dt As DataTable = dizStatiOrdini.GetRecord(iCodice, Err)
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		' The key is converted only after a row is found, e.g. "3" becomes id 3; a key that is not
		' numeric throws on this conversion.
		id = CInt(iCodice)
		Descrizione = dt.Rows(0).Item("Descrizione")
	End Sub
	Public Function GetRecord_AsDataTable(iFilter As DIZ_STATIORDINI, ByRef Err As String, IflagLike As Boolean) As DataTable
		Dim dizStatiOrdini As New dbutility.CalriRia.Database.Query.DIZ_STATIORDINI
		Return dizStatiOrdini.GetRecordBYFiltri(iFilter, Err, IflagLike)
	End Function

End Class
End Namespace
