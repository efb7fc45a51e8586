' Manages an operator's menu permissions, which are stored as rows in Tbl_UtentiMenu. Two reads
' join those rows to App_menu (for menu names) or to Tbl_Login (for operator name and mail) and
' return Dbbind.Popola's DataTable. Inserisci adds one operator-menu link, and CAncella removes
' all links for one operator. Both open their own connection and return True or False, with only
' the exception message in Err. The constructors store a login id and a record id, both -1 when
' not given.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Mapping

#End Region

Namespace Query
 Public Class Tbl_jPermessi

#Region " Properties "
   Private _id As Int32 = -1
   Private _FkLogin As Int32 = -1
#End Region

#Region " Constructors "

   Public Sub New()
    Me._id = -1
    Me._FkLogin = -1
  End Sub
   Public Sub New(ByVal iFkLogin As Integer)
      Me._id = -1
      Me._FkLogin = iFkLogin


   End Sub

   ''' <summary>
   ''' The login id comes first here and the record id second.
   ''' </summary>
   Public Sub New(ByVal iFkLogin As Integer, ByVal iId As Integer)
      Me._id = iId
      Me._FkLogin = iFkLogin


   End Sub

#End Region

#Region " Private Methods "

#End Region

#Region " Implemented Methods "

   Public Function GetRecordservizi(ByVal IFkLogin As Integer, ByRef Err As String) As DataTable

      ' Lists the menus linked to one operator, with each menu's NomeMenu taken from App_menu
      ' through FkMenu. Rows are ordered by the link row's id.
      Dim sSQLStr As String = "Select Tbl_UtentiMenu.id,FkOperatore,FkMenu,NomeMenu   " & _
                             "From Tbl_UtentiMenu,App_menu   " & _
                             "Where FkOperatore=" & IFkLogin & "   " & _
                             "And Tbl_UtentiMenu.Fkmenu=App_Menu.id  " & _
                             "Order by Tbl_UtentiMenu.id"

      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try

   End Function

   Public Function GetRecordPermessiByFkMenu(ByVal IFkMenu As Integer, ByRef Err As String) As DataTable

      ' Lists the operators that hold one menu. Their Denominazione and Mail come from Tbl_Login,
      ' matched on FkOperatore.
      Dim sSQLStr As String = "select FkMenu,FkOperatore,Denominazione,Mail " & _
      " From Tbl_UtentiMenu, Tbl_Login " & _
      " Where Tbl_Login.id = Tbl_UtentiMenu.FkOperatore   " & _
      " And FkMenu=" & IFkMenu

      Try
         Return Dbbind.Popola(sSQLStr, Err)
      Catch ex As Exception
         Return Nothing
      End Try

   End Function

   Public Function Inserisci(ByVal IPermesso As Mapping.TBL_JPERMESSI, ByRef Err As String) As Boolean

      ' Only FkMenu and FkOperatore are written, so ContaClick is not set by this insert.
      Dim sSQLStr As String = "INSERT   INTO Tbl_UtentiMenu  ( FkMenu   , FkOperatore)" & _
      "     VALUES( " & IPermesso.FkMenu & "," & IPermesso.FkOperatore & ")"

      Dim oConn As SqlConnection = New SqlConnection
      Try
         Dim sConnString As String = PublicVariabili.Connessione.VarConnectionString

         oConn.ConnectionString = sConnString
         Try
            If oConn.State = ConnectionState.Closed Then oConn.Open()
         Catch

            Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
            Return False

         End Try

         Dim cmd As SqlCommand = oConn.CreateCommand
         cmd.CommandText = sSQLStr
         cmd.Connection = oConn

         cmd.ExecuteNonQuery()
         If oConn.State Then
            oConn.Close()
         End If


         Return True
      Catch Ex As Exception

         ' Any failure after connecting returns False with the exception text in Err.
         Err = Ex.Message
         ' The connection is closed here only if an exception occurred while it was open.
         If oConn.State <> ConnectionState.Closed Then oConn.Close()
         Return False
      End Try

   End Function

   Public Function CAncella(ByVal iIdLogin As Integer, ByRef Err As String) As Boolean

      ' Deletes every menu link of the given operator. For example, 12 removes all rows whose
      ' FkOperatore is 12, and no rows is not an error.
      Dim sSQLStr As String = "DELETE   FROM Tbl_UtentiMenu WHERE FkOperatore=" & iIdLogin

      Dim oConn As SqlConnection = New SqlConnection
      Try
         Dim sConnString As String = PublicVariabili.Connessione.VarConnectionString

         oConn.ConnectionString = sConnString
         Try
            If oConn.State = ConnectionState.Closed Then oConn.Open()
         Catch

            Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
            Return False

         End Try

         Dim cmd As SqlCommand = oConn.CreateCommand
         cmd.CommandText = sSQLStr
         cmd.Connection = oConn

         cmd.ExecuteNonQuery()
         If oConn.State Then
            oConn.Close()
         End If


         Return True
      Catch Ex As Exception

         ' Only the exception message is returned in Err, not the full exception text.
         Err = Ex.Message
         If oConn.State <> ConnectionState.Closed Then oConn.Close()
         Return False
      End Try

   End Function
 
 
#End Region

End Class
End Namespace
