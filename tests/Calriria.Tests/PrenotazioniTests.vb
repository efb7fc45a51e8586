Imports Calriria

''' <summary>Bookings: a new customer's first booking (Archivio Clienti, Prenotazioni), saved with a deposit.</summary>
<Collection("SqlServer")>
Public Class PrenotazioniTests
    Inherits DbTestBase

    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
    End Sub

    <Fact>
    Public Sub NuovaPrenotazione_LibroPoiAdozioniDelloStessoLibro_NeContaDueCopieESalvaConCaparra()
        ' The books ALGEBRA UNO and GEOMETRIA DUE are GrigliaTests' data; a school of this test adopts the two books.
        ' The customer is new: this is the first booking, saved with a deposit.
        Dim dati As New GrigliaTests(Server)
        Esegui("IF NOT EXISTS (SELECT 1 FROM ANACLI0F WHERE CODCLI = 7701) INSERT INTO ANACLI0F (CODCLI, CODENT, NOME, TEL, TEL2, Fax, INDI, COMUNE, PRO, CAP, CODFIS, PIVA, SCONTO, TIPOPAG, TIPOCLI, NOTE, TIPO, SPESEFATT, SPESERESO, INTERNET, EMAIL) " &
               "VALUES (7701, 0, 'BRUNI SETTANTASETTE', '011', '', '', 'Via Po 77', 'TORINO', 'TO', '10100', '', '', 0, '', '', '', '0', 0, 0, '', '')")
        Esegui("DELETE FROM TBL_PRENOTAZIONI WHERE CODCLI = 7701")
        If Conta("SELECT COUNT(*) FROM ANSCU0F WHERE CodMeccanografico = 'PREN1515'") = 0 Then
            Esegui("INSERT INTO ANASPE0F (Cod, SPE, sperimentazione, specializzazione, Descri) VALUES (1515, '1', '', 'ORDINARIO', 'ORDINARIO')")
            Esegui("INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (1515, 1, 'PRENOTANO', '', '10100')")
            Esegui("INSERT INTO ANSCU0F (Utente, CodMeccanografico, Scuola, INDI, CAP, IdComune, IdProvincia, Tel, Tel2, Fax, Email, Internet, TipoIstituto, AdozioniPersonali, Dis, Zona, ZonaAdo, AdoPer) " &
                   "VALUES ('', 'PREN1515', 'LICEO PRENO', 'Via Po 5', '10100', 1515, 1, '', '', '', '', '', '', 0, '', '', '', '')")
            For Each l In {818101, 818102}
                Esegui("INSERT INTO ANADO0F (ANN, NPROG, CODSCU, CODLIB, CODED, CLASSE, SEZ, SPE, Possesso, Consigliato, IdAdozioni) " &
                       "SELECT '26', 1, CodScu, @p0, 8181, '1', 'A', 1515, 'N', '', @p0 FROM ANSCU0F WHERE CodMeccanografico = 'PREN1515'", l)
            Next
        End If
        ' The customer's bookings, as Archivio Clienti's Prenotazioni opens them.
        Using frm As New FrmAddPrenotazione2(7701)
            frm.Show()
            Application.DoEvents()
            ' Ins. x Libro: ALGEBRA UNO found by its ISBN, ticked, Conferma e Salva.
            Pilota.Esegui(Sub() Chiama(frm, "TInserisci_Click", Nothing, EventArgs.Empty), ScegliLibro(frm, "9788800818101"))
            ' Ins. da Adozioni: the school's two books come ticked, Conferma e Salva.
            Pilota.Esegui(Sub() Chiama(frm, "TInserisciDaPreno_Click", Nothing, EventArgs.Empty),
                          Function(f, p)
                              ' The search's Load lets the pilot in (DoEvents) before it fills the school list; the step waits for the list.
                              If f Is frm OrElse DirectCast(Controlli(f).First(Function(c) c.Name = "ComboScuole"), ComboBox).Items.Count = 0 Then Return False
                              Imposta(f, "ComboScuole", "SelectedValue", Conta("SELECT CodScu FROM ANSCU0F WHERE CodMeccanografico = 'PREN1515'"))
                              Chiama(f, "CmdCerca_Click", Nothing, EventArgs.Empty)
                              Chiama(f, "Tsalva_Click", Nothing, EventArgs.Empty)
                              Return True
                          End Function)
            Dim righe = GrigliaTests.Griglia(frm, "IGridPrenotazione").Rows.Cast(Of DataGridViewRow)().Select(Function(r) $"{r.Cells("Isbn").Value}:{r.Cells("Quantita").Value}")
            Assert.Equal({"9788800818101:2", "9788800818102:1"}, righe.Take(2))
            ' A deposit of 10, Salva: both bookings are Prenotato Con Caparra, as Wizard Ordini's Solo Con Caparra takes them.
            Imposta(frm, "dCaparra", "Value", 10.0)
            Pilota.Esegui(Sub() Chiama(frm, "Tsalva_Click", Nothing, EventArgs.Empty))
        End Using
        Assert.Equal(2, Conta("SELECT COUNT(*) FROM TBL_PRENOTAZIONI WHERE CODCLI = 7701 AND FKSTATO = 10 AND STATO = 'Prenotato Con Caparra'"))
    End Sub

    ''' <summary>The same book picked twice through Ins. x Libro before saving: the grid and the saved booking both hold two copies; reopened and picked once more, three.</summary>
    <Fact>
    Public Sub NuovaPrenotazione_StessoLibroDueVolte_SalvaDueCopie()
        Dim dati As New GrigliaTests(Server)
        Esegui("IF NOT EXISTS (SELECT 1 FROM ANACLI0F WHERE CODCLI = 7703) INSERT INTO ANACLI0F (CODCLI, CODENT, NOME, TEL, TEL2, Fax, INDI, COMUNE, PRO, CAP, CODFIS, PIVA, SCONTO, TIPOPAG, TIPOCLI, NOTE, TIPO, SPESEFATT, SPESERESO, INTERNET, EMAIL) " &
               "VALUES (7703, 0, 'NERI SETTANTASETTE', '011', '', '', 'Via Po 77', 'TORINO', 'TO', '10100', '', '', 0, '', '', '', '0', 0, 0, '', '')")
        Esegui("DELETE FROM TBL_PRENOTAZIONI WHERE CODCLI = 7703")
        Using frm As New FrmAddPrenotazione2(7703)
            frm.Show()
            Application.DoEvents()
            For n = 1 To 2
                Pilota.Esegui(Sub() Chiama(frm, "TInserisci_Click", Nothing, EventArgs.Empty), ScegliLibro(frm, "9788800818101"))
            Next
            Dim righe = GrigliaTests.Griglia(frm, "IGridPrenotazione").Rows.Cast(Of DataGridViewRow)().Select(Function(r) $"{r.Cells("Isbn").Value}:{r.Cells("Quantita").Value}")
            Assert.Equal("9788800818101:2", righe.First())
            Pilota.Esegui(Sub() Chiama(frm, "Tsalva_Click", Nothing, EventArgs.Empty))
        End Using
        Assert.Equal(1, Conta("SELECT COUNT(*) FROM TBL_PRENOTAZIONI WHERE CODCLI = 7703"))
        Assert.Equal(2, Conta("SELECT Quantita FROM TBL_PRENOTAZIONI WHERE CODCLI = 7703 AND Isbn = '9788800818101'"))
        ' The saved booking reopened: the same book picked once more raises its row to three copies.
        Using frm As New FrmAddPrenotazione2(7703)
            frm.Show()
            Application.DoEvents()
            Pilota.Esegui(Sub() Chiama(frm, "TInserisci_Click", Nothing, EventArgs.Empty), ScegliLibro(frm, "9788800818101"))
            Pilota.Esegui(Sub() Chiama(frm, "Tsalva_Click", Nothing, EventArgs.Empty))
        End Using
        Assert.Equal(1, Conta("SELECT COUNT(*) FROM TBL_PRENOTAZIONI WHERE CODCLI = 7703"))
        Assert.Equal(3, Conta("SELECT Quantita FROM TBL_PRENOTAZIONI WHERE CODCLI = 7703 AND Isbn = '9788800818101'"))
    End Sub
End Class
