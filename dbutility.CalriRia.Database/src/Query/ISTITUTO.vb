Imports System.Data.SqlClient

Namespace Query

    ''' <summary>
    ''' Holds the SQL for the ISTITUTO table: a filtered read, an insert, and an update keyed on
    ''' Cod.
    ''' </summary>
    Public Class ISTITUTO
        ''' <summary>
        ''' Unlike the ANSCU0F version, the filter values are upper-cased here to match the UPPER
        ''' column side. Cod filters only when it is above 0, so 0 means any code. Example: Tipo
        ''' "liceo" with iFlagLike True gives AND (LTRIM(RTRIM(UPPER(tipo))) Like 'LICEO%').
        ''' </summary>
        Private Function CreateWhereCond(ByVal iFilter As Mapping.ISTITUTO, ByVal iFlagLike As Boolean) As String
            Dim sCritWhere As String = String.Empty
            sCritWhere += IIf(iFilter.Istituto.Trim().Length > 0, IIf(iFlagLike = True, "AND (LTRIM(RTRIM(UPPER(Istituto))) Like '" & iFilter.Istituto.Replace("'", "''").ToUpper + "%')", " AND (LTRIM(RTRIM(UPPER(Istituto)))='" & iFilter.Istituto.Replace("'", "''").ToUpper + "')"), "")
            sCritWhere += IIf(iFilter.Tipo.Trim().Length > 0, IIf(iFlagLike = True, "AND (LTRIM(RTRIM(UPPER(tipo))) Like '" & iFilter.Tipo.Replace("'", "''").ToUpper + "%')", " AND (LTRIM(RTRIM(UPPER(tipo)))='" & iFilter.Tipo.Replace("'", "''").ToUpper + "')"), "")
            sCritWhere += IIf(iFilter.Cod > 0, " AND (Cod=" & iFilter.Cod & ")", "")

            Return sCritWhere
        End Function
        ''' <summary>
        ''' The fixed "(1=1)" lets every fragment start with AND. With both strings blank and Cod 0,
        ''' all rows are returned, sorted by Istituto.
        ''' </summary>
        Public Function GetRecord(ByVal iFilter As Mapping.ISTITUTO, ByRef Err As String, ByVal IflagLike As Boolean) As DataTable
            Dim sSQL As String = "" & _
                "SELECT * FROM ISTITUTO WHERE (1=1)"
            sSQL += CreateWhereCond(iFilter, IflagLike)
            sSQL += " ORDER BY Istituto "

            Dim it As DataTable = Nothing
            Try
                it = Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                it = Nothing
            End Try
            Return it
        End Function
        ''' <summary>
        ''' Istituto is stored trimmed and upper-cased, which matches the upper-cased comparisons in
        ''' CreateWhereCond. The other fields are stored as given, with quotes doubled. Cod is not
        ''' supplied.
        ''' </summary>
        Public Function Inserisci(ByVal iRecord As Mapping.ISTITUTO, ByRef Err As String) As Boolean
            Dim sSQL As String = _
                "INSERT INTO ISTITUTO " & _
                " ( Utente , tipo , Istituto , OrdTipiScu)" & _
                " VALUES ('" & _
                iRecord.Utente.Replace("'", "''") & "','" & _
                iRecord.Tipo.Replace("'", "''") & "','" & _
                iRecord.Istituto.Replace("'", "''").ToString.Trim.ToUpper & "','" & _
                iRecord.OrdTipiScu.Replace("'", "''") & "')"

            Try
                Dim Connectionstring As String = PublicVariabili.Connessione.VarConnectionString
                Dim conn As New SqlConnection
                conn.ConnectionString = Connectionstring
                Try
                    If conn.State = ConnectionState.Closed Then
                        conn.Open()
                    End If
                Catch

                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim Command As SqlCommand = conn.CreateCommand
                Command.CommandText = sSQL
                Command.Connection = conn
                Try
                    Command.ExecuteNonQuery()
                Finally
                    ' Closes the connection even when the INSERT throws. The exception then goes
                    ' to the outer Catch, which writes ex.ToString into Err.
                    If conn.State <> ConnectionState.Closed Then
                        conn.Close()
                    End If
                End Try
                Return True


            Catch ex As Exception
                Err = ex.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Updates the row with the given Cod. Istituto is written without the trimming and
        ''' upper-casing that Inserisci applies. The function returns True even when no row has that
        ''' Cod.
        ''' </summary>
        Public Function Modifica(ByVal iRecord As Mapping.ISTITUTO, ByRef Err As String) As Boolean
            Dim sSQL As String = _
                "UPDATE ISTITUTO " & _
                "SET Utente = '" & iRecord.Utente.Replace("'", "''") & "', " & _
                "tipo = '" & iRecord.Tipo.Replace("'", "''") & "', " & _
                "Istituto = '" & iRecord.Istituto.Replace("'", "''") & "', " & _
                "OrdTipiScu = '" & iRecord.OrdTipiScu.Replace("'", "''") & "' " & _
                "WHERE COD = " & iRecord.Cod

            Try
                Dim Connectionstring As String = PublicVariabili.Connessione.VarConnectionString
                Dim conn As New SqlConnection
                conn.ConnectionString = Connectionstring
                Try
                    If conn.State = ConnectionState.Closed Then
                        conn.Open()
                    End If
                Catch

                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim Command As SqlCommand = conn.CreateCommand
                Command.CommandText = sSQL
                Command.Connection = conn
                Try
                    Command.ExecuteNonQuery()
                Finally
                    If conn.State = ConnectionState.Open Then
                        conn.Close()
                    End If
                End Try
                Return True

            Catch ex As Exception
                Err = ex.ToString
                Return False
            End Try
        End Function

    End Class

End Namespace
