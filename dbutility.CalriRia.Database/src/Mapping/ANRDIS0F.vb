' Holds one ANRDIS0F row as public fields and sends each query, count, insert, bulk insert, update
' and delete to Database.Query.ANRDIS0F, creating a new query object for each call. Instances act
' both as records and as filters. Results come back as DataTables or integers, and failures are
' reported in the ByRef Err string.
Namespace Mapping
Public Class ANRDIS0F

    Public ID As Integer = -1
    Public DATA As Date
    Public CODED As Integer = -1
    Public CODICE As Integer = -1
    Public TIPSCU As String = ""
    Public IDPROVINCIA As Integer = -1
    Public DISPRO As String = ""

    Public Sub New()
        ID = -1
        DATA = Nothing
        ' CODED becomes 0 here although its declaration gives -1, so this field differs between an
        ' empty instance and one whose load found no row.
        CODED = 0
        CODICE = -1
        TIPSCU = ""
        IDPROVINCIA = -1
        DISPRO = ""
    End Sub

    ''' <summary>
    ''' Loads the first row for iID; with no row, every field keeps its declared value. Columns are
    ''' converted with no fallback, so a null in any of them throws out of the constructor.
    ''' </summary>
    Public Sub New(iID As Integer)

        Dim Err As String = ""

        Dim db As New Database.Query.ANRDIS0F
        Dim dtm As DataTable = db.GetRecord(iID, Err)
        If dtm Is Nothing OrElse dtm.Rows.Count = 0 Then Return

        Me.ID = CInt(dtm.Rows(0).Item("ID"))
        Me.DATA = CDate(dtm.Rows(0).Item("DATA"))
        Me.CODED = CInt(dtm.Rows(0).Item("CODED"))
        Me.CODICE = CInt(dtm.Rows(0).Item("CODICE"))
        Me.TIPSCU = CStr(dtm.Rows(0).Item("TIPSCU"))
        Me.IDPROVINCIA = CInt(dtm.Rows(0).Item("IDPROVINCIA"))
        Me.DISPRO = CStr(dtm.Rows(0).Item("DISPRO"))

    End Sub

    ''' <summary>
    ''' Builds an empty table whose seven columns match the fields of this class, with the same .NET
    ''' types, for a caller to fill. It returns False, with the exception message in Err, only if
    ''' building the table throws.
    ''' </summary>
    Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean

        GetSchema = True

        Try
            dtSchema = New DataTable("ANREDI0F")

            dtSchema.Columns.Add("id", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Data", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("CODED", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("CODICE", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("TIPSCU", Type.GetType("System.String"))
            dtSchema.Columns.Add("IDPROVINCIA", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("DISPRO", Type.GetType("System.String"))

        Catch ex As Exception
            Err = ex.Message
            Return False
        End Try
    End Function


    Public Function GetRecordJoinANAEDI(ByVal iFilter As ANRDIS0F, ByRef Err As String) As DataTable
        Dim db As New Database.Query.ANRDIS0F
        Return db._GetRecordJoinANEDI(iFilter, Err)
    End Function

    Public Function _GetRecord(ByVal iFilter As ANRDIS0F, ByRef Err As String) As DataTable
        Dim db As New Database.Query.ANRDIS0F
        Return db._GetRecord(iFilter, Err)
    End Function
    Public Function _GetLastID(ByRef Err As String) As Integer
        Dim db As New Database.Query.ANRDIS0F
        Return db._GetLastId(Err)
    End Function
    Public Function _GetRecordCount(ByRef Err As String) As Integer
        Dim db As New Database.Query.ANRDIS0F
        Return db._GetRecordCount(Err)
    End Function

    Public Function _Inserisci(ByVal iRecord As ANRDIS0F, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANRDIS0F
        Return db.Inserisci(iRecord, Err)
    End Function

    ''' <summary>
    ''' dt is passed ByRef, so the query layer may replace the caller's table reference.
    ''' </summary>
    Public Function _InsertMassivo(ByRef dt As DataTable, ByRef Err As String) As Boolean
        Dim db As New Database.Query.ANRDIS0F
        Return db.InsertMassivo(dt, Err)
    End Function

    Public Function _Modifica(ByVal iRecord As ANRDIS0F, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANRDIS0F
        Return db.Modifica(iRecord, Err)
    End Function

    Public Function _Cancella(ByVal iFilter As ANRDIS0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANRDIS0F
        Return db.Cancella(iFilter, bDeleteAll, Err)
    End Function

    ''' <summary>
    ''' Unlike _Cancella, the filter here is a string passed to the query layer unchanged.
    ''' </summary>
    Public Function _CancellaParametrico(iFilter As String, ByRef Err As String) As Integer
        Dim db As New Database.Query.ANRDIS0F
        Return db.CancellaParametrico(iFilter, Err)
    End Function
End Class

End Namespace
