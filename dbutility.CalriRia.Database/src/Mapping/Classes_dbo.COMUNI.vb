' Holds one comune row: its id, province id, name, code and CAP. The constructors load it from
' Database.Query.COMUNI by numeric id or by code, and GetRecord_AsDataTable returns filtered rows.
' Unlike the other mapping classes, these constructors throw when the query reports an error.
Imports System.Linq
Namespace Mapping
    Public Class COMUNI
        Public IDCOMUNE As Integer
        Public IDPROVINCIA As Integer
        Public COMUNE As String
        Public CODICECOMUNE As String
        Public CAP As String
        ''' <summary>
        ''' IDCOMUNE and IDPROVINCIA end at 0, because Nothing assigned to an Integer is 0.
        ''' </summary>
        Public Sub New()
            Me.IDCOMUNE = 0
            Me.IDPROVINCIA = 0
            Me.COMUNE = ""
            Me.CODICECOMUNE = ""

            Me.CAP = ""
            Me.IDCOMUNE = Nothing
            Me.IDPROVINCIA = Nothing
            Me.COMUNE = ""
            Me.CODICECOMUNE = ""

            Me.CAP = ""
        End Sub
        Public Sub New(ByVal iIDCOMUNE As Integer)
            Me.IDCOMUNE = 0
            Me.IDPROVINCIA = 0
            Me.COMUNE = ""
            Me.CODICECOMUNE = ""

            Me.CAP = ""

            Dim Err As String = ""
            Dim DBTABLE As New Database.Query.COMUNI
            Dim dtRecord As DataTable
            dtRecord = DBTABLE.GetRecord(iIDCOMUNE, Err)
            ' An error text from the query becomes an exception. Only an empty result returns
            ' quietly, leaving IDCOMUNE = 0.
            If Not String.IsNullOrEmpty(Err) Then Throw New Exception(Err)
            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return

            Me.IDCOMUNE = iIDCOMUNE
            Me.IDPROVINCIA = CInt(dtRecord.Rows(0)("IDPROVINCIA"))
            Me.COMUNE = dtRecord.Rows(0)("COMUNE").ToString
            ' The code is read from the column CodiceComuneDiNascita, not from a column named
            ' after the field.
            Me.CODICECOMUNE = dtRecord.Rows(0)("CodiceComuneDiNascita").ToString
            Me.CAP = dtRecord.Rows(0)("CAP").ToString
        End Sub
        Public Sub New(ByVal iCodComune As String)
            Me.IDCOMUNE = 0
            Me.IDPROVINCIA = 0
            Me.COMUNE = ""
            Me.CODICECOMUNE = ""

            Me.CAP = ""

            Dim Err As String = ""
            Dim DBTABLE As New Database.Query.COMUNI
            Dim dtRecord As DataTable
            dtRecord = DBTABLE.GetRecord(iCodComune, Err)
            If Not String.IsNullOrEmpty(Err) Then Throw New Exception(Err)
            If dtRecord Is Nothing OrElse dtRecord.Rows.Count = 0 Then Return

            ' This is a late-bound assignment without CInt, so a DBNull here throws.
            Me.IDCOMUNE = dtRecord.Rows(0)("IDCOMUNE")
            Me.IDPROVINCIA = CInt(dtRecord.Rows(0)("IDPROVINCIA"))
            Me.COMUNE = dtRecord.Rows(0)("COMUNE").ToString
            ' The code is taken from the argument rather than from the row.
            Me.CODICECOMUNE = iCodComune
            Me.CAP = dtRecord.Rows(0)("CAP").ToString
        End Sub
        Public Function GetRecord_AsDataTable(ByVal iFilter As COMUNI, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
            Dim DBTABLE As New Database.Query.COMUNI
            Return DBTABLE.GetRecord(iFilter, Err, IFlagLike)
        End Function
    End Class
End Namespace
