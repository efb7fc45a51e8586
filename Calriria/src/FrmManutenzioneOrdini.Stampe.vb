' Handles the print and date-change commands of the order maintenance form, all on the UI thread,
' with lblWait refreshed by hand to show progress. Both print handlers follow the same order: ask
' for options with FrmControlloStampaOrdini, settle the export folder, build per-publisher data
' from the grids, write export files through each publisher's record layout, convert the *.TMP
' files in the export folder to Excel, and show FrmStampeOrdini. On a definitive print they then
' mark the matching TBL_ORDINI records as evaded and printed. They share form state with the rest
' of the class: _CodEditore must be set before PopolaDettaglio, which refills _DtDettaglio, and
' _PathEsportazione and _DataSelezionata carry the export folder and the current order date. The
' date-change handler moves one publisher's orders to a new date and reloads the orders grid.
Imports dbUtility
Imports dbUtility.CalriRia.Database.Mapping

Imports Calriria.FileUtility
Imports System.IO
Imports Calriria.ExcelUtility

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports TenTec.Windows.iGridLib
Imports System.Drawing.Color
Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports DevComponents.DotNetBar


Partial Public Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Stampe"

    ''' <summary>
    ''' Prints the orders of one distributor. The selection check below covers DGVOrdini, but the
    ''' distributor code itself is read from the selected row of DGvOrdiniConEditore.
    ''' </summary>
    Private Sub TStampa_SoloDistrib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStampa_SoloDistrib.Click

        If DGVOrdini.SelectedRows Is Nothing OrElse DGVOrdini.SelectedRows.Count = 0 Then

            MessageBox.Show("Attenzione !!! " & vbCrLf & "Selezionare prima una riga", "Selezione Necessaria ", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Exit Sub

        End If

        Dim _IndexRigaSelezionata As Integer

        ' The row index is kept so it can be passed to FrmStampeOrdini along with the orders
        ' table.
        _IndexRigaSelezionata = DGVOrdini.SelectedRows(0).Index

        Dim _ArrayCodEditore As Integer() = Nothing

        Dim _ArrayCodDistr As Integer() = Nothing

        Dim _CodDistr As Integer = DGvOrdiniConEditore.SelectedRows(0).Cells("CodDistr").Value

        ' The distributor record supplies DESCRI for the client-code prompt and CodCli, which
        ' every EsportaFile call in this handler uses.
        Dim _Distr As New ANADIS0F(_CodDistr)

        Dim _titolo As String = "Stampa Ordine Per il Distributore " & DGVOrdini.SelectedRows(0).Cells("Distributore").Value.ToString()

        ' CDate parses the combo text, so text that is not a date throws here, before anything is
        ' shown or written.
        Dim _Frm As New FrmControlloStampaOrdini(_titolo, -1, _CodDistr, CDate(ComboDateOrdini.Text))

        _Frm.ShowDialog()

        ' A false _Esito means the user stopped in the options form; nothing is exported, printed
        ' or updated.
        If _Frm._Esito = False Then

            _Frm.Close()

            Exit Sub

        End If

        ' _ProssimaLunghezza is always one more than the number of codes stored so far, so it is the
        ' length to resize to for the next code.
        Dim _ProssimaLunghezza As Integer = 1

        ' The work below runs on the UI thread, so each label change is followed by Refresh to
        ' paint it at once.
        lblWait.Visible = True

        lblWait.Refresh()

        Dim _DtAppoggio As New DataTable


        'QUI LOOPPO FORMO UN OBJECT ARRAY E TRAMITE IL DEFINITIVE FISSO STAMPO SE NO STAMPA DI PROVA 
        Dim riga As Integer
        ' This loop collects each publisher code once. _ArrayCodDistr keeps, at the same index,
        ' the distributor of the row where that publisher first appeared. For example, rows with
        ' CODED 5, 7, 5 give {5, 7}, and _ProssimaLunghezza ends at 3.
        For riga = 0 To DGvOrdiniConEditore.RowCount - 1

            Me.lblWait.Text = "... OPERAZIONE IN CORSO ATTENDERE ..  ITERAZIONE RECORD" & (riga + 1).ToString

            Me.lblWait.Refresh()

            ' CInt throws if a row has no publisher code, which stops the whole print.
            Dim _CodEd As Integer = CInt(DGvOrdiniConEditore.Rows(riga).Cells("CODED").Value)

            Dim _CodDistrRiga As Integer = DGvOrdiniConEditore.Rows(riga).Cells("CodDistr").Value

            'verifico se un codice esiste gia nella lista in caso contrario lo incremento
            If _ArrayCodEditore Is Nothing OrElse _ArrayCodEditore.Length = 0 Then

                Array.Resize(_ArrayCodEditore, _ProssimaLunghezza)

                Array.Resize(_ArrayCodDistr, _ProssimaLunghezza)

                _ArrayCodEditore(_ProssimaLunghezza - 1) = _CodEd

                _ArrayCodDistr(_ProssimaLunghezza - 1) = _CodDistrRiga

                _ProssimaLunghezza = _ProssimaLunghezza + 1

            Else

                ' Contains is the LINQ extension on arrays, a linear scan, so a repeated publisher
                ' is only skipped, never added twice.
                If Not _ArrayCodEditore.Contains(_CodEd) Then

                    Array.Resize(_ArrayCodEditore, _ProssimaLunghezza)

                    Array.Resize(_ArrayCodDistr, _ProssimaLunghezza)

                    _ArrayCodEditore(_ProssimaLunghezza - 1) = _CodEd

                    _ArrayCodDistr(_ProssimaLunghezza - 1) = _CodDistrRiga

                    _ProssimaLunghezza = _ProssimaLunghezza + 1

                End If


            End If

        Next

        Me.lblWait.Text = "... OPERAZIONE IN CORSO ATTENDERE ..  DETERMINAZIONE AREA DI LAVORO"

        Me.lblWait.Refresh()

        ' With CkIncludi checked the table is rebuilt for every publisher row: _CodEditore is set,
        ' PopolaDettaglio reloads _DtDettaglio, the first result is copied and later ones are
        ' merged. Unchecked, only the detail currently loaded in _DtDettaglio is used.
        If CkIncludi.Checked = True Then

            For indiceEd = 0 To DGvOrdiniConEditore.RowCount - 1

                If indiceEd = 0 Then

                    _CodEditore = DGvOrdiniConEditore.Rows(indiceEd).Cells("CODED").Value

                    PopolaDettaglio()

                    ' Copy detaches the working table from _DtDettaglio, so the next
                    ' PopolaDettaglio call cannot alter rows already gathered.
                    _DtAppoggio = _DtDettaglio.Copy

                Else

                    _CodEditore = DGvOrdiniConEditore.Rows(indiceEd).Cells("CODED").Value

                    PopolaDettaglio()

                    ' DataTable.Merge updates rows whose primary key already exists instead of
                    ' adding them again, when the table has a key.
                    _DtAppoggio.Merge(_DtDettaglio)

                End If

            Next

        Else

            _DtAppoggio = _DtDettaglio.Copy

        End If

        ' These option values are read after the dialog has closed but before _Frm.Close.
        Dim _StampaDefinitiva As Boolean = _Frm._FlagStampaDefinitiva

        ' new per esportazione File

        Dim _FilePath As String = _Frm._pathFile

        Dim _FlagEsportaFile As Boolean = _Frm._FlagEsportaFile

        Dim _NomeFilePerEsportazione As String = _Frm._NomeFileEsportazione


        ' Exporting is attempted only if the options form returned a path; inside the loops that
        ' path is replaced by the one from each publisher's record layout.
        If Not _FilePath.Trim.Length = 0 Then

            'INIZIALIZZO IL PATH DEL FILE

            If InfoAzienda._cAppConfig.PathEsportazioni.Trim.Length = 0 Then

                ' With no saved export folder the user picks one, and it is saved both through
                ' APP_CONFIG and in InfoAzienda so the session does not ask again. A cancelled
                ' browser leaves SelectedPath at its earlier value, empty the first time, and then
                ' nothing is saved.
                Me.FolderBrowserEsporta.ShowDialog()

                _PathEsportazione = FolderBrowserEsporta.SelectedPath

                If Not _PathEsportazione.Trim.Length = 0 Then

                    Dim _IstAppConfig As New APP_CONFIG()

                    _IstAppConfig._AggiornaPathEsportazioni(_PathEsportazione, _pErrore)

                    InfoAzienda._cAppConfig.PathEsportazioni = _PathEsportazione

                End If

            Else

                ' A saved export folder is reused without asking.
                _PathEsportazione = InfoAzienda._cAppConfig.PathEsportazioni

            End If

            ' questo chink serve a identificare il codice

            If _Distr.CodCli.Trim.Length = 0 Then

                ' A distributor with no client code can only be exported after one is entered. An
                ' empty answer aborts the whole print, including the report.
                If _FlagEsportaFile Then


                    ' inseriti per fare la ricezione da cellulare
                    Dim FrmCodificaCliente As New FrmCodiceDistrib(_CodDistr, _Distr.DESCRI)

                    FrmCodificaCliente.ShowDialog()

                    If FrmCodificaCliente._CodCli.Trim.Length = 0 Then

                        MessageBox.Show("Codice non Assegnato, impossibile continuare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                        FrmCodificaCliente.Close()

                        lblWait.Visible = False

                        lblWait.Refresh()

                        Exit Sub

                    End If


                    ' The entered code is used for this run's export files.
                    _Distr.CodCli = FrmCodificaCliente._CodCli

                    FrmCodificaCliente.Close()


                End If

            End If


            '3)Lancio della mia Select
            If Not _PathEsportazione.Trim.Length = 0 AndAlso Not _ArrayCodEditore Is Nothing AndAlso _ArrayCodEditore.Length > 0 Then

                ' Cleaning and writing are two separate passes. Every publisher's cleaning is done
                ' before any file is written, so no cleaning step runs after another publisher's
                ' file has been created.
                If _FlagEsportaFile Then

                    Dim Query As String = ""

                    For indiceEd = 0 To _ArrayCodEditore.Length - 1

                        Me.lblWait.Text = "... OPERAZIONE IN CORSO ATTENDERE ..  PULIZIA FILE DEL GIORNO"

                        Me.lblWait.Refresh()

                        Dim _Edi As New ANEDI0F(_ArrayCodEditore(indiceEd))

                        ' Only publishers with a positive RAGGEDI have a record layout; the others
                        ' are skipped in both passes and produce no file.
                        If _Edi.RAGGEDI > 0 Then

                            ' leggo la tabella di tracciato record
                            Dim _TracciatoRecord As New APP_TRACCIATORECORD
                            _TracciatoRecord.CodRed = _Edi.RAGGEDI

                            ' Only the first layout row is read, for FilePath and NomeFile.
                            Dim _DtTracciato As DataTable = _TracciatoRecord.GetRecord_AsDataTable(_TracciatoRecord, _pErrore)
                            'leggere file path  da tabella di tracciato record
                            If Not _DtTracciato Is Nothing AndAlso _DtTracciato.Rows.Count > 0 Then

                                _FilePath = _DtTracciato.Rows(0)("FilePath").ToString.Trim

                                _NomeFilePerEsportazione = _DtTracciato.Rows(0)("NomeFile").ToString.Trim

                                CancellaFileDelGiorno()

                            End If

                        End If

                    Next

                    For ciclo As Integer = 0 To _ArrayCodEditore.Length - 1
                        Me.lblWait.Text = "...   CREAZIONE FILE IN CORSO ATTENDERE ...." & (ciclo + 1).ToString

                        Me.lblWait.Refresh()

                        Dim _Edi As New ANEDI0F(_ArrayCodEditore(ciclo))

                        If _Edi.RAGGEDI > 0 Then

                            Dim _TracciatoRecord As New APP_TRACCIATORECORD
                            _TracciatoRecord.CodRed = _Edi.RAGGEDI

                            Dim _DtTracciato As DataTable = _TracciatoRecord.GetRecord_AsDataTable(_TracciatoRecord, _pErrore)
                            'leggere file path  da tabella di tracciato record
                            If Not _DtTracciato Is Nothing AndAlso _DtTracciato.Rows.Count > 0 Then

                                ' DefaultView is a single view shared by the table, so its filter
                                ' is cleared and reset for each publisher. For publisher 7 the
                                ' filter is " CODED= 7", and Dt.ToTable gives only that
                                ' publisher's rows.
                                _DtAppoggio.DefaultView.RowFilter = ""

                                Dim Dt As DataView = _DtAppoggio.DefaultView

                                Query = " CODED= " & _ArrayCodEditore(ciclo)

                                Dt.RowFilter = Query

                                _FilePath = _DtTracciato.Rows(0)("FilePath").ToString.Trim
                                _NomeFilePerEsportazione = _DtTracciato.Rows(0)("NomeFile").ToString.Trim
                                ' The distributor code is read again from the selected
                                ' publisher-grid row, while the client code passed below still
                                ' comes from _Distr loaded at the start.
                                _CodDistr = DGvOrdiniConEditore.SelectedRows(0).Cells("CodDistr").Value

                                EsportaFile(_FilePath, _Distr.CodCli, _NomeFilePerEsportazione, Dt.ToTable, _PathEsportazione)

                            End If

                        End If

                    Next

                End If

            End If

        End If

        ' Conversion runs whenever the export folder exists, so it also picks up *.TMP files left
        ' by earlier runs. A file is deleted only when trasfomaInExcel sets
        ' _ConversioneExcelRiuscita, so a failed file stays and is tried again by the next print.
        If Directory.Exists(_PathEsportazione) Then

            'genera in excel

            Dim _Utility As New FileUtility.Utility

            Dim Fi As String() = _Utility.getListaFile(_PathEsportazione, "*.TMP")

            If Fi.Length > 0 Then

                For i As Integer = 0 To Fi.Length - 1

                    Dim fileLetto As String

                    fileLetto = _Utility.LeggiFile(Fi(i))

                    ' Lines are split on the first character of the platform's new line (CR on
                    ' Windows, LF under Mono), so with CRLF endings every element after the first
                    ' still starts with the LF.
                    Dim vettoreLinee As String() = fileLetto.Split(Environment.NewLine)

                    trasfomaInExcel(vettoreLinee, i, Fi(i))

                    ' The error text is cleared so that after the call it reflects only this
                    ' deletion.
                    PublicVariabili._pErrore = ""

                    If _ConversioneExcelRiuscita Then _Utility.DeleteFile(Fi(i), PublicVariabili._pErrore)

                Next

            End If

        End If

        Me.Cursor = Cursors.WaitCursor

        ' The report key selects the single-distributor layout; it receives the whole _DtOrdini
        ' plus the distributor, the date text, the saved row index, the title, the include-evaded
        ' flag and the definitive flag.
        Dim Form As New FrmStampeOrdini("STAMPAORDINEPEREDITORE", _DtOrdini, _CodDistr, _
         ComboDateOrdini.SelectedValue.ToString.Trim, _IndexRigaSelezionata, _
         "Stampa Ordine Per il Distributore " & DGVOrdini.SelectedRows(0).Cells("Distributore").Value.ToString & _
         " Del " & ComboDateOrdini.SelectedValue.ToString.Trim, CkOrdiniEvasi.Checked, _StampaDefinitiva)

        Form.ShowDialog()

        Me.lblWait.Visible = False

        lblWait.Refresh()

        Me.Cursor = Cursors.Arrow

        '7)Se è definitiva allora stato 500 dell'ordine evaso
        If _StampaDefinitiva Then

            '7)Se è definitiva allora stato 500 dell'ordine evaso
            For i As Integer = 0 To DGvOrdiniConEditore.RowCount - 1

                ' Each publisher row is reloaded through _CodEditore and PopolaDettaglio, and
                ' every ISBN in its detail is looked up in TBL_ORDINI by distributor, ISBN and the
                ' selected date.
                _CodEditore = DGvOrdiniConEditore.Rows(i).Cells("CODED").Value

                PopolaDettaglio()

                For Each RiEvasa As DataRow In _DtDettaglio.Rows

                    Dim Singolo As New TBL_ORDINI

                    Singolo.CodDistr = _CodDistr

                    Singolo.Isbn = RiEvasa("Isbn").ToString.Trim.ToUpper

                    Singolo.DATAINS = Nothing

                    Singolo.DATAMOD = Nothing

                    Singolo.DATAORD = _DataSelezionata

                    Dim DtSingolo As DataTable = Singolo._GetRecord_AsDataTable(Singolo, _pErrore, False)

                    If Not DtSingolo Is Nothing AndAlso DtSingolo.Rows.Count > 0 Then

                        For lk As Integer = 0 To DtSingolo.Rows.Count - 1


                            ' Every matching record is reloaded by Id and saved. State 600 is kept
                            ' and any other state becomes 500; all of them are flagged as printed.
                            ' For example, records in states 100 and 600 end as 500 and 600, both
                            ' printed.
                            Singolo = New TBL_ORDINI(DtSingolo.Rows(lk)("Id"), _pErrore)

                            If Not Singolo.FK_STATO = 600 Then

                                Singolo.FK_STATO = 500

                                Singolo.STATO = "Ordine Evaso"

                            End If

                            Singolo.isStampato = True

                            Singolo._ModificaById(Singolo, _pErrore)


                        Next


                    End If

                Next

            Next

        End If

        'apro directory dopo conferma

        If _FlagEsportaFile Then

            If Not _FilePath.Trim.Length = 0 Then

                If Not _PathEsportazione Is Nothing AndAlso Not _PathEsportazione.Trim.Length = 0 Then

                    If BookMessageBox.ShowQuestion("Apertura Directory", "Si desidera aprire la directory in cui si è esportato il File ?", "", "") = System.Windows.Forms.DialogResult.Yes Then

                        System.Diagnostics.Process.Start(_PathEsportazione + "\")

                    End If

                End If

            End If

        End If

        ' Flipping the check box twice leaves its value unchanged but goes through two state
        ' changes, so whatever is tied to those changes runs again after the statuses were
        ' updated.
        If _StampaDefinitiva = True Then

            CkOrdiniEvasi.Checked = Not CkOrdiniEvasi.Checked

            CkOrdiniEvasi.Checked = Not CkOrdiniEvasi.Checked

        End If


    End Sub

    ''' <summary>
    ''' Prints every order row for all distributors. It walks DGVOrdini twice, first to collect
    ''' missing client codes and then to export, before printing and marking orders.
    ''' </summary>
    Private Sub TStampa_TutteLeRighe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TStampa_TutteLeRighe.Click
        'Stampo Tutte le Righe in Definitivo , comunque libero se stanoil distributore e la sua associazione
        'apro form	
        Dim _titolo As String = "Stampa Ordine Per  Tutti i Distributori"

        ' Passing -1 as the distributor tells the options form that no single distributor is
        ' involved.
        Dim _Form As New FrmControlloStampaOrdini(_titolo, -1, -1, CDate(ComboDateOrdini.Text))

        _Form.ShowDialog()

        Dim _ArrayCodDistr As Integer() = Nothing

        Dim _ArrayDescri As String() = Nothing

        'questa matrice serve per il cambio del distributore in bulk
        Dim _ArrayCodEd As String() = Nothing

        Dim _StampaDefinitiva As Boolean = _Form._FlagStampaDefinitiva


        ' new per esportazione File
        Dim _FilePath As String = _Form._pathFile

        Dim _FlagEsportaFile As Boolean = _Form._FlagEsportaFile

        Dim _NomeFilePerEsportazione As String = _Form._NomeFileEsportazione


        ' The option values are read before this check, but they are used only when the user
        ' confirmed.
        If _Form._Esito = False Then

            'tasto stop esco
            _Form.Close()

            Exit Sub

        End If

        ' The export folder is settled here even when no export was requested, because the Excel
        ' conversion below depends on it.
        _Form.Close()
        'INIZIMUTO IL PATH DEL FILE
        If InfoAzienda._cAppConfig.PathEsportazioni.Trim.Length = 0 Then
            Me.FolderBrowserEsporta.ShowDialog()
            _PathEsportazione = FolderBrowserEsporta.SelectedPath

            If Not _PathEsportazione.Trim.Length = 0 Then

                'AGGIORNO L'APP CONFIG CON IL PERCORSO DI ESPORTAZIONE
                Dim _IstAppConfig As New APP_CONFIG()

                _IstAppConfig._AggiornaPathEsportazioni(_PathEsportazione, _pErrore)

                '16/04/2011 aggiorno la variabile di istanza per evitare più richieste in sessione
                InfoAzienda._cAppConfig.PathEsportazioni = _PathEsportazione

            End If

        Else

            _PathEsportazione = InfoAzienda._cAppConfig.PathEsportazioni

        End If

        Me.lblWait.Visible = True

        Me.lblWait.Text = "... DETERMINAZIONI CODICI CLIENTI ... "

        lblWait.Refresh()


        ' Cont and Cont2 are always one more than the entries in the distributor arrays and the
        ' publisher array, so each is the length to resize to for the next new code.
        Dim Cont As Integer = 1

        Dim Cont2 As Integer = 1

        'CICLO TUTTE LE RIGHE Salvate in _DtOrdini

        For riga As Integer = 0 To DGVOrdini.RowCount - 1

            ' The inner loop reads DGvOrdiniConEditore right after this call, so it relies on
            ' SelezionaRigaOrdine having loaded that grid for row riga.
            SelezionaRigaOrdine(riga)

            For indiceEd As Integer = 0 To DGvOrdiniConEditore.RowCount - 1

                Dim _CodDist As Integer = DGvOrdiniConEditore.Rows(indiceEd).Cells("CodDistr").Value

                Dim _CodEdi As Integer = DGvOrdiniConEditore.Rows(indiceEd).Cells("CODED").Value

                Dim _Distr As New ANADIS0F(_CodDist)

                ' Only distributors without a client code are collected, each once, with its
                ' description at the same index.
                If _Distr.CodCli.Trim.Length = 0 Then

                    'la prima esecuzione

                    If _ArrayCodDistr Is Nothing OrElse _ArrayCodDistr.Length = 0 Then

                        Array.Resize(_ArrayCodDistr, Cont)

                        Array.Resize(_ArrayDescri, Cont)

                        ' The publisher array holds strings, so codes are stored as text and
                        ' checked with CStr. For example, publisher 12 is kept as "12".
                        Array.Resize(_ArrayCodEd, Cont)

                        _ArrayCodDistr(Cont - 1) = _CodDist

                        _ArrayDescri(Cont - 1) = _Distr.DESCRI

                        _ArrayCodEd(Cont2 - 1) = _CodEdi

                        Cont = Cont + 1

                        Cont2 = Cont2 + 1

                    Else

                        If Not _ArrayCodDistr.Contains(_CodDist) Then

                            Array.Resize(_ArrayCodDistr, Cont)

                            Array.Resize(_ArrayDescri, Cont)


                            _ArrayCodDistr(Cont - 1) = _CodDist

                            _ArrayDescri(Cont - 1) = _Distr.DESCRI

                            Cont = Cont + 1

                        End If
                        If Not _ArrayCodEd.Contains(CStr(_CodEdi)) Then

                            Array.Resize(_ArrayCodEd, Cont2)

                            _ArrayCodEd(Cont2 - 1) = _CodEdi

                            Cont2 = Cont2 + 1

                        End If

                    End If

                End If

            Next

        Next

        ' Cont above 1 means at least one distributor lacks a client code. The prompt appears only
        ' when exporting.
        If Cont > 1 AndAlso _FlagEsportaFile Then

            'apro system form per prendere i codici dei distributori
            Dim FrmCodiciBulk As New FrmCodiciDistriBMultipli(_ArrayCodDistr, _ArrayDescri)

            FrmCodiciBulk.ShowDialog()

            ' If the codes are not confirmed, the whole print is abandoned before any file is
            ' cleaned or written.
            If Not FrmCodiciBulk._Esito Then

                MessageBox.Show("Codice non Assegnato, impossibile continuare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                FrmCodiciBulk.Close()

                lblWait.Visible = False

                lblWait.Refresh()

                Exit Sub

            End If

            lblWait.Text = " ... Aggiornamento Codici Clienti in corso "

            lblWait.Refresh()

            ' DoEvents lets the label repaint while the records are loaded.
            Application.DoEvents()
            'aggiorno i codici cliente ANADIS
            For i As Integer = 0 To _ArrayCodDistr.Length - 1

                lblWait.Text = " ... Aggiornamento " & (i + 1).ToString & " di " & CStr(_ArrayCodDistr.Length)

                lblWait.Refresh()

                Application.DoEvents()

                Dim CodDistr As Integer = _ArrayCodDistr(i)

                Dim DistrUp As New ANADIS0F(CodDistr)

                DistrUp.CodCli = FrmCodiciBulk._ArrayCodCli(i)


            Next

            FrmCodiciBulk.Close()

        End If

        Me.lblWait.Text = "...   OPERAZIONE IN CORSO ATTENDERE (PULIZIA FILE)...."

        Me.lblWait.Refresh()

        Dim _DtAppoggio As New DataTable

        ' Cleaning happens once, before any order row is exported.
        CancellaFileDelGiorno()

        For riga As Integer = 0 To DGVOrdini.RowCount - 1

            SelezionaRigaOrdine(riga)

            Me.lblWait.Text = "... CHECK ESPORTAZIONI IN CORSO RIGA " & (riga + 1) & "..."

            Me.lblWait.Refresh()

            '1.b SE DEVO SCARICARE _FilePath=_Distr.Path CON FILTRO DATATABLE

            For indiceEd As Integer = 0 To DGvOrdiniConEditore.RowCount - 1

                ' _FilePath is overwritten from the record layout on each export, so after the
                ' first file this test sees the last layout path. If the options form returned an
                ' empty path, nothing is exported at all.
                If Not _FilePath.Trim.Length = 0 Then

                    Me.lblWait.Text = "...   CREAZIONE FILE IN CORSO ATTENDERE ...."

                    Me.lblWait.Refresh()


                    Dim _TracciatoRecord As New APP_TRACCIATORECORD

                    Dim _Edi As New ANEDI0F(CInt(DGvOrdiniConEditore.Rows(indiceEd).Cells("CODED").Value))

                    If _Edi.RAGGEDI > 0 Then

                        ' leggo il path nella tabella di tracciato record
                        _TracciatoRecord.CodRed = _Edi.RAGGEDI

                        Dim _DtTracciato As DataTable = _TracciatoRecord.GetRecord_AsDataTable(_TracciatoRecord, _pErrore)

                        'leggere file path  da tabella di tracciato record
                        If Not _DtTracciato Is Nothing AndAlso _DtTracciato.Rows.Count > 0 Then

                            ' The filter is applied to the detail that SelezionaRigaOrdine left in
                            ' _DtDettaglio, keeping only the current publisher's rows.
                            Dim Dt As DataView = _DtDettaglio.DefaultView

                            Dim Query As String
                            Query = " CODED= " & DGvOrdiniConEditore.Rows(indiceEd).Cells("CODED").Value

                            Dt.RowFilter = Query

                            _FilePath = _DtTracciato.Rows(0)("FilePath").ToString.Trim

                            _NomeFilePerEsportazione = _DtTracciato.Rows(0)("NomeFile").ToString.Trim

                            ' The client code comes from the distributor of the selected
                            ' publisher-grid row, not necessarily the row at indiceEd.
                            Dim _CodDistr As Integer = DGvOrdiniConEditore.SelectedRows(0).Cells("CodDistr").Value

                            Dim _Distr As New ANADIS0F(_CodDistr)

                            EsportaFile(_FilePath, _Distr.CodCli, _NomeFilePerEsportazione, Dt.ToTable, _PathEsportazione)

                        End If

                    End If

                End If

            Next


            'caricamento precedente senza check

            'originale in mod
            If CkIncludi.Checked = True Then

                ' At indiceEd 0 the current _DtDettaglio is copied as it stands, replacing earlier
                ' content; later publishers are reloaded through _CodEditore and PopolaDettaglio
                ' and merged.
                For indiceEd As Integer = 0 To DGvOrdiniConEditore.RowCount - 1

                    If indiceEd = 0 Then

                        _DtAppoggio = _DtDettaglio.Copy

                    Else

                        _CodEditore = DGvOrdiniConEditore.Rows(indiceEd).Cells("CODED").Value

                        PopolaDettaglio()

                        _DtAppoggio.Merge(_DtDettaglio)

                    End If

                Next

            Else

                ' Without CkIncludi, the first order row starts the table and each later row's
                ' detail is merged into it.
                If riga = 0 Then

                    _DtAppoggio = _DtDettaglio.Copy

                Else

                    _DtAppoggio.Merge(_DtDettaglio)

                End If

            End If

        Next


        ' A definitive print marks orders as evaded. It gathers the book codes from the first
        ' column of _DtOrdini and the source states 0, 50 and 100, then queries the grouped orders
        ' joined with books for the chosen date.
        If _StampaDefinitiva Then

            Me.lblWait.Text = "...   AGGIORNAMENTO EVASIONE ORDINI IN CORSO ATTENDERE ...."

            Me.lblWait.Refresh()

            Dim IntArray_CodiceLibro As Integer() = Nothing

            ' Upper bound 2 gives three elements, one per state.
            Dim StatoOrdineIn_Arr(2) As Integer
            StatoOrdineIn_Arr(0) = 0
            StatoOrdineIn_Arr(1) = 50
            StatoOrdineIn_Arr(2) = 100

            ' The array is sized to the order rows; an empty _DtOrdini gives a zero-length array.
            Array.Resize(IntArray_CodiceLibro, _DtOrdini.Rows.Count)

            For indiceLibro As Integer = 0 To _DtOrdini.Rows.Count - 1

                ' The first column is converted implicitly to Integer, so a non-numeric value
                ' throws.
                IntArray_CodiceLibro(indiceLibro) = _DtOrdini.Rows(indiceLibro).Item(0)

            Next


            Dim _Ord As New TBL_ORDINI

            _Ord.DATAINS = Nothing

            _Ord.DATAMOD = Nothing

            _Ord.DATAORD = CDate(ComboDateOrdini.SelectedValue.ToString.Trim)

            Dim _DtOrdiniLibri As DataTable = _Ord._GetRecordJoinLibriGroupBy_AsDataTable(_Ord, StatoOrdineIn_Arr, IntArray_CodiceLibro, _pErrore, False)

            For Each RigaLibro As DataRow In _DtOrdiniLibri.Rows

                Dim Singolo As New TBL_ORDINI

                Singolo.Isbn = RigaLibro("Isbn").ToString.Trim.ToUpper

                Singolo.DATAINS = Nothing

                Singolo.DATAMOD = Nothing

                Singolo.DATAORD = CDate(_DataSelezionata)

                ' Each lookup matches ISBN, the selected date and the reservation key from the
                ' grouped row.
                Singolo.FkPrenotazine = RigaLibro("FkPrenotazione")

                Dim DtSingolo As DataTable = Singolo._GetRecord_AsDataTable(Singolo, _pErrore, False)

                If Not DtSingolo Is Nothing AndAlso DtSingolo.Rows.Count > 0 Then

                    ' Only the first matching record is updated here, while the single-distributor
                    ' handler updates every match.
                    Singolo = New TBL_ORDINI(DtSingolo.Rows(0)("Id"), _pErrore)

                    Dim FkPre As Integer = Singolo.FkPrenotazine
                    ' Both branches set state 500 and the same text, so whether there is a
                    ' reservation does not change the result.
                    If FkPre > 0 Then

                        Singolo.FK_STATO = 500

                        Singolo.STATO = "Ordine Evaso"

                    Else

                        Singolo.FK_STATO = 500

                        Singolo.STATO = "Ordine Evaso"

                    End If

                    Singolo.isStampato = True

                    Singolo._ModificaById(Singolo, _pErrore)

                End If

            Next

        End If

        'puliamo la cartella file
        'genera in excel

        If Directory.Exists(_PathEsportazione) Then

            ' Same conversion as in the single-distributor print: each *.TMP file becomes Excel
            ' and is deleted only when the conversion succeeded.
            Dim _Utility As New FileUtility.Utility

            Dim Fi As String() = _Utility.getListaFile(_PathEsportazione, "*.TMP")

            If Fi.Length > 0 Then

                For i As Integer = 0 To Fi.Length - 1

                    Dim fileLetto As String

                    fileLetto = _Utility.LeggiFile(Fi(i))

                    Dim vettoreLinee As String() = fileLetto.Split(Environment.NewLine)

                    trasfomaInExcel(vettoreLinee, i, Fi(i))

                    PublicVariabili._pErrore = ""

                    If _ConversioneExcelRiuscita Then _Utility.DeleteFile(Fi(i), PublicVariabili._pErrore)

                Next

            End If

        End If

        '-----------------------------------------

        Me.Cursor = Cursors.WaitCursor

        Me.lblWait.Text = "...   AVVIO LANCIO STAMPA  IN CORSO ATTENDERE ...."

        Me.lblWait.Refresh()

        If _StampaDefinitiva Then

            ' After a definitive print the rows just set to 500 are evaded, so the check box is
            ' set and its value goes to the report as the include-evaded flag.
            CkOrdiniEvasi.Checked = True

        End If

        ' Passing -1 for the distributor and the row index selects the all-rows report without a
        ' specific selection.
        Dim Form As New FrmStampeOrdini("STAMPAORDINETUTTELERIGHE", _DtOrdini, _
         -1, ComboDateOrdini.SelectedValue.ToString.Trim, _
          -1, "Stampa Tutte Le Righe  Del " & ComboDateOrdini.SelectedValue.ToString.Trim, CkOrdiniEvasi.Checked, _
          _StampaDefinitiva)

        Form.ShowDialog()

        Me.lblWait.Visible = False

        lblWait.Refresh()

        Me.Cursor = Cursors.Arrow

        If _FlagEsportaFile Then

            ' _FilePath holds its last value here, either from the options form or from the last
            ' record layout used.
            If _FilePath.Trim.Length > 0 Then

                If Not _PathEsportazione Is Nothing AndAlso Not _PathEsportazione.Trim.Length = 0 Then

                    If BookMessageBox.ShowQuestion("Apertura Directory", "Si desidera aprire la directory in cui si è esportato il File ?", "", "") = System.Windows.Forms.DialogResult.Yes Then

                        System.Diagnostics.Process.Start(_PathEsportazione + "\")

                    End If

                End If

            End If

        End If

        If _StampaDefinitiva Then

            ' The double flip leaves the check box checked but goes through two state changes, so
            ' whatever is tied to them runs again.
            CkOrdiniEvasi.Checked = Not CkOrdiniEvasi.Checked

            CkOrdiniEvasi.Checked = Not CkOrdiniEvasi.Checked

        End If


    End Sub


    Private Sub TStampa_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TStampa.MouseHover

        ' The drop-down opens on hover, so no click is needed.
        TStampa.ShowDropDown()

    End Sub


#End Region

#Region "Modifiche"

    ''' <summary>
    ''' Moves the selected publisher's orders from the current date to a new one and reloads the
    ''' grid.
    ''' </summary>
    Private Sub T_modificaDataEdSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_modificaDataEdSel.Click


        'apro il msg di modifica data

        'recupero la data

        'Eseguo la modifica
        If CkOrdiniEvasi.Checked Then

            ' The move is refused while evaded orders are shown.
            MessageBox.Show("attenzione" & vbCrLf & "si sta provando a spostare la data con il check INCLUDI ORDINI EVASI" & vbCrLf & "Despuntare la il Check e poi proseguire", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub

        End If

        Dim Titolo As String = "Modifica Ordine Per Editore " & DGvOrdiniConEditore.SelectedRows(0).Cells("Editore").Value.ToString

        Dim FrmData As New FrmCambiaData(Titolo)

        FrmData.ShowDialog()

        'apro Dialog

        Dim Data As String = FrmData._dataSelezionata

        FrmData.Close()

        FrmData.Dispose()

        ' FrmCambiaData returns "XXX" when no new date was chosen.
        If Data = "XXX" Then

            'se non voglio cambiare data
            Exit Sub

        End If

        Me.lblWait.Visible = True

        Me.lblWait.Refresh()

        ' DoEvents lets the label paint before the update starts.
        Application.DoEvents()


        Dim _CodDistr As Integer = DGvOrdiniConEditore.SelectedRows(0).Cells("CodDistr").Value

        Dim _ObjDistr As ANADIS0F = New ANADIS0F(_CodDistr)

        Dim _ObjEdit As ANEDI0F = New ANEDI0F(DGvOrdiniConEditore.SelectedRows(0).Cells("CodeD").Value)

        Dim _Prenota As New TBL_ORDINI


        ' The orders to move are chosen by publisher code, current order date and its year.
        _Prenota.CODED = _ObjEdit.CODED

        _Prenota.DATAORD = _DataSelezionata

        ' ANNO is the year of the current order date, so an order dated in year Y gives ANNO = Y.
        _Prenota.ANNO = _Prenota.DATAORD.Year

        'modificare la data

        _pErrore = ""
        ' CDate turns the returned text into the new date, which throws if the text is not a date.
        _Prenota._ModificaDataOrdine(_Prenota, CDate(Data), _pErrore)

        ' The selected date is read again from the combo and the grid reloaded, so the moved
        ' orders drop out of the current list; TAnnulla is then enabled.
        _DataSelezionata = ComboDateOrdini.SelectedValue.ToString.Trim

        Me.ConnettiGrigliaOrdini(_DataSelezionata)

        TAnnulla.Enabled = True

        Me.lblWait.Visible = False

        Me.lblWait.Refresh()

    End Sub


#End Region


End Class
