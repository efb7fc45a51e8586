' Holds one code and its decoded text, loaded by code through
' Database.Query.DIZ_DECODIFICA_SPECILIZZAZIONI. Unlike the other classes here, the loading
' constructor hands the query's error text back through its ByRef Err.
Imports System.Linq
Namespace Mapping
    Public Class DIZ_DECODIFICA_SPECILIZZAZIONI
        Public CODICE_SPE As String
        Public DECODIFICA As String
        Public Sub New()
            Me.CODICE_SPE = ""
            Me.DECODIFICA = ""

            Me.CODICE_SPE = ""
            Me.DECODIFICA = ""
        End Sub
        Public Sub New(ByVal icodice As String, ByRef Err As String)
            Me.CODICE_SPE = ""
            Me.DECODIFICA = ""


            Dim DBTABLE As New Database.Query.DIZ_DECODIFICA_SPECILIZZAZIONI
            Dim dtRecord As DataTable
            dtRecord = DBTABLE.GetRecord(icodice, Err)
            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return

            ' These values are assigned directly rather than through ToString. A DBNull in either
            ' column therefore throws instead of giving "".
            CODICE_SPE = dtRecord.Rows(0)("CODICE_SPE")
            DECODIFICA = dtRecord.Rows(0)("DECODIFICA")
        End Sub

        Public Function GetRecord_AsDataTable(ByVal iFilter As DIZ_DECODIFICA_SPECILIZZAZIONI, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable


            Dim DBTABLE As New Database.Query.DIZ_DECODIFICA_SPECILIZZAZIONI

            Return DBTABLE.GetRecordBYFiltri(iFilter, Err, IflagLike)
        End Function

    End Class

End Namespace
