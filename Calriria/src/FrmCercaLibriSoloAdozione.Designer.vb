<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCercaLibriSoloAdozione
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCercaLibriSoloAdozione))
        Me.TabRicerca = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.LblSalvataggio = New DevComponents.DotNetBar.LabelX
        Me.lblMessaggio = New DevComponents.DotNetBar.LabelX
        Me.GrSCuole = New System.Windows.Forms.GroupBox
        Me.cmdDettaglio = New DevComponents.DotNetBar.ButtonX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.ComboClasseSpec = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboScuole = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.TabItemFiltri = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.lblRisultato = New DevComponents.DotNetBar.LabelX
        Me.ItemCarico = New DevComponents.DotNetBar.ItemPanel
        Me.lblInfoConsigliati = New DevComponents.DotNetBar.LabelX
        Me.txtSpecializzazioni = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblTotDaAcquitare = New DevComponents.DotNetBar.LabelX
        Me.lblTotCostoDaAcquistare = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.lblTotNumero = New DevComponents.DotNetBar.LabelX
        Me.lblTotCosto = New DevComponents.DotNetBar.LabelX
        Me.lblTotaleLista = New DevComponents.DotNetBar.LabelX
        Me.TxtScuola = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblClasse_2Strip = New DevComponents.DotNetBar.LabelX
        Me.lblPrenotazopmo = New DevComponents.DotNetBar.LabelX
        Me.LabelDatiCarico = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer13 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.TextBoxItem1 = New DevComponents.DotNetBar.TextBoxItem
        Me.GalleryContainer7 = New DevComponents.DotNetBar.GalleryContainer
        Me.ItemContainer14 = New DevComponents.DotNetBar.ItemContainer
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("aQBpADUAZABjAGkATQBvAFAALgBUAHAAeQBuAGUAYwBmAGoAUwBLAHQAbwBjAEcAUgBkACAAZAA0AFUATQB5AGkAcgBlAGYATgBpAGsASgBQADEALgAuADEAdABBADYAbABlADEAYwBpADAAcwBhADAAaQAgAHYAaABiADAAQQBoAHIAMABuAGkALgBTAHAAOQByADUAMAByADIAIAByAA==")
        Me.TabItemRisultati = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Bar1 = New DevComponents.DotNetBar.Bar
        Me.TIndietro = New DevComponents.DotNetBar.ButtonItem
        Me.TSelezionaTutto = New DevComponents.DotNetBar.ButtonItem
        Me.TDeselezioneTutto = New DevComponents.DotNetBar.ButtonItem
        Me.TInvertiSelezione = New DevComponents.DotNetBar.ButtonItem
        Me.TIncludiConsigliati = New DevComponents.DotNetBar.ButtonItem
        Me.TEscludiConsigliati = New DevComponents.DotNetBar.ButtonItem
        Me.Tsalva = New DevComponents.DotNetBar.ButtonItem
        Me.tEsci = New DevComponents.DotNetBar.ButtonItem
        Me.CmdEsciTS1 = New DevComponents.DotNetBar.ButtonX
        Me.CmdCerca = New DevComponents.DotNetBar.ButtonX
        CType(Me.TabRicerca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRicerca.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.GrSCuole.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.ItemCarico.SuspendLayout()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabRicerca
        '
        Me.TabRicerca.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabRicerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabRicerca.CanReorderTabs = True
        Me.TabRicerca.Controls.Add(Me.TabControlPanel1)
        Me.TabRicerca.Controls.Add(Me.TabControlPanel2)
        Me.TabRicerca.Location = New System.Drawing.Point(0, 51)
        Me.TabRicerca.Name = "TabRicerca"
        Me.TabRicerca.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabRicerca.SelectedTabIndex = 0
        Me.TabRicerca.Size = New System.Drawing.Size(804, 266)
        Me.TabRicerca.TabIndex = 68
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
        Me.TabControlPanel1.Controls.Add(Me.LblSalvataggio)
        Me.TabControlPanel1.Controls.Add(Me.lblMessaggio)
        Me.TabControlPanel1.Controls.Add(Me.GrSCuole)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(804, 240)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItemFiltri
        '
        'LblSalvataggio
        '
        Me.LblSalvataggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LblSalvataggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSalvataggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSalvataggio.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSalvataggio.Image = CType(resources.GetObject("LblSalvataggio.Image"), System.Drawing.Image)
        Me.LblSalvataggio.Location = New System.Drawing.Point(12, 4)
        Me.LblSalvataggio.Name = "LblSalvataggio"
        Me.LblSalvataggio.Size = New System.Drawing.Size(440, 38)
        Me.LblSalvataggio.TabIndex = 27
        Me.LblSalvataggio.Text = "Inserire i Filtri di ricerca e cliccare su CERCA"
        Me.LblSalvataggio.TextAlignment = System.Drawing.StringAlignment.Center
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
        Me.lblMessaggio.Location = New System.Drawing.Point(130, 176)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(269, 50)
        Me.lblMessaggio.TabIndex = 20
        Me.lblMessaggio.Text = "Ricerca In Corso"
        Me.lblMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblMessaggio.Visible = False
        '
        'GrSCuole
        '
        Me.GrSCuole.BackColor = System.Drawing.Color.Transparent
        Me.GrSCuole.Controls.Add(Me.cmdDettaglio)
        Me.GrSCuole.Controls.Add(Me.LabelX8)
        Me.GrSCuole.Controls.Add(Me.ComboClasseSpec)
        Me.GrSCuole.Controls.Add(Me.ComboScuole)
        Me.GrSCuole.Controls.Add(Me.LabelX5)
        Me.GrSCuole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrSCuole.ForeColor = System.Drawing.Color.Navy
        Me.GrSCuole.Location = New System.Drawing.Point(18, 48)
        Me.GrSCuole.Name = "GrSCuole"
        Me.GrSCuole.Size = New System.Drawing.Size(508, 122)
        Me.GrSCuole.TabIndex = 17
        Me.GrSCuole.TabStop = False
        Me.GrSCuole.Text = "Ricerca Scuole"
        '
        'cmdDettaglio
        '
        Me.cmdDettaglio.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDettaglio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDettaglio.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdDettaglio.BackColor = System.Drawing.Color.Transparent
        Me.cmdDettaglio.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdDettaglio.FocusCuesEnabled = False
        Me.cmdDettaglio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDettaglio.HoverImage = CType(resources.GetObject("cmdDettaglio.HoverImage"), System.Drawing.Image)
        Me.cmdDettaglio.Image = CType(resources.GetObject("cmdDettaglio.Image"), System.Drawing.Image)
        Me.cmdDettaglio.Location = New System.Drawing.Point(463, 20)
        Me.cmdDettaglio.Name = "cmdDettaglio"
        Me.cmdDettaglio.PopupSide = DevComponents.DotNetBar.ePopupSide.Top
        Me.cmdDettaglio.PressedImage = CType(resources.GetObject("cmdDettaglio.PressedImage"), System.Drawing.Image)
        Me.cmdDettaglio.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.cmdDettaglio.Size = New System.Drawing.Size(39, 22)
        Me.cmdDettaglio.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.cmdDettaglio.TabIndex = 180
        Me.cmdDettaglio.Tooltip = "Clicca per ricercare un comune"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(6, 52)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(45, 23)
        Me.LabelX8.TabIndex = 21
        Me.LabelX8.Text = "Classe"
        '
        'ComboClasseSpec
        '
        Me.ComboClasseSpec.DisplayMember = "Text"
        Me.ComboClasseSpec.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboClasseSpec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboClasseSpec.Enabled = False
        Me.ComboClasseSpec.FocusHighlightEnabled = True
        Me.ComboClasseSpec.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboClasseSpec.FormattingEnabled = True
        Me.ComboClasseSpec.ItemHeight = 17
        Me.ComboClasseSpec.Location = New System.Drawing.Point(57, 52)
        Me.ComboClasseSpec.Name = "ComboClasseSpec"
        Me.ComboClasseSpec.Size = New System.Drawing.Size(445, 23)
        Me.ComboClasseSpec.TabIndex = 3
        Me.ComboClasseSpec.WatermarkText = "SELEZIONARE LA CLASSE"
        '
        'ComboScuole
        '
        Me.ComboScuole.DisplayMember = "Text"
        Me.ComboScuole.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboScuole.FocusHighlightEnabled = True
        Me.ComboScuole.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboScuole.FormattingEnabled = True
        Me.ComboScuole.ItemHeight = 17
        Me.ComboScuole.Location = New System.Drawing.Point(57, 21)
        Me.ComboScuole.Name = "ComboScuole"
        Me.ComboScuole.Size = New System.Drawing.Size(403, 23)
        Me.ComboScuole.TabIndex = 0
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(6, 19)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(57, 23)
        Me.LabelX5.TabIndex = 13
        Me.LabelX5.Text = "Scuola"
        '
        'TabItemFiltri
        '
        Me.TabItemFiltri.AttachedControl = Me.TabControlPanel1
        Me.TabItemFiltri.Name = "TabItemFiltri"
        Me.TabItemFiltri.Text = "Filtri Di Ricerca"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.lblRisultato)
        Me.TabControlPanel2.Controls.Add(Me.ItemCarico)
        Me.TabControlPanel2.Controls.Add(Me.IGridRisultato)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(804, 240)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Top) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItemRisultati
        '
        'lblRisultato
        '
        Me.lblRisultato.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblRisultato.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblRisultato.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRisultato.ForeColor = System.Drawing.Color.Red
        Me.lblRisultato.Image = CType(resources.GetObject("lblRisultato.Image"), System.Drawing.Image)
        Me.lblRisultato.Location = New System.Drawing.Point(259, 162)
        Me.lblRisultato.Name = "lblRisultato"
        Me.lblRisultato.Size = New System.Drawing.Size(317, 37)
        Me.lblRisultato.TabIndex = 149
        Me.lblRisultato.Text = "Ricerca In Corso"
        Me.lblRisultato.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblRisultato.Visible = False
        '
        'ItemCarico
        '
        Me.ItemCarico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemCarico.AutoScroll = True
        '
        '
        '
        Me.ItemCarico.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.ItemCarico.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.ItemCarico.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderRightWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderTopWidth = 1
        Me.ItemCarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemCarico.ContainerControlProcessDialogKey = True
        Me.ItemCarico.Controls.Add(Me.lblInfoConsigliati)
        Me.ItemCarico.Controls.Add(Me.txtSpecializzazioni)
        Me.ItemCarico.Controls.Add(Me.lblTotDaAcquitare)
        Me.ItemCarico.Controls.Add(Me.lblTotCostoDaAcquistare)
        Me.ItemCarico.Controls.Add(Me.LabelX1)
        Me.ItemCarico.Controls.Add(Me.lblTotNumero)
        Me.ItemCarico.Controls.Add(Me.lblTotCosto)
        Me.ItemCarico.Controls.Add(Me.lblTotaleLista)
        Me.ItemCarico.Controls.Add(Me.TxtScuola)
        Me.ItemCarico.Controls.Add(Me.lblClasse_2Strip)
        Me.ItemCarico.Controls.Add(Me.lblPrenotazopmo)
        Me.ItemCarico.DragDropSupport = True
        Me.ItemCarico.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemCarico.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelDatiCarico})
        Me.ItemCarico.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemCarico.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemCarico.Location = New System.Drawing.Point(1, 0)
        Me.ItemCarico.Name = "ItemCarico"
        Me.ItemCarico.Size = New System.Drawing.Size(802, 103)
        Me.ItemCarico.TabIndex = 76
        Me.ItemCarico.Text = "ItemPanel1"
        '
        'lblInfoConsigliati
        '
        Me.lblInfoConsigliati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInfoConsigliati.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblInfoConsigliati.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfoConsigliati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoConsigliati.ForeColor = System.Drawing.Color.Maroon
        Me.lblInfoConsigliati.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblInfoConsigliati.Location = New System.Drawing.Point(642, 71)
        Me.lblInfoConsigliati.Name = "lblInfoConsigliati"
        Me.lblInfoConsigliati.Size = New System.Drawing.Size(149, 20)
        Me.lblInfoConsigliati.TabIndex = 52
        Me.lblInfoConsigliati.Text = "Consigliati non Inclusi"
        '
        'txtSpecializzazioni
        '
        Me.txtSpecializzazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpecializzazioni.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.txtSpecializzazioni.Border.Class = "TextBoxBorder"
        Me.txtSpecializzazioni.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSpecializzazioni.Enabled = False
        Me.txtSpecializzazioni.Location = New System.Drawing.Point(424, 25)
        Me.txtSpecializzazioni.Name = "txtSpecializzazioni"
        Me.txtSpecializzazioni.ReadOnly = True
        Me.txtSpecializzazioni.Size = New System.Drawing.Size(373, 23)
        Me.txtSpecializzazioni.TabIndex = 51
        '
        'lblTotDaAcquitare
        '
        Me.lblTotDaAcquitare.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTotDaAcquitare.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotDaAcquitare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotDaAcquitare.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotDaAcquitare.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblTotDaAcquitare.Location = New System.Drawing.Point(379, 77)
        Me.lblTotDaAcquitare.Name = "lblTotDaAcquitare"
        Me.lblTotDaAcquitare.Size = New System.Drawing.Size(81, 15)
        Me.lblTotDaAcquitare.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.lblTotDaAcquitare.TabIndex = 49
        Me.lblTotDaAcquitare.Text = "0"
        '
        'lblTotCostoDaAcquistare
        '
        Me.lblTotCostoDaAcquistare.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTotCostoDaAcquistare.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotCostoDaAcquistare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotCostoDaAcquistare.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblTotCostoDaAcquistare.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblTotCostoDaAcquistare.Location = New System.Drawing.Point(379, 52)
        Me.lblTotCostoDaAcquistare.Name = "lblTotCostoDaAcquistare"
        Me.lblTotCostoDaAcquistare.Size = New System.Drawing.Size(81, 17)
        Me.lblTotCostoDaAcquistare.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.lblTotCostoDaAcquistare.TabIndex = 48
        Me.lblTotCostoDaAcquistare.Text = "0,00"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX1.Location = New System.Drawing.Point(258, 51)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(115, 20)
        Me.LabelX1.TabIndex = 47
        Me.LabelX1.Text = "Da Acquistare "
        '
        'lblTotNumero
        '
        Me.lblTotNumero.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTotNumero.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotNumero.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTotNumero.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblTotNumero.Location = New System.Drawing.Point(111, 78)
        Me.lblTotNumero.Name = "lblTotNumero"
        Me.lblTotNumero.Size = New System.Drawing.Size(81, 16)
        Me.lblTotNumero.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.lblTotNumero.TabIndex = 46
        Me.lblTotNumero.Text = "0"
        '
        'lblTotCosto
        '
        Me.lblTotCosto.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTotCosto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotCosto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotCosto.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblTotCosto.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblTotCosto.Location = New System.Drawing.Point(114, 51)
        Me.lblTotCosto.Name = "lblTotCosto"
        Me.lblTotCosto.Size = New System.Drawing.Size(81, 19)
        Me.lblTotCosto.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.lblTotCosto.TabIndex = 45
        Me.lblTotCosto.Text = "0,00"
        '
        'lblTotaleLista
        '
        Me.lblTotaleLista.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTotaleLista.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotaleLista.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleLista.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblTotaleLista.Image = CType(resources.GetObject("lblTotaleLista.Image"), System.Drawing.Image)
        Me.lblTotaleLista.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblTotaleLista.Location = New System.Drawing.Point(11, 51)
        Me.lblTotaleLista.Name = "lblTotaleLista"
        Me.lblTotaleLista.Size = New System.Drawing.Size(97, 20)
        Me.lblTotaleLista.TabIndex = 44
        Me.lblTotaleLista.Text = "Totale Lista "
        '
        'TxtScuola
        '
        Me.TxtScuola.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtScuola.Border.Class = "TextBoxBorder"
        Me.TxtScuola.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtScuola.Enabled = False
        Me.TxtScuola.Location = New System.Drawing.Point(111, 25)
        Me.TxtScuola.Name = "TxtScuola"
        Me.TxtScuola.ReadOnly = True
        Me.TxtScuola.Size = New System.Drawing.Size(262, 23)
        Me.TxtScuola.TabIndex = 40
        '
        'lblClasse_2Strip
        '
        Me.lblClasse_2Strip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblClasse_2Strip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblClasse_2Strip.Location = New System.Drawing.Point(379, 25)
        Me.lblClasse_2Strip.Name = "lblClasse_2Strip"
        Me.lblClasse_2Strip.Size = New System.Drawing.Size(39, 23)
        Me.lblClasse_2Strip.TabIndex = 38
        Me.lblClasse_2Strip.Text = "Classe"
        '
        'lblPrenotazopmo
        '
        Me.lblPrenotazopmo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPrenotazopmo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPrenotazopmo.Location = New System.Drawing.Point(9, 25)
        Me.lblPrenotazopmo.Name = "lblPrenotazopmo"
        Me.lblPrenotazopmo.Size = New System.Drawing.Size(99, 16)
        Me.lblPrenotazopmo.TabIndex = 35
        Me.lblPrenotazopmo.Text = "Denominazione"
        '
        'LabelDatiCarico
        '
        Me.LabelDatiCarico.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.LabelDatiCarico.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelDatiCarico.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelDatiCarico.Name = "LabelDatiCarico"
        Me.LabelDatiCarico.PaddingBottom = 1
        Me.LabelDatiCarico.PaddingLeft = 1
        Me.LabelDatiCarico.PaddingRight = 1
        Me.LabelDatiCarico.PaddingTop = 1
        Me.LabelDatiCarico.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelDatiCarico.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer13, Me.ItemContainer14})
        Me.LabelDatiCarico.Text = "<b>Dati Seleziona" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</b>"
        '
        'ItemContainer13
        '
        '
        '
        '
        Me.ItemContainer13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer13.MultiLine = True
        Me.ItemContainer13.Name = "ItemContainer13"
        Me.ItemContainer13.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.TextBoxItem1, Me.GalleryContainer7})
        '
        '
        '
        Me.ItemContainer13.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "N° DDT"
        '
        'TextBoxItem1
        '
        Me.TextBoxItem1.Name = "TextBoxItem1"
        Me.TextBoxItem1.Text = "<inserire DDT>"
        Me.TextBoxItem1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBoxItem1.TextBoxWidth = 100
        Me.TextBoxItem1.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'GalleryContainer7
        '
        '
        '
        '
        Me.GalleryContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainer7.EnableGalleryPopup = False
        Me.GalleryContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer7.MinimumSize = New System.Drawing.Size(150, 200)
        Me.GalleryContainer7.MultiLine = False
        Me.GalleryContainer7.Name = "GalleryContainer7"
        Me.GalleryContainer7.PopupUsesStandardScrollbars = False
        Me.GalleryContainer7.Text = "GalleryContainer1"
        '
        '
        '
        Me.GalleryContainer7.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer14
        '
        '
        '
        '
        Me.ItemContainer14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer14.Name = "ItemContainer14"
        '
        '
        '
        Me.ItemContainer14.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.[Single]
        Me.IGridRisultato.Header.Height = 19
        Me.IGridRisultato.Location = New System.Drawing.Point(1, 109)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.SingleRow
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(800, 127)
        Me.IGridRisultato.TabIndex = 74
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        '
        'TabItemRisultati
        '
        Me.TabItemRisultati.AttachedControl = Me.TabControlPanel2
        Me.TabItemRisultati.Name = "TabItemRisultati"
        Me.TabItemRisultati.Text = "Risultato"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TIndietro, Me.TSelezionaTutto, Me.TDeselezioneTutto, Me.TInvertiSelezione, Me.TIncludiConsigliati, Me.TEscludiConsigliati, Me.Tsalva, Me.tEsci})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(804, 45)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Bar1.TabIndex = 150
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        Me.Bar1.Visible = False
        '
        'TIndietro
        '
        Me.TIndietro.BeginGroup = True
        Me.TIndietro.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TIndietro.FontBold = True
        Me.TIndietro.ForeColor = System.Drawing.Color.Navy
        Me.TIndietro.Image = CType(resources.GetObject("TIndietro.Image"), System.Drawing.Image)
        Me.TIndietro.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.TIndietro.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TIndietro.Name = "TIndietro"
        Me.TIndietro.Stretch = True
        Me.TIndietro.Text = "Indietro"
        '
        'TSelezionaTutto
        '
        Me.TSelezionaTutto.BeginGroup = True
        Me.TSelezionaTutto.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TSelezionaTutto.FontBold = True
        Me.TSelezionaTutto.ForeColor = System.Drawing.Color.Navy
        Me.TSelezionaTutto.Image = CType(resources.GetObject("TSelezionaTutto.Image"), System.Drawing.Image)
        Me.TSelezionaTutto.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.TSelezionaTutto.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TSelezionaTutto.Name = "TSelezionaTutto"
        Me.TSelezionaTutto.Stretch = True
        Me.TSelezionaTutto.Text = "Seleziona Tutto"
        '
        'TDeselezioneTutto
        '
        Me.TDeselezioneTutto.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TDeselezioneTutto.FontBold = True
        Me.TDeselezioneTutto.ForeColor = System.Drawing.Color.Maroon
        Me.TDeselezioneTutto.Image = CType(resources.GetObject("TDeselezioneTutto.Image"), System.Drawing.Image)
        Me.TDeselezioneTutto.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.TDeselezioneTutto.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TDeselezioneTutto.Name = "TDeselezioneTutto"
        Me.TDeselezioneTutto.Stretch = True
        Me.TDeselezioneTutto.Text = "Deseleziona Tutto"
        '
        'TInvertiSelezione
        '
        Me.TInvertiSelezione.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TInvertiSelezione.FontBold = True
        Me.TInvertiSelezione.ForeColor = System.Drawing.Color.Navy
        Me.TInvertiSelezione.Image = CType(resources.GetObject("TInvertiSelezione.Image"), System.Drawing.Image)
        Me.TInvertiSelezione.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.TInvertiSelezione.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TInvertiSelezione.Name = "TInvertiSelezione"
        Me.TInvertiSelezione.Stretch = True
        Me.TInvertiSelezione.Text = "Inverti Selezione"
        '
        'TIncludiConsigliati
        '
        Me.TIncludiConsigliati.BeginGroup = True
        Me.TIncludiConsigliati.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TIncludiConsigliati.FontBold = True
        Me.TIncludiConsigliati.ForeColor = System.Drawing.Color.Navy
        Me.TIncludiConsigliati.Image = CType(resources.GetObject("TIncludiConsigliati.Image"), System.Drawing.Image)
        Me.TIncludiConsigliati.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.TIncludiConsigliati.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TIncludiConsigliati.Name = "TIncludiConsigliati"
        Me.TIncludiConsigliati.Stretch = True
        Me.TIncludiConsigliati.Text = "Includi Consigliati"
        '
        'TEscludiConsigliati
        '
        Me.TEscludiConsigliati.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.TEscludiConsigliati.Enabled = False
        Me.TEscludiConsigliati.FontBold = True
        Me.TEscludiConsigliati.ForeColor = System.Drawing.Color.Maroon
        Me.TEscludiConsigliati.Image = CType(resources.GetObject("TEscludiConsigliati.Image"), System.Drawing.Image)
        Me.TEscludiConsigliati.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.TEscludiConsigliati.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.TEscludiConsigliati.Name = "TEscludiConsigliati"
        Me.TEscludiConsigliati.Stretch = True
        Me.TEscludiConsigliati.Text = "Escludi Consigliati"
        '
        'Tsalva
        '
        Me.Tsalva.BeginGroup = True
        Me.Tsalva.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.Tsalva.FontBold = True
        Me.Tsalva.ForeColor = System.Drawing.Color.DarkGreen
        Me.Tsalva.Image = CType(resources.GetObject("Tsalva.Image"), System.Drawing.Image)
        Me.Tsalva.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.Tsalva.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.Tsalva.Name = "Tsalva"
        Me.Tsalva.Stretch = True
        Me.Tsalva.Text = "Conferma e Salva"
        '
        'tEsci
        '
        Me.tEsci.BeginGroup = True
        Me.tEsci.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.tEsci.FontBold = True
        Me.tEsci.ForeColor = System.Drawing.Color.Red
        Me.tEsci.Image = CType(resources.GetObject("tEsci.Image"), System.Drawing.Image)
        Me.tEsci.ImageFixedSize = New System.Drawing.Size(20, 20)
        Me.tEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.tEsci.Name = "tEsci"
        Me.tEsci.Stretch = True
        Me.tEsci.Text = " Esci "
        '
        'CmdEsciTS1
        '
        Me.CmdEsciTS1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsciTS1.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsciTS1.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.CmdEsciTS1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsciTS1.DisabledImage = CType(resources.GetObject("CmdEsciTS1.DisabledImage"), System.Drawing.Image)
        Me.CmdEsciTS1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsciTS1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsciTS1.HoverImage = CType(resources.GetObject("CmdEsciTS1.HoverImage"), System.Drawing.Image)
        Me.CmdEsciTS1.Image = CType(resources.GetObject("CmdEsciTS1.Image"), System.Drawing.Image)
        Me.CmdEsciTS1.Location = New System.Drawing.Point(10, 180)
        Me.CmdEsciTS1.Name = "CmdEsciTS1"
        Me.CmdEsciTS1.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.CmdEsciTS1.Size = New System.Drawing.Size(121, 47)
        Me.CmdEsciTS1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsciTS1.TabIndex = 42
        Me.CmdEsciTS1.Text = "ESCI"
        Me.CmdEsciTS1.TextColor = System.Drawing.Color.Red
        '
        'CmdCerca
        '
        Me.CmdCerca.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdCerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCerca.BackColor = System.Drawing.Color.White
        Me.CmdCerca.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.CmdCerca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdCerca.DisabledImage = CType(resources.GetObject("CmdCerca.DisabledImage"), System.Drawing.Image)
        Me.CmdCerca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerca.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdCerca.HoverImage = CType(resources.GetObject("CmdCerca.HoverImage"), System.Drawing.Image)
        Me.CmdCerca.Image = CType(resources.GetObject("CmdCerca.Image"), System.Drawing.Image)
        Me.CmdCerca.Location = New System.Drawing.Point(405, 178)
        Me.CmdCerca.Name = "CmdCerca"
        Me.CmdCerca.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlN)
        Me.CmdCerca.Size = New System.Drawing.Size(121, 48)
        Me.CmdCerca.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdCerca.TabIndex = 43
        Me.CmdCerca.Text = "CERCA"
        Me.CmdCerca.TextColor = System.Drawing.Color.Navy
        '
        'FrmCercaLibriSoloAdozione
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(804, 316)
        Me.ControlBox = False
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.TabRicerca)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCercaLibriSoloAdozione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cerca Per Adozione"
        CType(Me.TabRicerca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRicerca.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.GrSCuole.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.ItemCarico.ResumeLayout(False)
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabRicerca As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents LblSalvataggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMessaggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents GrSCuole As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboClasseSpec As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboScuole As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItemFiltri As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents TabItemRisultati As DevComponents.DotNetBar.TabItem
    Friend WithEvents ItemCarico As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents lblTotDaAcquitare As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotCostoDaAcquistare As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotNumero As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotCosto As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotaleLista As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtScuola As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblClasse_2Strip As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPrenotazopmo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelDatiCarico As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer13 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TextBoxItem1 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents GalleryContainer7 As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents ItemContainer14 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents txtSpecializzazioni As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdDettaglio As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblInfoConsigliati As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblRisultato As DevComponents.DotNetBar.LabelX
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents TIndietro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TSelezionaTutto As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TDeselezioneTutto As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TInvertiSelezione As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TIncludiConsigliati As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TEscludiConsigliati As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Tsalva As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents tEsci As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CmdEsciTS1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdCerca As DevComponents.DotNetBar.ButtonX
End Class
