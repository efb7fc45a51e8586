Partial Public Class FrmBanco
    Inherits DevComponents.DotNetBar.Office2007Form

    '''<summary>
    '''Metodo richiesto per il supporto della finestra di progettazione. Non
    '''modificare il contenuto del metodo con l'editor di codice.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBanco))
        Dim Background6 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
        Dim Background7 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
        Dim Background8 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
        Me.lblTotIncassi = New DevComponents.DotNetBar.LabelX
        Me.TxDestroMouse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_CopiaCodiceBarra = New System.Windows.Forms.ToolStripMenuItem
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.lblTotAdozioni = New System.Windows.Forms.Label
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.Tscheda = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TVenditaMultipla = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.TPrenota = New System.Windows.Forms.ToolStripButton
        Me.TOrdina = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TConsegna = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TVenditaAdozioni = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TCarico = New System.Windows.Forms.ToolStripButton
        Me.TResoFornitore = New System.Windows.Forms.ToolStripButton
        Me.TResoCliente = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtconsegnato_incorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LblConsegnato_Prenotazione = New System.Windows.Forms.Label
        Me.txtricevuto_inCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label15 = New System.Windows.Forms.Label
        Me.TxtPrenotazioni_InCorsoTOT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblRicevuto_Prenotazione = New System.Windows.Forms.Label
        Me.TxtOrdinato_incorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblInPrenotazione = New System.Windows.Forms.Label
        Me.lblPrenotazione_Ordinato = New System.Windows.Forms.Label
        Me.TxtInPrenotazione_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.TxtTOTOrdni_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtOrdiniRiassortimento_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label8 = New System.Windows.Forms.Label
        Me.TxtOrdiniPren_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblOrdiniDaPren = New System.Windows.Forms.Label
        Me.lblRiassortimento = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TxtProInCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblComune = New System.Windows.Forms.Label
        Me.lblPersonali = New System.Windows.Forms.Label
        Me.TxtTotaliInCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LblProvincia = New System.Windows.Forms.Label
        Me.TxtPersonaliInCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtComuneInCorso = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Txt_Mag_GF_Incorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_GF_Incorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_GF_Incorso_usato = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_GF_Incorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_Venduto_Tot = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_Venduto_saggio = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_Venduto_usato = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_Venduto_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Mag_Reso_InCorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Mag_Reso_InCorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Mag_Reso_InCorso_usato = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txt_Mag_Reso_InCorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_Carico_InCorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_Carico_InCorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_Carico_InCorso_usato = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_Carico_InCorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Txt_Mag_GI_incorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label3 = New System.Windows.Forms.Label
        Me.Txt_Mag_GI_incorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Txt_Mag_GI_incorso_Usato = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblReso = New System.Windows.Forms.Label
        Me.lblGiacenzaIniziale = New System.Windows.Forms.Label
        Me.lblCarico = New System.Windows.Forms.Label
        Me.Txt_Mag_GI_incorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.pChange = New System.Windows.Forms.PictureBox
        Me.CkOrdiniEvasi = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.lblTot = New DevComponents.DotNetBar.LabelX
        Me.ComboDateOrdini = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.Panel_Riassuntivo = New DevComponents.DotNetBar.PanelEx
        Me.GrElencoArticoli = New System.Windows.Forms.GroupBox
        Me.cmdDetail = New DevComponents.DotNetBar.ButtonX
        Me.LabelXWait = New DevComponents.DotNetBar.LabelX
        Me.BtnResettaFiltri = New DevComponents.DotNetBar.ButtonX
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line
        Me.ReflectionLabel2 = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress
        Me.DgvLibri = New DevComponents.DotNetBar.SuperGrid.SuperGridControl
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.RElencoArticoli = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.ImgLink = New System.Windows.Forms.ImageList(Me.components)
        Me.TxDestroMouse.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.pChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Riassuntivo.SuspendLayout()
        Me.GrElencoArticoli.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTotIncassi
        '
        Me.lblTotIncassi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotIncassi.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotIncassi.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblTotIncassi.Image = CType(resources.GetObject("lblTotIncassi.Image"), System.Drawing.Image)
        Me.lblTotIncassi.Location = New System.Drawing.Point(210, 13)
        Me.lblTotIncassi.Name = "lblTotIncassi"
        Me.lblTotIncassi.PaddingRight = 10
        Me.lblTotIncassi.Size = New System.Drawing.Size(155, 25)
        Me.lblTotIncassi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblTotIncassi.TabIndex = 1
        Me.lblTotIncassi.Text = "0,00"
        Me.lblTotIncassi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TxDestroMouse
        '
        Me.TxDestroMouse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_CopiaCodiceBarra})
        Me.TxDestroMouse.Name = "TxDestroMouse"
        Me.TxDestroMouse.Size = New System.Drawing.Size(180, 26)
        '
        'T_CopiaCodiceBarra
        '
        Me.T_CopiaCodiceBarra.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CopiaCodiceBarra.ForeColor = System.Drawing.Color.Navy
        Me.T_CopiaCodiceBarra.Image = CType(resources.GetObject("T_CopiaCodiceBarra.Image"), System.Drawing.Image)
        Me.T_CopiaCodiceBarra.Name = "T_CopiaCodiceBarra"
        Me.T_CopiaCodiceBarra.Size = New System.Drawing.Size(179, 22)
        Me.T_CopiaCodiceBarra.Text = "Copia Codice Barra"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'lblTotAdozioni
        '
        Me.lblTotAdozioni.BackColor = System.Drawing.Color.Transparent
        Me.lblTotAdozioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTotAdozioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotAdozioni.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotAdozioni.Image = CType(resources.GetObject("lblTotAdozioni.Image"), System.Drawing.Image)
        Me.lblTotAdozioni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotAdozioni.Location = New System.Drawing.Point(2, 96)
        Me.lblTotAdozioni.Name = "lblTotAdozioni"
        Me.lblTotAdozioni.Size = New System.Drawing.Size(132, 15)
        Me.SuperTooltip1.SetSuperTooltip(Me.lblTotAdozioni, New DevComponents.DotNetBar.SuperTooltipInfo("TOTALI ADOZIONI", "", "clicca per visualizzare il dettaglio delle adozioni per il Libro selezionato" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Information))
        Me.lblTotAdozioni.TabIndex = 74
        Me.lblTotAdozioni.Text = "Totali Adozioni"
        Me.lblTotAdozioni.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tscheda, Me.ToolStripSeparator1, Me.TVenditaMultipla, Me.ToolStripSeparator4, Me.TPrenota, Me.TOrdina, Me.ToolStripSeparator3, Me.TConsegna, Me.ToolStripSeparator6, Me.TVenditaAdozioni, Me.ToolStripSeparator2, Me.TCarico, Me.TResoFornitore, Me.TResoCliente, Me.ToolStripSeparator5})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(99, 632)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 44
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'Tscheda
        '
        Me.Tscheda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tscheda.ForeColor = System.Drawing.Color.Navy
        Me.Tscheda.Image = CType(resources.GetObject("Tscheda.Image"), System.Drawing.Image)
        Me.Tscheda.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tscheda.Name = "Tscheda"
        Me.Tscheda.Size = New System.Drawing.Size(96, 39)
        Me.Tscheda.Text = "Scheda "
        Me.Tscheda.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Tscheda.ToolTipText = "Scheda Libro"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(96, 6)
        '
        'TVenditaMultipla
        '
        Me.TVenditaMultipla.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TVenditaMultipla.ForeColor = System.Drawing.Color.DarkGreen
        Me.TVenditaMultipla.Image = CType(resources.GetObject("TVenditaMultipla.Image"), System.Drawing.Image)
        Me.TVenditaMultipla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TVenditaMultipla.Name = "TVenditaMultipla"
        Me.TVenditaMultipla.Size = New System.Drawing.Size(96, 39)
        Me.TVenditaMultipla.Text = "Vendita"
        Me.TVenditaMultipla.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(96, 6)
        '
        'TPrenota
        '
        Me.TPrenota.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPrenota.ForeColor = System.Drawing.Color.Navy
        Me.TPrenota.Image = CType(resources.GetObject("TPrenota.Image"), System.Drawing.Image)
        Me.TPrenota.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TPrenota.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPrenota.Name = "TPrenota"
        Me.TPrenota.Size = New System.Drawing.Size(96, 51)
        Me.TPrenota.Text = "Prenota"
        Me.TPrenota.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TOrdina
        '
        Me.TOrdina.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOrdina.ForeColor = System.Drawing.Color.DarkGreen
        Me.TOrdina.Image = CType(resources.GetObject("TOrdina.Image"), System.Drawing.Image)
        Me.TOrdina.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TOrdina.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TOrdina.Name = "TOrdina"
        Me.TOrdina.Size = New System.Drawing.Size(96, 51)
        Me.TOrdina.Text = "Ordina"
        Me.TOrdina.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(96, 6)
        '
        'TConsegna
        '
        Me.TConsegna.Enabled = False
        Me.TConsegna.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TConsegna.ForeColor = System.Drawing.Color.Navy
        Me.TConsegna.Image = CType(resources.GetObject("TConsegna.Image"), System.Drawing.Image)
        Me.TConsegna.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TConsegna.Name = "TConsegna"
        Me.TConsegna.Size = New System.Drawing.Size(96, 39)
        Me.TConsegna.Text = "Consegna"
        Me.TConsegna.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(96, 6)
        '
        'TVenditaAdozioni
        '
        Me.TVenditaAdozioni.Enabled = False
        Me.TVenditaAdozioni.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TVenditaAdozioni.ForeColor = System.Drawing.Color.DarkGreen
        Me.TVenditaAdozioni.Image = CType(resources.GetObject("TVenditaAdozioni.Image"), System.Drawing.Image)
        Me.TVenditaAdozioni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TVenditaAdozioni.Name = "TVenditaAdozioni"
        Me.TVenditaAdozioni.Size = New System.Drawing.Size(96, 39)
        Me.TVenditaAdozioni.Text = "Da Adozioni"
        Me.TVenditaAdozioni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TVenditaAdozioni.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(96, 6)
        '
        'TCarico
        '
        Me.TCarico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCarico.ForeColor = System.Drawing.Color.Navy
        Me.TCarico.Image = CType(resources.GetObject("TCarico.Image"), System.Drawing.Image)
        Me.TCarico.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TCarico.Name = "TCarico"
        Me.TCarico.Size = New System.Drawing.Size(96, 39)
        Me.TCarico.Text = "Carico"
        Me.TCarico.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TResoFornitore
        '
        Me.TResoFornitore.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TResoFornitore.ForeColor = System.Drawing.Color.Maroon
        Me.TResoFornitore.Image = CType(resources.GetObject("TResoFornitore.Image"), System.Drawing.Image)
        Me.TResoFornitore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TResoFornitore.Name = "TResoFornitore"
        Me.TResoFornitore.Size = New System.Drawing.Size(96, 39)
        Me.TResoFornitore.Text = "Reso A Fornitore"
        Me.TResoFornitore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TResoCliente
        '
        Me.TResoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TResoCliente.ForeColor = System.Drawing.Color.DarkGreen
        Me.TResoCliente.Image = CType(resources.GetObject("TResoCliente.Image"), System.Drawing.Image)
        Me.TResoCliente.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TResoCliente.Name = "TResoCliente"
        Me.TResoCliente.Size = New System.Drawing.Size(96, 39)
        Me.TResoCliente.Text = "Reso DA Cliente"
        Me.TResoCliente.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(96, 6)
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtconsegnato_incorso)
        Me.GroupBox3.Controls.Add(Me.LblConsegnato_Prenotazione)
        Me.GroupBox3.Controls.Add(Me.txtricevuto_inCorso)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.TxtPrenotazioni_InCorsoTOT)
        Me.GroupBox3.Controls.Add(Me.lblRicevuto_Prenotazione)
        Me.GroupBox3.Controls.Add(Me.TxtOrdinato_incorso)
        Me.GroupBox3.Controls.Add(Me.lblInPrenotazione)
        Me.GroupBox3.Controls.Add(Me.lblPrenotazione_Ordinato)
        Me.GroupBox3.Controls.Add(Me.TxtInPrenotazione_InCorso)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(638, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(199, 121)
        Me.GroupBox3.TabIndex = 93
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PRENOTAZIONI"
        '
        'txtconsegnato_incorso
        '
        Me.txtconsegnato_incorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtconsegnato_incorso.Border.Class = "TextBoxBorder"
        Me.txtconsegnato_incorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtconsegnato_incorso.DisabledBackColor = System.Drawing.Color.White
        Me.txtconsegnato_incorso.FocusHighlightEnabled = True
        Me.txtconsegnato_incorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtconsegnato_incorso.ForeColor = System.Drawing.Color.Navy
        Me.txtconsegnato_incorso.HideSelection = False
        Me.txtconsegnato_incorso.Location = New System.Drawing.Point(143, 79)
        Me.txtconsegnato_incorso.Name = "txtconsegnato_incorso"
        Me.txtconsegnato_incorso.ReadOnly = True
        Me.txtconsegnato_incorso.Size = New System.Drawing.Size(43, 18)
        Me.txtconsegnato_incorso.TabIndex = 85
        Me.txtconsegnato_incorso.TabStop = False
        Me.txtconsegnato_incorso.Text = "0"
        Me.txtconsegnato_incorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtconsegnato_incorso.WatermarkColor = System.Drawing.Color.Gray
        Me.txtconsegnato_incorso.WatermarkText = " "
        '
        'LblConsegnato_Prenotazione
        '
        Me.LblConsegnato_Prenotazione.AutoEllipsis = True
        Me.LblConsegnato_Prenotazione.AutoSize = True
        Me.LblConsegnato_Prenotazione.BackColor = System.Drawing.Color.Transparent
        Me.LblConsegnato_Prenotazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblConsegnato_Prenotazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConsegnato_Prenotazione.ForeColor = System.Drawing.Color.Navy
        Me.LblConsegnato_Prenotazione.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblConsegnato_Prenotazione.Location = New System.Drawing.Point(2, 79)
        Me.LblConsegnato_Prenotazione.Name = "LblConsegnato_Prenotazione"
        Me.LblConsegnato_Prenotazione.Size = New System.Drawing.Size(74, 13)
        Me.LblConsegnato_Prenotazione.TabIndex = 81
        Me.LblConsegnato_Prenotazione.Text = "Consegnato"
        Me.LblConsegnato_Prenotazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtricevuto_inCorso
        '
        Me.txtricevuto_inCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtricevuto_inCorso.Border.Class = "TextBoxBorder"
        Me.txtricevuto_inCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtricevuto_inCorso.DisabledBackColor = System.Drawing.Color.White
        Me.txtricevuto_inCorso.FocusHighlightEnabled = True
        Me.txtricevuto_inCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtricevuto_inCorso.ForeColor = System.Drawing.Color.Navy
        Me.txtricevuto_inCorso.HideSelection = False
        Me.txtricevuto_inCorso.Location = New System.Drawing.Point(143, 62)
        Me.txtricevuto_inCorso.Name = "txtricevuto_inCorso"
        Me.txtricevuto_inCorso.ReadOnly = True
        Me.txtricevuto_inCorso.Size = New System.Drawing.Size(43, 18)
        Me.txtricevuto_inCorso.TabIndex = 78
        Me.txtricevuto_inCorso.TabStop = False
        Me.txtricevuto_inCorso.Text = "0"
        Me.txtricevuto_inCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtricevuto_inCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.txtricevuto_inCorso.WatermarkText = " "
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label15.Location = New System.Drawing.Point(2, 96)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 16)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "Totale "
        '
        'TxtPrenotazioni_InCorsoTOT
        '
        Me.TxtPrenotazioni_InCorsoTOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtPrenotazioni_InCorsoTOT.Border.Class = "TextBoxBorder"
        Me.TxtPrenotazioni_InCorsoTOT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPrenotazioni_InCorsoTOT.DisabledBackColor = System.Drawing.Color.White
        Me.TxtPrenotazioni_InCorsoTOT.FocusHighlightEnabled = True
        Me.TxtPrenotazioni_InCorsoTOT.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPrenotazioni_InCorsoTOT.ForeColor = System.Drawing.Color.Navy
        Me.TxtPrenotazioni_InCorsoTOT.HideSelection = False
        Me.TxtPrenotazioni_InCorsoTOT.Location = New System.Drawing.Point(143, 96)
        Me.TxtPrenotazioni_InCorsoTOT.Name = "TxtPrenotazioni_InCorsoTOT"
        Me.TxtPrenotazioni_InCorsoTOT.ReadOnly = True
        Me.TxtPrenotazioni_InCorsoTOT.Size = New System.Drawing.Size(43, 18)
        Me.TxtPrenotazioni_InCorsoTOT.TabIndex = 74
        Me.TxtPrenotazioni_InCorsoTOT.TabStop = False
        Me.TxtPrenotazioni_InCorsoTOT.Text = "0"
        Me.TxtPrenotazioni_InCorsoTOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPrenotazioni_InCorsoTOT.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtPrenotazioni_InCorsoTOT.WatermarkText = " "
        '
        'lblRicevuto_Prenotazione
        '
        Me.lblRicevuto_Prenotazione.AutoEllipsis = True
        Me.lblRicevuto_Prenotazione.AutoSize = True
        Me.lblRicevuto_Prenotazione.BackColor = System.Drawing.Color.Transparent
        Me.lblRicevuto_Prenotazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRicevuto_Prenotazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRicevuto_Prenotazione.ForeColor = System.Drawing.Color.Navy
        Me.lblRicevuto_Prenotazione.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRicevuto_Prenotazione.Location = New System.Drawing.Point(2, 62)
        Me.lblRicevuto_Prenotazione.Name = "lblRicevuto_Prenotazione"
        Me.lblRicevuto_Prenotazione.Size = New System.Drawing.Size(58, 13)
        Me.lblRicevuto_Prenotazione.TabIndex = 73
        Me.lblRicevuto_Prenotazione.Text = "Ricevuto"
        Me.lblRicevuto_Prenotazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtOrdinato_incorso
        '
        Me.TxtOrdinato_incorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtOrdinato_incorso.Border.Class = "TextBoxBorder"
        Me.TxtOrdinato_incorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtOrdinato_incorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtOrdinato_incorso.FocusHighlightEnabled = True
        Me.TxtOrdinato_incorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdinato_incorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtOrdinato_incorso.HideSelection = False
        Me.TxtOrdinato_incorso.Location = New System.Drawing.Point(143, 45)
        Me.TxtOrdinato_incorso.Name = "TxtOrdinato_incorso"
        Me.TxtOrdinato_incorso.ReadOnly = True
        Me.TxtOrdinato_incorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtOrdinato_incorso.TabIndex = 70
        Me.TxtOrdinato_incorso.TabStop = False
        Me.TxtOrdinato_incorso.Text = "0"
        Me.TxtOrdinato_incorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtOrdinato_incorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtOrdinato_incorso.WatermarkText = " "
        '
        'lblInPrenotazione
        '
        Me.lblInPrenotazione.AutoSize = True
        Me.lblInPrenotazione.BackColor = System.Drawing.Color.Transparent
        Me.lblInPrenotazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInPrenotazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInPrenotazione.ForeColor = System.Drawing.Color.Navy
        Me.lblInPrenotazione.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInPrenotazione.Location = New System.Drawing.Point(2, 28)
        Me.lblInPrenotazione.Name = "lblInPrenotazione"
        Me.lblInPrenotazione.Size = New System.Drawing.Size(96, 13)
        Me.lblInPrenotazione.TabIndex = 62
        Me.lblInPrenotazione.Text = "In Prenotazione"
        Me.lblInPrenotazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPrenotazione_Ordinato
        '
        Me.lblPrenotazione_Ordinato.AutoEllipsis = True
        Me.lblPrenotazione_Ordinato.AutoSize = True
        Me.lblPrenotazione_Ordinato.BackColor = System.Drawing.Color.Transparent
        Me.lblPrenotazione_Ordinato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPrenotazione_Ordinato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrenotazione_Ordinato.ForeColor = System.Drawing.Color.Navy
        Me.lblPrenotazione_Ordinato.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPrenotazione_Ordinato.Location = New System.Drawing.Point(2, 45)
        Me.lblPrenotazione_Ordinato.Name = "lblPrenotazione_Ordinato"
        Me.lblPrenotazione_Ordinato.Size = New System.Drawing.Size(55, 13)
        Me.lblPrenotazione_Ordinato.TabIndex = 69
        Me.lblPrenotazione_Ordinato.Text = "Ordinato"
        Me.lblPrenotazione_Ordinato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtInPrenotazione_InCorso
        '
        Me.TxtInPrenotazione_InCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtInPrenotazione_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtInPrenotazione_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtInPrenotazione_InCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtInPrenotazione_InCorso.FocusHighlightEnabled = True
        Me.TxtInPrenotazione_InCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInPrenotazione_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtInPrenotazione_InCorso.HideSelection = False
        Me.TxtInPrenotazione_InCorso.Location = New System.Drawing.Point(143, 28)
        Me.TxtInPrenotazione_InCorso.Name = "TxtInPrenotazione_InCorso"
        Me.TxtInPrenotazione_InCorso.ReadOnly = True
        Me.TxtInPrenotazione_InCorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtInPrenotazione_InCorso.TabIndex = 64
        Me.TxtInPrenotazione_InCorso.TabStop = False
        Me.TxtInPrenotazione_InCorso.Text = "0"
        Me.TxtInPrenotazione_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtInPrenotazione_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtInPrenotazione_InCorso.WatermarkText = " "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtTOTOrdni_InCorso)
        Me.GroupBox2.Controls.Add(Me.TxtOrdiniRiassortimento_InCorso)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TxtOrdiniPren_InCorso)
        Me.GroupBox2.Controls.Add(Me.lblOrdiniDaPren)
        Me.GroupBox2.Controls.Add(Me.lblRiassortimento)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(432, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 121)
        Me.GroupBox2.TabIndex = 92
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ORDINI"
        '
        'TxtTOTOrdni_InCorso
        '
        Me.TxtTOTOrdni_InCorso.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtTOTOrdni_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtTOTOrdni_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTOTOrdni_InCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtTOTOrdni_InCorso.FocusHighlightEnabled = True
        Me.TxtTOTOrdni_InCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTOTOrdni_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtTOTOrdni_InCorso.HideSelection = False
        Me.TxtTOTOrdni_InCorso.Location = New System.Drawing.Point(143, 96)
        Me.TxtTOTOrdni_InCorso.Name = "TxtTOTOrdni_InCorso"
        Me.TxtTOTOrdni_InCorso.ReadOnly = True
        Me.TxtTOTOrdni_InCorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtTOTOrdni_InCorso.TabIndex = 59
        Me.TxtTOTOrdni_InCorso.TabStop = False
        Me.TxtTOTOrdni_InCorso.Text = "0"
        Me.TxtTOTOrdni_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtTOTOrdni_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTOTOrdni_InCorso.WatermarkText = " "
        '
        'TxtOrdiniRiassortimento_InCorso
        '
        Me.TxtOrdiniRiassortimento_InCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtOrdiniRiassortimento_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtOrdiniRiassortimento_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtOrdiniRiassortimento_InCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtOrdiniRiassortimento_InCorso.FocusHighlightEnabled = True
        Me.TxtOrdiniRiassortimento_InCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdiniRiassortimento_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtOrdiniRiassortimento_InCorso.HideSelection = False
        Me.TxtOrdiniRiassortimento_InCorso.Location = New System.Drawing.Point(143, 45)
        Me.TxtOrdiniRiassortimento_InCorso.Name = "TxtOrdiniRiassortimento_InCorso"
        Me.TxtOrdiniRiassortimento_InCorso.ReadOnly = True
        Me.TxtOrdiniRiassortimento_InCorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtOrdiniRiassortimento_InCorso.TabIndex = 55
        Me.TxtOrdiniRiassortimento_InCorso.TabStop = False
        Me.TxtOrdiniRiassortimento_InCorso.Text = "0"
        Me.TxtOrdiniRiassortimento_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtOrdiniRiassortimento_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtOrdiniRiassortimento_InCorso.WatermarkText = " "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label8.Location = New System.Drawing.Point(2, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(88, 15)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "Totale ordini"
        '
        'TxtOrdiniPren_InCorso
        '
        Me.TxtOrdiniPren_InCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtOrdiniPren_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtOrdiniPren_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtOrdiniPren_InCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtOrdiniPren_InCorso.FocusHighlightEnabled = True
        Me.TxtOrdiniPren_InCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtOrdiniPren_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtOrdiniPren_InCorso.HideSelection = False
        Me.TxtOrdiniPren_InCorso.Location = New System.Drawing.Point(143, 28)
        Me.TxtOrdiniPren_InCorso.Name = "TxtOrdiniPren_InCorso"
        Me.TxtOrdiniPren_InCorso.ReadOnly = True
        Me.TxtOrdiniPren_InCorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtOrdiniPren_InCorso.TabIndex = 49
        Me.TxtOrdiniPren_InCorso.TabStop = False
        Me.TxtOrdiniPren_InCorso.Text = "0"
        Me.TxtOrdiniPren_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtOrdiniPren_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtOrdiniPren_InCorso.WatermarkText = " "
        '
        'lblOrdiniDaPren
        '
        Me.lblOrdiniDaPren.AutoSize = True
        Me.lblOrdiniDaPren.BackColor = System.Drawing.Color.Transparent
        Me.lblOrdiniDaPren.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOrdiniDaPren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrdiniDaPren.ForeColor = System.Drawing.Color.Navy
        Me.lblOrdiniDaPren.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOrdiniDaPren.Location = New System.Drawing.Point(2, 28)
        Me.lblOrdiniDaPren.Name = "lblOrdiniDaPren"
        Me.lblOrdiniDaPren.Size = New System.Drawing.Size(136, 13)
        Me.lblOrdiniDaPren.TabIndex = 47
        Me.lblOrdiniDaPren.Text = "Ordini da Prenotazione"
        Me.lblOrdiniDaPren.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRiassortimento
        '
        Me.lblRiassortimento.AutoSize = True
        Me.lblRiassortimento.BackColor = System.Drawing.Color.Transparent
        Me.lblRiassortimento.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRiassortimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRiassortimento.ForeColor = System.Drawing.Color.Navy
        Me.lblRiassortimento.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRiassortimento.Location = New System.Drawing.Point(2, 45)
        Me.lblRiassortimento.Name = "lblRiassortimento"
        Me.lblRiassortimento.Size = New System.Drawing.Size(145, 13)
        Me.lblRiassortimento.TabIndex = 54
        Me.lblRiassortimento.Text = "Ordini da Riassortimento"
        Me.lblRiassortimento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblTotAdozioni)
        Me.GroupBox1.Controls.Add(Me.TxtProInCorso)
        Me.GroupBox1.Controls.Add(Me.lblComune)
        Me.GroupBox1.Controls.Add(Me.lblPersonali)
        Me.GroupBox1.Controls.Add(Me.TxtTotaliInCorso)
        Me.GroupBox1.Controls.Add(Me.LblProvincia)
        Me.GroupBox1.Controls.Add(Me.TxtPersonaliInCorso)
        Me.GroupBox1.Controls.Add(Me.TxtComuneInCorso)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(234, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 121)
        Me.GroupBox1.TabIndex = 91
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ADOZIONI"
        '
        'TxtProInCorso
        '
        Me.TxtProInCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtProInCorso.Border.Class = "TextBoxBorder"
        Me.TxtProInCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtProInCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtProInCorso.FocusHighlightEnabled = True
        Me.TxtProInCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProInCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtProInCorso.HideSelection = False
        Me.TxtProInCorso.Location = New System.Drawing.Point(140, 45)
        Me.TxtProInCorso.Name = "TxtProInCorso"
        Me.TxtProInCorso.ReadOnly = True
        Me.TxtProInCorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtProInCorso.TabIndex = 71
        Me.TxtProInCorso.TabStop = False
        Me.TxtProInCorso.Text = "0"
        Me.TxtProInCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtProInCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtProInCorso.WatermarkText = " "
        '
        'lblComune
        '
        Me.lblComune.AutoSize = True
        Me.lblComune.BackColor = System.Drawing.Color.Transparent
        Me.lblComune.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblComune.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComune.ForeColor = System.Drawing.Color.Navy
        Me.lblComune.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblComune.Location = New System.Drawing.Point(2, 28)
        Me.lblComune.Name = "lblComune"
        Me.lblComune.Size = New System.Drawing.Size(45, 13)
        Me.lblComune.TabIndex = 56
        Me.lblComune.Text = "Label1"
        Me.lblComune.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPersonali
        '
        Me.lblPersonali.AutoSize = True
        Me.lblPersonali.BackColor = System.Drawing.Color.Transparent
        Me.lblPersonali.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPersonali.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonali.ForeColor = System.Drawing.Color.Navy
        Me.lblPersonali.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPersonali.Location = New System.Drawing.Point(2, 62)
        Me.lblPersonali.Name = "lblPersonali"
        Me.lblPersonali.Size = New System.Drawing.Size(95, 13)
        Me.lblPersonali.TabIndex = 58
        Me.lblPersonali.Text = "Di cui personali"
        Me.lblPersonali.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtTotaliInCorso
        '
        Me.TxtTotaliInCorso.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtTotaliInCorso.Border.Class = "TextBoxBorder"
        Me.TxtTotaliInCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTotaliInCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtTotaliInCorso.FocusHighlightEnabled = True
        Me.TxtTotaliInCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTotaliInCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtTotaliInCorso.HideSelection = False
        Me.TxtTotaliInCorso.Location = New System.Drawing.Point(140, 96)
        Me.TxtTotaliInCorso.Name = "TxtTotaliInCorso"
        Me.TxtTotaliInCorso.ReadOnly = True
        Me.TxtTotaliInCorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtTotaliInCorso.TabIndex = 73
        Me.TxtTotaliInCorso.TabStop = False
        Me.TxtTotaliInCorso.Text = "0"
        Me.TxtTotaliInCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtTotaliInCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTotaliInCorso.WatermarkText = " "
        '
        'LblProvincia
        '
        Me.LblProvincia.AutoSize = True
        Me.LblProvincia.BackColor = System.Drawing.Color.Transparent
        Me.LblProvincia.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblProvincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.Color.Navy
        Me.LblProvincia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblProvincia.Location = New System.Drawing.Point(2, 45)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(60, 13)
        Me.LblProvincia.TabIndex = 57
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtPersonaliInCorso
        '
        Me.TxtPersonaliInCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtPersonaliInCorso.Border.Class = "TextBoxBorder"
        Me.TxtPersonaliInCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPersonaliInCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtPersonaliInCorso.FocusHighlightEnabled = True
        Me.TxtPersonaliInCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPersonaliInCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtPersonaliInCorso.HideSelection = False
        Me.TxtPersonaliInCorso.Location = New System.Drawing.Point(140, 62)
        Me.TxtPersonaliInCorso.Name = "TxtPersonaliInCorso"
        Me.TxtPersonaliInCorso.ReadOnly = True
        Me.TxtPersonaliInCorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtPersonaliInCorso.TabIndex = 72
        Me.TxtPersonaliInCorso.TabStop = False
        Me.TxtPersonaliInCorso.Text = "0"
        Me.TxtPersonaliInCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPersonaliInCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtPersonaliInCorso.WatermarkText = " "
        '
        'TxtComuneInCorso
        '
        Me.TxtComuneInCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtComuneInCorso.Border.Class = "TextBoxBorder"
        Me.TxtComuneInCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtComuneInCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtComuneInCorso.FocusHighlightEnabled = True
        Me.TxtComuneInCorso.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComuneInCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtComuneInCorso.HideSelection = False
        Me.TxtComuneInCorso.Location = New System.Drawing.Point(140, 28)
        Me.TxtComuneInCorso.Name = "TxtComuneInCorso"
        Me.TxtComuneInCorso.ReadOnly = True
        Me.TxtComuneInCorso.Size = New System.Drawing.Size(43, 18)
        Me.TxtComuneInCorso.TabIndex = 70
        Me.TxtComuneInCorso.TabStop = False
        Me.TxtComuneInCorso.Text = "0"
        Me.TxtComuneInCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtComuneInCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtComuneInCorso.WatermarkText = " "
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GF_Incorso_tot)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GF_Incorso_saggio)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GF_Incorso_usato)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GF_Incorso_Nuovo)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Venduto_Tot)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Venduto_saggio)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Venduto_usato)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Venduto_Nuovo)
        Me.GroupBox4.Controls.Add(Me.txt_Mag_Reso_InCorso_tot)
        Me.GroupBox4.Controls.Add(Me.txt_Mag_Reso_InCorso_saggio)
        Me.GroupBox4.Controls.Add(Me.txt_Mag_Reso_InCorso_usato)
        Me.GroupBox4.Controls.Add(Me.txt_Mag_Reso_InCorso_Nuovo)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Carico_InCorso_tot)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Carico_InCorso_saggio)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Carico_InCorso_usato)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Carico_InCorso_Nuovo)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GI_incorso_tot)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GI_incorso_saggio)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GI_incorso_Usato)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.lblReso)
        Me.GroupBox4.Controls.Add(Me.lblGiacenzaIniziale)
        Me.GroupBox4.Controls.Add(Me.lblCarico)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GI_incorso_Nuovo)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(222, 121)
        Me.GroupBox4.TabIndex = 90
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "MAGAZZINO"
        '
        'Txt_Mag_GF_Incorso_tot
        '
        Me.Txt_Mag_GF_Incorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_tot.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GF_Incorso_tot.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_tot.HideSelection = False
        Me.Txt_Mag_GF_Incorso_tot.Location = New System.Drawing.Point(190, 96)
        Me.Txt_Mag_GF_Incorso_tot.Name = "Txt_Mag_GF_Incorso_tot"
        Me.Txt_Mag_GF_Incorso_tot.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_tot.TabIndex = 121
        Me.Txt_Mag_GF_Incorso_tot.TabStop = False
        Me.Txt_Mag_GF_Incorso_tot.Text = "0"
        Me.Txt_Mag_GF_Incorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_tot.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_saggio
        '
        Me.Txt_Mag_GF_Incorso_saggio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_saggio.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GF_Incorso_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_saggio.HideSelection = False
        Me.Txt_Mag_GF_Incorso_saggio.Location = New System.Drawing.Point(164, 96)
        Me.Txt_Mag_GF_Incorso_saggio.Name = "Txt_Mag_GF_Incorso_saggio"
        Me.Txt_Mag_GF_Incorso_saggio.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_saggio.TabIndex = 120
        Me.Txt_Mag_GF_Incorso_saggio.TabStop = False
        Me.Txt_Mag_GF_Incorso_saggio.Text = "0"
        Me.Txt_Mag_GF_Incorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_saggio.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_usato
        '
        Me.Txt_Mag_GF_Incorso_usato.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_usato.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GF_Incorso_usato.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_usato.HideSelection = False
        Me.Txt_Mag_GF_Incorso_usato.Location = New System.Drawing.Point(138, 96)
        Me.Txt_Mag_GF_Incorso_usato.Name = "Txt_Mag_GF_Incorso_usato"
        Me.Txt_Mag_GF_Incorso_usato.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_usato.TabIndex = 118
        Me.Txt_Mag_GF_Incorso_usato.TabStop = False
        Me.Txt_Mag_GF_Incorso_usato.Text = "0"
        Me.Txt_Mag_GF_Incorso_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_usato.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_Nuovo
        '
        Me.Txt_Mag_GF_Incorso_Nuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_Nuovo.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GF_Incorso_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_Nuovo.HideSelection = False
        Me.Txt_Mag_GF_Incorso_Nuovo.Location = New System.Drawing.Point(111, 96)
        Me.Txt_Mag_GF_Incorso_Nuovo.Name = "Txt_Mag_GF_Incorso_Nuovo"
        Me.Txt_Mag_GF_Incorso_Nuovo.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_GF_Incorso_Nuovo.TabIndex = 119
        Me.Txt_Mag_GF_Incorso_Nuovo.TabStop = False
        Me.Txt_Mag_GF_Incorso_Nuovo.Text = "0"
        Me.Txt_Mag_GF_Incorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_Nuovo.WatermarkText = " "
        '
        'Txt_Mag_Venduto_Tot
        '
        Me.Txt_Mag_Venduto_Tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_Venduto_Tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Venduto_Tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Venduto_Tot.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_Venduto_Tot.FocusHighlightEnabled = True
        Me.Txt_Mag_Venduto_Tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Venduto_Tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Venduto_Tot.HideSelection = False
        Me.Txt_Mag_Venduto_Tot.Location = New System.Drawing.Point(190, 79)
        Me.Txt_Mag_Venduto_Tot.Name = "Txt_Mag_Venduto_Tot"
        Me.Txt_Mag_Venduto_Tot.ReadOnly = True
        Me.Txt_Mag_Venduto_Tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Venduto_Tot.TabIndex = 117
        Me.Txt_Mag_Venduto_Tot.TabStop = False
        Me.Txt_Mag_Venduto_Tot.Text = "0"
        Me.Txt_Mag_Venduto_Tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Venduto_Tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Venduto_Tot.WatermarkText = " "
        '
        'Txt_Mag_Venduto_saggio
        '
        Me.Txt_Mag_Venduto_saggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Venduto_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Venduto_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Venduto_saggio.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_Venduto_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_Venduto_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Venduto_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Venduto_saggio.HideSelection = False
        Me.Txt_Mag_Venduto_saggio.Location = New System.Drawing.Point(164, 79)
        Me.Txt_Mag_Venduto_saggio.Name = "Txt_Mag_Venduto_saggio"
        Me.Txt_Mag_Venduto_saggio.ReadOnly = True
        Me.Txt_Mag_Venduto_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Venduto_saggio.TabIndex = 116
        Me.Txt_Mag_Venduto_saggio.TabStop = False
        Me.Txt_Mag_Venduto_saggio.Text = "0"
        Me.Txt_Mag_Venduto_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Venduto_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Venduto_saggio.WatermarkText = " "
        '
        'Txt_Mag_Venduto_usato
        '
        Me.Txt_Mag_Venduto_usato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Venduto_usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Venduto_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Venduto_usato.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_Venduto_usato.FocusHighlightEnabled = True
        Me.Txt_Mag_Venduto_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Venduto_usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Venduto_usato.HideSelection = False
        Me.Txt_Mag_Venduto_usato.Location = New System.Drawing.Point(138, 79)
        Me.Txt_Mag_Venduto_usato.Name = "Txt_Mag_Venduto_usato"
        Me.Txt_Mag_Venduto_usato.ReadOnly = True
        Me.Txt_Mag_Venduto_usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Venduto_usato.TabIndex = 114
        Me.Txt_Mag_Venduto_usato.TabStop = False
        Me.Txt_Mag_Venduto_usato.Text = "0"
        Me.Txt_Mag_Venduto_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Venduto_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Venduto_usato.WatermarkText = " "
        '
        'Txt_Mag_Venduto_Nuovo
        '
        Me.Txt_Mag_Venduto_Nuovo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Venduto_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Venduto_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Venduto_Nuovo.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_Venduto_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_Venduto_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Venduto_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Venduto_Nuovo.HideSelection = False
        Me.Txt_Mag_Venduto_Nuovo.Location = New System.Drawing.Point(111, 79)
        Me.Txt_Mag_Venduto_Nuovo.Name = "Txt_Mag_Venduto_Nuovo"
        Me.Txt_Mag_Venduto_Nuovo.ReadOnly = True
        Me.Txt_Mag_Venduto_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_Venduto_Nuovo.TabIndex = 115
        Me.Txt_Mag_Venduto_Nuovo.TabStop = False
        Me.Txt_Mag_Venduto_Nuovo.Text = "0"
        Me.Txt_Mag_Venduto_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Venduto_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Venduto_Nuovo.WatermarkText = " "
        '
        'txt_Mag_Reso_InCorso_tot
        '
        Me.txt_Mag_Reso_InCorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.txt_Mag_Reso_InCorso_tot.Border.Class = "TextBoxBorder"
        Me.txt_Mag_Reso_InCorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Mag_Reso_InCorso_tot.DisabledBackColor = System.Drawing.Color.White
        Me.txt_Mag_Reso_InCorso_tot.FocusHighlightEnabled = True
        Me.txt_Mag_Reso_InCorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mag_Reso_InCorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.txt_Mag_Reso_InCorso_tot.HideSelection = False
        Me.txt_Mag_Reso_InCorso_tot.Location = New System.Drawing.Point(190, 62)
        Me.txt_Mag_Reso_InCorso_tot.Name = "txt_Mag_Reso_InCorso_tot"
        Me.txt_Mag_Reso_InCorso_tot.ReadOnly = True
        Me.txt_Mag_Reso_InCorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.txt_Mag_Reso_InCorso_tot.TabIndex = 113
        Me.txt_Mag_Reso_InCorso_tot.TabStop = False
        Me.txt_Mag_Reso_InCorso_tot.Text = "0"
        Me.txt_Mag_Reso_InCorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Mag_Reso_InCorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.txt_Mag_Reso_InCorso_tot.WatermarkText = " "
        '
        'txt_Mag_Reso_InCorso_saggio
        '
        Me.txt_Mag_Reso_InCorso_saggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Mag_Reso_InCorso_saggio.Border.Class = "TextBoxBorder"
        Me.txt_Mag_Reso_InCorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Mag_Reso_InCorso_saggio.DisabledBackColor = System.Drawing.Color.White
        Me.txt_Mag_Reso_InCorso_saggio.FocusHighlightEnabled = True
        Me.txt_Mag_Reso_InCorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mag_Reso_InCorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.txt_Mag_Reso_InCorso_saggio.HideSelection = False
        Me.txt_Mag_Reso_InCorso_saggio.Location = New System.Drawing.Point(164, 62)
        Me.txt_Mag_Reso_InCorso_saggio.Name = "txt_Mag_Reso_InCorso_saggio"
        Me.txt_Mag_Reso_InCorso_saggio.ReadOnly = True
        Me.txt_Mag_Reso_InCorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.txt_Mag_Reso_InCorso_saggio.TabIndex = 112
        Me.txt_Mag_Reso_InCorso_saggio.TabStop = False
        Me.txt_Mag_Reso_InCorso_saggio.Text = "0"
        Me.txt_Mag_Reso_InCorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Mag_Reso_InCorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.txt_Mag_Reso_InCorso_saggio.WatermarkText = " "
        '
        'txt_Mag_Reso_InCorso_usato
        '
        Me.txt_Mag_Reso_InCorso_usato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Mag_Reso_InCorso_usato.Border.Class = "TextBoxBorder"
        Me.txt_Mag_Reso_InCorso_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Mag_Reso_InCorso_usato.DisabledBackColor = System.Drawing.Color.White
        Me.txt_Mag_Reso_InCorso_usato.FocusHighlightEnabled = True
        Me.txt_Mag_Reso_InCorso_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mag_Reso_InCorso_usato.ForeColor = System.Drawing.Color.Navy
        Me.txt_Mag_Reso_InCorso_usato.HideSelection = False
        Me.txt_Mag_Reso_InCorso_usato.Location = New System.Drawing.Point(138, 62)
        Me.txt_Mag_Reso_InCorso_usato.Name = "txt_Mag_Reso_InCorso_usato"
        Me.txt_Mag_Reso_InCorso_usato.ReadOnly = True
        Me.txt_Mag_Reso_InCorso_usato.Size = New System.Drawing.Size(26, 18)
        Me.txt_Mag_Reso_InCorso_usato.TabIndex = 110
        Me.txt_Mag_Reso_InCorso_usato.TabStop = False
        Me.txt_Mag_Reso_InCorso_usato.Text = "0"
        Me.txt_Mag_Reso_InCorso_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Mag_Reso_InCorso_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.txt_Mag_Reso_InCorso_usato.WatermarkText = " "
        '
        'txt_Mag_Reso_InCorso_Nuovo
        '
        Me.txt_Mag_Reso_InCorso_Nuovo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Mag_Reso_InCorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.txt_Mag_Reso_InCorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Mag_Reso_InCorso_Nuovo.DisabledBackColor = System.Drawing.Color.White
        Me.txt_Mag_Reso_InCorso_Nuovo.FocusHighlightEnabled = True
        Me.txt_Mag_Reso_InCorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mag_Reso_InCorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.txt_Mag_Reso_InCorso_Nuovo.HideSelection = False
        Me.txt_Mag_Reso_InCorso_Nuovo.Location = New System.Drawing.Point(111, 62)
        Me.txt_Mag_Reso_InCorso_Nuovo.Name = "txt_Mag_Reso_InCorso_Nuovo"
        Me.txt_Mag_Reso_InCorso_Nuovo.ReadOnly = True
        Me.txt_Mag_Reso_InCorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.txt_Mag_Reso_InCorso_Nuovo.TabIndex = 111
        Me.txt_Mag_Reso_InCorso_Nuovo.TabStop = False
        Me.txt_Mag_Reso_InCorso_Nuovo.Text = "0"
        Me.txt_Mag_Reso_InCorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Mag_Reso_InCorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.txt_Mag_Reso_InCorso_Nuovo.WatermarkText = " "
        '
        'Txt_Mag_Carico_InCorso_tot
        '
        Me.Txt_Mag_Carico_InCorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_Carico_InCorso_tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Carico_InCorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Carico_InCorso_tot.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_Carico_InCorso_tot.FocusHighlightEnabled = True
        Me.Txt_Mag_Carico_InCorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Carico_InCorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Carico_InCorso_tot.HideSelection = False
        Me.Txt_Mag_Carico_InCorso_tot.Location = New System.Drawing.Point(190, 45)
        Me.Txt_Mag_Carico_InCorso_tot.Name = "Txt_Mag_Carico_InCorso_tot"
        Me.Txt_Mag_Carico_InCorso_tot.ReadOnly = True
        Me.Txt_Mag_Carico_InCorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Carico_InCorso_tot.TabIndex = 109
        Me.Txt_Mag_Carico_InCorso_tot.TabStop = False
        Me.Txt_Mag_Carico_InCorso_tot.Text = "0"
        Me.Txt_Mag_Carico_InCorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Carico_InCorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Carico_InCorso_tot.WatermarkText = " "
        '
        'Txt_Mag_Carico_InCorso_saggio
        '
        Me.Txt_Mag_Carico_InCorso_saggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Carico_InCorso_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Carico_InCorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Carico_InCorso_saggio.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_Carico_InCorso_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_Carico_InCorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Carico_InCorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Carico_InCorso_saggio.HideSelection = False
        Me.Txt_Mag_Carico_InCorso_saggio.Location = New System.Drawing.Point(164, 45)
        Me.Txt_Mag_Carico_InCorso_saggio.Name = "Txt_Mag_Carico_InCorso_saggio"
        Me.Txt_Mag_Carico_InCorso_saggio.ReadOnly = True
        Me.Txt_Mag_Carico_InCorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Carico_InCorso_saggio.TabIndex = 108
        Me.Txt_Mag_Carico_InCorso_saggio.TabStop = False
        Me.Txt_Mag_Carico_InCorso_saggio.Text = "0"
        Me.Txt_Mag_Carico_InCorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Carico_InCorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Carico_InCorso_saggio.WatermarkText = " "
        '
        'Txt_Mag_Carico_InCorso_usato
        '
        Me.Txt_Mag_Carico_InCorso_usato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Carico_InCorso_usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Carico_InCorso_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Carico_InCorso_usato.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_Carico_InCorso_usato.FocusHighlightEnabled = True
        Me.Txt_Mag_Carico_InCorso_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Carico_InCorso_usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Carico_InCorso_usato.HideSelection = False
        Me.Txt_Mag_Carico_InCorso_usato.Location = New System.Drawing.Point(138, 45)
        Me.Txt_Mag_Carico_InCorso_usato.Name = "Txt_Mag_Carico_InCorso_usato"
        Me.Txt_Mag_Carico_InCorso_usato.ReadOnly = True
        Me.Txt_Mag_Carico_InCorso_usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Carico_InCorso_usato.TabIndex = 106
        Me.Txt_Mag_Carico_InCorso_usato.TabStop = False
        Me.Txt_Mag_Carico_InCorso_usato.Text = "0"
        Me.Txt_Mag_Carico_InCorso_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Carico_InCorso_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Carico_InCorso_usato.WatermarkText = " "
        '
        'Txt_Mag_Carico_InCorso_Nuovo
        '
        Me.Txt_Mag_Carico_InCorso_Nuovo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Carico_InCorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Carico_InCorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Carico_InCorso_Nuovo.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_Carico_InCorso_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_Carico_InCorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Carico_InCorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Carico_InCorso_Nuovo.HideSelection = False
        Me.Txt_Mag_Carico_InCorso_Nuovo.Location = New System.Drawing.Point(111, 45)
        Me.Txt_Mag_Carico_InCorso_Nuovo.Name = "Txt_Mag_Carico_InCorso_Nuovo"
        Me.Txt_Mag_Carico_InCorso_Nuovo.ReadOnly = True
        Me.Txt_Mag_Carico_InCorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_Carico_InCorso_Nuovo.TabIndex = 107
        Me.Txt_Mag_Carico_InCorso_Nuovo.TabStop = False
        Me.Txt_Mag_Carico_InCorso_Nuovo.Text = "0"
        Me.Txt_Mag_Carico_InCorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Carico_InCorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Carico_InCorso_Nuovo.WatermarkText = " "
        '
        'Txt_Mag_GI_incorso_tot
        '
        Me.Txt_Mag_GI_incorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GI_incorso_tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GI_incorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GI_incorso_tot.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GI_incorso_tot.FocusHighlightEnabled = True
        Me.Txt_Mag_GI_incorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GI_incorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GI_incorso_tot.HideSelection = False
        Me.Txt_Mag_GI_incorso_tot.Location = New System.Drawing.Point(190, 28)
        Me.Txt_Mag_GI_incorso_tot.Name = "Txt_Mag_GI_incorso_tot"
        Me.Txt_Mag_GI_incorso_tot.ReadOnly = True
        Me.Txt_Mag_GI_incorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GI_incorso_tot.TabIndex = 105
        Me.Txt_Mag_GI_incorso_tot.TabStop = False
        Me.Txt_Mag_GI_incorso_tot.Text = "0"
        Me.Txt_Mag_GI_incorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GI_incorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GI_incorso_tot.WatermarkText = " "
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(190, 11)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "T"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Txt_Mag_GI_incorso_saggio
        '
        Me.Txt_Mag_GI_incorso_saggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_GI_incorso_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GI_incorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GI_incorso_saggio.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GI_incorso_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_GI_incorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GI_incorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GI_incorso_saggio.HideSelection = False
        Me.Txt_Mag_GI_incorso_saggio.Location = New System.Drawing.Point(164, 28)
        Me.Txt_Mag_GI_incorso_saggio.Name = "Txt_Mag_GI_incorso_saggio"
        Me.Txt_Mag_GI_incorso_saggio.ReadOnly = True
        Me.Txt_Mag_GI_incorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GI_incorso_saggio.TabIndex = 91
        Me.Txt_Mag_GI_incorso_saggio.TabStop = False
        Me.Txt_Mag_GI_incorso_saggio.Text = "0"
        Me.Txt_Mag_GI_incorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GI_incorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GI_incorso_saggio.WatermarkText = " "
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label24.Location = New System.Drawing.Point(164, 11)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 16)
        Me.Label24.TabIndex = 90
        Me.Label24.Text = "3"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label23.Location = New System.Drawing.Point(138, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 16)
        Me.Label23.TabIndex = 89
        Me.Label23.Text = "2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label22.Location = New System.Drawing.Point(112, 11)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 16)
        Me.Label22.TabIndex = 88
        Me.Label22.Text = "1"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(9, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Venduto"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Mag_GI_incorso_Usato
        '
        Me.Txt_Mag_GI_incorso_Usato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_GI_incorso_Usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GI_incorso_Usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GI_incorso_Usato.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GI_incorso_Usato.FocusHighlightEnabled = True
        Me.Txt_Mag_GI_incorso_Usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GI_incorso_Usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GI_incorso_Usato.HideSelection = False
        Me.Txt_Mag_GI_incorso_Usato.Location = New System.Drawing.Point(138, 28)
        Me.Txt_Mag_GI_incorso_Usato.Name = "Txt_Mag_GI_incorso_Usato"
        Me.Txt_Mag_GI_incorso_Usato.ReadOnly = True
        Me.Txt_Mag_GI_incorso_Usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GI_incorso_Usato.TabIndex = 62
        Me.Txt_Mag_GI_incorso_Usato.TabStop = False
        Me.Txt_Mag_GI_incorso_Usato.Text = "0"
        Me.Txt_Mag_GI_incorso_Usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GI_incorso_Usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GI_incorso_Usato.WatermarkText = " "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label11.Location = New System.Drawing.Point(9, 96)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 15)
        Me.Label11.TabIndex = 77
        Me.Label11.Text = "Giacenza Fin."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReso
        '
        Me.lblReso.AutoSize = True
        Me.lblReso.BackColor = System.Drawing.Color.Transparent
        Me.lblReso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReso.ForeColor = System.Drawing.Color.Navy
        Me.lblReso.Location = New System.Drawing.Point(9, 62)
        Me.lblReso.Name = "lblReso"
        Me.lblReso.Size = New System.Drawing.Size(36, 13)
        Me.lblReso.TabIndex = 73
        Me.lblReso.Text = "Reso"
        Me.lblReso.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGiacenzaIniziale
        '
        Me.lblGiacenzaIniziale.AutoSize = True
        Me.lblGiacenzaIniziale.BackColor = System.Drawing.Color.Transparent
        Me.lblGiacenzaIniziale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiacenzaIniziale.ForeColor = System.Drawing.Color.Navy
        Me.lblGiacenzaIniziale.Location = New System.Drawing.Point(9, 28)
        Me.lblGiacenzaIniziale.Name = "lblGiacenzaIniziale"
        Me.lblGiacenzaIniziale.Size = New System.Drawing.Size(87, 13)
        Me.lblGiacenzaIniziale.TabIndex = 62
        Me.lblGiacenzaIniziale.Text = "Giacenza iniz."
        Me.lblGiacenzaIniziale.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCarico
        '
        Me.lblCarico.AutoSize = True
        Me.lblCarico.BackColor = System.Drawing.Color.Transparent
        Me.lblCarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCarico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarico.ForeColor = System.Drawing.Color.Navy
        Me.lblCarico.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCarico.Location = New System.Drawing.Point(9, 45)
        Me.lblCarico.Name = "lblCarico"
        Me.lblCarico.Size = New System.Drawing.Size(43, 13)
        Me.lblCarico.TabIndex = 69
        Me.lblCarico.Text = "Carico"
        Me.lblCarico.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Txt_Mag_GI_incorso_Nuovo
        '
        Me.Txt_Mag_GI_incorso_Nuovo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_GI_incorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GI_incorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GI_incorso_Nuovo.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GI_incorso_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_GI_incorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GI_incorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GI_incorso_Nuovo.HideSelection = False
        Me.Txt_Mag_GI_incorso_Nuovo.Location = New System.Drawing.Point(111, 28)
        Me.Txt_Mag_GI_incorso_Nuovo.Name = "Txt_Mag_GI_incorso_Nuovo"
        Me.Txt_Mag_GI_incorso_Nuovo.ReadOnly = True
        Me.Txt_Mag_GI_incorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_GI_incorso_Nuovo.TabIndex = 64
        Me.Txt_Mag_GI_incorso_Nuovo.TabStop = False
        Me.Txt_Mag_GI_incorso_Nuovo.Text = "0"
        Me.Txt_Mag_GI_incorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GI_incorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GI_incorso_Nuovo.WatermarkText = " "
        '
        'pChange
        '
        Me.pChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pChange.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pChange.Image = CType(resources.GetObject("pChange.Image"), System.Drawing.Image)
        Me.pChange.Location = New System.Drawing.Point(673, 21)
        Me.pChange.Name = "pChange"
        Me.pChange.Size = New System.Drawing.Size(29, 25)
        Me.pChange.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pChange.TabIndex = 27
        Me.pChange.TabStop = False
        Me.pChange.Visible = False
        '
        'CkOrdiniEvasi
        '
        Me.CkOrdiniEvasi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkOrdiniEvasi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkOrdiniEvasi.Location = New System.Drawing.Point(267, 18)
        Me.CkOrdiniEvasi.Name = "CkOrdiniEvasi"
        Me.CkOrdiniEvasi.Size = New System.Drawing.Size(144, 23)
        Me.CkOrdiniEvasi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CkOrdiniEvasi.TabIndex = 26
        Me.CkOrdiniEvasi.Text = "Ordini Evasi  (Esclusi)"
        Me.CkOrdiniEvasi.TextColor = System.Drawing.Color.Maroon
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX1.Location = New System.Drawing.Point(6, 19)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(87, 20)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "ORDINI DEL "
        '
        'lblTot
        '
        Me.lblTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTot.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblTot.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblTot.Location = New System.Drawing.Point(795, 21)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(87, 22)
        Me.lblTot.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblTot.TabIndex = 1
        Me.lblTot.Text = "0,00"
        Me.lblTot.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblTot.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'ComboDateOrdini
        '
        Me.ComboDateOrdini.DisplayMember = "Text"
        Me.ComboDateOrdini.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboDateOrdini.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboDateOrdini.FormattingEnabled = True
        Me.ComboDateOrdini.ItemHeight = 16
        Me.ComboDateOrdini.Location = New System.Drawing.Point(99, 19)
        Me.ComboDateOrdini.Name = "ComboDateOrdini"
        Me.ComboDateOrdini.Size = New System.Drawing.Size(162, 22)
        Me.ComboDateOrdini.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboDateOrdini.TabIndex = 23
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX2.Location = New System.Drawing.Point(708, 23)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(81, 20)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "TOTALE"
        '
        'Panel_Riassuntivo
        '
        Me.Panel_Riassuntivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Riassuntivo.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_Riassuntivo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Panel_Riassuntivo.Controls.Add(Me.GroupBox3)
        Me.Panel_Riassuntivo.Controls.Add(Me.GroupBox4)
        Me.Panel_Riassuntivo.Controls.Add(Me.GroupBox2)
        Me.Panel_Riassuntivo.Controls.Add(Me.GroupBox1)
        Me.Panel_Riassuntivo.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_Riassuntivo.Location = New System.Drawing.Point(105, 504)
        Me.Panel_Riassuntivo.Name = "Panel_Riassuntivo"
        Me.Panel_Riassuntivo.Size = New System.Drawing.Size(829, 128)
        Me.Panel_Riassuntivo.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_Riassuntivo.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_Riassuntivo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_Riassuntivo.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel_Riassuntivo.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_Riassuntivo.Style.GradientAngle = 90
        Me.Panel_Riassuntivo.TabIndex = 46
        '
        'GrElencoArticoli
        '
        Me.GrElencoArticoli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrElencoArticoli.Controls.Add(Me.cmdDetail)
        Me.GrElencoArticoli.Controls.Add(Me.LabelXWait)
        Me.GrElencoArticoli.Controls.Add(Me.BtnResettaFiltri)
        Me.GrElencoArticoli.Controls.Add(Me.CmdEsci)
        Me.GrElencoArticoli.Controls.Add(Me.lblTotIncassi)
        Me.GrElencoArticoli.Controls.Add(Me.Line2)
        Me.GrElencoArticoli.Controls.Add(Me.ReflectionLabel2)
        Me.GrElencoArticoli.Controls.Add(Me.CP_Caricamento)
        Me.GrElencoArticoli.Controls.Add(Me.DgvLibri)
        Me.GrElencoArticoli.Controls.Add(Me.Line1)
        Me.GrElencoArticoli.Controls.Add(Me.RElencoArticoli)
        Me.GrElencoArticoli.Location = New System.Drawing.Point(105, 0)
        Me.GrElencoArticoli.Name = "GrElencoArticoli"
        Me.GrElencoArticoli.Size = New System.Drawing.Size(826, 501)
        Me.GrElencoArticoli.TabIndex = 147
        Me.GrElencoArticoli.TabStop = False
        '
        'cmdDetail
        '
        Me.cmdDetail.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDetail.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdDetail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDetail.HoverImage = CType(resources.GetObject("cmdDetail.HoverImage"), System.Drawing.Image)
        Me.cmdDetail.Image = CType(resources.GetObject("cmdDetail.Image"), System.Drawing.Image)
        Me.cmdDetail.Location = New System.Drawing.Point(374, 12)
        Me.cmdDetail.Name = "cmdDetail"
        Me.cmdDetail.Size = New System.Drawing.Size(43, 26)
        Me.cmdDetail.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdDetail.TabIndex = 152
        Me.cmdDetail.TextColor = System.Drawing.Color.Navy
        Me.cmdDetail.Tooltip = "Clicca per visualizzare il dettaglio della cassa"
        '
        'LabelXWait
        '
        Me.LabelXWait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabelXWait.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.LabelXWait.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelXWait.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.LabelXWait.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelXWait.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelXWait.BackgroundStyle.BorderLeftColor = System.Drawing.Color.Navy
        Me.LabelXWait.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelXWait.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelXWait.BackgroundStyle.BorderRightColor = System.Drawing.Color.Navy
        Me.LabelXWait.BackgroundStyle.BorderRightWidth = 1
        Me.LabelXWait.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXWait.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXWait.ForeColor = System.Drawing.Color.Navy
        Me.LabelXWait.Image = CType(resources.GetObject("LabelXWait.Image"), System.Drawing.Image)
        Me.LabelXWait.Location = New System.Drawing.Point(234, 378)
        Me.LabelXWait.Name = "LabelXWait"
        Me.LabelXWait.Size = New System.Drawing.Size(345, 44)
        Me.LabelXWait.TabIndex = 151
        Me.LabelXWait.Text = "Caricamento dati in corso..."
        Me.LabelXWait.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelXWait.Visible = False
        '
        'BtnResettaFiltri
        '
        Me.BtnResettaFiltri.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnResettaFiltri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnResettaFiltri.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.BtnResettaFiltri.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnResettaFiltri.HoverImage = CType(resources.GetObject("BtnResettaFiltri.HoverImage"), System.Drawing.Image)
        Me.BtnResettaFiltri.Image = CType(resources.GetObject("BtnResettaFiltri.Image"), System.Drawing.Image)
        Me.BtnResettaFiltri.Location = New System.Drawing.Point(595, 8)
        Me.BtnResettaFiltri.Name = "BtnResettaFiltri"
        Me.BtnResettaFiltri.Size = New System.Drawing.Size(108, 60)
        Me.BtnResettaFiltri.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.BtnResettaFiltri.TabIndex = 149
        Me.BtnResettaFiltri.Text = "Resetta Filtri"
        Me.BtnResettaFiltri.TextColor = System.Drawing.Color.Navy
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(709, 8)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(108, 60)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CmdEsci.TabIndex = 150
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Line2.Location = New System.Drawing.Point(6, 42)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(585, 5)
        Me.Line2.TabIndex = 149
        Me.Line2.Text = "Line2"
        Me.Line2.Thickness = 2
        '
        'ReflectionLabel2
        '
        Me.ReflectionLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReflectionLabel2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel2.Location = New System.Drawing.Point(6, 12)
        Me.ReflectionLabel2.Name = "ReflectionLabel2"
        Me.ReflectionLabel2.Size = New System.Drawing.Size(198, 27)
        Me.ReflectionLabel2.TabIndex = 148
        Me.ReflectionLabel2.Text = "<b><font size=""+5""><i><font color=""Green"">Tot. Incassi Del Giorno</font></i></fo" & _
            "nt></b>"
        '
        'CP_Caricamento
        '
        Me.CP_Caricamento.BackgroundStyle.BackgroundImage = CType(resources.GetObject("CP_Caricamento.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.CP_Caricamento.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CP_Caricamento.BackgroundStyle.BorderBottomWidth = 1
        Me.CP_Caricamento.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CP_Caricamento.BackgroundStyle.BorderLeftWidth = 1
        Me.CP_Caricamento.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CP_Caricamento.BackgroundStyle.BorderRightWidth = 1
        Me.CP_Caricamento.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CP_Caricamento.BackgroundStyle.BorderTopWidth = 1
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Location = New System.Drawing.Point(234, 186)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.Donut
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Orange
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(345, 194)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 83
        Me.CP_Caricamento.Visible = False
        '
        'DgvLibri
        '
        Me.DgvLibri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvLibri.BackColor = System.Drawing.Color.White
        Me.DgvLibri.ContextMenuStrip = Me.TxDestroMouse
        Me.DgvLibri.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.DgvLibri.ForeColor = System.Drawing.Color.Black
        Me.DgvLibri.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.DgvLibri.Location = New System.Drawing.Point(5, 86)
        Me.DgvLibri.Name = "DgvLibri"
        '
        '
        '
        Me.DgvLibri.PrimaryGrid.AllowEdit = False
        Me.DgvLibri.PrimaryGrid.AllowRowResize = True
        Me.DgvLibri.PrimaryGrid.AutoExpandSetGroup = True
        Me.DgvLibri.PrimaryGrid.AutoSelectDeleteBoundRows = False
        CType(Me.DgvLibri.PrimaryGrid.Caption, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
        Me.DgvLibri.PrimaryGrid.ColumnHeader.FilterImageVisibility = CType(-1, DevComponents.DotNetBar.SuperGrid.ImageVisibility)
        Background6.Color1 = System.Drawing.Color.White
        Background6.Color2 = System.Drawing.Color.WhiteSmoke
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.AlternateRowCellStyles.ReadOnly.Background = Background6
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.GroupByStyles.Default.AllowWrap = DevComponents.DotNetBar.SuperGrid.Style.Tbool.True
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.GroupByStyles.Default.TextColor = System.Drawing.Color.SlateBlue
        Background7.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Background7.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.Default.Background = Background7
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.BorderHighlightColor = System.Drawing.Color.Blue
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.InfoRowImage = CType(resources.GetObject("resource.InfoRowImage"), System.Drawing.Image)
        Background8.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Background8.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.Background = Background8
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.ActiveRowImage = CType(resources.GetObject("resource.ActiveRowImage"), System.Drawing.Image)
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.BorderHighlightColor = System.Drawing.Color.Blue
        Me.DgvLibri.PrimaryGrid.EnableColumnFiltering = True
        Me.DgvLibri.PrimaryGrid.EnableFiltering = True
        Me.DgvLibri.PrimaryGrid.EnableRowFiltering = True
        Me.DgvLibri.PrimaryGrid.Filter.Visible = True
        Me.DgvLibri.PrimaryGrid.Footer.Visible = False
        Me.DgvLibri.PrimaryGrid.GroupByRow.FilterImageVisibility = CType(0, DevComponents.DotNetBar.SuperGrid.ImageVisibility)
        Me.DgvLibri.PrimaryGrid.GroupByRow.GroupBoxEffects = DevComponents.DotNetBar.SuperGrid.GroupBoxEffects.ShadowText
        Me.DgvLibri.PrimaryGrid.GroupByRow.GroupBoxLayout = DevComponents.DotNetBar.SuperGrid.GroupBoxLayout.Flat
        Me.DgvLibri.PrimaryGrid.GroupByRow.GroupBoxStyle = DevComponents.DotNetBar.SuperGrid.GroupBoxStyle.RoundedRectangular
        CType(Me.DgvLibri.PrimaryGrid.GroupByRow, DevComponents.DotNetBar.SuperGrid.GridTextRow).RowHeaderVisibility = DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility.PanelControlled
        CType(Me.DgvLibri.PrimaryGrid.GroupByRow, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
        Me.DgvLibri.PrimaryGrid.GroupByRow.WatermarkText = "Trascina Una colonna per poter effettuare il Raggruppamento"
        CType(Me.DgvLibri.PrimaryGrid.Header, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
        Me.DgvLibri.PrimaryGrid.InitialSelection = DevComponents.DotNetBar.SuperGrid.RelativeSelection.None
        Me.DgvLibri.PrimaryGrid.KeyboardEditMode = DevComponents.DotNetBar.SuperGrid.KeyboardEditMode.Off
        Me.DgvLibri.PrimaryGrid.MouseEditMode = DevComponents.DotNetBar.SuperGrid.MouseEditMode.Off
        Me.DgvLibri.PrimaryGrid.MultiSelect = False
        Me.DgvLibri.PrimaryGrid.ReadOnly = True
        Me.DgvLibri.PrimaryGrid.RowDoubleClickBehavior = DevComponents.DotNetBar.SuperGrid.RowDoubleClickBehavior.ExpandCollapse
        Me.DgvLibri.PrimaryGrid.RowDragBehavior = DevComponents.DotNetBar.SuperGrid.RowDragBehavior.GroupMove
        Me.DgvLibri.PrimaryGrid.RowHeaderIndexOffset = 1
        Me.DgvLibri.PrimaryGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.RowWithCellHighlight
        Me.DgvLibri.PrimaryGrid.ShowTreeButton = False
        Me.DgvLibri.PrimaryGrid.Title.AllowSelection = False
        CType(Me.DgvLibri.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).BackgroundImageLayout = DevComponents.DotNetBar.SuperGrid.GridBackgroundImageLayout.Center
        Me.DgvLibri.PrimaryGrid.Title.RowHeaderVisibility = DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility.Always
        CType(Me.DgvLibri.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).RowHeight = 25
        CType(Me.DgvLibri.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = "<b><div align=""vcenter""><font color=""green"">Elenco Libri</font><b></b></div></b>"
        Me.DgvLibri.PrimaryGrid.Title.Visible = False
        Me.DgvLibri.PrimaryGrid.TopLeftHeaderSelectBehavior = DevComponents.DotNetBar.SuperGrid.TopLeftHeaderSelectBehavior.SelectAll
        Me.DgvLibri.PrimaryGrid.VirtualMode = True
        Me.DgvLibri.PrimaryGrid.VirtualRowCount = 1000
        Me.DgvLibri.ShowCustomFilterHelp = False
        Me.DgvLibri.Size = New System.Drawing.Size(815, 413)
        Me.DgvLibri.TabIndex = 81
        Me.DgvLibri.TabStop = False
        Me.DgvLibri.Text = "Elenco Libri "
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.DarkBlue
        Me.Line1.Location = New System.Drawing.Point(6, 74)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(814, 7)
        Me.Line1.TabIndex = 80
        Me.Line1.Text = "Line1"
        Me.Line1.Thickness = 2
        '
        'RElencoArticoli
        '
        Me.RElencoArticoli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RElencoArticoli.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RElencoArticoli.Location = New System.Drawing.Point(6, 49)
        Me.RElencoArticoli.Name = "RElencoArticoli"
        Me.RElencoArticoli.Size = New System.Drawing.Size(354, 24)
        Me.RElencoArticoli.TabIndex = 78
        Me.RElencoArticoli.Text = "<b><font size=""+5""><i><font color=""Navy"">Elenco Libri</font></i></font></b>"
        '
        'Timer_Avanzamento
        '
        '
        'ImgLink
        '
        Me.ImgLink.ImageStream = CType(resources.GetObject("ImgLink.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgLink.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgLink.Images.SetKeyName(0, "1440161367_Light Bulb On.png")
        Me.ImgLink.Images.SetKeyName(1, "1440161369_help-hint.png")
        '
        'FrmBanco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(934, 632)
        Me.Controls.Add(Me.GrElencoArticoli)
        Me.Controls.Add(Me.Panel_Riassuntivo)
        Me.Controls.Add(Me.ToolStrip)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmBanco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "B a n c o"
        Me.TxDestroMouse.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.pChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Riassuntivo.ResumeLayout(False)
        Me.GrElencoArticoli.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
