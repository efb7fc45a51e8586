' Builds SQL text for a set of lookup tables and runs it through Dbbind.Popola. It also provides
' insert, update and delete for DIZ_SCONTI, plus a daily total, a daily detail and a bulk load for
' Tbl_CassaGiornaliera. Seven of the classes pair a GetRecord that fetches one code with a
' GetRecordBYFiltri; the latter starts from 'Where 1=1' and appends an And clause for each filled
' field of a Mapping object. Text values are embedded with single quotes doubled, so O'Neil
' becomes 'O''NEIL' after upper-casing. Read methods hand Err to Dbbind.Popola and return Nothing
' if an exception escapes it. Write methods open their own SqlConnection from
' PublicVariabili.Connessione.VarConnectionString and return True or False.
Namespace Query
Public Class DIZ_STATIPRENOTAZIONI
    ''' <summary>
    ''' Looks up one state by id, with ICodice embedded as a quoted string literal with quotes
    ''' doubled. If Dbbind.Popola throws, Nothing is returned and Err is not written by this method.
    ''' </summary>
    Public Function GetRecord(ByVal ICodice As String, ByRef Err As String) As DataTable
        Dim Strsql As String = "SELECT ID,DESCRIZIONE  From DIZ_STATIPRENOTAZIONE Where id='" & ICodice.Replace("'", "''") & "'"
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns rows that match every filled field of iStatoPrenotazione. An id above 0 adds an
    ''' exact id test, and a non-blank Descrizione adds a trimmed, upper-cased comparison. With
    ''' IFlagLike True the comparison is a prefix match, e.g. Descrizione ' conf ' gives like
    ''' 'CONF%'; with False it is equality. With id 0 and a blank Descrizione only 'Where 1=1'
    ''' remains, and the whole table comes back.
    ''' </summary>
    Public Function GetRecordBYFiltri(ByVal iStatoPrenotazione As dbutility.CalriRia.Database.Mapping.DIZ_STATIPRENOTAZIONE, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        ' 'Where 1=1' lets every later clause begin with And, whether or not an earlier one was
        ' added.
        Dim Strsql As String = "Select ID,Descrizione  From DIZ_STATIPRENOTAZIONE  Where 1=1"
        Strsql &= IIf(iStatoPrenotazione.id > 0, " And Id=" & iStatoPrenotazione.id, "")
        ' Runs outside the Try, so a Nothing Descrizione throws NullReferenceException to the
        ' caller. IIf evaluates all its arguments, so both the like text and the equality text are
        ' built on every call.
        Strsql &= IIf(iStatoPrenotazione.Descrizione.Trim.Length > 0, IIf(IFlagLike = True, " And Upper(Ltrim(Rtrim(Descrizione))) like '" & iStatoPrenotazione.Descrizione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Descrizione))) = '" & iStatoPrenotazione.Descrizione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
Public Class DIZ_STATIORDINI
    ''' <summary>
    ''' Same lookup as DIZ_STATIPRENOTAZIONI.GetRecord, against DIZ_STATIORDINE.
    ''' </summary>
    Public Function GetRecord(ByVal ICodice As String, ByRef Err As String) As DataTable
        Dim Strsql As String = "SELECT ID,DESCRIZIONE  From DIZ_STATIORDINE Where id='" & ICodice.Replace("'", "''") & "'"
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same filter rules as DIZ_STATIPRENOTAZIONI.GetRecordBYFiltri: id above 0, non-blank
    ''' Descrizione, and IFlagLike choosing prefix or exact match.
    ''' </summary>
    Public Function GetRecordBYFiltri(ByVal iStatoOrdine As dbutility.CalriRia.Database.Mapping.DIZ_STATIORDINI, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim Strsql As String = "Select ID,Descrizione  From DIZ_STATIORDINE  Where 1=1"
        Strsql &= IIf(iStatoOrdine.id > 0, " And Id=" & iStatoOrdine.id, "")
        Strsql &= IIf(iStatoOrdine.Descrizione.Trim.Length > 0, IIf(IFlagLike = True, " And Upper(Ltrim(Rtrim(Descrizione))) like '" & iStatoOrdine.Descrizione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Descrizione))) = '" & iStatoOrdine.Descrizione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
Public Class DIZ_TIPOSTAMPEDISTRIBUTORE
    Public Function GetRecord(ByVal ICodice As String, ByRef Err As String) As DataTable
        ' The stored code is trimmed and upper-cased in SQL and ICodice in .NET, so ' ab ' finds a
        ' row whose Codice is 'AB'.
        Dim Strsql As String = "SELECT CODICE,DESCRIZIONE  From DIZ_TIPOSTAMPEDISTRIBUTORE Where Ltrim(Rtrim(Upper(Codice)))='" & ICodice.Trim.ToUpper.Replace("'", "''") & "'"
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function GetRecordBYFiltri(ByVal iTipoStampe As dbutility.CalriRia.Database.Mapping.DIZ_TIPOSTAMPEDISTRIBUTORE, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim Strsql As String = "Select Codice,Descrizione  From DIZ_TIPOSTAMPEDISTRIBUTORE  Where 1=1"
        ' Unlike GetRecord, the filter value is neither trimmed nor upper-cased and the column is
        ' not upper-cased, so the code is matched as given. The blank test still uses the trimmed
        ' length, so a Codice of only spaces adds no clause.
        Strsql &= IIf(iTipoStampe.Codice.Trim.Length > 0, " And Ltrim(Rtrim(Codice))='" & iTipoStampe.Codice.Replace("'", "''") & "'", "")
        Strsql &= IIf(iTipoStampe.Descrizione.Trim.Length > 0, IIf(IFlagLike = True, " And Upper(Ltrim(Rtrim(Descrizione))) like '" & iTipoStampe.Descrizione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Descrizione))) = '" & iTipoStampe.Descrizione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
Public Class DIZ_TIPOSOGGETTO
    Public Function GetRecord(ByVal ICodice As String, ByRef Err As String) As DataTable
        Dim Strsql As String = "SELECT CODICE,DESCRIZIONE,TABELLA  From DIZ_TIPOSOGGETTO Where Ltrim(Rtrim(Upper(Codice)))='" & ICodice.Trim.ToUpper.Replace("'", "''") & "'"
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Adds a third filter on Tabella to the Codice and Descrizione filters used by the other
    ''' lookup classes.
    ''' </summary>
    Public Function GetRecordBYFiltri(ByVal iTipoSoggetto As dbutility.CalriRia.Database.Mapping.DIZ_TIPOSOGGETTO, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim Strsql As String = "SELECT CODICE,DESCRIZIONE,TABELLA  From DIZ_TIPOSOGGETTO Where 1=1"
        Strsql &= IIf(iTipoSoggetto.Codice.Trim.Length > 0, " And Ltrim(Rtrim(Codice))='" & iTipoSoggetto.Codice.Replace("'", "''") & "'", "")
        Strsql &= IIf(iTipoSoggetto.Descrizione.Trim.Length > 0, IIf(IFlagLike = True, " And Upper(Ltrim(Rtrim(Descrizione))) like '" & iTipoSoggetto.Descrizione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Descrizione))) = '" & iTipoSoggetto.Descrizione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        ' A row qualifies if its upper-cased Tabella equals the upper-cased TipoTabella or is '*',
        ' so '*' rows apply to every table type; TipoTabella 'cli' gives in ('CLI','*').
        Strsql &= IIf(iTipoSoggetto.TipoTabella.Trim.Length > 0, " AND UPPER(ltrim(ltrim(Tabella))) in ('" & iTipoSoggetto.TipoTabella.Trim.ToUpper.Replace("'", "''") & "','*')", "")
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
Public Class DIZ_TIPOSCUOLE
    Public Function GetRecord(ByVal ICodice As String, ByRef Err As String) As DataTable
        ' Same case- and space-insensitive code match as DIZ_TIPOSTAMPEDISTRIBUTORE.GetRecord.
        Dim Strsql As String = "SELECT CODICE,DESCRIZIONE  From DIZ_TIPOSCUOLE Where Ltrim(Rtrim(Upper(Codice)))='" & ICodice.Trim.ToUpper.Replace("'", "''") & "'"
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Same filters as DIZ_TIPOSTAMPEDISTRIBUTORE.GetRecordBYFiltri: an exact code match as given,
    ''' and a Descrizione match chosen by IFlagLike.
    ''' </summary>
    Public Function GetRecordBYFiltri(ByVal iTipoScuole As dbutility.CalriRia.Database.Mapping.DIZ_TIPOSCUOLE, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim Strsql As String = "SELECT CODICE,DESCRIZIONE  From DIZ_TIPOSCUOLE Where 1=1"
        Strsql &= IIf(iTipoScuole.Codice.Trim.Length > 0, " And Ltrim(Rtrim(Codice))='" & iTipoScuole.Codice.Replace("'", "''") & "'", "")
        Strsql &= IIf(iTipoScuole.Descrizione.Trim.Length > 0, IIf(IFlagLike = True, " And Upper(Ltrim(Rtrim(Descrizione))) like '" & iTipoScuole.Descrizione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Descrizione))) = '" & iTipoScuole.Descrizione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
Public Class DIZ_COLLANA
    Public Function GetRecord(ByVal ICodice As Integer, ByRef Err As String) As DataTable
        ' ICodice is an Integer, so it goes into the SQL unquoted and needs no escaping.
        Dim Strsql As String = "SELECT CODICE,DESCRIZIONE  From DIZ_COLLANA Where Codice=" & ICodice
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function GetRecordBYFiltri(ByVal icollana As dbutility.CalriRia.Database.Mapping.DIZ_COLLANA, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim Strsql As String = "SELECT CODICE,DESCRIZIONE  From DIZ_COLLANA Where 1=1"
        ' A Codice of 0 or less means no code filter, so 0 cannot be searched for through this
        ' method.
        Strsql &= IIf(icollana.Codice > 0, " And Codice=" & icollana.Codice, "")
        Strsql &= IIf(icollana.Descrizione.Trim.Length > 0, IIf(IFlagLike = True, " And Upper(Ltrim(Rtrim(Descrizione))) like '" & icollana.Descrizione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Descrizione))) = '" & icollana.Descrizione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
Public Class DIZ_TIPOLICENZA
    Public Function GetRecord(ByVal ICodice As Integer, ByRef Err As String) As DataTable
        ' The integer parameter is embedded unquoted, as in DIZ_COLLANA.GetRecord.
        Dim Strsql As String = "SELECT id,DESCRIZIONE  From DIZ_TIPOLICENZA Where id=" & ICodice
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    Public Function GetRecordBYFiltri(ByVal ITipoLicenza As dbutility.CalriRia.Database.Mapping.DIZ_TIPOLICENZA, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim Strsql As String = "SELECT CODICE,DESCRIZIONE  From DIZ_TIPOLICENZA Where 1=1"
        ' Filters on the Codice column; a value of 0 or less skips the test.
        Strsql &= IIf(ITipoLicenza.Codice > 0, " And Codice=" & ITipoLicenza.Codice, "")
        Strsql &= IIf(ITipoLicenza.Descrizione.Trim.Length > 0, IIf(IFlagLike = True, " And Upper(Ltrim(Rtrim(Descrizione))) like '" & ITipoLicenza.Descrizione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Descrizione))) = '" & ITipoLicenza.Descrizione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
#Region "SCONTI"
''' <summary>
''' Unlike the lookup classes above, this class also writes. Each write method opens, closes and
''' disposes its own connection.
''' </summary>
Public Class DIZ_SCONTI
    ''' <summary>
    ''' Returns every discount row, lowest Sconto1 first.
    ''' </summary>
    Public Function GetRecord(ByRef Err As String) As DataTable
        Dim Strsql As String = "SELECT id,Denominazione,Sconto1,Sconto2,Sconto3  From DIZ_SCONTI Order By Sconto1"
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Each field above zero adds an exact test, so zero means any value and a discount of exactly
    ''' 0 cannot be searched for. Decimal values are written with a dot, so a value whose text is
    ''' '12,5' under a comma-decimal culture becomes 12.5 in the SQL.
    ''' </summary>
    Public Function GetRecord(ByVal iClasse As dbutility.CalriRia.Database.Mapping.DIZ_SCONTI, ByRef Err As String) As DataTable
        Dim Strsql As String = "SELECT id,Denominazione,Sconto1,Sconto2,Sconto3  From DIZ_SCONTI Where 1=1"
        Strsql += IIf(iClasse.id > 0, " AND ID=" & iClasse.id, "")
        Strsql += IIf(iClasse.sconto1 > 0, " AND SCONTO1=" & iClasse.sconto1.ToString.Replace(",", "."), "")
        Strsql += IIf(iClasse.SCONTO2 > 0, " AND SCONTO2=" & iClasse.SCONTO2.ToString.Replace(",", "."), "")
        Strsql += IIf(iClasse.SCONTO3 > 0, " AND SCONTO3=" & iClasse.SCONTO3.ToString.Replace(",", "."), "")
        Try
            Return Dbbind.Popola(Strsql, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Builds an INSERT with no id column. Denominazione is upper-cased and trimmed, and each
    ''' discount's decimal comma is turned into a dot. Returns True after ExecuteNonQuery runs. It
    ''' returns False with a fixed message in Err if the connection cannot open, or False with the
    ''' full exception text for any other failure.
    ''' </summary>
    Public Function Inserisci(ByVal iClasse As dbutility.CalriRia.Database.Mapping.DIZ_SCONTI, ByRef Err As String) As Boolean
        Dim strsql As String = "Insert Into DIZ_SCONTI(  Denominazione, Sconto1, Sconto2, Sconto3 )  " & _
                    "VALUES ('" & iClasse.Denominazione.ToUpper.Trim.Replace("'", "''") & "'," & iClasse.sconto1.ToString.Replace(",", ".") & "," & iClasse.SCONTO2.ToString.Replace(",", ".") & "," & iClasse.SCONTO3.ToString.Replace(",", ".") & ")"
        Try
            ' The connection string is read on every call, so a change to VarConnectionString
            ' takes effect on the next write.
            Dim StrConn As String = PublicVariabili.Connessione.VarConnectionString
            Dim myConn As New SqlClient.SqlConnection
            myConn.ConnectionString = StrConn
            Try
                ' A failed open is caught separately, so Err gets a readable message instead of
                ' the exception dump.
                If myConn.State = ConnectionState.Closed Then myConn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Try
                Dim myCommand As SqlClient.SqlCommand = myConn.CreateCommand()
                myCommand.CommandText = strsql
                myCommand.Connection = myConn
                myCommand.ExecuteNonQuery()
                If myConn.State <> ConnectionState.Closed Then myConn.Close()
                Return True
            Finally
                ' Runs on success and when ExecuteNonQuery throws; in the second case the
                ' exception then reaches the outer Catch.
                myConn.Dispose()
            End Try
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Overwrites all three discounts and the name of the row with iClasse.id. Unlike Inserisci,
    ''' Denominazione is stored as given, without upper-casing or trimming. The affected-row count
    ''' is not checked, so an id that matches no row still returns True.
    ''' </summary>
    Public Function Modifica(ByVal iClasse As dbutility.CalriRia.Database.Mapping.DIZ_SCONTI, ByRef Err As String) As Boolean
        Dim strsql As String = "Update DIZ_SCONTI    SET Sconto1 =" & iClasse.sconto1.ToString.Replace(",", ".") & "      ,Sconto2=" & iClasse.SCONTO2.ToString.Replace(",", ".") & "      ,Sconto3=" & iClasse.SCONTO3.ToString.Replace(",", ".") & "      ,Denominazione='" & iClasse.Denominazione.Replace("'", "''") & "' Where id=" & iClasse.id
        Try
            Dim StrConn As String = PublicVariabili.Connessione.VarConnectionString
            Dim myConn As New SqlClient.SqlConnection
            myConn.ConnectionString = StrConn
            Try
                ' Like Inserisci, errors after the connection opens return False and put the full
                ' exception text in Err.
                If myConn.State = ConnectionState.Closed Then myConn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Try
                Dim myCommand As SqlClient.SqlCommand = myConn.CreateCommand()
                myCommand.CommandText = strsql
                myCommand.Connection = myConn
                myCommand.ExecuteNonQuery()
                If myConn.State <> ConnectionState.Closed Then myConn.Close()
                Return True
            Finally
                myConn.Dispose()
            End Try
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes by id only; the other fields of iClasse are ignored. As in Modifica, True is
    ''' returned even when no row had that id.
    ''' </summary>
    Public Function Cancella(ByVal iClasse As dbutility.CalriRia.Database.Mapping.DIZ_SCONTI, ByRef Err As String) As Boolean
        Dim strsql As String = "Delete From DIZ_SCONTI  Where id=" & iClasse.id
        Try
            Dim StrConn As String = PublicVariabili.Connessione.VarConnectionString
            Dim myConn As New SqlClient.SqlConnection
            myConn.ConnectionString = StrConn
            Try
                ' Like Inserisci, errors after the connection opens return False and put the full
                ' exception text in Err.
                If myConn.State = ConnectionState.Closed Then myConn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Try
                Dim myCommand As SqlClient.SqlCommand = myConn.CreateCommand()
                myCommand.CommandText = strsql
                myCommand.Connection = myConn
                myCommand.ExecuteNonQuery()
                If myConn.State <> ConnectionState.Closed Then myConn.Close()
                Return True
            Finally
                myConn.Dispose()
            End Try
        Catch ex As Exception
            Err = ex.ToString
            Return False
        End Try
    End Function
End Class
#End Region
#Region "UTILITY"
''' <summary>
''' Reads daily cash totals and bulk-loads rows into Tbl_CassaGiornaliera.
''' </summary>
Public Class Tbl_CassaGiornaliera
    ''' <summary>
    ''' Sums Tot for one calendar day and returns it as Double, though the body returns text that VB
    ''' converts. On a day with no rows Sum yields one row holding NULL, whose text is empty.
    ''' Converting empty text to Double throws, and the Catch then returns 0. Err is written only by
    ''' Dbbind.Popola.
    ''' </summary>
    Public Function GetCassaGiorno(ByVal iData As Date, ByRef Err As String) As Double
        ' The day is the half-open range [iData, iData+1), each bound written as yyyyMMdd.
        Dim strsql As String = " Select Sum(Tot)  From Tbl_CassaGiornaliera    Where DataCassa>='" & iData.ToString("yyyyMMdd") & "'   And DataCassa <'" & iData.AddDays(1).ToString("yyyyMMdd") & "'"
        Try
            Dim dtSel As DataTable = Dbbind.Popola(strsql, Err)
            ' Covers Dbbind.Popola returning Nothing or a table with no rows.
            If dtSel Is Nothing OrElse dtSel.Rows.Count = 0 Then Return 0
            Return dtSel.Rows(0).Item(0).ToString
        Catch ex As Exception
            Return "0"
        End Try
    End Function
    ''' <summary>
    ''' Returns every row for the day. It returns Nothing both when the day has no rows and when an
    ''' exception occurs; in the second case Err holds the exception text.
    ''' </summary>
    Public Function GetCassaGiornoDettaglio(ByVal iData As Date, ByRef Err As String) As DataTable
        ' The day bounds are built the same way as in GetCassaGiorno.
        Dim strsql As String = " Select *   From Tbl_CassaGiornaliera    Where DataCassa>='" & iData.ToString("yyyyMMdd") & "'   And DataCassa <'" & iData.AddDays(1).ToString("yyyyMMdd") & "'"
        Try
            Dim dtSel As DataTable = Dbbind.Popola(strsql, Err)
            If dtSel Is Nothing OrElse dtSel.Rows.Count = 0 Then Return Nothing
            Return dtSel
        Catch ex As Exception
            Err = ex.ToString
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Bulk-loads every row of dtTbl_Prenotazioni into Tbl_CassaGiornaliera in one SqlBulkCopy
    ''' pass. With no column mappings set, SqlBulkCopy matches columns by position, so the
    ''' DataTable's columns must follow the destination table's order and compatible types. Err gets
    ''' a fixed message if the connection does not open, ex.Message if the copy fails, or
    ''' ex.ToString for other errors.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtTbl_Prenotazioni As DataTable, ByRef Err As String) As Boolean
        ' Declared outside the Try so the outer Catch can still close it.
        Dim myConn As New SqlClient.SqlConnection
        Try
            Dim StrConn As String = PublicVariabili.Connessione.VarConnectionString
            myConn.ConnectionString = StrConn
            Try
                If myConn.State = ConnectionState.Closed Then myConn.Open()
            Catch
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try

            ' The copy runs on the connection opened above, so the method closes that connection
            ' itself on each exit path.
            Dim sqlblkcp As New SqlClient.SqlBulkCopy(myConn)
            sqlblkcp.DestinationTableName = "Tbl_CassaGiornaliera"
            Try
                ' On failure the bulk copy and the connection are both closed before returning
                ' False, and Err gets only the message text.
                sqlblkcp.WriteToServer(dtTbl_Prenotazioni)
            Catch ex As Exception
                sqlblkcp.Close()
                If myConn.State <> ConnectionState.Closed Then myConn.Close()
                Err = ex.Message
                Return False
            End Try
            If myConn.State <> ConnectionState.Closed Then myConn.Close()
            sqlblkcp.Close()
            Return True
        Catch ex As Exception
            If myConn.State <> ConnectionState.Closed Then myConn.Close()
            Err = ex.ToString
            Return False
        End Try
    End Function
End Class
#End Region
End Namespace
