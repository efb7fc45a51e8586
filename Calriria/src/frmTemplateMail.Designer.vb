<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTemplateMail
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Me.components = New System.ComponentModel.Container()
        Dim CcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTemplateMail))
        Me.AdvTreeTools = New DevComponents.AdvTree.AdvTree()
        Me.ContextMenuStripFields = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OggettoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorpoDelMessaggioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NodeDestinatario = New DevComponents.AdvTree.Node()
        Me.NodoNomeCLiente = New DevComponents.AdvTree.Node()
        Me.NodoCellCliente = New DevComponents.AdvTree.Node()
        Me.NodoMailCliente = New DevComponents.AdvTree.Node()
        Me.ElementStyle2 = New DevComponents.DotNetBar.ElementStyle()
        Me.NodeSpecial = New DevComponents.AdvTree.Node()
        Me.NodeDataOggi = New DevComponents.AdvTree.Node()
        Me.NodoLISTABOOK = New DevComponents.AdvTree.Node()
        Me.ElementStyle6 = New DevComponents.DotNetBar.ElementStyle()
        Me.NodeConnector1 = New DevComponents.AdvTree.NodeConnector()
        Me.ElementStyle1 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle3 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle4 = New DevComponents.DotNetBar.ElementStyle()
        Me.ElementStyle5 = New DevComponents.DotNetBar.ElementStyle()
        Me.txtMailOggetto = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.ItemPanelContentMail = New DevComponents.DotNetBar.ItemPanel()
        Me.ItemContainerStileFont = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItemBold = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemItalic = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemUnderline = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainerList = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItemPunti = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemNumeri = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainerLink = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItemImage = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemLink = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemGoogle = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainerAlign = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItemLeft = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemCenter = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemRight = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainerTab = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItemRiduciRientro = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItemAumentaRientro = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainerColore = New DevComponents.DotNetBar.ItemContainer()
        Me.ColorPickerDropDownBackground = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.ColorPickerDropDownForecolor = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.CmdSalva = New DevComponents.DotNetBar.ButtonX()
        Me.OpenFileDialogImage = New System.Windows.Forms.OpenFileDialog()
        Me.webBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TxtMailTO = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtMailCC = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextBoxXContentMail = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Node1 = New DevComponents.AdvTree.Node()
        Me.Node2 = New DevComponents.AdvTree.Node()
        Me.Node3 = New DevComponents.AdvTree.Node()
        Me.Node4 = New DevComponents.AdvTree.Node()
        Me.Node5 = New DevComponents.AdvTree.Node()
        Me.Node6 = New DevComponents.AdvTree.Node()
        CcToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.AdvTreeTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStripFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'CcToolStripMenuItem
        '
        CcToolStripMenuItem.Image = CType(resources.GetObject("CcToolStripMenuItem.Image"), System.Drawing.Image)
        CcToolStripMenuItem.Name = "CcToolStripMenuItem"
        CcToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        CcToolStripMenuItem.Text = "Cc"
        AddHandler CcToolStripMenuItem.Click, AddressOf Me.CcToolStripMenuItem_Click
        '
        'AdvTreeTools
        '
        Me.AdvTreeTools.AccessibleRole = System.Windows.Forms.AccessibleRole.Outline
        Me.AdvTreeTools.AllowDrop = True
        Me.AdvTreeTools.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.AdvTreeTools.BackColor = System.Drawing.SystemColors.Window
        '
        '
        '
        Me.AdvTreeTools.BackgroundStyle.Class = "TreeBorderKey"
        Me.AdvTreeTools.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdvTreeTools.ColorSchemeStyle = DevComponents.AdvTree.eColorSchemeStyle.Office2007
        Me.AdvTreeTools.ContextMenuStrip = Me.ContextMenuStripFields
        Me.AdvTreeTools.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.AdvTreeTools.Location = New System.Drawing.Point(4, 8)
        Me.AdvTreeTools.Margin = New System.Windows.Forms.Padding(4)
        Me.AdvTreeTools.Name = "AdvTreeTools"
        Me.AdvTreeTools.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.NodeDestinatario, Me.NodeSpecial, Me.Node1})
        Me.AdvTreeTools.NodesConnector = Me.NodeConnector1
        Me.AdvTreeTools.NodeStyle = Me.ElementStyle1
        Me.AdvTreeTools.PathSeparator = ";"
        Me.AdvTreeTools.Size = New System.Drawing.Size(182, 439)
        Me.AdvTreeTools.Styles.Add(Me.ElementStyle1)
        Me.AdvTreeTools.Styles.Add(Me.ElementStyle2)
        Me.AdvTreeTools.Styles.Add(Me.ElementStyle3)
        Me.AdvTreeTools.Styles.Add(Me.ElementStyle4)
        Me.AdvTreeTools.Styles.Add(Me.ElementStyle5)
        Me.AdvTreeTools.Styles.Add(Me.ElementStyle6)
        Me.AdvTreeTools.TabIndex = 2
        Me.AdvTreeTools.Text = "AdvTree1"
        '
        'ContextMenuStripFields
        '
        Me.ContextMenuStripFields.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EMailToolStripMenuItem})
        Me.ContextMenuStripFields.Name = "ContextMenuStripAttach"
        Me.ContextMenuStripFields.Size = New System.Drawing.Size(104, 26)
        '
        'EMailToolStripMenuItem
        '
        Me.EMailToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToToolStripMenuItem, CcToolStripMenuItem, Me.OggettoToolStripMenuItem, Me.CorpoDelMessaggioToolStripMenuItem})
        Me.EMailToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EMailToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.EMailToolStripMenuItem.Name = "EMailToolStripMenuItem"
        Me.EMailToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.EMailToolStripMenuItem.Text = "EMail"
        '
        'ToToolStripMenuItem
        '
        Me.ToToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.ToToolStripMenuItem.Image = CType(resources.GetObject("ToToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ToToolStripMenuItem.Name = "ToToolStripMenuItem"
        Me.ToToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ToToolStripMenuItem.Text = "To"
        '
        'OggettoToolStripMenuItem
        '
        Me.OggettoToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.OggettoToolStripMenuItem.Image = CType(resources.GetObject("OggettoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OggettoToolStripMenuItem.Name = "OggettoToolStripMenuItem"
        Me.OggettoToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.OggettoToolStripMenuItem.Text = "Oggetto"
        '
        'CorpoDelMessaggioToolStripMenuItem
        '
        Me.CorpoDelMessaggioToolStripMenuItem.ForeColor = System.Drawing.Color.Navy
        Me.CorpoDelMessaggioToolStripMenuItem.Image = CType(resources.GetObject("CorpoDelMessaggioToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CorpoDelMessaggioToolStripMenuItem.Name = "CorpoDelMessaggioToolStripMenuItem"
        Me.CorpoDelMessaggioToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CorpoDelMessaggioToolStripMenuItem.Text = "Corpo del messaggio"
        '
        'NodeDestinatario
        '
        Me.NodeDestinatario.Expanded = True
        Me.NodeDestinatario.Name = "NodeDestinatario"
        Me.NodeDestinatario.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.NodoNomeCLiente, Me.NodoCellCliente, Me.NodoMailCliente})
        Me.NodeDestinatario.Style = Me.ElementStyle2
        Me.NodeDestinatario.Text = "Dettaglio Cliente"
        '
        'NodoNomeCLiente
        '
        Me.NodoNomeCLiente.Expanded = True
        Me.NodoNomeCLiente.Name = "NodoNomeCLiente"
        Me.NodoNomeCLiente.TagString = "[CLIENTE.NOME]"
        Me.NodoNomeCLiente.Text = "DENOMINAZIONE"
        '
        'NodoCellCliente
        '
        Me.NodoCellCliente.Expanded = True
        Me.NodoCellCliente.Name = "NodoCellCliente"
        Me.NodoCellCliente.TagString = "[CLIENTE.TEL]"
        Me.NodoCellCliente.Text = "CELLULARE"
        '
        'NodoMailCliente
        '
        Me.NodoMailCliente.Expanded = True
        Me.NodoMailCliente.Name = "NodoMailCliente"
        Me.NodoMailCliente.TagString = "[CLIENTE.EMAIL]"
        Me.NodoMailCliente.Text = "INDIRIZZO EMAIL"
        '
        'ElementStyle2
        '
        Me.ElementStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle2.BackColorGradientAngle = 90
        Me.ElementStyle2.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderBottomWidth = 1
        Me.ElementStyle2.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle2.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderLeftWidth = 1
        Me.ElementStyle2.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderRightWidth = 1
        Me.ElementStyle2.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle2.BorderTopWidth = 1
        Me.ElementStyle2.CornerDiameter = 4
        Me.ElementStyle2.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle2.Description = "Blue"
        Me.ElementStyle2.Name = "ElementStyle2"
        Me.ElementStyle2.PaddingBottom = 1
        Me.ElementStyle2.PaddingLeft = 1
        Me.ElementStyle2.PaddingRight = 1
        Me.ElementStyle2.PaddingTop = 1
        Me.ElementStyle2.TextColor = System.Drawing.Color.Black
        '
        'NodeSpecial
        '
        Me.NodeSpecial.Expanded = True
        Me.NodeSpecial.Name = "NodeSpecial"
        Me.NodeSpecial.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.NodeDataOggi, Me.NodoLISTABOOK})
        Me.NodeSpecial.Style = Me.ElementStyle6
        Me.NodeSpecial.Text = "Campi Speciali"
        '
        'NodeDataOggi
        '
        Me.NodeDataOggi.Expanded = True
        Me.NodeDataOggi.Name = "NodeDataOggi"
        Me.NodeDataOggi.TagString = "[DATAOGGI]"
        Me.NodeDataOggi.Text = "DATA OGGI"
        '
        'NodoLISTABOOK
        '
        Me.NodoLISTABOOK.Expanded = True
        Me.NodoLISTABOOK.Name = "NodoLISTABOOK"
        Me.NodoLISTABOOK.Text = "LISTA LIBRI"
        Me.NodoLISTABOOK.Visible = False
        '
        'ElementStyle6
        '
        Me.ElementStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.ElementStyle6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(201, Byte), Integer), CType(CType(151, Byte), Integer))
        Me.ElementStyle6.BackColorGradientAngle = 90
        Me.ElementStyle6.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle6.BorderBottomWidth = 1
        Me.ElementStyle6.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle6.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle6.BorderLeftWidth = 1
        Me.ElementStyle6.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle6.BorderRightWidth = 1
        Me.ElementStyle6.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle6.BorderTopWidth = 1
        Me.ElementStyle6.CornerDiameter = 4
        Me.ElementStyle6.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle6.Description = "Green"
        Me.ElementStyle6.Name = "ElementStyle6"
        Me.ElementStyle6.PaddingBottom = 1
        Me.ElementStyle6.PaddingLeft = 1
        Me.ElementStyle6.PaddingRight = 1
        Me.ElementStyle6.PaddingTop = 1
        Me.ElementStyle6.TextColor = System.Drawing.Color.Black
        '
        'NodeConnector1
        '
        Me.NodeConnector1.LineColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle1
        '
        Me.ElementStyle1.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle1.Name = "ElementStyle1"
        Me.ElementStyle1.TextColor = System.Drawing.SystemColors.ControlText
        '
        'ElementStyle3
        '
        Me.ElementStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle3.BackColorGradientAngle = 90
        Me.ElementStyle3.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderBottomWidth = 1
        Me.ElementStyle3.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle3.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderLeftWidth = 1
        Me.ElementStyle3.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderRightWidth = 1
        Me.ElementStyle3.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle3.BorderTopWidth = 1
        Me.ElementStyle3.CornerDiameter = 4
        Me.ElementStyle3.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle3.Description = "Blue"
        Me.ElementStyle3.Name = "ElementStyle3"
        Me.ElementStyle3.PaddingBottom = 1
        Me.ElementStyle3.PaddingLeft = 1
        Me.ElementStyle3.PaddingRight = 1
        Me.ElementStyle3.PaddingTop = 1
        Me.ElementStyle3.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle4
        '
        Me.ElementStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(221, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ElementStyle4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(228, Byte), Integer))
        Me.ElementStyle4.BackColorGradientAngle = 90
        Me.ElementStyle4.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderBottomWidth = 1
        Me.ElementStyle4.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle4.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderLeftWidth = 1
        Me.ElementStyle4.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderRightWidth = 1
        Me.ElementStyle4.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle4.BorderTopWidth = 1
        Me.ElementStyle4.CornerDiameter = 4
        Me.ElementStyle4.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle4.Description = "Blue"
        Me.ElementStyle4.Name = "ElementStyle4"
        Me.ElementStyle4.PaddingBottom = 1
        Me.ElementStyle4.PaddingLeft = 1
        Me.ElementStyle4.PaddingRight = 1
        Me.ElementStyle4.PaddingTop = 1
        Me.ElementStyle4.TextColor = System.Drawing.Color.Black
        '
        'ElementStyle5
        '
        Me.ElementStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(213, Byte), Integer))
        Me.ElementStyle5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.ElementStyle5.BackColorGradientAngle = 90
        Me.ElementStyle5.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderBottomWidth = 1
        Me.ElementStyle5.BorderColor = System.Drawing.Color.DarkGray
        Me.ElementStyle5.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderLeftWidth = 1
        Me.ElementStyle5.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderRightWidth = 1
        Me.ElementStyle5.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ElementStyle5.BorderTopWidth = 1
        Me.ElementStyle5.CornerDiameter = 4
        Me.ElementStyle5.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ElementStyle5.Description = "Yellow"
        Me.ElementStyle5.Name = "ElementStyle5"
        Me.ElementStyle5.PaddingBottom = 1
        Me.ElementStyle5.PaddingLeft = 1
        Me.ElementStyle5.PaddingRight = 1
        Me.ElementStyle5.PaddingTop = 1
        Me.ElementStyle5.TextColor = System.Drawing.Color.Black
        '
        'txtMailOggetto
        '
        Me.txtMailOggetto.AllowDrop = True
        Me.txtMailOggetto.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtMailOggetto.Border.Class = "TextBoxBorder"
        Me.txtMailOggetto.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMailOggetto.ButtonCustom.Image = CType(resources.GetObject("TextBoxXSubjectMail.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtMailOggetto.ButtonCustom.Visible = True
        Me.txtMailOggetto.DisabledBackColor = System.Drawing.Color.White
        Me.txtMailOggetto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMailOggetto.ForeColor = System.Drawing.Color.Black
        Me.txtMailOggetto.Location = New System.Drawing.Point(263, 61)
        Me.txtMailOggetto.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMailOggetto.Name = "txtMailOggetto"
        Me.txtMailOggetto.Size = New System.Drawing.Size(473, 22)
        Me.txtMailOggetto.TabIndex = 32
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Location = New System.Drawing.Point(192, 61)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(64, 21)
        Me.LabelX2.TabIndex = 211
        Me.LabelX2.Text = "OGGETTO"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(192, 88)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(543, 4)
        Me.Line1.TabIndex = 212
        Me.Line1.Text = "Line1"
        '
        'ItemPanelContentMail
        '
        '
        '
        '
        Me.ItemPanelContentMail.BackgroundStyle.BackColor = System.Drawing.Color.Transparent
        Me.ItemPanelContentMail.BackgroundStyle.BorderColor = System.Drawing.Color.Transparent
        Me.ItemPanelContentMail.BackgroundStyle.BorderColorLight = System.Drawing.Color.Transparent
        Me.ItemPanelContentMail.BackgroundStyle.Class = "ItemPanel"
        Me.ItemPanelContentMail.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemPanelContentMail.ContainerControlProcessDialogKey = True
        Me.ItemPanelContentMail.DragDropSupport = True
        Me.ItemPanelContentMail.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainerStileFont, Me.ItemContainerList, Me.ItemContainerLink, Me.ItemContainerAlign, Me.ItemContainerTab, Me.ItemContainerColore})
        Me.ItemPanelContentMail.ItemSpacing = 4
        Me.ItemPanelContentMail.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemPanelContentMail.Location = New System.Drawing.Point(193, 95)
        Me.ItemPanelContentMail.Margin = New System.Windows.Forms.Padding(0)
        Me.ItemPanelContentMail.Name = "ItemPanelContentMail"
        Me.ItemPanelContentMail.Size = New System.Drawing.Size(544, 29)
        Me.ItemPanelContentMail.TabIndex = 213
        Me.ItemPanelContentMail.Text = "ItemPanel1"
        '
        'ItemContainerStileFont
        '
        '
        '
        '
        Me.ItemContainerStileFont.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerStileFont.BeginGroup = True
        Me.ItemContainerStileFont.Name = "ItemContainerStileFont"
        Me.ItemContainerStileFont.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItemBold, Me.ButtonItemItalic, Me.ButtonItemUnderline})
        '
        '
        '
        Me.ItemContainerStileFont.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItemBold
        '
        Me.ButtonItemBold.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemBold.Image = CType(resources.GetObject("ButtonItemBold.Image"), System.Drawing.Image)
        Me.ButtonItemBold.Name = "ButtonItemBold"
        Me.ButtonItemBold.Tooltip = "Grassetto"
        '
        'ButtonItemItalic
        '
        Me.ButtonItemItalic.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemItalic.Image = CType(resources.GetObject("ButtonItemItalic.Image"), System.Drawing.Image)
        Me.ButtonItemItalic.Name = "ButtonItemItalic"
        Me.ButtonItemItalic.Tooltip = "Corsivo"
        '
        'ButtonItemUnderline
        '
        Me.ButtonItemUnderline.FontUnderline = True
        Me.ButtonItemUnderline.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemUnderline.Image = CType(resources.GetObject("ButtonItemUnderline.Image"), System.Drawing.Image)
        Me.ButtonItemUnderline.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItemUnderline.Name = "ButtonItemUnderline"
        Me.ButtonItemUnderline.Tooltip = "Sottolineato"
        '
        'ItemContainerList
        '
        '
        '
        '
        Me.ItemContainerList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerList.BeginGroup = True
        Me.ItemContainerList.Name = "ItemContainerList"
        Me.ItemContainerList.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItemPunti, Me.ButtonItemNumeri})
        '
        '
        '
        Me.ItemContainerList.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItemPunti
        '
        Me.ButtonItemPunti.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemPunti.Image = CType(resources.GetObject("ButtonItemPunti.Image"), System.Drawing.Image)
        Me.ButtonItemPunti.Name = "ButtonItemPunti"
        Me.ButtonItemPunti.Tooltip = "Elenchi puntati"
        '
        'ButtonItemNumeri
        '
        Me.ButtonItemNumeri.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemNumeri.Image = CType(resources.GetObject("ButtonItemNumeri.Image"), System.Drawing.Image)
        Me.ButtonItemNumeri.Name = "ButtonItemNumeri"
        Me.ButtonItemNumeri.Tooltip = "Elenchi numerati"
        '
        'ItemContainerLink
        '
        '
        '
        '
        Me.ItemContainerLink.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerLink.BeginGroup = True
        Me.ItemContainerLink.Name = "ItemContainerLink"
        Me.ItemContainerLink.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItemImage, Me.ButtonItemLink, Me.ButtonItemGoogle})
        '
        '
        '
        Me.ItemContainerLink.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItemImage
        '
        Me.ButtonItemImage.Image = CType(resources.GetObject("ButtonItemImage.Image"), System.Drawing.Image)
        Me.ButtonItemImage.Name = "ButtonItemImage"
        Me.ButtonItemImage.Text = "ButtonItem1"
        Me.ButtonItemImage.Tooltip = "Inserisci immagine da file"
        '
        'ButtonItemLink
        '
        Me.ButtonItemLink.Image = CType(resources.GetObject("ButtonItemLink.Image"), System.Drawing.Image)
        Me.ButtonItemLink.Name = "ButtonItemLink"
        Me.ButtonItemLink.Text = "ButtonItem1"
        Me.ButtonItemLink.Tooltip = "Inserisci collegamento ipertestuale"
        '
        'ButtonItemGoogle
        '
        Me.ButtonItemGoogle.Image = CType(resources.GetObject("ButtonItemGoogle.Image"), System.Drawing.Image)
        Me.ButtonItemGoogle.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.ButtonItemGoogle.Name = "ButtonItemGoogle"
        Me.ButtonItemGoogle.Text = "ButtonItem1"
        Me.ButtonItemGoogle.Tooltip = "Inserisci collegamento ipertestuale per riferimento Google Maps"
        '
        'ItemContainerAlign
        '
        '
        '
        '
        Me.ItemContainerAlign.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerAlign.BeginGroup = True
        Me.ItemContainerAlign.Name = "ItemContainerAlign"
        Me.ItemContainerAlign.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItemLeft, Me.ButtonItemCenter, Me.ButtonItemRight})
        '
        '
        '
        Me.ItemContainerAlign.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItemLeft
        '
        Me.ButtonItemLeft.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemLeft.Image = CType(resources.GetObject("ButtonItemLeft.Image"), System.Drawing.Image)
        Me.ButtonItemLeft.Name = "ButtonItemLeft"
        Me.ButtonItemLeft.Tooltip = "Allinea testo a sinistra"
        '
        'ButtonItemCenter
        '
        Me.ButtonItemCenter.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemCenter.Image = CType(resources.GetObject("ButtonItemCenter.Image"), System.Drawing.Image)
        Me.ButtonItemCenter.Name = "ButtonItemCenter"
        Me.ButtonItemCenter.Tooltip = "Centra"
        '
        'ButtonItemRight
        '
        Me.ButtonItemRight.FontUnderline = True
        Me.ButtonItemRight.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemRight.Image = CType(resources.GetObject("ButtonItemRight.Image"), System.Drawing.Image)
        Me.ButtonItemRight.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItemRight.Name = "ButtonItemRight"
        Me.ButtonItemRight.Tooltip = "Allinea testo a destra"
        '
        'ItemContainerTab
        '
        '
        '
        '
        Me.ItemContainerTab.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerTab.BeginGroup = True
        Me.ItemContainerTab.Name = "ItemContainerTab"
        Me.ItemContainerTab.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItemRiduciRientro, Me.ButtonItemAumentaRientro})
        '
        '
        '
        Me.ItemContainerTab.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItemRiduciRientro
        '
        Me.ButtonItemRiduciRientro.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemRiduciRientro.Image = CType(resources.GetObject("ButtonItemRiduciRientro.Image"), System.Drawing.Image)
        Me.ButtonItemRiduciRientro.Name = "ButtonItemRiduciRientro"
        Me.ButtonItemRiduciRientro.Tooltip = "Riduci rientro"
        '
        'ButtonItemAumentaRientro
        '
        Me.ButtonItemAumentaRientro.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemAumentaRientro.Image = CType(resources.GetObject("ButtonItemAumentaRientro.Image"), System.Drawing.Image)
        Me.ButtonItemAumentaRientro.Name = "ButtonItemAumentaRientro"
        Me.ButtonItemAumentaRientro.Tooltip = "Aumenta rientro"
        '
        'ItemContainerColore
        '
        '
        '
        '
        Me.ItemContainerColore.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainerColore.BeginGroup = True
        Me.ItemContainerColore.Name = "ItemContainerColore"
        Me.ItemContainerColore.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ColorPickerDropDownBackground, Me.ColorPickerDropDownForecolor})
        '
        '
        '
        Me.ItemContainerColore.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ColorPickerDropDownBackground
        '
        Me.ColorPickerDropDownBackground.Image = CType(resources.GetObject("ColorPickerDropDownBackground.Image"), System.Drawing.Image)
        Me.ColorPickerDropDownBackground.Name = "ColorPickerDropDownBackground"
        Me.ColorPickerDropDownBackground.Text = "ColorPickerDropDown1"
        Me.ColorPickerDropDownBackground.Tooltip = "Colore evidenziatore testo"
        '
        'ColorPickerDropDownForecolor
        '
        Me.ColorPickerDropDownForecolor.Image = CType(resources.GetObject("ColorPickerDropDownForecolor.Image"), System.Drawing.Image)
        Me.ColorPickerDropDownForecolor.Name = "ColorPickerDropDownForecolor"
        Me.ColorPickerDropDownForecolor.Tooltip = "Colore carattere"
        '
        'Line2
        '
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(193, 127)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(543, 4)
        Me.Line2.TabIndex = 214
        Me.Line2.Text = "Line2"
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsci.DisabledImage = CType(resources.GetObject("CmdEsci.DisabledImage"), System.Drawing.Image)
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdEsci.Location = New System.Drawing.Point(193, 385)
        Me.CmdEsci.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.CmdEsci.Size = New System.Drawing.Size(132, 62)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsci.TabIndex = 217
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'CmdSalva
        '
        Me.CmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSalva.BackColor = System.Drawing.Color.Transparent
        Me.CmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdSalva.DisabledImage = CType(resources.GetObject("CmdSalva.DisabledImage"), System.Drawing.Image)
        Me.CmdSalva.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdSalva.HoverImage = CType(resources.GetObject("CmdSalva.HoverImage"), System.Drawing.Image)
        Me.CmdSalva.Image = CType(resources.GetObject("CmdSalva.Image"), System.Drawing.Image)
        Me.CmdSalva.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdSalva.Location = New System.Drawing.Point(592, 385)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlS)
        Me.CmdSalva.Size = New System.Drawing.Size(144, 62)
        Me.CmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdSalva.TabIndex = 216
        Me.CmdSalva.Text = "OK"
        Me.CmdSalva.TextColor = System.Drawing.Color.Green
        '
        'OpenFileDialogImage
        '
        Me.OpenFileDialogImage.FileName = "OpenFileDialog1"
        '
        'webBrowser1
        '
        Me.webBrowser1.Location = New System.Drawing.Point(193, 136)
        Me.webBrowser1.Margin = New System.Windows.Forms.Padding(2)
        Me.webBrowser1.MinimumSize = New System.Drawing.Size(15, 16)
        Me.webBrowser1.Name = "webBrowser1"
        Me.webBrowser1.Size = New System.Drawing.Size(545, 243)
        Me.webBrowser1.TabIndex = 218
        Me.webBrowser1.Url = New System.Uri("about:blank", System.UriKind.Absolute)
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(192, 8)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(64, 18)
        Me.LabelX1.TabIndex = 219
        Me.LabelX1.Text = "A: "
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TxtMailTO
        '
        Me.TxtMailTO.AllowDrop = True
        Me.TxtMailTO.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtMailTO.Border.Class = "TextBoxBorder"
        Me.TxtMailTO.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtMailTO.ButtonCustom.Image = CType(resources.GetObject("TextBoxXSendToMail.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtMailTO.ButtonCustom.Visible = True
        Me.TxtMailTO.DisabledBackColor = System.Drawing.Color.White
        Me.TxtMailTO.ForeColor = System.Drawing.Color.Black
        Me.TxtMailTO.Location = New System.Drawing.Point(263, 8)
        Me.TxtMailTO.Name = "TxtMailTO"
        Me.TxtMailTO.Size = New System.Drawing.Size(472, 22)
        Me.TxtMailTO.TabIndex = 220
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Location = New System.Drawing.Point(193, 39)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(63, 16)
        Me.LabelX3.TabIndex = 221
        Me.LabelX3.Text = "Cc: "
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'txtMailCC
        '
        Me.txtMailCC.AllowDrop = True
        Me.txtMailCC.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtMailCC.Border.Class = "TextBoxBorder"
        Me.txtMailCC.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtMailCC.ButtonCustom.Image = CType(resources.GetObject("TextBoxXSendCcMail.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtMailCC.ButtonCustom.Visible = True
        Me.txtMailCC.DisabledBackColor = System.Drawing.Color.White
        Me.txtMailCC.ForeColor = System.Drawing.Color.Black
        Me.txtMailCC.Location = New System.Drawing.Point(263, 35)
        Me.txtMailCC.Name = "txtMailCC"
        Me.txtMailCC.Size = New System.Drawing.Size(472, 22)
        Me.txtMailCC.TabIndex = 222
        '
        'TextBoxXContentMail
        '
        Me.TextBoxXContentMail.AllowDrop = True
        Me.TextBoxXContentMail.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxXContentMail.Border.Class = "TextBoxBorder"
        Me.TextBoxXContentMail.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxXContentMail.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxXContentMail.ForeColor = System.Drawing.Color.Black
        Me.TextBoxXContentMail.Location = New System.Drawing.Point(220, 388)
        Me.TextBoxXContentMail.Multiline = True
        Me.TextBoxXContentMail.Name = "TextBoxXContentMail"
        Me.TextBoxXContentMail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxXContentMail.Size = New System.Drawing.Size(485, 45)
        Me.TextBoxXContentMail.TabIndex = 223
        Me.TextBoxXContentMail.Visible = False
        '
        'Node1
        '
        Me.Node1.Expanded = True
        Me.Node1.Name = "Node1"
        Me.Node1.Nodes.AddRange(New DevComponents.AdvTree.Node() {Me.Node2, Me.Node4, Me.Node3, Me.Node5, Me.Node6})
        Me.Node1.Style = Me.ElementStyle3
        Me.Node1.Text = "Dettaglio Libro"
        '
        'Node2
        '
        Me.Node2.Expanded = True
        Me.Node2.Name = "Node2"
        Me.Node2.TagString = "[LIBRO.ISBN]"
        Me.Node2.Text = "ISBN LIBRO"
        '
        'Node3
        '
        Me.Node3.Expanded = True
        Me.Node3.Name = "Node3"
        Me.Node3.TagString = "[LIBRO.TITOLO]"
        Me.Node3.Text = "TITOLO"
        '
        'Node4
        '
        Me.Node4.Expanded = True
        Me.Node4.Name = "Node4"
        Me.Node4.TagString = "[LIBRO.AUTORE]"
        Me.Node4.Text = "AUTORE"
        '
        'Node5
        '
        Me.Node5.Expanded = True
        Me.Node5.Name = "Node5"
        Me.Node5.TagString = "[LIBRO.EDITORE]"
        Me.Node5.Text = "EDITORE"
        '
        'Node6
        '
        Me.Node6.Expanded = True
        Me.Node6.Name = "Node6"
        Me.Node6.TagString = "[LIBRO.PREZZO]"
        Me.Node6.Text = "PREZZO"
        '
        'FrmTemplateMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 451)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBoxXContentMail)
        Me.Controls.Add(Me.txtMailCC)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.TxtMailTO)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.webBrowser1)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.ItemPanelContentMail)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.AdvTreeTools)
        Me.Controls.Add(Me.txtMailOggetto)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTemplateMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Template Email"
        CType(Me.AdvTreeTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStripFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AdvTreeTools As DevComponents.AdvTree.AdvTree
    Friend WithEvents NodeDestinatario As DevComponents.AdvTree.Node
    Friend WithEvents NodoNomeCLiente As DevComponents.AdvTree.Node
    Friend WithEvents NodoCellCliente As DevComponents.AdvTree.Node
    Friend WithEvents NodoMailCliente As DevComponents.AdvTree.Node
    Friend WithEvents ElementStyle2 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle5 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents NodeSpecial As DevComponents.AdvTree.Node
    Friend WithEvents NodeDataOggi As DevComponents.AdvTree.Node
    Friend WithEvents NodoLISTABOOK As DevComponents.AdvTree.Node
    Friend WithEvents ElementStyle6 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents NodeConnector1 As DevComponents.AdvTree.NodeConnector
    Friend WithEvents ElementStyle1 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle3 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents ElementStyle4 As DevComponents.DotNetBar.ElementStyle
    Friend WithEvents txtMailOggetto As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents ItemPanelContentMail As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents ItemContainerStileFont As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItemBold As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItemItalic As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItemUnderline As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainerList As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItemPunti As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItemNumeri As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainerLink As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItemImage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItemLink As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItemGoogle As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainerAlign As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItemLeft As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItemCenter As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItemRight As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainerTab As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ButtonItemRiduciRientro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItemAumentaRientro As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ItemContainerColore As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents ColorPickerDropDownBackground As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents ColorPickerDropDownForecolor As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdSalva As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OpenFileDialogImage As System.Windows.Forms.OpenFileDialog
    Private WithEvents webBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents ContextMenuStripFields As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EMailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OggettoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CorpoDelMessaggioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtMailTO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtMailCC As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextBoxXContentMail As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Node1 As DevComponents.AdvTree.Node
    Friend WithEvents Node2 As DevComponents.AdvTree.Node
    Friend WithEvents Node3 As DevComponents.AdvTree.Node
    Friend WithEvents Node4 As DevComponents.AdvTree.Node
    Friend WithEvents Node5 As DevComponents.AdvTree.Node
    Friend WithEvents Node6 As DevComponents.AdvTree.Node

End Class
