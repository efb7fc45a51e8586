' Holds one province row and loads it by numeric id through Database.Query.PROVINCIA. The error
' text from the query is dropped, so a failed or empty lookup leaves IDPROVINCIA = 0.
' GetRecord_AsDataTable forwards a filter record and the like flag, and returns the resulting
' rows.
Imports System.Linq
Namespace Mapping
    Public Class PROVINCIA
        Public IDPROVINCIA As Integer
        Public IDREGIONE As Integer
        Public PROVINCIA As String
        Public NOMEPROVINCIA As String
        Public CAPUOLOGOPROVINCIA As String
        ''' <summary>
        ''' Both Integer fields end at 0, because Nothing assigned to an Integer is 0.
        ''' </summary>
        Public Sub New()
            Me.IDPROVINCIA = 0
            Me.IDREGIONE = 0
            Me.PROVINCIA = ""
            Me.NOMEPROVINCIA = ""
            Me.CAPUOLOGOPROVINCIA = ""

            Me.IDPROVINCIA = Nothing
            Me.IDREGIONE = Nothing
            Me.PROVINCIA = ""
            Me.NOMEPROVINCIA = ""
            Me.CAPUOLOGOPROVINCIA = ""
        End Sub
        Public Sub New(ByVal iIdProvincia As Integer)
            Me.IDPROVINCIA = 0
            Me.IDREGIONE = 0
            Me.PROVINCIA = ""
            Me.NOMEPROVINCIA = ""
            Me.CAPUOLOGOPROVINCIA = ""

            Dim Err As String = ""
            Dim DBTABLE As New Database.Query.PROVINCIA
            Dim dtRecord As DataTable
            dtRecord = DBTABLE.GetRecord(iIdProvincia, Err)
            ' Unlike COMUNI, a query error does not throw here. It looks the same as a missing
            ' province.
            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return

            Me.IDPROVINCIA = iIdProvincia
            Me.IDREGIONE = CInt(dtRecord.Rows(0)("IDREGIONE"))
            Me.PROVINCIA = dtRecord.Rows(0)("PROVINCIA").ToString
            Me.NOMEPROVINCIA = dtRecord.Rows(0)("NOMEPROVINCIA").ToString
            ' The field is filled from the column spelled CapoluogoProvincia.
            Me.CAPUOLOGOPROVINCIA = dtRecord.Rows(0)("CapoluogoProvincia").ToString

        End Sub
        Public Function GetRecord_AsDataTable(ByVal iFilter As PROVINCIA, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
            Dim DBTABLE As New Database.Query.PROVINCIA
            Return DBTABLE.GetRecord(iFilter, Err, IFlagLike)
        End Function

    End Class
End Namespace
