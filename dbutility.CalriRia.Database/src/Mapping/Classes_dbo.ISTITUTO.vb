' Holds one institute-type row. The constructors load it through Database.Query.ISTITUTO by
' numeric Cod or by Tipo, each time setting that single field on the instance and passing the
' instance itself as an exact-match filter. Only the first returned row is used, and an empty or
' failed lookup leaves the defaults, with Cod = 0. OrdTipiScu is never filled from the database by
' either constructor. GetRecord_AsDataTable, _Inserisci and _Modifica forward their arguments to
' the query class and return its result, with errors given in Err.
Imports System.Linq
Namespace Mapping
    Public Class ISTITUTO
        Public Utente As String
        Public Data As DateTime
        Public Tipo As String
        Public Istituto As String
        Public OrdTipiScu As String
        Public Cod As Integer
        ''' <summary>
        ''' Cod = Nothing gives 0 and Data = Nothing gives DateTime.MinValue.
        ''' </summary>
        Public Sub New()
            Me.Utente = ""
            Me.Data = Nothing
            Me.Tipo = ""
            Me.Istituto = ""
            Me.OrdTipiScu = ""
            Me.Cod = Nothing

            Me.Utente = ""
            Me.Data = Nothing
            Me.Tipo = ""
            Me.Istituto = ""
            Me.OrdTipiScu = ""
            Me.Cod = Nothing
        End Sub
        Public Sub New(ByVal iCod As Integer)
            Me.Utente = ""
            Me.Data = Nothing
            Me.Tipo = ""
            Me.Istituto = ""
            Me.OrdTipiScu = ""
            Me.Cod = Nothing

            Dim Err As String = ""
            Dim DBTABLE As New Database.Query.ISTITUTO
            Dim dtRecord As DataTable
            ' Cod is set before the query because GetRecord reads it from Me, which acts as the
            ' filter. False selects exact matching.
            Me.Cod = iCod
            dtRecord = DBTABLE.GetRecord(Me, Err, False)
            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return

            Me.Utente = dtRecord.Rows(0)("Utente").ToString.Trim
            Try
                Me.Data = CDate(dtRecord.Rows(0)("Data"))
            Catch ex As Exception
                Me.Data = Nothing
            End Try
            Me.Tipo = dtRecord.Rows(0)("Tipo").ToString.Trim
            Me.Istituto = dtRecord.Rows(0)("Istituto").ToString.Trim
            ' Cod is reread from the row through its string form. A DBNull gives "", and CInt("")
            ' throws out of the constructor.
            Me.Cod = CInt(dtRecord.Rows(0)("COD").ToString)
        End Sub
        Public Sub New(ByVal iTipoIstituto As String)
            Me.Utente = ""
            Me.Data = Nothing
            Me.Tipo = ""
            Me.Istituto = ""
            Me.OrdTipiScu = ""
            Me.Cod = Nothing

            Dim Err As String = ""
            Dim DBTABLE As New Database.Query.ISTITUTO
            Dim dtRecord As DataTable
            ' Here Tipo is the filter field, and Cod is still 0 when the query runs.
            Me.Tipo = iTipoIstituto
            dtRecord = DBTABLE.GetRecord(Me, Err, False)
            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return

            ' This is a late-bound assignment, so a DBNull in Cod throws.
            Me.Cod = dtRecord.Rows(0)("Cod")
            Me.Utente = dtRecord.Rows(0)("Utente").ToString.Trim
            Try
                Me.Data = CDate(dtRecord.Rows(0)("Data"))
            Catch ex As Exception
                Me.Data = Nothing
            End Try
            ' Tipo keeps the argument exactly as passed, untrimmed, rather than the stored value.
            Me.Tipo = iTipoIstituto
            Me.Istituto = dtRecord.Rows(0)("Istituto").ToString.Trim

        End Sub

        Public Function GetRecord_AsDataTable(ByVal iFilter As ISTITUTO, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim DBTABLE As New Database.Query.ISTITUTO
            Return DBTABLE.GetRecord(iFilter, Err, iFlagLike)
        End Function
        Public Function _Inserisci(ByVal iRecord As ISTITUTO, ByRef Err As String) As Integer
            Dim Out As Integer = 0
            Dim DBTABLE As New Database.Query.ISTITUTO
            Out = DBTABLE.Inserisci(iRecord, Err)
            Return Out
        End Function
        Public Function _Modifica(ByVal iRecord As ISTITUTO, ByRef Err As String) As Integer
            Dim Out As Integer = 0
            Dim DBTABLE As New Database.Query.ISTITUTO
            Out = DBTABLE.Modifica(iRecord, Err)
            Return Out
        End Function

    End Class
End Namespace
