' Maps a lookup row keyed by a string code to a code, a description and a TipoTabella marker,
' loading it through the same-named query-layer class. Filter instances go to that class's filter
' query.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_TIPOSOGGETTO

	Public Codice As String = ""
	Public Descrizione As String = ""
	''' <summary>
	''' TipoTabella defaults to "*" and neither constructor reads it from the row, so it changes
	''' only when a caller assigns it.
	''' </summary>
	Public TipoTabella As String = "*"

	Public Sub New()
		Codice = ""
		Descrizione = ""
		TipoTabella = "*"
	End Sub

	Public Sub New(ByVal iCodice As String, ByRef Err As String)
		Codice = ""
		Descrizione = ""
		TipoTabella = "*"
		Dim M_DIZ_TIPOSOGGETTO As New dbutility.CalriRia.Database.Query.DIZ_TIPOSOGGETTO
		Dim dt As DataTable = M_DIZ_TIPOSOGGETTO.GetRecord(iCodice, Err)
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		Codice = iCodice
		Descrizione = dt.Rows(0).Item("Descrizione")
	End Sub
	Public Function GetRecord_AsDataTable(iFilter As DIZ_TIPOSOGGETTO, ByRef Err As String, IflagLike As Boolean) As DataTable
		Dim M_DIZ_TIPOSOGGETTO As New dbutility.CalriRia.Database.Query.DIZ_TIPOSOGGETTO
		Return M_DIZ_TIPOSOGGETTO.GetRecordBYFiltri(iFilter, Err, IflagLike)
	End Function

End Class
End Namespace
