' Builds the data tables for two printed listings drawn from TBL_PRENOTAZIONI. The first filters
' by state codes and a date range, then stamps company details from APP_CONFIG and a normalized
' uppercase heading on every row. The second loads rows for one client plus that client's
' TBL_INCASSI rows and adds ten amount slots and ten date slots. It places up to ten incassi into
' the first row and then spreads every filled slot to all rows. Both write the finished table's
' XML schema to NomeSchema when asked.
Imports dbutility.CalriRia.Database.Mapping
Imports Calriria.Strutture.Prenotazioni.Ricerca
Imports Calriria.Strutture.Prenotazioni.Aggiornamenti.Stati
Namespace Stampe
Public Class Prenotazioni

#Region "Stampe"
#Region "Listino Schema"

    ''' <summary>
    ''' Ricerca lo schema del listino
    ''' </summary>
    ''' <param name="Flag_CaricaSchema">se vero carica anche lo schema</param>
    ''' <param name="iArrayStati">Indica nell'ambito di quale STATO cercare(in ordine)</param>
    ''' <param name="iDescrizioneFiltro">Indica la descrizione del tipo di prenotazioni cercate(Prenotazioni,Ordini,Da Evadere,ecc..)</param>
    ''' <param name="iDataDa">La data da</param>
    ''' <param name="iDataA">La data a</param>
    Public Function CaricaSchema(ByVal Flag_CaricaSchema As Boolean, _
                                ByVal iArrayStati() As Integer, _
                                ByVal iDescrizioneFiltro As String, _
                                ByVal iDataDa As Date, _
                                ByVal iDataA As Date, _
                                ByVal NomeSchema As String) As DataTable
        Dim ds As New DataTable("Prenotazioni")
        '25/05/2015
        Dim cPrenotazioni As New TBL_PRENOTAZIONI
        ' The state codes, the -1 argument and the two dates go straight to the mapping class, and
        ' the empty table created above is replaced by the one it returns.
        ds = cPrenotazioni._GetElencoPrenotazioniJOIN_asDataTable(cPrenotazioni, iArrayStati, -1, iDataDa, iDataA, _pErrore, False)

        ds.Columns.Add("AZIENDA", Type.GetType("System.String"))
        ds.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
        ds.Columns.Add("PIVA", Type.GetType("System.String"))
        ds.Columns.Add("TEL", Type.GetType("System.String"))
        ds.Columns.Add("FAX", Type.GetType("System.String"))
        ds.Columns.Add("Mail", Type.GetType("System.String"))
        ds.Columns.Add("DescrizioneFiltro", Type.GetType("System.String"))

        _cAppConfig = New APP_CONFIG(True, _pErrore)
        ' The heading is normalized before the loop. An empty or blank description becomes the
        ' default text, and any text whose uppercase form lacks "ELENCO LIBRI" gets that prefix;
        ' each row then stores it uppercased and trimmed. For example "ordini" becomes "ELENCO
        ' LIBRI ORDINI", while "Elenco libri ordinati" is kept and only uppercased.
        ' iDescrizioneFiltro must not be Nothing, since Trim is called on it.
        If iDescrizioneFiltro.Trim.Length = 0 Then
            iDescrizioneFiltro = "ELENCO LIBRI PRENOTATATI"
        End If
        If iDescrizioneFiltro.Trim.ToUpper.Contains("ELENCO LIBRI") = False Then
            iDescrizioneFiltro = "ELENCO LIBRI " & iDescrizioneFiltro
        End If
        ' Every row gets the same company fields and heading, whatever its own data.
        For Idx As Integer = 0 To ds.Rows.Count - 1
            ds.Rows(Idx)("AZIENDA") = _cAppConfig.RagSoc
            ds.Rows(Idx)("INDIRIZZO") = _cAppConfig.Indirizzo
            ds.Rows(Idx)("PIVA") = _cAppConfig.Part_Iva
            ds.Rows(Idx)("TEL") = _cAppConfig.TelUff1
            ds.Rows(Idx)("FAX") = _cAppConfig.TelFax
            ds.Rows(Idx)("Mail") = _cAppConfig.Email
            ds.Rows(Idx)("DescrizioneFiltro") = iDescrizioneFiltro.ToUpper().Trim
        Next
        If Flag_CaricaSchema Then
            ds.WriteXmlSchema(NomeSchema)
        End If
        Return ds
    End Function
    ''' <summary>
    ''' Carica lo schema per il riepilogo 
    ''' </summary>
    Public Function CaricaSchema_Per_Riepilogo(ByVal Flag_CaricaSchema As Boolean, _
                            ByVal iCodCli As Integer, _
                            ByVal NomeSchema As String) As DataTable
        Dim ds As New DataTable("Prenotazioni")
        Dim cPrenotazioni As New TBL_PRENOTAZIONI
        Dim cIncassi As New TBL_INCASSI

        cPrenotazioni.CodCli = iCodCli
        ' Only CodCli is set on the query object, so the rows are those the mapping class returns
        ' for that client.
        ds = cPrenotazioni._GetElencoPrenotazioniJOIN_asDataTable(cPrenotazioni, False, _pErrore, False)

        cIncassi.FkCliente = iCodCli
        ' Any text left in _pErrore by the query above is cleared before the TBL_INCASSI query,
        ' which is filtered by FkCliente alone.
        _pErrore = ""
        Dim dsIncassi As DataTable = cIncassi._GetRecord(cIncassi, _pErrore)

        ' All twenty additions share one Try. If any Add throws, for instance on a name the table
        ' already has, the columns after it are skipped and the exception is discarded.
        Try
            ds.Columns.Add("AZIENDA", Type.GetType("System.String"))
            ds.Columns.Add("INDIRIZZO", Type.GetType("System.String"))
            ds.Columns.Add("PIVA", Type.GetType("System.String"))
            ds.Columns.Add("TEL", Type.GetType("System.String"))
            ds.Columns.Add("FAX", Type.GetType("System.String"))
            ds.Columns.Add("Mail", Type.GetType("System.String"))
            ds.Columns.Add("incasso1", Type.GetType("System.Double"))
            ds.Columns.Add("incasso2", Type.GetType("System.Double"))
            ds.Columns.Add("incasso3", Type.GetType("System.Double"))
            ds.Columns.Add("incasso4", Type.GetType("System.Double"))
            ds.Columns.Add("incasso5", Type.GetType("System.Double"))
            ds.Columns.Add("incasso6", Type.GetType("System.Double"))
            ds.Columns.Add("incasso7", Type.GetType("System.Double"))
            ds.Columns.Add("incasso8", Type.GetType("System.Double"))
            ds.Columns.Add("incasso9", Type.GetType("System.Double"))
            ds.Columns.Add("incasso10", Type.GetType("System.Double"))
            ds.Columns.Add("dataincasso1", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso2", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso3", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso4", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso5", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso6", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso7", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso8", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso9", Type.GetType("System.DateTime"))
            ds.Columns.Add("dataincasso10", Type.GetType("System.DateTime"))
        Catch ex As Exception

        End Try


        ' Each slot starts at amount 0 and date 01/01/2000 on every row, so the comparisons below
        ' never meet an empty cell. That date string reads the same as day/month or month/day, so
        ' CDate gives 1 January 2000 under either culture order.
        _cAppConfig = New APP_CONFIG(True, _pErrore)
        For Idx As Integer = 0 To ds.Rows.Count - 1
            ds.Rows(Idx)("AZIENDA") = _cAppConfig.RagSoc
            ds.Rows(Idx)("INDIRIZZO") = _cAppConfig.Indirizzo
            ds.Rows(Idx)("PIVA") = _cAppConfig.Part_Iva
            ds.Rows(Idx)("TEL") = _cAppConfig.TelUff1
            ds.Rows(Idx)("FAX") = _cAppConfig.TelFax
            ds.Rows(Idx)("Mail") = _cAppConfig.Email
            ds.Rows(Idx)!incasso1 = 0
            ds.Rows(Idx)!incasso2 = 0
            ds.Rows(Idx)!incasso3 = 0
            ds.Rows(Idx)!incasso4 = 0
            ds.Rows(Idx)!incasso5 = 0
            ds.Rows(Idx)!incasso6 = 0
            ds.Rows(Idx)!incasso7 = 0
            ds.Rows(Idx)!incasso8 = 0
            ds.Rows(Idx)!incasso9 = 0
            ds.Rows(Idx)!incasso10 = 0
            ds.Rows(Idx)!dataincasso1 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso2 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso3 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso4 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso5 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso6 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso7 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso8 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso9 = CDate("01/01/2000")
            ds.Rows(Idx)!dataincasso10 = CDate("01/01/2000")
        Next
        '-- 05/01/2011 - Riporta gli incasso sulle diverse prenotazioni
        If dsIncassi IsNot Nothing AndAlso ds.Rows.Count > 0 Then
            ' Math.Min caps the slot count. With 3 TBL_INCASSI rows the loop fills incasso1 to
            ' incasso3 and their dates, and slots 4 to 10 keep 0 and the default date.
            For Idx As Integer = 0 To Math.Min(dsIncassi.Rows.Count, 10) - 1
                ' Payments go only into row 0, one slot per payment in the order returned. Slots
                ' run from 1 to 10, so payments after the tenth are not shown. With an empty
                ' booking table no payment is placed.
                ds.Rows(0).Item("incasso" & (Idx + 1).ToString) = dsIncassi.Rows(Idx).Item("Incasso")
                ds.Rows(0).Item("dataincasso" & (Idx + 1).ToString) = dsIncassi.Rows(Idx).Item("DataIncasso")
            Next
        End If
        ' Each slot of row 0 whose amount is above zero is copied, with its date, onto every row,
        ' and slots left at zero keep their defaults. For example, if row 0 holds incasso1 = 50
        ' and incasso2 = 0, all rows get incasso1 = 50 with its date and keep incasso2 = 0. With
        ' no rows the loop does not run and row 0 is never read.
        For Idx As Integer = 0 To ds.Rows.Count - 1
            If ds.Rows(0)("incasso1") > 0 Then
                ds.Rows(Idx)!incasso1 = ds.Rows(0)("incasso1")
                ds.Rows(Idx)!dataincasso1 = ds.Rows(0)("dataincasso1")
            End If
            If ds.Rows(0)("incasso2") > 0 Then
                ds.Rows(Idx)!incasso2 = ds.Rows(0)("incasso2")
                ds.Rows(Idx)!dataincasso2 = ds.Rows(0)("dataincasso2")
            End If
            If ds.Rows(0)("incasso3") > 0 Then
                ds.Rows(Idx)!incasso3 = ds.Rows(0)("incasso3")
                ds.Rows(Idx)!dataincasso3 = ds.Rows(0)("dataincasso3")
            End If
            If ds.Rows(0)("incasso4") > 0 Then
                ds.Rows(Idx)!incasso4 = ds.Rows(0)("incasso4")
                ds.Rows(Idx)!dataincasso4 = ds.Rows(0)("dataincasso4")
            End If
            If ds.Rows(0)("incasso5") > 0 Then
                ds.Rows(Idx)!incasso5 = ds.Rows(0)("incasso5")
                ds.Rows(Idx)!dataincasso5 = ds.Rows(0)("dataincasso5")
            End If
            If ds.Rows(0)("incasso6") > 0 Then
                ds.Rows(Idx)!incasso6 = ds.Rows(0)("incasso6")
                ds.Rows(Idx)!dataincasso6 = ds.Rows(0)("dataincasso6")
            End If
            If ds.Rows(0)("incasso7") > 0 Then
                ds.Rows(Idx)!incasso7 = ds.Rows(0)("incasso7")
                ds.Rows(Idx)!dataincasso7 = ds.Rows(0)("dataincasso7")
            End If
            If ds.Rows(0)("incasso8") > 0 Then
                ds.Rows(Idx)!incasso8 = ds.Rows(0)("incasso8")
                ds.Rows(Idx)!dataincasso8 = ds.Rows(0)("dataincasso8")
            End If
            If ds.Rows(0)("incasso9") > 0 Then
                ds.Rows(Idx)!incasso9 = ds.Rows(0)("incasso9")
                ds.Rows(Idx)!dataincasso9 = ds.Rows(0)("dataincasso9")
            End If
            If ds.Rows(0)("incasso10") > 0 Then
                ds.Rows(Idx)!incasso10 = ds.Rows(0)("incasso10")
                ds.Rows(Idx)!dataincasso10 = ds.Rows(0)("dataincasso10")
            End If
        Next
        ' The schema is written last so it includes the twenty slot columns and the company
        ' columns alongside the fetched ones.
        If Flag_CaricaSchema Then
            ds.WriteXmlSchema(NomeSchema)
        End If
        Return ds
    End Function

#End Region

#End Region
End Class
End Namespace
