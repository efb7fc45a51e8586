' Models a user account and can fill itself from storage either by numeric id or by a login and
' password pair. If no row matches, the instance keeps its defaults, so Id stays -1. The schema
' gives Id an auto-increment column. Insert, update and delete results from Query.Tbl_Login are
' converted with CInt before being returned.
Imports dbutility.CalriRia.Database.Query
Namespace Mapping
Public Class TBL_LOGIN

    'Campi della tabella 
    Public Id As Integer = -1
    Public Denominazione As String = ""
    Public Login As String = ""
    Public Pass As String = ""
    ''' <summary>
    ''' Date.MinValue marks dates that were never set; the last-access date keeps this value when
    ''' the stored one cannot be read.
    ''' </summary>
    Public DataCreazione As Date = Date.MinValue
    Public DataUltimoAccesso As Date = Date.MinValue
    Public TipoUtente As String = ""
    Public Mail As String = ""
    Public Tel As String = ""
    Public AutoLogin As Boolean = False


#Region " Constructors "
    Public Sub New()
        Id = -1
        Denominazione = ""
        Login = ""
        Pass = ""
        DataCreazione = Date.MinValue
        DataUltimoAccesso = Date.MinValue
        TipoUtente = ""
        Mail = ""
        Tel = ""
        AutoLogin = False
    End Sub
    ''' <summary>
    ''' Id is assigned only after a row is found, so a failed lookup leaves it at -1. Of all the
    ''' columns, only DataUltimoAccesso is read inside Try; a null in any other column throws out of
    ''' the constructor.
    ''' </summary>
    Public Sub New(ByVal iId As Double)
        Dim ErrStr As String = ""
        Dim dt As DataTable

        Dim manager As New Query.Tbl_Login
        dt = manager.GetRecord(iId, ErrStr)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        ' Double to Integer is an implicit conversion that rounds half to even, so 3.0 becomes 3
        ' and 2.5 becomes 2.
        Id = iId
        Denominazione = dt.Rows(0).Item("Denominazione")
        Login = dt.Rows(0).Item("Login")
        Pass = dt.Rows(0).Item("Pass")
        DataCreazione = dt.Rows(0).Item("DataCreazione")
        Try
            DataUltimoAccesso = dt.Rows(0).Item("DataUltimoAccesso")
        Catch ex As Exception
        End Try
        TipoUtente = dt.Rows(0).Item("TipoUtente")
        Mail = dt.Rows(0).Item("Mail")
        Tel = dt.Rows(0).Item("Tel")
        AutoLogin = dt.Rows(0).Item("AutoLogin")
    End Sub
    ''' <summary>
    ''' Login and Pass are set before the lookup because the instance itself is the filter. On no
    ''' match, Id remains -1 while Login and Pass keep the values given. On a match, the stored
    ''' password is not copied back.
    ''' </summary>
    Public Sub New(ByVal iLogin As String, ByVal iPassword As String)
        Dim ErrStr As String = ""
        Dim dt As DataTable

        Dim manager As New Query.Tbl_Login
        Login = iLogin
        Pass = iPassword
        dt = manager.GetRecord(Me, ErrStr)
        If dt Is Nothing OrElse dt.Rows.Count = 0 Then Exit Sub
        Id = dt.Rows(0).Item("Id")
        Denominazione = dt.Rows(0).Item("Denominazione")
        DataCreazione = dt.Rows(0).Item("DataCreazione")
        Try
            DataUltimoAccesso = dt.Rows(0).Item("DataUltimoAccesso")
        Catch ex As Exception
        End Try
        TipoUtente = dt.Rows(0).Item("TipoUtente")
        Mail = dt.Rows(0).Item("Mail")
        Tel = dt.Rows(0).Item("Tel")
        AutoLogin = dt.Rows(0).Item("AutoLogin")
    End Sub
#End Region

#Region " CRUD "
    ''' <summary>
    ''' The Id column is created apart from the others so it can auto-increment from 1 in steps of
    ''' 1. Rows added to this table in memory are therefore numbered 1, 2, 3 and so on. The column
    ''' is a Double, while the Id field is an Integer.
    ''' </summary>
    Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim hfunzionalita As Boolean = True
        Try
            Dim DcId As New DataColumn()
            With DcId
                .DataType = Type.GetType("System.Double")
                .ColumnName = "Id"
                .AutoIncrement = True
                .AutoIncrementSeed = 1
                .AutoIncrementStep = 1
            End With


            dtSchema = New DataTable("Tbl_Login")
            dtSchema.Columns.Add(DcId)
            dtSchema.Columns.Add("Denominazione", Type.GetType("System.String"))
            dtSchema.Columns.Add("Login", Type.GetType("System.String"))
            dtSchema.Columns.Add("Pass", Type.GetType("System.String"))
            dtSchema.Columns.Add("DataCreazione", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("DataUltimoAccesso", Type.GetType("System.DateTime"))
            dtSchema.Columns.Add("TipoUtente", Type.GetType("System.String"))
            dtSchema.Columns.Add("Mail", Type.GetType("System.String"))
            dtSchema.Columns.Add("Tel", Type.GetType("System.String"))
            dtSchema.Columns.Add("AutoLogin", Type.GetType("System.Boolean"))

        Catch ex As Exception
            Err = ex.Message
            hfunzionalita = False
        End Try
        Return hfunzionalita
    End Function
    Public Function GetRecord_AsDataTable(ByVal iFilter As TBL_LOGIN, ByRef Err As String) As DataTable
        Dim manager As New Query.Tbl_Login
        Return manager.GetRecord(iFilter, Err)
    End Function
    Public Function _InsertMassivo(ByRef DtTbl_Login As DataTable, ByRef Err As String) As Boolean
        Dim manager As New Query.Tbl_Login
        Return manager.InsertMassivo(DtTbl_Login, Err)
    End Function
    ''' <summary>
    ''' Whatever the Query call returns is narrowed with CInt. A value CInt cannot convert throws at
    ''' this line instead of being reported through Err.
    ''' </summary>
    Public Function _Inserisci(ByVal iRecord As TBL_LOGIN, ByRef Err As String) As Integer
        Dim manager As New Query.Tbl_Login
        Return CInt(manager.Inserisci(iRecord, Err))
    End Function
    Public Function _Modifica(ByVal iRecord As TBL_LOGIN, ByRef Err As String) As Integer
        Dim manager As New Query.Tbl_Login
        Return CInt(manager.Modifica(iRecord, Err))
    End Function
    ''' <summary>
    ''' bDeleteAll is passed through unchanged; how it widens the delete is decided in
    ''' Query.Tbl_Login.
    ''' </summary>
    Public Function _Cancella(ByVal iFilter As TBL_LOGIN, ByVal bDeleteAll As Boolean, ByRef Err As String) As Integer
        Dim manager As New Query.Tbl_Login
        Return CInt(manager.Cancella(iFilter, bDeleteAll, Err))
    End Function
#End Region

End Class
End Namespace
