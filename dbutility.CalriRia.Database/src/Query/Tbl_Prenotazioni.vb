Imports System.Data
Imports System.Data.SqlClient
Imports dbutility.CalriRia.Database.Query
Imports dbutility.CalriRia.Database.Mapping


Namespace Query


    ''' <summary>
    ''' Queries and updates for Tbl_Prenotazioni, often joined with ANACLI0F, Anlib0F, ANEDI0F,
    ''' ANADIS0F and ANMAT0F. The filter methods share one convention: id, FkANALIB and FkMat filter
    ''' only when above zero, while CodCli and FkStato already filter at zero, so a caller wanting
    ''' neither filter must set those two to a negative value. Text fields filter when non-blank
    ''' after trimming, and the like flag picks a prefix LIKE ('ABC%') over exact equality, both
    ''' upper-cased and trimmed on each side.
    ''' </summary>
    Public Class Tbl_Prenotazioni

        ''' <summary>
        ''' Estrae il Record x id nella Tbl_Prenotazioni
        ''' </summary>
        ''' <param name="Codice"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetRecordBYId(ByVal Codice As Integer, ByRef Err As String) As DataTable
            ' Codice is an Integer, so the WHERE receives a plain number. On failure the whole
            ' exception text goes into Err.
            Dim sSQL As String
            sSQL = " Select id, CodCli,Denominazione ,isbn,FkANALIB,FkMat,Materia,Quantita,  " & _
                   "       PzzoUnitario,Sconto ,Totale ,DataPrenotazione, 	     DataOrdine," & _
                   "DataConsegna ,DataRicevuto,FkStato ,Stato, " & _
                   "       Caparra1,DataCaparra1,Caparra2,DataCaparra2,Caparra3,DataCaparra3 " & _
                   "   From Tbl_Prenotazioni  " & _
                   "  Where id =" & Codice

            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Err = ex.ToString
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Estrae il Record By Array id...
        ''' Uso 
        ''' 1) Cancellazione elemento da wizard di prenotazione libro, OGNI CHIAMATE UNA PRENOTAZIONE...
        ''' 
        ''' </summary>
        ''' <param name="iArraiId"></param>
        ''' <param name="Err"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetRecord_ByArrayId(ByVal iArraiId As Integer(), ByRef Err As String) As DataTable
            ' Nothing or an empty array adds no id filter, so all bookings are returned, ordered
            ' by id.
            Dim sSQL As String
            sSQL = " Select id, CodCli,Denominazione ,isbn,FkANALIB,FkMat,Materia,Quantita,  " & _
                   "       PzzoUnitario,Sconto ,Totale ,DataPrenotazione, 	     DataOrdine," & _
                   "DataConsegna ,DataRicevuto,FkStato ,Stato, " & _
                   "       Caparra1,DataCaparra1,Caparra2,DataCaparra2,Caparra3,DataCaparra3 " & _
                   "   From Tbl_Prenotazioni  " & _
                   "  Where 1 =1"


            If iArraiId IsNot Nothing AndAlso iArraiId.Length > 0 Then
                Dim iStr As String = ""
                ' {4, 9, 12} builds "4,9,12,". The trailing comma is cut below to give " And id in
                ' (4,9,12)".
                For I As Integer = 0 To iArraiId.Length - 1
                    iStr &= iArraiId(I) & ","
                Next
                ' With at least one element the string always ends in a comma, so this test always
                ' holds here.
                If iStr.Trim.Length > 0 Then
                    iStr = iStr.Substring(0, iStr.Length - 1)
                    sSQL &= " And id in (" & iStr & ")"
                End If
            End If
            sSQL &= " Order By Tbl_Prenotazioni.id"

            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
        ''' <param name="iPrenotazioni"></param>
        ''' <param name="Err"></param>
        ''' <returns></returns>
        ''' <remarks>
        ''' 1) guard form inserimento prenotazione cliente
        ''' </remarks>
        Public Function GetCountByFiltri(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByRef Err As String, ByVal IFlagLike As Boolean) As Integer
            ' Returns SUM(Quantita) of the matching bookings. When no row matches, SUM gives NULL,
            ' and turning that DBNull into the Integer result throws inside the Try. The method
            ' then returns 0 with the exception text in Err, so 0 comes back both for an empty
            ' match and for errors, and only Err shows which.
            Dim sSQL As String

            sSQL = "Select SUM(Quantita) Tot " & _
                   " From Tbl_Prenotazioni " & _
                   " Where 1=1"
            sSQL &= IIf(iPrenotazioni.id > 0, " And id=" & iPrenotazioni.id, "")
            ' CodCli uses >= 0, unlike id, so CodCli 0 filters on client 0; pass a negative code
            ' to skip the client filter.
            sSQL &= IIf(iPrenotazioni.CodCli >= 0, " And CodCli=" & iPrenotazioni.CodCli, "")
            sSQL &= IIf(iPrenotazioni.FkANALIB > 0, " And FkANALIB=" & iPrenotazioni.FkANALIB, "")
            sSQL &= IIf(iPrenotazioni.FkMat > 0, " And FkMat=" & iPrenotazioni.FkMat, "")
            ' FkStato follows the same >= 0 rule, so state 0 is a real filter. The fixed exclusion
            ' of states 200 and 500 below is applied on top of it.
            sSQL &= IIf(iPrenotazioni.FkStato >= 0, " And FkStato=" & iPrenotazioni.FkStato, "")
            ' For a Denominazione of " ros" with IFlagLike True, this adds
            ' "Upper(Ltrim(Rtrim(Denominazione))) like 'ROS%'". With IFlagLike False, the column
            ' must equal 'ROS'.
            sSQL &= IIf(iPrenotazioni.Denominazione.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Denominazione))) like '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Denominazione))) = '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Isbn.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Isbn))) like '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Isbn))) = '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Materia.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Materia))) like '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Materia))) = '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "'"), "")


            '---------------------------------------------------------------
            ' Escludo sempre lo strato annullito = 200, Evaso = 500 
            '---------------------------------------------------------------
            sSQL &= " And Not Fkstato IN(200, 500)"


            Try
                ' If Dbbind.Popola returns Nothing, the Rows access throws and is handled by the
                ' same Catch.
                Return Dbbind.Popola(sSQL, Err).Rows(0).Item(0)
            Catch ex As Exception
                Err = ex.ToString
                Return 0
            End Try

        End Function

        ''' <summary>
        ''' Lists ISBN and FkANALIB pairs used in bookings that do not appear as a codisbn/cdpar
        ''' pair in anlib0f. EXCEPT compares whole rows and removes duplicates, and the aliases give
        ''' the result columns the anlib0f names.
        ''' </summary>
        Public Function GetElencoCdPar_NOT_Coerenti(ByRef Err As String) As DataTable
            Dim sSQL As String
            sSQL = " select isbn codisbn,fkanalib cdpar   " & _
                     " From Tbl_Prenotazioni   " & _
                   " EXCEPT  Select codisbn,cdpar  " & _
                   " From  anlib0f"
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Err = ex.ToString
                Return Nothing
            End Try
        End Function
        ''' <summary>
        ''' Estrae il Record in base ad un proprio filtro...
        ''' </summary>
        ''' <param name="iPrenotazioni"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetGroupByFiltri(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByRef Err As String, ByVal IFlagLike As Boolean) As DataTable
            ' Groups the filtered bookings by client, status and the four dates, summing Quantita
            ' as Qta and Totale as Tot. Bookings of one client with different dates or states
            ' therefore stay on separate rows.
            Dim sSQL As String
            sSQL = " Select  CodCli, upper(Denominazione) Denominazione , SUM(Quantita) Qta, " & _
                   "       Sum(Totale) Tot,dataprenotazione,DataOrdine,DataRicevuto,DataConsegna, FkStato,Stato " & _
                   " From Tbl_Prenotazioni  " & _
                   "  Where 1=1"
            ' Same filter chain as GetCountByFiltri, but without its fixed exclusion of states 200
            ' and 500.
            sSQL &= IIf(iPrenotazioni.id > 0, " And id=" & iPrenotazioni.id, "")
            sSQL &= IIf(iPrenotazioni.CodCli >= 0, " And CodCli=" & iPrenotazioni.CodCli, "")
            sSQL &= IIf(iPrenotazioni.FkANALIB > 0, " And FkANALIB=" & iPrenotazioni.FkANALIB, "")
            sSQL &= IIf(iPrenotazioni.FkMat > 0, " And FkMat=" & iPrenotazioni.FkMat, "")
            sSQL &= IIf(iPrenotazioni.FkStato >= 0, " And FkStato=" & iPrenotazioni.FkStato, "")
            sSQL &= IIf(iPrenotazioni.Denominazione.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Denominazione))) like '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Denominazione))) = '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Isbn.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Isbn))) like '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Isbn))) = '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Materia.Trim.Length > 0, IIf(IFlagLike, " And Upper(Ltrim(Rtrim(Materia))) like '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Materia))) = '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= " Group By CodCli,Denominazione,dataprenotazione,DataOrdine,DataRicevuto,DataConsegna,FkStato,Stato"

            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Err = ex.ToString
                Return Nothing
            End Try

        End Function


        ''' <summary>
        ''' Estrae il Record in base ad un proprio filtro...
        ''' </summary>
        ''' <param name="FlagUsaArrayConClausolaNOT">
        ''' Oltre ai Classici Switch (S/N] ==> Utilizzo  Per Escludere
        ''' Filtro Per Escludere Stati 500 (Evaso) , 300 (Disp su Distr)  Per Escludere tali Stati Nel primo Costumer Cenro del 2021 
        ''' </param>
        ''' <param name="iArrayNotInStato">Ap</param>
        ''' <param name="Err"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetRecordBYFiltri(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByRef Err As String, ByVal iFlagLike As Boolean, ByVal FlagUsaArrayConClausolaNOT As Boolean, ByVal iArrayNotInStato() As Integer) As DataTable
            ' The inner join with ANACLI0F adds the client's CopertinaLibri and drops bookings
            ' whose CodCli has no client row. The three deposits are returned as 0 when NULL, and
            ' no ORDER BY is applied.
            Dim sSQL As String
            sSQL = " Select Tbl_Prenotazioni.id, Tbl_Prenotazioni.CodCli,Tbl_Prenotazioni.Denominazione , " & vbCrLf & _
                              "        ANACLI0F.CopertinaLibri, " & vbCrLf & _
                              "        Tbl_Prenotazioni.isbn,Tbl_Prenotazioni.FkANALIB,Tbl_Prenotazioni.FkMat, " & vbCrLf & _
                              "        Tbl_Prenotazioni.Materia,Tbl_Prenotazioni.Quantita, " & vbCrLf & _
                              "        Tbl_Prenotazioni.PzzoUnitario,Tbl_Prenotazioni.Sconto ,Tbl_Prenotazioni.Totale ," & vbCrLf & _
                              "        Tbl_Prenotazioni.DataPrenotazione, " & vbCrLf & _
                              "	     Tbl_Prenotazioni.DataOrdine ,Tbl_Prenotazioni.DataRicevuto, " & vbCrLf & _
                              "        Tbl_Prenotazioni.DataConsegna,FkStato ,Stato," & vbCrLf & _
                              "       isnull(Tbl_Prenotazioni.Caparra1,0) caparra1,Tbl_Prenotazioni.DataCaparra1," & vbCrLf & _
                              "       isnull(Tbl_Prenotazioni.Caparra2,0) Caparra2,Tbl_Prenotazioni.DataCaparra2," & vbCrLf & _
                              "       isnull(Tbl_Prenotazioni.Caparra3,0) Caparra3,Tbl_Prenotazioni.DataCaparra3  " & vbCrLf & _
                              "  From Tbl_Prenotazioni   " & vbCrLf & _
                              "  inner join  ANACLI0F on  Tbl_Prenotazioni.codcli=  ANACLI0F.CODCLI " & vbCrLf & _
                              " Where 1=1"

            ' The filters name Tbl_Prenotazioni explicitly because ANACLI0F, joined above, also
            ' has a CODCLI column.
            sSQL &= IIf(iPrenotazioni.id > 0, " And Tbl_Prenotazioni.id=" & iPrenotazioni.id, "")
            sSQL &= IIf(iPrenotazioni.CodCli >= 0, " And Tbl_Prenotazioni.CodCli=" & iPrenotazioni.CodCli, "")
            sSQL &= IIf(iPrenotazioni.FkANALIB > 0, " And Tbl_Prenotazioni.FkANALIB=" & iPrenotazioni.FkANALIB, "")
            sSQL &= IIf(iPrenotazioni.FkMat > 0, " And Tbl_Prenotazioni.FkMat=" & iPrenotazioni.FkMat, "")
            sSQL &= IIf(iPrenotazioni.FkStato >= 0, " And Tbl_Prenotazioni.FkStato=" & iPrenotazioni.FkStato, "")
            sSQL &= IIf(iPrenotazioni.Denominazione.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Tbl_Prenotazioni.Denominazione))) like '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Tbl_Prenotazioni.Denominazione))) = '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Isbn.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Tbl_Prenotazioni.Isbn))) like '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Tbl_Prenotazioni.Isbn))) = '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Materia.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Tbl_Prenotazioni.Materia))) like '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Tbl_Prenotazioni.Materia))) = '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "'"), "")

            ' iArrayNotInStato narrows the result by state: with FlagUsaArrayConClausolaNOT True
            ' the listed states are excluded, otherwise only they are kept. {500, 300} with True
            ' gives " AND  NOT  Tbl_Prenotazioni.Fkstato in (500,300)", and a single element uses
            ' "=" instead of IN. This works on top of any FkStato filter.
            If iArrayNotInStato IsNot Nothing AndAlso iArrayNotInStato.Length > 0 Then
                Dim iStr As String = ""
                For I As Integer = 0 To iArrayNotInStato.Length - 1
                    iStr &= iArrayNotInStato(I) & ","
                Next
                If iStr.Trim.Length > 0 Then
                    iStr = iStr.Substring(0, iStr.Length - 1)
                End If
                Select Case iArrayNotInStato.Length
                    Case 1
                        sSQL += " AND " & IIf(FlagUsaArrayConClausolaNOT, " NOT ", "") & " Tbl_Prenotazioni.Fkstato=" & iStr
                    Case Else
                        sSQL += " AND " & IIf(FlagUsaArrayConClausolaNOT, " NOT ", "") & " Tbl_Prenotazioni.Fkstato in (" & iStr & ")"
                End Select
            End If
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                ' The exception text is not copied to Err here, so a Nothing result comes with
                ' whatever Err Dbbind.Popola left.
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' The left joins keep bookings whose ISBN has no Anlib0F row, or whose book has no ANEDI0F
        ''' publisher, and fill Titolo, Autore and Editore with '******'. The inner join with
        ''' ANACLI0F brings in the client's Caparra and drops bookings without a client. CodCli is
        ''' table-qualified because ANACLI0F has CODCLI too.
        ''' </summary>
        Public Function GetRecordBYFiltriJoin(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByVal iFlagEscludiPrenotazioniEvase As Boolean, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim sSQL As String
            sSQL = " Select id, Tbl_Prenotazioni.CodCli,Denominazione, isbn,FkANALIB,FkMat, " & _
                   "          ISNULL(Anlib0F.Titolo,'******') Titolo,ISNULL(Anlib0F.Autore,'******') Autore, " & _
                   "       isnull(ANEDI0F.Editore,'******') Editore, Materia,  " & _
                   "         Quantita,PzzoUnitario,Tbl_Prenotazioni.Sconto  sconto, " & _
                   "        Totale ,DataPrenotazione, 	      DataOrdine,DataRicevuto,DataConsegna ," & _
                   "        ANACLI0F.Caparra , " & _
                   "        FkStato,Stato " & _
                   "   From  Tbl_Prenotazioni LEFT JOIN Anlib0F ON Anlib0F.codisbn=Tbl_Prenotazioni.isbn " & _
                   "        LEFT JOIN ANEDI0F ON  Anlib0F.CODED=ANEDI0F.CODED  " & _
                   "        INNER JOIN ANACLI0F ON Tbl_Prenotazioni.CodCli=ANACLI0F.CODCLI" & _
                   " Where  1=1"
            sSQL &= IIf(iPrenotazioni.id > 0, " And id=" & iPrenotazioni.id, "")
            sSQL &= IIf(iPrenotazioni.CodCli >= 0, " And Tbl_Prenotazioni.CodCli=" & iPrenotazioni.CodCli, "")
            sSQL &= IIf(iPrenotazioni.FkANALIB > 0, " And FkANALIB=" & iPrenotazioni.FkANALIB, "")
            sSQL &= IIf(iPrenotazioni.FkMat > 0, " And FkMat=" & iPrenotazioni.FkMat, "")
            sSQL &= IIf(iPrenotazioni.FkStato >= 0, " And FkStato=" & iPrenotazioni.FkStato, "")
            ' Excluding state 500 is applied in addition to any FkStato filter above.
            If iFlagEscludiPrenotazioniEvase Then
                sSQL &= " And Not FkStato=500"
            End If
            sSQL &= IIf(iPrenotazioni.Denominazione.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Denominazione))) like '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Denominazione))) = '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Isbn.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Isbn))) like '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Isbn))) = '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Materia.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Materia))) like '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Materia))) = '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "'"), "")
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' This overload joins Anlib0F and ANEDI0F through WHERE conditions, which act as inner
        ''' joins: unlike the overload above, bookings without a catalogued book or publisher are
        ''' left out. It adds the deposit columns, the publisher code and ANEDI0F.DISTRIB, filters
        ''' by distributor and by a date range, and orders by client.
        ''' </summary>
        Public Function GetRecordBYFiltriJoin(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByVal iArrayStati As Integer(), ByVal iCodiceDistributore As Integer, _
                                              ByVal iDataDa As DateTime, ByVal iDataA As DateTime, ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            Dim sSQL As String
            '-----------------------------------------------------------
            ' Join Tbl_Prenotazioni - Anlib0f -ANEDI0F
            '-----------------------------------------------------------
            sSQL = " Select  id, Tbl_Prenotazioni.CodCli,Denominazione, isbn,FkANALIB,FkMat, " & _
                   "        Anlib0F.Titolo Titolo,Anlib0F.Autore,ANEDI0F.Editore Editore, Materia, " & _
                   "      Quantita,PzzoUnitario,Tbl_Prenotazioni.Sconto  sconto, " & _
                   "      Totale ,DataPrenotazione, 	      DataOrdine,DataRicevuto,DataConsegna , " & _
                   "      Caparra1,DataCaparra1,Caparra2,DataCaparra2,Caparra3,DataCaparra3,Anlib0F.CodEd, " & _
                   "        ANEDI0F.DISTRIB ,FkStato,Stato " & _
                   " From Tbl_Prenotazioni,Anlib0F,ANEDI0F   " & _
                   " Where Anlib0F.codisbn=Tbl_Prenotazioni.isbn  " & _
                   " AND Anlib0F.CODED=ANEDI0F.CODED"
            '-----------------------------------------------------------
            ' Distributore 
            '-----------------------------------------------------------
            sSQL &= IIf(iCodiceDistributore > 0, " And ANEDI0F.DISTRIB=" & iCodiceDistributore, "")
            '-----------------------------------------------------------
            ' Prenotazione
            '-----------------------------------------------------------
            sSQL &= IIf(iPrenotazioni.id > 0, " And id=" & iPrenotazioni.id, "")
            sSQL &= IIf(iPrenotazioni.CodCli >= 0, " And Tbl_Prenotazioni.CodCli=" & iPrenotazioni.CodCli, "")
            sSQL &= IIf(iPrenotazioni.FkANALIB > 0, " And FkANALIB=" & iPrenotazioni.FkANALIB, "")
            sSQL &= IIf(iPrenotazioni.FkMat > 0, " And FkMat=" & iPrenotazioni.FkMat, "")
            sSQL &= IIf(iPrenotazioni.FkStato >= 0, " And FkStato=" & iPrenotazioni.FkStato, "")
            ' A DataPrenotazione after 1900 restricts the result to that one day, from its
            ' midnight up to but excluding the next, so a value on day d yields >= d and < d+1. In
            ' the "dd/MM/yyyy" format, '/' is replaced by the current culture's date separator.
            sSQL &= IIf(iPrenotazioni.DataPrenotazione > #1/1/1900#, " AND DataPrenotazione >='" & iPrenotazioni.DataPrenotazione.ToString("dd/MM/yyyy") & "' AND DataPrenotazione <'" & iPrenotazioni.DataPrenotazione.AddDays(1).ToString("dd/MM/yyyy") & "'", "")
            sSQL &= IIf(iPrenotazioni.Denominazione.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Denominazione))) like '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Denominazione))) = '" & iPrenotazioni.Denominazione.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Isbn.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Isbn))) like '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Isbn))) = '" & iPrenotazioni.Isbn.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iPrenotazioni.Materia.Trim.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Materia))) like '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Materia))) = '" & iPrenotazioni.Materia.Trim.ToUpper.Replace("'", "''") & "'"), "")
            '-----------------------------------------------------
            ' Date
            '-----------------------------------------------------
            If iDataDa <> #12:00:00 AM# Then
                ' The literal #12:00:00 AM# has no date part, so it equals the default Date value,
                ' and leaving iDataDa unset skips the lower bound. The bound is the start of
                ' iDataDa's day because the format drops the time.
                sSQL &= " AND Tbl_Prenotazioni.DataPrenotazione >='" & iDataDa.ToString("dd/MM/yyyy") & "'"
            End If
            If iDataA <> #12:00:00 AM# Then
                ' iDataA is made inclusive by adding one day and using '<', so the whole last day
                ' is included whatever time iDataA carries.
                sSQL &= " AND Tbl_Prenotazioni.DataPrenotazione <'" & iDataA.AddDays(1).ToString("dd/MM/yyyy") & "'"
            End If

            '-----------------------------------------------------------
            ' Stati
            '-----------------------------------------------------------
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim iStr As String = ""
                For I As Integer = 0 To iArrayStati.Length - 1
                    iStr &= iArrayStati(I) & ","
                Next
                If iStr.Trim.Length > 0 Then
                    iStr = iStr.Substring(0, iStr.Length - 1)
                    sSQL &= " And FkStato in (" & iStr & ")"
                End If
            End If
            '-----------------------------------------------------------
            ' Ordinamento
            '-----------------------------------------------------------
            sSQL &= " Order By Tbl_Prenotazioni.CodCli"
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' Sums Totale and the three deposits over one client's bookings, treating NULL deposits as
        ''' 0. The result is one row; when the client has no matching bookings, SQL returns NULL in
        ''' every column.
        ''' </summary>
        Public Function GetTotaliCliente(ByVal iCodCli As Integer, ByVal iFlagEscludiEvaasi As Boolean, ByRef Err As String) As DataTable
            Dim sSQL As String
            sSQL = " Select  Sum(Totale) as  Tot, " & _
                   "        Sum(Isnull(caparra1,0)) As Caparra1, " & _
                   "         Sum(isnull(Caparra2,0)) as Caparra2, " & _
                   "         Sum(isnull(Caparra3,0)) as Caparra3 " & _
                   "  From   Tbl_Prenotazioni " & _
                   " Where   Tbl_Prenotazioni.CodCli=" & iCodCli
            If iFlagEscludiEvaasi Then
                sSQL &= " And not FkStato=500"
            End If
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function
        ''' <summary>
        ''' Usati in wizard invio prenotazioni ai distributori e controllare se il budget è stato superato
        ''' </summary>
        ''' <param name="iPrenotazioni"></param>
        ''' <param name="iArrayStati"></param>
        ''' <param name="Err"></param>
        ''' <param name="iFlagLike"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetDistributoriDiPrenotazione(ByVal iPrenotazioni As Mapping.TBL_PRENOTAZIONI, ByVal iArrayStati As Integer(),
                                                     ByRef Err As String, ByVal iFlagLike As Boolean, ByVal IflagGropByConEditore As Boolean) As DataTable
            ' Groups bookings by distributor, and with IflagGropByConEditore also by publisher,
            ' adding the publisher and the distributor's CODCLI. importo multiplies the catalogue
            ' price Anlib0F.Euro, not the booking's own price, by Quantita: rows priced 10 x 2 and
            ' 5 x 3 give importo 35 and QtaOrdinare 5. Rows come largest quantity first.
            Dim sSQL As String

            sSQL = " Select  ANEDI0F.DISTRIB CodDistr,ANADIS0F.DESCRI Distributore, " & _
                    "         ANADIS0F.COMUNE,ANADIS0F.PRO Provincia,"
            ' The extra SELECT columns added under this flag must match the ones added to the
            ' GROUP BY below, or the grouped query is not valid.
            If IflagGropByConEditore Then
                sSQL &= "ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI,"
            End If
            ' No leading comma is needed, because both the base select list and the optional
            ' columns end with one.
            sSQL &= "   sum(Anlib0F.Euro * Quantita) importo,sum(Quantita) QtaOrdinare"
            sSQL &= "       From tbl_Prenotazioni,Anlib0F,ANEDI0F,ANADIS0F " & _
                    "        Where Anlib0F.codisbn=tbl_Prenotazioni.isbn " & _
                    "       AND ANEDI0F.DISTRIB=ANADIS0F.Codice " & _
                    "    AND Anlib0F.CODED=ANEDI0F.CODED"


            '-----------------------------------------------------------
            ' Stati
            '-----------------------------------------------------------
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim iStr As String = ""
                For I As Integer = 0 To iArrayStati.Length - 1
                    iStr &= iArrayStati(I) & ","
                Next
                If iStr.Trim.Length > 0 Then
                    iStr = iStr.Substring(0, iStr.Length - 1)
                    sSQL &= " And FkStato in (" & iStr & ")"


                End If
            End If
            sSQL &= " Group By ANEDI0F.DISTRIB ,ANADIS0F.DESCRI , " & _
                    "           ANADIS0F.COMUNE,ANADIS0F.PRO  "
            If IflagGropByConEditore Then
                sSQL &= ",ANEDI0F.CODED,ANEDI0F.EDITORE,ANADIS0F.CODCLI"
            End If
            sSQL &= " Order by QtaOrdinare desc"
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function

        ''' <summary>
        ''' Usato Come Viene Utilizzato??
        ''' </summary>
        ''' <param name="iCodiceDistributore"></param>
        ''' <param name="iArrayStati"></param>
        ''' <param name="Err"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetClientiPrenotazioniWizard(ByVal iCodiceDistributore As Integer, ByVal iArrayStati As Integer(),
                                                     ByRef Err As String) As DataTable


            ' Returns one row per booking, not a sum, for each booking whose ISBN belongs to a
            ' book of a publisher served by iCodiceDistributore, ordered by name. The nested IN
            ' subqueries resolve the distributor to its publishers and then to their ISBNs.
            Dim sSQL As String
            '-----------------------------------------------------------
            ' La query e' diversa nasce come nuova versione ?????
            '-----------------------------------------------------------
            sSQL = " SELECT DENOMINAZIONE,QUANTITA,ISBN  " & _
                   "  FROM TBL_PRENOTAZIONI  " & _
                   "  WHERE ISBN IN ( " & _
                   "                  SELECT CODISBN  " & _
                   "                    FROM ANLIB0F " & _
                   "                    WHERE CODED IN ( " & _
                   "                                    SELECT CODED  " & _
                   "                                      FROM ANEDI0F " & _
                   "                                     WHERE DISTRIB=" & iCodiceDistributore & _
                   "                                  )" & _
                   "                  )"
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim iStr As String = ""
                For I As Integer = 0 To iArrayStati.Length - 1
                    iStr &= iArrayStati(I) & ","
                Next
                If iStr.Trim.Length > 0 Then
                    iStr = iStr.Substring(0, iStr.Length - 1)
                    ' The state filter is appended after the subqueries' closing parentheses, so
                    ' it applies to TBL_PRENOTAZIONI in the outer WHERE.
                    sSQL &= " And FkStato in (" & iStr & ")"
                End If
            End If
            sSQL &= " Order by DENOMINAZIONE "
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function

        ''' <summary>
        ''' Variante finchè non si stramazia!!
        ''' </summary>
        ''' <param name="CampiSelect">Nota: La differenza non è la where,Dato che hanno le stesse database</param>
        ''' <param name="CampiWhere"></param>
        ''' <param name="Err"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetParametrico(ByVal CampiSelect As String, ByVal CampiWhere As String, ByRef Err As String) As DataTable
            ' Wraps the caller's select list and condition around Tbl_Prenotazioni exactly as
            ' given. The WHERE keyword is always written, so CampiWhere must not be empty.
            Dim sSQL As String

            sSQL = " Select  " & CampiSelect & _
                   "  From   Tbl_Prenotazioni " & _
                   " Where   " & CampiWhere



            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function



        ''' <summary>
        ''' Evadi Tutte le prenotazioni x Libro su libreria
        ''' </summary>
        ''' <param name="iLibri"></param>
        ''' <param name="Err"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetElencoPrenotazioniDaRicevere(ByVal iLibri As Mapping.ANLIB0F, ByVal iArrayStati As Integer(), ByRef Err As String,
                                                        ByVal iFlagLike As Boolean) As DataTable
            ' Lists each book with its total booked quantity, matching bookings to Anlib0F through
            ' CDPAR = FKANALIB rather than by ISBN. The left outer join keeps books without an
            ' ANMAT0F subject, and QtaRicevuto is a constant 0 column returned for the caller to
            ' fill. Bookings with Quantita 0 or less are skipped.
            Dim sSQL As String

            sSQL = " Select  Distinct " & _
                         "          FkANALIB,ANEDI0F.CODED, ANEDI0F.Editore Editore, " & _
                         "        ANEDI0F.DISTRIB CodDistr, ANADIS0F.DESCRI Distributore, isbn,Anlib0F.Titolo Titolo,Anlib0F.Autore, " & _
                         "        ANMAT0F.DESCRI Materia,sum(Quantita)  QtaOrdinata,0 QtaRicevuto,Anlib0F.EURO   " & _
                         "FROM   Anlib0F  left outer join  ANMAT0F on Anlib0F.CODMAT=ANMAT0F.COD  , " & _
                         "        Tbl_Prenotazioni,ANEDI0F,ANADIS0F " & _
                         "        Where Anlib0F.CDPAR=Tbl_Prenotazioni.FKANALIB " & _
                         "    AND ANEDI0F.DISTRIB=ANADIS0F.Codice " & _
                         "    AND Anlib0F.CODED=ANEDI0F.CODED" & _
                         "    AND Quantita>0 "

            ' The book codes CDPAR, CODMAT and CODED filter only when above zero.
            sSQL &= IIf(iLibri.CDPAR > 0, " And CDPAR=" & iLibri.CDPAR, "")
            sSQL &= IIf(iLibri.CODMAT > 0, " And CODMAT=" & iLibri.CODMAT, "")
            sSQL &= IIf(iLibri.CODED > 0, " And Anlib0F.CODED=" & iLibri.CODED, "")
            ' The author, title and ISBN tests check the length before trimming, then compare the
            ' trimmed, upper-cased text.
            sSQL &= IIf(iLibri.AUTORE.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Anlib0F.AUTORE))) like '" & iLibri.AUTORE.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Anlib0F.AUTORE))) = '" & iLibri.AUTORE.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iLibri.TITOLO.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(Anlib0F.TITOLO))) like '" & iLibri.TITOLO.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(Anlib0F.TITOLO))) = '" & iLibri.TITOLO.Trim.ToUpper.Replace("'", "''") & "'"), "")
            sSQL &= IIf(iLibri.CODISBN.Length > 0, IIf(iFlagLike, " And Upper(Ltrim(Rtrim(CODISBN))) like '" & iLibri.CODISBN.Trim.ToUpper.Replace("'", "''") & "%'", " And Upper(Ltrim(Rtrim(CODISBN))) = '" & iLibri.CODISBN.Trim.ToUpper.Replace("'", "''") & "'"), "")

            '-----------------------------------------------------------
            ' Stati
            '-----------------------------------------------------------
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim iStr As String = ""
                For I As Integer = 0 To iArrayStati.Length - 1
                    iStr &= iArrayStati(I) & ","
                Next
                If iStr.Trim.Length > 0 Then
                    iStr = iStr.Substring(0, iStr.Length - 1)
                    sSQL &= " And FkStato in (" & iStr & ")"
                End If
            End If
            ' Every non-aggregated SELECT column appears in this GROUP BY, so one row comes out
            ' per combination of book, publisher, distributor and subject. HAVING drops groups
            ' whose total is not positive.
            sSQL &= " Group By FkANALIB,Anlib0F.Titolo,Anlib0F.Autore,ANEDI0F.CODED, ANEDI0F.Editore, " & _
                    "          ANEDI0F.DISTRIB , ANADIS0F.DESCRI ,ANMAT0F.DESCRI , isbn,Anlib0F.EURO  " & _
                    " having sum(Quantita) >0	 "
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function


        ''' <summary>
        ''' Uso
        ''' 1) Pannello Importazione nuovo Modulo
        ''' </summary>
        ''' <param name="iArrayStati"></param>
        ''' <param name="Err"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Function GetElencoISbnDaPrenotazioni(ByVal iArrayStati As Integer(), ByRef Err As String, ByVal iFlagLike As Boolean) As DataTable
            ' Returns each distinct ISBN of the bookings, optionally restricted to the states in
            ' iArrayStati. No book or distributor column is selected.
            Dim sSQL As String


            sSQL = " Select  Distinct Isbn  " & _
                " FROM   Tbl_Prenotazioni,ANEDI0F,ANADIS0F " & _
                  "        Where 1=1 "

            '-----------------------------------------------------------
            ' Stati
            '-----------------------------------------------------------
            If iArrayStati IsNot Nothing AndAlso iArrayStati.Length > 0 Then
                Dim iStr As String = ""
                For I As Integer = 0 To iArrayStati.Length - 1
                    iStr &= iArrayStati(I) & ","
                Next
                If iStr.Trim.Length > 0 Then
                    iStr = iStr.Substring(0, iStr.Length - 1)
                    sSQL &= " And FkStato in (" & iStr & ")"
                End If
            End If

            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function

        ''' <summary>
        ''' Returns one row per booking of the client that holds at least one positive deposit, with
        ''' NULL deposits shown as 0 and the three deposit dates as stored. State 500 is left out
        ''' when iFlagEscludiEvaasi is True.
        ''' </summary>
        Public Function GetCaparre(ByVal iCodCli As Integer, ByVal iFlagEscludiEvaasi As Boolean, ByRef Err As String) As DataTable
            Dim sSQL As String
            sSQL = " Select  " & _
                   "        (Isnull(caparra1,0)) As Caparra1, " & _
                   "         (isnull(Caparra2,0)) as Caparra2, " & _
                   "         (isnull(Caparra3,0)) as Caparra3, " & _
                   "         DataCaparra1,DataCaparra2,DataCaparra3 " & _
                   "  From   Tbl_Prenotazioni " & _
                   " Where   Tbl_Prenotazioni.CodCli=" & iCodCli & _
                   "   And   (Caparra1>0 Or Caparra2>0 Or Caparra3>0)"
            If iFlagEscludiEvaasi Then
                sSQL &= " And not FkStato=500"
            End If
            Try
                Return Dbbind.Popola(sSQL, Err)
            Catch ex As Exception
                Return Nothing
            End Try

        End Function

        ''' <summary>
        ''' Bulk-copies every row of dtTbl_Prenotazioni into Tbl_Prenotazioni. SqlBulkCopy without
        ''' ColumnMappings pairs columns by ordinal position, so the DataTable must follow the
        ''' table's column order.
        ''' </summary>
        Public Function InsertMassivo(ByVal dtTbl_Prenotazioni As DataTable, ByRef Err As String) As Boolean
            Dim Connessioneobj As New SqlConnection
            Dim ConnectionString As String
            Try
                ConnectionString = PublicVariabili.Connessione.VarConnectionString
                Connessioneobj.ConnectionString = ConnectionString
                '----------------------------------------------------------------------------------
                ' Tenta la Connessione
                '----------------------------------------------------------------------------------
                Try
                    If Connessioneobj.State = ConnectionState.Closed Then
                        Connessioneobj.Open()
                    End If
                Catch ex As Exception
                    Err = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Dim bulkCopy As New System.Data.SqlClient.SqlBulkCopy(Connessioneobj)
                bulkCopy.DestinationTableName = "Tbl_Prenotazioni"
                Try
                    ' Write from the source to the destination.

                    bulkCopy.WriteToServer(dtTbl_Prenotazioni)


                Catch ex As Exception
                    ' On a copy failure only the message is returned, after both objects are
                    ' closed. The outer Catch below returns the full ex.ToString text instead.
                    Err = ex.Message
                    bulkCopy.Close()
                    Connessioneobj.Close()
                    Return False
                End Try

                If Not Connessioneobj.State = ConnectionState.Closed Then
                    Connessioneobj.Close()
                End If
                Return True
            Catch ex As Exception
                If Not Connessioneobj.State = ConnectionState.Closed Then
                    Connessioneobj.Close()
                End If
                Err = ex.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Quantita, Totale and Sconto are always written, with any decimal comma turned into a
        ''' dot. Every other column is written only when it carries a value, so fields left at their
        ''' default keep what the row already has.
        ''' </summary>
        Public Function Modifica(ByVal iPrenotazione As Mapping.TBL_PRENOTAZIONI, ByRef iErrore As String) As Boolean
            Dim sSql As String


            sSql = "UPDATE TBL_PRENOTAZIONI " & _
                   "   SET Quantita = " & iPrenotazione.Quantita & "," & _
                   "  Totale = " & iPrenotazione.Totale.ToString.Replace(",", ".") & "," & _
               "  Sconto = " & iPrenotazione.Sconto.ToString.Replace(",", ".")




            ' A deposit of 0 is never sent by either of the two blocks, so this method cannot
            ' reset a stored deposit to zero. Caparra1 = 0 with Caparra2 = 20,5 adds only ",
            ' Caparra2 =20.5".
            If iPrenotazione.Caparra1 > 0 Then
                sSql &= ",  Caparra1 =" & iPrenotazione.Caparra1.ToString.Replace(",", ".")
            End If
            If iPrenotazione.Caparra2 > 0 Then
                sSql &= ",  Caparra2 =" & iPrenotazione.Caparra2.ToString.Replace(",", ".")
            End If

            If iPrenotazione.Caparra3 > 0 Then
                sSql &= ",  Caparra3 =" & iPrenotazione.Caparra3.ToString.Replace(",", ".")
            End If

            If iPrenotazione.Caparra1 < 0 Then
                sSql &= ",  Caparra1 =" & iPrenotazione.Caparra1.ToString.Replace(",", ".")
            End If
            If iPrenotazione.Caparra2 < 0 Then
                sSql &= ",  Caparra2 =" & iPrenotazione.Caparra2.ToString.Replace(",", ".")
            End If

            If iPrenotazione.Caparra3 < 0 Then
                sSql &= ",  Caparra3 =" & iPrenotazione.Caparra3.ToString.Replace(",", ".")
            End If
            ' An FkStato of 0 or more writes both the code and its Stato text; a negative FkStato
            ' leaves both unchanged.
            If iPrenotazione.FkStato >= 0 Then
                sSql &= ",  FkStato=" & iPrenotazione.FkStato & ",  Stato='" & iPrenotazione.Stato.ToString.Replace("'", "''") & "'"
            End If

            ' Year 1 marks the default Date, so unset dates are skipped. Set dates are sent as
            ' "dd-MM-yyyy" text.
            If iPrenotazione.DataPrenotazione.Year <> 1 Then
                sSql &= ",  DataPrenotazione = '" & iPrenotazione.DataPrenotazione.ToString("dd-MM-yyyy") & "'"
            End If

            If iPrenotazione.DataOrdine.Year <> 1 Then
                sSql &= ",  DataOrdine='" & iPrenotazione.DataOrdine.ToString("dd-MM-yyyy") & "'"
            End If
            If iPrenotazione.DataConsegna.Year <> 1 Then
                sSql &= ",  DataConsegna ='" & iPrenotazione.DataConsegna.ToString("dd-MM-yyyy") & "'"
            End If
            If iPrenotazione.DataRicevuto.Year <> 1 Then
                sSql &= ",  DataRicevuto ='" & iPrenotazione.DataRicevuto.ToString("dd-MM-yyyy") & "'"
            End If


            If iPrenotazione.DataCaparra1.Year <> 1 Then
                sSql &= ",  DataCaparra1 ='" & iPrenotazione.DataCaparra1.ToString("dd-MM-yyyy") & "'"
            End If
            If iPrenotazione.DataCaparra2.Year <> 1 Then
                sSql &= ",  DataCaparra2 ='" & iPrenotazione.DataCaparra2.ToString("dd-MM-yyyy") & "'"
            End If
            If iPrenotazione.DataCaparra3.Year <> 1 Then
                sSql &= ",  DataCaparra3 ='" & iPrenotazione.DataCaparra3.ToString("dd-MM-yyyy") & "'"
            End If
            ' The WHERE is appended last, after all optional SET parts, which lets each of those
            ' parts start with a comma.
            sSql &= " WHERE ID=" & iPrenotazione.id
            Try
                Dim s_ConnectionString = PublicVariabili.Connessione.VarConnectionString
                Dim Connessioneobj As SqlConnection
                Dim Cmd As SqlCommand
                Connessioneobj = New SqlConnection
                Connessioneobj.ConnectionString = s_ConnectionString


                '-----------------------------------------------------------
                ' Tenta la Connessione
                '-----------------------------------------------------------

                Try
                    If Connessioneobj.State = ConnectionState.Closed Then Connessioneobj.Open()
                Catch ex As Exception
                    iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Cmd = Connessioneobj.CreateCommand
                Cmd.CommandText = sSql
                Cmd.Connection = Connessioneobj
                ' The Finally closes the connection whether or not the update throws; any
                ' exception then reaches the outer Catch.
                Try
                    Cmd.ExecuteNonQuery()
                Finally
                    If Connessioneobj.State = ConnectionState.Open Then Connessioneobj.Close()
                End Try
                Return True
            Catch ex As Exception
                iErrore = ex.ToString
                Return False
            End Try
        End Function
        ''' <summary>
        ''' 
        ''' </summary>
        ''' <param name="iArrayCampi">e.. {"STATE","CAPPER}</param>
        ''' <param name="iArrayValori"> e.. {"RM","00100"}</param>
        ''' <param name="iArrayTipi">e.. {"System.String","System.String"}</param>
        ''' <param name="iCondizioneWhere">"CODICE=1"</param>
        ''' <param name="iErrore">Ritorna Stringa Descrittiva dell'errore x iperlink</param>
        ''' <returns>
        '''        "Update ordini "
        '''        "Set state='" & cState.Text.Trim.Replace("'", "''") & "',"
        '''        "CAPPER='" & cCapper.Text.Trim.Replace("'", "''") & "',"
        ''' </returns>
        ''' <remarks>Studiata per update Blulk Massivo</remarks>
        Public Function ModificaParametrico(ByVal iArrayCampi As String(), ByVal iArrayValori As String(), ByVal iArrayTipi As String(), ByVal iCondizioneWhere As String, ByRef iErrore As String) As Boolean
            ' Builds "UPDATE TBL_PRENOTAZIONI SET f0 = @p0,f1 = @p1" from three parallel arrays,
            ' which must have equal length, and binds the values as SqlParameters. Every value is
            ' passed as a string; the type only decides whether a decimal comma becomes a dot. For
            ' fields {"Quantita","Sconto"}, values {"3","12,5"} and types
            ' {"System.Int32","System.Double"}, the parameters become @p0='3' and @p1='12.5'.
            Dim sSql As String
            Dim Parametri As New List(Of SqlParameter)
            sSql = "UPDATE TBL_PRENOTAZIONI " & _
                   "   SET "
            For I As Integer = 0 To iArrayCampi.Length - 1

                sSql &= iArrayCampi(I)
                Select Case iArrayTipi(I).ToString
                    Case "System.String"
                        sSql &= " = @p" & I & ","
                        Parametri.Add(New SqlParameter("@p" & I, iArrayValori(I).ToString))
                    Case "System.Int32"
                        sSql &= " = @p" & I & ","
                        Parametri.Add(New SqlParameter("@p" & I, iArrayValori(I)))
                    Case "System.Double"
                        sSql &= " = @p" & I & ","
                        Parametri.Add(New SqlParameter("@p" & I, iArrayValori(I).Replace(",", ".")))
                End Select
            Next
            ' Last returns a Char compared here with ",". The statement has no trailing blanks, so
            ' the trimmed length minus one cuts exactly the final comma.
            If sSql.Last = "," Then
                sSql = sSql.Substring(0, sSql.Trim.Length - 1)
            End If
            ' iCondizioneWhere is appended as text, not as a parameter, so it must already be a
            ' complete SQL condition such as "id=7".
            sSql &= " WHERE " & iCondizioneWhere
            Try
                Dim s_ConnectionString = PublicVariabili.Connessione.VarConnectionString
                Dim Connessioneobj As SqlConnection
                Dim Cmd As SqlCommand
                Connessioneobj = New SqlConnection
                Connessioneobj.ConnectionString = s_ConnectionString


                '-----------------------------------------------------------
                ' Tenta la Connessione
                '-----------------------------------------------------------

                Try
                    If Connessioneobj.State = ConnectionState.Closed Then Connessioneobj.Open()
                Catch ex As Exception
                    iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Cmd = Connessioneobj.CreateCommand
                Cmd.CommandText = sSql
                ' The parameter names @p0, @p1 and so on follow each field's index in iArrayCampi,
                ' matching the placeholders written into the SET list.
                Cmd.Parameters.AddRange(Parametri.ToArray)
                Cmd.Connection = Connessioneobj
                Try
                    Cmd.ExecuteNonQuery()
                Finally
                    If Connessioneobj.State = ConnectionState.Open Then Connessioneobj.Close()
                End Try
                Return True
            Catch ex As Exception
                iErrore = ex.ToString
                Return False
            End Try
        End Function


        ''' <summary>
        ''' Un Caso e' la Modifica Parametrica
        ''' e' MRT spostate al 1/1/2018 distrib a1 ed Edit a 12 
        ''' -------------------------------------------------------------
        ''' USATA INVECE NEL CLICK buttone aggiornamento ANEDI0F
        ''' 
        ''' Modifica Parametrica (usare criterio x ammodernamenti futuri 
        ''' </summary>
        ''' <param name="Query"> 
        ''' NOTE : STARA ACCORTI DI FARE CONCATENAZIONE OPPORTUNA , DEV'ESERE SERVIRE SOLO UNO X VOLTA O PIU VOLTE É GESTIBILE TRAMITE LE UPDATE....
        ''' </param>
        ''' <param name="iErrore">Su Iperlink X Errori...</param>
        ''' <returns></returns>
        ''' <remarks>
        '''       sSQL = "update ANEDI0F Set  ANEDI0F.DISTRIB=2, " & _
        '''                                   " ANEDI0F.ResoPerc=-1 " & _
        '''                                    " WHERE ANEDI0F.CODED=1155 "
        '''
        ''' sSQL &= " update Tbl_Prenotazioni Set Tbl_Prenotazioni.Fkstato=46 ,Tbl_Prenotazioni.Stato='INSERITO SENZA CAPARRA'
        '''WHERE tbl_prenotazioni.FkStato=100 AND Tbl_Prenotazioni.isbn in 
        ''' (Select Anlib0F.codisbn from Anlib0F,ANEDI0F
        ''' LIKE ANEDI0F.CODED=Anlib0F.coded
        ''' WHERE ANEDI0F.DISTRIB=" & iDistributore.CODICE & " AND ANEDI0F.NuovoModulo =False)"


        '''            sSQL &= " update Tbl_Prenotazioni Set Tbl_Prenotazioni.Fkstato=47 ,Tbl_Prenotazioni.Stato='INSERITO CON CAPARRA'
        '''WHERE tbl_prenotazioni.FkStato=300 AND Tbl_Prenotazioni.isbn in 
        ''' (Select Anlib0F.codisbn from Anlib0F,ANEDI0F
        ''' LIKE ANEDI0F.CODED=Anlib0F.coded
        ''' WHERE ANEDI0F.DISTRIB=" & iDistributore.CODICE & " AND ANEDI0F.NuovoModulo =False)"
        ''' </remarks>
        Public Function ModificaParametricoLibero(ByVal Query As String, ByRef iErrore As String) As Boolean

            ' Runs the caller's SQL text exactly as passed; as the remarks show, it may hold
            ' several statements one after another. A failure after the connection opens returns
            ' False without setting iErrore.
            Try
                Dim s_ConnectionString = PublicVariabili.Connessione.VarConnectionString
                Dim Connessioneobj As SqlConnection
                Dim Cmd As SqlCommand
                Connessioneobj = New SqlConnection
                Connessioneobj.ConnectionString = s_ConnectionString


                '-----------------------------------------------------------
                ' Tenta la Connessione
                '-----------------------------------------------------------

                Try
                    If Connessioneobj.State = ConnectionState.Closed Then Connessioneobj.Open()
                Catch ex As Exception
                    iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Cmd = Connessioneobj.CreateCommand
                Cmd.CommandText = Query
                Cmd.Connection = Connessioneobj
                Cmd.ExecuteNonQuery()
                If Connessioneobj.State = ConnectionState.Open Then Connessioneobj.Close()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        ''' <param name="idPrenotazione"></param>
        ''' <param name="iErrore"></param>
        ''' <returns></returns>
        ''' <remarks>
        ''' Usato solo x distrib
        ''' Distrib in scelta prenotazione in cui si è confermato che risulta deposito sul proprio deposito
        ''' 'SE ESISTE UNA E SOLA CAPARRA x la SU PRENOTAZIONE  />> IN Disponibile su Distrib  ..300
        ''' 'SE non  ESISTE UNA E SOLA CAPARRA x la SU PRENOTAZIONE />> INSERITO SENZA CAPARRA ..46
        ''' </remarks>
        Public Function ModificaStati(ByVal idPrenotazione As Integer, ByVal iFkstato As Integer, ByVal iStato As String, ByVal iDataOrdine As Date, ByRef iErrore As String) As Boolean
            Dim sSql As String


            ' Sets the state code and Stato text of one booking. DataOrdine is written only when
            ' its year is after 1900, so a default Date leaves the stored order date as it was.
            sSql = "UPDATE TBL_PRENOTAZIONI " & _
                   "   SET FkStato = " & iFkstato & "     , Stato='" & iStato.ToString.Replace("'", "''") & "'"
            sSql += IIf(iDataOrdine.Year > 1900, ", DataOrdine='" & iDataOrdine.ToString("dd/MM/yyyy") & "'", "")

            sSql &= " WHERE ID=" & idPrenotazione
            Try
                Dim s_ConnectionString = PublicVariabili.Connessione.VarConnectionString
                Dim Connessioneobj As SqlConnection
                Dim Cmd As SqlCommand
                Connessioneobj = New SqlConnection
                Connessioneobj.ConnectionString = s_ConnectionString


                '-----------------------------------------------------------
                ' Tenta la Connessione
                '-----------------------------------------------------------

                Try
                    If Connessioneobj.State = ConnectionState.Closed Then Connessioneobj.Open()
                Catch ex As Exception
                    iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Cmd = Connessioneobj.CreateCommand
                Cmd.CommandText = sSql
                Cmd.Connection = Connessioneobj
                Try
                    Cmd.ExecuteNonQuery()
                Finally
                    If Connessioneobj.State = ConnectionState.Open Then Connessioneobj.Close()
                End Try
                Return True
            Catch ex As Exception
                iErrore = ex.ToString
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Rewrites every booking whose ISBN matches a book. PzzoUnitario takes the book's euro
        ''' price, and Totale becomes price times quantity minus Sconto percent: euro 20, Quantita 3
        ''' and sconto 10 give 60 - 6 = 54. The inner join leaves bookings without a matching book
        ''' unchanged. Failures return False without setting iErrore.
        ''' </summary>
        Public Function AllineaPrezzoConLibri(ByRef iErrore As String) As Boolean
            Dim sSql As String
            sSql = "UPDATE TBL_PRENOTAZIONI " & _
                   "   SET " &
                          "tbl_prenotazioni.pzzoUnitario =p2.euro" &
                          "        ,Totale=((p2.euro* p1.Quantita) -((p2.euro* p1.Quantita)*p1.sconto )/100) " &
                    " FROM tbl_prenotazioni p1 inner join anlib0f p2 on p1.ISBN=p2.codisbn"
            Try
                Dim s_ConnectionString = PublicVariabili.Connessione.VarConnectionString
                Dim Connessioneobj As SqlConnection
                Dim Cmd As SqlCommand
                Connessioneobj = New SqlConnection
                Connessioneobj.ConnectionString = s_ConnectionString


                '-----------------------------------------------------------
                ' Tenta la Connessione
                '-----------------------------------------------------------

                Try
                    If Connessioneobj.State = ConnectionState.Closed Then Connessioneobj.Open()
                Catch ex As Exception
                    iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Cmd = Connessioneobj.CreateCommand
                Cmd.CommandText = sSql
                Cmd.Connection = Connessioneobj
                Try
                    Cmd.ExecuteNonQuery()
                Finally
                    If Connessioneobj.State = ConnectionState.Open Then Connessioneobj.Close()
                End Try
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Deletes the booking with iPrenotazione.id and returns True even when no row had that id.
        ''' A failure after the connection opens returns False and leaves iErrore unchanged.
        ''' </summary>
        Public Function CancellaById(ByVal iPrenotazione As Mapping.TBL_PRENOTAZIONI, ByRef iErrore As String) As Boolean
            Dim sSql As String
            sSql = "DElete TBL_PRENOTAZIONI " & _
                   " Where Id=" & iPrenotazione.id
            Try
                Dim s_ConnectionString = PublicVariabili.Connessione.VarConnectionString
                Dim Connessioneobj As SqlConnection
                Dim Cmd As SqlCommand
                Connessioneobj = New SqlConnection
                Connessioneobj.ConnectionString = s_ConnectionString


                '-----------------------------------------------------------
                ' Tenta la Connessione
                '-----------------------------------------------------------

                Try
                    If Connessioneobj.State = ConnectionState.Closed Then Connessioneobj.Open()
                Catch ex As Exception
                    iErrore = "Attenzione !!!" & vbCrLf & " Non risulta esserci connessione con il Server" & vbCrLf & "Impossibile continuare "
                    Return False
                End Try

                Cmd = Connessioneobj.CreateCommand
                Cmd.CommandText = sSql
                Cmd.Connection = Connessioneobj
                Try
                    Cmd.ExecuteNonQuery()
                Finally
                    If Connessioneobj.State = ConnectionState.Open Then Connessioneobj.Close()
                End Try
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function


    End Class
End Namespace
