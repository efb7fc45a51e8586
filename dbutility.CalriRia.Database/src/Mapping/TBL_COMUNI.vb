' Maps a row of the Tbl_Comuni query class to the public fields Id, Cod, Prov, Citta, cap, regione
' and Prefisso. The id constructor fills one instance. The _GetElencoCitta overloads select rows
' either by a Citta value or by a filter instance and return either the raw DataTable or a list of
' new instances, one per row. The list variants return an empty list, not Nothing, when the query
' yields no rows.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class TBL_COMUNI

	Public Id As Integer = -1
	Public Cod As String = ""
	Public Prov As String = ""
	Public Citta As String = ""
	Public cap As String = ""
	Public regione As String = ""
	Public Prefisso As String = ""

	Public Sub New()
		Me.Id = -1
		Me.Cod = ""
		Me.Prov = ""
		Me.Citta = ""
		Me.cap = ""
		Me.regione = ""
		Me.Prefisso = ""

	End Sub

	Public Sub New(ByVal IId As Integer)
		Me.Id = -1
		Me.Cod = ""
		Me.Prov = ""
		Me.Citta = ""
		Me.cap = ""
		Me.regione = ""
		Me.Prefisso = ""

		' Err is local, so any error text from the query is dropped and a failed lookup just
		' leaves the defaults with Id at -1.
		Dim Err As String = ""
		Dim TblComuni As New dbutility.CalriRia.Database.Query.Tbl_Comuni
		Dim dt As DataTable = TblComuni.GetRecordBYId(IId, Err)
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		Me.Id = IId
		' Every column here goes through ToString, which turns a DBNull value into an empty string
		' instead of throwing.
		Me.Cod = dt.Rows(0).Item("Cod").ToString
		Me.Prov = dt.Rows(0).Item("Prov").ToString
		Me.Citta = dt.Rows(0).Item("Citta").ToString
		Me.cap = dt.Rows(0).Item("Cap").ToString
		Me.regione = dt.Rows(0).Item("regione").ToString
		Me.Prefisso = dt.Rows(0).Item("Prefisso").ToString

	End Sub

	Public Function _GetElencoCitta_asList(ByRef Err As String, Optional iCItta As String = "") As List(Of TBL_COMUNI)
		Dim lst As New List(Of TBL_COMUNI)
		Dim TblComuni As New dbutility.CalriRia.Database.Query.Tbl_Comuni
		Dim dt As DataTable = TblComuni.GetRecordBYCitta(iCItta, Err)
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Return lst
		End If
		For Each riga In dt.Rows
			Dim objClass As New TBL_COMUNI
			' Id, Cod, Cap and Citta are assigned straight from the row by implicit conversion,
			' whereas Prov, regione and Prefisso go through ToString, giving an empty string for
			' DBNull.
			objClass.Id = riga.Item("Id")
			objClass.Cod = riga.Item("Cod")
			objClass.cap = riga.Item("Cap")
			objClass.Citta = riga.Item("Citta")

			objClass.Prov = riga.Item("Prov").ToString()
			objClass.regione = riga.Item("regione").ToString()
			objClass.Prefisso = riga.Item("Prefisso").ToString()

			lst.Add(objClass)
		Next

		Return lst
	End Function

	''' <summary>
	''' Same row-to-object loop as the city overload, but the rows come from the filter query,
	''' driven by the fields of IComume and by iFlagLike.
	''' </summary>
	Public Function _GetElencoCitta_asList(IComume As TBL_COMUNI, ByRef Err As String, iFlagLike As Boolean) As List(Of TBL_COMUNI)
		Dim lst As New List(Of TBL_COMUNI)
		Dim TblComuni As New dbutility.CalriRia.Database.Query.Tbl_Comuni
		Dim dt As DataTable = TblComuni.GetRecordBYFiltri(IComume, Err, iFlagLike)
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Return lst
		End If
		For Each riga In dt.Rows
			Dim objClass As New TBL_COMUNI
			objClass.Id = riga.Item("Id")
			objClass.Cod = riga.Item("Cod")
			objClass.cap = riga.Item("Cap")
			objClass.Citta = riga.Item("Citta")

			objClass.Prov = riga.Item("Prov").ToString()
			objClass.regione = riga.Item("regione").ToString()
			objClass.Prefisso = riga.Item("Prefisso").ToString()

			lst.Add(objClass)
		Next

		Return lst
	End Function
	Public Function _GetElencoCitta_asDataTable(ByRef Err As String, Optional Icitta As String = "") As DataTable
		Dim TblComuni As New dbutility.CalriRia.Database.Query.Tbl_Comuni
		Return TblComuni.GetRecordBYCitta(Icitta, Err)
	End Function
	Public Function _GetElencoCitta_asDataTable(IComume As TBL_COMUNI, ByRef Err As String, iFlagLike As Boolean) As DataTable
		Dim TblComuni As New dbutility.CalriRia.Database.Query.Tbl_Comuni
		Return TblComuni.GetRecordBYFiltri(IComume, Err, iFlagLike)
	End Function

End Class
End Namespace
