Imports dbutility.CalriRia.Database.Mapping
Imports System.Data.SqlClient
Imports System.Data
Namespace Query
''' <summary>
''' Handles billing rows in Tbl_Fatturazione and also reads and updates bookings in
''' Tbl_Prenotazioni. Selects build SQL text for Dbbind.Popola. Inserts use SqlBulkCopy. Updates and
''' deletes open a connection per call.
''' </summary>
Public Class Tbl_Fattuazioni

#Region "Metodi di Select"

    ''' <summary>
    ''' Returns all columns of the billing row with the given id. On an exception, Err gets the full
    ''' exception text and the result is Nothing.
    ''' </summary>
    Public Function GetRecordBYId(ByVal Codice As Int32, ByRef Err As String) As DataTable
        Dim sQuery As String = " Select *  " & _
                    "  From Tbl_Fatturazione  " & _
                    "  Where id =" & Codice
        Try
            Return Dbbind.Popola(sQuery, Err)
        Catch ex As Exception
            Err = ex.ToString
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns the highest NumeroDoc, converted to int, for one year of DataFattura and one
    ''' document type. If nothing matches, MAX yields DBNull and the conversion to Integer throws.
    ''' The Catch then returns 0 and fills Err.
    ''' </summary>
    Public Function GetMAxNamFAttura(ByVal iAnno As Int32, ByVal iTipoDoc As String, ByRef Err As String) As Integer
        Dim sQuery As String = "Select Max(convert(int,NumeroDoc) ) " & _
                    " From Tbl_Fatturazione Where year(dataFattura)=" & iAnno & "  " & _
                    " AND TipoDocumento='" & Replace(iTipoDoc, "'", "''") & "'"
        Try

            Return Dbbind.Popola(sQuery, Err).Rows(0).Item(0)
        Catch ex As Exception
            Err = ex.ToString
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' EXCEPT returns the distinct (isbn, fkanalib) pairs from bookings that do not appear as a
    ''' (codisbn, cdpar) pair in anlib0f. Bookings whose ISBN and book key disagree, or are missing
    ''' from the catalogue, are listed once.
    ''' </summary>
    Public Function GetElencoCdPar_NOT_Coerenti(ByRef Err As String) As DataTable
        Dim sQuery As String = " select isbn codisbn,fkanalib cdpar  " & _
                    "  From Tbl_Prenotazioni  " & _
                    "  EXCEPT " & _
                    " Select codisbn,cdpar   From  anlib0f"
        Try
            Return Dbbind.Popola(sQuery, Err)

        Catch ex As Exception
            Err = ex.ToString
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Groups bookings by customer, dates and state, and sums Quantita as Qta and Totale as Tot.
    ''' </summary>
    Public Function GetGroupByFiltri(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
        Dim sQuery As String = " Select  CodCli,Denominazione , SUM(Quantita) Qta, " & _
                     "       Sum(Totale) Tot,DataOrdine,DataRicevuto,DataConsegna, FkStato,Stato " & _
                     " From Tbl_Prenotazioni   " & _
                    " Where 1=1"
        ' id, FkANALIB and FkMat filter only when greater than zero. CodCli and FkStato filter
        ' when zero or more, so 0 is a real filter value and only a negative value turns them off.
        sQuery &= IIf(iPrenotazioni.id > 0, " And id=" & iPrenotazioni.id, "")
        sQuery &= IIf(iPrenotazioni.CodCli >= 0, " And CodCli=" & iPrenotazioni.CodCli, "")
        sQuery &= IIf(iPrenotazioni.FkANALIB > 0, " And FkANALIB=" & iPrenotazioni.FkANALIB, "")
        sQuery &= IIf(iPrenotazioni.FkMat > 0, " And FkMat=" & iPrenotazioni.FkMat, "")
        sQuery &= IIf(iPrenotazioni.FkStato >= 0, " And FkStato=" & iPrenotazioni.FkStato, "")
        ' Text filters compare trimmed, upper-cased values. With IFlagLike, a value of " abc "
        ' gives a prefix match, like 'ABC%'; without it, the comparison is an exact = 'ABC'.
        sQuery &= IIf(iPrenotazioni.Denominazione.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Denominazione))) like '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Denominazione))) = '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "'"), "")
        sQuery &= IIf(iPrenotazioni.Isbn.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Isbn))) like '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Isbn))) = '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")
        sQuery &= IIf(iPrenotazioni.Materia.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Materia))) like '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Materia))) = '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "'"), "")

        sQuery &= " Group By CodCli,Denominazione,DataOrdine,DataRicevuto,DataConsegna,FkStato,Stato"
        Try
            Return Dbbind.Popola(sQuery, Err)
        Catch ex As Exception
            Err = ex.ToString
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Always restricts to one calendar year of DataFattura, with optional id, NumeroDoc and
    ''' TipoDocumento filters. On an exception it returns Nothing and leaves Err unchanged.
    ''' </summary>
    Public Function GetRecordBYFiltri(ByVal iFatturazione As TBL_FATTURAZIONE, ByVal iAnno As Int32, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
        Dim sQuery As String = "Select id , NumeroDoc , TipoDocumento , RifFattura , IdCliente , Cliente , Indirizzo , Comune , " & _
                     "       Provincia , Cap , Piva , DicuturaIva , ISBN , Articolo , QTA , Importo , Scont , Iva  , " & vbTab & vbTab & _
                     "FkPrenotazione , Note , Datains , DataFattura , isPagata   From TBL_FATTURAZIONE  " & _
                     " Where Year(DataFattura)=" & iAnno
        sQuery &= IIf(iFatturazione.id > 0, " And id=" & iFatturazione.id, "")
        sQuery &= IIf(iFatturazione.NumeroDoc.Trim.Length > 0, " And NumeroDoc='" & iFatturazione.NumeroDoc.Replace("'", "''") & "'", "")
        sQuery &= IIf(iFatturazione.TipoDocumento.Trim.Length > 0, " And TipoDocumento='" & iFatturazione.TipoDocumento.Replace("'", "''") & "'", "")
        Try
            Return Dbbind.Popola(sQuery, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Returns one row per document with Imp = sum of Importo*qta and a Reso bit. Reso is 0 when
    ''' RifFattura is NULL or empty and 1 for any reference. Cliente is matched as a
    ''' case-insensitive prefix of the trimmed name.
    ''' </summary>
    Public Function SelezionaFattureGroupBy_PerFiltri(ByVal iFatturazione As TBL_FATTURAZIONE, ByVal iAnno As Int32, ByRef iErrore As String) As DataTable
        Dim sQuery As String = "SELECT NumeroDoc,IdCliente ," & _
"tipoDocumento," & _
" Cliente , " & _
" sum(Importo*qta) Imp ," & _
"            isPagata, " & _
"   CASE " & _
"       WHEN len(isnull(RifFattura,''))=0 Then convert(bit,0)" & _
"       ELSE convert(bit,1) " & _
" END  Reso  " & _
"FROM Tbl_Fatturazione " & _
" WHERE Year(DataFattura)= " & iAnno
        sQuery &= IIf(iFatturazione.NumeroDoc.Trim.Length > 0, " And NumeroDoc='" & iFatturazione.NumeroDoc.Replace("'", "''") & "'", "")
        sQuery &= IIf(iFatturazione.Cliente.Trim.Length > 0, " And upper(Ltrim(Rtrim(Cliente))) Like'" & iFatturazione.Cliente.Trim.ToUpper.Replace("'", "''") & "%'", "")
        ' SQL Server does not accept the Reso alias in GROUP BY, so the CASE is repeated here and
        ' must stay identical to the one in the select list. Sorting by convert(int, NumeroDoc)
        ' puts '10' after '9'.
        sQuery &= " Group By NumeroDoc,IdCliente,Cliente,isPagata,tipoDocumento," & _
     "          CASE WHEN len(isnull(RifFattura,''))=0 Then convert(bit,0) " & _
           "ELSE convert(bit,1) " & _
           " END Order by convert(int, NumeroDoc)"
        Try
            Return Dbbind.Popola(sQuery, iErrore)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Totals one customer's bookings. isnull makes a deposit column whose values are all NULL sum
    ''' to 0 instead of NULL. Tot is not wrapped, so it is NULL when the customer has no bookings.
    ''' </summary>
    Public Function GetTotaliCliente(ByVal iCodCli As Int32, ByVal iFlagEscludiEvaasi As Boolean, ByRef Err As String) As DataTable
        Dim sQuery As String = " Select  Sum(Totale) as  Tot,        " & _
                       " Sum(Isnull(caparra1,0)) As Caparra1,   " & _
                       "       Sum(isnull(Caparra2,0)) as Caparra2,    " & _
                       "      Sum(isnull(Caparra3,0)) as Caparra3  " & _
                       " From   Tbl_Prenotazioni " & _
                       " Where   Tbl_Prenotazioni.CodCli=" & iCodCli
        ' With the flag set, bookings whose FkStato is 500 are left out of the totals.
        If iFlagEscludiEvaasi Then
            sQuery &= " And not FkStato=500"
        End If
        Try
            Return Dbbind.Popola(sQuery, Err)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Aggregates bookings per distributor by joining book, publisher and distributor tables.
    ''' importo sums Euro*Quantita and QtaOrdinare sums Quantita, with the largest quantities first.
    ''' </summary>
    Public Function GetDistributoriDiPrenotazione(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByVal iArrayStati() As Int32, ByRef Err As String, ByVal iFlagLike As Boolean, ByVal IflagGropByConEditore As Boolean) As DataTable
        Dim sQuery As String = " Select  ANEDI0F.DISTRIB CodDistr,ANADIS0F.DESCRI Distributore," & _
                    "          ANADIS0F.COMUNE,ANADIS0F.PRO Provincia,"

        ' The publisher columns added here must also be added to GROUP BY below. Otherwise SQL
        ' Server rejects the query for selecting columns that are not grouped.
        If IflagGropByConEditore Then
            sQuery &= "ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI,"
        End If
        sQuery &= "   sum(Anlib0F.Euro * Quantita) importo,sum(Quantita) QtaOrdinare"
        sQuery &= "       From tbl_Prenotazioni,Anlib0F,ANEDI0F,ANADIS0F " & _
                "        Where Anlib0F.codisbn=tbl_Prenotazioni.isbn" & _
                "        AND ANEDI0F.DISTRIB=ANADIS0F.Codice " & _
                "    AND Anlib0F.CODED=ANEDI0F.CODED"
        If Not iArrayStati Is Nothing Then
            If iArrayStati.Length > 0 Then
                ' Builds the state list: {1,3,5} becomes "1,3,5,", then the last comma is removed
                ' to give "FkStato in (1,3,5)". A Nothing or empty array adds no state filter.
                Dim Str As String = ""
                For I As Integer = 0 To iArrayStati.Length - 1
                    Str &= iArrayStati(I) & ","
                Next
                If Str.Trim.Length > 0 Then
                    Str = Str.Substring(0, Str.Length - 1)
                    sQuery &= " And FkStato in (" & Str & ")"
                End If
            End If
        End If
        sQuery &= " Group By ANEDI0F.DISTRIB ,ANADIS0F.DESCRI ," & _
                   "            ANADIS0F.COMUNE,ANADIS0F.PRO  "

        ' Keeps GROUP BY in step with the optional publisher columns in the select list.
        If IflagGropByConEditore Then
            sQuery &= ",ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI"
        End If
        sQuery &= " Order by QtaOrdinare desc"

        Try
            Return Dbbind.Popola(sQuery, Err)

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Lists the ordered quantity per book for bookings with positive Quantita, together with
    ''' publisher, distributor and subject. QtaRicevuto is returned as a constant 0. The left outer
    ''' join keeps books without a matching ANMAT0F row, with Materia NULL.
    ''' </summary>
    Public Function GetElencoPrenotazioniDaRicevere(ByVal iLibri As Mapping.ANLIB0F, ByVal iArrayStati() As Int32, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
        Dim sQuery As String = " Select  Distinct   " & _
                    "        FkANALIB,ANEDI0F.CODED, ANEDI0F.Editore Editore, " & _
                    "        ANEDI0F.DISTRIB CodDistr, ANADIS0F.DESCRI Distributore, isbn,Anlib0F.Titolo Titolo,Anlib0F.Autore, " & _
                    "        ANMAT0F.DESCRI Materia,sum(Quantita)  QtaOrdinata,0 QtaRicevuto,Anlib0F.EURO  " & _
                    " FROM  " & _
                    " Anlib0F  left outer join  ANMAT0F on Anlib0F.CODMAT=ANMAT0F.COD  ," & _
                    "         Tbl_Prenotazioni,ANEDI0F,ANADIS0F " & _
                    "        Where Anlib0F.CDPAR=Tbl_Prenotazioni.FKANALIB " & _
                    "    AND ANEDI0F.DISTRIB=ANADIS0F.Codice " & _
                    "    AND Anlib0F.CODED=ANEDI0F.CODED " & _
                    "    AND Quantita>0 "

        ' CDPAR and CODMAT filter only when greater than zero.
        sQuery &= IIf(iLibri.CDPAR > 0, " And CDPAR=" & iLibri.CDPAR, "")
        sQuery &= IIf(iLibri.CODMAT > 0, " And CODMAT=" & iLibri.CODMAT, "")
        ' These text filters test Length without Trim. A value made only of spaces still adds a
        ' condition, on the empty trimmed string.
        sQuery &= IIf(iLibri.AUTORE.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Anlib0F.AUTORE))) like '" & iLibri.AUTORE.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Anlib0F.AUTORE))) = '" & iLibri.AUTORE.Trim.ToUpper.Replace("'", "''") & "'"), "")
        sQuery &= IIf(iLibri.TITOLO.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Anlib0F.TITOLO))) like '" & iLibri.TITOLO.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Anlib0F.TITOLO))) = '" & iLibri.TITOLO.Trim.ToUpper.Replace("'", "''") & "'"), "")
        sQuery &= IIf(iLibri.CODISBN.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(CODISBN))) like '" & iLibri.CODISBN.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(CODISBN))) = '" & iLibri.CODISBN.Trim.ToUpper.Replace("'", "''") & "'"), "")

        ' Same state list as in GetDistributoriDiPrenotazione: comma-joined, with the last comma
        ' removed.
        If Not iArrayStati Is Nothing Then
            If iArrayStati.Length > 0 Then
                Dim Str As String = ""
                For I As Integer = 0 To iArrayStati.Length - 1
                    Str &= iArrayStati(I) & ","
                Next
                If Str.Trim.Length > 0 Then
                    Str = Str.Substring(0, Str.Length - 1)
                    sQuery &= " And FkStato in (" & Str & ")"
                End If
            End If
        End If
        ' HAVING keeps only groups whose summed Quantita is positive.
        sQuery &= " Group By FkANALIB,Anlib0F.Titolo,Anlib0F.Autore,ANEDI0F.CODED, ANEDI0F.Editore," & _
         "           ANEDI0F.DISTRIB , ANADIS0F.DESCRI ,ANMAT0F.DESCRI , isbn,Anlib0F.EURO   having sum(Quantita) >0" & vbTab & " "

        Try
            Return Dbbind.Popola(sQuery, Err)

        Catch ex As Exception
            Return Nothing

        End Try
    End Function
#End Region

#Region "Metodi di Insert"
    ''' <summary>
    ''' Bulk-copies the DataTable into Tbl_Fatturazione, matching columns by position. The Finally
    ''' closes the bulk copy whether or not the write fails.
    ''' </summary>
    Public Function InsertMassivo(ByVal dtTbl_Prenotazioni As System.Data.DataTable, ByRef Err As String) As Boolean
        Dim cn As New SqlClient.SqlConnection
        Try
            Dim Conn As String = PublicVariabili.Connessione.VarConnectionString
            cn.ConnectionString = Conn
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
            Catch
                Err = "Attenzione !!!" & vbCrLf & _
                      " Non risulta esserci connessione con il Server" & vbCrLf & _
                      "Impossibile continuare "
                Return False
            End Try
            Dim sbc As New Data.SqlClient.SqlBulkCopy(cn)
            sbc.DestinationTableName = "Tbl_Fatturazione"

            Try
                sbc.WriteToServer(dtTbl_Prenotazioni)
            Catch ex As Exception
                Err = ex.Message
                If cn.State <> ConnectionState.Closed Then cn.Close()
                Return False
            Finally
                sbc.Close()
            End Try

            If cn.State <> ConnectionState.Closed Then cn.Close()
            Return True
        Catch ex As Exception
            If cn.State <> ConnectionState.Closed Then cn.Close()
            Err = ex.ToString
            Return False
        End Try
    End Function
#End Region

#Region "Metodi di Update"
    ''' <summary>
    ''' Overwrites every editable column of the billing row with the given id, using the values in
    ''' the object. Decimal values have their comma replaced with a dot, so an Italian-format 12,50
    ''' is sent as 12.50. isPagata is sent as 1 or 0.
    ''' </summary>
    Public Function Modifica(ByVal iFatturazione As TBL_FATTURAZIONE, ByRef iErrore As String) As Boolean
        Dim sQuery As String = "UPDATE TBL_FATTURAZIONE " & _
 "   SET NumeroDoc = '" & Replace(iFatturazione.NumeroDoc, "'", "''") & "', " & _
 " TipoDocumento = '" & iFatturazione.TipoDocumento.ToString.Replace("'", "''") & "', " & _
 " RifFattura = '" & iFatturazione.RifFattura.ToString.Replace("'", "''") & "', " & _
 " IdCliente = " & iFatturazione.IdCliente & ", " & _
 " Cliente = '" & iFatturazione.Cliente.ToString.Replace("'", "''") & "', " & _
 " Indirizzo = '" & iFatturazione.Indirizzo.ToString.Replace("'", "''") & "', " & _
 " Comune = '" & iFatturazione.Comune.ToString.Replace("'", "''") & "', " & _
 " Provincia = '" & iFatturazione.Provincia.ToString.Replace("'", "''") & "', " & _
" Cap = '" & iFatturazione.Cap.ToString.Replace("'", "''") & "', " & _
 " Piva = '" & iFatturazione.Piva.ToString.Replace("'", "''") & "', " & _
 " DicuturaIva = '" & iFatturazione.DicuturaIva.ToString.Replace("'", "''") & "', " & _
 " ISBN = '" & iFatturazione.ISBN.ToString.Replace("'", "''") & "', " & _
 " Articolo = '" & iFatturazione.Articolo.ToString.Replace("'", "''") & "', " & _
 " QTA = " & iFatturazione.Qta & ", " & _
 " Importo = " & iFatturazione.Importo.ToString.Replace(",", ".") & ", " & _
 " iva = " & iFatturazione.Iva.ToString.Replace(",", ".") & ", " & _
 " Scont = " & iFatturazione.Sconto.ToString.Replace(",", ".") & ", " & _
 " FkPrenotazione = " & iFatturazione.FkPrenotazione & ", " & _
 " Note = '" & iFatturazione.Note.ToString.Replace("'", "''") & "', " & _
 " isPagata = " & IIf(iFatturazione.isPagata = True, 1, 0) & _
 " WHERE ID=" & iFatturazione.id
        Try
            Dim Conn As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = Conn
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
            Catch
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & _
                        "Impossibile continuare "
                Return False
            End Try
            Dim Cmd As SqlClient.SqlCommand = cn.CreateCommand
            Cmd.CommandText = sQuery
            Cmd.Connection = cn
            ' The Finally closes the connection. An execution error then reaches the outer Catch,
            ' which puts the full exception text in iErrore.
            Try
                Cmd.ExecuteNonQuery()
            Finally
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
            End Try
            Return True
        Catch ex As Exception
            iErrore = ex.ToString
            Return False
        End Try
    End Function
    Public Function ModificaParametrico(ByVal iArrayCampi() As String, ByVal iArrayValori() As String, ByVal iArrayTipi() As String, ByVal iCondizioneWhere As String, ByRef iErrore As String) As Boolean
        'Functione per  eseguire update di tabella TBL_PRENOTAZIONI parametrici

        Dim sQuery As String = "UPDATE TBL_PRENOTAZIONI " & _
 "   SET "
        Dim Parametri As New System.Collections.Generic.List(Of SqlParameter)

        For I As Integer = 0 To iArrayCampi.Length - 1
            ' Column names are wrapped in brackets, with any ] doubled, so names containing spaces
            ' or brackets stay a single identifier.
            sQuery &= "[" & iArrayCampi(I).Replace("]", "]]") & "]"
            Select Case iArrayTipi(I).ToString
                Case "System.String"
                    sQuery &= " = @p" & I & ","
                    Dim pStr As New SqlParameter("@p" & I, SqlDbType.NVarChar)
                    pStr.Value = iArrayValori(I).ToString
                    Parametri.Add(pStr)
                Case "System.Int32"
                    sQuery &= " = @p" & I & ","
                    Dim pInt As New SqlParameter("@p" & I, SqlDbType.Int)
                    ' A Nothing value sets the column to NULL. Otherwise the trimmed text is
                    ' passed to the Int parameter. Non-numeric text fails when the command runs
                    ' and is reported through iErrore.
                    pInt.Value = If(iArrayValori(I) Is Nothing, CObj(DBNull.Value), CObj(iArrayValori(I).Trim))
                    Parametri.Add(pInt)
            End Select
        Next

        ' Removes the comma left after the last assignment before WHERE is added.
        If sQuery.Last = "," Then
            sQuery = sQuery.Substring(0, sQuery.Trim.Length - 1)
        End If

        sQuery &= " WHERE " & iCondizioneWhere
        Try
            Dim Conn As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = Conn
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
            Catch
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & _
                        "Impossibile continuare "
                Return False
            End Try
            Dim Cmd As SqlClient.SqlCommand = cn.CreateCommand
            Cmd.CommandText = sQuery
            Cmd.Parameters.AddRange(Parametri.ToArray())
            Cmd.Connection = cn
            Try
                Cmd.ExecuteNonQuery()
            Finally
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
            End Try
            Return True
        Catch ex As Exception
            iErrore = ex.ToString
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs the given statement as a non-query. Any failure after connecting returns False and
    ''' leaves iErrore untouched.
    ''' </summary>
    Public Function ModificaParametricoLibero(ByVal Query As String, ByRef iErrore As String) As Boolean
        Dim sQuery As String = Query
        Try
            Dim Conn As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = Conn
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
            Catch
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & _
                        "Impossibile continuare "
                Return False
            End Try
            Dim Cmd As SqlClient.SqlCommand = cn.CreateCommand
            Cmd.CommandText = sQuery
            Cmd.Connection = cn
            Cmd.ExecuteNonQuery()
            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Sets a booking's FkStato and Stato by id. DataOrdine is written only when its year is after
    ''' 1900, so a default Date leaves it unchanged.
    ''' </summary>
    Public Function ModificaStati(ByVal idPrenotazione As Int32, ByVal iFkstato As Int32, ByVal iStato As String, ByVal iDataOrdine As Date, ByRef iErrore As String) As Boolean
        Dim sQuery As String = "UPDATE TBL_PRENOTAZIONI " & _
"   SET FkStato = " & iFkstato & _
"     , Stato='" & iStato.ToString.Replace("'", "''") & "'"
        ' The date is sent day-first as dd/MM/yyyy, so the server's date-format setting decides
        ' how it is read.
        sQuery &= IIf(iDataOrdine.Year > 1900, ", DataOrdine='" & iDataOrdine.ToString("dd/MM/yyyy") & "'", "")
        sQuery &= " WHERE ID=" & idPrenotazione

        Try
            Dim Conn As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = Conn
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
            Catch
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & _
                        "Impossibile continuare "
                Return False
            End Try
            Dim Cmd As SqlClient.SqlCommand = cn.CreateCommand
            Cmd.CommandText = sQuery
            Cmd.Connection = cn
            Try
                Cmd.ExecuteNonQuery()
            Finally
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
            End Try
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

#Region "Metodi di Delete"
    ''' <summary>
    ''' Deletes every line with the given NumeroDoc and TipoDocumento, which removes the whole
    ''' document at once. Returns True even when no row matched.
    ''' </summary>
    Public Function CancellaByNumeroDoc(ByVal iFatturazione As TBL_FATTURAZIONE, ByRef iErrore As String) As Boolean
        ' In T-SQL, "DELETE table" without FROM is a valid form.
        Dim sQuery = "DElete TBL_FATTURAZIONE " & _
                    " Where NumeroDoc='" & Replace(iFatturazione.NumeroDoc, "'", "''") & "'  " & _
                    " And TipoDocumento ='" & Replace(iFatturazione.TipoDocumento, "'", "''") & "'"
        Try
            Dim Conn As String = PublicVariabili.Connessione.VarConnectionString
            Dim cn As New SqlClient.SqlConnection
            cn.ConnectionString = Conn
            Try
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
            Catch
                iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & _
                        "Impossibile continuare "
                Return False
            End Try
            Dim Cmd As SqlClient.SqlCommand = cn.CreateCommand
            Cmd.CommandText = sQuery
            Cmd.Connection = cn
            Try
                Cmd.ExecuteNonQuery()
            Finally
                If cn.State = ConnectionState.Open Then
                    cn.Close()
                End If
            End Try
            Return True
        Catch ex As Exception
            Return False

        End Try
    End Function
#End Region

End Class
End Namespace
