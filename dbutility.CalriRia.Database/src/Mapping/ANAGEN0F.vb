' Holds the columns of one ANAGEN0F record as public fields and moves data between them and the
' query class of the same name in the Query namespace. The constructor that takes a code loads the
' first row returned by the query's GetRecord. Every other method creates a fresh query object and
' forwards to it, and GetRecord_Aslist turns each returned row into a new instance. Errors come
' back through the ByRef Err string rather than as exceptions. GetSchema builds an empty DataTable
' whose column names match the fields.
Imports dbutility.CalriRia.Database.Query


Namespace Mapping
Public Class ANAGEN0F
    ''' <summary>
    ''' The constructors give every string field an empty string and set AGENTE, ADOZ and CODAGG to
    ''' -1, so these are the values an instance holds when no row was loaded.
    ''' </summary>
    Public ANN As String
    Public AGENTE As Integer
    Public DESCRI As String
    Public SIGLA As String
    Public CODCLI As String
    Public INDI As String
    Public CAP As String
    Public COMUNE As String
    Public PRO As String
    Public TEL As String
    Public TEL2 As String
    Public FAX As String
    Public EMAIL As String
    Public FLAG_DG As String
    Public ADOZ As Double
    Public DATA As Date
    Public CODAGG As Integer
    Public INTERNET As String
    Public MEMO As String

    ''' <summary>
    ''' Assigning Nothing to DATA gives Date's default value, DateTime.MinValue, because Date is a
    ''' value type.
    ''' </summary>
    Sub New()
        ANN = ""
        AGENTE = -1
        DESCRI = ""
        SIGLA = ""
        CODCLI = ""
        INDI = ""
        CAP = ""
        COMUNE = ""
        PRO = ""
        TEL = ""
        TEL2 = ""
        FAX = ""
        EMAIL = ""
        FLAG_DG = ""
        ADOZ = -1
        CODAGG = -1
        INTERNET = ""
        MEMO = ""
        ANN = ""
        AGENTE = -1
        SIGLA = ""
        CODCLI = ""
        DESCRI = ""
        INDI = ""
        CAP = ""
        COMUNE = ""
        PRO = ""
        TEL = ""
        TEL2 = ""
        FAX = ""
        EMAIL = ""
        FLAG_DG = ""
        ADOZ = -1
        DATA = Nothing
        CODAGG = -1
        INTERNET = ""
        MEMO = ""
    End Sub

    ''' <summary>
    ''' Loads one record by AGENTE. The defaults are set first, so if the query returns Nothing or
    ''' no rows the instance keeps them and no error is raised. Anything the query writes to the
    ''' local Err is discarded.
    ''' </summary>
    Sub New(ByVal AGENTE As Double)
        ANN = ""
        ' Me is required because the parameter AGENTE shadows the field of the same name; without
        ' it the assignment would change only the argument.
        Me.AGENTE = -1
        DESCRI = ""
        SIGLA = ""
        CODCLI = ""
        INDI = ""
        CAP = ""
        COMUNE = ""
        PRO = ""
        TEL = ""
        TEL2 = ""
        FAX = ""
        EMAIL = ""
        FLAG_DG = ""
        ADOZ = -1
        CODAGG = -1
        INTERNET = ""
        MEMO = ""
        Dim Err As String = ""
        Dim oANAGEN0F As New dbutility.CalriRia.Database.Query.ANAGEN0F
        Dim oTable As DataTable = oANAGEN0F.GetRecord(AGENTE, Err)
        If oTable Is Nothing = True OrElse oTable.Rows.Count = 0 Then Exit Sub
        '
        ANN = oTable.Rows(0)("ANN")
        Me.AGENTE = oTable.Rows(0)("AGENTE")
        SIGLA = oTable.Rows(0)("SIGLA")
        CODCLI = oTable.Rows(0)("CODCLI")
        DESCRI = oTable.Rows(0)("DESCRI")
        INDI = oTable.Rows(0)("INDI")
        CAP = oTable.Rows(0)("CAP")
        COMUNE = oTable.Rows(0)("COMUNE")
        PRO = oTable.Rows(0)("PRO")
        TEL = oTable.Rows(0)("TEL")
        TEL2 = oTable.Rows(0)("TEL2")
        FAX = oTable.Rows(0)("FAX")
        EMAIL = oTable.Rows(0)("EMAIL")
        FLAG_DG = oTable.Rows(0)("FLAG_DG")
        ADOZ = oTable.Rows(0)("ADOZ")
        DATA = oTable.Rows(0)("DATA")
        CODAGG = oTable.Rows(0)("CODAGG")
        INTERNET = oTable.Rows(0)("INTERNET")
        MEMO = oTable.Rows(0)("MEMO")
    End Sub
    ''' <summary>
    ''' Replaces dtSchema with a new empty table named ANAGEN0F that has one column per field, in
    ''' the same order the constructor reads them. It returns True, or False with the exception
    ''' message in Err. Column types come from the type names given; for example AGENTE and CODAGG
    ''' become Double and ADOZ becomes Int32.
    ''' </summary>
    Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim Ris As Boolean = True
        Try
            dtSchema = New DataTable("ANAGEN0F")
            dtSchema.Columns.Add("ANN", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("AGENTE", System.Type.GetType("System.Double"))
            dtSchema.Columns.Add("SIGLA", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("CODCLI", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("DESCRI", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("INDI", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("CAP", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("COMUNE", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("PRO", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("TEL", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("TEL2", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("FAX", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("EMAIL", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("FLAG_DG", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("ADOZ", System.Type.GetType("System.Int32"))
            dtSchema.Columns.Add("DATA", System.Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("CODAGG", System.Type.GetType("System.Double"))
            dtSchema.Columns.Add("INTERNET", System.Type.GetType("System.String"))
            dtSchema.Columns.Add("MEMO", System.Type.GetType("System.String"))
        Catch ex As Exception
            Err = ex.Message
            Ris = False
        End Try
        Return Ris
    End Function
    ''' <summary>
    ''' Passes this whole instance type as the filter and returns the query's table unchanged,
    ''' including Nothing if the query gives Nothing.
    ''' </summary>
    Public Function GetRecord_AsDataTable(ByVal iFilter As ANAGEN0F, ByRef Err As String) As DataTable
        Dim queryANAGEN0F As New dbutility.CalriRia.Database.Query.ANAGEN0F
        Return queryANAGEN0F.GetRecord(iFilter, Err)
    End Function
    ''' <summary>
    ''' Never returns Nothing: if the table is missing or empty the list is empty, and Err holds
    ''' whatever the query wrote. Each row becomes a fresh instance built with the parameterless
    ''' constructor, whose defaults are then overwritten column by column.
    ''' </summary>
    Public Function GetRecord_Aslist(ByVal iFilter As ANAGEN0F, ByRef Err As String) As List(Of ANAGEN0F)
        Dim olist As New List(Of ANAGEN0F)
        Dim queryANAGEN0F As New dbutility.CalriRia.Database.Query.ANAGEN0F
        Dim oTable As DataTable = queryANAGEN0F.GetRecord(iFilter, Err)
        If oTable Is Nothing = True OrElse oTable.Rows.Count = 0 Then Return olist
        ' oRow has no declared type, so calls such as oRow("ANN") are resolved by late binding at
        ' run time.
        For Each oRow In oTable.Rows
            Dim oobject As New ANAGEN0F
            oobject.ANN = oRow("ANN")
            oobject.AGENTE = oRow("AGENTE")
            oobject.SIGLA = oRow("SIGLA")
            oobject.CODCLI = oRow("CODCLI")
            oobject.DESCRI = oRow("DESCRI")
            oobject.INDI = oRow("INDI")
            oobject.CAP = oRow("CAP")
            oobject.COMUNE = oRow("COMUNE")
            oobject.PRO = oRow("PRO")
            oobject.TEL = oRow("TEL")
            oobject.TEL2 = oRow("TEL2")
            oobject.FAX = oRow("FAX")
            oobject.EMAIL = oRow("EMAIL")
            oobject.FLAG_DG = oRow("FLAG_DG")
            oobject.ADOZ = oRow("ADOZ")
            oobject.DATA = oRow("DATA")
            oobject.CODAGG = oRow("CODAGG")
            oobject.INTERNET = oRow("INTERNET")
            oobject.MEMO = oRow("MEMO")
            olist.Add(oobject)
        Next
        Return olist
    End Function
    ''' <summary>
    ''' The table is passed ByRef straight to the query's InsertMassivo, and the Boolean result is
    ''' taken from there.
    ''' </summary>
    Public Function _InsertMassivo(ByRef DtANAGEN0F As DataTable, ByRef Err As String) As Boolean
        Dim oquery As New dbutility.CalriRia.Database.Query.ANAGEN0F
        Return oquery.InsertMassivo(DtANAGEN0F, Err)
    End Function
    ''' <summary>
    ''' Like _Modifica and _Cancella, this creates its own query object and returns the query's
    ''' Integer result unchanged; Err is filled only by the query.
    ''' </summary>
    Public Function _Inserisci(ByVal iRecord As ANAGEN0F, ByRef Err As String) As Integer
        Dim Ris As Integer = 0
        Dim queryANAGEN0F As New dbutility.CalriRia.Database.Query.ANAGEN0F
        Ris = queryANAGEN0F.Inserisci(iRecord, Err)
        Return Ris
    End Function
    Public Function _Modifica(ByVal iRecord As ANAGEN0F, ByRef Err As String) As Integer
        Dim Ris As Integer = 0
        Dim queryANAGEN0F As New dbutility.CalriRia.Database.Query.ANAGEN0F
        Ris = queryANAGEN0F.Modifica(iRecord, Err)
        Return Ris
    End Function
    ''' <summary>
    ''' bDeleteAll is forwarded as given; its effect on the delete is handled inside the query
    ''' class.
    ''' </summary>
    Public Function _Cancella(ByVal iFilter As ANAGEN0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
        Dim Ris As Integer = 0
        Dim queryANAGEN0F As New dbutility.CalriRia.Database.Query.ANAGEN0F
        Ris = queryANAGEN0F.Cancella(iFilter, bDeleteAll, Err)
        Return Ris
    End Function

End Class

End Namespace
