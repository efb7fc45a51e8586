Partial Class FrmManutenzioneOrdini
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTA: la procedura che segue è richiesta per Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
     <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmManutenzioneOrdini))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ExpDettaglio = New DevComponents.DotNetBar.ExpandablePanel()
        Me.lblWait = New DevComponents.DotNetBar.LabelX()
        Me.IGridDettaglio = New TenTec.Windows.iGridLib.iGrid("aQBpADUAZABjAGkATQBvAFAALgBUAHAAeQBuAGUAYwBmAGoAUwBLAHQAbwBjAEcAUgBkACAAZAA0AFUATQB5AGkAcgBlAGYATgBpAGsASgBQADEALgAuADEAdABBADYAbABlADEAYwBpADAAcwBhADAAaQAgAHYAaABiADAAQQBoAHIAMABuAGkALgBTAHAAOQByADUAMAByADIAIAByAA==")
        Me.TxDestroMouse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_CopiaCodiceBarra = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.T_ModificaDaa = New System.Windows.Forms.ToolStripSplitButton()
        Me.T_modificaDataEdSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_modificaDataDistrSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.TModifcaDataTutteLerighe = New System.Windows.Forms.ToolStripMenuItem()
        Me.TAnnulla = New System.Windows.Forms.ToolStripSplitButton()
        Me.T_Annulla_SoloEditoreSelezionato = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Anulla_SoloDistributoreSelezionato = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Annulla_TutteLeRighe_ConDefinitive = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Annulla_TutteLeRighe = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_AnnullaSoloIsbnSelezionato = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TStampa = New System.Windows.Forms.ToolStripSplitButton()
        Me.TStampa_RigoSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStampa_TutteLeRighe = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStampa_SoloDistrib = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStampa_Riepilogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.TDettaglio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEsci = New System.Windows.Forms.ToolStripButton()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.ComboDateOrdini = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.lblTot = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox_Header = New System.Windows.Forms.GroupBox()
        Me.pChange = New System.Windows.Forms.PictureBox()
        Me.CkOrdiniEvasi = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.DGVOrdini = New System.Windows.Forms.DataGridView()
        Me.DGvOrdiniConEditore = New System.Windows.Forms.DataGridView()
        Me.CkIncludi = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.panelEx_Griglia = New DevComponents.DotNetBar.PanelEx()
        Me.panelEx_Destra = New DevComponents.DotNetBar.PanelEx()
        Me.expandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.panelEx_Sinistra = New DevComponents.DotNetBar.PanelEx()
        Me.FolderBrowserEsporta = New System.Windows.Forms.FolderBrowserDialog()
        Me.ExpDettaglio.SuspendLayout()
        CType(Me.IGridDettaglio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TxDestroMouse.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.GroupBox_Header.SuspendLayout()
        CType(Me.pChange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGvOrdiniConEditore, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelEx_Griglia.SuspendLayout()
        Me.panelEx_Destra.SuspendLayout()
        Me.panelEx_Sinistra.SuspendLayout()
        Me.SuspendLayout()
        '
        'ExpDettaglio
        '
        Me.ExpDettaglio.AnimationTime = 130
        Me.ExpDettaglio.AutoScroll = True
        Me.ExpDettaglio.ButtonImageCollapse = CType(resources.GetObject("ExpDettaglio.ButtonImageCollapse"), System.Drawing.Image)
        Me.ExpDettaglio.ButtonImageExpand = CType(resources.GetObject("ExpDettaglio.ButtonImageExpand"), System.Drawing.Image)
        Me.ExpDettaglio.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpDettaglio.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ExpDettaglio.Controls.Add(Me.lblWait)
        Me.ExpDettaglio.Controls.Add(Me.IGridDettaglio)
        Me.ExpDettaglio.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpDettaglio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ExpDettaglio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpDettaglio.Location = New System.Drawing.Point(0, 360)
        Me.ExpDettaglio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ExpDettaglio.Name = "ExpDettaglio"
        Me.ExpDettaglio.Size = New System.Drawing.Size(1245, 326)
        Me.ExpDettaglio.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpDettaglio.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpDettaglio.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpDettaglio.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpDettaglio.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ExpDettaglio.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpDettaglio.Style.GradientAngle = 90
        Me.SuperTooltip.SetSuperTooltip(Me.ExpDettaglio, New DevComponents.DotNetBar.SuperTooltipInfo("Dettaglio", "", "Clicca per visualizzare il dettaglio della riga selezionata ", CType(resources.GetObject("ExpDettaglio.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Magenta))
        Me.ExpDettaglio.TabIndex = 41
        Me.ExpDettaglio.Text = "Dettaglio"
        Me.ExpDettaglio.TitleHeight = 32
        Me.ExpDettaglio.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpDettaglio.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpDettaglio.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpDettaglio.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpDettaglio.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpDettaglio.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpDettaglio.TitleStyle.GradientAngle = 90
        Me.ExpDettaglio.TitleText = "Dettaglio"
        '
        'lblWait
        '
        Me.lblWait.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWait.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWait.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.lblWait.BackgroundStyle.BackgroundImage = CType(resources.GetObject("lblWait.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.lblWait.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopCenter
        Me.lblWait.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderBottomWidth = 1
        Me.lblWait.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.lblWait.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderLeftWidth = 1
        Me.lblWait.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderRightWidth = 1
        Me.lblWait.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderTopWidth = 1
        Me.lblWait.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWait.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.ForeColor = System.Drawing.Color.Maroon
        Me.lblWait.Image = CType(resources.GetObject("lblWait.Image"), System.Drawing.Image)
        Me.lblWait.Location = New System.Drawing.Point(280, 94)
        Me.lblWait.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(748, 128)
        Me.lblWait.TabIndex = 215
        Me.lblWait.Text = "... OPERAZIONE IN CORSO ATTENDERE .. "
        Me.lblWait.Visible = False
        '
        'IGridDettaglio
        '
        Me.IGridDettaglio.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridDettaglio.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Etched
        Me.IGridDettaglio.ContextMenuStrip = Me.TxDestroMouse
        Me.IGridDettaglio.DefaultAutoGroupRow.Expanded = False
        Me.IGridDettaglio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IGridDettaglio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.IGridDettaglio.Header.Height = 26
        Me.IGridDettaglio.LayoutObject.Flags = CType(((((((((TenTec.Windows.iGridLib.iGLayoutFlags.ShowText Or TenTec.Windows.iGridLib.iGLayoutFlags.ShowProgress) _
            Or TenTec.Windows.iGridLib.iGLayoutFlags.ShowSorting) _
            Or TenTec.Windows.iGridLib.iGLayoutFlags.ShowFocusRectangle) _
            Or TenTec.Windows.iGridLib.iGLayoutFlags.ShowImages) _
            Or TenTec.Windows.iGridLib.iGLayoutFlags.ShowSelection) _
            Or TenTec.Windows.iGridLib.iGLayoutFlags.ShowDownList) _
            Or TenTec.Windows.iGridLib.iGLayoutFlags.UseContrastColors) _
            Or TenTec.Windows.iGridLib.iGLayoutFlags.UseGridScheme), TenTec.Windows.iGridLib.iGLayoutFlags)
        Me.IGridDettaglio.Location = New System.Drawing.Point(0, 32)
        Me.IGridDettaglio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.IGridDettaglio.Name = "IGridDettaglio"
        Me.IGridDettaglio.RowHeader.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridDettaglio.RowHeader.Visible = True
        Me.IGridDettaglio.RowHeader.Width = 30
        Me.IGridDettaglio.RowMode = True
        Me.IGridDettaglio.RowModeHasCurCell = True
        Me.IGridDettaglio.ScrollGroupRows = True
        Me.IGridDettaglio.SelCellsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IGridDettaglio.SelCellsForeColor = System.Drawing.Color.Navy
        Me.IGridDettaglio.SelectionMode = TenTec.Windows.iGridLib.iGSelectionMode.MultiRangeSelection
        Me.IGridDettaglio.SelRowsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IGridDettaglio.SelRowsForeColor = System.Drawing.Color.Navy
        Me.IGridDettaglio.Size = New System.Drawing.Size(1245, 294)
        Me.IGridDettaglio.TabIndex = 40
        Me.IGridDettaglio.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        Me.IGridDettaglio.UIStrings.SearchWindowLabelNext = "Prossimo"
        Me.IGridDettaglio.UIStrings.SearchWindowLabelPrev = "Precedente"
        Me.IGridDettaglio.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.CollapseAllGroupsInGrid, -1, "Collapse All", False, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.ExpandAllGroupsInGrid, -1, "Expand All", False, Nothing)})
        Me.IGridDettaglio.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'TxDestroMouse
        '
        Me.TxDestroMouse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_CopiaCodiceBarra})
        Me.TxDestroMouse.Name = "TxDestroMouse"
        Me.TxDestroMouse.Size = New System.Drawing.Size(220, 34)
        '
        'T_CopiaCodiceBarra
        '
        Me.T_CopiaCodiceBarra.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CopiaCodiceBarra.ForeColor = System.Drawing.Color.Navy
        Me.T_CopiaCodiceBarra.Image = CType(resources.GetObject("T_CopiaCodiceBarra.Image"), System.Drawing.Image)
        Me.T_CopiaCodiceBarra.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_CopiaCodiceBarra.Name = "T_CopiaCodiceBarra"
        Me.T_CopiaCodiceBarra.Size = New System.Drawing.Size(219, 30)
        Me.T_CopiaCodiceBarra.Text = "Copia Codice Barra"
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_ModificaDaa, Me.TAnnulla, Me.ToolStripSeparator6, Me.TStampa, Me.TDettaglio, Me.ToolStripSeparator7, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1245, 46)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 14
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'T_ModificaDaa
        '
        Me.T_ModificaDaa.AutoToolTip = False
        Me.T_ModificaDaa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_modificaDataEdSel, Me.T_modificaDataDistrSel, Me.TModifcaDataTutteLerighe})
        Me.T_ModificaDaa.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ModificaDaa.ForeColor = System.Drawing.Color.Navy
        Me.T_ModificaDaa.Image = CType(resources.GetObject("T_ModificaDaa.Image"), System.Drawing.Image)
        Me.T_ModificaDaa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_ModificaDaa.Name = "T_ModificaDaa"
        Me.T_ModificaDaa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_ModificaDaa.Size = New System.Drawing.Size(111, 43)
        Me.T_ModificaDaa.Text = "Modifca Data"
        Me.T_ModificaDaa.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.T_ModificaDaa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.T_ModificaDaa.ToolTipText = "clicca sulla freccia per visualizzare il menu completo di stampa "
        '
        'T_modificaDataEdSel
        '
        Me.T_modificaDataEdSel.ForeColor = System.Drawing.Color.Blue
        Me.T_modificaDataEdSel.Image = CType(resources.GetObject("T_modificaDataEdSel.Image"), System.Drawing.Image)
        Me.T_modificaDataEdSel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_modificaDataEdSel.Name = "T_modificaDataEdSel"
        Me.T_modificaDataEdSel.Size = New System.Drawing.Size(277, 38)
        Me.T_modificaDataEdSel.Text = "Solo Editore Selezionato"
        '
        'T_modificaDataDistrSel
        '
        Me.T_modificaDataDistrSel.ForeColor = System.Drawing.Color.Navy
        Me.T_modificaDataDistrSel.Image = CType(resources.GetObject("T_modificaDataDistrSel.Image"), System.Drawing.Image)
        Me.T_modificaDataDistrSel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_modificaDataDistrSel.Name = "T_modificaDataDistrSel"
        Me.T_modificaDataDistrSel.Size = New System.Drawing.Size(277, 38)
        Me.T_modificaDataDistrSel.Text = "Solo Distributore Selezionato"
        '
        'TModifcaDataTutteLerighe
        '
        Me.TModifcaDataTutteLerighe.ForeColor = System.Drawing.Color.Navy
        Me.TModifcaDataTutteLerighe.Image = CType(resources.GetObject("TModifcaDataTutteLerighe.Image"), System.Drawing.Image)
        Me.TModifcaDataTutteLerighe.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TModifcaDataTutteLerighe.Name = "TModifcaDataTutteLerighe"
        Me.TModifcaDataTutteLerighe.Size = New System.Drawing.Size(277, 38)
        Me.TModifcaDataTutteLerighe.Text = "Tutte Le righe"
        '
        'TAnnulla
        '
        Me.TAnnulla.AutoToolTip = False
        Me.TAnnulla.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Annulla_SoloEditoreSelezionato, Me.T_Anulla_SoloDistributoreSelezionato, Me.ToolStripSeparator2, Me.T_Annulla_TutteLeRighe_ConDefinitive, Me.T_Annulla_TutteLeRighe, Me.ToolStripSeparator1, Me.T_AnnullaSoloIsbnSelezionato})
        Me.TAnnulla.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAnnulla.ForeColor = System.Drawing.Color.Red
        Me.TAnnulla.Image = CType(resources.GetObject("TAnnulla.Image"), System.Drawing.Image)
        Me.TAnnulla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAnnulla.Name = "TAnnulla"
        Me.TAnnulla.Size = New System.Drawing.Size(74, 43)
        Me.TAnnulla.Text = "Annulla"
        Me.TAnnulla.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T_Annulla_SoloEditoreSelezionato
        '
        Me.T_Annulla_SoloEditoreSelezionato.ForeColor = System.Drawing.Color.Brown
        Me.T_Annulla_SoloEditoreSelezionato.Image = CType(resources.GetObject("T_Annulla_SoloEditoreSelezionato.Image"), System.Drawing.Image)
        Me.T_Annulla_SoloEditoreSelezionato.Name = "T_Annulla_SoloEditoreSelezionato"
        Me.T_Annulla_SoloEditoreSelezionato.Size = New System.Drawing.Size(388, 26)
        Me.T_Annulla_SoloEditoreSelezionato.Text = "Solo Editore Selezionato"
        '
        'T_Anulla_SoloDistributoreSelezionato
        '
        Me.T_Anulla_SoloDistributoreSelezionato.ForeColor = System.Drawing.Color.Firebrick
        Me.T_Anulla_SoloDistributoreSelezionato.Image = CType(resources.GetObject("T_Anulla_SoloDistributoreSelezionato.Image"), System.Drawing.Image)
        Me.T_Anulla_SoloDistributoreSelezionato.Name = "T_Anulla_SoloDistributoreSelezionato"
        Me.T_Anulla_SoloDistributoreSelezionato.Size = New System.Drawing.Size(388, 26)
        Me.T_Anulla_SoloDistributoreSelezionato.Text = "Solo Distributore Selezionato"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(385, 6)
        '
        'T_Annulla_TutteLeRighe_ConDefinitive
        '
        Me.T_Annulla_TutteLeRighe_ConDefinitive.ForeColor = System.Drawing.Color.Brown
        Me.T_Annulla_TutteLeRighe_ConDefinitive.Image = CType(resources.GetObject("T_Annulla_TutteLeRighe_ConDefinitive.Image"), System.Drawing.Image)
        Me.T_Annulla_TutteLeRighe_ConDefinitive.Name = "T_Annulla_TutteLeRighe_ConDefinitive"
        Me.T_Annulla_TutteLeRighe_ConDefinitive.Size = New System.Drawing.Size(388, 26)
        Me.T_Annulla_TutteLeRighe_ConDefinitive.Text = "Tutte le Righe (COMPRESE STAMPE DEFINITIVE) "
        '
        'T_Annulla_TutteLeRighe
        '
        Me.T_Annulla_TutteLeRighe.ForeColor = System.Drawing.Color.Brown
        Me.T_Annulla_TutteLeRighe.Image = CType(resources.GetObject("T_Annulla_TutteLeRighe.Image"), System.Drawing.Image)
        Me.T_Annulla_TutteLeRighe.Name = "T_Annulla_TutteLeRighe"
        Me.T_Annulla_TutteLeRighe.Size = New System.Drawing.Size(388, 26)
        Me.T_Annulla_TutteLeRighe.Text = "Tutte le Righe  (Escludi Stampe Definitive)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(385, 6)
        '
        'T_AnnullaSoloIsbnSelezionato
        '
        Me.T_AnnullaSoloIsbnSelezionato.ForeColor = System.Drawing.Color.Brown
        Me.T_AnnullaSoloIsbnSelezionato.Image = CType(resources.GetObject("T_AnnullaSoloIsbnSelezionato.Image"), System.Drawing.Image)
        Me.T_AnnullaSoloIsbnSelezionato.Name = "T_AnnullaSoloIsbnSelezionato"
        Me.T_AnnullaSoloIsbnSelezionato.Size = New System.Drawing.Size(388, 26)
        Me.T_AnnullaSoloIsbnSelezionato.Text = "Solo Isbn Selezionato"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 46)
        '
        'TStampa
        '
        Me.TStampa.AutoToolTip = False
        Me.TStampa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TStampa_RigoSel, Me.TStampa_TutteLeRighe, Me.TStampa_SoloDistrib, Me.TStampa_Riepilogo})
        Me.TStampa.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TStampa.ForeColor = System.Drawing.Color.Navy
        Me.TStampa.Image = CType(resources.GetObject("TStampa.Image"), System.Drawing.Image)
        Me.TStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStampa.Name = "TStampa"
        Me.TStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TStampa.Size = New System.Drawing.Size(77, 43)
        Me.TStampa.Text = "Stampa "
        Me.TStampa.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        Me.TStampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TStampa.ToolTipText = "clicca sulla freccia per visualizzare il menu completo di stampa "
        '
        'TStampa_RigoSel
        '
        Me.TStampa_RigoSel.ForeColor = System.Drawing.Color.MediumBlue
        Me.TStampa_RigoSel.Image = CType(resources.GetObject("TStampa_RigoSel.Image"), System.Drawing.Image)
        Me.TStampa_RigoSel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStampa_RigoSel.Name = "TStampa_RigoSel"
        Me.TStampa_RigoSel.Size = New System.Drawing.Size(269, 30)
        Me.TStampa_RigoSel.Text = "Solo Editore Selezionato"
        '
        'TStampa_TutteLeRighe
        '
        Me.TStampa_TutteLeRighe.ForeColor = System.Drawing.Color.MediumBlue
        Me.TStampa_TutteLeRighe.Image = CType(resources.GetObject("TStampa_TutteLeRighe.Image"), System.Drawing.Image)
        Me.TStampa_TutteLeRighe.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStampa_TutteLeRighe.Name = "TStampa_TutteLeRighe"
        Me.TStampa_TutteLeRighe.Size = New System.Drawing.Size(269, 30)
        Me.TStampa_TutteLeRighe.Text = "Tutte Le righe"
        '
        'TStampa_SoloDistrib
        '
        Me.TStampa_SoloDistrib.ForeColor = System.Drawing.Color.MediumBlue
        Me.TStampa_SoloDistrib.Image = CType(resources.GetObject("TStampa_SoloDistrib.Image"), System.Drawing.Image)
        Me.TStampa_SoloDistrib.Name = "TStampa_SoloDistrib"
        Me.TStampa_SoloDistrib.Size = New System.Drawing.Size(269, 30)
        Me.TStampa_SoloDistrib.Text = "Solo Distributore Selezionato"
        '
        'TStampa_Riepilogo
        '
        Me.TStampa_Riepilogo.ForeColor = System.Drawing.Color.MediumBlue
        Me.TStampa_Riepilogo.Image = CType(resources.GetObject("TStampa_Riepilogo.Image"), System.Drawing.Image)
        Me.TStampa_Riepilogo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStampa_Riepilogo.Name = "TStampa_Riepilogo"
        Me.TStampa_Riepilogo.Size = New System.Drawing.Size(269, 30)
        Me.TStampa_Riepilogo.Text = "Riepilogo"
        '
        'TDettaglio
        '
        Me.TDettaglio.AutoToolTip = False
        Me.TDettaglio.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDettaglio.ForeColor = System.Drawing.Color.Red
        Me.TDettaglio.Image = CType(resources.GetObject("TDettaglio.Image"), System.Drawing.Image)
        Me.TDettaglio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TDettaglio.Name = "TDettaglio"
        Me.TDettaglio.Size = New System.Drawing.Size(111, 43)
        Me.SuperTooltip.SetSuperTooltip(Me.TDettaglio, New DevComponents.DotNetBar.SuperTooltipInfo("", "Clicca Per Minimizzare/Visualizzare le informazioni di Dettaglio", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Magenta))
        Me.TDettaglio.Text = "Meno Dettaglio"
        Me.TDettaglio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 46)
        '
        'TEsci
        '
        Me.TEsci.AutoToolTip = False
        Me.TEsci.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(60, 43)
        Me.SuperTooltip.SetSuperTooltip(Me.TEsci, New DevComponents.DotNetBar.SuperTooltipInfo("CHIUDI", "", "Chiude La maschera " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se ci fossero modifche in at" & _
                    "to queste verranno perse ", CType(resources.GetObject("TEsci.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Red))
        Me.TEsci.Text = "CHIUDI"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.Location = New System.Drawing.Point(8, 20)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(241, 25)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "ORDINI DA INVIARE DEL "
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2007)
        Me.SuperTooltip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'ComboDateOrdini
        '
        Me.ComboDateOrdini.DisplayMember = "Text"
        Me.ComboDateOrdini.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboDateOrdini.DropDownWidth = 250
        Me.ComboDateOrdini.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboDateOrdini.FormattingEnabled = True
        Me.ComboDateOrdini.ItemHeight = 16
        Me.ComboDateOrdini.Location = New System.Drawing.Point(257, 20)
        Me.ComboDateOrdini.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboDateOrdini.MaxDropDownItems = 10
        Me.ComboDateOrdini.Name = "ComboDateOrdini"
        Me.ComboDateOrdini.Size = New System.Drawing.Size(205, 22)
        Me.ComboDateOrdini.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboDateOrdini.TabIndex = 23
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.DarkBlue
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX2.Location = New System.Drawing.Point(997, 17)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(108, 31)
        Me.LabelX2.TabIndex = 0
        Me.LabelX2.Text = "TOTALE"
        '
        'lblTot
        '
        Me.lblTot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblTot.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTot.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot.ForeColor = System.Drawing.Color.DarkBlue
        Me.lblTot.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblTot.Location = New System.Drawing.Point(1113, 18)
        Me.lblTot.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(116, 27)
        Me.lblTot.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.lblTot.TabIndex = 1
        Me.lblTot.Text = "0,00"
        Me.lblTot.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblTot.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupBox_Header
        '
        Me.GroupBox_Header.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox_Header.Controls.Add(Me.ComboDateOrdini)
        Me.GroupBox_Header.Controls.Add(Me.pChange)
        Me.GroupBox_Header.Controls.Add(Me.CkOrdiniEvasi)
        Me.GroupBox_Header.Controls.Add(Me.LabelX1)
        Me.GroupBox_Header.Controls.Add(Me.lblTot)
        Me.GroupBox_Header.Controls.Add(Me.LabelX2)
        Me.GroupBox_Header.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox_Header.Location = New System.Drawing.Point(0, 46)
        Me.GroupBox_Header.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox_Header.Name = "GroupBox_Header"
        Me.GroupBox_Header.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox_Header.Size = New System.Drawing.Size(1245, 53)
        Me.GroupBox_Header.TabIndex = 24
        Me.GroupBox_Header.TabStop = False
        '
        'pChange
        '
        Me.pChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pChange.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pChange.Image = CType(resources.GetObject("pChange.Image"), System.Drawing.Image)
        Me.pChange.Location = New System.Drawing.Point(951, 17)
        Me.pChange.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.pChange.Name = "pChange"
        Me.pChange.Size = New System.Drawing.Size(39, 31)
        Me.pChange.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pChange.TabIndex = 27
        Me.pChange.TabStop = False
        Me.pChange.Visible = False
        '
        'CkOrdiniEvasi
        '
        Me.CkOrdiniEvasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.CkOrdiniEvasi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkOrdiniEvasi.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.CkOrdiniEvasi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkOrdiniEvasi.Location = New System.Drawing.Point(472, 20)
        Me.CkOrdiniEvasi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkOrdiniEvasi.Name = "CkOrdiniEvasi"
        Me.CkOrdiniEvasi.Size = New System.Drawing.Size(471, 28)
        Me.CkOrdiniEvasi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.CkOrdiniEvasi.TabIndex = 26
        Me.CkOrdiniEvasi.Text = "Visualizza Anche Ordini Storicizzati (da Stampa Definitiva)"
        Me.CkOrdiniEvasi.TextColor = System.Drawing.Color.Maroon
        '
        'DGVOrdini
        '
        Me.DGVOrdini.AllowUserToAddRows = False
        Me.DGVOrdini.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVOrdini.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVOrdini.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVOrdini.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVOrdini.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVOrdini.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGVOrdini.Location = New System.Drawing.Point(4, 5)
        Me.DGVOrdini.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DGVOrdini.MultiSelect = False
        Me.DGVOrdini.Name = "DGVOrdini"
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVOrdini.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVOrdini.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVOrdini.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVOrdini.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.DGVOrdini.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVOrdini.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVOrdini.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVOrdini.Size = New System.Drawing.Size(617, 235)
        Me.DGVOrdini.TabIndex = 29
        '
        'DGvOrdiniConEditore
        '
        Me.DGvOrdiniConEditore.AllowUserToAddRows = False
        Me.DGvOrdiniConEditore.AllowUserToDeleteRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGvOrdiniConEditore.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DGvOrdiniConEditore.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGvOrdiniConEditore.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGvOrdiniConEditore.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGvOrdiniConEditore.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DGvOrdiniConEditore.GridColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGvOrdiniConEditore.Location = New System.Drawing.Point(4, 39)
        Me.DGvOrdiniConEditore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DGvOrdiniConEditore.MultiSelect = False
        Me.DGvOrdiniConEditore.Name = "DGvOrdiniConEditore"
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGvOrdiniConEditore.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGvOrdiniConEditore.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGvOrdiniConEditore.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGvOrdiniConEditore.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.DGvOrdiniConEditore.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightBlue
        Me.DGvOrdiniConEditore.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGvOrdiniConEditore.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGvOrdiniConEditore.Size = New System.Drawing.Size(591, 201)
        Me.DGvOrdiniConEditore.TabIndex = 30
        '
        'CkIncludi
        '
        Me.CkIncludi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.CkIncludi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkIncludi.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.CkIncludi.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkIncludi.Location = New System.Drawing.Point(4, 4)
        Me.CkIncludi.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkIncludi.Name = "CkIncludi"
        Me.CkIncludi.Size = New System.Drawing.Size(579, 28)
        Me.CkIncludi.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.CkIncludi.TabIndex = 27
        Me.CkIncludi.Text = "Il Dettaglio Include Tutti gli Editori del Distributore Selezionato"
        Me.CkIncludi.TextColor = System.Drawing.Color.Navy
        '
        'panelEx_Griglia
        '
        Me.panelEx_Griglia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelEx_Griglia.Controls.Add(Me.panelEx_Destra)
        Me.panelEx_Griglia.Controls.Add(Me.expandableSplitter1)
        Me.panelEx_Griglia.Controls.Add(Me.panelEx_Sinistra)
        Me.panelEx_Griglia.DisabledBackColor = System.Drawing.Color.Empty
        Me.panelEx_Griglia.Location = New System.Drawing.Point(0, 105)
        Me.panelEx_Griglia.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelEx_Griglia.Name = "panelEx_Griglia"
        Me.panelEx_Griglia.Size = New System.Drawing.Size(1245, 247)
        Me.panelEx_Griglia.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panelEx_Griglia.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.panelEx_Griglia.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.panelEx_Griglia.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.panelEx_Griglia.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.panelEx_Griglia.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.panelEx_Griglia.Style.GradientAngle = 90
        Me.panelEx_Griglia.TabIndex = 45
        Me.panelEx_Griglia.Text = "Fill Panel"
        '
        'panelEx_Destra
        '
        Me.panelEx_Destra.Controls.Add(Me.DGvOrdiniConEditore)
        Me.panelEx_Destra.Controls.Add(Me.CkIncludi)
        Me.panelEx_Destra.DisabledBackColor = System.Drawing.Color.Empty
        Me.panelEx_Destra.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelEx_Destra.Location = New System.Drawing.Point(646, 0)
        Me.panelEx_Destra.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelEx_Destra.Name = "panelEx_Destra"
        Me.panelEx_Destra.Size = New System.Drawing.Size(599, 247)
        Me.panelEx_Destra.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panelEx_Destra.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.panelEx_Destra.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.panelEx_Destra.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.panelEx_Destra.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.panelEx_Destra.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.panelEx_Destra.Style.GradientAngle = 90
        Me.panelEx_Destra.TabIndex = 31
        Me.panelEx_Destra.Text = "Fill Panel"
        '
        'expandableSplitter1
        '
        Me.expandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.expandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.expandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.expandableSplitter1.ExpandableControl = Me.panelEx_Sinistra
        Me.expandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.expandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.expandableSplitter1.ExpandLineColor = System.Drawing.SystemColors.ControlText
        Me.expandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.expandableSplitter1.GripDarkColor = System.Drawing.SystemColors.ControlText
        Me.expandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.expandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.expandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.expandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.expandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.expandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.expandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.expandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.expandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.expandableSplitter1.HotExpandLineColor = System.Drawing.Color.White
        Me.expandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ControlTextHot
        Me.expandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.expandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.expandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.expandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.expandableSplitter1.Location = New System.Drawing.Point(629, 0)
        Me.expandableSplitter1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.expandableSplitter1.Name = "expandableSplitter1"
        Me.expandableSplitter1.Size = New System.Drawing.Size(17, 247)
        Me.expandableSplitter1.TabIndex = 5
        Me.expandableSplitter1.TabStop = False
        '
        'panelEx_Sinistra
        '
        Me.panelEx_Sinistra.Controls.Add(Me.DGVOrdini)
        Me.panelEx_Sinistra.DisabledBackColor = System.Drawing.Color.Empty
        Me.panelEx_Sinistra.Dock = System.Windows.Forms.DockStyle.Left
        Me.panelEx_Sinistra.Location = New System.Drawing.Point(0, 0)
        Me.panelEx_Sinistra.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelEx_Sinistra.Name = "panelEx_Sinistra"
        Me.panelEx_Sinistra.Size = New System.Drawing.Size(629, 247)
        Me.panelEx_Sinistra.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panelEx_Sinistra.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.panelEx_Sinistra.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.panelEx_Sinistra.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.panelEx_Sinistra.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.panelEx_Sinistra.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.panelEx_Sinistra.Style.GradientAngle = 90
        Me.panelEx_Sinistra.Style.WordWrap = True
        Me.panelEx_Sinistra.TabIndex = 4
        '
        'FolderBrowserEsporta
        '
        Me.FolderBrowserEsporta.Description = "Selezioanre Directory"
        '
        'FrmManutenzioneOrdini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1245, 686)
        Me.Controls.Add(Me.GroupBox_Header)
        Me.Controls.Add(Me.panelEx_Griglia)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.ExpDettaglio)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmManutenzioneOrdini"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manutezione Ordini"
        Me.ExpDettaglio.ResumeLayout(False)
        CType(Me.IGridDettaglio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TxDestroMouse.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GroupBox_Header.ResumeLayout(False)
        CType(Me.pChange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVOrdini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGvOrdiniConEditore, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelEx_Griglia.ResumeLayout(False)
        Me.panelEx_Destra.ResumeLayout(False)
        Me.panelEx_Sinistra.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
