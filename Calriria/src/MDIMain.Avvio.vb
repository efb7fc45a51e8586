' Main MDI ribbon window and its start-up sequence. The ribbon stays hidden from Load until Shown
' has identified the user. Shown then reads company, configuration and service data, sets the
' licence text and window title, starts the infrastructure and may show alarms, a purchase prompt
' or the registration dialog. A one-shot timer (TInterfaccia) reselects the ribbon tabs. The
' remaining handlers cover exit, the About panels and status bar visibility.
Imports DevComponents.DotNetBar
Imports dbutility
Imports dbutility.CalriRia.Database.Mapping
Partial Public Class MDIMain
    Inherits Office2007RibbonForm

    Dim _ObjMessaggi As New Message


    ''' <summary>
    ''' Each new main form replaces PublicVariabili.StackChiamateBanco with an empty Hashtable, so
    ''' it starts with no entries.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        PublicVariabili.StackChiamateBanco = New Hashtable
    End Sub

    Private Sub MDIMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' The splash form is closed together with the main window.
        FrmSplashvb.Close()

    End Sub

    Private Sub MDIMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        lbl_Demo.Visible = True
        ' The ribbon is revealed only after login in Shown, either directly in the local branch
        ' or, with network mode on, through whatever Autentificazione does.
        RControlMain.Visible = False
        Me.BI_ViewTools.Checked = True
        Me.BI_ViewStatusbar.Checked = True

    End Sub


    Private Sub MDIMain_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.WindowState = FormWindowState.Maximized

        ' RICUPERO INFORMAZINI AZIENEDA-RILASCIO
        LeggiInfoAzienda()

        ' AUTENTIFIZAZIO  UTENTE CON LOGIN E PASS
        If InfoAzienda._cAppConfig.rete Then
            Autentificazione()
        Else
            ' Without network mode there is no login prompt: record 1 is used as the current user,
            ' and its last-access time is written back through _Modifica, with
            ' PublicVariabili._pErrore passed along.
            Dim oTBL_LOGIN As TBL_LOGIN = New TBL_LOGIN(1)
            oTBL_LOGIN.Id = 1
            Utente.IdUtente = oTBL_LOGIN.Id
            Utente.TipoUtente = oTBL_LOGIN.TipoUtente
            Utente.Denominazione = oTBL_LOGIN.Denominazione
            oTBL_LOGIN.DataUltimoAccesso = Now
            oTBL_LOGIN._Modifica(oTBL_LOGIN, PublicVariabili._pErrore)
            RControlMain.Visible = True
            Application.DoEvents()
        End If

        'SCRITTURA FILE CONFIGAPP.XML LETTURA INFORMAZIONI DATABASE (dopo l'utente, che va nella barra di stato)
        LeggiXmlConfig()

        ' RICUPERO INFORMAZION SERVIZI -WEBSERVICES
        LeggiServizi()

        ' VISUALIZZAZIONE INFOMAZIONI SULLA LICENZA
        If InfoAzienda.FlagVersioneDemo Then lbl_Demo.Text = "VERSIONE D E M O" Else lbl_Demo.Text = "Ver. " & PublicVariabili.Versione

        Application.DoEvents()


        ' The title is built by appending to the existing Text, so it keeps the designer caption
        ' as a prefix.
        Me.Text = Me.Text & "  - Ver. " & PublicVariabili.Versione & " Del " & PublicVariabili.DataVersione & " S.N. : " & InfoAzienda._cAppConfig.Seriale & " (" & InfoAzienda.DecodificaTipoLicenza & ")"

        ' Infrastruttura Processo
        Infrastruttura.InfrastrutturaAvvio()

        ' CARICAMENTO CONSOLE ATTENZIONE AVVISI
        TInterfaccia.Enabled = True

        If InfoAzienda._cAppConfig.FlagVisualizzaAllarmi Then LeggiAllarmi()

        ' CONTROLLO SE CHIAVE E' STATA INSERITA
        If InfoAzienda._cAppConfig.Key.Trim.Length = 0 OrElse InfoAzienda._cAppConfig.Key.Trim = "N" Then ArchiviDaAcquistare()

        TInterfaccia.Enabled = False
        ' A negative IdCliente means no registration, so the modal registration form blocks until
        ' it is closed.
        If InfoAzienda._cAppConfig.IdCliente < 0 Then
            Dim SchedaRegistrazione As FrmSchedaRegistrazione = New FrmSchedaRegistrazione
            SchedaRegistrazione.ShowDialog()
        End If


        ' Demo mode disables web update and distributor records and hides the import item.
        ' Otherwise all three are restored.
        If InfoAzienda.FlagVersioneDemo Then

            Me.BI_AggiornaWeb.Enabled = False
            Me.BI_AnagraficheDistrib.Enabled = False
            Me.BI_ImportaOdizioni.Visible = False

        Else

            Me.BI_AggiornaWeb.Enabled = True
            Me.BI_AnagraficheDistrib.Enabled = True
            Me.BI_ImportaOdizioni.Visible = True

        End If
        Me.Tab_Strumenti.Checked = True
        Me.Tab_ArchiviBase.Checked = True
    End Sub

    Private Sub BI_Esci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_Esci.Click

        ' Answering No leaves the application open. Any other answer closes it.
        If MessageBox.Show("Sei sicuro di voler uscire da Book Revolution ?", "Esci", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Close()

    End Sub

    Private Sub BI_About_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_About.Click
        ' Refresh repaints each panel immediately, so the full logo replaces the collapsed one at
        ' once.
        RServiziEditoriali.Visible = True
        RServiziEditoriali.Refresh()
        LineServiziEditoriali.Visible = True
        LineServiziEditoriali.Refresh()
        Rlogo.Visible = True
        Rlogo.Refresh()
        RlogoCollapsed.Visible = False
        RlogoCollapsed.Refresh()
    End Sub


    Private Sub TInterfaccia_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TInterfaccia.Tick
        AggiornaInterfaccia()
        RControlMain.Refresh()
    End Sub

    Private Sub BI_ATTENZIONE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_ATTENZIONE.Click
        If InfoAzienda._cAppConfig.FlagVisualizzaAllarmi Then LeggiAllarmi()
    End Sub

    Private Sub BI_ViewTools_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_ViewTools.CheckedChanged

    End Sub

    Private Sub BI_ViewStatusbar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BI_ViewStatusbar.CheckedChanged
        StatusStrip.Visible = BI_ViewStatusbar.Checked

    End Sub

    'Others

    Private Sub AggiornaInterfaccia()
        'Disable the Timer
        TInterfaccia.Enabled = False
        Me.RControlMain.SelectedRibbonTabItem = Me.Tab_Strumenti
        Me.RControlMain.SelectedRibbonTabItem = Me.Tab_ArchiviBase
    End Sub

End Class
