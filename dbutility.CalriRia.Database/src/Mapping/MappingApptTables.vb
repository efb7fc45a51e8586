Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.CalriRia.Database.Query
Imports System.Data.SqlClient
Imports System.Collections.Generic
Namespace Mapping
''' <summary>
''' Holds one row of the work-municipality filter table, and each method creates a new
''' AppFiltriComuniLavoro query object and delegates to it, passing Err ByRef so that the query
''' layer's error text reaches the caller.
''' </summary>
Public Class App_FILTRICOMUNILAVORO
    Public id As Integer = 0
    Public IdComune As Integer = -1
    Public IdProvincia As Integer = -1
    Public Comune As String = ""
    Public Provincia As String = ""
    Public Cap As String = ""

    ''' <summary>
    ''' Takes no filter, so the rows returned depend only on the query class; none of this
    ''' instance's fields are read.
    ''' </summary>
    Public Function _GetAllRecord(ByRef iErr As String) As DataTable
        Dim db As New dbutility.CalriRia.Database.Query.AppFiltriComuniLavoro
        Return db.GetRecord(iErr)
    End Function
    ''' <summary>
    ''' This instance's fields are not used either, so what gets deleted is decided entirely by the
    ''' query class's Cancella.
    ''' </summary>
    Public Function _Cancella(ByRef Err As String) As Boolean
        Dim db As New dbutility.CalriRia.Database.Query.AppFiltriComuniLavoro
        Return db.Cancella(Err)
    End Function
    ''' <summary>
    ''' The record to insert is passed explicitly rather than taken from Me, so any instance of the
    ''' class can act as the caller.
    ''' </summary>
    Public Function _Inserisci(ByVal iFiltriComuniLavoro As App_FILTRICOMUNILAVORO, ByRef Err As String) As Boolean
        Dim db As New dbutility.CalriRia.Database.Query.AppFiltriComuniLavoro
        Return db.Inserisci(iFiltriComuniLavoro, Err)
    End Function
End Class
Public Class APP_MENU
    Public id As Integer = 0
    Public NomeMenu As String = ""
    Public Livello As Integer = -1
    Public Padre As Integer = -1

    ''' <summary>
    ''' Maps each row of the menu table into a new APP_MENU. A Nothing or empty table gives an empty
    ''' list rather than Nothing, so callers can always iterate, and Err still carries any error
    ''' text.
    ''' </summary>
    Public Function GetMenu_AsList(ByRef Err As String) As List(Of APP_MENU)
        Dim lMenu As New List(Of APP_MENU)
        Dim cmenu As New AppMenu
        Dim res As DataTable = cmenu.GetRecord(Err)
        If res Is Nothing OrElse res.Rows.Count = 0 Then
            Return lMenu
        End If
        ' Rows is a non-generic collection, so riga is a late-bound Object indexed by column name.
        ' A DBNull in any of the four columns makes the implicit conversion throw, and that
        ' exception is not caught here.
        For Each riga In res.Rows
            Dim iMenu As New APP_MENU
            iMenu.id = riga("id")
            iMenu.Padre = riga("Padre")
            iMenu.Livello = riga("Livello")
            iMenu.NomeMenu = riga("nomeMenu")
            lMenu.Add(iMenu)
        Next
        Return lMenu
    End Function
    ''' <summary>
    ''' Returns the same table that GetMenu_AsList maps, left as raw rows.
    ''' </summary>
    Public Function GetMenu_AsDataTable(ByRef Err As String) As DataTable
        Dim cMenu As New AppMenu
        Return cMenu.GetRecord(Err)
    End Function

End Class
''' <summary>
''' Describes a record-layout entry, and every method creates a fresh TracciatoRecord query object
''' and forwards the call to it.
''' </summary>
Public Class APP_TRACCIATORECORD
    Public id As Integer = 0
    Public CodRed As Integer = -1
    Public FilePath As String = ""
    Public IsProprietario As Boolean = True
    Public NomeFile As String = ""

    ''' <summary>
    ''' The instance passed in acts as the search criteria, and which of its fields are applied is
    ''' decided by TracciatoRecord.GetRecord.
    ''' </summary>
    Public Function GetRecord_AsDataTable(ByVal iclasse As APP_TRACCIATORECORD, ByRef Err As String) As DataTable
        Dim cRecord As New TracciatoRecord
        Return cRecord.GetRecord(iclasse, Err)
    End Function
''' <summary>
''' iSelect and iWhere are forwarded unchanged, so the text of the query is whatever the caller
''' supplies.
''' </summary>
Public Function GetRecord_Parametrico(ByVal iSelect As String, ByVal iWhere As String, ByRef Err As String) As DataTable
        Dim cRecord As New TracciatoRecord
        Return cRecord.GetRecord_Parametrico(iSelect, iWhere, Err)
    End Function
    ''' <summary>
    ''' CInt converts whatever Inserisci returns into the Integer that this wrapper exposes.
    ''' </summary>
    Public Function _Inserisci(ByVal iRecord As APP_TRACCIATORECORD, ByRef Err As String) As Integer
        Dim cRecord As New TracciatoRecord
        Return CInt(cRecord.Inserisci(iRecord, Err))
    End Function
    Public Function _DeleteByCodRed(ByVal iRecord As APP_TRACCIATORECORD, ByRef Err As String) As Integer
        Dim cRecord As New TracciatoRecord
        Return CInt(cRecord.DeleteByCodred(iRecord, Err))
    End Function
    Public Function _DeleteByID(ByVal iid As Integer, ByRef Err As String) As Integer
        Dim cRecord As New TracciatoRecord
        Return CInt(cRecord.DeleteByid(iid, Err))
    End Function
End Class
 



End Namespace
