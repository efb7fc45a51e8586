' Carries one set of per-year counters for an ISBN, with every number starting at -1. It can build
' a matching empty DataTable, and it forwards reads and bulk inserts to a Query.Tbl_Saldi created
' inside each call. The schema lists the same 24 values in the same order as the fields, so a row
' can be filled field by field in sequence.
Namespace Mapping
Public Class TBL_SALDI

    'Campi della tabella 
    Public ID As Integer = -1
    Public adozioniComuni As Integer = -1
    Public AdozioniProv As Integer = -1
    Public AdozioniPers As Integer = -1
    Public InPrenotazione As Integer = -1
    Public Ordinati As Integer = -1
    ''' <summary>
    ''' The spelling Ricevutu is shared with the schema column; renaming only one of them breaks
    ''' copying by name.
    ''' </summary>
    Public Ricevutu As Integer = -1
    Public Consegnati As Integer = -1
    Public OrdiniDaPren As Integer = -1
    Public OrdiniDaRiass As Integer = -1
    Public Giacenza_1 As Integer = -1
    Public Giacenza_2 As Integer = -1
    Public Giacenza_3 As Integer = -1
    Public Carico_1 As Integer = -1
    Public Carico_2 As Integer = -1
    Public Carico_3 As Integer = -1
    Public Reso_1 As Integer = -1
    Public Reso_2 As Integer = -1
    Public Reso_3 As Integer = -1
    Public Venduto_1 As Integer = -1
    Public Venduto_2 As Integer = -1
    Public Venduto_3 As Integer = -1
    Public Anno As Integer = -1
    Public ISBN As String = ""

#Region " Constructors "
    ''' <summary>
    ''' Resets every field to the same values the initializers already gave.
    ''' </summary>
    Public Sub New()
        ID = -1
        adozioniComuni = -1
        AdozioniProv = -1
        AdozioniPers = -1
        InPrenotazione = -1
        Ordinati = -1
        Ricevutu = -1
        Consegnati = -1
        OrdiniDaPren = -1
        OrdiniDaRiass = -1
        Giacenza_1 = -1
        Giacenza_2 = -1
        Giacenza_3 = -1
        Carico_1 = -1
        Carico_2 = -1
        Carico_3 = -1
        Reso_1 = -1
        Reso_2 = -1
        Reso_3 = -1
        Venduto_1 = -1
        Venduto_2 = -1
        Venduto_3 = -1
        Anno = -1
        ISBN = ""
    End Sub
#End Region

#Region " CRUD "
    ''' <summary>
    ''' Builds a new, empty table and assigns it to dtSchema, replacing whatever the caller passed.
    ''' It returns False with the exception text in Err only if adding a column throws. The first
    ''' column is "id", while the field is ID.
    ''' </summary>
    Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
        Dim hfunzionalita As Boolean = True
        Try
            dtSchema = New DataTable("TBL_SALDI")
            dtSchema.Columns.Add("id", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("adozioniComuni", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("AdozioniProv", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("AdozioniPers", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("InPrenotazione", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Ordinati", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Ricevutu", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Consegnati", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("OrdiniDaPren", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("OrdiniDaRiass", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Giacenza_1", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Giacenza_2", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Giacenza_3", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Carico_1", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Carico_2", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Carico_3", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Reso_1", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Reso_2", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Reso_3", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Venduto_1", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Venduto_2", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Venduto_3", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("Anno", Type.GetType("System.Int32"))
            dtSchema.Columns.Add("ISBN", Type.GetType("System.String"))
        Catch ex As Exception
            Err = ex.Message
            hfunzionalita = False
        End Try
        Return hfunzionalita
    End Function
    ''' <summary>
    ''' The instance passed in is the filter, so the Query layer decides which of its fields select
    ''' rows.
    ''' </summary>
    Public Function GetRecord_AsDataTable(ByVal iFilter As TBL_SALDI, ByRef Err As String) As DataTable
        Dim manager As New Query.Tbl_Saldi
        Return manager.GetRecord(iFilter, Err)
    End Function
    ''' <summary>
    ''' The table is passed ByRef, so the Query call can replace the caller's reference.
    ''' </summary>
    Public Function _InsertMassivo(ByRef dt_Saldi As DataTable, ByRef Err As String) As Boolean
        Dim manager As New Query.Tbl_Saldi
        Return manager.InsertMassivo(dt_Saldi, Err)
    End Function

#End Region
End Class
End Namespace
