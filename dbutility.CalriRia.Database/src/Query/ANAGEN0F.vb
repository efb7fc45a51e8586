Imports System.Data
Imports System.Data.SqlClient
Imports dbutility.PublicVariabili
Imports dbutility.CalriRia.Database.Mapping


Namespace Query
''' <summary>
''' Data access for table ANAGEN0F. Every query except the bulk insert is built as literal SQL text,
''' with single quotes in string values doubled. Results and failures come back as a DataTable or
''' Nothing, or as a Boolean plus the ByRef Err string.
''' </summary>
Public Class ANAGEN0F


    ''' <summary>
    ''' Each string field that is not blank after trimming adds an equality test against the
    ''' trimmed, upper-cased column, so letter case and spaces around the stored value do not
    ''' matter. Each positive numeric field adds an exact test. For example, ANN "ab'c" gives " AND
    ''' (LTRIM(RTRIM(UPPER(ANN)))='AB''C')". An empty result means no filter. Every string field of
    ''' iFilter must be set, because Trim is called on each one.
    ''' </summary>
    Private Function CreateWhereCond(ByVal iFilter As Mapping.ANAGEN0F) As String
        'Crea la concatenazione delle condizioni di WHERE
        Dim iWhere As String = String.Empty
		        iWhere = iWhere + IIf(iFilter.ANN.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(ANN)))='" & iFilter.ANN.Replace("'", "''").ToUpper & "')", "")
	        ' Zero or a negative AGENTE adds no condition, so it acts as "any agent".
	        iWhere = iWhere + IIf(iFilter.AGENTE > 0, " AND (AGENTE=" & iFilter.AGENTE & ")", "")
	        iWhere = iWhere + IIf(iFilter.DESCRI.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(DESCRI)))='" & iFilter.DESCRI.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.SIGLA.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(SIGLA)))='" & iFilter.SIGLA.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.CODCLI.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(CODCLI)))='" & iFilter.CODCLI.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.INDI.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(INDI)))='" & iFilter.INDI.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.CAP.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(CAP)))='" & iFilter.CAP.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.COMUNE.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(COMUNE)))='" & iFilter.COMUNE.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.PRO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(PRO)))='" & iFilter.PRO.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.TEL.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TEL)))='" & iFilter.TEL.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.TEL2.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(TEL2)))='" & iFilter.TEL2.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.FAX.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(FAX)))='" & iFilter.FAX.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.EMAIL.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(EMAIL)))='" & iFilter.EMAIL.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.FLAG_DG.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(FLAG_DG)))='" & iFilter.FLAG_DG.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.ADOZ > 0, " AND (ADOZ=" & iFilter.ADOZ & ")", "")
	        Try
	            ' 1/1/0001 and 1/1/1900 both count as "no date", so neither adds a DATA condition.
	            ' Any other date is compared as a yyyyMMdd literal, and the time of day is
	            ' dropped. Any exception here is swallowed, which leaves DATA out of the filter.
	            If iFilter.DATA.Date <> New Date(1, 1, 1) AndAlso iFilter.DATA.Date <> New Date(1900, 1, 1) Then
	                iWhere = iWhere & _
	                   IIf(iFilter.DATA.ToString.Length > 0, " AND (DATA='" & iFilter.DATA.ToString("yyyyMMdd") & "')", "")
	            End If
	        Catch ex As Exception
	        End Try
	        iWhere = iWhere + IIf(iFilter.CODAGG > 0, " AND (CODAGG=" & iFilter.CODAGG & ")", "")
	        iWhere = iWhere + IIf(iFilter.INTERNET.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(INTERNET)))='" & iFilter.INTERNET.Replace("'", "''").ToUpper & "')", "")
	        iWhere = iWhere + IIf(iFilter.MEMO.Trim.Length > 0, " AND (LTRIM(RTRIM(UPPER(MEMO)))='" & iFilter.MEMO.Replace("'", "''").ToUpper & "')", "")
        Return iWhere
    End Function

    ''' <summary>
    ''' Zero or a negative AGENTE returns the whole table, ordered by AGENTE. An exception returns
    ''' Nothing, and this method does not write Err itself.
    ''' </summary>
    Public Function GetRecord(ByVal AGENTE As Double, ByRef Err As String) As DataTable
        Dim Sql As String = "SELECT * FROM ANAGEN0F "

        If AGENTE > 0 Then Sql = Sql & "WHERE AGENTE=" & AGENTE
        Sql = Sql & " ORDER BY AGENTE "

        Try
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' AGENTE=AGENTE holds for every row whose AGENTE is not NULL. It lets the fragments from
    ''' CreateWhereCond, each starting with AND, be appended directly. A filter whose fields are all
    ''' blank or zero returns all rows with a non-NULL AGENTE.
    ''' </summary>
    Public Function GetRecord(ByVal iFilter As Mapping.ANAGEN0F, ByRef Err As String) As DataTable
        Dim Sql As String = "SELECT * FROM ANAGEN0F WHERE (AGENTE=AGENTE)"

        Sql = Sql & CreateWhereCond(iFilter)

        Sql = Sql & " ORDER BY AGENTE "
        Try
            Return Dbbind.Popola(Sql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The whole DataTable is sent in one SqlBulkCopy call. No column mappings are set, so columns
    ''' are matched by position and must follow the table's column order. Err gets a fixed text if
    ''' the connection cannot be opened, the exception message if the copy fails, and the full
    ''' exception text for anything else.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtANAGEN0F As DataTable, ByRef Err As String) As Boolean
        Dim cn As New SqlConnection
        Try
            cn.ConnectionString = PublicVariabili.Connessione.VarConnectionString
            Try
                If cn.State = ConnectionState.Closed Then cn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            Dim bulkCopy As New SqlBulkCopy(cn)
            bulkCopy.DestinationTableName = "ANAGEN0F"

            Try
                bulkCopy.WriteToServer(dtANAGEN0F)
            Catch ex As Exception
                If cn.State <> ConnectionState.Closed Then cn.Close()
                Err = ex.Message
                Return False
            End Try


            If cn.State <> ConnectionState.Closed Then cn.Close()


            Return True
        Catch ex As Exception
            If cn.State <> ConnectionState.Closed Then cn.Close()
            Err = ex.ToString
            Return False
        End Try


    End Function

    ''' <summary>
    ''' All values are written into the SQL as literals. Strings are quoted with their single quotes
    ''' doubled, but unlike the filter they are neither trimmed nor upper-cased. A Nothing string
    ''' field throws while the text is built, before the Try, so that exception reaches the caller
    ''' instead of Err.
    ''' </summary>
    Public Function Inserisci(ByVal iRecord As Mapping.ANAGEN0F, ByRef Err As String) As Boolean
        Dim Sql As String = ""


		Sql = "INSERT INTO ANAGEN0F  (" & _
                  "ANN  , " & _
                "AGENTE  , " & _
                "DESCRI  , " & _
                "SIGLA  , " & _
                "CODCLI  , " & _
                "INDI  , " & _
                "CAP  , " & _
                "COMUNE , " & _
                "PRO  , " & _
                "TEL , " & _
                "TEL2 , " & _
                "FAX , " & _
                "EMAIL , " & _
                "FLAG_DG , " & _
                "ADOZ , " & _
                "DATA , " & _
                "CODAGG  , " & _
                "INTERNET , " & _
                "MEMO) " & _
                 "VALUES (" & _
				"'" & iRecord.ANN.Replace("'", "''") & "'," & _
					iRecord.AGENTE.ToString  & ",'" & _
					iRecord.DESCRI.Replace("'", "''") & "','" & _
					iRecord.SIGLA.Replace("'", "''") & "','" & _
					iRecord.CODCLI.Replace("'", "''") & "','" & _
					iRecord.INDI.Replace("'", "''") & "','" & _
					iRecord.CAP.Replace("'", "''") & "','" & _
					iRecord.COMUNE.Replace("'", "''") & "','" & _
					iRecord.PRO.Replace("'", "''") & "','" & _
					iRecord.TEL.Replace("'", "''") & "','" & _
					iRecord.TEL2.Replace("'", "''") & "','" & _
					iRecord.FAX.Replace("'", "''") & "','" & _
					iRecord.EMAIL.Replace("'", "''") & "','" & _
					iRecord.FLAG_DG.Replace("'", "''") & "'," & _
					iRecord.ADOZ.ToString.Replace(",", ".")  & ",'" & _
					iRecord.DATA.ToString("yyyyMMdd")  & "'," & _
					iRecord.CODAGG.ToString  & ",'" & _
					iRecord.INTERNET.Replace("'", "''") & "','" & _
					iRecord.MEMO.Replace("'", "''") & "')"


        Try
            Dim ConString As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlConnection
            cn.ConnectionString = ConString
            Try
                ' Any failure to open the connection returns False with a fixed message, and the
                ' exception is dropped.
                If cn.State = ConnectionState.Closed Then cn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim c As SqlCommand = cn.CreateCommand
            c.CommandText = Sql
            c.Connection = cn
            Try
                c.ExecuteNonQuery()
            Finally
                If cn.State <> ConnectionState.Closed Then cn.Close()
            End Try
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Every column is overwritten from iRecord, including AGENTE. AGENTE is also the key in the
    ''' filter, so the key keeps its value.
    ''' </summary>
    Public Function Modifica(ByVal iRecord As Mapping.ANAGEN0F, ByRef Err As String) As Boolean
        Dim Sql As String

			Sql = "UPDATE ANAGEN0F " & _
				"SET ANN = '" & iRecord.ANN.Replace("'", "''") & _
					"', AGENTE = " & iRecord.AGENTE.ToString  & _
					", DESCRI = '" & iRecord.DESCRI.Replace("'", "''") & _
					"', SIGLA = '" & iRecord.SIGLA.Replace("'", "''") & _
					"', CODCLI = '" & iRecord.CODCLI.Replace("'", "''") & _
					"', INDI = '" & iRecord.INDI.Replace("'", "''") & _
					"', CAP = '" & iRecord.CAP.Replace("'", "''") & _
					"', COMUNE = '" & iRecord.COMUNE.Replace("'", "''") & _
					"', PRO = '" & iRecord.PRO.Replace("'", "''") & _
					"', TEL = '" & iRecord.TEL.Replace("'", "''") & _
					"', TEL2 = '" & iRecord.TEL2.Replace("'", "''") & _
					"', FAX = '" & iRecord.FAX.Replace("'", "''") & _
					"', EMAIL = '" & iRecord.EMAIL.Replace("'", "''") & _
					"', FLAG_DG = '" & iRecord.FLAG_DG.Replace("'", "''") & _
					"', ADOZ = " & iRecord.ADOZ.ToString.Replace(",", ".")  & _
					", DATA = '" & iRecord.DATA.ToString("yyyyMMdd")  & _
					"', CODAGG = " & iRecord.CODAGG.ToString  & _
					", INTERNET = '" & iRecord.INTERNET.Replace("'", "''") & _
					"', MEMO = '" & iRecord.MEMO.Replace("'", "''") & "'"


        ' Only a positive AGENTE builds a filter. Otherwise the method returns False with Err
        ' unchanged, so the UPDATE never runs without a WHERE and never rewrites every row. For
        ' AGENTE 7 the clause becomes " WHERE ((AGENTE = AGENTE)  AND (AGENTE=7)) ".
        Dim ConFil As String = IIf(iRecord.AGENTE > 0, " AND (AGENTE=" & iRecord.AGENTE & ")", "")

        If Not String.IsNullOrEmpty(ConFil) Then
            Sql = Sql & " WHERE ((AGENTE = AGENTE) "
            Sql = Sql & ConFil
            Sql = Sql & ") "
        Else
            Return False
        End If

        Try
            Dim ConString As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlConnection
            cn.ConnectionString = ConString
            Try
                If cn.State = ConnectionState.Closed Then cn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim c As SqlCommand = cn.CreateCommand
            c.CommandText = Sql
            c.Connection = cn
            Try
                c.ExecuteNonQuery()
            Finally
                If cn.State = ConnectionState.Open Then cn.Close()
            End Try
            ' True means the statement ran, not that a row matched. An unknown AGENTE also returns
            ' True.
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function

    ''' <summary>
    ''' With bDeleteAll True, iRecord is never read and every row is deleted. Otherwise the full
    ''' CreateWhereCond is used, so each non-blank or positive field of iRecord narrows the delete,
    ''' not just AGENTE.
    ''' </summary>
    Public Function Cancella(ByVal iRecord As Mapping.ANAGEN0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
        Dim Sql As String = "DELETE FROM ANAGEN0F "
        If bDeleteAll = False Then
            Dim ConFil As String = CreateWhereCond(iRecord)

            ' If iRecord has no field that makes a condition (strings blank, numbers not positive,
            ' and the date unset), the method returns False with Err unchanged. This blocks an
            ' unfiltered DELETE when bDeleteAll is False.
            If Not String.IsNullOrEmpty(ConFil) Then
                Sql = Sql & "WHERE ((AGENTE = AGENTE) "
                Sql = Sql & ConFil
                Sql = Sql & ") "
            Else
                Return False
            End If
        End If

        Try
            Dim ConString As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlConnection
            cn.ConnectionString = ConString
            Try
                If cn.State = ConnectionState.Closed Then cn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim c As SqlCommand = cn.CreateCommand
            c.CommandText = Sql
            c.Connection = cn
            Try
                c.ExecuteNonQuery()
            Finally
                If cn.State = ConnectionState.Open Then cn.Close()
            End Try
            ' Zero deleted rows still returns True, because the row count from ExecuteNonQuery is
            ' not checked.
            Return True
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function
End Class
End Namespace
