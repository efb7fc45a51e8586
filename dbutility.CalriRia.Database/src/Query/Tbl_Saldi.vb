' Reads rows of the TBL_SALDI table into a DataTable through Dbbind.Popola, always ordered by Id.
' It can also load a whole DataTable into that table in one bulk operation. The bulk load opens
' its own connection from PublicVariabili.Connessione.VarConnectionString and reports failure
' through the Boolean result and the Err text.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Mapping

#End Region

Namespace Query
 Public Class Tbl_Saldi

#Region " Properties "

#End Region

#Region " Constructors "

   Public Sub New()


   End Sub
#End Region

#Region " Private Methods "



#End Region

#Region " Implemented Methods "

   Public Function GetRecord(ByVal Id As Double, ByRef Err As String) As DataTable

      Dim sSQLStr As String = "SELECT * FROM TBL_SALDI "

      ' An Id of zero or less adds no WHERE clause, so every row is returned. An Id of 7 gives
      ' "WHERE Id=7".
      If Id > 0 Then
         sSQLStr &= "WHERE Id=" & Id
      End If

      sSQLStr &= " ORDER BY Id "

      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try

   End Function

   Public Function GetRecord(ByVal iFilter As Mapping.TBL_SALDI, ByRef Err As String) As DataTable

      ' Only the always-true (1=1) condition is applied, so this query also returns every row
      ' ordered by Id.
      Dim sSQLStr As String = "SELECT * FROM TBL_SALDI WHERE (1=1)"

      sSQLStr &= " ORDER BY Id "

      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try

   End Function

   Public Function InsertMassivo(ByVal dtTbl_UtentiMenu As DataTable, ByRef Err As String) As Boolean

      Dim oConn As New SqlConnection
      Dim sConnString As String
      Try

         sConnString = PublicVariabili.Connessione.VarConnectionString
         oConn.ConnectionString = sConnString

         Try
            If oConn.State = ConnectionState.Closed Then oConn.Open()
         Catch

            ' If the connection cannot be opened, False is returned with this fixed message. No
            ' rows are sent.
            Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
            Return False
         End Try

         ' No column mappings are set, so SqlBulkCopy matches the DataTable's columns to TBL_SALDI
         ' by ordinal position.
         Dim myBulkCopy As New SqlBulkCopy(oConn)

         myBulkCopy.DestinationTableName = "TBL_SALDI"


         Try
            myBulkCopy.WriteToServer(dtTbl_UtentiMenu)

         Catch Ex As Exception
            Err = Ex.Message
            oConn.Close()
            Return False

         End Try

         ' ConnectionState converts to Boolean: Closed is 0, so it gives False, and Open (1) gives
         ' True. The close therefore runs only when the state is not Closed.
         If oConn.State Then
            oConn.Close()
         End If

         Return True
      Catch ex As Exception

         If oConn.State Then
            oConn.Close()
         End If

         Err = ex.ToString
         Return False

      End Try


   End Function

#End Region

End Class
End Namespace
