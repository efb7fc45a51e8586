Imports dbutility.CalriRia.Database
Imports dbutility.CalriRia.Database.Query

''' <summary>The data-layer reads of the program's start, against the SQL Server stand-in and the schema script.</summary>
<Collection("SqlServer")>
Public Class DbAvvioTests
    Inherits DbTestBase

    ''' <summary>
    ''' xUnit injects the fixture through the "SqlServer" collection, and the base class keeps it as
    ''' Server.
    ''' </summary>
    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
    End Sub

    <Fact>
    Public Sub ConnessioneTest_ApreIlDatabase()
        Dim err As String = ""
        ' This uses the fixture's own connection string. err is the assertion message if the open
        ' fails.
        Assert.True(Connessione.Test(Server.ConnectionString(), err), err)
    End Sub

    <Fact>
    Public Sub AppConfig_AnnoScolasticoEInstallazioneNonRegistrata()
        Dim err As String = ""
        Dim cfg As New Mapping.APP_CONFIG(True, err)
        ' The school year runs from the current year to the next, so in 2026 it must read
        ' "2026/2027".
        Assert.Equal(Now.Year & "/" & (Now.Year + 1), cfg.AnnoScolastico)
        ' These are the values of an installation that was never registered: key "N", customer -1
        ' and empty codes.
        Assert.Equal("N", cfg.Key)
        Assert.Equal(-1, cfg.IdCliente)
        Assert.Equal("", cfg.CodiceSblocco)
        Assert.Equal("", cfg.CodiceMacchina)
    End Sub

    <Fact>
    Public Sub Comuni_LettoPerId()
        ' The row comes from the data loaded by the schema script, not from this test.
        Dim c As New Mapping.COMUNI(51002)
        Assert.Equal("AREZZO", c.COMUNE.Trim())
        Assert.Equal("52100", c.CAP.Trim())
    End Sub

    <Fact>
    Public Sub Materie_InseritaELettaPerCodice()
        Dim err As String = ""
        Dim m As New Mapping.ANMAT0F()
        m.COD = 7 : m.DESCRI = "Matematica" : m.SIGLA = "MAT" : m.UTENTE = "admin" : m.ANN = "26" : m.PRIORITA = "1"
        Assert.True(New Query.ANMAT0F().Inserisci(m, err), err)
        Dim letta As New Mapping.ANMAT0F(7)
        ' The description was inserted as "Matematica" and reads back upper-cased. Trim removes
        ' the padding of the fixed-width column.
        Assert.Equal("MATEMATICA", letta.DESCRI.Trim())
    End Sub

    <Fact>
    Public Sub Materie_JoinEscludeLaMateriaSenzaGruppo()
        Dim err As String = ""
        Dim m As New Mapping.ANMAT0F()
        ' Code 9801 has no group row, so the join in the next call drops this subject and returns
        ' 0 rows.
        m.COD = 8 : m.CODMATERIA = 9801 : m.DESCRI = "Senza gruppo" : m.SIGLA = "SG" : m.UTENTE = "admin" : m.ANN = "26" : m.PRIORITA = "1"
        Assert.True(New Query.ANMAT0F().Inserisci(m, err), err)
        Dim filtro As New Mapping.ANMAT0F()
        filtro.CODMATERIA = 9801
        Assert.Equal(0, filtro.GetRecordJoin_AsDataTable(filtro, err, False).Rows.Count)
    End Sub

    <Fact>
    Public Sub Ordini_FiltroSenzaCodiceDistributore()
        Dim err As String = ""
        ' The base Esegui binds its extra values to @p0, @p1 and so on in order. Here the one date
        ' fills DataIns, DataMod and DataOrd.
        Esegui("INSERT INTO TBL_ORDINI (NumeroOrdine, CodiceCliente, DenominazioneCLiente, ISBN, FkAnalib, FkMat, CODED, CodDistr, QtaOrd, QtaRic, FKPrenotazione, DataIns, DataMod, ANNO, DataOrd, FKStato, Stato, IdUser, IsStampato) " &
               "VALUES (0, 12, 'Rossi Mario', '9788800000901', 0, 0, 73, '73', 2, 0, -1, @p0, @p0, 2026, @p0, 50, 'Ordinato', 1, 0)", New Date(2026, 12, 1))
        Dim filtro As New Mapping.TBL_ORDINI()
        ' Only the ISBN is set, and the order date is cleared. No distributor code is set either,
        ' yet the single inserted order must still come back.
        filtro.Isbn = "9788800000901" : filtro.DATAORD = Nothing
        Assert.Equal(1, filtro._GetElencoOrdini_asDataTable(filtro, err, False).Rows.Count)
    End Sub

    <Fact>
    Public Sub Ordini_ContatiPerTuttiIClienti()
        Dim err As String = ""
        ' Two orders, one for customer 12 and one for customer -1, each with QtaOrd 2.
        For Each cliente In {12, -1}
            Esegui("INSERT INTO TBL_ORDINI (NumeroOrdine, CodiceCliente, DenominazioneCLiente, ISBN, FkAnalib, FkMat, CODED, CodDistr, QtaOrd, QtaRic, FKPrenotazione, DataIns, DataMod, ANNO, DataOrd, FKStato, Stato, IdUser, IsStampato) " &
                   "VALUES (0, @p0, '', '9788800000918', 0, 0, 73, '73', 2, 0, -1, @p1, @p1, 2026, @p1, 50, 'Ordinato', 1, 0)", cliente, New Date(2026, 12, 1))
        Next
        ' The result is 4, that is 2 + 2, so the call sums ordered quantities rather than counting
        ' rows. With -1 as the customer, both orders are included.
        Assert.Equal(4, New Mapping.TBL_ORDINI()._GetCountOrdini("9788800000918", -1, "NULL", err))
    End Sub

    <Fact>
    Public Sub Incassi_InseritoConOraELetto()
        Dim err As String = ""
        Dim inc As New Mapping.TBL_INCASSI()
        inc.FkCliente = 12 : inc.FkPrenotazione = 3 : inc.Incasso = 15.5 : inc.DataIncasso = New Date(2026, 12, 14, 10, 30, 5) : inc.Note = "caparra"
        ' The time down to the second must survive the round trip, as the read-back below checks.
        Assert.True(inc._insirisci(inc, ":", err), err)
        Dim filtro As New Mapping.TBL_INCASSI()
        filtro.FkCliente = 12
        Dim dt = filtro._GetRecord(filtro, err)
        Assert.NotNull(dt)
        Assert.Equal(15.5, CDbl(dt.Rows(0)("Incasso")))
        Assert.Equal(New Date(2026, 12, 14, 10, 30, 5), CDate(dt.Rows(0)("DataIncasso")))
    End Sub

    <Fact>
    Public Sub Prenotazioni_InseriteInBloccoELetteConGetParametrico()
        Dim err As String = ""
        Dim p As New Mapping.TBL_PRENOTAZIONI()
        Dim dt As DataTable = Nothing
        ' _GetSchema fills dt through its ByRef argument with the table's columns.
        Assert.True(p._GetSchema(dt, err), err)
        ' Rows.Add fills columns by position, so the 23 values must follow TBL_PRENOTAZIONI's
        ' column order. The 5 read back as Caparra1 is what the WHERE below matches.
        dt.Rows.Add(0, 12, "Rossi Mario", "9788800000017", 5, 7, "Matematica", 2, 10.5, 0, 21, New Date(2026, 12, 1), DBNull.Value, DBNull.Value, DBNull.Value, 5, New Date(2026, 12, 1), 0, DBNull.Value, 0, DBNull.Value, 0, "Inserito")
        Assert.True(p._InserisciMassivo(dt, err), err)
        ' isnull turns a NULL deposit into 0, so only rows with a positive deposit are returned.
        Dim letti = p._GetParametrico(" * ", " isnull(caparra1,0)>0 or isnull(caparra2,0)>0 or isnull(caparra3,0)>0", err)
        Assert.NotNull(letti)
        ' Single on the ISBN picks this test's row out of any others in the shared table.
        Dim riga = letti.Rows.Cast(Of DataRow)().Single(Function(r) r("Isbn").ToString() = "9788800000017")
        Assert.Equal(5.0, CDbl(riga("Caparra1")))
        Assert.Equal(New Date(2026, 12, 1), CDate(riga("DataPrenotazione")))
    End Sub

    <Fact>
    Public Sub Prenotazione_InseritaInBloccoSenzaCaparra_SiCaricaPerId()
        Dim err As String = ""
        Dim p As New Mapping.TBL_PRENOTAZIONI()
        Dim dt As DataTable = Nothing
        Assert.True(p._GetSchema(dt, err), err)
        ' Every deposit column is DBNull here, unlike the previous test.
        dt.Rows.Add(0, 12, "Rossi Mario", "9788800000024", 5, 7, "Matematica", 1, 10.5, 0, 10.5, New Date(2026, 12, 1), DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, 0, "Inserito")
        Assert.True(p._InserisciMassivo(dt, err), err)
        ' The identity id is read back with a parametric select on the ISBN, so the record can be
        ' loaded by id.
        Dim id = CInt(p._GetParametrico(" id ", " Isbn = '9788800000024'", err).Rows(0)(0))
        Dim letta As New Mapping.TBL_PRENOTAZIONI(id)
        ' A NULL Caparra1 loads as 0.
        Assert.Equal(0.0, CDbl(letta.Caparra1))
        Assert.Equal("9788800000024", letta.Isbn)
    End Sub

    <Fact>
    Public Sub ColonnaMancante_ErroreDiSqlServerNelMessaggio()
        Dim err As String = ""
        ' On a SQL error the call returns Nothing and passes SQL Server's message through err.
        Assert.Null(New Mapping.TBL_PRENOTAZIONI()._GetParametrico(" * ", " ColonnaCheNonCe = 1", err))
        Assert.Contains("Invalid column name 'ColonnaCheNonCe'", err)
    End Sub

    <Fact>
    Public Sub Abbinamenti_JoinConGliEditoriFiltratoPerEditore()
        Dim err As String = ""
        Esegui("INSERT INTO ANEDI0F (CODED, EDITORE) VALUES (9828, 'EDITORE 28')")
        ' The distribution row shares code 9828 with the publisher inserted above, which gives the
        ' join its match.
        Esegui("INSERT INTO ANRDIS0F (id, Data, CODED, CODICE, TIPSCU, IDPROVINCIA, DISPRO) VALUES (9828, @p0, 9828, 4, 'MM', 51, 'D')", New Date(2026, 9, 1))
        Dim filtro As New Mapping.ANRDIS0F()
        filtro.CODED = 9828
        Dim dt = filtro.GetRecordJoinANAEDI(filtro, err)
        Assert.True(dt IsNot Nothing, err)
        Assert.Equal("EDITORE 28", dt.Rows.Cast(Of DataRow)().Single()("EDITORE").ToString())
    End Sub

    <Fact>
    Public Sub Istituto_LettoPerCodice()
        ' The base Conta returns the scalar of any query, here the code of the 'PS' institute from
        ' the schema script's data.
        Dim cod = Conta("SELECT Cod FROM ISTITUTO WHERE Tipo = 'PS'")
        Assert.Equal("LICEO SCIENTIFICO", New Mapping.ISTITUTO(cod).Istituto)
    End Sub

    ''' <summary>A book (code cdpar, its publisher and distributor the same code) and its orders, given as pairs of quantity ordered and received.</summary>
    Private Function LibroConOrdini(cdpar As Integer, isbn As String, ParamArray qta As Integer()) As Mapping.TBL_ORDINI
        ' The distributor, publisher and book all use cdpar as their code, so the book's joins
        ' match the orders below.
        Esegui("INSERT INTO ANADIS0F (CODICE, DESCRI) VALUES (@p0, 'DISTRIBUTORE')", cdpar)
        Esegui("INSERT INTO ANEDI0F (CODED, EDITORE, DISTRIB) VALUES (@p0, 'EDITORE', @p0)", cdpar)
        Esegui("INSERT INTO ANLIB0F (CDPAR, TITOLO, AUTORE, CODED, CODISBN, EURO, NOVITA, ESPORT) VALUES (@p0, 'TITOLO', 'AUTORE', @p0, @p1, 10, '26', 0)", cdpar, isbn)
        ' Values are read two at a time as ordered and received quantities. An odd count would
        ' make qta(i + 1) go out of range.
        For i = 0 To qta.Length - 1 Step 2
            Esegui("INSERT INTO TBL_ORDINI (NumeroOrdine, CodiceCliente, DenominazioneCLiente, ISBN, FkAnalib, FkMat, CODED, CodDistr, QtaOrd, QtaRic, FKPrenotazione, DataIns, DataMod, ANNO, DataOrd, FKStato, Stato, IdUser, IsStampato) " &
                   "VALUES (0, 12, 'ROSSI MARIO', @p0, @p1, 0, @p1, @p1, @p2, @p3, -1, @p4, @p4, 2026, @p4, 50, 'Ordinato', 1, 0)", isbn, cdpar, qta(i), qta(i + 1), New Date(2026, 12, 1))
        Next
        Dim filtro As New Mapping.TBL_ORDINI()
        ' The dates and the year are cleared, so only the ISBN narrows the search.
        filtro.Isbn = isbn : filtro.DATAINS = Nothing : filtro.DATAMOD = Nothing : filtro.DATAORD = Nothing : filtro.ANNO = 0
        Return filtro
    End Function

    <Fact>
    Public Sub Ordini_CercatiPerInizioDellIsbnConIlLibro()
        Dim err As String = ""
        Dim filtro = LibroConOrdini(9839, "9788800003900", 2, 0)
        ' Only the first 11 of the 13 digits are kept. The True flag with this prefix must still
        ' find the one order.
        filtro.Isbn = "97888000039"
        Dim dt = filtro._GetRecordJoinLibri_AsDataTable(filtro, err, True)
        Assert.True(dt IsNot Nothing, err)
        Assert.Equal("TITOLO", dt.Rows.Cast(Of DataRow)().Single()("Titolo").ToString())
    End Sub

    <Fact>
    Public Sub Ordini_RaggruppatiPerLibroSommanoLeQuantita()
        Dim err As String = ""
        ' The pairs (2, 0) and (3, 1) group into one row: ordered 2 + 3 = 5, received 0 + 1 = 1,
        ' still to order 5 − 1 = 4.
        Dim filtro = LibroConOrdini(9849, "9788800004900", 2, 0, 3, 1)
        ' Both grouped queries must give the same single row with the same three sums.
        For Each dt In {filtro._GetRecordJoinLibriGroupBy_AsDataTable(filtro, Nothing, Nothing, err, False), filtro._GetRecordJoinLibriGroupByDettaglio_AsDataTable(filtro, Nothing, Nothing, err, False)}
            Assert.True(dt IsNot Nothing, err)
            Dim riga = dt.Rows.Cast(Of DataRow)().Single()
            Assert.Equal({5, 1, 4}, {CInt(riga("QtaOrd")), CInt(riga("QtaRic")), CInt(riga("QtaDaOrd"))})
        Next
    End Sub

    <Fact>
    Public Sub Ordini_RicevutoDellaPrenotazioneConLaSuaData()
        Dim err As String = ""
        ' This order is linked to booking 9820 and book 9820, with no receipt date yet.
        Esegui("INSERT INTO TBL_ORDINI (NumeroOrdine, CodiceCliente, DenominazioneCLiente, ISBN, FkAnalib, FkMat, CODED, CodDistr, QtaOrd, QtaRic, FKPrenotazione, DataIns, DataMod, ANNO, DataOrd, FKStato, Stato, IdUser, IsStampato) " &
               "VALUES (0, 12, 'ROSSI MARIO', '9788800009820', 9820, 0, 73, '73', 1, 0, 9820, @p0, @p0, 2026, @p0, 50, 'Ordinato', 1, 0)", New Date(2026, 11, 2))
        Dim o As New Mapping.TBL_ORDINI()
        ' The booking, book and customer pick the order to change; the quantity, status and
        ' receipt date are the new values. FkPrenotazine is the property's own spelling.
        o.FkPrenotazine = 9820 : o.FkAnalib = 9820 : o.CodiceCliente = 12 : o.QtaRic = 1 : o.FK_STATO = 600 : o.STATO = "Ricevuto" : o.DATARIC = New Date(2026, 12, 3)
        o._ModificaByPrenotazione(o, err)
        ' The call's result is not checked. The test reads DataRic back from the table instead.
        Assert.Equal(New Date(2026, 12, 3), CDate(New Mapping.TBL_ORDINI()._GetParametrico(" DataRic ", " FKPrenotazione = 9820", err).Rows(0)(0)))
    End Sub
End Class
