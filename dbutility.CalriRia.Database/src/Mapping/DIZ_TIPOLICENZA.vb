' Maps a lookup row with an integer code and a description, loading it by key through the
' same-named query-layer class. It also forwards filter instances to that class's filter query.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_TIPOLICENZA

	Public Codice As Integer = 0
	''' <summary>
	''' The defaults here are code 0 and description "DEMO", and a failed keyed load leaves them, so
	''' a missing record reads as that value pair.
	''' </summary>
	Public Descrizione As String = "DEMO"

	Public Sub New()
		Codice = 0
		Descrizione = "DEMO"
	End Sub

	Public Sub New(ByVal iCodice As Integer, ByRef Err As String)
		Codice = 0
		Descrizione = "DEMO"
		Dim m_DIZTipoLicenza As New dbutility.CalriRia.Database.Query.DIZ_TIPOLICENZA
		Dim dt As DataTable = m_DIZTipoLicenza.GetRecord(iCodice, Err)
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		Codice = iCodice
		Descrizione = dt.Rows(0).Item("Descrizione")
	End Sub
	Public Function GetRecord_AsDataTable(iFilter As DIZ_TIPOLICENZA, ByRef Err As String, IflagLike As Boolean) As DataTable
		Dim M_DIZ_TIPOLICENZA As New dbutility.CalriRia.Database.Query.DIZ_TIPOLICENZA
		Return M_DIZ_TIPOLICENZA.GetRecordBYFiltri(iFilter, Err, IflagLike)
	End Function

End Class
End Namespace
