' Drives the program's grid forms from code, as a user would, and checks what the forms show and
' what they write to the SQL Server test database. The constructor seeds one publisher, two books,
' a customer, a booking and a payment, and each test then opens a form and reaches its private
' controls and handlers by reflection through Controllo, Griglia, Imposta and Chiama. Clicks and
' keys go through the inner DataGridView's message path (Clicca, Digita), so the grid's own
' editing and cell-click logic runs. Failure paths swap the connection to an unreachable server
' with UsaDatabase and must switch it back before asserting on the data.
Imports Calriria
Imports dbutility.CalriRia.Database

''' <summary>Jobs on the program's grids: the restock order (Ordini, Riassortimento), the bookings list and a booking.</summary>
<Collection("SqlServer")>
Public Class GrigliaTests
    Inherits DbTestBase

    ' A database address where nothing answers.
    Private Const ServerAssente As String = "Data Source=127.0.0.1,1;Initial Catalog=DbBookRev;User Id=sa;Password=sa;Connect Timeout=1;"

    Public Sub New(server As SqlServerFixture)
        MyBase.New(server)
        ' All the seed rows hang on publisher 8181 existing: if it is already there, none of the
        ' rows below are inserted again, so a rerun against the same database adds no duplicates.
        If Conta("SELECT COUNT(*) FROM ANEDI0F WHERE CODED = 8181") = 0 Then
            Esegui("INSERT INTO ANEDI0F (CODED, EDITORE, DISTRIB) VALUES (8181, 'EDITRICE GRIGLIA', 0)")
            ' Each array fills the parameters by position: @p0 is CDPAR, @p1 the ISBN, @p2 the
            ' title, @p3 the price, so 818101 gets ISBN 9788800818101 and price 12.5.
            For Each l In {New Object() {818101, "9788800818101", "ALGEBRA UNO", 12.5}, New Object() {818102, "9788800818102", "GEOMETRIA DUE", 20.0}}
                Esegui("INSERT INTO ANLIB0F (CDPAR, AUTORE, TITOLO, CODMAT, CODED, CODISBN, EURO, ESPORT) VALUES (@p0, 'ROSSI', @p2, 0, 8181, @p1, @p3, 0)", l)
            Next
            Esegui("INSERT INTO ANACLI0F (CODCLI, CODENT, NOME, TEL, TEL2, Fax, INDI, COMUNE, PRO, CAP, CODFIS, PIVA, SCONTO, TIPOPAG, TIPOCLI, NOTE, TIPO, SPESEFATT, SPESERESO, INTERNET, EMAIL) " &
                   "VALUES (8181, 0, 'GRIGI ADA', '011', '', '', 'Via Po 3', 'TORINO', 'TO', '10100', '', '', 0, '', '', '', '0', 0, 0, '', '')")
            ' One booking of ALGEBRA UNO (1 copy at 12.5) for customer 8181; the booking form test
            ' later types 3 into its quantity and expects 37.5.
            Esegui("INSERT INTO TBL_PRENOTAZIONI (CODCLI, DENOMINAZIONE, Isbn, FkANALIB, FkMat, Materia, Quantita, PzzoUnitario, Sconto, Totale, DataPrenotazione, FKSTATO, STATO, Caparra1, Caparra2, Caparra3) " &
                   "VALUES (8181, 'GRIGI ADA', '9788800818101', 818101, 0, '', 1, 12.5, 0, 12.5, @p0, 200, 'Ricevuto', 0, 0, 0)", Date.Today)
            ' A payment of 20.0 for customer 8181, which the booking form must draw in its Incasso
            ' column.
            Esegui("INSERT INTO TBL_INCASSI (FkCliente, FkPrenotazione, Incasso, DataIncasso, Note) VALUES (8181, 0, 20.0, @p0, '')", Date.Today)
        End If
    End Sub

    <Fact>
    Public Sub Riassortimento_QuantitaDigitateConInvioETab_SalvaIlRiassortimentoDeiDueLibri()
        ' A fresh APP_CONFIG is set on the shared InfoAzienda before the form opens, since the
        ' form reads the program configuration from there.
        InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, "")
        Using frm As New FrmNuovoOrdineRiassortimento
            CercaCatalogoEditore(frm)
            ' Row 0 is the publisher's group row, the two books follow.
            Digita(Griglia(frm, "iGridRisultato"), 1, "Qta", "2", Keys.Enter)
            Digita(Griglia(frm, "iGridRisultato"), 2, "Qta", "3", Keys.Tab)
            ' The save shows a FrmMessageBox; ChiudiAvviso closes it so the save can finish
            ' without a person there.
            Pilota.Esegui(Sub() Chiama(frm, "cmdSalva_Click", Nothing, EventArgs.Empty), ChiudiAvviso())
        End Using
        ' Conta is used here to read one value: the quantity saved on the restock row for each
        ' book's ISBN.
        Assert.Equal(2, Conta("SELECT Quantita FROM TBL_PRENOTAZIONI WHERE CODCLI = 9999 AND Isbn = '9788800818101'"))
        Assert.Equal(3, Conta("SELECT Quantita FROM TBL_PRENOTAZIONI WHERE CODCLI = 9999 AND Isbn = '9788800818102'"))
    End Sub

    <Fact>
    Public Sub Riassortimento_SalvataggioFallito_AvvisaERiattivaIComandi()
        InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, "")
        Using frm As New FrmNuovoOrdineRiassortimento
            CercaCatalogoEditore(frm)
            Digita(Griglia(frm, "iGridRisultato"), 1, "Qta", "2", Keys.Enter)
            ' The server is out of reach when Salva is clicked.
            UsaDatabase(ServerAssente)
            Dim avvisi = 0
            ' AndAlso short-circuits, so the counter goes up only when ChiudiAvviso really closed
            ' a message box; Increment returns the new count, always above zero, so the handler
            ' still reports True.
            Pilota.Esegui(Sub() Chiama(frm, "cmdSalva_Click", Nothing, EventArgs.Empty), Function(f, p) ChiudiAvviso()(f, p) AndAlso Threading.Interlocked.Increment(avvisi) > 0)
            ' Put back at once so the assertions and any later test talk to the live server again.
            UsaDatabase(Server.ConnectionString())
            ' Exactly one warning: the failed save must neither stay silent nor show the message
            ' twice.
            Assert.Equal(1, avvisi)
            ' After the failure the search, exit and save buttons must be usable again and the
            ' wait cursor gone.
            For Each comando In {"CmdCerca", "CmdEsci", "cmdSalva"}
                Assert.True(CType(Controllo(frm, comando), Control).Enabled, comando)
            Next
            Assert.Equal(Cursors.Arrow, frm.Cursor)
            Assert.True(frm.Visible)
        End Using
    End Sub

    ''' <summary>Riassortimento: a quantity typed, another publisher chosen, then Compatta: the new list shows, without the book.</summary>
    <Fact>
    Public Sub Riassortimento_QuantitaDigitataPoiAltroEditoreECompatta_MostraLaNuovaLista()
        ' IF NOT EXISTS keeps this insert harmless on reruns; publisher 8182 has no books, so its
        ' list must come back empty.
        Esegui("IF NOT EXISTS (SELECT 1 FROM ANEDI0F WHERE CODED = 8182) INSERT INTO ANEDI0F (CODED, EDITORE, DISTRIB) VALUES (8182, 'EDITRICE SENZA LIBRI', 0)")
        Using frm As New FrmNuovoOrdineRiassortimento
            CercaCatalogoEditore(frm)
            Digita(Griglia(frm, "iGridRisultato"), 1, "Qta", "2", Keys.Enter)
            ' A quantity is already pending when the publisher changes, which is the case under
            ' test.
            Imposta(frm, "ComboEditore", "SelectedValue", 8182)
            ' The Compatta button's handler, called by its name as it stands; afterwards the grid
            ' must have no rows at all, not even a group row.
            Chiama(frm, "cmdEspandiChiudu_Click", Nothing, EventArgs.Empty)
            Assert.Equal(0, Griglia(frm, "iGridRisultato").Rows.Count)
        End Using
    End Sub

    ''' <summary>Riassortimento per distributore with "Solo Libri Adottati" unticked: the catalogue's books are listed.</summary>
    <Fact>
    Public Sub Riassortimento_PerDistributoreSenzaSoloAdottati_ElencaIlCatalogo()
        Using frm As New FrmNuovoOrdineRiassortimento
            frm.Show()
            ' Tab index 2 is the distributor filter (CercaCatalogoEditore uses 1 for the publisher
            ' filter).
            Imposta(frm, "TabFiltri", "SelectedTabIndex", 2)
            Imposta(frm, "CkDistributore_LibriAdottati", "Checked", False)
            Chiama(frm, "CmdCerca_Click", Nothing, EventArgs.Empty)
            ' Calling Equals on the literal keeps the check from throwing on a cell whose value is
            ' Nothing; such rows simply do not match.
            Assert.Contains(Griglia(frm, "iGridRisultato").Rows.Cast(Of DataGridViewRow)(), Function(r) "9788800818101".Equals(r.Cells("CODISBN").Value))
        End Using
    End Sub

    <Fact>
    Public Sub ElencoPrenotazioni_FatturazioneSullaTestataDiGruppo_AvvisaEResta()
        Using frm As New FrmPrenotazioni
            frm.Show()
            ' Moving to the first row lands on the group header, where SelezionaRiga answers -1
            ' (no booking row).
            Chiama(frm, "TPrimo_Click", Nothing, EventArgs.Empty)
            Assert.Equal(-1, CInt(Chiama(frm, "SelezionaRiga", -1)))
            ' Billing from the header row must warn and leave the form open; Pilota.Esegui runs
            ' the click under its supervision with no extra dialog handler.
            Pilota.Esegui(Sub() Chiama(frm, "T_Fatturazione_Click", Nothing, EventArgs.Empty))
        End Using
    End Sub

    <Fact>
    Public Sub Prenotazione_MostraLAccontoEContaLaQuantitaDigitata()
        ' Opened for customer 8181, whose seeded booking and 20.0 payment it loads.
        Using frm As New FrmAddPrenotazione2(8181)
            frm.Show()
            ' Lets the form finish loading its grids before they are read or drawn.
            Application.DoEvents()
            Dim incassi As DataGridView = Griglia(frm, "IGridincassi")
            Using bmp As New Bitmap(incassi.Width, incassi.Height)
                ' The grid is rendered to a bitmap so the check sees what is actually painted, not
                ' only the cell value.
                incassi.DrawToBitmap(bmp, New Rectangle(Point.Empty, incassi.Size))
                Dim r As Rectangle = incassi.GetCellDisplayRectangle(incassi.Columns("Incasso").Index, 0, False)
                ' Passes when some pixel in row 0's Incasso cell has a green channel under 60,
                ' i.e. the amount is drawn in dark text rather than hidden.
                Assert.Contains(Enumerable.Range(r.Left, r.Width), Function(x) Enumerable.Range(r.Top, r.Height).Any(Function(y) bmp.GetPixel(x, y).G < 60))
            End Using
            ' The user clicks the booking's title, looks for a book with Ins. x Libro and leaves the search, then clicks the
            ' Q.ta once and types 3 and Enter: key down (and the character it makes) to the control with the focus, first
            ' offered to the controls around it, as the message loop does.
            Dim g As DataGridView = Griglia(frm, "IGridPrenotazione")
            Clicca(g, "Titolo", 0)
            ' Chiudi, from the base class, is handed to Pilota to dismiss the search window that
            ' Ins. x Libro opens.
            Pilota.Esegui(Sub() Chiama(frm, "TInserisci_Click", Nothing, EventArgs.Empty), Chiudi())
            Clicca(g, "Quantita", 0)
            ' Three Windows messages in order: WM_KEYDOWN for the 3 key, WM_CHAR for the character
            ' '3', then WM_KEYDOWN for Enter.
            For Each tasto In {New Object() {&H100, Keys.D3}, New Object() {&H102, AscW("3"c)}, New Object() {&H100, Keys.Enter}}
                ' Looked up again for each message, because the focused control can change once
                ' the cell goes into edit mode.
                Dim c As Control = Controlli(frm).FirstOrDefault(Function(x) x.Focused)
                ' With no control focused the message is dropped, and the total assertion then
                ' shows the quantity never arrived.
                If c Is Nothing Then Continue For
                Dim m As Message = Message.Create(c.Handle, tasto(0), New IntPtr(CInt(tasto(1))), IntPtr.Zero)
                ' PreProcessMessage returns True when the control or its parents handle the key
                ' first (as Enter can be); only otherwise does the message reach the control's own
                ' WndProc, which is protected and is called by reflection.
                If Not c.PreProcessMessage(m) Then GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {m})
            Next
            Application.DoEvents()
            ' 3 copies at 12.5 make 37.5, so the typed quantity must have replaced the seeded 1 in
            ' the total.
            Assert.Equal(37.5, CDbl(Controllo(frm, "dTotPren").Value))
        End Using
    End Sub

    Private Shared Function Controllo(frm As Form, nome As String) As Object
        ' Reads a non-public instance property by name; if no such property exists GetProperty
        ' gives Nothing and GetValue fails with a NullReferenceException.
        Return frm.GetType().GetProperty(nome, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(frm)
    End Function

    ' The DataGridView inside one of the form's iGrids.
    Friend Shared Function Griglia(frm As Form, nome As String) As DataGridView
        ' Takes the control's first child and casts it; any other kind of first child fails with
        ' an InvalidCastException.
        Return CType(CType(Controllo(frm, nome), Control).Controls(0), DataGridView)
    End Function

    ' Types in a cell as a user does: the cell made current, the text in its editor, then the key through the message loop's path.
    Private Shared Sub Digita(g As DataGridView, riga As Integer, colonna As String, testo As String, tasto As Keys)
        ' Setting CurrentCell first makes BeginEdit act on the wanted cell.
        g.CurrentCell = g.Rows(riga).Cells(colonna)
        ' BeginEdit(True) selects the cell's text, and the next line replaces it outright, so the
        ' old value does not mix with the new one.
        g.BeginEdit(True)
        g.EditingControl.Text = testo
        ' WM_KEYDOWN with the key in wParam, addressed to the editing control, so Enter or Tab
        ' ends the edit the way a real keystroke does.
        Dim m As Message = Message.Create(g.EditingControl.Handle, &H100, New IntPtr(tasto), IntPtr.Zero)
        g.EditingControl.PreProcessMessage(m)
        ' Lets work the grid queued during commit run before the caller reads the results.
        Application.DoEvents()
    End Sub

    ' Closes the program's own message box (FrmMessageBox) once it shows.
    Private Shared Function ChiudiAvviso() As Func(Of Form, Pilota, Boolean)
        Return Function(f, p)
                   ' Matched by type name only; any other form is left open and False tells Pilota
                   ' it was not handled.
                   If f.GetType().Name <> "FrmMessageBox" Then Return False
                   f.Close()
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub PrenotazioneDaAdozioni_UnaSpuntaTolta_ColClic_LasciaFuoriIlLibro()
        ' Seeds once per database, keyed on the school code GRIG8181.
        If Conta("SELECT COUNT(*) FROM ANSCU0F WHERE CodMeccanografico = 'GRIG8181'") = 0 Then
            Esegui("INSERT INTO COMUNE (IDCOMUNE, IDPROVINCIA, COMUNE, CodiceComuneDiNascita, CAP) VALUES (8181, 1, 'GRIGLIANO', '', '10100')")
            Esegui("INSERT INTO ANSCU0F (Utente, CodMeccanografico, Scuola, INDI, CAP, IdComune, IdProvincia, Tel, Tel2, Fax, Email, Internet, TipoIstituto, AdozioniPersonali, Dis, Zona, ZonaAdo, AdoPer) " &
                   "VALUES ('', 'GRIG8181', 'LICEO GRIGLIA', 'Via Po 5', '10100', 8181, 1, '', '', '', '', '', '', 0, '', '', '', '')")
            ' Sperimentazione 8181, the value later picked in ComboClasseSpec to reach these
            ' adoptions.
            Esegui("INSERT INTO ANASPE0F (Cod, SPE, sperimentazione, specializzazione, Descri) VALUES (8181, '1', '', 'ORDINARIO', 'ORDINARIO')")
            For Each l In {818101, 818102}
                ' INSERT…SELECT takes CodScu from the school row just inserted, so the adoption
                ' points at whatever key the database gave the school.
                Esegui("INSERT INTO ANADO0F (ANN, NPROG, CODSCU, CODLIB, CODED, CLASSE, SEZ, SPE, Possesso, Consigliato, IdAdozioni) " &
                       "SELECT '26', 1, CodScu, @p0, 8181, '1', 'A', 8181, 'N', '', @p0 FROM ANSCU0F WHERE CodMeccanografico = 'GRIG8181'", l)
            Next
        End If
        Using frm As New FrmCercaLibriSoloAdozione
            frm.Show()
            Application.DoEvents()
            ' The same CodScu lookup is used to choose the school in the combo.
            Imposta(frm, "ComboScuole", "SelectedValue", Conta("SELECT CodScu FROM ANSCU0F WHERE CodMeccanografico = 'GRIG8181'"))
            Imposta(frm, "ComboClasseSpec", "SelectedValue", 8181)
            Chiama(frm, "CmdCerca_Click", Nothing, EventArgs.Empty)
            ' Every book comes ticked; the user clicks the tick of ALGEBRA UNO away, then Conferma e Salva.
            Dim g As DataGridView = Griglia(frm, "IGridRisultato")
            ' Integer.Equals on the boxed cell value matches only an Integer 818101, so the row is
            ' found whatever its position in the grid.
            Clicca(g, "SEL", g.Rows.Cast(Of DataGridViewRow)().First(Function(x) 818101.Equals(x.Cells("CDPAR").Value)).Index)
            Chiama(frm, "Tsalva_Click", Nothing, EventArgs.Empty)
            ' After the click only GEOMETRIA DUE (818102) may be left among the books carried out
            ' of the form.
            Assert.Equal({818102}, frm._oSetLibriSel.Select(Function(l) l.IdLibro))
        End Using
    End Sub

    <Fact>
    Public Sub RicercaLibro_ClicSullaSpunta_ConfermaIlLibro()
        Using frm As New FrmRicercaLibro
            frm.Show()
            Application.DoEvents()
            ' The ISBN box sits inside the UCercaLibro user control, so Imposta is pointed at that
            ' control, not at the form.
            Imposta(Controllo(frm, "UCercaLibro"), "TxtISBN", "Text", "9788800818102")
            Chiama(frm, "CmdCerca_Click", Nothing, EventArgs.Empty)
            ' Row 0 is the single book the ISBN search finds.
            Clicca(Griglia(frm, "IGridRisultato"), "SEL", 0)
            Chiama(frm, "Tsalva_Click", Nothing, EventArgs.Empty)
            Assert.Equal({818102}, frm._oSetLibriSel.Select(Function(l) l.IdLibro))
        End Using
    End Sub

    ''' <summary>The book search by school with a publisher chosen: the school's adopted book of that publisher is found.</summary>
    <Fact>
    Public Sub RicercaLibro_PerScuolaConEditore_TrovaIlLibroAdottato()
        If Conta("SELECT COUNT(*) FROM ANSCU0F WHERE CodMeccanografico = 'GRIG8282'") = 0 Then
            Esegui("INSERT INTO ANSCU0F (Utente, CodMeccanografico, Scuola, INDI, CAP, IdComune, IdProvincia, Tel, Tel2, Fax, Email, Internet, TipoIstituto, AdozioniPersonali, Dis, Zona, ZonaAdo, AdoPer) " &
                   "VALUES ('', 'GRIG8282', 'MEDIA GRIGLIA', 'Via Po 7', '10100', 0, 1, '', '', '', '', '', '', 0, '', '', '', '')")
            Esegui("INSERT INTO ANADO0F (ANN, NPROG, CODSCU, CODLIB, CODED, CLASSE, SEZ, SPE, Possesso, Consigliato, IdAdozioni) " &
                   "SELECT '26', 1, CodScu, 818102, 8181, '2', 'B', 0, 'N', '', 818102 FROM ANSCU0F WHERE CodMeccanografico = 'GRIG8282'")
        End If
        Dim scuola = Conta("SELECT CodScu FROM ANSCU0F WHERE CodMeccanografico = 'GRIG8282'")
        ' Both tables are shared state read by the search forms; the old ones are kept to restore
        ' in Finally so other tests see them unchanged.
        Dim comuni = PublicDataTable.pFiltriComuniLavoro, scuole = PublicDataTable.pFiltriScuoleUtilizzate
        PublicDataTable.pFiltriComuniLavoro = New DataTable()
        PublicDataTable.pFiltriComuniLavoro.Columns.Add("IdComune", GetType(Integer))
        ' IdComune 0 matches the school inserted above, whose IdComune is 0.
        PublicDataTable.pFiltriComuniLavoro.Rows.Add(0)
        PublicDataTable.pFiltriScuoleUtilizzate = New DataTable()
        PublicDataTable.pFiltriScuoleUtilizzate.Columns.Add("CODSCU", GetType(Integer))
        PublicDataTable.pFiltriScuoleUtilizzate.Columns.Add("SCUOLA", GetType(String))
        ' The school is listed among the used schools so the combo can select it.
        PublicDataTable.pFiltriScuoleUtilizzate.Rows.Add(scuola, "MEDIA GRIGLIA")
        Try
            Using frm As New FrmRicercaLibro
                frm.Show()
                Application.DoEvents()
                Imposta(frm, "CkRicercaPerScuola", "Checked", True)
                Imposta(frm, "ComboScuole", "SelectedValue", scuola)
                Imposta(Controllo(frm, "UCercaLibro"), "ComboEditore", "SelectedValue", 8181)
                ' Run through Pilota so any dialog the school search raises is handled instead of
                ' blocking the test.
                Pilota.Esegui(Sub() Chiama(frm, "CmdCerca_Click", Nothing, EventArgs.Empty))
                ' A school search comes back with every book ticked.
                Chiama(frm, "Tsalva_Click", Nothing, EventArgs.Empty)
                ' Only the school's adopted book of publisher 8181 (818102, class 2 B) is found
                ' and saved.
                Assert.Equal({818102}, frm._oSetLibriSel.Select(Function(l) l.IdLibro))
            End Using
        Finally
            PublicDataTable.pFiltriComuniLavoro = comuni
            PublicDataTable.pFiltriScuoleUtilizzate = scuole
        End Try
    End Sub

    <Fact>
    Public Sub RicevutoPrenotazione_ClicSullaSpuntaDiSolaLettura_NonLaMostra_IlDoppioClicLaConta()
        If Conta("SELECT COUNT(*) FROM ANLIB0F WHERE CDPAR = 818103") = 0 Then
            Esegui("INSERT INTO ANLIB0F (CDPAR, AUTORE, TITOLO, CODMAT, CODED, CODISBN, EURO, ESPORT) VALUES (818103, 'ROSSI', 'FISICA TRE', 0, 8181, '9788800818103', 10, 0)")
            ' Two bookings of FISICA TRE, 1 and 2 copies, so the grid has rows 0 and 1 to compare.
            For Each q In {1, 2}
                Esegui("INSERT INTO TBL_PRENOTAZIONI (CODCLI, DENOMINAZIONE, Isbn, FkANALIB, FkMat, Materia, Quantita, PzzoUnitario, Sconto, Totale, DataPrenotazione, FKSTATO, STATO, Caparra1, Caparra2, Caparra3) " &
                       "VALUES (8181, 'GRIGI ADA', '9788800818103', 818103, 0, '', @p0, 10, 0, 10, @p1, 100, 'Ordinato', 0, 0, 0)", q, Date.Today)
            Next
        End If
        InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, "")
        ' The last argument, 3, matches the 1 + 2 copies booked above.
        Using frm As New FrmRicevutoPrenotazione("ROSSI", "EDITRICE GRIGLIA", "FISICA TRE", "9788800818103", "10", 3)
            frm.Show()
            Application.DoEvents()
            ' Selezionato is read-only: a click on the second row's box neither ticks nor counts it, a double click does both,
            ' counting the row's 2 copies.
            Dim g As DataGridView = Griglia(frm, "IGridRisultato")
            ' A single click on row 1's Selezionato box, delivered as real mouse messages.
            Clicca(g, "SEL", 1)
            Assert.Equal(0, CInt(Controllo(frm, "iAssegnata").Value))
            ' Row 0 is untouched, so equal dark-pixel counts prove row 1's box did not become
            ' ticked.
            Assert.Equal(Scuri(g, "SEL", 0), Scuri(g, "SEL", 1))
            ' The double-click handler acts on the current row, which the click above set to row
            ' 1.
            Chiama(frm, "IGridRisultato_DoubleClick", Nothing, EventArgs.Empty)
            ' Row 1 holds the booking of 2 copies, hence 2 assigned.
            Assert.Equal(2, CInt(Controllo(frm, "iAssegnata").Value))
            Assert.NotEqual(Scuri(g, "SEL", 0), Scuri(g, "SEL", 1))
        End Using
    End Sub

    ''' <summary>Gestione Ricevuto, the server out of reach while the booking is marked received: the form says so and stays open.</summary>
    <Fact>
    Public Sub RicevutoPrenotazione_PrenotazioneNonAggiornata_MostraLErrore()
        If Conta("SELECT COUNT(*) FROM ANLIB0F WHERE CDPAR = 818104") = 0 Then
            Esegui("INSERT INTO ANLIB0F (CDPAR, AUTORE, TITOLO, CODMAT, CODED, CODISBN, EURO, ESPORT) VALUES (818104, 'ROSSI', 'FISICA QUATTRO', 0, 8181, '9788800818104', 10, 0)")
        End If
        ' Inserted on every run, unlike the book above it, so the test always has a booking in its
        ' starting state to update.
        Esegui("INSERT INTO TBL_PRENOTAZIONI (CODCLI, DENOMINAZIONE, Isbn, FkANALIB, FkMat, Materia, Quantita, PzzoUnitario, Sconto, Totale, DataPrenotazione, FKSTATO, STATO, Caparra1, Caparra2, Caparra3) " &
               "VALUES (8181, 'GRIGI ADA', '9788800818104', 818104, 0, '', 1, 10, 0, 10, @p0, 100, 'Ordinato', 0, 0, 0)", Date.Today)
        InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, "")
        Dim frm As New FrmRicevutoPrenotazione("ROSSI", "EDITRICE GRIGLIA", "FISICA QUATTRO", "9788800818104", "10", 1)
        Try
            frm.Show()
            Application.DoEvents()
            ' The server does not answer while the booking's state is written, and answers again for the rest.
            Dim attesa As Control = frm.Controls.Find("LabelXWait", True)(0)
            ' The wait label's text tells which step is running: only while it reads " Modifica
            ' stato prenotazione " does the connection point at the dead server; any other text
            ' puts the live one back.
            AddHandler attesa.TextChanged, Sub() UsaDatabase(If(attesa.Text = " Modifica stato prenotazione ", ServerAssente, Server.ConnectionString()))
            ' The handler gets the form itself as sender, and Pilota handles the error message it
            ' shows.
            Pilota.Esegui(Sub() Chiama(frm, "CmdOK_Click", frm, EventArgs.Empty))
            UsaDatabase(Server.ConnectionString())
            ' The state must still be 100, as inserted: the failed write left the booking as it
            ' was.
            Assert.Equal(100, Conta("SELECT FKSTATO FROM TBL_PRENOTAZIONI WHERE Isbn = '9788800818104'"))
            ' The form must stay open after the error rather than close itself.
            Assert.False(frm.IsDisposed)
        Finally
            ' Runs even when an assertion fails, so the dead address never leaks into later tests.
            UsaDatabase(Server.ConnectionString())
            frm.Dispose()
        End Try
    End Sub

    ''' <summary>Vendita Multipla, a book flagged Sotto Scorta and one not, then another discount table: each line keeps its
    ''' own flag, so Salva books the restock of the flagged book only.</summary>
    <Fact>
    Public Sub VenditaMultipla_CambioTabellaSconti_OgniRigaTieneLaSuaSottoScorta()
        If Conta("SELECT COUNT(*) FROM ANLIB0F WHERE CDPAR = 818105") = 0 Then
            For Each l In {New Object() {818105, "9788800818105", "CHIMICA CINQUE"}, New Object() {818106, "9788800818106", "LATINO SEI"}}
                Esegui("INSERT INTO ANLIB0F (CDPAR, AUTORE, TITOLO, CODMAT, CODED, CODISBN, EURO, ESPORT) VALUES (@p0, 'ROSSI', @p2, 0, 8181, @p1, 10, 0)", l)
            Next
        End If
        ' Ensures at least two discount tables so SelectedIndex 1 below exists.
        If Conta("SELECT COUNT(*) FROM DIZ_SCONTI") < 2 Then Esegui("INSERT INTO DIZ_SCONTI (Denominazione, sconto1, SCONTO2, SCONTO3) VALUES ('GRIGLIA', 10, 10, 10)")
        InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, "")
        Using frm As New FrmVenditeMultiple("")
            frm.Show()
            Application.DoEvents()
            For Each riga In {New Object() {"9788800818105", True}, New Object() {"9788800818106", False}}
                ' The Sotto Scorta box is set before each ISBN is added, so each line takes the
                ' box's state at its own add: ticked for 818105, not for 818106.
                Imposta(frm, "CkInserissciSottoScorta", "Checked", riga(1))
                Imposta(frm, "TxtIsbn", "Text", riga(0))
                Chiama(frm, "cmdAdd_Click", frm, EventArgs.Empty)
            Next
            ' Changing the discount table recomputes the lines; each line's own flag must survive
            ' it.
            Imposta(frm, "cmbSconti", "SelectedIndex", 1)
            Chiama(frm, "CmdSalva_Click", frm, EventArgs.Empty)
        End Using
        For Each l In {New Object() {818105, 1}, New Object() {818106, 0}}
            ' For customer 9999 with FKSTATO 15: one row for the flagged book, none for the other.
            Assert.Equal(CInt(l(1)), Conta("SELECT COUNT(*) FROM TBL_PRENOTAZIONI WHERE CODCLI = 9999 AND FKSTATO = 15 AND FkAnalib = @p0", l(0)))
        Next
    End Sub

    ''' <summary>Vendita Multipla while the till can't be written: the form says so and stays, the stock is not unloaded.</summary>
    <Fact>
    Public Sub VenditaMultipla_CassaNonScritta_AvvisaENonScaricaIlMagazzino()
        If Conta("SELECT COUNT(*) FROM ANLIB0F WHERE CDPAR = 818107") = 0 Then Esegui("INSERT INTO ANLIB0F (CDPAR, AUTORE, TITOLO, CODMAT, CODED, CODISBN, EURO, ESPORT) VALUES (818107, 'ROSSI', 'GRECO SETTE', 0, 8181, '9788800818107', 10, 0)")
        InfoAzienda._cAppConfig = New Mapping.APP_CONFIG(True, "")
        Using frm As New FrmVenditeMultiple("")
            frm.Show()
            Application.DoEvents()
            Imposta(frm, "TxtIsbn", "Text", "9788800818107")
            Chiama(frm, "cmdAdd_Click", frm, EventArgs.Empty)
            ' The save runs inside SenzaColonna, given the daily till table, the column Iduser and
            ' its SQL type int, so writing the till fails during the save.
            SenzaColonna("TBL_CASSAGIORNALIERA", "Iduser", "int", Sub() Pilota.Esegui(Sub() Chiama(frm, "CmdSalva_Click", frm, EventArgs.Empty)))
            ' _Esito stays False when the save did not complete.
            Assert.False(frm._Esito)
        End Using
        ' No load row for the book means the stock was not unloaded after the till failed.
        Assert.Equal(0, Conta("SELECT COUNT(*) FROM TBL_CARICO WHERE FK_ANALIB = 818107"))
    End Sub

    ' Riassortimento shown and searched for publisher 8181's whole catalogue (Per Editore, Solo Libri Adottati unticked).
    Private Shared Sub CercaCatalogoEditore(frm As FrmNuovoOrdineRiassortimento)
        frm.Show()
        ' Tab index 1 is the publisher filter; with Solo Libri Adottati unticked every book of the
        ' publisher is listed, adopted or not.
        Imposta(frm, "TabFiltri", "SelectedTabIndex", 1)
        Imposta(frm, "CkEditore_LibriAdottati", "Checked", False)
        Imposta(frm, "ComboEditore", "SelectedValue", 8181)
        Chiama(frm, "CmdCerca_Click", Nothing, EventArgs.Empty)
    End Sub

    ' The dark pixels the grid draws in a cell (a tick shows as some).
    Private Shared Function Scuri(g As DataGridView, colonna As String, riga As Integer) As Integer
        ' With cutOverflow False the rectangle is the cell's whole area; a cell not on screen
        ' gives an empty rectangle and a count of 0.
        Dim r As Rectangle = g.GetCellDisplayRectangle(g.Columns(colonna).Index, riga, False)
        Using bmp As New Bitmap(g.Width, g.Height)
            g.DrawToBitmap(bmp, New Rectangle(Point.Empty, g.Size))
            ' Counts pixels with a red channel under 60; a tick adds dark pixels, so two cells
            ' compare equal only if both are ticked or both are not.
            Return Enumerable.Range(r.Left, r.Width).Sum(Function(x) Enumerable.Range(r.Top, r.Height).Count(Function(y) bmp.GetPixel(x, y).R < 60))
        End Using
    End Function

    ' Clicks the middle of a cell as the user's mouse does: button down and up through the inner grid's window procedure.
    Private Shared Sub Clicca(g As DataGridView, colonna As String, riga As Integer)
        ' The click is aimed at the cell's centre, which for a check box column lands on the box
        ' itself.
        Dim r As Rectangle = g.GetCellDisplayRectangle(g.Columns(colonna).Index, riga, False)
        For Each msg In {&H201, &H202}
            ' WM_LBUTTONDOWN with wParam 1 (left button held), then WM_LBUTTONUP with 0; lParam
            ' packs y in the high word and x in the low one, e.g. a cell at X 100, Y 40, 80 by 20
            ' gives x 140, y 50 and lParam 50 << 16 Or 140 = 3276940.
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(g, {Message.Create(g.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), New IntPtr((r.Y + r.Height \ 2) << 16 Or (r.X + r.Width \ 2)))})
        Next
    End Sub
End Class
