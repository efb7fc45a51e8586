Imports System.Data.SqlClient

Namespace Query

    ''' <summary>
    ''' Holds the SQL for the ANSCU0F table. The read methods build SQL text and hand it to
    ''' Dbbind.Popola, which returns a DataTable. The write methods open their own SqlConnection
    ''' from PublicVariabili.Connessione.VarConnectionString. Every method reports problems through
    ''' the ByRef Err string rather than by throwing from its guarded section.
    ''' </summary>
    Public Class ANSCU0F

        ''' <summary>
        ''' The maximum is passed back through iResult. The Boolean result only says whether the
        ''' Dbbind.Popola call threw; if it did, iResult keeps the caller's value.
        ''' </summary>
        Public Function GetMaxCODSCU(ByRef iResult As Int32, ByRef Err As String) As Boolean
            Dim sSQL As String = "SELECT MAX(CODSCU) FROM ANSCU0F"
            Dim it As DataTable = Nothing
            Try
                it = Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return False
            End Try

            ' On an empty table MAX returns one row holding NULL, and Convert.ToInt32 of DBNull
            ' throws. A Nothing table or a missing row throws too. All of these cases give iResult
            ' = 0, and the function still returns True.
            Try
                iResult = Convert.ToInt32(it.Rows(0)(0))
            Catch ex As Exception
                iResult = 0
            End Try


            Return True


        End Function

        ''' <summary>
        ''' Returns one condition for each non-blank field among CodMeccanografico, Scuola and Dis.
        ''' Each one starts with "AND", so the result must follow an existing WHERE clause. With
        ''' IflagLike False the match is exact; with True it is a prefix match. The column side is
        ''' upper-cased and trimmed, but the filter value is used as given, only with each quote
        ''' doubled. Example: Scuola "D'Annunzio" with IflagLike True gives AND
        ''' upper(ltrim(Rtrim(Scuola))) Like 'D''Annunzio%'.
        ''' </summary>
        Private Function CreateWhereCond(ByVal iFilter As Mapping.ANSCU0F, ByVal IflagLike As Boolean) As String
            Dim sCritWhere As String = String.Empty
            sCritWhere += IIf(iFilter.CodMeccanografico.Trim().Length > 0, IIf(IflagLike = False, "" & "AND upper(ltrim(Rtrim(CodMeccanografico)))='" + iFilter.CodMeccanografico.Replace("'", "''") & "'", "AND upper(ltrim(Rtrim(CodMeccanografico))) Like '" + iFilter.CodMeccanografico.Replace("'", "''") & "%'"), "")
            sCritWhere += IIf(iFilter.Scuola.Trim().Length > 0, IIf(IflagLike = False, "" & "AND upper(ltrim(Rtrim(Scuola)))='" + iFilter.Scuola.Replace("'", "''") & "'", "AND upper(ltrim(Rtrim(Scuola))) Like '" + iFilter.Scuola.Replace("'", "''") & "%'"), "")
            sCritWhere += IIf(iFilter.Dis.Trim().Length > 0, IIf(IflagLike = False, "" & "AND upper(ltrim(Rtrim(Dis)))='" + iFilter.Dis.Replace("'", "''") & "'", "AND upper(ltrim(Rtrim(Dis))) Like '" + iFilter.Dis.Replace("'", "''") & "%'"), "")
            Return sCritWhere
        End Function

        ''' <summary>
        ''' Turns a comma-separated list of integers into a normalised list. For example, " 12, -3
        ''' ,007" gives "12,-3,7". It returns False, leaving iRisultato empty, for Nothing or for
        ''' any entry that does not parse. An empty string and empty entries such as the middle one
        ''' in "1,,2" both fail this way.
        ''' </summary>
        Private Function ListaIdNumerici(ByVal iLista As String, ByRef iRisultato As String) As Boolean
            iRisultato = String.Empty
            If iLista Is Nothing Then
                Return False
            End If
            Dim valori As New System.Collections.Generic.List(Of String)
            For Each voce As String In iLista.Split(","c)
                Dim n As Long
                ' AllowLeadingSign alone accepts no surrounding spaces, which is why each entry is
                ' trimmed first. Decimals, thousands separators and values outside the Long range
                ' fail.
                If Not Long.TryParse(voce.Trim(), System.Globalization.NumberStyles.AllowLeadingSign, System.Globalization.CultureInfo.InvariantCulture, n) Then
                    Return False
                End If
                ' Each number is written back in its invariant form, so the IN lists built by the
                ' callers contain only digits, minus signs and commas.
                valori.Add(n.ToString(System.Globalization.CultureInfo.InvariantCulture))
            Next
            iRisultato = String.Join(",", valori.ToArray())
            Return True
        End Function

        ''' <summary>
        ''' Reads one school by CodScu, adding the Comune and Provincia names through the join
        ''' conditions. A school whose IdComune/IdProvincia pair has no row in Comune is not
        ''' returned. The result is Nothing if Popola throws.
        ''' </summary>
        Public Function GetRecord(ByVal iCodSCuo As Integer, ByRef Err As String) As DataTable
            Dim sSQL As String = "SELECT  " & _
                "UTENTE,Data , Ann , CodScu , CodMeccanografico , Scuola       , Indi ,Comune,Provincia, ANSCU0F.Cap , ANSCU0F.IdComune , ANSCU0F.IdProvincia , Tel , Tel2       , Fax , Email , Internet , TipoIstituto , AdozioniPersonali       , Dis , Zona , ZonaAdo , AdoPer , CodAgg   " & _
                "FROM  ANSCU0F,Comune,Provincia " & _
                " WHERE ANSCU0F.IdComune=Comune.IdComune " & _
                "   AND ANSCU0F.IdProvincia=Comune.IdProvincia " & _
                "   AND Comune.IdProvincia=Provincia.Idprovincia " & _
                "   AND  CodScu=" & iCodSCuo

            Dim it As DataTable = Nothing
            Try
                it = Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                ' The exception is discarded, so Err holds only what Popola wrote before it threw.
                it = Nothing
            End Try
            Return it
        End Function

        ''' <summary>
        ''' The optional comune and provincia filters are comma lists of numeric ids, checked by
        ''' ListaIdNumerici. An invalid list sets Err and returns Nothing before any query runs.
        ''' Rows are ordered by CodMeccanografico.
        ''' </summary>
        Public Function GetRecord(ByVal iFilter As Mapping.ANSCU0F, ByRef Err As String, ByVal IflagLike As Boolean, Optional ByVal IFilterComune As String = "", Optional ByVal IfilterProvincia As String = "") As DataTable
            Dim sSQL As String = "SELECT  " & _
                "UTENTE,Data , Ann , CodScu , CodMeccanografico , Scuola       , Indi ,Comune,Provincia, ANSCU0F.Cap , ANSCU0F.IdComune , ANSCU0F.IdProvincia , Tel , Tel2       , Fax , Email , Internet , TipoIstituto , AdozioniPersonali       , Dis , Zona , ZonaAdo , AdoPer , CodAgg   " & _
                "FROM  ANSCU0F,Comune,Provincia " & _
                " WHERE ANSCU0F.IdComune=Comune.IdComune " & _
                "   AND ANSCU0F.IdProvincia=Comune.IdProvincia " & _
                "   AND Comune.IdProvincia=Provincia.Idprovincia "

            ' A blank or all-space list adds no condition, so the defaults leave the query
            ' unfiltered by place.
            If (IFilterComune.Trim.Length > 0) Then
                Dim sComuni As String = String.Empty
                If Not ListaIdNumerici(IFilterComune, sComuni) Then
                    Err = "Filtro comune non valido"
                    Return Nothing
                End If
                sSQL += "   AND  Comune.IdComune In (" & sComuni & ")"
            End If

            If (IfilterProvincia.Trim.Length > 0) Then
                Dim sProvince As String = String.Empty
                If Not ListaIdNumerici(IfilterProvincia, sProvince) Then
                    Err = "Filtro provincia non valido"
                    Return Nothing
                End If
                sSQL += "   AND  Comune.IdProvincia In (" & sProvince & ")"
            End If

            ' The fragments from CreateWhereCond start with AND, so they chain after the join
            ' conditions and any IN conditions above.
            sSQL += CreateWhereCond(iFilter, IflagLike)

            sSQL += " ORDER BY CodMeccanografico "

            Dim it As DataTable = Nothing
            Try
                it = Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                it = Nothing
            End Try
            Return it
        End Function
        ''' <summary>
        ''' Both lists must be valid and non-empty. An empty string fails ListaIdNumerici, so unlike
        ''' the GetRecord overload there is no way to skip either filter. No ORDER BY is given, so
        ''' the server decides the row order.
        ''' </summary>
        Public Function GetFilterByComuneEProvincia(ByVal IFilterComune As String, ByVal IFilterProvincia As String, ByRef Err As String) As DataTable
            Dim sComuni As String = String.Empty
            Dim sProvince As String = String.Empty
            ' Because of OrElse, the provincia list is not parsed once the comune list has failed.
            ' In that case sProvince stays empty, and Err gets one shared message either way.
            If Not ListaIdNumerici(IFilterComune, sComuni) OrElse Not ListaIdNumerici(IFilterProvincia, sProvince) Then
                Err = "Filtro non valido"
                Return Nothing
            End If
            Dim sSQL As String = "SELECT  " & _
                "UTENTE,Data , Ann , CodScu , CodMeccanografico , Scuola       , Indi ,Comune,Provincia, ANSCU0F.Cap , ANSCU0F.IdComune , ANSCU0F.IdProvincia , Tel , Tel2       , Fax , Email , Internet , TipoIstituto , AdozioniPersonali       , Dis , Zona , ZonaAdo , AdoPer , CodAgg   " & _
                "FROM  ANSCU0F,Comune,Provincia " & _
                " WHERE ANSCU0F.IdComune=Comune.IdComune " & _
                "   AND ANSCU0F.IdProvincia=Comune.IdProvincia " & _
                "   AND Comune.IdProvincia=Provincia.Idprovincia " & _
                "   AND Comune.IdComune In (" & sComuni & ") " & _
                "  AND Comune.IdProvincia In (" & sProvince & ")"

            Dim it As DataTable = Nothing
            Try
                it = Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                it = Nothing
            End Try
            Return it
        End Function


        ''' <summary>
        ''' Reads the highest CodScu through TOP 1 with a descending sort, giving the same value as
        ''' GetMaxCODSCU but returned directly. DBNull.ToString gives "", and CInt of "" throws. So
        ''' an empty table, a NULL value and any query failure all come back as 0.
        ''' </summary>
        Public Function GetLastCodice(ByRef Err As String) As Integer
            Dim sSQL As String = "SELECT  " & _
            "Top 1 CodScu   " & _
            "FROM  ANSCU0F ORDER BY CodSCU DESC"

            Try
                Return CInt(Dbbind.Popola(sSQL, Err).Rows(0).Item(0).ToString)
            Catch ex As Exception
                Return 0
            End Try

        End Function

        ''' <summary>
        ''' Filters on ANSCU0F.IdComune. This is the same as filtering on Comune.IdComune, because
        ''' the join condition makes the two equal. An invalid or empty list returns Nothing with
        ''' Err set.
        ''' </summary>
        Public Function GetFilterByComune(ByVal IFilterComune As String, ByRef Err As String) As DataTable
            Dim sComuni As String = String.Empty
            If Not ListaIdNumerici(IFilterComune, sComuni) Then
                Err = "Filtro comune non valido"
                Return Nothing
            End If
            Dim sSQL As String = "SELECT  " & _
                "UTENTE,Data , Ann , CodScu , CodMeccanografico , Scuola       , Indi ,Comune,Provincia, ANSCU0F.Cap , ANSCU0F.IdComune , ANSCU0F.IdProvincia , Tel , Tel2       , Fax , Email , Internet , TipoIstituto , AdozioniPersonali       , Dis , Zona , ZonaAdo , AdoPer , CodAgg   " & _
                "FROM  ANSCU0F,Comune,Provincia " & _
                " WHERE ANSCU0F.IdComune=Comune.IdComune " & _
                "   AND ANSCU0F.IdProvincia=Comune.IdProvincia " & _
                "   AND Comune.IdProvincia=Provincia.Idprovincia " & _
                "   AND ANSCU0F.IdComune in (" & sComuni & ")"

            Dim it As DataTable = Nothing
            Try
                it = Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                it = Nothing
            End Try
            Return it
        End Function
        ''' <summary>
        ''' Adds the computed column Scuola_Comune and sorts by school name. For example, Scuola
        ''' "Liceo A" in Comune "Roma" gives "Liceo A - Roma".
        ''' </summary>
        Public Function GetFilterByProvincia(ByVal IFilterProvincia As String, ByRef Err As String) As DataTable
            Dim sProvince As String = String.Empty
            If Not ListaIdNumerici(IFilterProvincia, sProvince) Then
                Err = "Filtro provincia non valido"
                Return Nothing
            End If

            Dim sSQL As String = "SELECT  " & _
                "UTENTE,Data , Ann , CodScu , CodMeccanografico , Scuola       , Indi ,Comune,Provincia, " & _
                "ANSCU0F.Cap , ANSCU0F.IdComune , ANSCU0F.IdProvincia , Tel , Tel2       , Fax , Email , " & _
                "Internet , TipoIstituto , AdozioniPersonali       , Dis , Zona , ZonaAdo , AdoPer , CodAgg , " & _
                "Scuola + ' - ' + Comune Scuola_Comune  " & _
                "FROM  ANSCU0F,Comune,Provincia " & _
                " WHERE ANSCU0F.IdComune=Comune.IdComune " & _
                "   AND ANSCU0F.IdProvincia=Comune.IdProvincia " & _
                "   AND Comune.IdProvincia=Provincia.Idprovincia " & _
                "   AND ANSCU0F.IdProvincia in (" & sProvince & ")  " & _
                " ORDER BY Scuola"

            Dim it As DataTable = Nothing
            Try
                it = Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                it = Nothing
            End Try
            Return it
        End Function

        ''' <summary>
        ''' Lists the schools that have at least one ANADO0F row with IdAdozioni above 0. isnull
        ''' turns a NULL IdAdozioni into 0, so such rows do not qualify. DISTINCT folds a school
        ''' with several qualifying rows into one row.
        ''' </summary>
        Public Function GetRecordElencoScuoleConAdozione(ByRef Err As String) As DataTable

            Dim sSQL As String = "SELECT distinct ANSCU0F.CODSCU ,ANSCU0F.SCUOLA, Scuola + ' - ' + Comune Scuola_Comune, Comune, ANSCU0F.TipoIstituto  FROM ANSCU0F,ANADO0F,Comune   " & _
            "WHERE ANSCU0F.codscu=ANADO0F.CODSCU " & _
            "  AND ANSCU0F.IdComune=Comune.IdComune  " & _
            "  And isnull(ANADO0F.IdAdozioni,0)>0"

            sSQL += " Order By ANSCU0F.SCUOLA "

            Dim it As DataTable = Nothing
            Try
                it = Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                it = Nothing
            End Try
            Return it
        End Function

        ''' <summary>
        ''' Builds one INSERT as literal text. Each string field has its quotes doubled, IdComune
        ''' and IdProvincia go in unquoted, and AdozioniPersonali becomes 1 or 0. CodScu, Ann, Data
        ''' and CodAgg are not in the column list, so this statement supplies no value for them.
        ''' </summary>
        Public Function Inserisci(ByVal iRecord As Mapping.ANSCU0F, ByRef Err As String) As Boolean
            Dim sSQL As String = "" & _
                "INSERT INTO ANSCU0F" & _
                " ( Utente , CodMeccanografico , Scuola , Indi , " & _
                "Cap , IdComune , IdProvincia , Tel , Tel2 , Fax , Email , " & _
                "Internet , TipoIstituto , AdozioniPersonali , Dis , Zona , ZonaAdo , " & _
                "AdoPer ) " & _
                "VALUES ('" & _
                iRecord.Utente.Replace("'", "''") & "','" & _
                iRecord.CodMeccanografico.Replace("'", "''") & "','" & _
                iRecord.Scuola.Replace("'", "''") & "','" & _
                iRecord.Indi.Replace("'", "''") & "','" & _
                iRecord.Cap.Replace("'", "''") & "'," & _
                iRecord.IdComune.ToString() & "," & _
                iRecord.IdProvincia.ToString() & ",'" & _
                iRecord.Tel.Replace("'", "''") & "','" & _
                iRecord.Tel2.Replace("'", "''") & "','" & _
                iRecord.Fax.Replace("'", "''") & "','" & _
                iRecord.Email.Replace("'", "''") & "','" & _
                iRecord.Internet.Replace("'", "''") & "','" & _
                iRecord.TipoIstituto.Replace("'", "''") & "'," & _
                IIf(iRecord.AdozioniPersonali, 1, 0) & _
                ",'" & iRecord.Dis.Replace("'", "''") & "'" & _
                ",'" & iRecord.Zona.Replace("'", "''") & "'" & _
                ",'" & iRecord.ZonaAdo.Replace("'", "''") & "'" & _
                ",'" & iRecord.AdoPer.Replace("'", "''") & "'" & _
                ")"


            ' Each call creates, opens and closes its own connection. Nothing is shared between
            ' calls.
            Try
                Dim Connectionstring As String = PublicVariabili.Connessione.VarConnectionString
                Dim conn As New SqlConnection
                conn.ConnectionString = Connectionstring
                Try
                    If conn.State = ConnectionState.Closed Then
                        conn.Open()
                    End If
                Catch

                    ' A failed Open is reported with a fixed message instead of the exception
                    ' text, and nothing is executed.
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim Command As SqlCommand = conn.CreateCommand
                Try
                    Command.CommandText = sSQL
                    Command.Connection = conn
                    ' The affected-row count is ignored, so True means the statement ran without
                    ' error.
                    Command.ExecuteNonQuery()
                Finally
                    ' The Finally closes the connection whether or not ExecuteNonQuery threw. An
                    ' exception then reaches the outer Catch, which puts the full ex.ToString text
                    ' into Err.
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
        ''' Updates every row whose trimmed, upper-cased CodMeccanografico equals the given code.
        ''' The code column itself is never changed. Unlike Inserisci, this also writes Ann and
        ''' CodAgg; CodAgg goes in unquoted.
        ''' </summary>
        Public Function Modifica(ByVal iRecord As Mapping.ANSCU0F, ByRef Err As String) As Boolean
            Dim sSQL As String = "" & _
                "UPDATE ANSCU0F " & _
                "   SET Utente = '" & iRecord.Utente.Replace("'", "''") & "' " & _
                " , Ann = '" & iRecord.Ann.Replace("'", "''") & "' " & _
                " , Scuola = '" & iRecord.Scuola.Replace("'", "''") & "' " & _
                " , Indi = '" & iRecord.Indi.Replace("'", "''") & "' " & _
                " , Cap = '" & iRecord.Cap.Replace("'", "''") & "' " & _
                " , IdComune = " & iRecord.IdComune.ToString() & " " & _
                " , IdProvincia = " & iRecord.IdProvincia.ToString() & " " & _
                " , Tel = '" & iRecord.Tel.Replace("'", "''") & "' " & _
                " , Tel2 = '" & iRecord.Tel2.Replace("'", "''") & "' " & _
                " , Fax = '" & iRecord.Fax.Replace("'", "''") & "' " & _
                " , Email = '" & iRecord.Email.Replace("'", "''") & "' " & _
                " , Internet = '" & iRecord.Internet.Replace("'", "''") & "' " & _
                " , TipoIstituto = '" & iRecord.TipoIstituto.Replace("'", "''") & "' " & _
                " , AdozioniPersonali = " & IIf(iRecord.AdozioniPersonali, 1, 0) & _
                "  , Dis = '" & iRecord.Dis.Replace("'", "''") & "'" & _
                "  , Zona = '" & iRecord.Zona.Replace("'", "''") & "'" & _
                "  , ZonaAdo = '" & iRecord.ZonaAdo.Replace("'", "''") & "'" & _
                "  , AdoPer = '" & iRecord.AdoPer.Replace("'", "''") & "'" & _
                "  , CodAgg = " & iRecord.CodAgg.ToString() & _
                " " & _
                " Where Upper(Ltrim(Rtrim(CodMeccanografico)))='" & Replace(iRecord.CodMeccanografico, "'", "''") & "'"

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
                Try
                    Command.CommandText = sSQL
                    Command.Connection = conn
                    Command.ExecuteNonQuery()
                Finally
                    If conn.State = ConnectionState.Open Then
                        conn.Close()
                    End If
                End Try
                ' Returns True even when the WHERE clause matched no row.
                Return True


            Catch ex As Exception
                Err = ex.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' When bDeleteAll is True, no WHERE is added and the whole table is emptied; iRecord is
        ''' not read, so it may be Nothing. Otherwise only the rows matching the given
        ''' CodMeccanografico are deleted.
        ''' </summary>
        Public Function Cancella(ByVal iRecord As Mapping.ANSCU0F, ByVal bDeleteAll As Boolean, ByRef Err As String) As Boolean
            Dim sSQL As String = "" & _
                "DELETE FROM ANSCU0F "
            If Not (bDeleteAll) Then
                sSQL += "Where Upper(Ltrim(Rtrim(CodMeccanografico)))='" & Replace(iRecord.CodMeccanografico, "'", "''") & "'"
            End If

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
                Try
                    Command.CommandText = sSQL
                    Command.Connection = conn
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
        ''' <summary>
        ''' Does the same as Cancella with bDeleteAll True. However, its outer Catch does not set
        ''' Err, so a failed DELETE returns False with Err unchanged.
        ''' </summary>
        Public Function CancellaTUTTO(ByRef Err As String) As Boolean
            Dim sSQL As String = "" & _
                "DELETE FROM ANSCU0F "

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
                Try
                    Command.CommandText = sSQL
                    Command.Connection = conn
                    Command.ExecuteNonQuery()
                Finally
                    If conn.State = ConnectionState.Open Then
                        conn.Close()
                    End If
                End Try
                Return True


            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Copies every row of idT into ANSCU0F with SqlBulkCopy. No ColumnMappings are set, so
        ''' source columns map to table columns by position, and idT's column order must follow the
        ''' table's.
        ''' </summary>
        Public Function InsertMassivo(ByVal idT As DataTable, ByRef Err As String) As Boolean
            ' Declared outside the Try so that the outer Catch can still close it.
            Dim conn As New SqlConnection
            Try
                Dim Connectionstring As String = PublicVariabili.Connessione.VarConnectionString
                conn.ConnectionString = Connectionstring
                Try
                    If conn.State = ConnectionState.Closed Then
                        conn.Open()
                    End If
                Catch

                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try
                Dim sqlBulk As New SqlBulkCopy(conn)
                sqlBulk.DestinationTableName = "ANSCU0F"
                Try
                    sqlBulk.WriteToServer(idT)
                Catch ex As Exception

                    ' A failed copy closes the bulk copier and the connection, and Err gets only
                    ' the exception message rather than its full text.
                    sqlBulk.Close()
                    conn.Close()
                    Err = ex.Message
                    Return False
                End Try

                If conn.State <> ConnectionState.Closed Then
                    conn.Close()
                End If
                sqlBulk.Close()
                Return True
            Catch ex As Exception
                If conn.State <> ConnectionState.Closed Then
                    conn.Close()
                End If
                Err = ex.ToString
                Return False
            End Try

        End Function

    End Class

End Namespace
