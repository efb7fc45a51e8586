Imports System.Reflection
Imports Calriria

''' <summary>
''' The registries: books, publishers, distributors, subjects and
''' subject groups, each walked through its form's own handlers.
''' </summary>
<Collection("SqlServer")>
Public Class AnagraficheTests
    Inherits DbTestBase

    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
    End Sub

    <Fact>
    Public Sub Editori_InserisciConDistributore_RilettoModificatoEConNota()
        InserisciDistributore(9501, "CARTOVENETA J5")
        Using frm As New FRmAnagraficaEditori()
            frm.Show()
            Chiama(frm, "TAdd_Click", Nothing, EventArgs.Empty)
            Imposta(frm, "TxtDenominazione", "Text", "ZETA LIBRI J5")
            Imposta(frm, "ComboDistriburori", "SelectedValue", 9501)
            Chiama(frm, "TSave_Click", Nothing, EventArgs.Empty)
            Dim iCoded = Conta("SELECT CODED FROM ANEDI0F WHERE EDITORE = 'ZETA LIBRI J5'")
            ' ALFA sorts between ABACO and ZETA: right after its Salva the form holds its code and its row is selected
            Esegui("INSERT INTO ANEDI0F (CODED, EDITORE, DISTRIB, RAGGEDI, GESTITO, FlagModificaManuale) VALUES (3121, 'ABACO EDI31 J5', 0, 0, 0, 0)")
            Chiama(frm, "TAdd_Click", Nothing, EventArgs.Empty)
            Imposta(frm, "TxtDenominazione", "Text", "ALFA EDI31 J5")
            Chiama(frm, "TSave_Click", Nothing, EventArgs.Empty)
            Dim iAlfa = Conta("SELECT CODED FROM ANEDI0F WHERE EDITORE = 'ALFA EDI31 J5'")
            Assert.Equal(iAlfa, CInt(GetType(FRmAnagraficaEditori).GetField("_CodiceEditoreSelezionato", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(frm)))
            Assert.Equal(iAlfa, CInt(Griglia(frm, "DGVEditori").SelectedRows(0).Cells("CODED").Value))
            Esegui("DELETE FROM ANEDI0F WHERE CODED IN (3121, @p0)", iAlfa)
            ' the publisher read again shows its distributor; Modifica, Salva keeps it
            Chiama(frm, "SelezionaRiga", iCoded, False)
            Assert.Equal(9501, Campo(Campo(frm, "ComboDistriburori"), "SelectedValue"))
            Chiama(frm, "TModifica_Click", Nothing, EventArgs.Empty)
            Chiama(frm, "TSave_Click", Nothing, EventArgs.Empty)
            Assert.Equal(9501, Conta("SELECT DISTRIB FROM ANEDI0F WHERE CODED = @p0", iCoded))
            DoppioClicSullaRiga(frm, "DGVEditori", "CODED", iCoded, "SCONTO 15")
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANEDI0F WHERE CODED = @p0 AND MEMO = 'SCONTO 15'", iCoded))
            ' Cancella on the selected publisher, its question answered: gone from the table and the grid
            Pilota.Esegui(Sub() Chiama(frm, "TDel_Click", Nothing, EventArgs.Empty), Messaggio(1))
            Assert.Equal(0, Conta("SELECT COUNT(*) FROM ANEDI0F WHERE CODED = @p0", iCoded))
            Assert.DoesNotContain(Griglia(frm, "DGVEditori").Rows.Cast(Of DataGridViewRow)(), Function(r) CInt(r.Cells("CODED").Value) = iCoded)
        End Using
    End Sub

    <Fact>
    Public Sub GruppiEditori_NuovoGruppoConUnEditore()
        Esegui("INSERT INTO ANEDI0F (CODED, EDITORE, DISTRIB, RAGGEDI, GESTITO, FlagModificaManuale) VALUES (9551, 'OMEGA EDIZIONI J5', 0, 0, 0, 0)")
        Using frm As New FrmAnagraficaGruppoEditori()
            frm.Show()
            Application.DoEvents()
            Chiama(frm, "TAdd_Click", Nothing, EventArgs.Empty)
            Imposta(frm, "TxtDenominazione", "Text", "GRUPPO OMEGA J5")
            Esegui("INSERT INTO APP_TRACCIATORECORDS (CodRed, FilePath, IsProprietario, NomeFile) VALUES (9552, 'ARNOLDO.XLS', 0, 'ARNOLDO.CSV')")
            Chiama(frm, "TSave_Click", Nothing, EventArgs.Empty)
            Campo(frm, "IGridGruppoEditori").CurRow = Riga(Campo(frm, "IGridGruppoEditori"), "RAGGEDIT", "GRUPPO OMEGA J5")
            Pilota.Esegui(Sub() Chiama(frm, "T_AddEditore_Click", Nothing, EventArgs.Empty),
                          Function(f, p)
                              Campo(f, "fGrid").CurRow = Riga(Campo(f, "fGrid"), "CodEd", 9551)
                              Return True
                          End Function, Clicca("SELEZIONA"))
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANEDI0F e JOIN ANREDI0F g ON e.RAGGEDI = g.CODRED WHERE e.CODED = 9551 AND g.RAGGEDIT = 'GRUPPO OMEGA J5'"))
            ' a group stored with the Arnoldo format, then the new group: its Arnoldo box is not left ticked
            Chiama(frm, "SelezionaRiga", 9552)
            Dim bArnoldo As Boolean = Campo(frm, "ck_Arnoldo").Checked
            Chiama(frm, "SelezionaRiga", Conta("SELECT CODRED FROM ANREDI0F WHERE RAGGEDIT = 'GRUPPO OMEGA J5'"))
            Assert.Equal("True False", bArnoldo & " " & Campo(frm, "ck_Arnoldo").Checked)
            Esegui("DELETE FROM APP_TRACCIATORECORDS WHERE CodRed = 9552")
            ' Cancella on the selected group, its question answered: gone from the table and the grid
            Pilota.Esegui(Sub() Chiama(frm, "TDel_Click", Nothing, EventArgs.Empty), Messaggio(1))
            Assert.Equal(0, Conta("SELECT COUNT(*) FROM ANREDI0F WHERE RAGGEDIT = 'GRUPPO OMEGA J5'"))
            Assert.Throws(Of InvalidOperationException)(Function() Riga(Campo(frm, "IGridGruppoEditori"), "RAGGEDIT", "GRUPPO OMEGA J5"))
        End Using
    End Sub

    <Fact>
    Public Sub Distributori_NotaDaDoppioClic()
        InserisciDistributore(9601, "GROSSISTA ALPINO J6")
        Using frm As New FrmAnagraficaDistributore()
            frm.Show()
            Application.DoEvents()
            ' On show the selected distributor's card is filled.
            Assert.NotEqual("", Campo(frm, "TxtDenominazione").Text)
            DoppioClicSullaRiga(frm, "DGVGrossisti", "CODICE", 9601, "CONSEGNA MARTEDI")
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANADIS0F WHERE CODICE = 9601 AND MEMO = 'CONSEGNA MARTEDI'"))
            ' Inserisci, Salva of ZETA, then of ALFA: right after its save ALFA is shown and its row selected.
            For Each sNome In {"ZETA DIS31 NORD", "ALFA DIS31 SUD"}
                Chiama(frm, "TAdd_Click", Nothing, EventArgs.Empty)
                Imposta(frm, "TxtDenominazione", "Text", sNome)
                Chiama(frm, "TSave_Click", Nothing, EventArgs.Empty)
            Next
            Dim iAlfa = Conta("SELECT CODICE FROM ANADIS0F WHERE DESCRI = 'ALFA DIS31 SUD'")
            Assert.Equal(iAlfa & " ALFA DIS31 SUD", frm._CodiceInserito & " " & Campo(frm, "TxtDenominazione").Text)
            Assert.Equal(iAlfa, CInt(Griglia(frm, "DGVGrossisti").SelectedRows(0).Cells("CODICE").Value))
        End Using
    End Sub

    <Fact>
    Public Sub GruppiMaterie_SalvaUnGruppo()
        Using frm As New FrmAnagraficaGruppiMaterie()
            frm.Show()
            Chiama(frm, "TAdd_Click", Nothing, EventArgs.Empty)
            Imposta(Campo(frm, "UGruppoMaterie"), "TxtDenominazione", "Text", "GEOGRAFIA ASTRALE J7")
            Chiama(frm, "TSave_Click", Nothing, EventArgs.Empty)
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANGRU0F WHERE DESCRI = 'GEOGRAFIA ASTRALE J7' AND DATA IS NOT NULL"))
            ' A second one, sorting before the first: right after Salva the detail and the selected row are the new one.
            Chiama(frm, "TAdd_Click", Nothing, EventArgs.Empty)
            Imposta(Campo(frm, "UGruppoMaterie"), "TxtDenominazione", "Text", "ALFA GRM31 J7")
            Chiama(frm, "TSave_Click", Nothing, EventArgs.Empty)
            Dim iCod = Conta("SELECT COD FROM ANGRU0F WHERE DESCRI = 'ALFA GRM31 J7'")
            Assert.Equal(CStr(iCod), Campo(Campo(frm, "UGruppoMaterie"), "TxtCodice").Text)
            Assert.Equal(iCod, CInt(Campo(frm, "DGVGruppoMaterie").SelectedRows(0).Cells("COD").Value))
            ' Picked in the grid, Cancella: gone from the grid and the table.
            Assert.Empty(CancellaRiga(frm, "DGVGruppoMaterie", "DESCRI", "GEOGRAFIA ASTRALE J7"))
            Esegui("DELETE FROM ANGRU0F WHERE COD = @p0", iCod)
        End Using
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM ANGRU0F WHERE DESCRI = 'GEOGRAFIA ASTRALE J7'"))
    End Sub

    ' The subject's Raggruppamento lists the groups; Chiudi hides the form and the ribbon's check shows it again.
    <Fact>
    Public Sub Materie_RaggruppamentoElencaIGruppi_ChiudiERiapri()
        Esegui("INSERT INTO ANGRU0F (UTENTE, COD, CODAGG, DESCRI) VALUES ('T', 9701, 0, 'SCIENZE CELESTI J7')")
        Using frm As New FrmAnagraficaMaterie()
            frm.Show()
            Chiama(frm, "TAdd_Click", Nothing, EventArgs.Empty)
            Imposta(Campo(frm, "UMaterie"), "TxtDenominazione", "Text", "ASTRONOMIA J7")
            Dim oGruppi = CType(Campo(Campo(frm, "UAltridatiMaterie"), "BGruppoMat"), DevComponents.DotNetBar.ButtonX)
            CType(oGruppi.SubItems("BGruppoMat_9701"), DevComponents.DotNetBar.ButtonItem).PerformClick()
            Chiama(frm, "TSave_Click", Nothing, EventArgs.Empty)
            Assert.Equal(9701, Conta("SELECT CODMATERIA FROM ANMAT0F WHERE DESCRI = 'ASTRONOMIA J7'"))
            ' Picked in the grid, Cancella: gone from the grid and the table.
            Assert.Empty(CancellaRiga(frm, "DGVMaterie", "DESCRI", "ASTRONOMIA J7"))
            Assert.Equal(0, Conta("SELECT COUNT(*) FROM ANMAT0F WHERE DESCRI = 'ASTRONOMIA J7'"))
            Chiama(frm, "TEsci_Click", Nothing, EventArgs.Empty)
            Assert.True(GestoreForm.Controlli.Finestra.VerificaFormAperto(frm.Name, False, False))
            Assert.True(frm.Visible)
        End Using
        GetType(MDIMain).Assembly.GetType("Calriria.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing).MDIMain = Nothing
    End Sub

    ' A book added in Anagrafica Libri (Inserisci, SALVA) is known in the same session to the invoice made from its booking.
    <Fact>
    Public Sub Libri_NuovoLibro_FatturatoDallaSuaPrenotazione()
        Const sIsbn As String = "9788877000124"
        Esegui("IF NOT EXISTS (SELECT 1 FROM ANEDI0F WHERE CODED = 7702) INSERT INTO ANEDI0F (CODED, EDITORE, DISTRIB, RAGGEDI, GESTITO, FlagModificaManuale) VALUES (7702, 'EDITRICE SETTANTASETTE J4', 0, 0, 0, 0)")
        Esegui("IF NOT EXISTS (SELECT 1 FROM ANACLI0F WHERE CODCLI = 7702) INSERT INTO ANACLI0F (CODCLI, CODENT, NOME, TEL, TEL2, Fax, INDI, COMUNE, PRO, CAP, CODFIS, PIVA, SCONTO, TIPOPAG, TIPOCLI, NOTE, TIPO, SPESEFATT, SPESERESO, INTERNET, EMAIL) " &
               "VALUES (7702, 0, 'VIOLA SETTANTASETTE', '', '', '', 'Via Po 77', 'TORINO', 'TO', '10100', 'VLISTT80A01L219X', '', 0, '', '', '', '0', 0, 0, '', '')")
        Esegui("DELETE FROM ANLIB0F WHERE CODISBN = @p0", sIsbn)
        ' The books' list as the splash loads it.
        Dim oLibri As New dbutility.CalriRia.Database.Mapping.ANLIB0F()
        PublicDataTable.pLibri = oLibri.GetRecordJoinRicerca_AsDataTable(oLibri, "", False)
        PublicDataTable.pDWlibri = PublicDataTable.pLibri.DefaultView
        ' Not shown: the grid's layout on Shown loads a picture from Application.StartupPath, here the test runner's folder.
        Using frm As New FrmAnagraficaLibrixTitolo()
            Pilota.Esegui(Sub() Chiama(frm, "TAdd_Click", Nothing, EventArgs.Empty),
                          Function(f, p)
                              If TypeOf f IsNot FrmAddLibro Then Return False
                              Imposta(f, "TxtAutore", "Text", "NERI")
                              Imposta(f, "TxtTitolo", "Text", "FISICA SETTANTASETTE")
                              Imposta(f, "txtIsbn", "Text", sIsbn)
                              Imposta(f, "cmbEditore", "SelectedValue", 7702)
                              Imposta(f, "DPrezzo", "Value", 21.5)
                              Return True
                          End Function, Clicca("SALVA"))
        End Using
        Esegui("INSERT INTO TBL_PRENOTAZIONI (CODCLI, DENOMINAZIONE, Isbn, FkANALIB, FkMat, Materia, Quantita, PzzoUnitario, Sconto, Totale, DataPrenotazione, DataOrdine, FKSTATO, STATO, Caparra1, Caparra2, Caparra3) " &
               "SELECT 7702, 'VIOLA SETTANTASETTE', CODISBN, CDPAR, 0, '', 1, 21.5, 0, 21.5, @p1, @p1, 200, 'Ricevuto', 0, 0, 0 FROM ANLIB0F WHERE CODISBN = @p0", sIsbn, Date.Today)
        ' Fatturazione on the received booking: the invoice's line is the new book.
        Using fattura As New FrmAddFatturazione(7702, {Conta("SELECT MAX(ID) FROM TBL_PRENOTAZIONI WHERE CODCLI = 7702")})
            fattura.Show()
            Dim dt = CType(fattura.GetType().GetField("DtFattura", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(fattura), DataTable)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal(sIsbn & "-FISICA SETTANTASETTE", dt.Rows(0)("Articolo"))
            Assert.Equal(21.5, CDbl(dt.Rows(0)("Importo")))
        End Using
    End Sub

    ''' <summary>Selects the grid's row of the code and double-clicks it; the note form opened gets the text and Salva.</summary>
    Private Sub DoppioClicSullaRiga(frm As Form, sGriglia As String, sColonna As String, iCodice As Integer, sNota As String)
        Dim oGriglia = Griglia(frm, sGriglia)
        oGriglia.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(sColonna).Value) = iCodice).Selected = True
        Pilota.Esegui(Sub() Chiama(oGriglia, "OnDoubleClick", EventArgs.Empty), Scrivi("TxtMemo", sNota), Clicca("Salva"))
    End Sub

    ' A distributor as the form's own insert writes it (the note form reads every opening day and ADOZ).
    Private Sub InserisciDistributore(iCodice As Integer, sNome As String)
        Esegui("INSERT INTO ANADIS0F (CODICE, DESCRI, MEMO, ADOZ, GGAPER1, GGAPER2, GGAPER3, GGAPER4, GGAPER5, GGAPER6, GGAPER7) VALUES (@p0, @p1, '', 0, 0, 0, 0, 0, 0, 0, 0)", iCodice, sNome)
    End Sub

    Private Shared Function Riga(oGriglia As TenTec.Windows.iGridLib.iGrid, sColonna As String, oValore As Object) As TenTec.Windows.iGridLib.iGRow
        Return oGriglia.Rows.Cast(Of TenTec.Windows.iGridLib.iGRow)().First(Function(r) Object.Equals(r.Cells(sColonna).Value.ToString(), oValore.ToString()))
    End Function

    ''' <summary>The DataGridView under the form's grid of that name (the SuperGrid stand-in wraps one).</summary>
    Private Shared Function Griglia(frm As Form, sNome As String) As DataGridView
        Return Controlli(CType(Campo(frm, sNome), Control)).OfType(Of DataGridView)().First()
    End Function

    Private Shared Function Campo(o As Object, sNome As String) As Object
        Return o.GetType().GetProperty(sNome, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(o)
    End Function
End Class
