Imports dbutility.CalriRia.Database.Mapping
Imports dbutility.CalriRia.Database.Query
Imports dbutility.PublicVariabili
Imports System.Data.SqlClient


Namespace Query
''' <summary>
''' Data access for Tbl_Login. The filtered GetRecord and Cancella share CreateWhereCond. The write
''' methods open a connection per call from VarConnectionString, which is imported from
''' PublicVariabili.
''' </summary>
Public Class Tbl_Login

  ''' <summary>
  ''' Turns each filled field of iFilter into an " AND ..." clause: Id when above zero, and the
  ''' three text fields when non-blank after trimming. Both sides are trimmed and upper-cased, so
  ''' matching ignores case and surrounding blanks; a Login of " ab " gives " AND
  ''' Ltrim(Rtrim(upper(Login)))='AB'". The text fields are read with .Trim, so none of them may be
  ''' Nothing. An all-empty filter returns an empty string.
  ''' </summary>
  Private Function CreateWhereCond(iFilter As Mapping.TBL_LOGIN) As String
		Dim Cond As String = String.Empty
		Cond += IIf(iFilter.Id > 0, " AND (Id=" & iFilter.Id & ")", "")
		Cond += IIf(iFilter.Denominazione.Trim.Length > 0, " AND Ltrim(Rtrim(upper(Denominazione)))='" & iFilter.Denominazione.Trim.ToUpper.Replace("'", "''") & "'", "")
		Cond += IIf(iFilter.Login.Trim.Length > 0, " AND Ltrim(Rtrim(upper(Login)))='" & iFilter.Login.Trim.ToUpper.Replace("'", "''") & "'", "")
		' Pass is compared upper-cased, which lines up with Inserisci and Modifica storing it
		' upper-cased.
		Cond += IIf(iFilter.Pass.Trim.Length > 0, " AND Ltrim(Rtrim(upper(Pass)))='" & iFilter.Pass.Trim.ToUpper.Replace("'", "''") & "'", "")
		Return Cond
	End Function
	''' <summary>
	''' An Id above zero selects one row; otherwise every login is returned. Either way the rows
	''' come ordered by Id.
	''' </summary>
	Public Function GetRecord(ByVal Id As Double, ByRef Err As String) As DataTable
		Dim Sql As String = "SELECT Id " &
		                     ",Denominazione " &
		                     ",Login " &
		                     ",Pass " &
		                     ",DataCreazione " &
		                     ",       DataUltimoAccesso " &
		                     ",TipoUtente  " &
		                     ",Mail " &
		                     ",Tel  " &
		                     ",AutoLogin    " &
		                 "FROM Tbl_Login "
		' No leading space is needed because the FROM clause already ends with one.
		If Id > 0 Then Sql += "WHERE Id=" & Id
		Sql += " ORDER BY Id "
		Try
			Return (Dbbind.Popola(Sql, Err))
		Catch Ex As Exception
			Return Nothing
		End Try

	End Function
    ''' <summary>
    ''' Id=Id is true for every row with a non-null Id, which gives the appended " AND" clauses
    ''' something to chain onto. An empty filter therefore lists all rows.
    ''' </summary>
    Public Function GetRecord(ByVal iFilter As Mapping.TBL_LOGIN, ByRef Err As String) As DataTable
        Dim Sql As String = "SELECT Id " &
                             ",Denominazione " &
                             ",Login " &
                             ",Pass " &
                             ",DataCreazione " &
                             ",        DataUltimoAccesso " &
                             ",TipoUtente  " &
                             ",Mail " &
                             ",Tel  " &
                             ",AutoLogin    " &
                         "FROM Tbl_Login  " &
                         " WHERE (Id=Id)"
        Sql += CreateWhereCond(iFilter)
        Sql += " ORDER BY Id "
        Try
            Return (Dbbind.Popola(Sql, Err))
        Catch Ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Bulk-copies dtTbl_Login into Tbl_Login by column position. The Finally closes the
    ''' SqlBulkCopy on both the success and the failure path, and the connection is closed before
    ''' either return.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtTbl_Login As DataTable, ByRef Err As String) As Boolean
        Dim Cnet As New SqlConnection
        Try
            Dim TmpStr As String = VarConnectionString
            Cnet.ConnectionString = TmpStr
            Try
                ' The Catch has no exception variable, so the cause of a failed Open is replaced
                ' by the fixed message.
                If Cnet.State = ConnectionState.Closed Then Cnet.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim dbc As New SqlClient.SqlBulkCopy(Cnet)

            dbc.DestinationTableName = "Tbl_Login"
            Try
                dbc.WriteToServer(dtTbl_Login)
            Catch ex As Exception : Err = ex.Message
                If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
                Return False
            Finally
                dbc.Close()
            End Try

            If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
            Return True
        Catch ex As Exception
            If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
            Err = ex.ToString
            Return False

        End Try
    End Function
	''' <summary>
	''' Inserts one login with every text field trimmed and each quote doubled. All fields except
	''' Mail are also upper-cased, so "ab'c " becomes 'AB''C'. AutoLogin is written as 1 or 0.
	''' DataCreazione and DataUltimoAccesso are not in the column list.
	''' </summary>
	Public Function Inserisci(iRecord As Mapping.TBL_LOGIN, ByRef Err As String) As Boolean
		Dim Sql As String = "INSERT INTO Tbl_Login " &
	 	 " (Denominazione " &
	 	" , Login " &
	 	" , Pass " &
	 	", TipoUtente " &
	 	", Mail " &
	 	" , Tel " &
	 	" , AutoLogin)" &
	 			  " VALUES (" &
	 "'" & iRecord.Denominazione.Trim.ToUpper.Replace("'", "''") & "'," &
   "'" & iRecord.Login.Trim.ToUpper.Replace("'", "''") & "'," &
   "'" & iRecord.Pass.Trim.ToUpper.Replace("'", "''") & "'," &
   "'" & iRecord.TipoUtente.Trim.ToUpper.Replace("'", "''") & "'," &
   "'" & iRecord.Mail.Trim.Replace("'", "''") & "'," &
   "'" & iRecord.Tel.Trim.ToUpper.Replace("'", "''") & "'," &
    IIf(iRecord.AutoLogin = True, 1, 0) & ")"
		Dim Cnet As New SqlClient.SqlConnection
		Try
			Dim TmpStr As String = VarConnectionString
			Cnet.ConnectionString = TmpStr
			Try
				If Cnet.State = ConnectionState.Closed Then Cnet.Open()
			Catch
				Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
				Return False
			End Try

			Dim Cms As SqlClient.SqlCommand = Cnet.CreateCommand
			Cms.CommandText = Sql
			Cms.Connection = Cnet
			' ExecuteNonQuery has no inner Try; its exception goes to the outer Catch, which
			' closes the connection and returns the full ex.ToString text.
			Cms.ExecuteNonQuery()
			If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
			Return True
		Catch ex As Exception
			If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
			Err = ex.ToString
			Return False
		End Try
	End Function
	''' <summary>
	''' Updates Pass, Login, AutoLogin, DataUltimoAccesso and TipoUtente of the row with iRecord.Id;
	''' Denominazione, Mail and Tel are not touched. Pass and Login are upper-cased as in Inserisci,
	''' while TipoUtente keeps the case it was given.
	''' </summary>
	Public Function Modifica(iRecord As Mapping.TBL_LOGIN, ByRef Err As String) As Boolean
		Dim Sql As String = "UPDATE Tbl_Login   " &
	  " SET Pass = '" & iRecord.Pass.Trim.ToUpper.Replace("'", "''") & "'" &
	  ",  Login = '" & iRecord.Login.Trim.ToUpper.Replace("'", "''") & "'" &
	  ",  AutoLogin = " & IIf(iRecord.AutoLogin = True, 1, 0) &
	  ",  DataUltimoAccesso='" & iRecord.DataUltimoAccesso.ToString("yyyyMMdd", System.Globalization.CultureInfo.InvariantCulture) & "'" &
	  ",  TipoUtente ='" & iRecord.TipoUtente.Replace("'", "''") & "'" &
	  " WHERE ID=" & iRecord.Id
		Dim Cnet As New SqlClient.SqlConnection
		Try
			Dim TmpStr As String = VarConnectionString
			Cnet.ConnectionString = TmpStr
			Try
				If Cnet.State = ConnectionState.Closed Then Cnet.Open()
			Catch
				Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
				Return False
			End Try

			Dim Cms As SqlClient.SqlCommand = Cnet.CreateCommand
			Cms.CommandText = Sql
			Cms.Connection = Cnet
			Cms.ExecuteNonQuery()
			If Cnet.State = ConnectionState.Open Then Cnet.Close()
			Return True
		Catch ex As Exception
			If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
			Err = ex.ToString
			Return False
		End Try
	End Function
  ''' <summary>
  ''' With bDeleteAll True the statement has no WHERE and empties Tbl_Login. Otherwise at least one
  ''' filter field must be set: Id=5 alone gives "DELETE FROM Tbl_Login WHERE ((Id = Id)  AND
  ''' (Id=5)) ".
  ''' </summary>
  Public Function Cancella(ByVal iRecord As Mapping.TBL_LOGIN, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
    Dim Sql As String = "DELETE FROM Tbl_Login "
    If Not bDeleteAll Then
      Dim WhereCond As String = CreateWhereCond(iRecord)
      If Not String.IsNullOrEmpty(WhereCond) Then
        Sql += "WHERE ((Id = Id) "
        Sql += WhereCond
        Sql += ") "
      Else
        ' An all-empty filter ends here, before any connection is made, and Err is left unchanged.
        Return False
      End If
    End If
    Dim Cnet As New SqlClient.SqlConnection
    Try
      Dim TmpStr As String = VarConnectionString
      Cnet.ConnectionString = TmpStr
      Try
        If Cnet.State = ConnectionState.Closed Then Cnet.Open()
      Catch
        Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
        Return False
      End Try

      Dim Cms As SqlClient.SqlCommand = Cnet.CreateCommand
      Cms.CommandText = Sql
      Cms.Connection = Cnet
      Cms.ExecuteNonQuery()
      If Cnet.State = ConnectionState.Open Then Cnet.Close()
      Return True

    Catch ex As Exception
      If Cnet.State <> ConnectionState.Closed Then Cnet.Close()
      Err = ex.ToString
      Return False

    End Try
  End Function


End Class
End Namespace
