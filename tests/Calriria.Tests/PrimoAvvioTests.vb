Imports Calriria
Imports dbutility.CalriRia.Database

''' <summary>
''' A new install on the seeded data: schools in a seeded town, the institute types, the adoption map with
''' specialisation 0, the distributors per province, and the purchase offered at the first start.
''' </summary>
<Collection("SqlServer")>
Public Class PrimoAvvioTests
    Inherits DbTestBase

    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
    End Sub

    ''' <summary>Anagrafica Scuole → Scuole, a school in Cortona inserted, found in the list and edited later.</summary>
    <Fact>
    Public Sub Scuole_InseritaNelComuneSeminatoTrovataEModificata()
        InfoAzienda.IdProvinciaLavoro = "51"
        PublicDataTable.pFiltriComuniLavoro = New DataTable()
        Utility.AutoCompletamento.TabellaComuni.Popola()
        Using f As New FrmAnagraficaScuole()
            Dim indirizzo = Controlli(f).First(Function(c) c.Name = "UIndirizzo")
            Dim inserisci = Sub(mecc As String, nome As String)
                                Chiama(f, "TAdd_Click", f, EventArgs.Empty)
                                Imposta(f, "txtCodice", "Text", mecc)
                                Imposta(f, "TxtDenominazione", "Text", nome)
                                Controlli(indirizzo).First(Function(c) c.Name = "TxtComune").Text = "Cortona"
                                Chiama(indirizzo, "TxtComune_LostFocus", indirizzo, EventArgs.Empty)
                                CType(Controlli(f).First(Function(c) c.Name = "comboCampo1"), ComboBox).SelectedValue = "MM"
                                Chiama(f, "TSave_Click", f, EventArgs.Empty)
                            End Sub
            Pilota.Esegui(Sub()
                              f.Show()
                              inserisci("ARMM16001X", "SCUOLA MEDIA BERRETTINI")
                          End Sub)
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANSCU0F WHERE CodMeccanografico = @p0 AND IdComune = 51017 AND IdProvincia = 51 AND TipoIstituto = 'MM'", "ARMM16001X"))
            Dim griglia As Object = Controlli(f).First(Function(c) c.Name = "DGVScuola")
            Dim elenco = CType(griglia.PrimaryGrid.DataSource, DataTable)
            Assert.Single(elenco.Select("CodMeccanografico = 'ARMM16001X'"))
            ' A second school, listed after the first: right after its Salva the detail shows its code and its row is selected.
            Pilota.Esegui(Sub() inserisci("ARMM31002Z", "ALFA SCU31 MEDIA"))
            Dim codice = Controlli(f).First(Function(c) c.Name = "txtCodice").Text
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANSCU0F WHERE CodMeccanografico = @p0 AND Scuola = 'ALFA SCU31 MEDIA'", codice))
            Assert.Equal(codice, griglia.PrimaryGrid.SelectedRows(0)("CodMeccanografico").Value.ToString.Trim)
        End Using
        ' Edited from the list in a new window, where no town has been looked up.
        Using f As New FrmAnagraficaScuole()
            Dim indirizzo = Controlli(f).First(Function(c) c.Name = "UIndirizzo")
            Pilota.Esegui(Sub()
                              f.Show()
                              Chiama(f, "SelezionaRiga", "ARMM16001X")
                              Chiama(f, "TModifica_Click", f, EventArgs.Empty)
                              Imposta(f, "TxtDenominazione", "Text", "SCUOLA MEDIA PIETRO BERRETTINI")
                              Chiama(f, "TSave_Click", f, EventArgs.Empty)
                          End Sub)
            Assert.Equal("CORTONA", Controlli(indirizzo).First(Function(c) c.Name = "TxtComune").Text)
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANSCU0F WHERE CodMeccanografico = @p0 AND Scuola = @p1 AND IdComune = 51017", "ARMM16001X", "SCUOLA MEDIA PIETRO BERRETTINI"))
        End Using
    End Sub

    ''' <summary>Anagrafica Scuole → Tipi Istituti lists the seeded types and finds one by its description.</summary>
    <Fact>
    Public Sub TipiIstituti_ElencatiECercatiPerDescrizione()
        Using f As New FrmAnagraficaTipoScuola()
            Dim griglia = CType(Controlli(f).First(Function(c) c.Name = "DGVTipoIstituto"), DataGridView)
            Dim scheda = Controlli(f).First(Function(c) c.Name = "UTipoIstituto")
            Pilota.Esegui(Sub()
                              f.Show()
                              Assert.True(griglia.RowCount >= 11)
                              Chiama(f, "TSearch_Click", f, EventArgs.Empty)
                              Controlli(scheda).First(Function(c) c.Name = "TxtDenominazione").Text = "LICEO S"
                              Chiama(f, "TSearch_Click", f, EventArgs.Empty)
                          End Sub)
            Assert.Equal(1, griglia.RowCount)
            Assert.Equal("PS", Controlli(scheda).First(Function(c) c.Name = "TxtCodice").Text)
        End Using
    End Sub

    ''' <summary>Adozioni → Mappa Adozioni lists a class adopted without a specialisation (SPE 0) and selects it.</summary>
    <Fact>
    Public Sub MappaAdozioni_ElencaLaClasseSenzaSpecializzazione()
        Esegui("INSERT INTO ANSCU0F (CodMeccanografico, Scuola, IdComune, IdProvincia, TipoIstituto) VALUES (@p0, @p1, 58091, 58, 'EE')", "RMEE16002Z", "SCUOLA PRIMARIA COLOSSEO")
        Dim codScu = Conta("SELECT CodScu FROM ANSCU0F WHERE CodMeccanografico = @p0", "RMEE16002Z")
        Esegui("INSERT INTO ANADO0F (ANN, CODSCU, CODLIB, CODED, CLASSE, SEZ, SPE) VALUES ('26', @p0, 16002, 16002, '4', 'Q', 0)", codScu)
        Using mappa As New FrmCercaScuole("TIPO_ADOZIONICONCLASSE", -1, "", True)
            Pilota.Esegui(Sub() mappa.ShowDialog(), Scrivi("TxtScuola", "COLOSSEO"), PrimaRiga(), Clicca("SELEZIONA"))
            Assert.Equal(codScu, mappa._idScuola)
            Assert.Equal("4", mappa._Descrizione1)
            Assert.Equal("Q", mappa._Descrizione2)
            Assert.Equal("0", mappa._Codicestr)
        End Using
    End Sub

    ''' <summary>Strumenti → Attribuzione with the distributors' registry open, the province Arezzo chosen, its publisher
    ''' takes the distributor of that province and the publishers' registry comes up.</summary>
    <Fact>
    Public Sub Attribuzione_ProvinciaSceltaDaAlEditoreIlSuoDistributore()
        Esegui("INSERT INTO ANEDI0F (CODED, EDITORE, DISTRIB, FlagModificaManuale) VALUES (16003, @p0, 0, 0)", "EDITRICE ETRUSCA")
        Esegui("INSERT INTO ANRDIS0F (id, CODED, CODICE, IDPROVINCIA) VALUES (16003, 16003, 7, 51)")
        ' The distributors' registry open (the test's MDIMain is not shown, so it is opened as a window of its own).
        Using distributori As New FrmAnagraficaDistributore(), mdi As New MDIMain()
            distributori.Show()
            Pilota.Esegui(Sub() Chiama(mdi, "BI_AttribDistributoriEditori_Click", mdi, EventArgs.Empty), Scrivi("fTextBoxSearch", "Arez"), PrimaRiga(), Clicca("SELEZIONA"))
            Assert.Equal(1, Conta("SELECT COUNT(*) FROM ANEDI0F WHERE CODED = 16003 AND DISTRIB = 7"))
            Assert.Contains("FRmAnagraficaEditori", mdi.MdiChildren.Select(Function(f) f.Name))
        End Using
    End Sub

    ''' <summary>The first start of an unregistered install offers the purchase; the licence service refuses it and
    ''' the install stays unregistered.</summary>
    <Fact>
    Public Sub PrimoAvvio_AcquistoOffertoERifiutatoDalServizioLicenze()
        Dim err As String = ""
        Dim richiestaAperta As Boolean
        InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, err)
        Dim comuni = Function() String.Join(",", New Mapping.App_FILTRICOMUNILAVORO()._GetAllRecord(err).Rows.Cast(Of DataRow)().Select(Function(r) r("IdComune") & " " & r("Comune")))
        Dim comuniPrima = comuni()
        Using splash As New FrmSplashvb()
            Pilota.Esegui(Sub() Chiama(splash, "ControllaAbilitazioneAnnoCorrente"), Clicca("SI"),
                          Function(f, p)
                              ' INVIA RICHIESTA, clicked after the pilot's step, as its messages are modal
                              richiestaAperta = f.Name = "FrmImviaRichiesta"
                              If richiestaAperta Then f.BeginInvoke(New Action(Sub() Chiama(f, "cmdConferma_Click", f, EventArgs.Empty)))
                              Return richiestaAperta
                          End Function,
                          Clicca("OK"), Clicca("ANNULLA"))
        End Using
        Assert.True(richiestaAperta)
        Dim cfg As New Mapping.APP_CONFIG(True, err)
        Assert.Equal("N", cfg.Key)
        Assert.Equal(-1, cfg.IdCliente)
        Assert.Equal("", cfg.CodiceSblocco)
        Assert.True(InfoAzienda.FlagVersioneDemo)
        ' The working towns stay as the registration card saved them.
        Assert.Equal(comuniPrima, comuni())
    End Sub

    ''' <summary>The user's click on the first row of the search grid.</summary>
    Private Shared Function PrimaRiga() As Func(Of Form, Pilota, Boolean)
        Return Function(f, p)
                   Dim griglia As Object = Controlli(f).First(Function(c) c.Name = "fGrid")
                   If griglia.Rows.Count = 0 Then Return False
                   griglia.CurRow = griglia.Rows(0)
                   griglia.Rows(0).Selected = True
                   Return True
               End Function
    End Function
End Class
