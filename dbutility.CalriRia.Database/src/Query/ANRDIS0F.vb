Imports dbutility.CalriRia.Database.Mapping
Imports System.Data.SqlClient

Namespace Query
	Public Class ANRDIS0F
		''' <summary>
		''' Builds " AND ..." clauses for ID, IDPROVINCIA and CODED, each only when it is above
		''' zero. A filter with all three at zero returns an empty string. CODED is qualified with
		''' the table name so the same fragment stays unambiguous in the join with ANEDI0F, which
		''' has a coded column of the same name.
		''' </summary>
		Private Function CreateWhereCond(ByVal iFilter As Mapping.ANRDIS0F) As String
			Dim sReturn As String = String.Empty
			sReturn += IIf(iFilter.ID > 0, " AND (ID=" & iFilter.ID & ")", "")
			sReturn += IIf(iFilter.IDPROVINCIA > 0, " AND (IDPROVINCIA=" & iFilter.IDPROVINCIA & ")", "")
			sReturn += IIf(iFilter.CODED > 0, " AND (ANRDIS0F.coded=" & iFilter.CODED & ")", "")
			Return sReturn
		End Function
		''' <summary>
		''' An ID of zero or below returns every row ordered by ID. Exceptions become Nothing.
		''' </summary>
		Public Function GetRecord(ByVal ID As Int32, ByRef Err As String) As DataTable
			Dim oSQL As String = "SELECT * FROM ANRDIS0F "
			If ID > 0 Then oSQL += "WHERE ID=" & ID
			oSQL += " ORDER BY ID "
			Try
				Return Dbbind.Popola(oSQL, Err)
			Catch ex As Exception
				Return Nothing
			End Try
		End Function
		Public Function _GetRecordJoinANEDI(ByVal iFilter As Mapping.ANRDIS0F, ByRef Err As String) As DataTable
			' A comma join matched on coded. The filter clauses follow the join condition with
			' AND.
			Dim oSQL As String = "select *    from ANRDIS0F ,ANEDI0F  where ANRDIS0F.coded=ANEDI0F.coded"
			oSQL += CreateWhereCond(iFilter)
			oSQL += " ORDER BY ID "
			Try
				Return Dbbind.Popola(oSQL, Err)
			Catch ex As Exception
				Return Nothing
			End Try
		End Function
		Public Function _GetRecord(ByVal iFilter As Mapping.ANRDIS0F, ByRef Err As String) As DataTable
			' 1=1 lets the filter clauses attach with AND, so an empty filter returns all rows.
			Dim oSQL As String = "select ID,DATA,CODED,CODICE,TIPSCU,IDPROVINCIA,DISPRO    from ANRDIS0F   where 1=1"
			oSQL += CreateWhereCond(iFilter)
			oSQL += " ORDER BY ID "
			Try
				Return Dbbind.Popola(oSQL, Err)
			Catch ex As Exception
				Return Nothing
			End Try
		End Function
		''' <summary>
		''' A failed query and an unreadable result both give 0, because every exception is caught,
		''' including one from a Nothing table. The count arrives as a cell, goes through ToString,
		''' then through CType to Integer.
		''' </summary>
		Public Function _GetRecordCount(ByRef Err As String) As Integer
			Dim oSQL As String = "select COunt(*)   from ANRDIS0F  "
			Try
				Return CType(Dbbind.Popola(oSQL, Err).Rows(0).Item(0).ToString, Integer)
			Catch ex As Exception
				Return 0
			End Try
		End Function
		Public Function _GetLastId(ByRef Err As String) As Integer
			' Gets the highest id by sorting in descending order and taking one row. On an empty
			' table Rows(0) throws and 0 comes back, the same value as on failure.
			Dim oSQL As String = "select top 1 id from ANRDIS0F   order by id desc  "
			Try
				Return CType(Dbbind.Popola(oSQL, Err).Rows(0).Item(0).ToString, Integer)
			Catch ex As Exception
				Return 0
			End Try
		End Function
		Public Function Inserisci(ByVal iRecord As Mapping.ANRDIS0F, ByRef Err As String) As Boolean
			Dim sSQL As String
			' ID is written as given and is not generated here. DATA goes out as a yyyyMMdd
			' literal, and TIPSCU and DISPRO have their apostrophes doubled.
			sSQL = "INSERT INTO ANRDIS0F ( ID  , DATA  , CODED  , CODICE  , TIPSCU  , IDPROVINCIA  , DISPRO ) VALUES (" & iRecord.ID.ToString & ",'" & iRecord.DATA.ToString("yyyyMMdd") & "'," & iRecord.CODED.ToString & "," & iRecord.CODICE.ToString & ",'" & iRecord.TIPSCU.Replace("'", "''") & "'," & iRecord.IDPROVINCIA.ToString & ",'" & iRecord.DISPRO.Replace("'", "''") & "')"
			Try
				Dim sConnection As String = PublicVariabili.Connessione.VarConnectionString
				Dim iDbConnection As New SqlConnection()
				iDbConnection.ConnectionString = sConnection
				Try
					If iDbConnection.State = ConnectionState.Closed Then iDbConnection.Open()
				Catch
					Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
					Return False
				End Try
				Dim iDbCommand As SqlCommand = iDbConnection.CreateCommand()
				iDbCommand.CommandText = sSQL
				iDbCommand.Connection = iDbConnection
				Try
					iDbCommand.ExecuteNonQuery()
				Finally
					If iDbConnection.State <> ConnectionState.Closed Then iDbConnection.Close()
				End Try
				Return True
			Catch ex As Exception
				Err = ex.ToString
				Return False
			End Try
		End Function
		Public Function InsertMassivo(ByVal idT As DataTable, ByRef Err As String) As Boolean

			' Declared outside the Try so the outer Catch can close it.
			Dim iDbConnection As New SqlConnection()
			Try
				Dim sConnection As String = PublicVariabili.Connessione.VarConnectionString
				iDbConnection.ConnectionString = sConnection
				Try
					If iDbConnection.State = ConnectionState.Closed Then iDbConnection.Open()
				Catch
					Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
					Return False
				End Try

				' No column mappings are set, so SqlBulkCopy matches idT columns to ANRDIS0F
				' columns by position. idT must therefore list its columns in the table's order,
				' with compatible types.
				Dim sbulk As New SqlBulkCopy(iDbConnection)
				sbulk.DestinationTableName = "ANRDIS0F"
				Try
					sbulk.WriteToServer(idT)
				Catch ex As Exception
					sbulk.Close()
					If iDbConnection.State <> ConnectionState.Closed Then iDbConnection.Close()
					Err = ex.Message
					Return False
				End Try

				If iDbConnection.State <> ConnectionState.Closed Then iDbConnection.Close()
				sbulk.Close()
				Return True

			Catch ex As Exception
				If iDbConnection.State <> ConnectionState.Closed Then iDbConnection.Close()
				Err = ex.ToString
				Return False
			End Try
		End Function
		Public Function Modifica(ByVal iRecord As Mapping.ANRDIS0F, ByRef Err As String) As Boolean
			Dim sSQL As String
			' SET also rewrites ID with its own value.
			sSQL = "UPDATE ANRDIS0F SET ID = " & iRecord.ID.ToString & ", DATA = '" & iRecord.DATA.ToString("yyyyMMdd") & "', CODED = " & iRecord.CODED.ToString & ", CODICE = " & iRecord.CODICE.ToString & ", TIPSCU = '" & iRecord.TIPSCU.Replace("'", "''") & "', IDPROVINCIA = " & iRecord.IDPROVINCIA.ToString & ", DISPRO = '" & iRecord.DISPRO.Replace("'", "''") & "'"
			' The record must carry an ID above zero. Otherwise False comes back at once, Err is
			' unchanged and nothing runs. For ID 7 the statement ends in WHERE ((ID = ID)  AND
			' (ID=7)); ID = ID holds for every non-null ID, so only the second test selects rows.
			Dim sWhere As String = IIf(iRecord.ID > 0, " AND (ID=" & iRecord.ID & ")", "")
			If Not String.IsNullOrEmpty(sWhere) Then
				sSQL += "WHERE ((ID = ID) "
				sSQL += sWhere
				sSQL += ") "
			Else
				Return False
			End If
			Try
				Dim sConnection As String = PublicVariabili.Connessione.VarConnectionString
				Dim iDbConnection As New SqlConnection()
				iDbConnection.ConnectionString = sConnection
				Try
					If iDbConnection.State = ConnectionState.Closed Then iDbConnection.Open()
				Catch
					Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
					' Nothing returned from a Boolean function is False.
					Return Nothing
				End Try
				Dim iDbCommand As SqlCommand = iDbConnection.CreateCommand()
				iDbCommand.CommandText = sSQL
				iDbCommand.Connection = iDbConnection
				Try
					iDbCommand.ExecuteNonQuery()
				Finally
					If iDbConnection.State = ConnectionState.Open Then iDbConnection.Close()
				End Try
				Return True
			Catch ex As Exception
				Err = ex.ToString
				Return False
			End Try
		End Function
		''' <summary>
		''' Here the key is the whole filter from CreateWhereCond, so ID, IDPROVINCIA and CODED can
		''' each select rows. A record with all three at zero and bDeleteAll False returns False, so
		''' emptying the table needs the explicit flag. For IDPROVINCIA 3 alone the result is WHERE
		''' ((ID = ID)  AND (IDPROVINCIA=3)).
		''' </summary>
		Public Function Cancella(ByVal iRecord As Mapping.ANRDIS0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
			Dim sSQL As String
			sSQL = "DELETE FROM ANRDIS0F "
			If bDeleteAll = False Then
				Dim sWhere As String = CreateWhereCond(iRecord)
				If Not String.IsNullOrEmpty(sWhere) Then
					sSQL += "WHERE ((ID = ID) "
					sSQL += sWhere
					sSQL += ") "
				Else
					Return False
				End If
			End If
			Try
				Dim sConnection As String = PublicVariabili.Connessione.VarConnectionString
				Dim iDbConnection As New SqlConnection()
				iDbConnection.ConnectionString = sConnection
				Try
					If iDbConnection.State = ConnectionState.Closed Then iDbConnection.Open()
				Catch
					Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
					Return Nothing
				End Try
				Dim iDbCommand As SqlCommand = iDbConnection.CreateCommand()
				iDbCommand.CommandText = sSQL
				iDbCommand.Connection = iDbConnection
				Try
					iDbCommand.ExecuteNonQuery()
				Finally
					If iDbConnection.State = ConnectionState.Open Then iDbConnection.Close()
				End Try
				Return True
			Catch ex As Exception
				Err = ex.ToString
				Return False
			End Try
		End Function
		''' <summary>
		''' iParamentro is appended unchanged after WHERE and must be a complete SQL condition. An
		''' empty string leaves a bare WHERE, which the server rejects, and the Catch then returns
		''' False with the exception text.
		''' </summary>
		Public Function CancellaParametrico(ByVal iParamentro As String, ByRef Err As String) As Boolean
			Dim sSQL As String
			sSQL = "DELETE FROM ANRDIS0F "
			sSQL += " WHERE " & iParamentro
			Try
				Dim sConnection As String = PublicVariabili.Connessione.VarConnectionString
				Dim iDbConnection As New SqlConnection()
				iDbConnection.ConnectionString = sConnection
				Try
					If iDbConnection.State = ConnectionState.Closed Then iDbConnection.Open()
				Catch
					Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
					Return Nothing
				End Try
				Dim iDbCommand As SqlCommand = iDbConnection.CreateCommand()
				iDbCommand.CommandText = sSQL
				iDbCommand.Connection = iDbConnection
				Try
					iDbCommand.ExecuteNonQuery()
				Finally
					If iDbConnection.State = ConnectionState.Open Then iDbConnection.Close()
				End Try
				Return True
			Catch ex As Exception
				Err = ex.ToString
				Return False
			End Try
		End Function
	End Class
End Namespace
