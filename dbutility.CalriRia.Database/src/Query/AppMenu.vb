Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Namespace Query
Public Class AppMenu
    ''' <summary>
    ''' Returns every app_Menu row with only the id, NomeMenu, Livello and Padre columns. If
    ''' Dbbind.Popola throws, Nothing is returned and Err is not touched here.
    ''' </summary>
    Function GetRecord(ByRef Err As String) As DataTable
        Dim sSQL As String
        sSQL = "SELECT id,NomeMenu,Livello,Padre  From app_Menu"
        Try
            Return Dbbind.Popola(sSQL, Err)
        Catch ex As Exception

            Return Nothing
        End Try

    End Function
End Class
End Namespace
