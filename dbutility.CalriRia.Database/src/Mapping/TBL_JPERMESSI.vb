' Represents one permission link between an operator (FkOperatore) and a menu entry (FkMenu), and
' wraps the Query.Tbl_jPermessi calls for that data. Most reads go through GetRecordservizi, keyed
' by an operator id. That id comes either from a parameter or from this instance's FkOperatore,
' which the (iFkLogin) constructor sets. The list variants turn each returned row into a new
' instance, while the DataTable variants return the query result as is.
Imports dbutility.CalriRia.Database.Query

Namespace Mapping
    Public Class TBL_JPERMESSI
        Public id As Integer = -1
        Public DenominazioneUtenteTBL As String = ""
        Public FkOperatore As Integer = 0
        Public FkMenu As Integer = -1
        Public Descrizione As String = ""

        Public Sub New()
            id = -1
            DenominazioneUtenteTBL = ""
            FkOperatore = 0
            FkMenu = -1
            Descrizione = ""
        End Sub
        ''' <summary>
        ''' Only FkOperatore is taken from the argument, and no query runs. This prepares the
        ''' instance for the overloads that read Me.FkOperatore.
        ''' </summary>
        Public Sub New(ByVal iFkLogin As Integer)
            id = -1
            FkOperatore = iFkLogin
            FkMenu = -1
            Descrizione = ""
            DenominazioneUtenteTBL = ""
        End Sub

        ''' <summary>
        ''' Returns an empty list, never Nothing, when the query gives Nothing or no rows. Each row
        ''' becomes a new instance with FkOperatore copied from FkLogin rather than from the row.
        ''' Descrizione is taken from the NomeMenu column, and DenominazioneUtenteTBL is left empty.
        ''' CInt and CStr are not guarded, so a DBNull in id, FkMenu or NomeMenu throws.
        ''' </summary>
        Public Function GetElencoPermessi_asList(ByVal FkLogin As Integer, ByRef Err As String) As List(Of TBL_JPERMESSI)
            Dim Lista As New List(Of TBL_JPERMESSI)
            Dim ObjDb As New Query.Tbl_jPermessi
            Dim Dt As DataTable
            Dt = ObjDb.GetRecordservizi(FkLogin, Err)
            If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
                Return Lista
            Else
                For Each Riga In Dt.Rows
                    Dim NewRecord As New TBL_JPERMESSI
                    NewRecord.id = CInt(Riga("id"))
                    NewRecord.FkOperatore = FkLogin
                    NewRecord.FkMenu = CInt(Riga("FkMenu"))
                    NewRecord.Descrizione = CStr(Riga("NomeMenu"))
                    NewRecord.DenominazioneUtenteTBL = ""
                    Lista.Add(NewRecord)
                Next
                Return Lista
            End If
        End Function
        ''' <summary>
        ''' Same mapping as the FkLogin overload, but keyed on this instance's FkOperatore, which
        ''' stays 0 unless set by the (iFkLogin) constructor or by assignment.
        ''' </summary>
        Public Function GetElencoPermessi_asList(ByRef Err As String) As List(Of TBL_JPERMESSI)
            Dim Lista As New List(Of TBL_JPERMESSI)
            Dim ObjDb As New Query.Tbl_jPermessi
            Dim Dt As DataTable
            Dt = ObjDb.GetRecordservizi(Me.FkOperatore, Err)
            If Dt Is Nothing OrElse Dt.Rows.Count = 0 Then
                Return Lista
            Else
                For Each Riga In Dt.Rows
                    Dim NewRecord As New TBL_JPERMESSI
                    NewRecord.id = CInt(Riga("id"))
                    NewRecord.FkOperatore = Me.FkOperatore
                    NewRecord.FkMenu = CInt(Riga("FkMenu"))
                    NewRecord.Descrizione = CStr(Riga("NomeMenu"))
                    NewRecord.DenominazioneUtenteTBL = ""
                    Lista.Add(NewRecord)
                Next
                Return Lista
            End If
        End Function
        Public Function GetElencoPermessi_asDatatable(ByVal FkLogin As Integer, ByRef Err As String) As DataTable
            Dim ObjDb As New Query.Tbl_jPermessi
            Return ObjDb.GetRecordservizi(FkLogin, Err)
        End Function
        Public Function GetElencoPermessi_asDatatable(ByRef Err As String) As DataTable
            Dim ObjDb As New Query.Tbl_jPermessi
            Return ObjDb.GetRecordservizi(Me.FkOperatore, Err)
        End Function
        Public Function GetElencoPermessiByFkMenu(ByVal iFkMenu As Integer, ByRef Err As String) As DataTable
            Dim ObjDb As New Query.Tbl_jPermessi
            Return ObjDb.GetRecordPermessiByFkMenu(iFkMenu, Err)
        End Function

        Public Function _Inserisci(ByVal iPermesso As TBL_JPERMESSI, ByRef Err As String) As Boolean
            Dim ObjDb As New Query.Tbl_jPermessi
            Return ObjDb.Inserisci(iPermesso, Err)
        End Function

        ''' <summary>
        ''' The integer passed to CAncella is named as a login id, not a permission id. Which rows
        ''' it removes is decided by Tbl_jPermessi.CAncella.
        ''' </summary>
        Public Function _Cancella(ByVal idLogin As Integer, ByRef Err As String) As Boolean
            Dim ObjDb As New Query.Tbl_jPermessi
            Return ObjDb.CAncella(idLogin, Err)
        End Function


    End Class
End Namespace
