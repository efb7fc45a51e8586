' Reads, bulk-loads, inserts, updates and deletes rows of Tbl_UtentiMenu, which links an operator
' (FkOperatore) to a menu (FkMenu) together with a ContaClick value. Reads build SQL and return
' Dbbind.Popola's DataTable. Each write method opens its own SqlConnection from
' PublicVariabili.Connessione.VarConnectionString, runs one statement and returns True or False,
' with details left in Err. CreateWhereCond turns the positive fields of a filter record into AND
' conditions, which are appended after an always-true (Id=Id) clause. Both the filtered read and
' Cancella use it.
#Region " Imports "

Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Mapping

#End Region

Namespace Query
 Public Class Tbl_UtentiMenu

#Region " Properties "

#End Region

#Region " Constructors "

   Public Sub New()


    End Sub
#End Region

#Region " Private Methods "

   ''' <summary>
   ''' Every field greater than zero adds one condition, and zero or negative fields are skipped.
   ''' For example, Id 0, FkOperatore 7 and FkMenu 3 give " AND (FkOperatore=7) AND (FkMenu=3)". If
   ''' no field is positive, the result is empty.
   ''' </summary>
   Private Function CreateWhereCond(ByVal iFilter As Mapping.TBL_UTENTIMENU) As String

      Dim ssqlCondNome As String = String.Empty

      ssqlCondNome += IIf(iFilter.Id > 0, " AND (Id=" & iFilter.Id & ")", "")

      ssqlCondNome += IIf(iFilter.FkOperatore > 0, " AND (FkOperatore=" & iFilter.FkOperatore & ")", "")
      ssqlCondNome += IIf(iFilter.FkMenu > 0, " AND (FkMenu=" & iFilter.FkMenu & ")", "")
      ssqlCondNome += IIf(iFilter.ContaClick > 0, " AND (ContaClick=" & iFilter.ContaClick & ")", "")

      Return ssqlCondNome

    End Function

#End Region

#Region " Implemented Methods "

   Public Function GetRecord(ByVal Id As Double,  ByRef Err As String) As DataTable

      Dim sSQLStr As String = "SELECT * FROM Tbl_UtentiMenu "

      ' An Id of zero or less adds no WHERE clause and returns every row, ordered by Id.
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

    Public Function GetRecord(ByVal iFilter As Mapping.TBL_UTENTIMENU, ByRef Err As String) As DataTable

      ' The always-true (Id=Id) clause lets CreateWhereCond's " AND ..." text be appended
      ' directly. An empty filter returns all rows.
      Dim sSQLStr As String = "SELECT * FROM Tbl_UtentiMenu WHERE (Id=Id)"

      sSQLStr &= CreateWhereCond(iFilter)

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

            Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
            Return False
         End Try

         Dim myBulkCopy As New SqlBulkCopy(oConn)

         ' No column mappings are set, so the DataTable's columns are matched to Tbl_UtentiMenu by
         ' ordinal position.
         myBulkCopy.DestinationTableName = "Tbl_UtentiMenu"


         Try
            myBulkCopy.WriteToServer(dtTbl_UtentiMenu)

         Catch Ex As Exception
            Err = Ex.Message
            oConn.Close()
            Return False

         End Try

         ' A non-zero ConnectionState converts to True, so this closes any connection that is not
         ' already Closed.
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

   Public Function Inserisci(ByVal iRecord As Mapping.TBL_UTENTIMENU, ByRef Err As String) As Boolean

      ' Id is not listed, so the database supplies it. Commas in ContaClick's text become dots, so
      ' a value a culture formats as 2,5 is sent as 2.5.
      Dim sSQLStr As String = "INSERT INTO Tbl_UtentiMenu (" & _
                             " FkOperatore " & _
                             " , FkMenu " & _
                             " , ContaClick)" & _
                             " VALUES (" & _
                             iRecord.FkOperatore.ToString & "," & _
                             iRecord.FkMenu.ToString & "," & _
                             iRecord.ContaClick.ToString.Replace(",", ".") & ")"

      Try
         Dim sConnString As String = PublicVariabili.Connessione.VarConnectionString

         Dim oConn As SqlConnection = New SqlConnection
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

         ' Finally closes the connection whether or not the command throws. An exception then
         ' reaches the outer Catch, which returns False with the full exception text.
         Try
            cmd.ExecuteNonQuery()
         Finally
            oConn.Close()
         End Try
         If oConn.State Then
            oConn.Close()
         End If

      
         Return True
      Catch ex As Exception

         Err = ex.ToString
         Return False

      End Try

   End Function

   ''' <summary>
   ''' The SET values come from iRecord and the WHERE clause matches only its Id, so a record
   ''' with Id 5 and FkMenu 3 updates row 5 and sets its FkMenu to 3.
   ''' </summary>
   Public Function Modifica(ByVal iRecord As Mapping.TBL_UTENTIMENU, ByRef Err As String) As Boolean
      Dim sSQLStr As String
      sSQLStr = "UPDATE Tbl_UtentiMenu " & _
      "SET FkOperatore = " & iRecord.FkOperatore.ToString & ", FkMenu = " & iRecord.FkMenu.ToString & ", ContaClick = " & iRecord.ContaClick.ToString.Replace(",", ".") & " "


      ' Only the Id decides which row is updated, while the other fields are only written.
      Dim sCondWhere As String = IIf(iRecord.Id > 0, " AND (Id=" & iRecord.Id & ")", "")
      If Not String.IsNullOrEmpty(sCondWhere) Then
         sSQLStr &= "WHERE ((Id = Id) "
         sSQLStr &= sCondWhere
         sSQLStr &= ") "
      Else
         ' With no positive Id the update is not run, and False is returned.
         Return False
      End If

      Try
         Dim sConnString As String = PublicVariabili.Connessione.VarConnectionString

         Dim oConn As SqlConnection = New SqlConnection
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
         Try
            cmd.ExecuteNonQuery()
         Finally
            oConn.Close()
         End Try
         If oConn.State = ConnectionState.Open Then oConn.Close()
         Return True

      Catch Ex As Exception
         ' Any failure after connecting returns False with the exception text in Err.
         Err = Ex.ToString
         Return False
      End Try

   End Function

   ''' <summary>
   ''' When bDeleteAll is True, the DELETE has no WHERE clause and removes every row in the table.
   ''' </summary>
   Public Function Cancella(ByVal iRecord As Mapping.TBL_UTENTIMENU, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
      Dim sSQLStr As String

      sSQLStr = "DELETE FROM Tbl_UtentiMenu "

      If Not bDeleteAll Then
         Dim sCondWhere As String = CreateWhereCond(iRecord)
         ' If no filter field is positive, the method returns False and deletes nothing. This
         ' stops an empty filter from deleting the whole table.
         If Not String.IsNullOrEmpty(sCondWhere) Then
            sSQLStr &= "WHERE ((Id = Id) "

            sSQLStr &= sCondWhere
            sSQLStr &= ") "
         Else
            Return False
         End If
      End If

      Try
         Dim sConnString As String = PublicVariabili.Connessione.VarConnectionString
         Dim oConn As SqlConnection = New SqlConnection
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
         ' As in Inserisci, Finally closes the connection before an exception reaches the outer
         ' Catch.
         Try
            cmd.ExecuteNonQuery()
         Finally
            oConn.Close()
         End Try
         If oConn.State = ConnectionState.Open Then oConn.Close()
         Return True
      Catch Ex As Exception
         Err = Ex.ToString
         Return False
      End Try

   End Function

#End Region

End Class
End Namespace
