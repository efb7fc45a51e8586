' Builds SQL text for the ANGRU0F table and runs it against SQL Server, returning rows as a
' DataTable or a Boolean success flag with an error message in the ByRef Err. Reads go through
' Dbbind.Popola, while inserts, updates and deletes each open their own SqlConnection from
' PublicVariabili.Connessione.VarConnectionString and dispose it in a Finally block.
' CreateWhereCond is shared by the filtered read and by the delete, so the same filter selects and
' removes the same rows.
Option Explicit On

Imports dbutility.CalriRia.Database.Mapping

Namespace Query
    Public Class ANGRU0F

        ''' <summary>
        ''' Returns False only when Popola throws. If the table is missing, has no rows or holds
        ''' NULL (MAX over an empty table), the conversion throws, iResult becomes 0, and the result
        ''' is still True.
        ''' </summary>
        Public Function GetMaxCOD(ByRef iResult As Integer, ByRef Err As String) As Boolean

            Dim iStr As String
            iStr = "SELECT MAX(COD) FROM ANGRU0F"
            Dim iTable As DataTable = Nothing
            Try
                iTable = Dbbind.Popola(iStr, Err)
            Catch ex As Exception
                Return False
            End Try
            Try
                iResult = Convert.ToInt32(iTable.Rows(0).Item(0))
            Catch ex As Exception
                iResult = 0
            End Try
            Return True
        End Function

        ''' <summary>
        ''' Returns a string of " AND ..." clauses with no leading WHERE, so callers must append it
        ''' after an existing predicate. Example: COD=5, DESCRI=" ab'c ", IflagLike=True gives " AND
        ''' (COD=5) AND  UPPER(LTRIM(RTRIM(DESCRI))) Like 'AB''C%'". A COD of 0 or less and a blank
        ''' DESCRI give an empty string.
        ''' </summary>
        Private Function CreateWhereCond(ByVal iFilter As Mapping.ANGRU0F, ByVal IflagLike As Boolean) As String
            Dim Str As String = String.Empty


            Str = Str + IIf(iFilter.COD > 0, " AND (COD=" & iFilter.COD & ")", "")

            ' IIf evaluates both branches, so DESCRI.Trim runs in every case and DESCRI must not
            ' be Nothing. Single quotes are doubled to keep the literal intact, and with IflagLike
            ' the match is a case-insensitive prefix.
            Str += IIf(iFilter.DESCRI.Trim.Length > 0, IIf(IflagLike = True, " AND  UPPER(LTRIM(RTRIM(DESCRI))) Like '" & _
                                            iFilter.DESCRI.Trim.Replace("'", "''").ToUpper & "%'", " AND  UPPER(LTRIM(RTRIM(DESCRI))) ='" & _
                                            iFilter.DESCRI.Trim.Replace("'", "''").ToUpper & "'"), "")

            Return Str
        End Function

        ''' <summary>
        ''' Rows whose UTENTE is '*' are always excluded. A COD of 0 or less returns every other
        ''' row, ordered by COD. Exceptions from Popola yield Nothing.
        ''' </summary>
        Public Function GetRecord(ByVal COD As Integer, ByRef Err As String) As DataTable
            Dim iStr As String

            iStr = "SELECT *   FROM ANGRU0F  WHERE UTENTE<>'*'"


            If COD > 0 Then iStr += "AND COD=" & COD

            iStr += " ORDER BY COD "

            Try
                Return Dbbind.Popola(iStr, Err)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Applies the shared filter on top of the UTENTE&lt;&gt;'*' exclusion and orders by
        ''' DESCRI, unlike the COD overload.
        ''' </summary>
        Public Function GetRecord(ByVal iFilter As Mapping.ANGRU0F, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable

            Dim iStr As String

            iStr = "SELECT *  FROM ANGRU0F WHERE UTENTE<>'*'"

            iStr += CreateWhereCond(iFilter, IflagLike)

            iStr += " ORDER BY DESCRI "

            Try
                Return Dbbind.Popola(iStr, Err)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function


        ''' <summary>
        ''' The values are passed as parameters, so DESCRI needs no quote doubling here. A failed
        ''' Open sets a fixed connection message. Any later failure puts the full exception text in
        ''' Err.
        ''' </summary>
        Public Function Inserisci(ByVal iRecord As Mapping.ANGRU0F, ByRef Err As String) As Boolean

            Dim strInsert As String = "INSERT INTO ANGRU0F " & _
                                    " (UTENTE  , COD  , CODAGG  , DESCRI)" & _
                                    " VALUES (@UTENTE, @COD, @CODAGG, @DESCRI)"

            Dim CurrentConnection As New System.Data.SqlClient.SqlConnection
            Try
                Dim VarConnectionString As String = PublicVariabili.Connessione.VarConnectionString


                CurrentConnection.ConnectionString = VarConnectionString

                Try
                    If CurrentConnection.State = ConnectionState.Closed Then CurrentConnection.Open()
                Catch
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try


                Dim iComm As System.Data.SqlClient.SqlCommand = CurrentConnection.CreateCommand()
                iComm.CommandText = strInsert
                iComm.Connection = CurrentConnection
                iComm.Parameters.AddWithValue("@UTENTE", iRecord.UTENTE)
                iComm.Parameters.AddWithValue("@COD", iRecord.COD)
                iComm.Parameters.AddWithValue("@CODAGG", iRecord.CODAGG)
                iComm.Parameters.AddWithValue("@DESCRI", iRecord.DESCRI)

                iComm.ExecuteNonQuery()

                If CurrentConnection.State <> ConnectionState.Closed Then CurrentConnection.Close()

                Return True


            Catch ex As Exception

                Err = ex.ToString
                Return False

            Finally
                ' Runs on every exit, including the early Return after a failed Open, so the
                ' connection is always released.
                CurrentConnection.Dispose()

            End Try

        End Function


        ''' <summary>
        ''' Updates the row whose COD matches, so COD acts as the key and is not changed. Failures
        ''' after the connection opens return False without setting Err.
        ''' </summary>
        Public Function Modifica(ByVal iRecord As Mapping.ANGRU0F, ByRef Err As String) As Boolean

            Dim strDelete As String = "UPDATE ANGRU0F SET" & _
                                    " UTENTE = @UTENTE," & _
                                    " DATA = @DATA," & _
                                    " CODAGG = @CODAGG," & _
                                    " DESCRI = @DESCRI" & _
                                    " WHERE " & _
                                    " COD = @COD"

            Dim CurrentConnection As New System.Data.SqlClient.SqlConnection
            Try

                Dim VarConnectionString As String = PublicVariabili.Connessione.VarConnectionString


                CurrentConnection.ConnectionString = VarConnectionString

                Try
                    If CurrentConnection.State = ConnectionState.Closed Then CurrentConnection.Open()
                Catch
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim iComm As System.Data.SqlClient.SqlCommand = CurrentConnection.CreateCommand()
                iComm.CommandText = strDelete
                iComm.Connection = CurrentConnection
                iComm.Parameters.AddWithValue("@UTENTE", iRecord.UTENTE)
                ' Only the date part is sent, so any time of day in DATA is dropped, e.g. 14:30
                ' becomes midnight of the same day.
                iComm.Parameters.AddWithValue("@DATA", iRecord.DATA.Date)
                iComm.Parameters.AddWithValue("@CODAGG", iRecord.CODAGG)
                iComm.Parameters.AddWithValue("@DESCRI", iRecord.DESCRI)
                iComm.Parameters.AddWithValue("@COD", iRecord.COD)

                iComm.ExecuteNonQuery()

                If CurrentConnection.State = ConnectionState.Open Then CurrentConnection.Close()

                Return True

            Catch

                Return False

            Finally
                CurrentConnection.Dispose()

            End Try

        End Function


        ''' <summary>
        ''' With bDeleteAll True, no WHERE is added and every row in the table is deleted. Otherwise
        ''' an empty filter returns False before any connection is made, so a filter with no
        ''' criteria can never wipe the table.
        ''' </summary>
        Public Function Cancella(ByVal iRecord As Mapping.ANGRU0F, ByVal bDeleteAll As Boolean, ByRef Err As String, ByVal IflagLike As Boolean) As Boolean
            Dim strDelete As String = "DELETE FROM ANGRU0F "

            If bDeleteAll = False Then

                Dim iModf As String = CreateWhereCond(iRecord, IflagLike)
                If Not String.IsNullOrEmpty(iModf) Then
                    ' COD = COD gives the WHERE a leading predicate so the " AND ..." clauses from
                    ' CreateWhereCond can follow it directly.
                    strDelete += "WHERE ((COD = COD) "
                    strDelete += iModf
                    strDelete += ") "
                Else
                    Return False
                End If

            End If

            Dim CurrentConnection As New System.Data.SqlClient.SqlConnection
            Try
                Dim VarConnectionString As String = PublicVariabili.Connessione.VarConnectionString

                CurrentConnection.ConnectionString = VarConnectionString

                Try
                    If CurrentConnection.State = ConnectionState.Closed Then CurrentConnection.Open()
                Catch
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try


                Dim iComm As System.Data.SqlClient.SqlCommand = CurrentConnection.CreateCommand()
                iComm.CommandText = strDelete
                iComm.Connection = CurrentConnection

                ' The statement runs without parameters, and rows affected are not checked, so
                ' True is returned even when nothing matched.
                iComm.ExecuteNonQuery()
                If CurrentConnection.State = ConnectionState.Open Then CurrentConnection.Close()


                Return True

            Catch

                Return False

            Finally
                CurrentConnection.Dispose()

            End Try

        End Function

    End Class
End Namespace
