Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Mapping

Namespace Query
	Public Class ANMAT0F

		''' <summary>
		''' Reads the highest COD through Dbbind.Popola. An exception from Popola returns False and
		''' leaves iResult untouched. Once that call succeeds the method returns True, even when the
		''' value cannot be read.
		''' </summary>
		Public Function GetMaxCOD(ByRef iResult As Int32, ByRef Err As String) As Boolean
			Dim oSQL As String = "SELECT MAX(COD) FROM ANMAT0F"
			Dim oDT As DataTable = Nothing
			Try
				oDT = Dbbind.Popola(oSQL, Err)
			Catch ex As Exception
				Return False
			End Try
			' MAX over an empty table yields one NULL cell, and Convert.ToInt32 throws on DBNull,
			' so an empty table sets iResult to 0. A Nothing table or a missing row also lands
			' here and gives 0.
			Try
				iResult = Convert.ToInt32(oDT.Rows(0)(0))
			Catch ex As Exception
				iResult = 0
			End Try
			Return True
		End Function

		''' <summary>
		''' Returns a run of " AND ..." clauses, one for each filter field that is set: COD and
		''' CODMATERIA when above zero, and DESCRI, SIGLA and PRIORITA when not blank after
		''' trimming. An empty filter gives an empty string, so callers put this after a WHERE that
		''' already holds a condition. The three text fields must not be Nothing, because Trim is
		''' called on them.
		''' </summary>
		Private Function CreateWhereCond(ByVal iFilter As Mapping.ANMAT0F, ByVal IFlagLike As Boolean) As String
			Dim sReturn As String = String.Empty
			sReturn += IIf(iFilter.COD > 0, " AND (COD=" & iFilter.COD & ")", "")
			' The text is trimmed, its apostrophes are doubled and it is upper-cased, then
			' compared with the trimmed, upper-cased column, so case and outer spaces are ignored.
			' With IFlagLike True it is a prefix match: " dell'arte " becomes
			' UPPER(LTRIM(RTRIM(DESCRI))) Like 'DELL''ARTE%'. Otherwise it is an equality test.
			sReturn += IIf(iFilter.DESCRI.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(DESCRI))) Like '" & iFilter.DESCRI.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(DESCRI))) ='" & iFilter.DESCRI.Trim.Replace("'", "''").ToUpper & "'"), "")
			sReturn += IIf(iFilter.SIGLA.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(SIGLA))) Like '" & iFilter.SIGLA.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(SIGLA))) ='" & iFilter.SIGLA.Trim.Replace("'", "''").ToUpper & "'"), "")
			sReturn += IIf(iFilter.PRIORITA.Trim.Length > 0, IIf(IFlagLike, " AND  UPPER(LTRIM(RTRIM(PRIORITA))) Like '" & iFilter.PRIORITA.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(PRIORITA))) ='" & iFilter.PRIORITA.Trim.Replace("'", "''").ToUpper & "'"), "")
			sReturn += IIf(iFilter.CODMATERIA > 0, " AND CODMATERIA=" & iFilter.CODMATERIA, "")
			Return sReturn
		End Function

		''' <summary>
		''' A COD of zero or below drops the WHERE and returns every row, ordered by COD. Any
		''' exception gives Nothing. Err is not set here; it is only passed on to Popola.
		''' </summary>
		Public Function GetRecord(ByVal COD As Int32, ByRef Err As String) As DataTable
			Dim oSQL As String = "SELECT * FROM ANMAT0F "
			If COD > 0 Then oSQL += "WHERE COD=" & COD
			oSQL += " ORDER BY COD "
			Try
				Return Dbbind.Popola(oSQL, Err)
			Catch ex As Exception
				Return Nothing
			End Try
		End Function

		Public Function GetRecord(ByVal iFilter As Mapping.ANMAT0F, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
			' WHERE 1=1 gives the appended AND clauses something to follow, so an empty filter
			' returns the whole table.
			Dim oSQL As String = "SELECT  COD ,CODAGG ,CODV ,CODMATERIA ,DESCRI        ,UTENTE ,DATA ,ANN ,SIGLA ,PRIORITA    FROM  ANMAT0F WHERE 1=1"
			oSQL += CreateWhereCond(iFilter, IFlagLike)
			oSQL += " ORDER BY COD "
			Try
				Return Dbbind.Popola(oSQL, Err)
			Catch ex As Exception
				Return Nothing
			End Try
		End Function

		Public Function GetRecordJoin(ByVal iFilter As Mapping.ANMAT0F, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable
			' Keeps only rows whose CODMATERIA appears as a COD in ANGRU0F, then narrows them with
			' the filter clauses.
			Dim oSQL As String = "SELECT COD ,CODAGG ,CODV ,CODMATERIA ,DESCRI       ,UTENTE ,DATA ,ANN ,SIGLA ,PRIORITA   FROM ANMAT0F WHERE CODMATERIA IN (SELECT COD FROM ANGRU0F)"
			oSQL += CreateWhereCond(iFilter, IflagLike)
			oSQL += " ORDER BY COD "
			Try
				Return Dbbind.Popola(oSQL, Err)
			Catch ex As Exception
				Return Nothing
			End Try
		End Function

		''' <summary>
		''' DATA is not in the column list, so its value is left to the table. Text fields have
		''' their apostrophes doubled, and numbers are written with ToString.
		''' </summary>
		Public Function Inserisci(ByVal iRecord As Mapping.ANMAT0F, ByRef Err As String) As Boolean
			Dim sSQL As String
			sSQL = "INSERT INTO ANMAT0F (  UTENTE  , ANN  , COD  , CODAGG  , CODV  , CODMATERIA  , SIGLA  , DESCRI  , PRIORITA )"
			sSQL += "VALUES ('" & iRecord.UTENTE.Replace("'", "''") & "','" & iRecord.ANN.Replace("'", "''") & "'," & iRecord.COD.ToString & "," & iRecord.CODAGG.ToString & "," & iRecord.CODV.ToString & "," & iRecord.CODMATERIA.ToString & ",'" & iRecord.SIGLA.Replace("'", "''") & "','" & iRecord.DESCRI.Replace("'", "''") & "','" & iRecord.PRIORITA.Replace("'", "''") & "')"
			Try
				Dim sConnection As String = PublicVariabili.Connessione.VarConnectionString
				Dim iDbConnection As New SqlConnection()
				iDbConnection.ConnectionString = sConnection
				Try
					' If Open fails, the method returns False with a fixed message in Err rather
					' than the exception text.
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

		''' <summary>
		''' Rewrites every column except COD for the row whose COD matches; COD serves only as the
		''' key. DATA is sent as a yyyyMMdd string literal. True is returned even when no row
		''' matches, because the affected-row count is not read.
		''' </summary>
		Public Function Modifica(ByVal iRecord As Mapping.ANMAT0F, ByRef Err As String) As Boolean
			Dim sSQL As String
			sSQL = "UPDATE ANMAT0F SET UTENTE = '" & iRecord.UTENTE.Replace("'", "''") & "', DATA = '" & iRecord.DATA.ToString("yyyyMMdd") & "', ANN = '" & iRecord.ANN.Replace("'", "''") & "', CODAGG = " & iRecord.CODAGG.ToString & ", CODV = " & iRecord.CODV.ToString & ", CODMATERIA = " & iRecord.CODMATERIA.ToString & ", SIGLA = '" & iRecord.SIGLA.Replace("'", "''") & "', DESCRI = '" & iRecord.DESCRI.Replace("'", "''") & "', PRIORITA = '" & iRecord.PRIORITA.Replace("'", "''") & "'WHERE COD = " & iRecord.COD
			Try
				Dim sConnection As String = PublicVariabili.Connessione.VarConnectionString
				Dim iDbConnection As New SqlConnection()
				iDbConnection.ConnectionString = sConnection
				Try
					If iDbConnection.State = ConnectionState.Closed Then iDbConnection.Open()
				Catch
					Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
					' Return Nothing in a Boolean function yields False.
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
		''' With bDeleteAll True the whole table is emptied. Otherwise only rows with iRecord.COD
		''' are removed. COD is not range-checked, so a COD of 0 targets rows whose COD is 0.
		''' </summary>
		Public Function Cancella(ByVal iRecord As Mapping.ANMAT0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
			Dim sSQL As String
			sSQL = "DELETE FROM ANMAT0F "
			If bDeleteAll = False Then
				Dim sWhere As String = " WHERE COD = " & iRecord.COD
				sSQL += sWhere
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
	End Class
End Namespace
