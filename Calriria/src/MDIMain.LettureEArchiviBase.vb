Imports Calriria.GestoreForm.Controlli
Imports Calriria.Utility
Imports DevComponents.DotNetBar
Imports dbutility
Imports System.Data.SqlClient

Partial Public Class MDIMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm


#Region "FUNZIONI PRIVATE MDI"

    ''' <summary>
    ''' Shows the login dialog modally. The ribbon is made visible once the dialog closes, because
    ''' its result is not checked here.
    ''' </summary>
    Private Sub Autentificazione()
        Dim ff As New FrmLogin
        ff.ShowDialog()
        Me.RControlMain.Visible = True
    End Sub

    ''' <summary>
    ''' Fills the status labels with the city, the work municipality, the company name and the
    ''' school year. When no work municipality can be read, it prompts for the registration card and
    ''' then reads the municipality once more.
    ''' </summary>
    Private Sub LeggiInfoAzienda()

        ' The configuration is created only when it is Nothing, so later calls reuse the same
        ' shared object and any values already set on it.
        If InfoAzienda._cAppConfig Is Nothing Then InfoAzienda._cAppConfig = New dbutility.CalriRia.Database.Mapping.APP_CONFIG(True, PublicVariabili._pErrore)
        ' The shared error text is reset after the configuration load, so whatever that load left
        ' there is discarded before the licence lookup.
        PublicVariabili._pErrore = ""
        ' The licence type code from the configuration selects the description row, and the
        ' description is stored in InfoAzienda for other code to read.
        Dim _cDizLicenza As New dbutility.CalriRia.Database.Mapping.DIZ_TIPOLICENZA(InfoAzienda._cAppConfig.TipoLicenza, PublicVariabili._pErrore)
        InfoAzienda.DecodificaTipoLicenza = _cDizLicenza.Descrizione

        '##################################################################
        Me.TComune.Text = "Comune : " & InfoAzienda._cAppConfig.Citta.Trim.ToUpper
        Try
            ' Only the first row of the filter table is used. If the table is missing or empty,
            ' the exception is swallowed and the label keeps its previous text.
            Me.TComuneLaovoro.Text = " Comune Lavoro :" & PublicDataTable.pFiltriComuniLavoro.Rows(0)("Comune").ToString.Trim
        Catch ex As Exception

        End Try

        ' The prompt depends on the label being exactly the bare prefix. For example, a Comune
        ' value of "  " trims to "", which gives " Comune Lavoro :" and triggers the prompt. The
        ' spacing must match the text built above.
        If Me.TComuneLaovoro.Text = " Comune Lavoro :" Then
            BookMessageBox.ShowInformation("Attenzione", "il Comune di lavoro non è stato registrato correttamente, pertanto è necessario effettuare un nuovo salvataggio dalla scheda di registrazione")
            ' An open registration form, matched by its upper-case name, is restored after the
            ' others are minimised. The new modal card below is shown whether or not one was
            ' found.
            For Each frm As Form In Application.OpenForms
                Select Case frm.Name.ToString.ToUpper
                    Case UCase("FrmSchedaRestrazione")
                        Finestra.MinimizzaTuttiForm(Me)
                        frm.WindowState = FormWindowState.Maximized

                        Exit For
                    Case Else
                End Select
            Next

            ' The card is modal, so the label is rebuilt only after the user closes it. If there
            ' is still no row, the label keeps the prefix and no second prompt follows.
            Dim ff As New FrmSchedaRegistrazione
            ff.ShowDialog()
            Try
                Me.TComuneLaovoro.Text = " Comune Lavoro :" & PublicDataTable.pFiltriComuniLavoro.Rows(0)("Comune").ToString.Trim
            Catch ex As Exception

            End Try

        End If


        Me.TIntestazione.Text = InfoAzienda._cAppConfig.RagSoc.Trim.ToUpper

        Me.T_Anno.Text = InfoAzienda._cAppConfig.AnnoScolastico

    End Sub

    ''' <summary>
    ''' Shows the ribbon tabs, buttons and shortcut items that each of the current user's
    ''' permissions grants. Controls that no permission grants keep the visibility they had before
    ''' the call. For an empty list, nothing changes.
    ''' </summary>
    Private Sub LeggiServizi()
        ' SERVIZI OPZIONALI
        Dim _cServiziOpzionali As Boolean = False
        Dim _cPermessoUtente As New dbutility.CalriRia.Database.Mapping.TBL_JPERMESSI(Utente.IdUtente)
        Dim _ltPermessi As New List(Of dbutility.CalriRia.Database.Mapping.TBL_JPERMESSI)
        _ltPermessi = _cPermessoUtente.GetElencoPermessi_asList(PublicVariabili._pErrore)
        Dim i As Integer
        For i = 0 To _ltPermessi.Count - 1

            ' Descriptions are upper-cased and compared with upper-cased literals, so letter case
            ' is ignored but spaces must match, as in "Gestione Vendite". Descriptions not listed
            ' are ignored.
            Select Case _ltPermessi(i).Descrizione.ToString.ToUpper

                Case UCase("bANCO")
                    Me.Tab_ArchiviBase.Visible = True
                    Me.BI_Banco.Visible = True
                    Me.SH_GestioneBanco.Visible = True
                    _cServiziOpzionali = True

                Case UCase("ArchivioClienti")
                    Me.Tab_ArchiviBase.Visible = True
                    Me.BI_Clienti.Visible = True
                    Me.SH_Clienti.Visible = True
                    _cServiziOpzionali = True

                Case UCase("ArchivioEnti")
                    Me.Tab_ArchiviBase.Visible = True
                    Me.BI_Enti.Visible = True
                    _cServiziOpzionali = True

                Case UCase("ArchivioMaterie")
                    Me.Tab_ArchiviBase.Visible = True
                    Me.BI_AnaMaterie.Visible = True
                    _cServiziOpzionali = True

                Case UCase("ArchivioDistributori")
                    Me.Tab_ArchiviBase.Visible = True
                    Me.BI_AnaDistributori.Visible = True
                    _cServiziOpzionali = True

                Case UCase("ArchivioEditori")
                    Me.Tab_ArchiviBase.Visible = True
                    Me.BI_AnaEditori.Visible = True
                    _cServiziOpzionali = True

                Case UCase("ArchivioLibri")
                    Me.Tab_ArchiviBase.Visible = True
                    Me.BI_AnaLibri.Visible = True
                    ' This is the only case that hides a control. The final state of
                    ' SH_GestioneBanco therefore depends on list order: a "bANCO" entry after this
                    ' one shows it again, and one before it is overridden.
                    Me.SH_GestioneBanco.Visible = False

                Case UCase("ArchivioScuole")
                    Me.Tab_ArchiviBase.Visible = True
                    Me.BI_AnaScuole.Visible = True

                Case UCase("Magazzino")
                    Me.Tab_Magazzino.Visible = True
                    Me.Bi_ListaMovimenti.Visible = True
                    Me.SH_CaricoMagazzino.Visible = True

                Case UCase("Gestione Vendite")
                    Me.Tab_Magazzino.Visible = True
                    Me.BI_GestioneVendite.Visible = True
                    Me.SH_CaricoMagazzino.Visible = True

                ' Discounts grant exactly the same tab, button and shortcut as sales management.
                Case UCase("Gestione Sconti")
                    Me.Tab_Magazzino.Visible = True
                    Me.BI_GestioneVendite.Visible = True
                    Me.SH_CaricoMagazzino.Visible = True

                Case UCase("Riassortimento")
                    Me.Tab_Ordini.Visible = True
                    Me.BI_Riassortimento.Visible = True

                Case UCase("Prenotazioni")
                    Me.Tab_Prenotazioni.Visible = True
                    Me.BI_Prenotazioni.Visible = True
                    Me.SH_Prenotazioni.Visible = True

                Case UCase("Ordini")
                    Me.Tab_Ordini.Visible = True
                    Me.BI_GenerazioneOrdiniPrenotazione.Visible = True
                    Me.BI_Ricevuto.Visible = True
                    Me.BI_ManutenzioneOrdini.Visible = True
                    Me.SH_ManutenzioneOrdini.Visible = True

                Case UCase("Adozioni")
                    Me.Tab_Adozioni.Visible = True
                    Me.BI_InserimentoClassi.Visible = True
                    Me.SH_Adozioni.Visible = True

                Case UCase("Fatturazione")
                    Me.Tab_Fatturazione.Visible = True

            End Select
        Next

        Select Case Utente.Ruolo
            Case "Amministratore"

        End Select
    End Sub

    ''' <summary>
    ''' Copies the user data from the first row of the "Utente" table in the info file. It returns
    ''' False without setting anything when the id is blank, and True after filling Utente and the
    ''' explorer path.
    ''' </summary>
    Private Function LeggiXmlAutoLogin() As Boolean
        '#############################################
        '################### CONFIGURAZIONE
        Dim _dsFileLogin As New DataSet
        _dsFileLogin.ReadXml(ModuleFile.VarSettingsPathFileInfoApplicazione)

        ' Only row 0 is read. A file without that table or row raises an exception here instead of
        ' returning False.
        If _dsFileLogin.Tables("Utente").Rows(0)("id").ToString.Trim.Length = 0 Then Return False

        Utente.IdUtente = _dsFileLogin.Tables("Utente").Rows(0)("id")
        Utente.Denominazione = _dsFileLogin.Tables("Utente").Rows(0)("Nome")
        Utente.TipoUtente = _dsFileLogin.Tables("Utente").Rows(0)("Ruolo")
        ' The one-letter code selects the role name: "A" Amministratore, "U" Utente, "V"
        ' Visitatore, "D" Demo. Any other code leaves Utente.Ruolo as it was.
        Select Case Utente.TipoUtente
            Case "A"
                Utente.Ruolo = "Amministratore"

            Case "U"
                Utente.Ruolo = "Utente"

            Case "V"
                Utente.Ruolo = "Visitatore"

            Case "D"
                Utente.Ruolo = "Demo"

        End Select

        PublicVariabili.VarSettingsExplorerPath = _dsFileLogin.Tables("Utente").Rows(0)("Explorer")
        Return True
    End Function

    ''' <summary>
    ''' Builds the connection string and database name from the settings file and writes them to
    ''' PublicVariabili. The user labels read Utente, so Utente should be filled by login or
    ''' auto-login before this runs.
    ''' </summary>
    Private Sub LeggiXmlConfig()
        '#############################################
        '################### CONFIGURAZIONE
        Dim _dsFileVer As New DataSet
        _dsFileVer.ReadXml(ModuleFile.VarSettingsPathFileVer)

        '################### CONFIGURAZIONE
        Dim _dsFile As New DataSet
        _dsFile.ReadXml(ModuleFile.VarSettingsPathFile)

        Dim _SqlServer As String = _dsFile.Tables("ConnessioneSql").Rows(0)("SqlServer").ToString.Trim
        ' Every occurrence of the "@u" and "@p" placeholders is replaced with the SQL user and
        ' password.
        _SqlServer = _SqlServer.Replace("@u", UtenteSql)
        _SqlServer = _SqlServer.Replace("@p", PasswordSql)

        PublicVariabili.VarConnectionString = _SqlServer
        ' The database name is the text after the first "=" in the second ";" part. For example,
        ' "Server=S;Database=Shop;User Id=x" gives "Shop". The database entry must come second,
        ' and a string with fewer parts throws.
        PublicVariabili.VarNameDb = _SqlServer.Split(";"c)(1).Split("="c)(1)

        ToolUtente.Text = "Utente Collegato: " & Utente.Denominazione
        Toolruolo.Text = "Ruolo:" & Utente.Ruolo

        ' VarNomeServer is not set in this method, so the label shows whatever value it already
        ' holds.
        TServer.Text = "@" & PublicVariabili.VarNomeServer
        TDataBase.Text = "@" & PublicVariabili.VarNameDb

        _dsFile.Dispose()

    End Sub

    ''' <summary>
    ''' A zero count of pending reservations shows the ok icon and a tooltip. Any other count shows
    ''' the alarm icon and a balloon that closes by itself after its timeout.
    ''' </summary>
    Private Sub LeggiAllarmi()
        Dim xPrenotazioni As New dbutility.CalriRia.Database.Mapping.TBL_PRENOTAZIONI
        Dim _Prenotazioni As Integer
        _Prenotazioni = xPrenotazioni._GetCountPrenotazioni_asDataTable(xPrenotazioni, PublicVariabili._pErrore, False)
        If _Prenotazioni = 0 Then
            BI_ATTENZIONE.Image = Image.FromFile(PublicDir.PathApplicazione & "Img/Title/ok.png")
            Me.BI_ATTENZIONE.Tooltip = "NESSUN ALLARME"
        Else
            BI_ATTENZIONE.Image = Image.FromFile(PublicDir.PathApplicazione & "Img/Title/Alarm.png")

            Dim b1 As New Balloon
            b1.Style = eBallonStyle.Office2007Alert
            b1.CaptionImage = balloonTipFocus.CaptionImage.Clone()
            b1.CaptionText = "Attenzione : Prenotazioni non Evase"
            ' The wording follows the count. With 1, the text starts "Esiste 1 Prenotazione"; with
            ' 3, it starts "Esistono 3". The & operator turns the count into text.
            b1.Text = IIf(_Prenotazioni = 1, "Esiste ", "Esistono ") & _Prenotazioni & IIf(_Prenotazioni = 1, " Prenotazione", " Prentazioni") & " da evadere. Andare nella maschera Prenotazini o premere CTRL+P per poterle visionare"
            b1.AlertAnimation = eAlertAnimation.TopToBottom
            b1.AutoResize()
            b1.AutoClose = True
            b1.AutoCloseTimeOut = 10
            b1.Owner = Me 'Make sure to set owner
            ' The balloon is anchored to the alarm button, which owns the icon that was just
            ' changed.
            b1.Show(Me.BI_ATTENZIONE, False)

        End If
    End Sub

    ''' <summary>
    ''' Always sets the alarm icon and shows a promotional balloon on the same button. The ok icon
    ''' comes back only when LeggiAllarmi runs with no pending reservations.
    ''' </summary>
    Private Sub ArchiviDaAcquistare()
        BI_ATTENZIONE.Image = Image.FromFile(PublicDir.PathApplicazione & "Img/Title/Alarm.png")

        Dim b1 As New Balloon
        b1.Style = eBallonStyle.Balloon
        b1.CaptionImage = balloonTipFocus.CaptionImage.Clone()
        b1.CaptionText = "Attenzione : Approfitta della promozione in corso: Chiama Adesso (000.5550100 o 000.5550101)!!!!"
        b1.CaptionColor = Color.Red
        b1.AlertAnimation = eAlertAnimation.TopToBottom
        b1.AutoResize()
        b1.AutoClose = True
        b1.AutoCloseTimeOut = 10
        b1.Owner = Me 'Make sure to set owner
        b1.Show(Me.BI_ATTENZIONE, False)

    End Sub

    Private Sub BI_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Reservation alarms are read again only when the configuration flag allows it.
        If InfoAzienda._cAppConfig.FlagVisualizzaAllarmi Then
            LeggiAllarmi()
        End If
    End Sub
#End Region

#Region "ARCHIVIO BASE"

    ''' <summary>
    ''' Serves both the ribbon button and the shortcut. If the form is already open, nothing
    ''' changes. Otherwise both entries are disabled once the form opens, and they are not enabled
    ''' again here.
    ''' </summary>
    Private Sub BI_Banco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SH_GestioneBanco.Click, BI_Banco.Click

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto("frmBanco", False, False)
        If _cIstanza Then Exit Sub
        ' The wait cursor covers the construction of the form and is reset to the arrow after
        ' Show.
        Me.Cursor = Cursors.WaitCursor
        Dim ff As New FrmBanco
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized

        Me.BI_Banco.Enabled = False
        Me.SH_GestioneBanco.Enabled = False
        ff.Show()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Restores the first archive form found in Application.OpenForms order, after minimising the
    ''' others. If none is open, nothing happens.
    ''' </summary>
    Private Sub Tab_ArchiviBase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_ArchiviBase.Click
        For Each frm As Form In Application.OpenForms

            Select Case frm.Name.ToString.ToUpper

                Case UCase("FrmAnagraficaCli"),
                  UCase("FrmAnagraficaEnte"),
               UCase("FrmAnagraficaGruppiMaterie"),
               UCase("FrmAnagraficaMaterie"),
               UCase("FrmAnagraficaDistributore"),
               UCase("FrmAnagraficaEditori"),
               UCase("FrmAnagraficaGruppoEditori"),
               UCase("FrmAnagraficaTipoScuola"),
               UCase("FrmAnagraficaScuole"),
               UCase("FrmAnagraficaLibriXTitolo")
                    Finestra.MinimizzaTuttiForm(Me)
                    frm.WindowState = FormWindowState.Maximized
                    Exit For
                Case Else
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Most handlers below follow one pattern: exit if a form with that name is open, otherwise
    ''' create it as an MDI child and show it. FrmAnagraficaCli2.Name reads the name from the Visual
    ''' Basic default instance of the form.
    ''' </summary>
    Private Sub BI_Clienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SH_Clienti.Click, BI_Clienti.Click
        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaCli2.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaCli2
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized

        ff.Show()
    End Sub


    Private Sub BI_Enti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Enti.Click
        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto("FrmAnagraficaEnte", False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaEnte
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized

        ff.Show()
    End Sub

    ''' <summary>
    ''' No WindowState is set here, so the form opens in the state given by its designer.
    ''' </summary>
    Private Sub BI_GruppiMaterie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_GruppiMaterie.Click
        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaGruppiMaterie.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaGruppiMaterie
        ff.MdiParent = Me

        ff.Show()
    End Sub

    Private Sub BI_Materie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Materie.Click

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaMaterie.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaMaterie
        ff.MdiParent = Me
        ff.Show()
    End Sub

    Private Sub BI_AnaDistributori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_AnaDistributori.Click

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaDistributore.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaDistributore
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized
        ff.Show()
    End Sub

    ''' <summary>
    ''' Opens the same distributor form as BI_AnaDistributori_Click. Because both check the same
    ''' name, only one instance can be open through either entry.
    ''' </summary>
    Private Sub BI_DistributoriGrossisti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_DistributoriGrossisti.Click

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaDistributore.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaDistributore
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized
        ff.Show()

    End Sub

    Private Sub BI_Editori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Editori.Click

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto("FRmAnagraficaEditori", False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FRmAnagraficaEditori
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized
        ff.Show()

    End Sub

    ''' <summary>
    ''' A double click on the editors button opens the same single-instance editors form as
    ''' BI_Editori_Click.
    ''' </summary>
    Private Sub BI_AnaEditori_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles BI_AnaEditori.DoubleClick

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FRmAnagraficaEditori.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FRmAnagraficaEditori
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized
        ff.Show()

    End Sub

    Private Sub BI_GruppiEditoriali_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_GruppiEditoriali.Click

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaGruppoEditori.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaGruppoEditori
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized
        ff.Show()
    End Sub

    Private Sub BI_TipiIstituti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_TipiIstituti.Click, Sh_TipoIstituti.Click

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaTipoScuola.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaTipoScuola
        ff.MdiParent = Me
        ' Types of school open at normal size, unlike the maximised archive forms.
        ff.WindowState = FormWindowState.Normal
        ff.Show()

    End Sub

    Private Sub BI_AnaScuole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_AnaScuole.Click
        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaScuole.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaScuole
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized
        ff.Show()
    End Sub

    ''' <summary>
    ''' Shares its form and name check with BI_AnaScuole_Click, so the school archive opens only
    ''' once whichever entry is used.
    ''' </summary>
    Private Sub BI_Scuole_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Scuole.Click, Sh_Scuole.Click

        Dim _cIstanza As Boolean
        _cIstanza = Finestra.VerificaFormAperto(FrmAnagraficaScuole.Name, False, False)
        If _cIstanza Then Exit Sub

        Dim ff As New FrmAnagraficaScuole
        ff.MdiParent = Me
        ff.WindowState = FormWindowState.Maximized
        ff.Show()
    End Sub

#End Region

End Class
