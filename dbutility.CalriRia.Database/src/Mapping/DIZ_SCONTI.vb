' Wraps a record with an id, a name and three discount values, and forwards every load, insert,
' update and delete to the same-named query-layer class. The keyed constructor fills the current
' instance by passing itself as the query argument. The underscore methods each create a fresh
' query object and return its result unchanged.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class DIZ_SCONTI
	Public id As Integer = 0
	Public Denominazione As String = ""
	Public sconto1 As Double = 0
	Public SCONTO2 As Double = 0
	Public SCONTO3 As Double = 0

	Public Sub New()
		id = 0
		Denominazione = ""
		sconto1 = 0
		SCONTO2 = 0
		SCONTO3 = 0
	End Sub
	Public Sub New(ByVal Iid As Integer, ByRef Err As String)
		id = 0
		Denominazione = ""
		sconto1 = 0
		SCONTO2 = 0
		SCONTO3 = 0

		' The id must be set before the query because the instance itself is the lookup argument;
		' if no row comes back, id keeps the requested value rather than 0.
		id = Iid
		Dim m_DIZSCONTO As New dbutility.CalriRia.Database.Query.DIZ_SCONTI
		Dim dt As DataTable = m_DIZSCONTO.GetRecord(Me, Err)
		If (dt Is Nothing OrElse dt.Rows.Count = 0) Then
			Exit Sub
		End If
		id = CInt(dt.Rows(0).Item("id"))
		id = CInt(dt.Rows(0).Item("id"))
		Denominazione = dt.Rows(0).Item("Denominazione").ToString.Trim
		' Each discount is read in its own Try, so one failed conversion resets only that value to
		' 0 and the others still load.
		Try
			sconto1 = CDbl(dt.Rows(0).Item("sconto1"))
		Catch ex As Exception
			sconto1 = 0
		End Try
		Try
			SCONTO2 = CDbl(dt.Rows(0).Item("SCONTO2"))
		Catch ex As Exception
			SCONTO2 = 0
		End Try
		Try
			SCONTO3 = CDbl(dt.Rows(0).Item("SCONTO3"))
		Catch ex As Exception
			SCONTO3 = 0
		End Try
	End Sub

	Public Function _GetAllRecord(ByRef iErr As String) As DataTable
		Dim m_DIZSCONTO As New dbutility.CalriRia.Database.Query.DIZ_SCONTI
		Return m_DIZSCONTO.GetRecord(iErr)
	End Function
	Public Function _GetRecord(iClasse As DIZ_SCONTI, ByRef iErr As String) As DataTable
		Dim m_DIZSCONTO As New dbutility.CalriRia.Database.Query.DIZ_SCONTI
		Return m_DIZSCONTO.GetRecord(iClasse, iErr)
	End Function

	Public Function _Inserisci(ByVal iClasse As DIZ_SCONTI, ByRef Err As String) As Boolean
		Dim m_DIZSCONTO As New dbutility.CalriRia.Database.Query.DIZ_SCONTI
		Return m_DIZSCONTO.Inserisci(iClasse, Err)
	End Function

	Public Function _Modifica(ByVal iClasse As DIZ_SCONTI, ByRef Err As String) As Boolean
		Dim m_DIZSCONTO As New dbutility.CalriRia.Database.Query.DIZ_SCONTI
		Return m_DIZSCONTO.Modifica(iClasse, Err)
	End Function

	Public Function _Cancella(ByVal iClasse As DIZ_SCONTI, ByRef Err As String) As Boolean
		Dim m_DIZSCONTO As New dbutility.CalriRia.Database.Query.DIZ_SCONTI
		Return m_DIZSCONTO.Cancella(iClasse, Err)
	End Function

End Class
End Namespace
