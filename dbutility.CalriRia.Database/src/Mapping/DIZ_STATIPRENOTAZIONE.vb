' Loads one lookup row by a string key into an integer id and a description through the
' query-layer class DIZ_STATIPRENOTAZIONI. It also forwards filter instances to that class's
' filter query.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_STATIPRENOTAZIONE

	Public id As Integer = -1
	Public Descrizione As String = ""

	Public Sub New()
		id = -1
		Descrizione = ""
	End Sub

	Public Sub New(ByVal iCodice As String, ByRef Err As String)
		id = -1
		Descrizione = ""

		Dim dizStatoPren As New dbutility.CalriRia.Database.Query.DIZ_STATIPRENOTAZIONI
		Dim dt As DataTable = dizStatoPren.GetRecord(iCodice, Err)
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		' id takes the converted key only once a row exists; with no row it stays -1, and a
		' non-numeric key that does match throws here.
		id = CInt(iCodice)
		Descrizione = dt.Rows(0).Item("Descrizione")
	End Sub
	Public Function GetRecord_AsDataTable(iFilter As DIZ_STATIPRENOTAZIONE, ByRef Err As String, IflagLike As Boolean) As DataTable
		Dim dizStatioPren As New dbutility.CalriRia.Database.Query.DIZ_STATIPRENOTAZIONI
		Return dizStatioPren.GetRecordBYFiltri(iFilter, Err, IflagLike)
	End Function

End Class
End Namespace
