' Maps a row linking an operator (FkOperatore) to a menu (FkMenu) with a ContaClick value, and
' wraps Query.Tbl_UtentiMenu for reads, inserts, updates and deletes. The Double constructor loads
' one row by id. GetRecord_AsDataTable and GetRecord_Aslist query with an instance used as a
' filter. GetSchema builds an empty table of the same shape, with an auto-incrementing Id, as a
' DataTable to fill locally.
Imports dbutility.CalriRia.Database.Query

Namespace Mapping
    Public Class TBL_UTENTIMENU
        ''' <summary>
        ''' Id and ContaClick are Double while the foreign keys are Integer. Every read converts
        ''' them with CDbl to match.
        ''' </summary>
        Public Id As Double = -1
        Public FkOperatore As Integer = -1
        Public FkMenu As Integer = -1
        Public ContaClick As Double = -1
        Public Sub New()
            Id = -1
            FkOperatore = -1
            FkMenu = -1
            ContaClick = -1
        End Sub
        ''' <summary>
        ''' The parameter Id hides the field, so Me.Id is needed when copying the row. Err is local
        ''' and discarded, so a failed query only shows as all fields left at -1.
        ''' </summary>
        Public Sub New(ByVal Id As Double)
            Dim Err As String = ""
            Dim ObjDb As New Query.Tbl_UtentiMenu
            Dim Dt As DataTable
            Dt = ObjDb.GetRecord(Id, Err)
            If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
                Exit Sub
            Else
                ' CDbl and CInt are not guarded. A DBNull in any of the four columns throws out of
                ' the constructor.
                Me.Id = CDbl(Dt.Rows(0).Item("Id"))
                FkOperatore = CInt(Dt.Rows(0).Item("FkOperatore"))
                FkMenu = CInt(Dt.Rows(0).Item("FkMenu"))
                ContaClick = CDbl(Dt.Rows(0).Item("ContaClick"))
            End If
        End Sub

        ''' <summary>
        ''' Replaces dtSchema with a new table named Tbl_UtentiMenu. Id is set to auto-increment
        ''' from 1 by 1, so rows added to it locally get Id 1, 2, 3 and so on unless a value is
        ''' given. It returns False with the message in Err only if building the table throws.
        ''' </summary>
        Public Function GetSchema(ByRef dtSchema As DataTable, ByRef Err As String) As Boolean
            Dim Ris As Boolean = True
            Try
                Dim ColId As New DataColumn
                ColId.DataType = System.Type.GetType("System.Double")
                ColId.ColumnName = "Id"
                ColId.AutoIncrement = True
                ColId.AutoIncrementSeed = 1
                ColId.AutoIncrementStep = 1
                dtSchema = New DataTable("Tbl_UtentiMenu")
                dtSchema.Columns.Add(ColId)
                dtSchema.Columns.Add("FkOperatore", System.Type.GetType("System.Int32"))
                dtSchema.Columns.Add("FkMenu", System.Type.GetType("System.Int32"))
                dtSchema.Columns.Add("ContaClick", System.Type.GetType("System.Double"))
            Catch ex As Exception
                Err = ex.Message
                Ris = False
            End Try
            Return Ris
        End Function
        Public Function GetRecord_AsDataTable(ByVal iFilter As TBL_UTENTIMENU, ByRef Err As String) As DataTable
            Dim obJdb As New Query.Tbl_UtentiMenu
            Return obJdb.GetRecord(iFilter, Err)
        End Function
        ''' <summary>
        ''' Returns an empty list, never Nothing, on no result. Each row becomes a new instance
        ''' built field by field with the same unguarded conversions as the Id constructor.
        ''' </summary>
        Public Function GetRecord_Aslist(ByVal iFilter As TBL_UTENTIMENU, ByRef Err As String) As List(Of TBL_UTENTIMENU)
            Dim Lista As New List(Of TBL_UTENTIMENU)
            Dim objdb As New Query.Tbl_UtentiMenu
            Dim Dt As DataTable = objdb.GetRecord(iFilter, Err)
            If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
                Return Lista
            Else
                For Each Riga In Dt.Rows
                    Dim NewRecord As New TBL_UTENTIMENU
                    NewRecord.Id = CDbl(Riga("Id"))
                    NewRecord.FkOperatore = CInt(Riga("FkOperatore"))
                    NewRecord.FkMenu = CInt(Riga("FkMenu"))
                    NewRecord.ContaClick = CDbl(Riga("ContaClick"))
                    Lista.Add(NewRecord)
                Next
                Return Lista
            End If
        End Function

        Public Function _InsertMassivo(ByRef DtTbl_UtentiMenu As DataTable, ByRef Err As String) As Boolean
            Dim objdb As New Query.Tbl_UtentiMenu
            Return objdb.InsertMassivo(DtTbl_UtentiMenu, Err)
        End Function
        Public Function _Inserisci(ByVal iRecord As TBL_UTENTIMENU, ByRef Err As String) As Integer
            Dim objdb As New Query.Tbl_UtentiMenu
            Return CInt(objdb.Inserisci(iRecord, Err))
        End Function
        Public Function _Modifica(ByVal iRecord As TBL_UTENTIMENU, ByRef Err As String) As Integer
            Dim objdb As New Query.Tbl_UtentiMenu
            Return CInt(objdb.Modifica(iRecord, Err))
        End Function
        ''' <summary>
        ''' bDeleteAll goes through to Tbl_UtentiMenu.Cancella unchanged, and that method decides
        ''' how it widens the delete beyond the filter. The result is converted with CInt.
        ''' </summary>
        Public Function _Cancella(ByVal iFilter As TBL_UTENTIMENU, bDeleteAll As Boolean, ByRef Err As String) As Integer
            Dim Objdb As New Query.Tbl_UtentiMenu
            Return CInt(Objdb.Cancella(iFilter, bDeleteAll, Err))
        End Function
    End Class
End Namespace
