Imports dbutility.CalriRia.Database

''' <summary>Writes through the data layer's classes (parameters, bulk copy, the updatable CTE) read back from the stand-in.</summary>
<Collection("SqlServer")>
Public Class DbScritturaTests
    Inherits DbTestBase

    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
    End Sub

    <Fact>
    Public Sub Gruppi_InseritoEModificatoConParametri()
        Dim err As String = ""
        Dim g As New Mapping.ANGRU0F()
        g.COD = 41 : g.CODAGG = 0 : g.UTENTE = "admin" : g.DESCRI = "Scienze"
        Assert.True(New Query.ANGRU0F().Inserisci(g, err), err)
        g.DESCRI = "Scienze naturali" : g.DATA = New Date(2026, 12, 14, 18, 5, 0)
        Assert.True(New Query.ANGRU0F().Modifica(g, err), err)
        Dim letto As New Mapping.ANGRU0F(41)
        Assert.Equal("Scienze naturali", letto.DESCRI.Trim())
        Assert.Equal(New Date(2026, 12, 14), letto.DATA)
    End Sub

    <Fact>
    Public Sub Libri_InsertMassivoELettoPerIsbn()
        Dim err As String = ""
        Dim l As New Mapping.ANLIB0F()
        Dim dt As DataTable = Nothing
        Assert.True(l.GetSchema(dt, err), err)
        Dim r = dt.NewRow()
        r("CDPAR") = 501 : r("TITOLO") = "Il mondo dei numeri" : r("AUTORE") = "Bianchi" : r("CODISBN") = "9788800000024"
        r("CODMAT") = 7 : r("CODED") = 3 : r("EURO") = 18.9 : r("DATA") = New Date(2026, 9, 1) : r("CL1") = True : r("ESPORT") = True
        dt.Rows.Add(r)
        Assert.True(l._InsertMassivo(dt, err), err)
        Dim letto As New Mapping.ANLIB0F("9788800000024")
        Assert.Equal("Il mondo dei numeri", letto.TITOLO.Trim())
        Assert.Equal(501, letto.CDPAR)
        Assert.Equal(18.9, letto.EURO)
    End Sub

    <Fact>
    Public Sub Libri_SenzaCodiceNumeratiOltreIlMassimoConRank()
        Dim err As String = ""
        Dim cmd As New Query.EseguiComando()
        Assert.True(cmd.EseguiScript("INSERT INTO ANLIB0F (CDPAR, TITOLO, CODISBN, ESPORT) VALUES (100250, 'Importato', '9788800000031', 0)", err), err)
        Assert.True(cmd.EseguiScript("INSERT INTO ANLIB0F (CDPAR, TITOLO, CODISBN, ESPORT) VALUES (NULL, 'Senza codice A', '9788800000048', 0)", err), err)
        Assert.True(cmd.EseguiScript("INSERT INTO ANLIB0F (CDPAR, TITOLO, CODISBN, ESPORT) VALUES (0, 'Senza codice B', '9788800000055', 0)", err), err)
        Call New Mapping.ANLIB0F()._UpdateCDParWithRank(err)
        Dim codici = {New Mapping.ANLIB0F("9788800000048").CDPAR, New Mapping.ANLIB0F("9788800000055").CDPAR}.OrderBy(Function(x) x).ToArray()
        Assert.Equal({100251, 100252}, codici)
    End Sub

    <Fact>
    Public Sub Adozione_EAbbinamento_ModificatiInUnCampoDelFiltro()
        Dim err As String = ""
        Dim a As New Mapping.ANADO0F()
        a.ANN = "26" : a.NPROG = 9838 : a.CODSCU = 1 : a.CODLIB = 501 : a.CODED = 3 : a.CLASSE = "1" : a.SEZ = "A" : a.SPE = 0 : a.IdAdozioni = 9838
        Assert.True(New Query.ANADO0F().Inserisci(a, err), err)
        a.CLASSE = "2"
        Assert.True(New Query.ANADO0F().Modifica(a, err), err)
        Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANADO0F WHERE NPROG = 9838 AND CLASSE = '2'"))
        Dim r As New Mapping.ANRDIS0F()
        r.ID = 9838 : r.DATA = New Date(2026, 9, 1) : r.CODED = 3 : r.CODICE = 4 : r.TIPSCU = "MM" : r.IDPROVINCIA = 51 : r.DISPRO = "D"
        Assert.True(New Query.ANRDIS0F().Inserisci(r, err), err)
        r.CODED = 5
        Assert.True(New Query.ANRDIS0F().Modifica(r, err), err)
        Assert.Equal(5, New Mapping.ANRDIS0F(9838).CODED)
    End Sub
End Class
