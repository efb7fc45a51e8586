<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRicevuti
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRicevuti))
        Me.CmdAvviaRicerca = New System.Windows.Forms.Button()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.TRicevuto = New System.Windows.Forms.ToolStripButton()
        Me.PanelFiltriRicerca = New DevComponents.DotNetBar.ExpandablePanel()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.cmdSvota = New System.Windows.Forms.Button()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TxtDistributore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtEditore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TabRicerca = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.CmdCerca = New DevComponents.DotNetBar.ButtonX()
        Me.CmdEsciTS1 = New DevComponents.DotNetBar.ButtonX()
        Me.lblMessaggio = New DevComponents.DotNetBar.LabelX()
        Me.UCercaLibro = New UcCercaLibro()
        Me.TabItemFiltri = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.lblrisultato = New DevComponents.DotNetBar.LabelX()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("YOUR-IGRID-LICENSE-KEY")
        Me.CMenuRisultati = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Ricevuto = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_CopiaCodiceBarra = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabItemRisultati = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.PanelFiltriRicerca.SuspendLayout()
        CType(Me.TabRicerca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRicerca.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuRisultati.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdAvviaRicerca
        '
        Me.CmdAvviaRicerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAvviaRicerca.BackColor = System.Drawing.Color.Transparent
        Me.CmdAvviaRicerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdAvviaRicerca.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAvviaRicerca.ForeColor = System.Drawing.Color.Navy
        Me.CmdAvviaRicerca.Image = CType(resources.GetObject("CmdAvviaRicerca.Image"), System.Drawing.Image)
        Me.CmdAvviaRicerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdAvviaRicerca.Location = New System.Drawing.Point(519, 190)
        Me.CmdAvviaRicerca.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdAvviaRicerca.Name = "CmdAvviaRicerca"
        Me.CmdAvviaRicerca.Size = New System.Drawing.Size(147, 43)
        Me.SuperTooltip.SetSuperTooltip(Me.CmdAvviaRicerca, New DevComponents.DotNetBar.SuperTooltipInfo("CERCA", "", resources.GetString("CmdAvviaRicerca.SuperTooltip"), CType(resources.GetObject("CmdAvviaRicerca.SuperTooltip1"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Lime))
        Me.CmdAvviaRicerca.TabIndex = 8
        Me.CmdAvviaRicerca.Text = "Cerca"
        Me.CmdAvviaRicerca.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdAvviaRicerca.UseVisualStyleBackColor = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'TRicevuto
        '
        Me.TRicevuto.AutoToolTip = False
        Me.TRicevuto.Font = New System.Drawing.Font("Segoe UI", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRicevuto.ForeColor = System.Drawing.Color.Navy
        Me.TRicevuto.Image = CType(resources.GetObject("TRicevuto.Image"), System.Drawing.Image)
        Me.TRicevuto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TRicevuto.Name = "TRicevuto"
        Me.TRicevuto.Size = New System.Drawing.Size(168, 52)
        Me.SuperTooltip.SetSuperTooltip(Me.TRicevuto, New DevComponents.DotNetBar.SuperTooltipInfo("Ricevuto ", "", "Clicca per gestire La ricezione della riga selezionata" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10), Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.TRicevuto.Text = "Marca Come Ricevuto"
        Me.TRicevuto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PanelFiltriRicerca
        '
        Me.PanelFiltriRicerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelFiltriRicerca.ButtonImageCollapse = CType(resources.GetObject("PanelFiltriRicerca.ButtonImageCollapse"), System.Drawing.Image)
        Me.PanelFiltriRicerca.ButtonImageExpand = CType(resources.GetObject("PanelFiltriRicerca.ButtonImageExpand"), System.Drawing.Image)
        '
        '
        '
        Me.PanelFiltriRicerca.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFiltriRicerca.Controls.Add(Me.Line1)
        Me.PanelFiltriRicerca.Controls.Add(Me.cmdSvota)
        Me.PanelFiltriRicerca.Controls.Add(Me.LabelX3)
        Me.PanelFiltriRicerca.Controls.Add(Me.TxtDistributore)
        Me.PanelFiltriRicerca.Controls.Add(Me.txtEditore)
        Me.PanelFiltriRicerca.Controls.Add(Me.LabelX1)
        '
        '
        '
        Me.PanelFiltriRicerca.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelFiltriRicerca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFiltriRicerca.Location = New System.Drawing.Point(257, 25)
        Me.PanelFiltriRicerca.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelFiltriRicerca.Name = "PanelFiltriRicerca"
        Me.PanelFiltriRicerca.Size = New System.Drawing.Size(409, 108)
        '
        '
        '
        Me.PanelFiltriRicerca.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFiltriRicerca.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelFiltriRicerca.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.TopLeft
        Me.PanelFiltriRicerca.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFiltriRicerca.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelFiltriRicerca.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelFiltriRicerca.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelFiltriRicerca.Style.GradientAngle = 90
        Me.PanelFiltriRicerca.Style.WordWrap = True
        Me.SuperTooltip.SetSuperTooltip(Me.PanelFiltriRicerca, New DevComponents.DotNetBar.SuperTooltipInfo("Filtri Di RIcerca", "", "Clicca sul Pulsate <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>(+)</b> per ""Esplodere"" il pa" & _
                "nnello dei filtri di ricerca <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "su <b>(-)</b> Per Comprimere lo stesso", CType(resources.GetObject("PanelFiltriRicerca.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Silver, True, True, New System.Drawing.Size(200, 120)))
        Me.PanelFiltriRicerca.TabIndex = 72
        Me.PanelFiltriRicerca.TitleHeight = 32
        '
        '
        '
        Me.PanelFiltriRicerca.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFiltriRicerca.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelFiltriRicerca.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelFiltriRicerca.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFiltriRicerca.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelFiltriRicerca.TitleStyle.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.PanelFiltriRicerca.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelFiltriRicerca.TitleStyle.GradientAngle = 90
        Me.PanelFiltriRicerca.TitleText = "Filtri Di ricerca "
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(5, 306)
        Me.Line1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(400, 4)
        Me.Line1.TabIndex = 23
        '
        'cmdSvota
        '
        Me.cmdSvota.BackColor = System.Drawing.Color.Transparent
        Me.cmdSvota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSvota.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSvota.ForeColor = System.Drawing.Color.Red
        Me.cmdSvota.Image = CType(resources.GetObject("cmdSvota.Image"), System.Drawing.Image)
        Me.cmdSvota.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.cmdSvota.Location = New System.Drawing.Point(327, 38)
        Me.cmdSvota.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSvota.Name = "cmdSvota"
        Me.cmdSvota.Size = New System.Drawing.Size(75, 62)
        Me.cmdSvota.TabIndex = 16
        Me.cmdSvota.Text = "Svuota"
        Me.cmdSvota.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSvota.UseVisualStyleBackColor = False
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Location = New System.Drawing.Point(5, 74)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(113, 25)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Distributore"
        '
        'TxtDistributore
        '
        Me.TxtDistributore.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtDistributore.Border.Class = "TextBoxBorder"
        Me.TxtDistributore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtDistributore.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDistributore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtDistributore.FocusHighlightEnabled = True
        Me.TxtDistributore.ForeColor = System.Drawing.Color.Black
        Me.TxtDistributore.HideSelection = False
        Me.TxtDistributore.Location = New System.Drawing.Point(125, 74)
        Me.TxtDistributore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtDistributore.Name = "TxtDistributore"
        Me.TxtDistributore.Size = New System.Drawing.Size(193, 24)
        Me.TxtDistributore.TabIndex = 12
        Me.TxtDistributore.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtDistributore.WatermarkText = "Ricerca Per Distributore"
        '
        'txtEditore
        '
        Me.txtEditore.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtEditore.Border.Class = "TextBoxBorder"
        Me.txtEditore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtEditore.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEditore.DisabledBackColor = System.Drawing.Color.White
        Me.txtEditore.FocusHighlightEnabled = True
        Me.txtEditore.ForeColor = System.Drawing.Color.Black
        Me.txtEditore.HideSelection = False
        Me.txtEditore.Location = New System.Drawing.Point(125, 39)
        Me.txtEditore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtEditore.Name = "txtEditore"
        Me.txtEditore.Size = New System.Drawing.Size(193, 24)
        Me.txtEditore.TabIndex = 9
        Me.txtEditore.WatermarkColor = System.Drawing.Color.Gray
        Me.txtEditore.WatermarkText = "Ricerca per Editore"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(5, 39)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(113, 26)
        Me.LabelX1.TabIndex = 8
        Me.LabelX1.Text = "Editore"
        '
        'TabRicerca
        '
        Me.TabRicerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabRicerca.CanReorderTabs = True
        Me.TabRicerca.Controls.Add(Me.TabControlPanel1)
        Me.TabRicerca.Controls.Add(Me.TabControlPanel2)
        Me.TabRicerca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabRicerca.Location = New System.Drawing.Point(0, 0)
        Me.TabRicerca.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabRicerca.Name = "TabRicerca"
        Me.TabRicerca.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabRicerca.SelectedTabIndex = 0
        Me.TabRicerca.Size = New System.Drawing.Size(671, 358)
        Me.TabRicerca.TabIndex = 67
        Me.TabRicerca.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabRicerca.Tabs.Add(Me.TabItemFiltri)
        Me.TabRicerca.Tabs.Add(Me.TabItemRisultati)
        Me.TabRicerca.TabsVisible = False
        Me.TabRicerca.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.CmdCerca)
        Me.TabControlPanel1.Controls.Add(Me.CmdEsciTS1)
        Me.TabControlPanel1.Controls.Add(Me.lblMessaggio)
        Me.TabControlPanel1.Controls.Add(Me.UCercaLibro)
        '
        '
        '
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(671, 332)
        '
        '
        '
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItemFiltri
        '
        'CmdCerca
        '
        Me.CmdCerca.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdCerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCerca.BackColor = System.Drawing.Color.White
        Me.CmdCerca.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.CmdCerca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdCerca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerca.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdCerca.HoverImage = CType(resources.GetObject("CmdCerca.HoverImage"), System.Drawing.Image)
        Me.CmdCerca.Image = CType(resources.GetObject("CmdCerca.Image"), System.Drawing.Image)
        Me.CmdCerca.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdCerca.Location = New System.Drawing.Point(493, 245)
        Me.CmdCerca.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdCerca.Name = "CmdCerca"
        Me.CmdCerca.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlN)
        Me.CmdCerca.Size = New System.Drawing.Size(161, 73)
        Me.CmdCerca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdCerca.TabIndex = 43
        Me.CmdCerca.Text = "CERCA"
        Me.CmdCerca.TextColor = System.Drawing.Color.Navy
        '
        'CmdEsciTS1
        '
        Me.CmdEsciTS1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsciTS1.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsciTS1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsciTS1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsciTS1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsciTS1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsciTS1.HoverImage = CType(resources.GetObject("CmdEsciTS1.HoverImage"), System.Drawing.Image)
        Me.CmdEsciTS1.Image = CType(resources.GetObject("CmdEsciTS1.Image"), System.Drawing.Image)
        Me.CmdEsciTS1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdEsciTS1.Location = New System.Drawing.Point(16, 245)
        Me.CmdEsciTS1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdEsciTS1.Name = "CmdEsciTS1"
        Me.CmdEsciTS1.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.CmdEsciTS1.Size = New System.Drawing.Size(143, 73)
        Me.CmdEsciTS1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsciTS1.TabIndex = 42
        Me.CmdEsciTS1.Text = "ESCI"
        Me.CmdEsciTS1.TextColor = System.Drawing.Color.Red
        '
        'lblMessaggio
        '
        Me.lblMessaggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMessaggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMessaggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessaggio.ForeColor = System.Drawing.Color.Red
        Me.lblMessaggio.Image = CType(resources.GetObject("lblMessaggio.Image"), System.Drawing.Image)
        Me.lblMessaggio.Location = New System.Drawing.Point(185, 245)
        Me.lblMessaggio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(307, 73)
        Me.lblMessaggio.TabIndex = 20
        Me.lblMessaggio.Text = "Ricerca In Corso"
        Me.lblMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblMessaggio.Visible = False
        '
        'UCercaLibro
        '
        Me.UCercaLibro.BackColor = System.Drawing.Color.Transparent
        Me.UCercaLibro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCercaLibro.Location = New System.Drawing.Point(13, 0)
        Me.UCercaLibro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.UCercaLibro.Name = "UCercaLibro"
        Me.UCercaLibro.SetExecRaiseEvent = False
        Me.UCercaLibro.Size = New System.Drawing.Size(656, 238)
        Me.UCercaLibro.TabIndex = 21
        '
        'TabItemFiltri
        '
        Me.TabItemFiltri.AttachedControl = Me.TabControlPanel1
        Me.TabItemFiltri.Name = "TabItemFiltri"
        Me.TabItemFiltri.Text = "Filtri Di Ricerca"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.ButtonX1)
        Me.TabControlPanel2.Controls.Add(Me.CmdEsci)
        Me.TabControlPanel2.Controls.Add(Me.PanelFiltriRicerca)
        Me.TabControlPanel2.Controls.Add(Me.Line2)
        Me.TabControlPanel2.Controls.Add(Me.lblrisultato)
        Me.TabControlPanel2.Controls.Add(Me.ToolStrip)
        Me.TabControlPanel2.Controls.Add(Me.IGridRisultato)
        '
        '
        '
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(671, 332)
        '
        '
        '
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
            Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItemRisultati
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonX1.HoverImage = CType(resources.GetObject("ButtonX1.HoverImage"), System.Drawing.Image)
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.ButtonX1.ImageTextSpacing = 10
        Me.ButtonX1.Location = New System.Drawing.Point(5, 282)
        Me.ButtonX1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Padding = New System.Windows.Forms.Padding(0, 0, 73, 0)
        Me.ButtonX1.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlR)
        Me.ButtonX1.Size = New System.Drawing.Size(215, 48)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 83
        Me.ButtonX1.TabStop = False
        Me.ButtonX1.Text = "RICOMINCIA"
        Me.ButtonX1.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        Me.ButtonX1.TextColor = System.Drawing.Color.Navy
        Me.ButtonX1.Tooltip = "Clicca per chiudere la maschera del Ricevuto"
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.CmdEsci.ImageTextSpacing = 15
        Me.CmdEsci.Location = New System.Drawing.Point(449, 282)
        Me.CmdEsci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Padding = New System.Windows.Forms.Padding(0, 0, 73, 0)
        Me.CmdEsci.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.CmdEsci.Size = New System.Drawing.Size(215, 48)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsci.TabIndex = 82
        Me.CmdEsci.TabStop = False
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        Me.CmdEsci.Tooltip = "Clicca per chiudere la maschera del Ricevuto"
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(0, 98)
        Me.Line2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(669, 5)
        Me.Line2.TabIndex = 81
        Me.Line2.Text = "Line2"
        '
        'lblrisultato
        '
        Me.lblrisultato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblrisultato.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblrisultato.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblrisultato.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblrisultato.BackgroundStyle.BorderBottomWidth = 1
        Me.lblrisultato.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblrisultato.Font = New System.Drawing.Font("Tahoma", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrisultato.ForeColor = System.Drawing.Color.Navy
        Me.lblrisultato.Image = CType(resources.GetObject("lblrisultato.Image"), System.Drawing.Image)
        Me.lblrisultato.Location = New System.Drawing.Point(5, 65)
        Me.lblrisultato.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblrisultato.Name = "lblrisultato"
        Me.lblrisultato.Size = New System.Drawing.Size(657, 31)
        Me.lblrisultato.TabIndex = 4
        Me.lblrisultato.Text = "LabelX2"
        Me.lblrisultato.WordWrap = True
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(28, 28)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TRicevuto, Me.ToolStripSeparator2})
        Me.ToolStrip.Location = New System.Drawing.Point(1, 1)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(669, 55)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 71
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 55)
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2003
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.Color.Navy
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Office2007Client
        Me.IGridRisultato.ContextMenuStrip = Me.CMenuRisultati
        Me.IGridRisultato.DefaultAutoGroupRow.Expanded = False
        Me.IGridRisultato.GroupBox.Visible = True
        Me.IGridRisultato.Header.Height = 21
        Me.IGridRisultato.Location = New System.Drawing.Point(4, 100)
        Me.IGridRisultato.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.SelectCell
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(660, 178)
        Me.IGridRisultato.TabIndex = 70
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        Me.IGridRisultato.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.CollapseAllRowsInTree, -1, "Chiudi Tutte le righe", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.ExpandAllRowsInTree, -1, "Apri tutte le Righe", True, Nothing)})
        Me.IGridRisultato.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'CMenuRisultati
        '
        Me.CMenuRisultati.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.T_Ricevuto, Me.ToolStripSeparator3, Me.T_CopiaCodiceBarra})
        Me.CMenuRisultati.Name = "CMenuCampiDataGrid"
        Me.CMenuRisultati.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMenuRisultati.Size = New System.Drawing.Size(355, 64)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(351, 6)
        '
        'T_Ricevuto
        '
        Me.T_Ricevuto.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Ricevuto.ForeColor = System.Drawing.Color.Navy
        Me.T_Ricevuto.Image = CType(resources.GetObject("T_Ricevuto.Image"), System.Drawing.Image)
        Me.T_Ricevuto.Name = "T_Ricevuto"
        Me.T_Ricevuto.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.T_Ricevuto.Size = New System.Drawing.Size(354, 24)
        Me.T_Ricevuto.Text = "Gestisci il Ricevuto"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(351, 6)
        '
        'T_CopiaCodiceBarra
        '
        Me.T_CopiaCodiceBarra.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CopiaCodiceBarra.ForeColor = System.Drawing.Color.Navy
        Me.T_CopiaCodiceBarra.Image = CType(resources.GetObject("T_CopiaCodiceBarra.Image"), System.Drawing.Image)
        Me.T_CopiaCodiceBarra.Name = "T_CopiaCodiceBarra"
        Me.T_CopiaCodiceBarra.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.T_CopiaCodiceBarra.Size = New System.Drawing.Size(354, 24)
        Me.T_CopiaCodiceBarra.Text = "Copia Codice A Barra"
        '
        'TabItemRisultati
        '
        Me.TabItemRisultati.AttachedControl = Me.TabControlPanel2
        Me.TabItemRisultati.Name = "TabItemRisultati"
        Me.TabItemRisultati.Text = "Risultato"
        '
        'FrmRicevuti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(671, 358)
        Me.Controls.Add(Me.TabRicerca)
        Me.Controls.Add(Me.CmdAvviaRicerca)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRicevuti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Ordini Ricevuti "
        Me.PanelFiltriRicerca.ResumeLayout(False)
        CType(Me.TabRicerca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRicerca.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuRisultati.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdAvviaRicerca As System.Windows.Forms.Button
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents TabRicerca As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents UCercaLibro As UcCercaLibro
    Friend WithEvents lblMessaggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItemFiltri As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents lblrisultato As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItemRisultati As DevComponents.DotNetBar.TabItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TRicevuto As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CMenuRisultati As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Ricevuto As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PanelFiltriRicerca As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents cmdSvota As System.Windows.Forms.Button
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtDistributore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtEditore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents T_CopiaCodiceBarra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsciTS1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdCerca As DevComponents.DotNetBar.ButtonX
End Class
