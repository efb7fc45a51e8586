' Reads and writes rows of the Anaspe0F table by building SQL text and running it on SQL Server.
' Queries go through Dbbind.Popola and come back as DataTables, while inserts, updates, deletes
' and bulk loads open their own SqlConnection from
' dbutility.PublicVariabili.Connessione.VarConnectionString. CreateWhereCond turns a filter record
' into a chain of AND clauses for the filtered GetRecord overload. The methods report problems
' through the ByRef Err string and a False or Nothing result rather than by throwing.
Imports System
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Query
Namespace Query
Public Class Anaspe0F

	''' <summary>
	''' Builds a string of " AND (...)" clauses, one for each filter field that is set, so the
	''' caller must append it after a WHERE that already holds a condition. The text fields are
	''' uppercased and have single quotes doubled so that they compare with the trimmed, uppercased
	''' column inside a quoted literal.
	''' </summary>
	Private Function CreateWhereCond(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANASPEOF) As String
		Dim MyWhereCond As String = String.Empty
		MyWhereCond += IIf(iFilter.Cod > 0, " AND (Cod=" & iFilter.Cod & ")", "")
		If (iFilter.SPE.Trim.Length > 0) Then
			Dim MySPE As String = iFilter.SPE.Trim.ToUpper
			' A comma-separated SPE becomes a quoted IN list: " a, b,," gives "'A','B'", because
			' empty pieces are skipped and the trailing comma is cut.
			If MySPE.Trim.Contains(",") Then
				Dim MyArraySPE() As String = MySPE.Split(","c)
				Dim MyStringSPE As String = ""
				For MyLoop As Integer = 0 To MyArraySPE.Length - 1
					If MyArraySPE(MyLoop).Trim.Length > 0 Then
						MyStringSPE += "'" & MyArraySPE(MyLoop).Trim.Replace("'", "''") & "',"
					End If
				Next
				If MyStringSPE.EndsWith(",") Then
					MyStringSPE = MyStringSPE.Substring(0, MyStringSPE.Trim.Length - 1)
				End If
				MySPE = MyStringSPE
			Else
				MySPE = "'" & MySPE.Replace("'", "''") & "'"
			End If
			' SPE values are uppercased to match the column side, which is
			' trimmed and uppercased.
			MyWhereCond += " AND LTRIM(RTRIM(UPPER(SPE))) in (" & MySPE & ")"
		End If
		MyWhereCond += IIf(iFilter.sperimentazione.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(sperimentazione)))='" & iFilter.sperimentazione.Replace("'", "''").ToUpper & "')", "")
		MyWhereCond += IIf(iFilter.specializzazione.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(specializzazione)))='" & iFilter.specializzazione.Replace("'", "''").ToUpper & "')", "")
		MyWhereCond += IIf(iFilter.Descri.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(Descri)))='" & iFilter.Descri.Replace("'", "''").ToUpper & "')", "")
		Return MyWhereCond
	End Function


	''' <summary>
	''' Cod of zero or less leaves out the WHERE, so every row is returned in Cod order; any
	''' exception gives Nothing.
	''' </summary>
	Public Function GetRecord(ByVal Cod As Double, ByRef Err As String) As System.Data.DataTable
		Dim MySQL As String = "SELECT * FROM Anaspe0F "
		If Cod > 0 Then
			MySQL += "WHERE Cod=" & Cod
		End If
		MySQL += " ORDER BY Cod "
		Try
			Return Dbbind.Popola(MySQL, Err)
		Catch ex As Exception
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Takes the highest Cod. An empty table makes Rows(0) throw, so both that case and a failed
	''' query give 0.
	''' </summary>
	Public Function GetLastCod(ByRef Err As String) As Integer
		Dim MySQL As String = "SELECT Top 1 COD " & _
		 "  FROM Anaspe0F " & _
		 " ORDER BY COD Desc"
		Try
			Return CInt(Dbbind.Popola(MySQL, Err).Rows(0).Item(0))
		Catch ex As Exception
			Return 0
		End Try
	End Function

	Public Function GetRecord(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANASPEOF, ByRef Err As String) As System.Data.DataTable
		' "WHERE 1=1" lets each clause from CreateWhereCond begin with AND, even when the filter
		' sets no fields.
		Dim MySQL As String = "SELECT COD,SPE,SPERIMENTAZIONE,SPECIALIZZAZIONE,DESCRI FROM Anaspe0F WHERE 1=1"
		MySQL += CreateWhereCond(iFilter)
		MySQL += " ORDER BY DESCRI "
		Try
			Return Dbbind.Popola(MySQL, Err)
		Catch ex As Exception
			Return Nothing
		End Try
	End Function


	''' <summary>
	''' Joins each Anaspe0F row to the ANADO0F rows whose Spe holds its Cod, and DISTINCT drops
	''' repeated combinations.
	''' </summary>
	Public Function GetRecordJoinAdozioni(ByVal iFilter As dbutility.CalriRia.Database.Mapping.ANADO0F, ByRef Err As String) As System.Data.DataTable
		' DescrizioneCompleta joins the class, section and description: CLASSE "3", SEZ "A" and
		' Descri "LICEO" give "3 A, LICEO", which is also the sort key.
		Dim MySQL As String = "SELECT distinct " & _
			"       Anaspe0F.Cod,Anaspe0F.SPE,Anaspe0F.sperimentazione, " & _
			"      Anaspe0F.specializzazione,ANADO0F.CLASSE,ANADO0F.SEZ,Anaspe0F.Descri, " & _
			"       CLASSE + ' ' + SEZ + ', ' + Anaspe0F.Descri  DescrizioneCompleta " & _
			" FROM Anaspe0F,ANADO0F " & _
			" WHERE Anaspe0F.Cod=ANADO0F.Spe"
		If iFilter.CLASSE.Trim.Length > 0 Then
			MySQL += " And Ltrim(Rtrim(Upper(Classe)))='" & iFilter.CLASSE.Trim.ToUpper.Replace("'", "''") & "'"
		End If
		If iFilter.SEZ.Trim.Length > 0 Then
			MySQL += " And Ltrim(Rtrim(Upper(SEZ)))='" & iFilter.SEZ.Trim.ToUpper.Replace("'", "''") & "'"
		End If
		' CODSCU filters only when it is above zero, so zero or a negative value means any school
		' code.
		If iFilter.CODSCU > 0 Then
			MySQL += " And CODSCU=" & iFilter.CODSCU
		End If
		MySQL += " ORDER BY DescrizioneCompleta "
		Try
			Return Dbbind.Popola(MySQL, Err)
		Catch ex As Exception
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Copies every row of the DataTable into Anaspe0F in a single SqlBulkCopy. With no column
	''' mappings set, SqlBulkCopy matches the source columns to the table by position.
	''' </summary>
	Public Function InsertMassivo(ByVal dtAnaspe0F As DataTable, ByRef Err As String) As Boolean
		Dim daConn As New SqlConnection
		Try
			Dim VarConnectionString As String = dbutility.PublicVariabili.Connessione.VarConnectionString
			daConn.ConnectionString = VarConnectionString
			Try
				' An open failure gives the fixed "no connection" message in Err. A copy failure
				' gives only the exception message, and any other failure gives the full
				' ex.ToString.
				If daConn.State = ConnectionState.Closed Then
					daConn.Open()
				End If
			Catch
				Err = "Attenzione !!!" & ControlChars.NewLine & " Non risulta esserci connessione con il Server" & ControlChars.NewLine & "Impossibile continuare "
				Return False
			End Try

			Dim cpBulkCopy As New SqlBulkCopy(daConn)
			cpBulkCopy.DestinationTableName = "Anaspe0F"

			Try
				cpBulkCopy.WriteToServer(dtAnaspe0F)
			Catch Ex As Exception
				Err = Ex.Message
				cpBulkCopy.Close()
				daConn.Close()
				Return False
			End Try
			If daConn.State <> ConnectionState.Closed Then
				daConn.Close()
			End If
			Return True
		Catch ex As Exception
			If daConn.State <> ConnectionState.Closed Then
				daConn.Close()
			End If
			Err = ex.ToString
			Return False
		End Try

	End Function

	''' <summary>
	''' Adds one row. Cod goes in as a bare number and the four text fields go in as quoted literals
	''' with quotes doubled.
	''' </summary>
	Public Function Inserisci(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANASPEOF, ByRef Err As String) As Boolean
		Dim MySQL As String = "INSERT INTO Anaspe0F " & _
		 " (Cod  , SPE  , sperimentazione  , specializzazione  , Descri)" & _
		 " VALUES (" & _
		   iRecord.Cod.ToString & ",'" & _
		   iRecord.SPE.Replace("'", "''") & "','" & _
		   iRecord.sperimentazione.Replace("'", "''") & "','" & _
		   iRecord.specializzazione.Replace("'", "''") & "','" & _
		   iRecord.Descri.Replace("'", "''") & "')"
		Try
			Dim VarConnectionString As String = dbutility.PublicVariabili.Connessione.VarConnectionString
			Dim daConn As New SqlConnection
			daConn.ConnectionString = VarConnectionString
			Try
				If daConn.State = ConnectionState.Closed Then
					daConn.Open()
				End If
			Catch
				Err = "Attenzione !!!" & ControlChars.NewLine & " Non risulta esserci connessione con il Server" & ControlChars.NewLine & "Impossibile continuare "
				Return False
			End Try
			Dim cmdObj As SqlCommand = daConn.CreateCommand
			cmdObj.CommandText = MySQL
			cmdObj.Connection = daConn
			' The inner catch closes the connection and rethrows, so the outer catch writes the
			' full exception text to Err.
			Try
				cmdObj.ExecuteNonQuery()
			Catch
				daConn.Close()
				Throw
			End Try
			If daConn.State <> ConnectionState.Closed Then
				daConn.Close()
			End If
			Return True
		Catch ex As Exception
			Err = ex.ToString
			Return False
		End Try
	End Function

	''' <summary>
	''' Rewrites every column of the row whose Cod matches iRecord.Cod. Cod is also assigned its own
	''' value.
	''' </summary>
	Public Function Modifica(ByVal iRecord As dbutility.CalriRia.Database.Mapping.ANASPEOF, ByRef Err As String) As Boolean
		Dim MySQL As String = "UPDATE Anaspe0F " & _
		 " SET " & _
		 " Cod = " & iRecord.Cod.ToString & ", " & _
		 " SPE = '" & iRecord.SPE.Replace("'", "''") & "', " & _
		 " sperimentazione = '" & iRecord.sperimentazione.Replace("'", "''") & "', " & _
		 " specializzazione = '" & iRecord.specializzazione.Replace("'", "''") & "', " & _
		 " Descri = '" & iRecord.Descri.Replace("'", "''") & "'"
		Dim Cond As String
		Cond = IIf(iRecord.Cod > 0, " AND (Cod=" & iRecord.Cod & ")", "")
		' With a Cod of zero or less there is no condition, and the method returns False
		' without setting Err.
		If Not String.IsNullOrEmpty(Cond) Then
			' For Cod 5 the tail becomes " WHERE ((Cod = Cod)  AND (Cod=5)) ", where the
			' always-true first term only carries the AND.
			MySQL += " WHERE (" & _
			 "(Cod = Cod) "
			MySQL += Cond
			MySQL += ") "
		Else
			Return False
		End If
		Try
			Dim VarConnectionString As String = dbutility.PublicVariabili.Connessione.VarConnectionString
			Dim daConn As New SqlConnection
			daConn.ConnectionString = VarConnectionString
			Try
				If daConn.State = ConnectionState.Closed Then
					daConn.Open()
				End If
			Catch
				Err = "Attenzione !!!" & ControlChars.NewLine & " Non risulta esserci connessione con il Server" & ControlChars.NewLine & "Impossibile continuare "
				Return False
			End Try
			Dim cmdObj As SqlCommand = daConn.CreateCommand
			cmdObj.CommandText = MySQL
			cmdObj.Connection = daConn
			Try
				cmdObj.ExecuteNonQuery()
			Catch
				daConn.Close()
				Throw
			End Try
			If daConn.State = ConnectionState.Open Then
				daConn.Close()
			End If
			Return True
		Catch ex As Exception
			Return False
		End Try
	End Function

	''' <summary>
	''' Runs DELETE with no WHERE, so every row of Anaspe0F is removed.
	''' </summary>
	Public Function CancellaAll(ByRef Err As String) As Boolean
		Dim MySQL As String = "DELETE FROM Anaspe0F "
		Try
			Dim VarConnectionString As String = dbutility.PublicVariabili.Connessione.VarConnectionString
			Dim daConn As New SqlConnection
			daConn.ConnectionString = VarConnectionString
			Try
				If daConn.State = ConnectionState.Closed Then
					daConn.Open()
				End If
			Catch
				Err = "Attenzione !!!" & ControlChars.NewLine & " Non risulta esserci connessione con il Server" & ControlChars.NewLine & "Impossibile continuare "
				Return False
			End Try
			Dim cmdObj As SqlCommand = daConn.CreateCommand
			cmdObj.CommandText = MySQL
			cmdObj.Connection = daConn
			Try
				cmdObj.ExecuteNonQuery()
			Catch
				daConn.Close()
				Throw
			End Try
			If daConn.State = ConnectionState.Open Then
				daConn.Close()
			End If
			Return True
		Catch ex As Exception
			Err = ex.ToString
			Return False
		End Try
	End Function

End Class
End Namespace
