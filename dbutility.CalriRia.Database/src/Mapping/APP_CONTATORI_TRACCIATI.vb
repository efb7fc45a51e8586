' Holds a single counter row from Query.APPCONTATORI_TRACCIATI. The (Err) constructor reads
' PEARSON from the first returned row, falling back to 0 if it cannot be converted. _Modifica
' writes back whichever instance it is given.
Imports dbutility.CalriRia.Database.Query

Namespace Mapping
    Public Class APP_CONTATORI_TRACCIATI
        Public id As Integer = 1
        Public PEARSON As Integer = 0
        Public Sub New()
            id = 1
            PEARSON = 0
        End Sub
        Public Sub New(ByRef Err As String)
            Dim objDb As New APPCONTATORI_TRACCIATI
            Dim dt As DataTable = objDb.GetRecord(Err)
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                ' id is forced to 1 rather than read from the row, so it always equals the
                ' default.
                id = 1
                Try
                    PEARSON = CInt(dt.Rows(0).Item("PEARSON"))
                Catch ex As Exception
                    PEARSON = 0
                End Try
            End If
        End Sub
        Public Function _Modifica(ByVal iApp As APP_CONTATORI_TRACCIATI, ByRef Err As String) As Boolean
            Dim objdb As New APPCONTATORI_TRACCIATI
            Return objdb.Modifica(iApp, Err)
        End Function
    End Class
End Namespace
