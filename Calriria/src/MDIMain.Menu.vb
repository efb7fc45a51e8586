' Handles the ribbon, tab and shortcut clicks of the MDI main window. Each handler opens a child
' form inside this window, shows a modal dialog, or brings an already open form forward. Most
' openers first call GestoreForm.Controlli.Finestra.VerificaFormAperto with the form's name and
' stop if it reports the form open, so each name gets at most one instance through these handlers.
' Tab handlers instead scan Application.OpenForms by upper-cased name, minimize every child
' through MinimizzaTuttiForm and then restore the first match. Order maintenance and class
' adoptions are closed before related forms are opened, and the import, web update and logout
' paths close every child through ChiudiTUTTIForm. The remaining handlers run tasks that read the
' shared _pErrore, the InfoAzienda configuration and the Var* connection values.
Imports File = System.IO.File
Imports Dir = System.IO.Directory
Imports FileInfo = System.IO.FileInfo
Imports DirectoryInfo = System.IO.DirectoryInfo
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary
Imports Book.Strutture

Partial Public Class MDIMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

#Region "DICHIARAZIONE"

    ''' <summary>
    ''' Opens the books-by-title registry as a maximized MDI child. The open check runs before the
    ''' wait cursor is set, so an early exit leaves the cursor as it was. Show is non-modal and
    ''' returns at once, so the Arrow cursor comes back as soon as the form is displayed.
    ''' </summary>
    Private Sub BI_AnaLibri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_AnaLibri.Click

        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto(FrmAnagraficaLibrixTitolo.Name, False, False) = True Then Exit Sub

        Me.Cursor = Cursors.WaitCursor


        Dim _FrmAnalibri As New FrmAnagraficaLibrixTitolo
        _FrmAnalibri.MdiParent = Me
        _FrmAnalibri.WindowState = FormWindowState.Maximized
        _FrmAnalibri.Show()
 
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same opening as BI_AnaLibri_Click, shared by the ribbon item and the Sh_AnagraficaLibri
    ''' shortcut, but it never changes the cursor.
    ''' </summary>
    Private Sub BI_LibriTitoloAutore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_LibriTitoloAutore.Click, Sh_AnagraficaLibri.Click

        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto(FrmAnagraficaLibrixTitolo.Name, False, False) = True Then Exit Sub

        Dim _FrmAnalibri As New FrmAnagraficaLibrixTitolo
        _FrmAnalibri.MdiParent = Me
        _FrmAnalibri.WindowState = FormWindowState.Maximized
        _FrmAnalibri.Show()

    End Sub

    'TAB MAGAZZINO
    Private Sub Tab_Magazzino_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_Magazzino.Click
        ' Only the first open form named FRMMAGAZZINO, compared upper-case, is handled, and Exit
        ' For stops the scan. It is restored to Normal, while the other tab handlers maximize
        ' their form. If no such form is open, the click does nothing.
        Dim _Frm As Form
        For Each _Frm In Application.OpenForms
            Select Case _Frm.Name.ToString.ToUpper
                Case "FRMMAGAZZINO"
                    GestoreForm.Controlli.Finestra.MinimizzaTuttiForm(Me)
                    _Frm.WindowState = FormWindowState.Normal
                    Exit For
                Case Else
                    'Nulla Da Fare
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The movements list is opened non-modal as an MDI child and keeps its default window state.
    ''' </summary>
    Private Sub Bi_ListaMovimenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bi_ListaMovimenti.Click

        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmMovimenti", False, False) = True Then Exit Sub

        Dim _frmMov As New FrmMovimenti
        _frmMov.MdiParent = Me
        _frmMov.Show()

    End Sub

    ''' <summary>
    ''' A customer return runs in a modal dialog built with a mode string. Because ShowDialog blocks
    ''' the main window until it closes, no open-instance check is made.
    ''' </summary>
    Private Sub Btn_ResoCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_ResoCliente.Click

        Dim _frm As New FrmAddCaricoReso("RESO DA CLIENTE")
        _frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' A return to the warehouse uses the unload dialog with its own mode string. Like the customer
    ''' return, it is modal and has no open-instance check.
    ''' </summary>
    Private Sub Brn_resoaFornitore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Brn_resoaFornitore.Click

        Dim _frm As New frmAddScarico("RESO MAGAZZINO")
        _frm.ShowDialog()

    End Sub

    ''' <summary>
    ''' FrmMagazzino opened here is the same form that Tab_Magazzino_Click brings forward by name.
    ''' </summary>
    Private Sub BI_GestioneCarico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_GestioneCarico.Click

        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmMagazzino", False, False) = True Then Exit Sub

        Dim _frmCarico As New FrmMagazzino
        _frmCarico.MdiParent = Me
        _frmCarico.Show()

    End Sub

    ''' <summary>
    ''' The discount table follows the usual pattern: check by name, then open it as an MDI child.
    ''' </summary>
    Private Sub BI_TabellaSconti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_TabellaSconti.Click


        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmTabellaSconti", False, False) = True Then Exit Sub

        Dim _frmsco As New FrmTabellaSconti
        _frmsco.MdiParent = Me
        _frmsco.Show()

    End Sub

    ''' <summary>
    ''' The invoice archive is opened the same way; a second click while it is open returns at the
    ''' check.
    ''' </summary>
    Private Sub BI_ArchivioFatture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_ArchivioFatture.Click


        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmFatturazione", False, False) = True Then Exit Sub

        Dim _frm As New FrmFatturazione
        _frm.MdiParent = Me
        _frm.Show()

    End Sub
#End Region

#Region "PRENOTAZIONI"
    ''' <summary>
    ''' Same scan as the warehouse tab, but the matched bookings form is maximized.
    ''' </summary>
    Private Sub Tab_Prenotazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_Prenotazioni.Click
        Dim _Frm As Form
        For Each _Frm In Application.OpenForms
            Select Case _Frm.Name.ToString.ToUpper
                Case "FRMPRENOTAZIONI"
                    GestoreForm.Controlli.Finestra.MinimizzaTuttiForm(Me)
                    _Frm.WindowState = FormWindowState.Maximized
                    Exit For
                Case Else
                    'Nulla Da Fare
            End Select
        Next
    End Sub

    ''' <summary>
    ''' The ribbon item and the SH_Prenotazioni shortcut share this handler. Order maintenance is
    ''' closed first, so this handler never leaves the two forms open together. BI_Prenotazioni is
    ''' disabled before the form opens so the ribbon item cannot start another one, and nothing in
    ''' this file enables it again.
    ''' </summary>
    Private Sub BI_Prenotazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Prenotazioni.Click, SH_Prenotazioni.Click
        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmPrenotazioni", False, False) = True Then Exit Sub

        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmManutenzioneOrdini", False, False) = True Then
            GestoreForm.Controlli.Finestra.ChiudiForm(Me, "FrmManutenzioneOrdini")
        End If

        BI_Prenotazioni.Enabled = False

        Dim _FrmPren As New FrmPrenotazioni
        _FrmPren.MdiParent = Me
        _FrmPren.Show()
    End Sub

    ''' <summary>
    ''' Any of three order-related names matches. Whichever comes first in OpenForms is maximized
    ''' and the rest stay minimized.
    ''' </summary>
    Private Sub Tab_Ordini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_Ordini.Click
        Dim _Frm As Form
        For Each _Frm In Application.OpenForms
            Select Case _Frm.Name.ToString.ToUpper
                Case "FRMORDINIDAPREN", "FRMRICEVUTI", "FRMMANUTENZIONEORDINI"
                    GestoreForm.Controlli.Finestra.MinimizzaTuttiForm(Me)
                    _Frm.WindowState = FormWindowState.Maximized
                    Exit For
                Case Else
                    'Nulla Da Fare
            End Select
        Next
    End Sub


    ' ORDINI E PRENOTAZIONI
    Private Sub BI_GenerazioneOrdiniPrenotazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_GenerazioneOrdiniPrenotazione.Click

        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto(FrmOrdiniDaPren.Name, False, False) = True Then Exit Sub

        ' Order generation is modal. Its _Esito flag is read after ShowDialog returns and before
        ' Close, while the form object is still available.
        Dim _Ordini As New FrmOrdiniDaPren
        _Ordini.ShowDialog()

        Dim EsitoGenerazione As Boolean = _Ordini._Esito
        _Ordini.Close()

        ' On success, maintenance and class adoptions are closed and a fresh maximized maintenance
        ' form is opened. These checks pass True as the third argument where the plain openers
        ' pass False. If generation did not succeed, nothing further happens.
        If EsitoGenerazione = True Then
            If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmManutenzioneOrdini", False, True) = True Then
                GestoreForm.Controlli.Finestra.ChiudiForm(Me, "FrmManutenzioneOrdini")
            End If

            If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmAdozioniPerClassi", False, True) = True Then
                GestoreForm.Controlli.Finestra.ChiudiForm(Me, "FrmAdozioniPerClassi")
            End If

            Dim _FrmMan As New FrmManutenzioneOrdini
            _FrmMan.MdiParent = Me
            _FrmMan.WindowState = FormWindowState.Maximized
            _FrmMan.Show()
        End If
        

    End Sub

    ''' <summary>
    ''' Received goods opens as a non-modal MDI child after the usual name check.
    ''' </summary>
    Private Sub BI_Ricevuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Ricevuto.Click

        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmRicevuti", False, False) = True Then Exit Sub

        Dim _FrmReicevuto As New FrmRicevuti
        _FrmReicevuto.MdiParent = Me
        _FrmReicevuto.Show()

    End Sub
    ' FINE ORDINI


    'RIASSORTIMENTO
    Private Sub BI_Riassortimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Riassortimento.Click


        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmNuovoOrdineRiassortimento", False, False) = True Then Exit Sub

        ' Restocking orders open as a non-modal MDI child; the name check above stops a second
        ' instance.
        Dim _Riassortimento As New FrmNuovoOrdineRiassortimento
        _Riassortimento.MdiParent = Me
        _Riassortimento.Show()

    End Sub

    ''' <summary>
    ''' Order maintenance and class adoptions may not be open together. If adoptions is open, the
    ''' user is asked: No ends the handler with nothing changed, and Yes closes adoptions before
    ''' maintenance opens maximized.
    ''' </summary>
    Private Sub BI_ManutenzioneOrdini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_ManutenzioneOrdini.Click


        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmManutenzioneOrdini", False, False) = True Then Exit Sub


        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmAdozioniPerClassi", False, True) = True Then
            If MessageBox.Show("Attenzione !!!" & vbCrLf &
                "La maschera di Manutenzione ordini non puo essere aperta con la maschera Adozioni per Classe Aperta " & vbCrLf &
                "Chiudere la maschera Adozioni per classe?", "Chiusura Adozioni Per Classe", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

            GestoreForm.Controlli.Finestra.ChiudiForm(Me, "FrmAdozioniPerClassi")
        End If


        Dim _FrmMan As New FrmManutenzioneOrdini
        _FrmMan.MdiParent = Me
        _FrmMan.WindowState = FormWindowState.Maximized
        _FrmMan.Show()

    End Sub
#End Region


#Region "ADOZIONI"
    ''' <summary>
    ''' Two names lead to the same action in separate cases. The first of them met in OpenForms
    ''' order is maximized and the scan stops.
    ''' </summary>
    Private Sub Tab_Adozioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_Adozioni.Click
        Dim _Frm As Form
        For Each _Frm In Application.OpenForms
            Select Case _Frm.Name.ToString.ToUpper
                Case "FRMADOZIONIPERCLASSI"
                    GestoreForm.Controlli.Finestra.MinimizzaTuttiForm(Me)
                    _Frm.WindowState = FormWindowState.Maximized
                    Exit For
                Case "FRMCERCASCUOLE"
                    GestoreForm.Controlli.Finestra.MinimizzaTuttiForm(Me)
                    _Frm.WindowState = FormWindowState.Maximized
                    Exit For
                Case Else
                    'Nulla Da Fare
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Class adoptions opens non-modal after the usual check; it takes no data, unlike the
    ''' constructor used by the school map.
    ''' </summary>
    Private Sub BI_InserimentoClassi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_InserimentoClassi.Click


        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmAdozioniPerClassi", False, False) = True Then Exit Sub


        Dim _frmadozioni As New FrmAdozioniPerClassi
        _frmadozioni.MdiParent = Me
        _frmadozioni.Show()

    End Sub

    ''' <summary>
    ''' The adoption file folder is PathApplicazione followed by CodiceMacchina and a backslash. For
    ''' example, "C:\App\" with code "M1" gives "C:\App\M1\". If that folder is missing the import
    ''' stops before anything is closed.
    ''' </summary>
    Private Sub BI_ImportaOdizioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_ImportaOdizioni.Click

        Dim PathFileAdozione As String = PublicDir.PathApplicazione & InfoAzienda._cAppConfig.CodiceMacchina & "\"
        If Dir.Exists(PathFileAdozione) = False Then
            BookMessageBox.ShowAlert("File Adozioni Non Esistente", "Attenzione non esiste la directory contente il File Adozioni")
            Exit Sub
        End If

        ' Answering No stops the import before any window is closed. Only after Yes are all
        ' children closed and the modal import dialog shown.
        If BookMessageBox.ShowQuestion("Chiusura Maschere Demo", "<b>Attenzione</b><br/> La funzione di importazione Adozione comporta la chiusera di tutti i Form.<br/>Se vi sono maschera aperta tutti dati verranno persi<br/>" &
                                       "<b>Si desidera Continuare con la funzione di Importazine Adozioni ?</b> <br/>" &
                                       "<br/>N.B E' consigliato riscaricare l'archivio Libri dal Server della servizi Editoriali", "", "") = System.Windows.Forms.DialogResult.No Then Exit Sub

        'CHIUDE TUTTE LE ALTRE MASCHERE 
        GestoreForm.Controlli.Finestra.ChiudiTUTTIForm(Me)

        Dim _Frm As New FrmImportAdozioni

        _Frm.ShowDialog()
    End Sub

    'APRI LA RICERCA DELLA SCUOLA E POPOLA IL GRID DA CONTROLLO TABELLE
    Private Sub BI_MappaScuole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_MappaScuole.Click
        'CHIAMA LA FUNZIONE PER VERIFICARE SE FINESTRE E GIA' APERTE 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmCercaScuole", False, False) = True Then Exit Sub

        ' The school search runs modally in the TIPO_ADOZIONICONCLASSE mode. After it closes, the
        ' id, class, section and type code are copied out before the form is disposed. A type code
        ' that CInt cannot convert, such as "" or "abc", becomes -1.
        Dim _FrmScuole As New FrmCercaScuole("TIPO_ADOZIONICONCLASSE", -1, "", True)
        _FrmScuole.ShowDialog()
        Dim _idscuola As Integer = _FrmScuole._idScuola
        Dim _Classe As String = _FrmScuole._Descrizione1
        Dim _Sezione As String = _FrmScuole._Descrizione2
        Dim _TipoScuola As Integer = -1
        Try
            _TipoScuola = CInt(_FrmScuole._Codicestr)
        Catch ex As Exception
            _TipoScuola = -1
        End Try
        _FrmScuole.Close()
        _FrmScuole.Dispose()

        ' A negative id means no school was chosen, so the handler leaves before any form is
        ' closed.
        If _idscuola < 0 Then
            Exit Sub
        End If

        'CHIUDI FORM SE E APERTO 
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmManutenzioneOrdini", False, True) = True Then
            GestoreForm.Controlli.Finestra.ChiudiForm(Me, "FrmManutenzioneOrdini")
        End If
        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmAdozioniPerClassi", False, True) = True Then
            GestoreForm.Controlli.Finestra.ChiudiForm(Me, "FrmAdozioniPerClassi")
        End If
        ' The adoption filter carries class, section and school, and SPE holds the school type.
        ' Worked cases: code "2" gives SPE 2, code "0" gives -1, and an unconvertible code gives
        ' -1 from the Catch.
        Dim _AdoUltimo As New dbutility.CalriRia.Database.Mapping.ANADO0F
        _AdoUltimo.CLASSE = _Classe
        _AdoUltimo.SEZ = _Sezione

        Dim _Libri As New dbutility.CalriRia.Database.Mapping.ANLIB0F

        _AdoUltimo.CODSCU = _idscuola

        ' The string compare maps only 0 to -1. Any other value passes through, including -1 from
        ' a failed conversion, because "-1" is not "0".
        If _TipoScuola.ToString <> "0" Then
            _AdoUltimo.SPE = _TipoScuola
        Else
            _AdoUltimo.SPE = -1
        End If


        ' The shared _pErrore is cleared so that only this query's error text is left in it.
        _pErrore = ""
        Dim _dt As DataTable = _AdoUltimo.GetRecordJoinRicerca_AsDataTable(_AdoUltimo, _Libri, _pErrore, True)

        'apre direttamente la funzione per le adozioni 
        Dim _Frm As New FrmAdozioniPerClassi(_dt, _idscuola, CInt(_Classe), _Sezione, _AdoUltimo.SPE, True)
     
        _Frm.MdiParent = Me
        _Frm.Show()

    End Sub

    ''' <summary>
    ''' The SH_Adozioni shortcut opens an empty class adoptions form, the same as
    ''' BI_InserimentoClassi.
    ''' </summary>
    Private Sub SH_Adozioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SH_Adozioni.Click

        If GestoreForm.Controlli.Finestra.VerificaFormAperto("FrmAdozioniPerClassi", False, False) = True Then Exit Sub

        Dim _frmadozioni As New FrmAdozioniPerClassi
        _frmadozioni.MdiParent = Me
        _frmadozioni.Show()

    End Sub

#End Region

#Region "Carichi e Scarichi"

#End Region

#Region "FATTURE"

#End Region

#Region "LIBRI E EDITORI "

#End Region

#Region " BI_CompattaArchivi_Click Backup Prodotto "
    ''' <summary>
    ''' The backup asks first, then connects using the instance and database names. User and
    ''' password are parsed from VarConnectionString with SqlConnectionStringBuilder, which returns
    ''' empty strings for keys the string does not contain.
    ''' </summary>
    Private Sub BI_CompattaArchivi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_CompattaArchivi.Click

        If MessageBox.Show("Attenzione L'operazione potrebbe impiegare diversi minuti" & vbCrLf &
                           "Continuare? ", "Backup ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then Exit Sub

        Dim _MsgErrore As String = String.Empty
        Dim Bk As New SqlBackup.Backup
        Dim _Server As String = VarNomeIstanza
        Dim _NomeDb As String = VarNameDb
        Dim _User As String = New SqlClient.SqlConnectionStringBuilder(VarConnectionString).UserID
        Dim _pwd As String = New SqlClient.SqlConnectionStringBuilder(VarConnectionString).Password
        ' A failed connection shows the message filled by Connect and stops before any backup is
        ' attempted.
        If Bk.Connect(_Server, _NomeDb, _User, _pwd, _MsgErrore) = False Then
            MessageBox.Show(_MsgErrore, "Connessione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If


        'ESEGUI IL BACUP 
        Dim _Errore As String = ""
        ' On failure only _MsgErrore is shown; the separate _Errore text is never displayed.
        If Bk.EseguiBackup(_MsgErrore, _Errore) = False Then
            MessageBox.Show(_MsgErrore, "Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        MessageBox.Show("Procedura completata con successo!!!", "Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

#Region "ATTRIBUZIONE DISTRIBUTORI EDITORI PER PROVINCIA"
    Private Sub BI_AttribDistributoriEditori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_AttribDistributoriEditori.Click

        ' The generic search runs in the PROVINCE_AUTORE_DISTRIB mode. The selection flag and
        ' province id are read before the form is closed and disposed, and an unselected search
        ' ends the handler.
        Dim _Frm As New FrmCercaGenerico("Cerca Provincia - Attribuzione Distributori/Editori Per Provincia", "Seleziona un Provincia e Clicca su <b>SELEZIONA</b>", "", "PROVINCE_AUTORE_DISTRIB")
        _Frm.ShowDialog()
        Dim bSelezionato As Boolean = _Frm._Selezionato
        Dim idprovincia As Integer = _Frm._id
        _Frm.Close()
        _Frm.Dispose()

        If bSelezionato = False Then Exit Sub


        ' Distributor and publisher rows are read for the chosen province. A Nothing or empty
        ' table leads to the "Nessun Dato" message instead of the save dialog.
        Dim _Provincia As New dbutility.CalriRia.Database.Mapping.ANRDIS0F
        _Provincia.IDPROVINCIA = idprovincia
        Dim _dt As DataTable = _Provincia._GetRecord(_Provincia, _pErrore)

        If _dt Is Nothing = False AndAlso _dt.Rows.Count > 0 Then
            ' After the modal save dialog closes, the publisher registry opens maximized unless
            ' one is already open.
            Dim _FrmSalvataggio As New FrmSalvataggio_AnaEdi_Distrib(_dt)
            _FrmSalvataggio.ShowDialog()
            'APRI  MASCHERA  RICERCA RICERCA
            If GestoreForm.Controlli.Finestra.VerificaFormAperto(FRmAnagraficaEditori.Name, False, False) = True Then Exit Sub

            Dim _FRmAnagraficaEDITORI As New FRmAnagraficaEditori
            _FRmAnagraficaEDITORI.MdiParent = Me
            _FRmAnagraficaEDITORI.WindowState = FormWindowState.Maximized
            _FRmAnagraficaEDITORI.Show()

        Else
            MessageBox.Show("Nessun Dato da aggiornare", "OK", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
    End Sub

#End Region

#Region "AGGIORNAMENTO WEB"
    ''' <summary>
    ''' When downloading archives is not enabled, the licence key decides. "I" reports a renewal in
    ''' progress and stops. "R" falls through to the update. Any other key offers a purchase: No
    ''' stops, and Yes opens the request form and then stops. So without the flag, only "R" reaches
    ''' the update.
    ''' </summary>
    Private Sub BI_AggiornaWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_AggiornaWeb.Click
        'CONTROLLA SE E' ABILITATO AD INVIARE E SCARICARE DATI 
        If InfoAzienda.FlaAbilitaScaricoArchivi = False Then
            Select Case InfoAzienda._cAppConfig.Key
                Case "I"
                    BookMessageBox.ShowInformation("Attenzione", "La sua richiesta di Rinnovo Licenza per l'anno <b>" & InfoAzienda._cAppConfig.AnnoScolastico & "</b><br/>è in corso di lavorazione ")
                    Exit Sub

                Case "R"

                Case Else
                    If BookMessageBox.ShowQuestion("Aggiornamento Archivi di Base", "Gentile Cliente, per poter usufruire dell'aggiornamento anagrafiche della Ns. Azienda occorre <b>rinnovare la licenza d'uso per l'anno " & InfoAzienda._cAppConfig.AnnoScolastico & ".</b><br/>" & _
                                           "Desidera Acquistarla?<br/>" & _
                                           "Cliccare sul pulsante <b>SI</b> per procedere con l'acquisto <br/>" & _
                                           "Cliccare sul pulsante <font color='#C0504D'><b>NO</b></font> per continuare a lavorare con i vecchi archivi", "", "") = System.Windows.Forms.DialogResult.No Then Exit Sub

                    Dim _FrmRichiesta As New FrmImviaRichiesta
                    _FrmRichiesta.ShowDialog()
                    Exit Sub
            End Select


        End If

        ' This confirmation comes before anything is closed or opened, so No leaves every window
        ' as it was.
        If BookMessageBox.ShowQuestion("Chiusura Finestre", "Tutte le finestre eventualmente Aperte <b>Verranno chiuse!</b><br/> Continuare?", "", "") = System.Windows.Forms.DialogResult.No Then Exit Sub

        Dim _Frm As Form
        ' An update form already open is brought forward instead of opening a second one.
        For Each _Frm In Application.OpenForms
            Select Case _Frm.Name.ToString.ToUpper
                Case "FRMAGGIORNAWEB"
                    GestoreForm.Controlli.Finestra.MinimizzaTuttiForm(Me)
                    _Frm.WindowState = FormWindowState.Maximized
                    ' Exit Sub here also skips the ChiudiTUTTIForm call below, so in this case the
                    ' other windows stay open.
                    Exit Sub
                Case Else
                    'Nulla Da Fare
            End Select
        Next

        ' The other windows are closed, as the question above says.
        GestoreForm.Controlli.Finestra.ChiudiTUTTIForm(Me)

        ' A new update form is created with False and shown in Normal state, after every other
        ' child has been closed.
        Dim _Frmnew As New FrmAggiornaWeb(False)
        _Frmnew.MdiParent = Me
        _Frmnew.WindowState = FormWindowState.Normal
        _Frmnew.Show()

    End Sub
#End Region

#Region "REGISTRAZIONE "
    ''' <summary>
    ''' The scan restores a form if one with the name FRMSCHEDARESTRAZIONE is open, but a new modal
    ''' registration form is opened afterwards in every case.
    ''' </summary>
    Private Sub BI_SchedaRegistrazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_SchedaRegistrazione.Click

        Dim _Frm As Form
        For Each _Frm In Application.OpenForms
            Select Case _Frm.Name.ToString.ToUpper
                Case "FRMSCHEDARESTRAZIONE"
                    GestoreForm.Controlli.Finestra.MinimizzaTuttiForm(Me)
                    _Frm.WindowState = FormWindowState.Maximized
                    Exit For
                Case Else
                    'Nulla Da Fare
            End Select
        Next

        Dim _FrmNew As New FrmSchedaRegistrazione
        _FrmNew.ShowDialog()
        ' After registration, the status label shows the first row's Comune from the work-town
        ' filter table. Any exception, for example when the table has no rows, leaves the label
        ' unchanged.
        Try
            TComuneLaovoro.Text = " Comune Lavoro :" & PublicDataTable.pFiltriComuniLavoro.Rows(0).Item("Comune").ToString.Trim
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The registration is loaded from APP_CONFIG, and a negative IdCliente means it was never
    ''' completed, so the handler stops. Otherwise the web service is asked for a registry entry by
    ''' VAT number.
    ''' </summary>
    Private Sub BI_IntegraCat2011_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_IntegraCat2011.Click
        Dim str_msgErrore As String = ""
        Dim _ServizioAnaDitte As New WS_BOOK1.Service


        Dim APPConfigART As New dbutility.CalriRia.Database.Mapping.APP_CONFIG(True, _pErrore)
        If APPConfigART.IdCliente < 0 Then
            MessageBox.Show("Scheda di registrazione non effettuata ", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim ANADITTE As New WS_BOOK1.Anagrafica_Book
        Dim _dt As DataTable = _ServizioAnaDitte.BOOKREV_VerificaPartitaIVa("<SERVICE_KEY>", APPConfigART.Part_Iva, str_msgErrore)
        ' When no entry is found, one is built from the local configuration and inserted. CAP
        ' comes from InfoAzienda rather than APPConfigART. The returned id then links a licence
        ' for the current year with package "A".
        If _dt Is Nothing OrElse _dt.Rows.Count = 0 Then
            Dim _ANADITTE_NEW As New WS_BOOK1.Anagrafica_Book
            ANADITTE.CAP = InfoAzienda._cAppConfig.Cap.ToString()
            ANADITTE.CodFisc_Piva = APPConfigART.Part_Iva.ToString
            ANADITTE.Comune = APPConfigART.Citta.ToString
            ANADITTE.Contatto = ""
            ANADITTE.EMail = APPConfigART.Email.ToString
            ANADITTE.Fax = APPConfigART.TelFax.ToString
            ANADITTE.Indirizzo = APPConfigART.Indirizzo.ToString
            ANADITTE.Internet = APPConfigART.Sito.ToString
            ANADITTE.Provincia = APPConfigART.Provincia.ToString
            ANADITTE.RagSoc = APPConfigART.RagSoc.Trim
            ANADITTE.Telefono = APPConfigART.TelUff1.ToString
            ANADITTE.Telefono2 = APPConfigART.TelUff2.ToString
            Dim _idana As Integer = _ServizioAnaDitte.BOOKREV_Inserisci_Anagrafica("<SERVICE_KEY>", ANADITTE, str_msgErrore)
            Dim LicenzeBook As New WS_BOOK1.LicenzeSblocco_Book
            LicenzeBook.idAnagrafica = _idana
            LicenzeBook.Anno = Now.Year
            LicenzeBook.Pacchetto = "A"
            ' The licence key is the hardware id with substitutes. An empty trimmed id, or a
            ' single character other than "3", is replaced by the fixed string. For example "" and
            ' "7" are replaced, while "3" and "AB12" are kept as returned.
            Dim _CodiceHD As String = Utility.Hardware.GetHddID()
            Select Case _CodiceHD.Trim.Length
                Case 0
                    _CodiceHD = "Y23W8QMC"
                Case 1
                    If _CodiceHD.Trim <> "3" Then
                        _CodiceHD = "Y23W8QMC"
                    End If
            End Select
            LicenzeBook.CodiceKey = _CodiceHD
            LicenzeBook.ConfigurazionePC1 = ""
            LicenzeBook.ConfigurazionePC2 = ""
            LicenzeBook.ConfigurazionePC3 = ""
            ' The code returned by the licence insert becomes the local CodiceSblocco, which is
            ' saved below.
            Dim _Codcomunicato As String = _ServizioAnaDitte.BOOKREV_Inserisci_LS("<SERVICE_KEY>", LicenzeBook, str_msgErrore)
            LicenzeBook.CodiceComunicato = _Codcomunicato
            APPConfigART.CodiceSblocco = _Codcomunicato
        Else
            ' When the VAT number is already known, only IdCliente is taken from the first row's
            ' id column, and no licence is requested.
            APPConfigART.IdCliente = CInt(_dt.Rows(0).Item("id"))

        End If
       

        ' Both branches end by saving the registration. Any text collected in str_msgErrore is not
        ' shown; the closing message always appears.
        APPConfigART._AggiornaRegistrazione(APPConfigART, str_msgErrore)
        MessageBox.Show("Operazione TerminataChiudere e riaprire il programma per consentire l'allinemaneto dei controlli" & vbCrLf & "Grazie", "ok", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

#End Region

    ''' <summary>
    ''' The machine code is shown and then copied. GetHddID is called separately for each, so the
    ''' copied text comes from a second call.
    ''' </summary>
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bi_CodiceMAcchina.Click
        MessageBox.Show(Calriria.Utility.Hardware.GetHddID, "Codice Macchina", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Clipboard.Clear()
        Clipboard.SetText(Calriria.Utility.Hardware.GetHddID)
    End Sub


    ''' <summary>
    ''' Booking prices are aligned with the book records. The success message appears whatever
    ''' _pErrore holds afterwards.
    ''' </summary>
    Private Sub BI_AnagraficheDistrib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_AnagraficheDistrib.Click
        Dim Prenotazioni As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
        Prenotazioni._AllineaPrezziConLibri(_pErrore)
        BookMessageBox.ShowInformation("OK", "Operazione terminata con Successo")
    End Sub

#Region "BI_FUNZIONI "

    ''' <summary>
    ''' The services panel and its line are toggled with Not, so their state flips relative to the
    ''' current one. The expanded logo is swapped for the collapsed one, and RlogoCollapsed_Click
    ''' reverses it. Each Refresh repaints its control at once.
    ''' </summary>
    Private Sub Rlogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rlogo.Click
        RServiziEditoriali.Visible = Not RServiziEditoriali.Visible
        RServiziEditoriali.Refresh()
        LineServiziEditoriali.Visible = Not LineServiziEditoriali.Visible
        LineServiziEditoriali.Refresh()
        Rlogo.Visible = False
        Rlogo.Refresh()
        RlogoCollapsed.Visible = True
        RlogoCollapsed.Refresh()
    End Sub

    ''' <summary>
    ''' Flips the panel and line back and restores the expanded logo, mirroring Rlogo_Click.
    ''' </summary>
    Private Sub RlogoCollapsed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RlogoCollapsed.Click
        RServiziEditoriali.Visible = Not RServiziEditoriali.Visible
        RServiziEditoriali.Refresh()
        LineServiziEditoriali.Visible = Not LineServiziEditoriali.Visible
        LineServiziEditoriali.Refresh()
        Rlogo.Visible = True
        Rlogo.Refresh()
        RlogoCollapsed.Visible = False
        RlogoCollapsed.Refresh()
    End Sub

    ''' <summary>
    ''' Hides all four controls. With both logos hidden, neither logo click handler can be reached
    ''' through them afterwards.
    ''' </summary>
    Private Sub T_Nascondi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Nascondi.Click
        RServiziEditoriali.Visible = False
        RServiziEditoriali.Refresh()
        LineServiziEditoriali.Visible = False
        LineServiziEditoriali.Refresh()
        Rlogo.Visible = False
        Rlogo.Refresh()
        RlogoCollapsed.Visible = False
        RlogoCollapsed.Refresh()
    End Sub

#End Region

    ''' <summary>
    ''' The super-user dialog's _ESITO is read before the dialog is disposed. Only True opens the
    ''' modal database alignment form.
    ''' </summary>
    Private Sub Bi_ADministrator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bi_ADministrator.Click
        Dim _frmsuperuser As New FrmSuperUser
        _frmsuperuser.ShowDialog()
        Dim Esito As Boolean = _frmsuperuser._ESITO
        _frmsuperuser.Close()
        _frmsuperuser.Dispose()
        If Esito = True Then
            Dim _FrmAll As New FrmAllineaDB
            _FrmAll.ShowDialog()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Opens the mail template dialog modally in mode 1.
    ''' </summary>
    Private Sub BI_Mail_Ricevuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Mail_Ricevuto.Click
        Dim Frm As New FrmTemplateMail(1)
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Every child is closed before re-authentication starts, so no child form stays open during
    ''' login.
    ''' </summary>
    Private Sub CmdLogOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLogOut.Click
        GestoreForm.Controlli.Finestra.ChiudiTUTTIForm(Me)
        Autentificazione()
    End Sub
End Class
