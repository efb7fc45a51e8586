' Holds one record of the ANAENT0F table as public fields and forwards reads and writes to a
' Query.ANAENT0F instance created inside each method. Besides an empty constructor, a second
' constructor loads a record by its code straight from the database into the new instance.
' GetSchema supplies an empty DataTable with matching column names, GetRecord_Aslist maps query
' rows back into instances, and errors come back through the ByRef Err argument.
Namespace Mapping
Public Class ANAENT0F

    ''' <summary>
    ''' Leaves every field at its declared default, so CODENT stays -1.
    ''' </summary>
    Public Sub New()
        '    lasciare cosi'
    End Sub
    ''' <summary>
    ''' Fetches by code and copies only the first row. Field initializers run before this body, so
    ''' the declarations below do not overwrite what is copied here. When the query returns Nothing
    ''' or no rows, the constructor exits early, the local Err text is dropped and CODENT stays -1,
    ''' so the caller can see nothing was loaded.
    ''' </summary>
    Public Sub New(ByVal iCODENT As Double)
        Dim db As New Query.ANAENT0F
        Dim Err As String = ""
        Dim Dt As DataTable = db.GetRecord(iCODENT, Err)
        If Dt Is Nothing Then Exit Sub
        If Dt.Rows.Count = 0 Then Exit Sub
        ' CInt rounds the Double code to the nearest integer with halves going to even, so 12.5
        ' becomes 12 and 13.5 becomes 14.
        CODENT = CInt(iCODENT)
        ' Each column is converted implicitly, and a DBNull value in any of them throws here
        ' without being caught.
        ENTE = Dt.Rows(0)("ENTE")
        CAP = Dt.Rows(0)("CAP")
        INDI = Dt.Rows(0)("INDI")
        COMUNE = Dt.Rows(0)("COMUNE")
        PRO = Dt.Rows(0)("PRO")
        TEL = Dt.Rows(0)("TEL")
        TEL2 = Dt.Rows(0)("TEL2")
        FAX = Dt.Rows(0)("FAX")
        EMAIL = Dt.Rows(0)("EMAIL")
        SCONTO1 = Dt.Rows(0)("SCONTO1")
        SCONTO2 = Dt.Rows(0)("SCONTO2")
        SCONTO3 = Dt.Rows(0)("SCONTO3")
    End Sub
    Public CODENT As Integer = -1        '  	NUMERIC (7,0)   	FALSE   	TRUE
    Public ENTE As String = ""        '  	CHARACTER (40)   	FALSE   	FALSE
    Public CAP As String = ""        '  	CHARACTER (5)   	FALSE   	FALSE
    Public INDI As String = ""        '  	CHARACTER (40)   	FALSE   	FALSE
    Public COMUNE As String = ""        '  	CHARACTER (30)   	FALSE   	FALSE
    Public PRO As String = ""        '  	CHARACTER (2)   	FALSE   	FALSE
    Public TEL As String = ""        '  	CHARACTER (12)   	FALSE   	FALSE
    Public TEL2 As String = ""        '  	CHARACTER (10)   	FALSE   	FALSE
    Public FAX As String = ""        '  	CHARACTER (12)   	FALSE   	FALSE
    Public EMAIL As String = ""        '  	CHARACTER (30)   	FALSE   	FALSE
    ''' <summary>
    ''' The three discount fields are Double while the schema declares them Int32, and CODENT is the
    ''' reverse, so values change type when moved between a schema table and an instance.
    ''' </summary>
    Public SCONTO1 As Double = 0        '  	NUMERIC (3, 0)   	FALSE   	FALSE
    Public SCONTO2 As Double = 0        '  	NUMERIC (3, 0)   	FALSE   	FALSE
    Public SCONTO3 As Double = 0        '  	NUMERIC (3, 0)   	FALSE   	FALSE

    ''' <summary>
    ''' Builds a new table named ANAENT0F in field order. On an exception, Err gets the message and
    ''' False is returned.
    ''' </summary>
    Public Function GetSchema(ByRef dtSchema As Data.DataTable, ByRef Err As String) As Boolean
        GetSchema = True
        Try
            dtSchema = New Data.DataTable("ANAENT0F")
            dtSchema.Columns.Add("CODENT", Type.GetType("System.Double"))
            dtSchema.Columns.Add("ENTE", Type.GetType("System.String"))
            dtSchema.Columns.Add("CAP", Type.GetType("System.String"))
            dtSchema.Columns.Add("INDI", Type.GetType("System.String"))
            dtSchema.Columns.Add("COMUNE", Type.GetType("System.String"))
            dtSchema.Columns.Add("PRO", Type.GetType("System.String"))
            dtSchema.Columns.Add("TEL", Type.GetType("System.String"))
            dtSchema.Columns.Add("TEL2", Type.GetType("System.String"))
            dtSchema.Columns.Add("FAX", Type.GetType("System.String"))
            dtSchema.Columns.Add("EMAIL", Type.GetType("System.String"))
            dtSchema.Columns.Add("SCONTO1", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("SCONTO2", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("SCONTO3", Type.GetType("System.Int32"))

        Catch ex As Exception
            Err = ex.Message
            GetSchema = False
        End Try
    End Function
    Public Function GetRecord_AsDataTable(ByVal iFilter As ANAENT0F, ByRef Err As String, iFlagLike As Boolean) As DataTable
        Dim db As New Query.ANAENT0F
        Return db.GetRecord(iFilter, Err, iFlagLike)
    End Function
    ''' <summary>
    ''' Nothing and an empty table both yield an empty list, and IflagLike is forwarded unchanged.
    ''' Rows go through the same implicit conversions as the loading constructor, so a DBNull column
    ''' throws inside the loop.
    ''' </summary>
    Public Function GetRecord_Aslist(ByVal iFilter As ANAENT0F, ByRef Err As String, ByVal IflagLike As Boolean) As List(Of ANAENT0F)
        '   restituisce una List(of BO)
        Dim db As New Query.ANAENT0F
        Dim Dt As DataTable = db.GetRecord(iFilter, Err, IflagLike)
        Dim List As New List(Of ANAENT0F)
        '   Richiamare il dbquery per recuperare un datatable
        If Dt Is Nothing Then
            Return List
        ElseIf Dt.Rows.Count = 0 Then
            Return List
        Else
            '   per i record del datatable
            '   creare un oggetto BO
            '   aggiungere l'oggetto BO alla list
            '   restituire la list dell'oggetto BO
            For Each row In Dt.Rows
                Dim bo As New ANAENT0F
                bo.CODENT = row("CODENT")
                bo.ENTE = row("ENTE")
                bo.CAP = row("CAP")
                bo.INDI = row("INDI")
                bo.COMUNE = row("COMUNE")
                bo.PRO = row("PRO")
                bo.TEL = row("TEL")
                bo.TEL2 = row("TEL2")
                bo.FAX = row("FAX")
                bo.EMAIL = row("EMAIL")
                bo.SCONTO1 = row("SCONTO1")
                bo.SCONTO2 = row("SCONTO2")
                bo.SCONTO3 = row("SCONTO3")
                List.Add(bo)
            Next
            Return List
        End If
    End Function
    ''' <summary>
    ''' Each write method builds a new query object per call and returns its result and Err
    ''' unchanged.
    ''' </summary>
    Public Function _InsertMassivo(ByRef DtANAENT0F As Data.DataTable, ByRef Err As String) As Boolean
        Dim db As New Query.ANAENT0F
        _InsertMassivo = db.InsertMassivo(DtANAENT0F, Err)
    End Function
    Public Function _Inserisci(ByVal iRecord As ANAENT0F, ByRef Err As String) As Integer
        Dim db As New Query.ANAENT0F
        _Inserisci = db.Inserisci(iRecord, Err)
    End Function
    Public Function _Modifica(ByVal iRecord As ANAENT0F, ByRef Err As String) As Integer
        Dim db As New Query.ANAENT0F
        _Modifica = db.Modifica(iRecord, Err)
    End Function
    Public Function _Cancella(ByVal iFilter As ANAENT0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
        Dim db As New Query.ANAENT0F
        _Cancella = db.Cancella(iFilter, bDeleteAll, Err)
    End Function
End Class
End Namespace
