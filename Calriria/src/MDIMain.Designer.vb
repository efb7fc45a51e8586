Imports System.Windows.Forms
Partial Class MDIMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIMain))
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.RControlMain = New DevComponents.DotNetBar.RibbonControl
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel
        Me.RB_Magazzino = New DevComponents.DotNetBar.RibbonBar
        Me.Bi_ListaMovimenti = New DevComponents.DotNetBar.ButtonItem
        Me.BI_GestioneCarico = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem5 = New DevComponents.DotNetBar.LabelItem
        Me.Btn_ResoCliente = New DevComponents.DotNetBar.ButtonItem
        Me.Brn_resoaFornitore = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem7 = New DevComponents.DotNetBar.LabelItem
        Me.BI_GestioneVendite = New DevComponents.DotNetBar.ButtonItem
        Me.BI_TabellaSconti = New DevComponents.DotNetBar.ButtonItem
        Me.BI_VendutoBancoSottoscorta = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ManutenzioneVenduto = New DevComponents.DotNetBar.ButtonItem
        Me.BI_LibriMovimentati = New DevComponents.DotNetBar.ButtonItem
        Me.BI_GestioneScortaLibri = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel
        Me.RB_Ordini = New DevComponents.DotNetBar.RibbonBar
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.BI_Ricevuto = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Riassortimento = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem3 = New DevComponents.DotNetBar.LabelItem
        Me.BI_ManutenzioneOrdini = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ManutenzioneFinitoBanco = New DevComponents.DotNetBar.ButtonItem
        Me.BI_StampaOrdiniInevasiGrossista = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel
        Me.RB_Prenotazioni = New DevComponents.DotNetBar.RibbonBar
        Me.BI_Prenotazioni = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem6 = New DevComponents.DotNetBar.LabelItem
        Me.BI_GenerazioneOrdiniPrenotazione = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ListePrenotazioniDaIncassare = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ListaCaparreNoteElementari = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel8 = New DevComponents.DotNetBar.RibbonPanel
        Me.RB_Strumenti = New DevComponents.DotNetBar.RibbonBar
        Me.BI_AnaUtenti = New DevComponents.DotNetBar.ButtonItem
        Me.BI_CompattaArchivi = New DevComponents.DotNetBar.ButtonItem
        Me.BI_SchedaRegistrazione = New DevComponents.DotNetBar.ButtonItem
        Me.BI_FiltriComuni = New DevComponents.DotNetBar.ButtonItem
        Me.BI_AttribDistributoriEditori = New DevComponents.DotNetBar.ButtonItem
        Me.BI_IntegraCat2011 = New DevComponents.DotNetBar.ButtonItem
        Me.BI_AggiornaWeb = New DevComponents.DotNetBar.ButtonItem
        Me.BI_AnagraficheDistrib = New DevComponents.DotNetBar.ButtonItem
        Me.Bi_CodiceMAcchina = New DevComponents.DotNetBar.ButtonItem
        Me.Bi_ADministrator = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Mail_Ricevuto = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel7 = New DevComponents.DotNetBar.RibbonPanel
        Me.RB_Annuale = New DevComponents.DotNetBar.RibbonBar
        Me.BI_Giacenze = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ManutenzioneGiacenze = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ListaGiacenze = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ManutenzioneSaldiAnniPrec = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel
        Me.RB_ArchiviBase = New DevComponents.DotNetBar.RibbonBar
        Me.BI_Banco = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem4 = New DevComponents.DotNetBar.LabelItem
        Me.BI_AnaScuole = New DevComponents.DotNetBar.ButtonItem
        Me.BI_TipiIstituti = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Scuole = New DevComponents.DotNetBar.ButtonItem
        Me.BI_AnaLibri = New DevComponents.DotNetBar.ButtonItem
        Me.BI_LibriTitoloAutore = New DevComponents.DotNetBar.ButtonItem
        Me.BI_LibriEditore = New DevComponents.DotNetBar.ButtonItem
        Me.BI_AnaEditori = New DevComponents.DotNetBar.ButtonItem
        Me.BI_GruppiEditoriali = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Editori = New DevComponents.DotNetBar.ButtonItem
        Me.BI_AnaDistributori = New DevComponents.DotNetBar.ButtonItem
        Me.BI_DistributoriGrossisti = New DevComponents.DotNetBar.ButtonItem
        Me.BI_RaggruppaPerEditore = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ListPerRegione = New DevComponents.DotNetBar.ButtonItem
        Me.BI_AnaMaterie = New DevComponents.DotNetBar.ButtonItem
        Me.BI_GruppiMaterie = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Materie = New DevComponents.DotNetBar.ButtonItem
        Me.LI_Sep1 = New DevComponents.DotNetBar.LabelItem
        Me.BI_Clienti = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Enti = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel
        Me.RB_Fatturazione = New DevComponents.DotNetBar.RibbonBar
        Me.BI_ArchivioFatture = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ModificaRistampaFattura = New DevComponents.DotNetBar.ButtonItem
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel
        Me.RB_Adozioni = New DevComponents.DotNetBar.RibbonBar
        Me.BI_InserimentoClassi = New DevComponents.DotNetBar.ButtonItem
        Me.BI_MappaScuole = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ImportaOdizioni = New DevComponents.DotNetBar.ButtonItem
        Me.BI_RipristinoSaldiAdozioni = New DevComponents.DotNetBar.ButtonItem
        Me.Tab_ArchiviBase = New DevComponents.DotNetBar.RibbonTabItem
        Me.Tab_Magazzino = New DevComponents.DotNetBar.RibbonTabItem
        Me.Tab_Fatturazione = New DevComponents.DotNetBar.RibbonTabItem
        Me.Tab_Prenotazioni = New DevComponents.DotNetBar.RibbonTabItem
        Me.Tab_Ordini = New DevComponents.DotNetBar.RibbonTabItem
        Me.Tab_Adozioni = New DevComponents.DotNetBar.RibbonTabItem
        Me.Tab_Annuale = New DevComponents.DotNetBar.RibbonTabItem
        Me.Tab_Strumenti = New DevComponents.DotNetBar.RibbonTabItem
        Me.Office2007StartButtonMain = New DevComponents.DotNetBar.Office2007StartButton
        Me.ItemContainerStart = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainerStartCenter = New DevComponents.DotNetBar.ItemContainer
        Me.ItemContainerStartLeft = New DevComponents.DotNetBar.ItemContainer
        Me.SH_GestioneBanco = New DevComponents.DotNetBar.ButtonItem
        Me.SH_Clienti = New DevComponents.DotNetBar.ButtonItem
        Me.SH_Adozioni = New DevComponents.DotNetBar.ButtonItem
        Me.SH_Prenotazioni = New DevComponents.DotNetBar.ButtonItem
        Me.SH_ManutenzioneOrdini = New DevComponents.DotNetBar.ButtonItem
        Me.SH_CaricoMagazzino = New DevComponents.DotNetBar.ButtonItem
        Me.SH_BancoSottoscorta = New DevComponents.DotNetBar.ButtonItem
        Me.SH_AggiornaWeb = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Visualizza = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ViewTools = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ViewStatusbar = New DevComponents.DotNetBar.ButtonItem
        Me.GalleryContainerRight = New DevComponents.DotNetBar.GalleryContainer
        Me.labelWindows = New DevComponents.DotNetBar.LabelItem
        Me.SH_ArchiviBase = New DevComponents.DotNetBar.ButtonItem
        Me.Sh_AnagraficaScuole = New DevComponents.DotNetBar.ButtonItem
        Me.Sh_TipoIstituti = New DevComponents.DotNetBar.ButtonItem
        Me.Sh_Scuole = New DevComponents.DotNetBar.ButtonItem
        Me.Sh_AnagraficaLibri = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem9 = New DevComponents.DotNetBar.LabelItem
        Me.BntAssistenza = New DevComponents.DotNetBar.ButtonItem
        Me.LabelItem8 = New DevComponents.DotNetBar.LabelItem
        Me.CmdLogOut = New DevComponents.DotNetBar.ButtonItem
        Me.ItemContainerStartBottom = New DevComponents.DotNetBar.ItemContainer
        Me.BI_About = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Esci = New DevComponents.DotNetBar.ButtonItem
        Me.BI_ATTENZIONE = New DevComponents.DotNetBar.ButtonItem
        Me.BI_Help = New DevComponents.DotNetBar.ButtonItem
        Me.lbl_Demo = New DevComponents.DotNetBar.LabelItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolUtente = New System.Windows.Forms.ToolStripStatusLabel
        Me.Toolruolo = New System.Windows.Forms.ToolStripStatusLabel
        Me.TBlank = New System.Windows.Forms.ToolStripStatusLabel
        Me.TIntestazione = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TComune = New System.Windows.Forms.ToolStripStatusLabel
        Me.TComuneLaovoro = New System.Windows.Forms.ToolStripStatusLabel
        Me.T_Anno = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.TDataBase = New System.Windows.Forms.ToolStripStatusLabel
        Me.TServer = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.T_Cassa = New System.Windows.Forms.ToolStripStatusLabel
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip
        Me.balloonTipFocus = New DevComponents.DotNetBar.BalloonTip
        Me.TInterfaccia = New System.Windows.Forms.Timer(Me.components)
        Me.RServiziEditoriali = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.TxDestroMouse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_Nascondi = New System.Windows.Forms.ToolStripMenuItem
        Me.T_Visualizza = New System.Windows.Forms.ToolStripMenuItem
        Me.LineServiziEditoriali = New DevComponents.DotNetBar.Controls.Line
        Me.Rlogo = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.RlogoCollapsed = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.RControlMain.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        Me.RibbonPanel5.SuspendLayout()
        Me.RibbonPanel4.SuspendLayout()
        Me.RibbonPanel8.SuspendLayout()
        Me.RibbonPanel7.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel3.SuspendLayout()
        Me.RibbonPanel6.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.TxDestroMouse.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.SubItemsExpandWidth = 14
        Me.ButtonItem3.Text = "ButtonItem3"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2007Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'RControlMain
        '
        Me.RControlMain.BackColor = System.Drawing.Color.White
        Me.RControlMain.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RControlMain.CanCustomize = False
        Me.RControlMain.CaptionVisible = True
        Me.RControlMain.Controls.Add(Me.RibbonPanel2)
        Me.RControlMain.Controls.Add(Me.RibbonPanel5)
        Me.RControlMain.Controls.Add(Me.RibbonPanel4)
        Me.RControlMain.Controls.Add(Me.RibbonPanel8)
        Me.RControlMain.Controls.Add(Me.RibbonPanel7)
        Me.RControlMain.Controls.Add(Me.RibbonPanel1)
        Me.RControlMain.Controls.Add(Me.RibbonPanel3)
        Me.RControlMain.Controls.Add(Me.RibbonPanel6)
        Me.RControlMain.Dock = System.Windows.Forms.DockStyle.Top
        Me.RControlMain.ForeColor = System.Drawing.Color.Black
        Me.RControlMain.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tab_ArchiviBase, Me.Tab_Magazzino, Me.Tab_Fatturazione, Me.Tab_Prenotazioni, Me.Tab_Ordini, Me.Tab_Adozioni, Me.Tab_Annuale, Me.Tab_Strumenti})
        Me.RControlMain.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.RControlMain.Location = New System.Drawing.Point(5, 1)
        Me.RControlMain.Name = "RControlMain"
        Me.RControlMain.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.RControlMain.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButtonMain, Me.BI_ATTENZIONE, Me.BI_Help, Me.lbl_Demo})
        Me.RControlMain.Size = New System.Drawing.Size(1000, 127)
        Me.RControlMain.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RControlMain.SystemText.MaximizeRibbonText = "&Maximize the Ribbon"
        Me.RControlMain.SystemText.MinimizeRibbonText = "Mi&nimize the Ribbon"
        Me.RControlMain.SystemText.QatAddItemText = "&Add to Quick Access Toolbar"
        Me.RControlMain.SystemText.QatCustomizeMenuLabel = "<b>Customize Quick Access Toolbar</b>"
        Me.RControlMain.SystemText.QatCustomizeText = "&Customize Quick Access Toolbar..."
        Me.RControlMain.SystemText.QatDialogAddButton = "&Add >>"
        Me.RControlMain.SystemText.QatDialogCancelButton = "Cancel"
        Me.RControlMain.SystemText.QatDialogCaption = "Customize Quick Access Toolbar"
        Me.RControlMain.SystemText.QatDialogCategoriesLabel = "&Choose commands from:"
        Me.RControlMain.SystemText.QatDialogOkButton = "OK"
        Me.RControlMain.SystemText.QatDialogPlacementCheckbox = "&Place Quick Access Toolbar below the Ribbon"
        Me.RControlMain.SystemText.QatDialogRemoveButton = "&Remove"
        Me.RControlMain.SystemText.QatPlaceAboveRibbonText = "&Place Quick Access Toolbar above the Ribbon"
        Me.RControlMain.SystemText.QatPlaceBelowRibbonText = "&Place Quick Access Toolbar below the Ribbon"
        Me.RControlMain.SystemText.QatRemoveItemText = "&Remove from Quick Access Toolbar"
        Me.RControlMain.TabGroupHeight = 14
        Me.RControlMain.TabIndex = 2
        Me.RControlMain.Text = "RibbonControl1"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel2.Controls.Add(Me.RB_Magazzino)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 57)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(1000, 67)
        Me.RibbonPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.TabIndex = 2
        '
        'RB_Magazzino
        '
        Me.RB_Magazzino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Magazzino.AutoOverflowEnabled = True
        Me.RB_Magazzino.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Magazzino.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Magazzino.ContainerControlProcessDialogKey = True
        Me.RB_Magazzino.DragDropSupport = True
        Me.RB_Magazzino.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Bi_ListaMovimenti, Me.BI_GestioneCarico, Me.LabelItem5, Me.Btn_ResoCliente, Me.Brn_resoaFornitore, Me.LabelItem7, Me.BI_GestioneVendite, Me.BI_LibriMovimentati, Me.BI_GestioneScortaLibri})
        Me.RB_Magazzino.ItemSpacing = 10
        Me.RB_Magazzino.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RB_Magazzino.Location = New System.Drawing.Point(3, 0)
        Me.RB_Magazzino.Name = "RB_Magazzino"
        Me.RB_Magazzino.Size = New System.Drawing.Size(997, 72)
        Me.RB_Magazzino.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RB_Magazzino.TabIndex = 0
        Me.RB_Magazzino.Text = "RibbonBar1"
        Me.RB_Magazzino.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Magazzino.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Magazzino.TitleVisible = False
        '
        'Bi_ListaMovimenti
        '
        Me.Bi_ListaMovimenti.Image = CType(resources.GetObject("Bi_ListaMovimenti.Image"), System.Drawing.Image)
        Me.Bi_ListaMovimenti.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Bi_ListaMovimenti.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Bi_ListaMovimenti.Name = "Bi_ListaMovimenti"
        Me.Bi_ListaMovimenti.SubItemsExpandWidth = 14
        Me.Bi_ListaMovimenti.Text = "Lista Movimenti"
        '
        'BI_GestioneCarico
        '
        Me.BI_GestioneCarico.Image = CType(resources.GetObject("BI_GestioneCarico.Image"), System.Drawing.Image)
        Me.BI_GestioneCarico.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_GestioneCarico.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_GestioneCarico.Name = "BI_GestioneCarico"
        Me.BI_GestioneCarico.SubItemsExpandWidth = 14
        Me.BI_GestioneCarico.Text = "Gestione Carico"
        Me.BI_GestioneCarico.Visible = False
        '
        'LabelItem5
        '
        Me.LabelItem5.BeginGroup = True
        Me.LabelItem5.Name = "LabelItem5"
        '
        'Btn_ResoCliente
        '
        Me.Btn_ResoCliente.ForeColor = System.Drawing.Color.DarkGreen
        Me.Btn_ResoCliente.Image = CType(resources.GetObject("Btn_ResoCliente.Image"), System.Drawing.Image)
        Me.Btn_ResoCliente.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Btn_ResoCliente.ImagePaddingHorizontal = 16
        Me.Btn_ResoCliente.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Btn_ResoCliente.Name = "Btn_ResoCliente"
        Me.Btn_ResoCliente.SubItemsExpandWidth = 14
        Me.Btn_ResoCliente.Text = "Reso <b>DA</b> Cliente"
        '
        'Brn_resoaFornitore
        '
        Me.Brn_resoaFornitore.ForeColor = System.Drawing.Color.Maroon
        Me.Brn_resoaFornitore.HotFontBold = True
        Me.Brn_resoaFornitore.Image = CType(resources.GetObject("Brn_resoaFornitore.Image"), System.Drawing.Image)
        Me.Brn_resoaFornitore.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Brn_resoaFornitore.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Brn_resoaFornitore.Name = "Brn_resoaFornitore"
        Me.Brn_resoaFornitore.SubItemsExpandWidth = 14
        Me.Brn_resoaFornitore.Text = "Reso <b>A</b> Fornitore"
        '
        'LabelItem7
        '
        Me.LabelItem7.BeginGroup = True
        Me.LabelItem7.Name = "LabelItem7"
        '
        'BI_GestioneVendite
        '
        Me.BI_GestioneVendite.AutoExpandOnClick = True
        Me.BI_GestioneVendite.Image = CType(resources.GetObject("BI_GestioneVendite.Image"), System.Drawing.Image)
        Me.BI_GestioneVendite.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_GestioneVendite.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_GestioneVendite.Name = "BI_GestioneVendite"
        Me.BI_GestioneVendite.SplitButton = True
        Me.BI_GestioneVendite.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_TabellaSconti, Me.BI_VendutoBancoSottoscorta, Me.BI_ManutenzioneVenduto})
        Me.BI_GestioneVendite.SubItemsExpandWidth = 14
        Me.BI_GestioneVendite.Text = "Gestione Vendite"
        Me.BI_GestioneVendite.Visible = False
        '
        'BI_TabellaSconti
        '
        Me.BI_TabellaSconti.HoverImage = CType(resources.GetObject("BI_TabellaSconti.HoverImage"), System.Drawing.Image)
        Me.BI_TabellaSconti.Image = CType(resources.GetObject("BI_TabellaSconti.Image"), System.Drawing.Image)
        Me.BI_TabellaSconti.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_TabellaSconti.Name = "BI_TabellaSconti"
        Me.BI_TabellaSconti.Text = "Tabella Sconti"
        '
        'BI_VendutoBancoSottoscorta
        '
        Me.BI_VendutoBancoSottoscorta.Name = "BI_VendutoBancoSottoscorta"
        Me.BI_VendutoBancoSottoscorta.Text = "Venduto al Banco con Sottoscorta"
        Me.BI_VendutoBancoSottoscorta.Visible = False
        '
        'BI_ManutenzioneVenduto
        '
        Me.BI_ManutenzioneVenduto.Name = "BI_ManutenzioneVenduto"
        Me.BI_ManutenzioneVenduto.Text = "Manutenzione Venduto"
        Me.BI_ManutenzioneVenduto.Visible = False
        '
        'BI_LibriMovimentati
        '
        Me.BI_LibriMovimentati.Image = CType(resources.GetObject("BI_LibriMovimentati.Image"), System.Drawing.Image)
        Me.BI_LibriMovimentati.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_LibriMovimentati.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_LibriMovimentati.Name = "BI_LibriMovimentati"
        Me.BI_LibriMovimentati.SubItemsExpandWidth = 14
        Me.BI_LibriMovimentati.Text = "Libri Movimentati"
        Me.BI_LibriMovimentati.Visible = False
        '
        'BI_GestioneScortaLibri
        '
        Me.BI_GestioneScortaLibri.Image = CType(resources.GetObject("BI_GestioneScortaLibri.Image"), System.Drawing.Image)
        Me.BI_GestioneScortaLibri.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_GestioneScortaLibri.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_GestioneScortaLibri.Name = "BI_GestioneScortaLibri"
        Me.BI_GestioneScortaLibri.SubItemsExpandWidth = 14
        Me.BI_GestioneScortaLibri.Text = "Gestione Scorta Libri"
        Me.BI_GestioneScortaLibri.Visible = False
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel5.Controls.Add(Me.RB_Ordini)
        Me.RibbonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel5.Location = New System.Drawing.Point(0, 57)
        Me.RibbonPanel5.Name = "RibbonPanel5"
        Me.RibbonPanel5.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel5.Size = New System.Drawing.Size(1000, 67)
        Me.RibbonPanel5.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel5.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel5.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel5.TabIndex = 5
        Me.RibbonPanel5.Visible = False
        '
        'RB_Ordini
        '
        Me.RB_Ordini.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Ordini.AutoOverflowEnabled = True
        Me.RB_Ordini.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Ordini.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Ordini.ContainerControlProcessDialogKey = True
        Me.RB_Ordini.DragDropSupport = True
        Me.RB_Ordini.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem1, Me.BI_Ricevuto, Me.BI_Riassortimento, Me.LabelItem3, Me.BI_ManutenzioneOrdini, Me.BI_ManutenzioneFinitoBanco, Me.BI_StampaOrdiniInevasiGrossista})
        Me.RB_Ordini.ItemSpacing = 10
        Me.RB_Ordini.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RB_Ordini.Location = New System.Drawing.Point(3, 0)
        Me.RB_Ordini.Name = "RB_Ordini"
        Me.RB_Ordini.Size = New System.Drawing.Size(994, 71)
        Me.RB_Ordini.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RB_Ordini.TabIndex = 0
        Me.RB_Ordini.Text = "RibbonBar3"
        Me.RB_Ordini.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Ordini.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Ordini.TitleVisible = False
        '
        'LabelItem1
        '
        Me.LabelItem1.BeginGroup = True
        Me.LabelItem1.Name = "LabelItem1"
        Me.LabelItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2})
        '
        'LabelItem2
        '
        Me.LabelItem2.BeginGroup = True
        Me.LabelItem2.Name = "LabelItem2"
        '
        'BI_Ricevuto
        '
        Me.BI_Ricevuto.Image = CType(resources.GetObject("BI_Ricevuto.Image"), System.Drawing.Image)
        Me.BI_Ricevuto.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_Ricevuto.ImagePaddingVertical = 8
        Me.BI_Ricevuto.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_Ricevuto.Name = "BI_Ricevuto"
        Me.BI_Ricevuto.PressedImage = CType(resources.GetObject("BI_Ricevuto.PressedImage"), System.Drawing.Image)
        Me.BI_Ricevuto.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_Ricevuto, New DevComponents.DotNetBar.SuperTooltipInfo("Ricevuto", "", "Clicca per gestire l'esitazione dei libri ricevuti sia <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da <b>Riassortimento </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "che da <b> Prenotazioni</b>", CType(resources.GetObject("BI_Ricevuto.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.BI_Ricevuto.Text = "Gestione Ricevuto"
        Me.BI_Ricevuto.Visible = False
        '
        'BI_Riassortimento
        '
        Me.BI_Riassortimento.Image = CType(resources.GetObject("BI_Riassortimento.Image"), System.Drawing.Image)
        Me.BI_Riassortimento.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_Riassortimento.ImagePaddingVertical = 8
        Me.BI_Riassortimento.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_Riassortimento.Name = "BI_Riassortimento"
        Me.BI_Riassortimento.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_Riassortimento, New DevComponents.DotNetBar.SuperTooltipInfo("Riassortimento", "", "Clicca per gestire l'esitazione dei libri ricevuti <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da <b>Riassortimento </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), CType(resources.GetObject("BI_Riassortimento.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.BI_Riassortimento.Text = "Riassortimento"
        Me.BI_Riassortimento.Tooltip = "Riassortimento"
        Me.BI_Riassortimento.Visible = False
        '
        'LabelItem3
        '
        Me.LabelItem3.BeginGroup = True
        Me.LabelItem3.Name = "LabelItem3"
        '
        'BI_ManutenzioneOrdini
        '
        Me.BI_ManutenzioneOrdini.Image = CType(resources.GetObject("BI_ManutenzioneOrdini.Image"), System.Drawing.Image)
        Me.BI_ManutenzioneOrdini.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_ManutenzioneOrdini.ImagePaddingVertical = 8
        Me.BI_ManutenzioneOrdini.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ManutenzioneOrdini.Name = "BI_ManutenzioneOrdini"
        Me.BI_ManutenzioneOrdini.PressedImage = CType(resources.GetObject("BI_ManutenzioneOrdini.PressedImage"), System.Drawing.Image)
        Me.BI_ManutenzioneOrdini.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlO)
        Me.BI_ManutenzioneOrdini.SubItemsExpandWidth = 14
        Me.BI_ManutenzioneOrdini.Text = "Manutenzione " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ordini"
        Me.BI_ManutenzioneOrdini.Tooltip = "Manutenzione ordini"
        Me.BI_ManutenzioneOrdini.Visible = False
        '
        'BI_ManutenzioneFinitoBanco
        '
        Me.BI_ManutenzioneFinitoBanco.Image = CType(resources.GetObject("BI_ManutenzioneFinitoBanco.Image"), System.Drawing.Image)
        Me.BI_ManutenzioneFinitoBanco.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_ManutenzioneFinitoBanco.ImagePaddingVertical = 8
        Me.BI_ManutenzioneFinitoBanco.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ManutenzioneFinitoBanco.Name = "BI_ManutenzioneFinitoBanco"
        Me.BI_ManutenzioneFinitoBanco.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlT)
        Me.BI_ManutenzioneFinitoBanco.SubItemsExpandWidth = 14
        Me.BI_ManutenzioneFinitoBanco.Text = "Manutenzione al banco"
        Me.BI_ManutenzioneFinitoBanco.Tooltip = "Manutenzione finito al banco (senza magazzino)"
        Me.BI_ManutenzioneFinitoBanco.Visible = False
        '
        'BI_StampaOrdiniInevasiGrossista
        '
        Me.BI_StampaOrdiniInevasiGrossista.Image = CType(resources.GetObject("BI_StampaOrdiniInevasiGrossista.Image"), System.Drawing.Image)
        Me.BI_StampaOrdiniInevasiGrossista.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_StampaOrdiniInevasiGrossista.ImagePaddingVertical = 8
        Me.BI_StampaOrdiniInevasiGrossista.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_StampaOrdiniInevasiGrossista.Name = "BI_StampaOrdiniInevasiGrossista"
        Me.BI_StampaOrdiniInevasiGrossista.SubItemsExpandWidth = 14
        Me.BI_StampaOrdiniInevasiGrossista.Text = "Stampa Inevasi per Grossista"
        Me.BI_StampaOrdiniInevasiGrossista.Tooltip = "Stampa generale ordini inevasi per grossista"
        Me.BI_StampaOrdiniInevasiGrossista.Visible = False
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel4.Controls.Add(Me.RB_Prenotazioni)
        Me.RibbonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel4.Location = New System.Drawing.Point(0, 57)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel4.Size = New System.Drawing.Size(1000, 67)
        Me.RibbonPanel4.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel4.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel4.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel4.TabIndex = 4
        Me.RibbonPanel4.Visible = False
        '
        'RB_Prenotazioni
        '
        Me.RB_Prenotazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Prenotazioni.AutoOverflowEnabled = True
        Me.RB_Prenotazioni.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Prenotazioni.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Prenotazioni.ContainerControlProcessDialogKey = True
        Me.RB_Prenotazioni.DragDropSupport = True
        Me.RB_Prenotazioni.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_Prenotazioni, Me.LabelItem6, Me.BI_GenerazioneOrdiniPrenotazione, Me.BI_ListePrenotazioniDaIncassare, Me.BI_ListaCaparreNoteElementari})
        Me.RB_Prenotazioni.ItemSpacing = 10
        Me.RB_Prenotazioni.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RB_Prenotazioni.Location = New System.Drawing.Point(3, 0)
        Me.RB_Prenotazioni.Name = "RB_Prenotazioni"
        Me.RB_Prenotazioni.Size = New System.Drawing.Size(994, 71)
        Me.RB_Prenotazioni.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RB_Prenotazioni.TabIndex = 0
        Me.RB_Prenotazioni.Text = "RibbonBar2"
        Me.RB_Prenotazioni.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Prenotazioni.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Prenotazioni.TitleVisible = False
        '
        'BI_Prenotazioni
        '
        Me.BI_Prenotazioni.HoverImage = CType(resources.GetObject("BI_Prenotazioni.HoverImage"), System.Drawing.Image)
        Me.BI_Prenotazioni.Image = CType(resources.GetObject("BI_Prenotazioni.Image"), System.Drawing.Image)
        Me.BI_Prenotazioni.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_Prenotazioni.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_Prenotazioni.Name = "BI_Prenotazioni"
        Me.BI_Prenotazioni.PressedImage = CType(resources.GetObject("BI_Prenotazioni.PressedImage"), System.Drawing.Image)
        Me.BI_Prenotazioni.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlP)
        Me.BI_Prenotazioni.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_Prenotazioni, New DevComponents.DotNetBar.SuperTooltipInfo("Liste Prenotazioni", "Per Visualizzare solo le prenotazioni da incassare si puo cliccare sul menu - P" & _
                    "RENOTAZIONI DA INCASSARE - ", resources.GetString("BI_Prenotazioni.SuperTooltip"), CType(resources.GetObject("BI_Prenotazioni.SuperTooltip1"), System.Drawing.Image), CType(resources.GetObject("BI_Prenotazioni.SuperTooltip2"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Yellow, True, True, New System.Drawing.Size(400, 150)))
        Me.BI_Prenotazioni.Text = "Liste Prenotazioni"
        '
        'LabelItem6
        '
        Me.LabelItem6.BeginGroup = True
        Me.LabelItem6.Name = "LabelItem6"
        '
        'BI_GenerazioneOrdiniPrenotazione
        '
        Me.BI_GenerazioneOrdiniPrenotazione.DisabledImage = CType(resources.GetObject("BI_GenerazioneOrdiniPrenotazione.DisabledImage"), System.Drawing.Image)
        Me.BI_GenerazioneOrdiniPrenotazione.Image = CType(resources.GetObject("BI_GenerazioneOrdiniPrenotazione.Image"), System.Drawing.Image)
        Me.BI_GenerazioneOrdiniPrenotazione.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_GenerazioneOrdiniPrenotazione.ImagePaddingVertical = 8
        Me.BI_GenerazioneOrdiniPrenotazione.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_GenerazioneOrdiniPrenotazione.Name = "BI_GenerazioneOrdiniPrenotazione"
        Me.BI_GenerazioneOrdiniPrenotazione.PressedImage = CType(resources.GetObject("BI_GenerazioneOrdiniPrenotazione.PressedImage"), System.Drawing.Image)
        Me.BI_GenerazioneOrdiniPrenotazione.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlW)
        Me.BI_GenerazioneOrdiniPrenotazione.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_GenerazioneOrdiniPrenotazione, New DevComponents.DotNetBar.SuperTooltipInfo("Wizard Ordini", "", "CLicca su Questo Pulsante Per Generare Ordini Partendo da  <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b> - Prenotazioni Giornaliere </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b> - Prenotazioni Storiche </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b> - Gestire Ordini da Riassortimento  </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), CType(resources.GetObject("BI_GenerazioneOrdiniPrenotazione.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, True, New System.Drawing.Size(300, 159)))
        Me.BI_GenerazioneOrdiniPrenotazione.Text = "Wizard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ordini"
        Me.BI_GenerazioneOrdiniPrenotazione.Visible = False
        '
        'BI_ListePrenotazioniDaIncassare
        '
        Me.BI_ListePrenotazioniDaIncassare.Image = CType(resources.GetObject("BI_ListePrenotazioniDaIncassare.Image"), System.Drawing.Image)
        Me.BI_ListePrenotazioniDaIncassare.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_ListePrenotazioniDaIncassare.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ListePrenotazioniDaIncassare.Name = "BI_ListePrenotazioniDaIncassare"
        Me.BI_ListePrenotazioniDaIncassare.SubItemsExpandWidth = 14
        Me.BI_ListePrenotazioniDaIncassare.Text = "Prenotazioni da Incassare"
        Me.BI_ListePrenotazioniDaIncassare.Tooltip = "Lista Prenotazioni da Incassare"
        Me.BI_ListePrenotazioniDaIncassare.Visible = False
        '
        'BI_ListaCaparreNoteElementari
        '
        Me.BI_ListaCaparreNoteElementari.Image = CType(resources.GetObject("BI_ListaCaparreNoteElementari.Image"), System.Drawing.Image)
        Me.BI_ListaCaparreNoteElementari.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_ListaCaparreNoteElementari.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ListaCaparreNoteElementari.Name = "BI_ListaCaparreNoteElementari"
        Me.BI_ListaCaparreNoteElementari.SubItemsExpandWidth = 14
        Me.BI_ListaCaparreNoteElementari.Text = "Caparra Note Elementari"
        Me.BI_ListaCaparreNoteElementari.Tooltip = "Lista Caparra Note Elementari"
        Me.BI_ListaCaparreNoteElementari.Visible = False
        '
        'RibbonPanel8
        '
        Me.RibbonPanel8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel8.Controls.Add(Me.RB_Strumenti)
        Me.RibbonPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel8.Location = New System.Drawing.Point(0, 57)
        Me.RibbonPanel8.Name = "RibbonPanel8"
        Me.RibbonPanel8.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel8.Size = New System.Drawing.Size(1000, 67)
        Me.RibbonPanel8.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel8.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel8.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel8.TabIndex = 8
        Me.RibbonPanel8.Visible = False
        '
        'RB_Strumenti
        '
        Me.RB_Strumenti.AutoOverflowEnabled = True
        Me.RB_Strumenti.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Strumenti.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Strumenti.ContainerControlProcessDialogKey = True
        Me.RB_Strumenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RB_Strumenti.DragDropSupport = True
        Me.RB_Strumenti.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_AnaUtenti, Me.BI_CompattaArchivi, Me.BI_SchedaRegistrazione, Me.BI_FiltriComuni, Me.BI_AttribDistributoriEditori, Me.BI_IntegraCat2011, Me.BI_AggiornaWeb, Me.BI_AnagraficheDistrib, Me.Bi_CodiceMAcchina, Me.Bi_ADministrator, Me.BI_Mail_Ricevuto})
        Me.RB_Strumenti.ItemSpacing = 10
        Me.RB_Strumenti.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RB_Strumenti.Location = New System.Drawing.Point(3, 0)
        Me.RB_Strumenti.Name = "RB_Strumenti"
        Me.RB_Strumenti.Size = New System.Drawing.Size(994, 64)
        Me.RB_Strumenti.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RB_Strumenti.TabIndex = 0
        Me.RB_Strumenti.Text = "RibbonBar6"
        Me.RB_Strumenti.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Strumenti.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Strumenti.TitleVisible = False
        '
        'BI_AnaUtenti
        '
        Me.BI_AnaUtenti.Enabled = False
        Me.BI_AnaUtenti.HoverImage = CType(resources.GetObject("BI_AnaUtenti.HoverImage"), System.Drawing.Image)
        Me.BI_AnaUtenti.Image = CType(resources.GetObject("BI_AnaUtenti.Image"), System.Drawing.Image)
        Me.BI_AnaUtenti.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_AnaUtenti.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AnaUtenti.Name = "BI_AnaUtenti"
        Me.BI_AnaUtenti.SubItemsExpandWidth = 14
        Me.BI_AnaUtenti.Text = "Anagrafica    utenti"
        '
        'BI_CompattaArchivi
        '
        Me.BI_CompattaArchivi.HoverImage = CType(resources.GetObject("BI_CompattaArchivi.HoverImage"), System.Drawing.Image)
        Me.BI_CompattaArchivi.Image = CType(resources.GetObject("BI_CompattaArchivi.Image"), System.Drawing.Image)
        Me.BI_CompattaArchivi.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_CompattaArchivi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_CompattaArchivi.Name = "BI_CompattaArchivi"
        Me.BI_CompattaArchivi.SubItemsExpandWidth = 14
        Me.BI_CompattaArchivi.Text = "Backup Archivi"
        Me.BI_CompattaArchivi.Tooltip = "Compatta archivi"
        '
        'BI_SchedaRegistrazione
        '
        Me.BI_SchedaRegistrazione.HoverImage = CType(resources.GetObject("BI_SchedaRegistrazione.HoverImage"), System.Drawing.Image)
        Me.BI_SchedaRegistrazione.Image = CType(resources.GetObject("BI_SchedaRegistrazione.Image"), System.Drawing.Image)
        Me.BI_SchedaRegistrazione.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_SchedaRegistrazione.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_SchedaRegistrazione.Name = "BI_SchedaRegistrazione"
        Me.BI_SchedaRegistrazione.SubItemsExpandWidth = 14
        Me.BI_SchedaRegistrazione.Text = "Scheda Registrazione"
        '
        'BI_FiltriComuni
        '
        Me.BI_FiltriComuni.HoverImage = CType(resources.GetObject("BI_FiltriComuni.HoverImage"), System.Drawing.Image)
        Me.BI_FiltriComuni.Image = CType(resources.GetObject("BI_FiltriComuni.Image"), System.Drawing.Image)
        Me.BI_FiltriComuni.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_FiltriComuni.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_FiltriComuni.Name = "BI_FiltriComuni"
        Me.BI_FiltriComuni.SubItemsExpandWidth = 14
        Me.BI_FiltriComuni.Text = "Filtri Comuni "
        '
        'BI_AttribDistributoriEditori
        '
        Me.BI_AttribDistributoriEditori.HoverImage = CType(resources.GetObject("BI_AttribDistributoriEditori.HoverImage"), System.Drawing.Image)
        Me.BI_AttribDistributoriEditori.Image = CType(resources.GetObject("BI_AttribDistributoriEditori.Image"), System.Drawing.Image)
        Me.BI_AttribDistributoriEditori.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_AttribDistributoriEditori.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AttribDistributoriEditori.Name = "BI_AttribDistributoriEditori"
        Me.BI_AttribDistributoriEditori.SubItemsExpandWidth = 14
        Me.BI_AttribDistributoriEditori.Text = "Attribuzione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Distributori/Editori"
        Me.BI_AttribDistributoriEditori.Tooltip = "Attribuzione automatica Distributori/Editori per provincia"
        '
        'BI_IntegraCat2011
        '
        Me.BI_IntegraCat2011.ForeColor = System.Drawing.Color.DarkGreen
        Me.BI_IntegraCat2011.HoverImage = CType(resources.GetObject("BI_IntegraCat2011.HoverImage"), System.Drawing.Image)
        Me.BI_IntegraCat2011.Image = CType(resources.GetObject("BI_IntegraCat2011.Image"), System.Drawing.Image)
        Me.BI_IntegraCat2011.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_IntegraCat2011.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_IntegraCat2011.Name = "BI_IntegraCat2011"
        Me.BI_IntegraCat2011.SubItemsExpandWidth = 14
        Me.BI_IntegraCat2011.Text = "Verifica Registrazione"
        Me.BI_IntegraCat2011.Tooltip = "Verifica Registrazione"
        '
        'BI_AggiornaWeb
        '
        Me.BI_AggiornaWeb.Enabled = False
        Me.BI_AggiornaWeb.HoverImage = CType(resources.GetObject("BI_AggiornaWeb.HoverImage"), System.Drawing.Image)
        Me.BI_AggiornaWeb.Image = CType(resources.GetObject("BI_AggiornaWeb.Image"), System.Drawing.Image)
        Me.BI_AggiornaWeb.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_AggiornaWeb.ImagePaddingHorizontal = 12
        Me.BI_AggiornaWeb.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AggiornaWeb.Name = "BI_AggiornaWeb"
        Me.BI_AggiornaWeb.SubItemsExpandWidth = 14
        Me.BI_AggiornaWeb.Text = "Aggiornamento anagrafiche"
        Me.BI_AggiornaWeb.Tooltip = "Aggiornamento anagrafiche da web"
        '
        'BI_AnagraficheDistrib
        '
        Me.BI_AnagraficheDistrib.Enabled = False
        Me.BI_AnagraficheDistrib.HoverImage = CType(resources.GetObject("BI_AnagraficheDistrib.HoverImage"), System.Drawing.Image)
        Me.BI_AnagraficheDistrib.Image = CType(resources.GetObject("BI_AnagraficheDistrib.Image"), System.Drawing.Image)
        Me.BI_AnagraficheDistrib.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_AnagraficheDistrib.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AnagraficheDistrib.Name = "BI_AnagraficheDistrib"
        Me.BI_AnagraficheDistrib.SubItemsExpandWidth = 14
        Me.BI_AnagraficheDistrib.Text = "Alliena P.zzi Prenotazioni"
        Me.BI_AnagraficheDistrib.Tooltip = "Alinnea Prezzi Archivi dapo  Aggioramento Web"
        '
        'Bi_CodiceMAcchina
        '
        Me.Bi_CodiceMAcchina.HoverImage = CType(resources.GetObject("Bi_CodiceMAcchina.HoverImage"), System.Drawing.Image)
        Me.Bi_CodiceMAcchina.Image = CType(resources.GetObject("Bi_CodiceMAcchina.Image"), System.Drawing.Image)
        Me.Bi_CodiceMAcchina.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Bi_CodiceMAcchina.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Bi_CodiceMAcchina.Name = "Bi_CodiceMAcchina"
        Me.Bi_CodiceMAcchina.SubItemsExpandWidth = 14
        Me.Bi_CodiceMAcchina.Text = "Codice Macchina"
        '
        'Bi_ADministrator
        '
        Me.Bi_ADministrator.HoverImage = CType(resources.GetObject("Bi_ADministrator.HoverImage"), System.Drawing.Image)
        Me.Bi_ADministrator.Image = CType(resources.GetObject("Bi_ADministrator.Image"), System.Drawing.Image)
        Me.Bi_ADministrator.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Bi_ADministrator.ImagePaddingHorizontal = 24
        Me.Bi_ADministrator.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Bi_ADministrator.Name = "Bi_ADministrator"
        Me.Bi_ADministrator.SubItemsExpandWidth = 14
        Me.Bi_ADministrator.Text = "Strumento Amministrazione"
        Me.Bi_ADministrator.Visible = False
        '
        'BI_Mail_Ricevuto
        '
        Me.BI_Mail_Ricevuto.HoverImage = CType(resources.GetObject("BI_Mail_Ricevuto.HoverImage"), System.Drawing.Image)
        Me.BI_Mail_Ricevuto.Image = CType(resources.GetObject("BI_Mail_Ricevuto.Image"), System.Drawing.Image)
        Me.BI_Mail_Ricevuto.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_Mail_Ricevuto.ImagePaddingHorizontal = 18
        Me.BI_Mail_Ricevuto.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_Mail_Ricevuto.Name = "BI_Mail_Ricevuto"
        Me.BI_Mail_Ricevuto.SubItemsExpandWidth = 14
        Me.BI_Mail_Ricevuto.Text = "Template Mail"
        '
        'RibbonPanel7
        '
        Me.RibbonPanel7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel7.Controls.Add(Me.RB_Annuale)
        Me.RibbonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel7.Location = New System.Drawing.Point(0, 57)
        Me.RibbonPanel7.Name = "RibbonPanel7"
        Me.RibbonPanel7.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel7.Size = New System.Drawing.Size(1000, 67)
        Me.RibbonPanel7.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel7.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel7.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel7.TabIndex = 7
        Me.RibbonPanel7.Visible = False
        '
        'RB_Annuale
        '
        Me.RB_Annuale.AutoOverflowEnabled = True
        Me.RB_Annuale.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Annuale.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Annuale.ContainerControlProcessDialogKey = True
        Me.RB_Annuale.Dock = System.Windows.Forms.DockStyle.Left
        Me.RB_Annuale.DragDropSupport = True
        Me.RB_Annuale.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_Giacenze, Me.BI_ListaGiacenze, Me.BI_ManutenzioneSaldiAnniPrec})
        Me.RB_Annuale.ItemSpacing = 10
        Me.RB_Annuale.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RB_Annuale.Location = New System.Drawing.Point(3, 0)
        Me.RB_Annuale.Name = "RB_Annuale"
        Me.RB_Annuale.Size = New System.Drawing.Size(690, 64)
        Me.RB_Annuale.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RB_Annuale.TabIndex = 0
        Me.RB_Annuale.Text = "RibbonBar5"
        Me.RB_Annuale.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Annuale.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Annuale.TitleVisible = False
        '
        'BI_Giacenze
        '
        Me.BI_Giacenze.Image = CType(resources.GetObject("BI_Giacenze.Image"), System.Drawing.Image)
        Me.BI_Giacenze.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.BI_Giacenze.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_Giacenze.Name = "BI_Giacenze"
        Me.BI_Giacenze.SplitButton = True
        Me.BI_Giacenze.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_ManutenzioneGiacenze})
        Me.BI_Giacenze.SubItemsExpandWidth = 14
        Me.BI_Giacenze.Text = "Giacenze"
        Me.BI_Giacenze.Tooltip = "Giacenze"
        '
        'BI_ManutenzioneGiacenze
        '
        Me.BI_ManutenzioneGiacenze.Name = "BI_ManutenzioneGiacenze"
        Me.BI_ManutenzioneGiacenze.Text = "Manutenzione  giacenze"
        Me.BI_ManutenzioneGiacenze.Tooltip = "Manutenzione  giacenze"
        '
        'BI_ListaGiacenze
        '
        Me.BI_ListaGiacenze.Image = CType(resources.GetObject("BI_ListaGiacenze.Image"), System.Drawing.Image)
        Me.BI_ListaGiacenze.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.BI_ListaGiacenze.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ListaGiacenze.Name = "BI_ListaGiacenze"
        Me.BI_ListaGiacenze.SubItemsExpandWidth = 14
        Me.BI_ListaGiacenze.Text = "Lista giacenze"
        Me.BI_ListaGiacenze.Tooltip = "Lista giacenze"
        '
        'BI_ManutenzioneSaldiAnniPrec
        '
        Me.BI_ManutenzioneSaldiAnniPrec.Image = CType(resources.GetObject("BI_ManutenzioneSaldiAnniPrec.Image"), System.Drawing.Image)
        Me.BI_ManutenzioneSaldiAnniPrec.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.BI_ManutenzioneSaldiAnniPrec.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ManutenzioneSaldiAnniPrec.Name = "BI_ManutenzioneSaldiAnniPrec"
        Me.BI_ManutenzioneSaldiAnniPrec.SubItemsExpandWidth = 14
        Me.BI_ManutenzioneSaldiAnniPrec.Text = "Saldi anni precedenti"
        Me.BI_ManutenzioneSaldiAnniPrec.Tooltip = "Manutenzione Saldi Anni Precedenti"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel1.Controls.Add(Me.RB_ArchiviBase)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel1.Size = New System.Drawing.Size(1000, 68)
        Me.RibbonPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.TabIndex = 1
        Me.RibbonPanel1.Visible = False
        '
        'RB_ArchiviBase
        '
        Me.RB_ArchiviBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_ArchiviBase.AutoOverflowEnabled = True
        Me.RB_ArchiviBase.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_ArchiviBase.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_ArchiviBase.ContainerControlProcessDialogKey = True
        Me.RB_ArchiviBase.DragDropSupport = True
        Me.RB_ArchiviBase.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_Banco, Me.LabelItem4, Me.BI_AnaScuole, Me.BI_AnaLibri, Me.BI_AnaEditori, Me.BI_AnaDistributori, Me.BI_AnaMaterie, Me.LI_Sep1, Me.BI_Clienti, Me.BI_Enti})
        Me.RB_ArchiviBase.ItemSpacing = 10
        Me.RB_ArchiviBase.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RB_ArchiviBase.Location = New System.Drawing.Point(3, 0)
        Me.RB_ArchiviBase.Name = "RB_ArchiviBase"
        Me.RB_ArchiviBase.Size = New System.Drawing.Size(993, 65)
        Me.RB_ArchiviBase.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RB_ArchiviBase.TabIndex = 0
        Me.RB_ArchiviBase.Text = "RibbonBar1"
        Me.RB_ArchiviBase.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_ArchiviBase.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_ArchiviBase.TitleVisible = False
        '
        'BI_Banco
        '
        Me.BI_Banco.HoverImage = CType(resources.GetObject("BI_Banco.HoverImage"), System.Drawing.Image)
        Me.BI_Banco.Image = CType(resources.GetObject("BI_Banco.Image"), System.Drawing.Image)
        Me.BI_Banco.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_Banco.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_Banco.Name = "BI_Banco"
        Me.BI_Banco.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlB)
        Me.BI_Banco.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_Banco, New DevComponents.DotNetBar.SuperTooltipInfo("Gestione Banco", "", "Clicca Per accedere alla  <b>Gestione Banco</b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In Alternativa p" & _
                    "uoi utilizzare la combinazione di tasti <b> CTRL + B</b>", CType(resources.GetObject("BI_Banco.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.BI_Banco.Text = "Gestione Banco"
        Me.BI_Banco.Visible = False
        '
        'LabelItem4
        '
        Me.LabelItem4.BeginGroup = True
        Me.LabelItem4.Name = "LabelItem4"
        '
        'BI_AnaScuole
        '
        Me.BI_AnaScuole.AutoExpandOnClick = True
        Me.BI_AnaScuole.HoverImage = CType(resources.GetObject("BI_AnaScuole.HoverImage"), System.Drawing.Image)
        Me.BI_AnaScuole.Image = CType(resources.GetObject("BI_AnaScuole.Image"), System.Drawing.Image)
        Me.BI_AnaScuole.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_AnaScuole.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AnaScuole.Name = "BI_AnaScuole"
        Me.BI_AnaScuole.PersonalizedMenus = DevComponents.DotNetBar.ePersonalizedMenus.Disabled
        Me.BI_AnaScuole.PopupAnimation = DevComponents.DotNetBar.ePopupAnimation.SystemDefault
        Me.BI_AnaScuole.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.BI_AnaScuole.SplitButton = True
        Me.BI_AnaScuole.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_TipiIstituti, Me.BI_Scuole})
        Me.BI_AnaScuole.SubItemsExpandWidth = 14
        Me.BI_AnaScuole.Text = "Anagrafica Scuole"
        Me.BI_AnaScuole.Visible = False
        '
        'BI_TipiIstituti
        '
        Me.BI_TipiIstituti.HoverImage = CType(resources.GetObject("BI_TipiIstituti.HoverImage"), System.Drawing.Image)
        Me.BI_TipiIstituti.Image = CType(resources.GetObject("BI_TipiIstituti.Image"), System.Drawing.Image)
        Me.BI_TipiIstituti.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_TipiIstituti.Name = "BI_TipiIstituti"
        Me.BI_TipiIstituti.Text = "Tipi Istituti"
        '
        'BI_Scuole
        '
        Me.BI_Scuole.HoverImage = CType(resources.GetObject("BI_Scuole.HoverImage"), System.Drawing.Image)
        Me.BI_Scuole.Image = CType(resources.GetObject("BI_Scuole.Image"), System.Drawing.Image)
        Me.BI_Scuole.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_Scuole.Name = "BI_Scuole"
        Me.BI_Scuole.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlS)
        Me.BI_Scuole.Text = "Scuole"
        '
        'BI_AnaLibri
        '
        Me.BI_AnaLibri.AutoExpandOnClick = True
        Me.BI_AnaLibri.HoverImage = CType(resources.GetObject("BI_AnaLibri.HoverImage"), System.Drawing.Image)
        Me.BI_AnaLibri.Image = CType(resources.GetObject("BI_AnaLibri.Image"), System.Drawing.Image)
        Me.BI_AnaLibri.ImageFixedSize = New System.Drawing.Size(28, 20)
        Me.BI_AnaLibri.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AnaLibri.Name = "BI_AnaLibri"
        Me.BI_AnaLibri.PopupWidth = 220
        Me.BI_AnaLibri.SplitButton = True
        Me.BI_AnaLibri.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_LibriTitoloAutore, Me.BI_LibriEditore})
        Me.BI_AnaLibri.SubItemsExpandWidth = 14
        Me.BI_AnaLibri.Text = "Anagrafica        Libri"
        Me.BI_AnaLibri.Visible = False
        '
        'BI_LibriTitoloAutore
        '
        Me.BI_LibriTitoloAutore.HoverImage = CType(resources.GetObject("BI_LibriTitoloAutore.HoverImage"), System.Drawing.Image)
        Me.BI_LibriTitoloAutore.Image = CType(resources.GetObject("BI_LibriTitoloAutore.Image"), System.Drawing.Image)
        Me.BI_LibriTitoloAutore.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_LibriTitoloAutore.Name = "BI_LibriTitoloAutore"
        Me.BI_LibriTitoloAutore.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlL)
        Me.BI_LibriTitoloAutore.Text = "Libri per Titolo e Autore"
        '
        'BI_LibriEditore
        '
        Me.BI_LibriEditore.HoverImage = CType(resources.GetObject("BI_LibriEditore.HoverImage"), System.Drawing.Image)
        Me.BI_LibriEditore.Image = CType(resources.GetObject("BI_LibriEditore.Image"), System.Drawing.Image)
        Me.BI_LibriEditore.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_LibriEditore.Name = "BI_LibriEditore"
        Me.BI_LibriEditore.Text = "Libri per Editore"
        Me.BI_LibriEditore.Visible = False
        '
        'BI_AnaEditori
        '
        Me.BI_AnaEditori.AutoExpandOnClick = True
        Me.BI_AnaEditori.HoverImage = CType(resources.GetObject("BI_AnaEditori.HoverImage"), System.Drawing.Image)
        Me.BI_AnaEditori.Image = CType(resources.GetObject("BI_AnaEditori.Image"), System.Drawing.Image)
        Me.BI_AnaEditori.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_AnaEditori.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AnaEditori.Name = "BI_AnaEditori"
        Me.BI_AnaEditori.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.BI_AnaEditori.SplitButton = True
        Me.BI_AnaEditori.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_GruppiEditoriali, Me.BI_Editori})
        Me.BI_AnaEditori.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_AnaEditori, New DevComponents.DotNetBar.SuperTooltipInfo("ANAGRAFICA EDITORI", "", "Clicca Sulla Scritta ""Anagrafica Editori"" seguita dalla freccia verso <b>Basso</b><br/" & _
                    ">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per accedere ai sotto menu <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b> - Gruppi Editoriali</b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b> - Edito" & _
                    "ri</b>", CType(resources.GetObject("BI_AnaEditori.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, True, New System.Drawing.Size(300, 133)))
        Me.BI_AnaEditori.Text = "Anagrafica Editori"
        Me.BI_AnaEditori.Visible = False
        '
        'BI_GruppiEditoriali
        '
        Me.BI_GruppiEditoriali.HoverImage = CType(resources.GetObject("BI_GruppiEditoriali.HoverImage"), System.Drawing.Image)
        Me.BI_GruppiEditoriali.Image = CType(resources.GetObject("BI_GruppiEditoriali.Image"), System.Drawing.Image)
        Me.BI_GruppiEditoriali.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_GruppiEditoriali.Name = "BI_GruppiEditoriali"
        Me.BI_GruppiEditoriali.Text = "Gruppi Editoriali"
        '
        'BI_Editori
        '
        Me.BI_Editori.HoverImage = CType(resources.GetObject("BI_Editori.HoverImage"), System.Drawing.Image)
        Me.BI_Editori.Image = CType(resources.GetObject("BI_Editori.Image"), System.Drawing.Image)
        Me.BI_Editori.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_Editori.Name = "BI_Editori"
        Me.BI_Editori.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.BI_Editori.Text = "Editori"
        '
        'BI_AnaDistributori
        '
        Me.BI_AnaDistributori.AutoExpandOnClick = True
        Me.BI_AnaDistributori.HoverImage = CType(resources.GetObject("BI_AnaDistributori.HoverImage"), System.Drawing.Image)
        Me.BI_AnaDistributori.Image = CType(resources.GetObject("BI_AnaDistributori.Image"), System.Drawing.Image)
        Me.BI_AnaDistributori.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_AnaDistributori.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AnaDistributori.Name = "BI_AnaDistributori"
        Me.BI_AnaDistributori.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlD)
        Me.BI_AnaDistributori.SplitButton = True
        Me.BI_AnaDistributori.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_DistributoriGrossisti, Me.BI_RaggruppaPerEditore, Me.BI_ListPerRegione})
        Me.BI_AnaDistributori.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_AnaDistributori, New DevComponents.DotNetBar.SuperTooltipInfo("ANAGRAFICA DISTRIBUTORI", "", "Clicca Sulla Scritta ""Anagrafica Distributori"" seguita dalla freccia verso <b>Basso</b><br" & _
                    "/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per accedere ai sotto menu <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b> - Distrubutori/Grossisit </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), CType(resources.GetObject("BI_AnaDistributori.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, True, New System.Drawing.Size(300, 130)))
        Me.BI_AnaDistributori.Text = "Anagrafica Distributori"
        Me.BI_AnaDistributori.Visible = False
        '
        'BI_DistributoriGrossisti
        '
        Me.BI_DistributoriGrossisti.HoverImage = CType(resources.GetObject("BI_DistributoriGrossisti.HoverImage"), System.Drawing.Image)
        Me.BI_DistributoriGrossisti.Image = CType(resources.GetObject("BI_DistributoriGrossisti.Image"), System.Drawing.Image)
        Me.BI_DistributoriGrossisti.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_DistributoriGrossisti.Name = "BI_DistributoriGrossisti"
        Me.BI_DistributoriGrossisti.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlD)
        Me.BI_DistributoriGrossisti.Text = "Distributori/Grossisti"
        '
        'BI_RaggruppaPerEditore
        '
        Me.BI_RaggruppaPerEditore.Name = "BI_RaggruppaPerEditore"
        Me.BI_RaggruppaPerEditore.Text = "Raggruppamento Distributori per Editore"
        Me.BI_RaggruppaPerEditore.Visible = False
        '
        'BI_ListPerRegione
        '
        Me.BI_ListPerRegione.Name = "BI_ListPerRegione"
        Me.BI_ListPerRegione.Text = "Interrogazione per Regione"
        Me.BI_ListPerRegione.Visible = False
        '
        'BI_AnaMaterie
        '
        Me.BI_AnaMaterie.AutoExpandOnClick = True
        Me.BI_AnaMaterie.HoverImage = CType(resources.GetObject("BI_AnaMaterie.HoverImage"), System.Drawing.Image)
        Me.BI_AnaMaterie.Image = CType(resources.GetObject("BI_AnaMaterie.Image"), System.Drawing.Image)
        Me.BI_AnaMaterie.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_AnaMaterie.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_AnaMaterie.Name = "BI_AnaMaterie"
        Me.BI_AnaMaterie.SplitButton = True
        Me.BI_AnaMaterie.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_GruppiMaterie, Me.BI_Materie})
        Me.BI_AnaMaterie.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_AnaMaterie, New DevComponents.DotNetBar.SuperTooltipInfo("ANAGRAFICA MATERIE", "", "Clicca Sulla Scritta ""Anagrafica Materie"" seguita dalla freccia verso <b>Basso</b><br/>" & _
                    "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per accedere ai sotto menu <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b> - Gruppi Materie </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b> - Mat" & _
                    "erie </b>", CType(resources.GetObject("BI_AnaMaterie.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow, True, True, New System.Drawing.Size(300, 120)))
        Me.BI_AnaMaterie.Text = "Anagrafica Materie"
        Me.BI_AnaMaterie.Visible = False
        '
        'BI_GruppiMaterie
        '
        Me.BI_GruppiMaterie.HoverImage = CType(resources.GetObject("BI_GruppiMaterie.HoverImage"), System.Drawing.Image)
        Me.BI_GruppiMaterie.Image = CType(resources.GetObject("BI_GruppiMaterie.Image"), System.Drawing.Image)
        Me.BI_GruppiMaterie.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_GruppiMaterie.Name = "BI_GruppiMaterie"
        Me.BI_GruppiMaterie.Text = "Gruppi Materie"
        '
        'BI_Materie
        '
        Me.BI_Materie.HoverImage = CType(resources.GetObject("BI_Materie.HoverImage"), System.Drawing.Image)
        Me.BI_Materie.Image = CType(resources.GetObject("BI_Materie.Image"), System.Drawing.Image)
        Me.BI_Materie.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.BI_Materie.Name = "BI_Materie"
        Me.BI_Materie.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlM)
        Me.BI_Materie.Text = "Materie  (CTRL + M)"
        '
        'LI_Sep1
        '
        Me.LI_Sep1.BeginGroup = True
        Me.LI_Sep1.Name = "LI_Sep1"
        '
        'BI_Clienti
        '
        Me.BI_Clienti.HoverImage = CType(resources.GetObject("BI_Clienti.HoverImage"), System.Drawing.Image)
        Me.BI_Clienti.Image = CType(resources.GetObject("BI_Clienti.Image"), System.Drawing.Image)
        Me.BI_Clienti.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_Clienti.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_Clienti.Name = "BI_Clienti"
        Me.BI_Clienti.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlShiftC)
        Me.BI_Clienti.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_Clienti, New DevComponents.DotNetBar.SuperTooltipInfo("Archivio Clienti", "", "Clicca Per accedere all'archivio <b>Clienti</b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In Alternativa puoi utilizzare " & _
                    "la combinazione di tasti <b> CTRL + C</b>", CType(resources.GetObject("BI_Clienti.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.BI_Clienti.Text = "Archivio Clienti"
        Me.BI_Clienti.Visible = False
        '
        'BI_Enti
        '
        Me.BI_Enti.HoverImage = CType(resources.GetObject("BI_Enti.HoverImage"), System.Drawing.Image)
        Me.BI_Enti.Image = CType(resources.GetObject("BI_Enti.Image"), System.Drawing.Image)
        Me.BI_Enti.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.BI_Enti.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_Enti.Name = "BI_Enti"
        Me.BI_Enti.SubItemsExpandWidth = 14
        Me.SuperTooltip.SetSuperTooltip(Me.BI_Enti, New DevComponents.DotNetBar.SuperTooltipInfo("ARCHIVIO ENTI", "", "Clicca Per accedere all'archivio <b>Enti</b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In Alternativa puoi utilizzare la combinaz" & _
                    "ione di tasti <b> CTRL + E</b>", CType(resources.GetObject("BI_Enti.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.BI_Enti.Text = "Archivio Enti"
        Me.BI_Enti.Visible = False
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel3.Controls.Add(Me.RB_Fatturazione)
        Me.RibbonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel3.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel3.Size = New System.Drawing.Size(1000, 68)
        Me.RibbonPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel3.TabIndex = 3
        Me.RibbonPanel3.Visible = False
        '
        'RB_Fatturazione
        '
        Me.RB_Fatturazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Fatturazione.AutoOverflowEnabled = True
        Me.RB_Fatturazione.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Fatturazione.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Fatturazione.ContainerControlProcessDialogKey = True
        Me.RB_Fatturazione.DragDropSupport = True
        Me.RB_Fatturazione.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_ArchivioFatture, Me.BI_ModificaRistampaFattura})
        Me.RB_Fatturazione.ItemSpacing = 10
        Me.RB_Fatturazione.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RB_Fatturazione.Location = New System.Drawing.Point(3, 0)
        Me.RB_Fatturazione.Name = "RB_Fatturazione"
        Me.RB_Fatturazione.Size = New System.Drawing.Size(997, 65)
        Me.RB_Fatturazione.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RB_Fatturazione.TabIndex = 0
        Me.RB_Fatturazione.Text = "RibbonBar1"
        Me.RB_Fatturazione.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Fatturazione.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Fatturazione.TitleVisible = False
        '
        'BI_ArchivioFatture
        '
        Me.BI_ArchivioFatture.Image = CType(resources.GetObject("BI_ArchivioFatture.Image"), System.Drawing.Image)
        Me.BI_ArchivioFatture.ImageFixedSize = New System.Drawing.Size(24, 20)
        Me.BI_ArchivioFatture.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ArchivioFatture.Name = "BI_ArchivioFatture"
        Me.BI_ArchivioFatture.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlF)
        Me.BI_ArchivioFatture.SubItemsExpandWidth = 14
        Me.BI_ArchivioFatture.Text = "Archivio Fatture"
        '
        'BI_ModificaRistampaFattura
        '
        Me.BI_ModificaRistampaFattura.Image = CType(resources.GetObject("BI_ModificaRistampaFattura.Image"), System.Drawing.Image)
        Me.BI_ModificaRistampaFattura.ImageFixedSize = New System.Drawing.Size(24, 20)
        Me.BI_ModificaRistampaFattura.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ModificaRistampaFattura.Name = "BI_ModificaRistampaFattura"
        Me.BI_ModificaRistampaFattura.SubItemsExpandWidth = 14
        Me.BI_ModificaRistampaFattura.Text = "Modifica Fattura"
        Me.BI_ModificaRistampaFattura.Tooltip = "Modifica/Ristampa Fattura"
        Me.BI_ModificaRistampaFattura.Visible = False
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RibbonPanel6.Controls.Add(Me.RB_Adozioni)
        Me.RibbonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel6.Location = New System.Drawing.Point(0, 56)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel6.Size = New System.Drawing.Size(952, 68)
        Me.RibbonPanel6.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel6.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel6.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel6.TabIndex = 6
        Me.RibbonPanel6.Visible = False
        '
        'RB_Adozioni
        '
        Me.RB_Adozioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RB_Adozioni.AutoOverflowEnabled = True
        Me.RB_Adozioni.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Adozioni.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Adozioni.ContainerControlProcessDialogKey = True
        Me.RB_Adozioni.DragDropSupport = True
        Me.RB_Adozioni.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_InserimentoClassi, Me.BI_MappaScuole, Me.BI_ImportaOdizioni, Me.BI_RipristinoSaldiAdozioni})
        Me.RB_Adozioni.ItemSpacing = 10
        Me.RB_Adozioni.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RB_Adozioni.Location = New System.Drawing.Point(3, 0)
        Me.RB_Adozioni.Name = "RB_Adozioni"
        Me.RB_Adozioni.Size = New System.Drawing.Size(949, 61)
        Me.RB_Adozioni.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.RB_Adozioni.TabIndex = 0
        Me.RB_Adozioni.Text = "RibbonBar4"
        Me.RB_Adozioni.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Adozioni.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RB_Adozioni.TitleVisible = False
        '
        'BI_InserimentoClassi
        '
        Me.BI_InserimentoClassi.Image = CType(resources.GetObject("BI_InserimentoClassi.Image"), System.Drawing.Image)
        Me.BI_InserimentoClassi.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.BI_InserimentoClassi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_InserimentoClassi.Name = "BI_InserimentoClassi"
        Me.BI_InserimentoClassi.PressedImage = CType(resources.GetObject("BI_InserimentoClassi.PressedImage"), System.Drawing.Image)
        Me.BI_InserimentoClassi.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlA)
        Me.BI_InserimentoClassi.SubItemsExpandWidth = 14
        Me.BI_InserimentoClassi.Text = "Inserimento per classi"
        Me.BI_InserimentoClassi.Tooltip = "Inserimento per classi"
        Me.BI_InserimentoClassi.Visible = False
        '
        'BI_MappaScuole
        '
        Me.BI_MappaScuole.Image = CType(resources.GetObject("BI_MappaScuole.Image"), System.Drawing.Image)
        Me.BI_MappaScuole.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.BI_MappaScuole.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_MappaScuole.Name = "BI_MappaScuole"
        Me.BI_MappaScuole.SubItemsExpandWidth = 14
        Me.BI_MappaScuole.Text = "Mappa  Adozioni"
        Me.BI_MappaScuole.Tooltip = "Mappa Scuole Con Adozione"
        '
        'BI_ImportaOdizioni
        '
        Me.BI_ImportaOdizioni.Image = CType(resources.GetObject("BI_ImportaOdizioni.Image"), System.Drawing.Image)
        Me.BI_ImportaOdizioni.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.BI_ImportaOdizioni.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_ImportaOdizioni.Name = "BI_ImportaOdizioni"
        Me.BI_ImportaOdizioni.SubItemsExpandWidth = 14
        Me.BI_ImportaOdizioni.Text = "Adozioni Da File"
        Me.BI_ImportaOdizioni.Tooltip = "Liste"
        Me.BI_ImportaOdizioni.Visible = False
        '
        'BI_RipristinoSaldiAdozioni
        '
        Me.BI_RipristinoSaldiAdozioni.Image = CType(resources.GetObject("BI_RipristinoSaldiAdozioni.Image"), System.Drawing.Image)
        Me.BI_RipristinoSaldiAdozioni.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.BI_RipristinoSaldiAdozioni.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BI_RipristinoSaldiAdozioni.Name = "BI_RipristinoSaldiAdozioni"
        Me.BI_RipristinoSaldiAdozioni.SubItemsExpandWidth = 14
        Me.BI_RipristinoSaldiAdozioni.Text = "Ripristino Saldi"
        Me.BI_RipristinoSaldiAdozioni.Tooltip = "Ripristino Saldi Adozioni"
        Me.BI_RipristinoSaldiAdozioni.Visible = False
        '
        'Tab_ArchiviBase
        '
        Me.Tab_ArchiviBase.Name = "Tab_ArchiviBase"
        Me.Tab_ArchiviBase.Panel = Me.RibbonPanel1
        Me.Tab_ArchiviBase.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F1)
        Me.SuperTooltip.SetSuperTooltip(Me.Tab_ArchiviBase, New DevComponents.DotNetBar.SuperTooltipInfo("ARCHIVIO BASE ", "Premi F1 per muoverti in Questa Tab", "", Nothing, CType(resources.GetObject("Tab_ArchiviBase.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Yellow, False, True, New System.Drawing.Size(0, 0)))
        Me.Tab_ArchiviBase.Text = "Archivi di base"
        Me.Tab_ArchiviBase.Visible = False
        '
        'Tab_Magazzino
        '
        Me.Tab_Magazzino.Checked = True
        Me.Tab_Magazzino.Name = "Tab_Magazzino"
        Me.Tab_Magazzino.Panel = Me.RibbonPanel2
        Me.Tab_Magazzino.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F2)
        Me.SuperTooltip.SetSuperTooltip(Me.Tab_Magazzino, New DevComponents.DotNetBar.SuperTooltipInfo("MAGAZZINO", "Premi F2  per muoverti in Questa Tab", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.Tab_Magazzino.Text = "Magazzino"
        Me.Tab_Magazzino.Visible = False
        '
        'Tab_Fatturazione
        '
        Me.Tab_Fatturazione.Name = "Tab_Fatturazione"
        Me.Tab_Fatturazione.Panel = Me.RibbonPanel3
        Me.Tab_Fatturazione.Text = "Fatturazione"
        Me.Tab_Fatturazione.Visible = False
        '
        'Tab_Prenotazioni
        '
        Me.Tab_Prenotazioni.Name = "Tab_Prenotazioni"
        Me.Tab_Prenotazioni.Panel = Me.RibbonPanel4
        Me.Tab_Prenotazioni.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F4)
        Me.SuperTooltip.SetSuperTooltip(Me.Tab_Prenotazioni, New DevComponents.DotNetBar.SuperTooltipInfo("PRENOTAZIONI", "Premi F4 per muoverti in queta Tab", "", Nothing, CType(resources.GetObject("Tab_Prenotazioni.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Yellow, False, True, New System.Drawing.Size(0, 0)))
        Me.Tab_Prenotazioni.Text = "Prenotazioni"
        Me.Tab_Prenotazioni.Visible = False
        '
        'Tab_Ordini
        '
        Me.Tab_Ordini.Name = "Tab_Ordini"
        Me.Tab_Ordini.Panel = Me.RibbonPanel5
        Me.Tab_Ordini.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F5)
        Me.SuperTooltip.SetSuperTooltip(Me.Tab_Ordini, New DevComponents.DotNetBar.SuperTooltipInfo("Ordini", "Premi F5 per muoverti in Questa Tab", "", Nothing, CType(resources.GetObject("Tab_Ordini.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Yellow, False, True, New System.Drawing.Size(0, 0)))
        Me.Tab_Ordini.Text = "Ordini"
        Me.Tab_Ordini.Visible = False
        '
        'Tab_Adozioni
        '
        Me.Tab_Adozioni.Name = "Tab_Adozioni"
        Me.Tab_Adozioni.Panel = Me.RibbonPanel6
        Me.Tab_Adozioni.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F6)
        Me.SuperTooltip.SetSuperTooltip(Me.Tab_Adozioni, New DevComponents.DotNetBar.SuperTooltipInfo("Adozioni", "Premi F6 per muoverti in Questa Tab", "", Nothing, CType(resources.GetObject("Tab_Adozioni.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.Tab_Adozioni.Text = "Adozioni"
        Me.Tab_Adozioni.Visible = False
        '
        'Tab_Annuale
        '
        Me.Tab_Annuale.Name = "Tab_Annuale"
        Me.Tab_Annuale.Panel = Me.RibbonPanel7
        Me.Tab_Annuale.Text = "Annuale"
        Me.Tab_Annuale.Visible = False
        '
        'Tab_Strumenti
        '
        Me.Tab_Strumenti.Name = "Tab_Strumenti"
        Me.Tab_Strumenti.Panel = Me.RibbonPanel8
        Me.Tab_Strumenti.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F8)
        Me.Tab_Strumenti.Text = "Strumenti"
        '
        'Office2007StartButtonMain
        '
        Me.Office2007StartButtonMain.AutoExpandOnClick = True
        Me.Office2007StartButtonMain.CanCustomize = False
        Me.Office2007StartButtonMain.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.Office2007StartButtonMain.Image = CType(resources.GetObject("Office2007StartButtonMain.Image"), System.Drawing.Image)
        Me.Office2007StartButtonMain.ImagePaddingHorizontal = 2
        Me.Office2007StartButtonMain.ImagePaddingVertical = 2
        Me.Office2007StartButtonMain.Name = "Office2007StartButtonMain"
        Me.Office2007StartButtonMain.ShowSubItems = False
        Me.Office2007StartButtonMain.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainerStart})
        Me.Office2007StartButtonMain.Text = "&File"
        '
        'ItemContainerStart
        '
        '
        '
        '
        Me.ItemContainerStart.BackgroundStyle.Class = "RibbonFileMenuContainer"
        Me.ItemContainerStart.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerStart.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainerStart.Name = "ItemContainerStart"
        Me.ItemContainerStart.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainerStartCenter, Me.ItemContainerStartBottom})
        '
        '
        '
        Me.ItemContainerStart.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainerStartCenter
        '
        '
        '
        '
        Me.ItemContainerStartCenter.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
        Me.ItemContainerStartCenter.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerStartCenter.ItemSpacing = 0
        Me.ItemContainerStartCenter.Name = "ItemContainerStartCenter"
        Me.ItemContainerStartCenter.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainerStartLeft, Me.GalleryContainerRight})
        '
        '
        '
        Me.ItemContainerStartCenter.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainerStartLeft
        '
        '
        '
        '
        Me.ItemContainerStartLeft.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
        Me.ItemContainerStartLeft.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerStartLeft.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainerStartLeft.MinimumSize = New System.Drawing.Size(120, 0)
        Me.ItemContainerStartLeft.Name = "ItemContainerStartLeft"
        Me.ItemContainerStartLeft.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SH_GestioneBanco, Me.SH_Clienti, Me.SH_Adozioni, Me.SH_Prenotazioni, Me.SH_ManutenzioneOrdini, Me.SH_CaricoMagazzino, Me.SH_BancoSottoscorta, Me.SH_AggiornaWeb, Me.BI_Visualizza})
        '
        '
        '
        Me.ItemContainerStartLeft.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'SH_GestioneBanco
        '
        Me.SH_GestioneBanco.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_GestioneBanco.Image = CType(resources.GetObject("SH_GestioneBanco.Image"), System.Drawing.Image)
        Me.SH_GestioneBanco.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.SH_GestioneBanco.Name = "SH_GestioneBanco"
        Me.SH_GestioneBanco.SubItemsExpandWidth = 24
        Me.SH_GestioneBanco.Text = "Gestione Banco"
        Me.SH_GestioneBanco.Visible = False
        '
        'SH_Clienti
        '
        Me.SH_Clienti.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_Clienti.Image = CType(resources.GetObject("SH_Clienti.Image"), System.Drawing.Image)
        Me.SH_Clienti.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.SH_Clienti.Name = "SH_Clienti"
        Me.SH_Clienti.SubItemsExpandWidth = 24
        Me.SH_Clienti.Text = "Clienti"
        Me.SH_Clienti.Visible = False
        '
        'SH_Adozioni
        '
        Me.SH_Adozioni.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_Adozioni.Image = CType(resources.GetObject("SH_Adozioni.Image"), System.Drawing.Image)
        Me.SH_Adozioni.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.SH_Adozioni.Name = "SH_Adozioni"
        Me.SH_Adozioni.SubItemsExpandWidth = 24
        Me.SH_Adozioni.Text = "Adozioni"
        Me.SH_Adozioni.Visible = False
        '
        'SH_Prenotazioni
        '
        Me.SH_Prenotazioni.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_Prenotazioni.Image = CType(resources.GetObject("SH_Prenotazioni.Image"), System.Drawing.Image)
        Me.SH_Prenotazioni.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.SH_Prenotazioni.Name = "SH_Prenotazioni"
        Me.SH_Prenotazioni.SubItemsExpandWidth = 24
        Me.SH_Prenotazioni.Text = "Prenotazioni"
        Me.SH_Prenotazioni.Visible = False
        '
        'SH_ManutenzioneOrdini
        '
        Me.SH_ManutenzioneOrdini.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_ManutenzioneOrdini.Image = CType(resources.GetObject("SH_ManutenzioneOrdini.Image"), System.Drawing.Image)
        Me.SH_ManutenzioneOrdini.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.SH_ManutenzioneOrdini.Name = "SH_ManutenzioneOrdini"
        Me.SH_ManutenzioneOrdini.SubItemsExpandWidth = 24
        Me.SH_ManutenzioneOrdini.Text = "Manut.ne Ordini"
        Me.SH_ManutenzioneOrdini.Visible = False
        '
        'SH_CaricoMagazzino
        '
        Me.SH_CaricoMagazzino.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_CaricoMagazzino.Image = CType(resources.GetObject("SH_CaricoMagazzino.Image"), System.Drawing.Image)
        Me.SH_CaricoMagazzino.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.SH_CaricoMagazzino.Name = "SH_CaricoMagazzino"
        Me.SH_CaricoMagazzino.SubItemsExpandWidth = 24
        Me.SH_CaricoMagazzino.Text = "Carico Magazzino"
        Me.SH_CaricoMagazzino.Visible = False
        '
        'SH_BancoSottoscorta
        '
        Me.SH_BancoSottoscorta.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_BancoSottoscorta.Image = CType(resources.GetObject("SH_BancoSottoscorta.Image"), System.Drawing.Image)
        Me.SH_BancoSottoscorta.Name = "SH_BancoSottoscorta"
        Me.SH_BancoSottoscorta.SubItemsExpandWidth = 24
        Me.SH_BancoSottoscorta.Text = "Banco con s/scorta"
        Me.SH_BancoSottoscorta.Visible = False
        '
        'SH_AggiornaWeb
        '
        Me.SH_AggiornaWeb.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_AggiornaWeb.Image = CType(resources.GetObject("SH_AggiornaWeb.Image"), System.Drawing.Image)
        Me.SH_AggiornaWeb.Name = "SH_AggiornaWeb"
        Me.SH_AggiornaWeb.SubItemsExpandWidth = 24
        Me.SH_AggiornaWeb.Text = "Aggiorna Anag./Adoz."
        Me.SH_AggiornaWeb.Visible = False
        '
        'BI_Visualizza
        '
        Me.BI_Visualizza.AutoExpandOnClick = True
        Me.BI_Visualizza.BeginGroup = True
        Me.BI_Visualizza.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BI_Visualizza.Image = CType(resources.GetObject("BI_Visualizza.Image"), System.Drawing.Image)
        Me.BI_Visualizza.Name = "BI_Visualizza"
        Me.BI_Visualizza.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_ViewTools, Me.BI_ViewStatusbar})
        Me.BI_Visualizza.Text = "Visualizza"
        '
        'BI_ViewTools
        '
        Me.BI_ViewTools.AutoCheckOnClick = True
        Me.BI_ViewTools.Name = "BI_ViewTools"
        Me.BI_ViewTools.Text = "Barra strumenti"
        '
        'BI_ViewStatusbar
        '
        Me.BI_ViewStatusbar.AutoCheckOnClick = True
        Me.BI_ViewStatusbar.Name = "BI_ViewStatusbar"
        Me.BI_ViewStatusbar.Text = "Barra di stato"
        '
        'GalleryContainerRight
        '
        '
        '
        '
        Me.GalleryContainerRight.BackgroundStyle.Class = "RibbonFileMenuColumnTwoContainer"
        Me.GalleryContainerRight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainerRight.EnableGalleryPopup = False
        Me.GalleryContainerRight.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainerRight.MinimumSize = New System.Drawing.Size(180, 240)
        Me.GalleryContainerRight.MultiLine = False
        Me.GalleryContainerRight.Name = "GalleryContainerRight"
        Me.GalleryContainerRight.PopupUsesStandardScrollbars = False
        Me.GalleryContainerRight.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.labelWindows, Me.SH_ArchiviBase, Me.LabelItem9, Me.BntAssistenza, Me.LabelItem8, Me.CmdLogOut})
        '
        '
        '
        Me.GalleryContainerRight.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'labelWindows
        '
        Me.labelWindows.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.labelWindows.BorderType = DevComponents.DotNetBar.eBorderType.Etched
        Me.labelWindows.CanCustomize = False
        Me.labelWindows.Name = "labelWindows"
        Me.labelWindows.PaddingBottom = 2
        Me.labelWindows.PaddingTop = 2
        Me.labelWindows.Stretch = True
        Me.labelWindows.Text = "Informazioni su..."
        '
        'SH_ArchiviBase
        '
        Me.SH_ArchiviBase.AutoExpandOnClick = True
        Me.SH_ArchiviBase.BeginGroup = True
        Me.SH_ArchiviBase.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.SH_ArchiviBase.Image = CType(resources.GetObject("SH_ArchiviBase.Image"), System.Drawing.Image)
        Me.SH_ArchiviBase.Name = "SH_ArchiviBase"
        Me.SH_ArchiviBase.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Sh_AnagraficaScuole, Me.Sh_AnagraficaLibri})
        Me.SH_ArchiviBase.Text = "archivi base"
        '
        'Sh_AnagraficaScuole
        '
        Me.Sh_AnagraficaScuole.AutoCheckOnClick = True
        Me.Sh_AnagraficaScuole.Name = "Sh_AnagraficaScuole"
        Me.Sh_AnagraficaScuole.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Sh_TipoIstituti, Me.Sh_Scuole})
        Me.Sh_AnagraficaScuole.Text = "Anagrafica Scuole"
        '
        'Sh_TipoIstituti
        '
        Me.Sh_TipoIstituti.Name = "Sh_TipoIstituti"
        Me.Sh_TipoIstituti.Text = "Tipi Istituto"
        '
        'Sh_Scuole
        '
        Me.Sh_Scuole.AutoCheckOnClick = True
        Me.Sh_Scuole.Name = "Sh_Scuole"
        Me.Sh_Scuole.Text = "Scuole"
        '
        'Sh_AnagraficaLibri
        '
        Me.Sh_AnagraficaLibri.Name = "Sh_AnagraficaLibri"
        Me.Sh_AnagraficaLibri.Text = "Anagrafica Libri"
        '
        'LabelItem9
        '
        Me.LabelItem9.BeginGroup = True
        Me.LabelItem9.Name = "LabelItem9"
        Me.LabelItem9.Text = "Tele Assistenza"
        '
        'BntAssistenza
        '
        Me.BntAssistenza.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BntAssistenza.FontBold = True
        Me.BntAssistenza.Image = CType(resources.GetObject("BntAssistenza.Image"), System.Drawing.Image)
        Me.BntAssistenza.Name = "BntAssistenza"
        Me.BntAssistenza.SubItemsExpandWidth = 24
        Me.BntAssistenza.Text = "Lancia Assistenza"
        '
        'LabelItem8
        '
        Me.LabelItem8.BeginGroup = True
        Me.LabelItem8.ForeColor = System.Drawing.Color.Red
        Me.LabelItem8.Name = "LabelItem8"
        Me.LabelItem8.Text = "Disconnessione"
        '
        'CmdLogOut
        '
        Me.CmdLogOut.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.CmdLogOut.FontBold = True
        Me.CmdLogOut.Image = CType(resources.GetObject("CmdLogOut.Image"), System.Drawing.Image)
        Me.CmdLogOut.Name = "CmdLogOut"
        Me.CmdLogOut.SubItemsExpandWidth = 24
        Me.CmdLogOut.Text = "Logout"
        '
        'ItemContainerStartBottom
        '
        '
        '
        '
        Me.ItemContainerStartBottom.BackgroundStyle.Class = "RibbonFileMenuBottomContainer"
        Me.ItemContainerStartBottom.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerStartBottom.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainerStartBottom.ItemSpacing = 8
        Me.ItemContainerStartBottom.Name = "ItemContainerStartBottom"
        Me.ItemContainerStartBottom.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BI_About, Me.BI_Esci})
        '
        '
        '
        Me.ItemContainerStartBottom.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'BI_About
        '
        Me.BI_About.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BI_About.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.BI_About.Image = CType(resources.GetObject("BI_About.Image"), System.Drawing.Image)
        Me.BI_About.Name = "BI_About"
        Me.BI_About.SubItemsExpandWidth = 24
        Me.BI_About.Text = "Informazioni su"
        '
        'BI_Esci
        '
        Me.BI_Esci.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.BI_Esci.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.BI_Esci.Image = CType(resources.GetObject("BI_Esci.Image"), System.Drawing.Image)
        Me.BI_Esci.Name = "BI_Esci"
        Me.BI_Esci.SubItemsExpandWidth = 24
        Me.BI_Esci.Text = "Esci"
        '
        'BI_ATTENZIONE
        '
        Me.BI_ATTENZIONE.Image = CType(resources.GetObject("BI_ATTENZIONE.Image"), System.Drawing.Image)
        Me.BI_ATTENZIONE.Name = "BI_ATTENZIONE"
        Me.BI_ATTENZIONE.Text = "Aiuto"
        Me.BI_ATTENZIONE.Tooltip = "Guida in linea"
        '
        'BI_Help
        '
        Me.BI_Help.Image = CType(resources.GetObject("BI_Help.Image"), System.Drawing.Image)
        Me.BI_Help.Name = "BI_Help"
        Me.BI_Help.Text = "Aiuto"
        Me.BI_Help.Tooltip = "Guida in linea"
        '
        'lbl_Demo
        '
        Me.lbl_Demo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Demo.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.lbl_Demo.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.lbl_Demo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Demo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(21, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lbl_Demo.Name = "lbl_Demo"
        Me.lbl_Demo.PaddingBottom = 1
        Me.lbl_Demo.PaddingLeft = 10
        Me.lbl_Demo.PaddingTop = 1
        Me.lbl_Demo.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.lbl_Demo.Text = "VERSIONE D E M O"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolUtente, Me.Toolruolo, Me.TBlank, Me.TIntestazione, Me.ToolStripStatusLabel2, Me.TComune, Me.TComuneLaovoro, Me.T_Anno, Me.ToolStripStatusLabel3, Me.TDataBase, Me.TServer, Me.ToolStripStatusLabel1, Me.T_Cassa})
        Me.StatusStrip.Location = New System.Drawing.Point(5, 465)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1000, 25)
        Me.StatusStrip.TabIndex = 13
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'ToolUtente
        '
        Me.ToolUtente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolUtente.ForeColor = System.Drawing.Color.Navy
        Me.ToolUtente.Image = CType(resources.GetObject("ToolUtente.Image"), System.Drawing.Image)
        Me.ToolUtente.Name = "ToolUtente"
        Me.ToolUtente.Size = New System.Drawing.Size(185, 20)
        Me.ToolUtente.Text = "Attesa Di connessione ...."
        Me.ToolUtente.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolUtente.ToolTipText = "Utente Connesso"
        '
        'Toolruolo
        '
        Me.Toolruolo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolruolo.ForeColor = System.Drawing.Color.Navy
        Me.Toolruolo.Image = CType(resources.GetObject("Toolruolo.Image"), System.Drawing.Image)
        Me.Toolruolo.Name = "Toolruolo"
        Me.Toolruolo.Size = New System.Drawing.Size(66, 20)
        Me.Toolruolo.Text = "Ruolo"
        Me.Toolruolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TBlank
        '
        Me.TBlank.Name = "TBlank"
        Me.TBlank.Size = New System.Drawing.Size(77, 20)
        Me.TBlank.Text = "                 "
        '
        'TIntestazione
        '
        Me.TIntestazione.ForeColor = System.Drawing.Color.Navy
        Me.TIntestazione.Image = CType(resources.GetObject("TIntestazione.Image"), System.Drawing.Image)
        Me.TIntestazione.Name = "TIntestazione"
        Me.TIntestazione.Size = New System.Drawing.Size(55, 20)
        Me.TIntestazione.Text = " --- "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(77, 20)
        Me.ToolStripStatusLabel2.Text = "                 "
        '
        'TComune
        '
        Me.TComune.ForeColor = System.Drawing.Color.Navy
        Me.TComune.Image = CType(resources.GetObject("TComune.Image"), System.Drawing.Image)
        Me.TComune.Name = "TComune"
        Me.TComune.Size = New System.Drawing.Size(55, 20)
        Me.TComune.Text = " --- "
        '
        'TComuneLaovoro
        '
        Me.TComuneLaovoro.ForeColor = System.Drawing.Color.Navy
        Me.TComuneLaovoro.Image = CType(resources.GetObject("TComuneLaovoro.Image"), System.Drawing.Image)
        Me.TComuneLaovoro.Name = "TComuneLaovoro"
        Me.TComuneLaovoro.Size = New System.Drawing.Size(55, 20)
        Me.TComuneLaovoro.Text = " --- "
        '
        'T_Anno
        '
        Me.T_Anno.ForeColor = System.Drawing.Color.Navy
        Me.T_Anno.Image = CType(resources.GetObject("T_Anno.Image"), System.Drawing.Image)
        Me.T_Anno.Name = "T_Anno"
        Me.T_Anno.Size = New System.Drawing.Size(159, 20)
        Me.T_Anno.Text = " <Anno Scolastico>"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(77, 20)
        Me.ToolStripStatusLabel3.Text = "                 "
        '
        'TDataBase
        '
        Me.TDataBase.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDataBase.ForeColor = System.Drawing.Color.DarkOrange
        Me.TDataBase.Image = CType(resources.GetObject("TDataBase.Image"), System.Drawing.Image)
        Me.TDataBase.Name = "TDataBase"
        Me.TDataBase.Size = New System.Drawing.Size(119, 20)
        Me.TDataBase.Text = "<Data Base>"
        '
        'TServer
        '
        Me.TServer.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TServer.ForeColor = System.Drawing.Color.Navy
        Me.TServer.Image = CType(resources.GetObject("TServer.Image"), System.Drawing.Image)
        Me.TServer.Name = "TServer"
        Me.TServer.Size = New System.Drawing.Size(97, 20)
        Me.TServer.Text = " <Server>"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(77, 20)
        Me.ToolStripStatusLabel1.Text = "                 "
        '
        'T_Cassa
        '
        Me.T_Cassa.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Cassa.ForeColor = System.Drawing.Color.DarkGreen
        Me.T_Cassa.Image = CType(resources.GetObject("T_Cassa.Image"), System.Drawing.Image)
        Me.T_Cassa.Name = "T_Cassa"
        Me.T_Cassa.Size = New System.Drawing.Size(134, 20)
        Me.T_Cassa.Text = "<Cassa Giorn.>"
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Orange)
        Me.SuperTooltip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'balloonTipFocus
        '
        Me.balloonTipFocus.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.TopToBottom
        Me.balloonTipFocus.AutoCloseTimeOut = 3
        Me.balloonTipFocus.CaptionImage = CType(resources.GetObject("balloonTipFocus.CaptionImage"), System.Drawing.Image)
        Me.balloonTipFocus.Enabled = False
        Me.balloonTipFocus.ShowBalloonOnFocus = True
        Me.balloonTipFocus.Style = DevComponents.DotNetBar.eBallonStyle.Office2007Alert
        '
        'TInterfaccia
        '
        Me.TInterfaccia.Interval = 900
        '
        'RServiziEditoriali
        '
        Me.RServiziEditoriali.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RServiziEditoriali.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.RServiziEditoriali.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RServiziEditoriali.ContextMenuStrip = Me.TxDestroMouse
        Me.RServiziEditoriali.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RServiziEditoriali.Location = New System.Drawing.Point(720, 321)
        Me.RServiziEditoriali.Name = "RServiziEditoriali"
        Me.RServiziEditoriali.Size = New System.Drawing.Size(281, 146)
        Me.RServiziEditoriali.TabIndex = 15
        Me.RServiziEditoriali.TabStop = False
        Me.RServiziEditoriali.Text = resources.GetString("RServiziEditoriali.Text")
        '
        'TxDestroMouse
        '
        Me.TxDestroMouse.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.TxDestroMouse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Nascondi, Me.T_Visualizza})
        Me.TxDestroMouse.Name = "TxDestroMouse"
        Me.TxDestroMouse.Size = New System.Drawing.Size(232, 56)
        '
        'T_Nascondi
        '
        Me.T_Nascondi.ForeColor = System.Drawing.Color.Navy
        Me.T_Nascondi.Image = CType(resources.GetObject("T_Nascondi.Image"), System.Drawing.Image)
        Me.T_Nascondi.Name = "T_Nascondi"
        Me.T_Nascondi.Size = New System.Drawing.Size(231, 26)
        Me.T_Nascondi.Text = "Nascondi Intestazione"
        '
        'T_Visualizza
        '
        Me.T_Visualizza.ForeColor = System.Drawing.Color.Green
        Me.T_Visualizza.Image = CType(resources.GetObject("T_Visualizza.Image"), System.Drawing.Image)
        Me.T_Visualizza.Name = "T_Visualizza"
        Me.T_Visualizza.Size = New System.Drawing.Size(231, 26)
        Me.T_Visualizza.Text = "Visualizza Intestazione"
        '
        'LineServiziEditoriali
        '
        Me.LineServiziEditoriali.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineServiziEditoriali.BackColor = System.Drawing.Color.White
        Me.LineServiziEditoriali.ForeColor = System.Drawing.Color.Navy
        Me.LineServiziEditoriali.Location = New System.Drawing.Point(712, 348)
        Me.LineServiziEditoriali.Name = "LineServiziEditoriali"
        Me.LineServiziEditoriali.Size = New System.Drawing.Size(281, 1)
        Me.LineServiziEditoriali.TabIndex = 16
        Me.LineServiziEditoriali.Text = "Line1"
        '
        'Rlogo
        '
        Me.Rlogo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Rlogo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Rlogo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rlogo.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Rlogo.ContextMenuStrip = Me.TxDestroMouse
        Me.Rlogo.Image = CType(resources.GetObject("Rlogo.Image"), System.Drawing.Image)
        Me.Rlogo.Location = New System.Drawing.Point(646, 321)
        Me.Rlogo.Name = "Rlogo"
        Me.Rlogo.Size = New System.Drawing.Size(68, 56)
        Me.Rlogo.TabIndex = 17
        '
        'RlogoCollapsed
        '
        Me.RlogoCollapsed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RlogoCollapsed.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.RlogoCollapsed.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RlogoCollapsed.BackgroundStyle.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.RlogoCollapsed.BackgroundStyle.BorderBottomWidth = 1
        Me.RlogoCollapsed.BackgroundStyle.BorderColor = System.Drawing.Color.Blue
        Me.RlogoCollapsed.BackgroundStyle.BorderColor2 = System.Drawing.Color.FromArgb(CType(CType(132, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RlogoCollapsed.BackgroundStyle.BorderColorLight = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RlogoCollapsed.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RlogoCollapsed.BackgroundStyle.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.RlogoCollapsed.BackgroundStyle.BorderLeftWidth = 1
        Me.RlogoCollapsed.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RlogoCollapsed.BackgroundStyle.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RlogoCollapsed.BackgroundStyle.BorderRightWidth = 1
        Me.RlogoCollapsed.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RlogoCollapsed.BackgroundStyle.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.RlogoCollapsed.BackgroundStyle.BorderTopWidth = 1
        Me.RlogoCollapsed.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RlogoCollapsed.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RlogoCollapsed.ContextMenuStrip = Me.TxDestroMouse
        Me.RlogoCollapsed.Image = CType(resources.GetObject("RlogoCollapsed.Image"), System.Drawing.Image)
        Me.RlogoCollapsed.Location = New System.Drawing.Point(930, 292)
        Me.RlogoCollapsed.Name = "RlogoCollapsed"
        Me.RlogoCollapsed.Size = New System.Drawing.Size(75, 175)
        Me.RlogoCollapsed.TabIndex = 21
        Me.RlogoCollapsed.Visible = False
        '
        'MDIMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1010, 492)
        Me.Controls.Add(Me.RlogoCollapsed)
        Me.Controls.Add(Me.Rlogo)
        Me.Controls.Add(Me.LineServiziEditoriali)
        Me.Controls.Add(Me.RServiziEditoriali)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.RControlMain)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MDIMain"
        Me.Text = "Book Revolution"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.RControlMain.ResumeLayout(False)
        Me.RControlMain.PerformLayout()
        Me.RibbonPanel2.ResumeLayout(False)
        Me.RibbonPanel5.ResumeLayout(False)
        Me.RibbonPanel4.ResumeLayout(False)
        Me.RibbonPanel8.ResumeLayout(False)
        Me.RibbonPanel7.ResumeLayout(False)
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel3.ResumeLayout(False)
        Me.RibbonPanel6.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.TxDestroMouse.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
