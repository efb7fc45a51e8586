''' <summary>
''' Submits a purchase request for the archives, using the company details held in
''' InfoAzienda._cAppConfig, to a remote web service and by email. Confirming runs a fixed sequence:
''' a first notification mail, a registry lookup by VAT number, an update or insert of the registry
''' record, an unlock-licence record tied to the returned id, a second mail carrying that id, and
''' finally a reload and save of the configuration with Key "I". Between blocking calls LBL_scelta
''' is updated, refreshed and pumped with DoEvents so the user sees each phase. The shared _pErrore
''' collects error text from the lookup, the update, the mail sends and the config save, while the
''' local Errore receives the insert calls' errors and alone decides whether the success message is
''' shown.
''' </summary>
Public Class FrmImviaRichiesta

    ''' <summary>
    ''' Season label shown in the header on Load, filled in once by the constructor so it reflects
    ''' the year when the form was created.
    ''' </summary>
    Dim StringaPassaggioNuovoAnno As String = ""

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Addition binds tighter than concatenation, so Now.Year + 1 is evaluated first: in 2024
        ' this yields "2024/2025".
        StringaPassaggioNuovoAnno = Now.Year & "/" & Now.Year + 1
        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    Private Sub FrmImviaRichiesta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both header labels are filled with inline markup: the company name from the config here,
        ' and the request title with the season label below.
        RCliente.Text = "<b><font size='+6' color='#5C83B4'><i>" & InfoAzienda._cAppConfig.RagSoc & "</i></font></b>"
        RInvioRichiesta.Text = "<b><font size='+6'><i>Invia Richiesta Acquisto Archivi</i><br/><font color='#B02B2C'> " & StringaPassaggioNuovoAnno & "</font></font></b>"


    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        ' Dispose follows Close so the form's resources are released immediately instead of
        ' waiting for the caller.
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub cmdConferma_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdConferma.Click
        ' Cancel is disabled for the whole request; the DoEvents lets the disabled state repaint
        ' before the long sequence starts.
        cmdAnnulla.Enabled = False
        Application.DoEvents()
        LBL_scelta.Text = "Inizio Fase di Registrazione Dati Anagrafici"
        LBL_scelta.Refresh()
        Application.DoEvents()
        ' Registry record built from the current config; Contatto is always sent empty.
        Dim Anagrafica_Book As New WS_BOOK1.Anagrafica_Book
        Anagrafica_Book.CAP = InfoAzienda._cAppConfig.Cap
        Anagrafica_Book.CodFisc_Piva = InfoAzienda._cAppConfig.Part_Iva
        Anagrafica_Book.Comune = InfoAzienda._cAppConfig.Citta
        Anagrafica_Book.Contatto = ""
        Anagrafica_Book.EMail = InfoAzienda._cAppConfig.Email
        Anagrafica_Book.Fax = InfoAzienda._cAppConfig.TelFax
        Anagrafica_Book.Indirizzo = InfoAzienda._cAppConfig.Indirizzo
        Anagrafica_Book.Internet = InfoAzienda._cAppConfig.Sito
        Anagrafica_Book.Provincia = InfoAzienda._cAppConfig.Provincia
        Anagrafica_Book.RagSoc = InfoAzienda._cAppConfig.RagSoc
        Anagrafica_Book.Telefono = InfoAzienda._cAppConfig.TelUff1
        Anagrafica_Book.Telefono2 = InfoAzienda._cAppConfig.TelUff2
        Dim Errore As String = ""


        LBL_scelta.Text = " Invio Richiesta di Registrazione "
        LBL_scelta.Refresh()
        Application.DoEvents()
        ' The first mail goes out before any service call; if it fails the method only shows a
        ' warning and returns, so the registration still proceeds.
        InviaMessaggioMail1Step()

        LBL_scelta.Text = " Tentativo Connessione Con il Server Book.Server.Net"
        LBL_scelta.Refresh()
        Application.DoEvents()
        Dim ws_Book As New WS_BOOK1.Service
        _pErrore = ""
        ' A non-empty result means the VAT number is already registered, so the existing record is
        ' updated instead of inserting a new one.
        Dim Dt_Anagrafica As DataTable = ws_Book.BOOKREV_VerificaPartitaIVa("WS_PASSWORD_PLACEHOLDER", InfoAzienda._cAppConfig.Part_Iva.Trim(), _pErrore)
        ' Sentinel that stays negative unless the lookup finds a row or the insert returns an id;
        ' the check further down relies on it being below zero.
        Dim idAnagrafica As Integer = -9999
        Dim idLS As String

        If Not Dt_Anagrafica Is Nothing AndAlso Dt_Anagrafica.Rows.Count > 0 Then
            ' Only the first matching row's id is used, even if the lookup returns several.
            idAnagrafica = CInt(Dt_Anagrafica.Rows(0).Item("id"))
            Anagrafica_Book.id = idAnagrafica
            _pErrore = ""
            Dim Aggiornati As Integer = ws_Book.BOOKREV_Modifica_Anagrafica("WS_PASSWORD_PLACEHOLDER", Anagrafica_Book, _pErrore)
            ' A negative update count aborts the whole request: Cancel is re-enabled and nothing
            ' else is sent or saved.
            If Aggiornati < 0 Then
                cmdAnnulla.Enabled = True
                BookMessageBox.ShowInformation("Attenzione", "Si Sono verificati Problemi di connessione o il Server al momento <br/>non è in grado di Accettare altre richieste <br/>si prega Di riprovare Piu tardi<br/>" & Errore & "Grazie")
                Exit Sub
            End If
        Else
            ' The insert returns the new registry id, or a negative value that stops the request
            ' at the check below; its error text goes to Errore.
            idAnagrafica = ws_Book.BOOKREV_Inserisci_Anagrafica("WS_PASSWORD_PLACEHOLDER", Anagrafica_Book, Errore)
        End If
        LBL_scelta.Text = " Connessione Stabilita Con il Server Book.Server.Net"
        LBL_scelta.Refresh()
        Application.DoEvents()


        ' Reached by both branches, so a failed insert ends here with the label hidden and Cancel
        ' usable again.
        If idAnagrafica < 0 Then
            cmdAnnulla.Enabled = True
            LBL_scelta.Visible = False
            LBL_scelta.Refresh()
            Application.DoEvents()
            BookMessageBox.ShowInformation("Attenzione", "Si Sono verificati Problemi di connessione o il Server al momento <br/>non è in grado di Accettare altre richieste <br/>si prega Di riprovare Piu tardi<br/>" & Errore & "Grazie")
            Exit Sub
        End If
        LBL_scelta.Text = "Comunicazione Codici di Sblocco Con il Server Book.Server.Net in corso ..."
        LBL_scelta.Refresh()
        Application.DoEvents()
        ' Licence record for the current year with package "A", the trimmed machine code and this
        ' computer's name as the first configuration slot.
        Dim LS_Book As New WS_BOOK1.LicenzeSblocco_Book
        LS_Book.idAnagrafica = idAnagrafica
        LS_Book.Anno = Now.Year
        LS_Book.Pacchetto = "A"
        LS_Book.CodiceKey = InfoAzienda._cAppConfig.CodiceMacchina.Trim()
        ' Only TipoLicenza 2 marks a network licence; 1 and any other value, e.g. 3, send Rete =
        ' False, whereas the mail text labels every value other than 1 as multi-user.
        Select Case InfoAzienda._cAppConfig.TipoLicenza
            Case 1
                LS_Book.Rete = False
            Case 2
                LS_Book.Rete = True
            Case Else
                LS_Book.Rete = False
        End Select

        LS_Book.ConfigurazionePC1 = System.Environment.MachineName
        LS_Book.ConfigurazionePC2 = ""
        LS_Book.ConfigurazionePC3 = ""
        LS_Book.CodiceComunicato = ""

        LBL_scelta.Text = "Registrazione Licenza in corso "
        LBL_scelta.Refresh()
        Application.DoEvents()
        ' The returned value is kept in idLS, but only the error text written to Errore affects
        ' the final outcome.
        idLS = ws_Book.BOOKREV_Inserisci_LS("WS_PASSWORD_PLACEHOLDER", LS_Book, Errore)
        _pErrore = ""
        LBL_scelta.Text = "Invio Richiesta Licenza in corso "
        LBL_scelta.Refresh()
        Application.DoEvents()
        ' The second mail repeats the company data and adds the unlock code and the registry id
        ' obtained above.
        InviaMessaggioMail2Step(idAnagrafica)
        _pErrore = ""

        ' Runs whether or not Errore holds text: the config is reloaded, Key is set to "I" and the
        ' registration is saved through _AggiornaRegistrazione.
        InfoAzienda._cAppConfig = New dbutility.CalriRia.Database.Mapping.APP_CONFIG(True, _pErrore)
        InfoAzienda._cAppConfig.Key = "I"
        InfoAzienda._cAppConfig._AggiornaRegistrazione(InfoAzienda._cAppConfig, _pErrore)
        ' The success message and closing the form happen only when no insert reported an error;
        ' otherwise the form stays open.
        If Errore.Trim.Length = 0 Then
            BookMessageBox.ShowInformation("Richiesta inoltrata", "La richiesta è stata inoltrata con successo!!<br/><b>VERRETE CONTATTATI AI RECAPITI INDICATI PER LA CONFERMA DI ACQUISTO E PER L’EMISSIONE DELLA FATTURA DI VENDITA DELLA LICENZA D’USO DEGLI ARCHIVI</b>")
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Builds an HTML body with the current date and time, Versione, each company field trimmed and
    ''' upper-cased, the licence type and the machine code, with the unlock code still marked as
    ''' being processed.
    ''' </summary>
    Private Sub InviaMessaggioMail1Step()
        Dim MyPriority As System.Net.Mail.MailPriority
        MyPriority = System.Net.Mail.MailPriority.Normal
        Dim Messaggio As String = String.Empty
        Messaggio = " oggi in data " & Now.ToString() & " è stata effettuata una richiesta di acquisto per <font color='#008250'> BOOK REVOLUTION</font>" & _
            " versione " & Versione & "<br/><br/>" & _
            " i dati del richiedente sono di seguito riportati :<br/>" & _
            "<b> Ragione Sociale :<font color='#00FF00'>" & InfoAzienda._cAppConfig.RagSoc.Trim().ToUpper & "</font></b> <br/>" & _
            "<b> Partita Iva :</b>" & InfoAzienda._cAppConfig.Part_Iva.Trim().ToUpper & "<br/>" & _
            "<b> Indirizzo :</b>" & InfoAzienda._cAppConfig.Indirizzo.Trim().ToUpper & "<br/>" & _
            "<b> Comune :</b>" & InfoAzienda._cAppConfig.Citta.Trim().ToUpper & "<br/>" & _
            "<b> Provincia :</b>" & InfoAzienda._cAppConfig.Provincia.Trim().ToUpper & "<br/>" & _
            "<b> Cap :</b>" & InfoAzienda._cAppConfig.Cap.Trim().ToUpper & "<br/>" & _
            "<b> Telefono :</b>" & InfoAzienda._cAppConfig.TelUff1.Trim().ToUpper & "<br/>" & _
            "<b> Cellulare :</b>" & InfoAzienda._cAppConfig.TelUff2.Trim().ToUpper & "<br/>" & _
            "<b> Fax :</b>" & InfoAzienda._cAppConfig.TelFax.Trim().ToUpper & "<br/>" & _
            "<b> Sito :</b>" & InfoAzienda._cAppConfig.Sito.Trim().ToUpper & "<br/>" & _
            "<b> Email :</b>" & InfoAzienda._cAppConfig.Email.Trim().ToUpper & "<br/>" & _
            "<b> Tipo Licenza :</b>" & IIf(InfoAzienda._cAppConfig.TipoLicenza = 1, " Monoutenza", " Multi Utenza") & "<br/>" & _
            "<b> -------------- C O D I C I     DI     S B L O C C O ---------------</b><br/>" & _
            "<b> codice Macchina : " & InfoAzienda._cAppConfig.CodiceMacchina.Trim() & "</b><br/>" & _
            "<b> IN FASE DI ELABORAZIONE " & "<br/>" & _
            "" & _
            "<br/><br/>"

        ' The Normal priority set above is overwritten, so this mail is always sent at High
        ' priority.
        MyPriority = System.Net.Mail.MailPriority.High
        Dim SendMail As New SendMail("richieste@fornitore.example", "Richiesta Acquisto", Messaggio, MyPriority)
        _pErrore = ""
        ' SMTP host, user, password and port come from PublicSmtpServer; on failure the warning
        ' shows _pErrore, and Exit Sub ends only this method, not the caller's sequence.
        If Not SendMail.Invia(False, PublicSmtpServer.ServerSmtp, _
                       PublicSmtpServer.UserSmtp, _
                       PublicSmtpServer.PwdSmtp, PublicSmtpServer.PortSmtp, " Book Revolution", _pErrore) Then
            System.Windows.Forms.MessageBox.Show("invio Mail non Riuscito Per la richiesta di Acquisto" & vbCrLf & "Errore : " & _pErrore, "Attenzione", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Same layout as the first mail plus the config's unlock code and the registry id passed in as
    ''' iidCliente.
    ''' </summary>
    Private Sub InviaMessaggioMail2Step(ByVal iidCliente As Integer)
        Dim MyPriority As System.Net.Mail.MailPriority
        MyPriority = System.Net.Mail.MailPriority.Normal
        Dim Messaggio As String = String.Empty
        Messaggio = " oggi in data " & Now.ToString() & " è stata effettuata una richiesta di acquisto per <font color='#008250'> BOOK REVOLUTION</font>" & _
            " versione " & Versione & "<br/><br/>" & _
            " i dati del richiedente sono di seguito riporati :<br/>" & _
            "<b> Ragione Sociale :<font color='#00FF00'>" & InfoAzienda._cAppConfig.RagSoc.Trim().ToUpper & "</font></b> <br/>" & _
            "<b> Partita Iva :</b>" & InfoAzienda._cAppConfig.Part_Iva.Trim().ToUpper & "<br/>" & _
            "<b> Indirizzo :</b>" & InfoAzienda._cAppConfig.Indirizzo.Trim().ToUpper & "<br/>" & _
            "<b> Comune :</b>" & InfoAzienda._cAppConfig.Citta.Trim().ToUpper & "<br/>" & _
            "<b> Provincia :</b>" & InfoAzienda._cAppConfig.Provincia.Trim().ToUpper & "<br/>" & _
            "<b> Cap :</b>" & InfoAzienda._cAppConfig.Cap.Trim().ToUpper & "<br/>" & _
            "<b> Telefono :</b>" & InfoAzienda._cAppConfig.TelUff1.Trim().ToUpper & "<br/>" & _
            "<b> Cellulare :</b>" & InfoAzienda._cAppConfig.TelUff2.Trim().ToUpper & "<br/>" & _
            "<b> Fax :</b>" & InfoAzienda._cAppConfig.TelFax.Trim().ToUpper & "<br/>" & _
            "<b> Sito :</b>" & InfoAzienda._cAppConfig.Sito.Trim().ToUpper & "<br/>" & _
            "<b> Email :</b>" & InfoAzienda._cAppConfig.Email.Trim().ToUpper & "<br/>" & _
            "<b> Tipo Licenza :</b>" & IIf(InfoAzienda._cAppConfig.TipoLicenza = 1, " Monoutenza", " Multi Utenza") & "<br/>" & _
            "<b> -------------- C O D I C I     DI     S B L O C C O  --------------------- </b><br/>" & _
            "<b> Codice Macchina :</b> " & InfoAzienda._cAppConfig.CodiceMacchina.Trim() & "<br/>" & _
            "<b> Codice Sblocco :</b> " & InfoAzienda._cAppConfig.CodiceSblocco.Trim() & "<br/>" & _
             "<b> IdCLiente :</b>" & iidCliente & "<br/>" & _
            "<br/><br/>"

        MyPriority = System.Net.Mail.MailPriority.High
        Dim SendMail As New SendMail("richieste@fornitore.example", "Richiesta Acquisto", Messaggio, MyPriority)
        _pErrore = ""
        ' Failure handling matches the first mail: a warning is shown and the caller carries on
        ' with the config save.
        If Not SendMail.Invia(False, PublicSmtpServer.ServerSmtp, _
                       PublicSmtpServer.UserSmtp, _
                       PublicSmtpServer.PwdSmtp, PublicSmtpServer.PortSmtp, " Book Revolution", _pErrore) Then
            System.Windows.Forms.MessageBox.Show("invio Mail non Riuscito Per la richiesta di Acquisto" & vbCrLf & "Errore : " & _pErrore, "Attenzione", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
            Exit Sub
        End If
    End Sub
End Class
