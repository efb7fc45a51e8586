Imports System.Data.SqlClient
Namespace Query
''' <summary>
''' Reads totals and detail rows from Tbl_carico, usually joined to ANLIB0F on CdPar=Fk_Analib.
''' Reads go through Dbbind.Popola. Inserts, deletes and renumbering open their own connection.
''' </summary>
Public Class Tbl_Carico
    ''' <summary>
    ''' Returns the highest NDOC as trimmed text, after converting each value to int. With NDOC
    ''' values '9' and '10', the result is "10"; a plain text MAX would give '9'. Returns "0" for an
    ''' empty table, a Nothing result or an exception.
    ''' </summary>
    Public Function GetMaxDoc() As String
        Dim CmpSQL As String
        Dim lDati As DataTable
        Dim Err As String

        CmpSQL = " Select Max(convert(int,NDOC))   From Tbl_Carico   "

        Err = ""
        Try
            lDati = Dbbind.Popola(CmpSQL, Err)
            ' MAX over no rows yields one row holding DBNull, so the DBNull check covers the empty
            ' table.
            If lDati Is Nothing OrElse lDati.Rows.Count = 0 OrElse IsDBNull(lDati.Rows(0).Item(0)) Then Return "0"
            Return lDati.Rows(0).Item(0).ToString.Trim()
        Catch ex As Exception
            Return "0"
        End Try
    End Function
    ''' <summary>
    ''' Same as GetMaxDoc, but counts only rows whose PROVENIENZA is 'RESO MAGAZZINO'. Those rows
    ''' therefore have their own highest number.
    ''' </summary>
    Public Function GetMaxDoc_RESO() As String
        Dim CmpSQL As String
        Dim lDati As DataTable
        Dim Err As String

        CmpSQL = " Select Max(convert(int,NDOC))   From Tbl_Carico   " &
                " WHERE PROVENIENZA ='RESO MAGAZZINO'"

        Err = ""
        Try
            lDati = Dbbind.Popola(CmpSQL, Err)
            If lDati Is Nothing OrElse lDati.Rows.Count = 0 OrElse IsDBNull(lDati.Rows(0).Item(0)) Then Return "0"
            Return lDati.Rows(0).Item(0).ToString.Trim()
        Catch ex As Exception
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' No return type is declared, so it returns Object: the result of Popola, or Nothing on an
    ''' exception. Returns one row per book with the three quantity columns summed. An inner join
    ''' leaves out load rows without a matching ANLIB0F record.
    ''' </summary>
    Public Function GetMagazzino(ByVal iClass As Database.Mapping.TBL_CARICO, ByRef err As String)
        Dim CmpSQL As String
        Dim lDati As Object

        CmpSQL = "SELECT ISBN,Titolo,Autore, " &
            "       Sum(Qta_nuovo) qta1,Sum(Qta_Usato) qt2,sum(Qta_saggio) qt3,idtipoSconto" &
            " FROM  Tbl_carico,ANLIB0F  Where CdPar=Fk_Analib "

        ' The NDOC filter applies only when the trimmed document number is non-blank.
        If iClass.NDOC.Trim.Length > 0 Then CmpSQL = CmpSQL & " And NDOC='" & iClass.NDOC.Trim.Replace("'", "''") & "'"
        ' Any Anno of 1999 or less, including the default 0, turns off the year filter.
        If iClass.Anno > 1999 Then CmpSQL = CmpSQL & " And Anno=" & iClass.Anno
        CmpSQL = CmpSQL & " group by  isbn,Titolo,autore,idtipoSconto "
        Try
            lDati = Dbbind.Popola(CmpSQL, err)
        Catch ex As Exception
            lDati = Nothing
        End Try
        Return lDati
    End Function
    ''' <summary>
    ''' Sums the three quantity columns of Tbl_carico over the filters that are set. iProvenienza
    ''' goes into the IN list exactly as given, so it must already be a comma-separated list of
    ''' quoted literals such as 'A','B'. It is ANDed with the single-value Provenienza filter when
    ''' both are set.
    ''' </summary>
    Public Function GetConteggiProvenienzaIN(ByVal iClass As Database.Mapping.TBL_CARICO, ByVal iProvenienza As String,
                                 ByVal iTipoOperazione As String, ByRef err As String)
        Dim CmpSQL As String
        Dim lDati As Object

        ' "Where 1=1" lets each optional filter below start with " And", whichever ones are
        ' present.
        CmpSQL = "SELECT Sum(Qta_nuovo) qt1, Sum(Qta_Usato) qt2, sum(Qta_saggio) qt3  FROM Tbl_carico Where 1=1 "
        If iProvenienza.Trim.Length > 0 Then CmpSQL = CmpSQL & " AND PROVENIENZA IN (" & iProvenienza & ")"
        CmpSQL = CmpSQL & IIf(iClass.isbn.Trim.Length > 0, " And Isbn='" & iClass.isbn.Replace("'", "''") & "'", "")
        ' The value is trimmed and upper-cased before comparison; the column itself is compared as
        ' stored.
        CmpSQL = CmpSQL & IIf(iClass.Provenienza.Trim.Length > 0, " And Provenienza='" & iClass.Provenienza.Replace("'", "''").ToUpper.Trim & "'", "")
        ' Filters by the calendar year of datains only when DataINS has a year after 2000.
        CmpSQL = CmpSQL & IIf(iClass.DataINS.Year > 2000, " And Year(datains)=" & iClass.DataINS.Year, "")
        If iTipoOperazione.Trim.Length > 0 Then
            CmpSQL = CmpSQL & " And Tipo_Operazione='" & iTipoOperazione.Replace("'", "''") & "'"
        End If
        Try
            lDati = Dbbind.Popola(CmpSQL, err)
        Catch ex As Exception
            lDati = Nothing
        End Try
        Return lDati
    End Function

    ''' <summary>
    ''' Same totals without the IN list or operation type. With no filters set, it sums the whole
    ''' table. With nothing matching, it returns one row of NULLs, because SUM over no rows is NULL.
    ''' </summary>
    Public Function GetConteggi(ByVal iClass As Database.Mapping.TBL_CARICO, ByRef err As String)
        Dim CmpSQL As String
        Dim lDati As Object

        CmpSQL = "SELECT Sum(Qta_nuovo) qt1, Sum(Qta_Usato) qt2, sum(Qta_saggio) qt3  FROM Tbl_carico Where 1=1"

        CmpSQL = CmpSQL & IIf(iClass.isbn.Trim.Length > 0, " And Isbn='" & iClass.isbn.Replace("'", "''") & "'", "")
        CmpSQL = CmpSQL & IIf(iClass.Provenienza.Trim.Length > 0, " And Provenienza='" & iClass.Provenienza.Replace("'", "''").ToUpper.Trim & "'", "")
        CmpSQL = CmpSQL & IIf(iClass.DataINS.Year > 2000, " And Year(datains)=" & iClass.DataINS.Year, "")

        Try
            lDati = Dbbind.Popola(CmpSQL, err)
        Catch ex As Exception
            lDati = Nothing
        End Try
        Return lDati
    End Function
    ''' <summary>
    ''' Lists movements per book and splits each signed quantity into a load column (Carico) and an
    ''' unload column (Scarico). For qta_nuovo = -3, Carico1 is NULL and Scarico1 is 3. A zero
    ''' quantity leaves both NULL. QTA_NUOVO is also returned unchanged.
    ''' </summary>
    Public Function GetDetailMagazzinoCarico(ByVal iClass As Database.Mapping.TBL_CARICO, ByRef err As String)
        Dim CmpSQL As String
        Dim lDati As Object

        CmpSQL = "SELECT ISBN,Titolo,Autore," &
            "       case " &
            "           when qta_nuovo>0 then qta_nuovo" &
            "       end Carico1," &
            "       case " &
            "           when Qta_usato>0 then Qta_usato" &
            "        end Carico2," &
            "       Case " &
            "          when Qta_Saggio>0 then Qta_Saggio" &
            "       end Carico3," &
            "       case " &
            "           when qta_nuovo<0 then -qta_nuovo" &
            "        end Scarico1," &
            "       case " &
            "          when Qta_usato<0 then -Qta_usato" &
            "       end Scarico2," &
            "       Case " &
            "          when Qta_Saggio<0 then -Qta_Saggio" &
            "       end Scarico3," &
            "       DataIns,NDOC,DataDocumento,Provenienza,FKDISTRIB,QTA_NUOVO"
        ' The inner join on CdPar=Fk_Analib drops movements whose book is not in ANLIB0F.
        CmpSQL = CmpSQL & " FROM  Tbl_carico,ANLIB0F  Where CdPar=Fk_Analib "

        CmpSQL = CmpSQL & IIf(iClass.isbn.Trim.Length > 0, " And Isbn='" & iClass.isbn.Replace("'", "''") & "'", "")
        CmpSQL = CmpSQL & IIf(iClass.Provenienza.Trim.Length > 0, " And Provenienza='" & iClass.Provenienza.Replace("'", "''").ToUpper.Trim & "'", "")
        CmpSQL = CmpSQL & IIf(iClass.DataINS.Year > 2000, " And Year(datains)=" & iClass.DataINS.Year, "")
        CmpSQL = CmpSQL & IIf(iClass.TIPO_OPERAZIONE.Trim.Length > 0, " And TIPO_OPERAZIONE='" & iClass.TIPO_OPERAZIONE.Trim.Replace("'", "''") & "'", "")
        ' Sorts the newest documents first, then by NDOC as text within the same date.
        CmpSQL = CmpSQL & " Order By DataDocumento desc,Ndoc "

        Try
            lDati = Dbbind.Popola(CmpSQL, err)
        Catch ex As Exception
            lDati = Nothing
        End Try
        Return lDati
    End Function
    ''' <summary>
    ''' Bulk-copies the DataTable into Tbl_Carico, matching columns by position. The bulk copy is
    ''' closed on both the success and failure paths.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtTbl_Prenotazioni As DataTable, ByRef Err As String) As Boolean
        Dim strConnString As String
        Dim ConnO As SqlConnection

        ConnO = New SqlConnection
        Try
            strConnString = PublicVariabili.Connessione.VarConnectionString

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            Dim bcp As New SqlBulkCopy(ConnO)
            bcp.DestinationTableName = "Tbl_Carico"
            Try
                bcp.WriteToServer(dtTbl_Prenotazioni)
            Catch ex As Exception
                bcp.Close()
                If ConnO.State <> ConnectionState.Closed Then ConnO.Close()
                Err = ex.Message
                Return False
            End Try
            If ConnO.State <> ConnectionState.Closed Then ConnO.Close()
            bcp.Close()
            Return True
        Catch ex As Exception
            If ConnO.State <> ConnectionState.Closed Then ConnO.Close()
            Err = ex.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Deletes every row that has both the given NDOC and isbn. Returns True even when no row
    ''' matched, because the affected count is ignored.
    ''' </summary>
    Public Function Cancella(ByVal iCarcio As Database.Mapping.TBL_CARICO, ByRef iErrore As String) As Boolean
        Dim CmpSQL As String
        CmpSQL = "Delete From  TBL_CARICO  " &
                   "Where NDOC='" & Replace(iCarcio.NDOC, "'", "''") & "'  " &
                   " And isbn ='" & Replace(iCarcio.isbn, "'", "''") & "'"
        Try


            Dim strConnString As String
            strConnString = PublicVariabili.Connessione.VarConnectionString

            Dim ConnO As New SqlConnection
            Dim SqlC As SqlCommand

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            SqlC = ConnO.CreateCommand
            SqlC.CommandText = CmpSQL
            SqlC.Connection = ConnO


            ' The Finally closes the connection whether or not the delete throws. An exception
            ' then reaches the outer Catch, which returns False without a message.
            Try
                SqlC.ExecuteNonQuery()
            Finally
                If ConnO.State = ConnectionState.Open Then ConnO.Close()
            End Try
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Renumbers a document: every row with the old NDOC gets the new one. Both values are trimmed
    ''' first. Nothing checks whether the new number is already in use.
    ''' </summary>
    Public Function ModificaNumeroDoc(ByVal iNumDocNuovo As String, ByVal iNumDocVecchio As String, ByRef iErrore As String) As Boolean
        Dim CmpSQL As String
        CmpSQL = "update    TBL_CARICO   Set NDOC='" & iNumDocNuovo.Trim.Replace("'", "''") & "' Where " &
       "NDOC='" & iNumDocVecchio.Trim.Replace("'", "''") & "'"
        Try


            Dim strConnString As String
            strConnString = PublicVariabili.Connessione.VarConnectionString

            Dim ConnO As New SqlConnection
            Dim SqlC As SqlCommand

            ConnO.ConnectionString = strConnString
            Try
                If ConnO.State = ConnectionState.Closed Then
                    ConnO.Open()
                End If
            Catch ex As Exception
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                Return False
            End Try
            SqlC = ConnO.CreateCommand
            SqlC.CommandText = CmpSQL
            SqlC.Connection = ConnO

            Try
                SqlC.ExecuteNonQuery()
            Finally
                If ConnO.State = ConnectionState.Open Then ConnO.Close()
            End Try
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
End Namespace
