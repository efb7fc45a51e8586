Partial Class FrmAnagraficaCli2
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnagraficaCli2))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TPrimo = New System.Windows.Forms.ToolStripButton()
        Me.TPrec = New System.Windows.Forms.ToolStripButton()
        Me.TSucc = New System.Windows.Forms.ToolStripButton()
        Me.TUltimo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TAdd = New System.Windows.Forms.ToolStripButton()
        Me.TDel = New System.Windows.Forms.ToolStripButton()
        Me.TModifica = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSave = New System.Windows.Forms.ToolStripButton()
        Me.Tredo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TStampa = New System.Windows.Forms.ToolStripButton()
        Me.tPrenotazioni = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEsci = New System.Windows.Forms.ToolStripButton()
        Me.PanelFiltriRicerca = New DevComponents.DotNetBar.ExpandablePanel()
        Me.Line3 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TxtCodFis = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtNominativo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.DgvClienti = New TenTec.Windows.iGridLib.iGrid("<IGRID_LICENSE_KEY>")
        Me.CMenuDataGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_EliminaCodiciSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Modifica = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEsportaExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.Line_Griglia = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelXGrid = New DevComponents.DotNetBar.LabelX()
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dCaparra = New DevComponents.Editors.DoubleInput()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.CkCedola2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkCedola1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkCopertina = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.Line4 = New DevComponents.DotNetBar.Controls.Line()
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.ExpDettaglio = New DevComponents.DotNetBar.ExpandablePanel()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtNote = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Line6 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.UExtra = New UcExtra()
        Me.UIndirizzo = New UcIndirizzo()
        Me.lblWait = New DevComponents.DotNetBar.LabelX()
        Me.IGridincassi = New TenTec.Windows.iGridLib.iGrid("<IGRID_LICENSE_KEY>")
        Me.CMenuDataGridIncassi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_InserisciNuovoServizio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_ModificaAssociazineServizio = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CancellaAssociazioneServizio = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblDatiIncassi = New DevComponents.DotNetBar.LabelX()
        Me.dTotIncassi = New DevComponents.Editors.DoubleInput()
        Me.Panel_OperazioniINSMOD = New DevComponents.DotNetBar.PanelEx()
        Me.txtNoteIncasso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Line5 = New DevComponents.DotNetBar.Controls.Line()
        Me.lblPren = New DevComponents.DotNetBar.LabelX()
        Me.Ck_AgganciaPrenotazioni = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Button_Negativo = New DevComponents.DotNetBar.ButtonX()
        Me.Button_Positivo = New DevComponents.DotNetBar.ButtonX()
        Me.dDataIncasso_Ins = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.Dins_Incasso = New DevComponents.Editors.DoubleInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.Label_Titolo_Incassi = New DevComponents.DotNetBar.LabelX()
        Me.Exp_DatiIncasso = New DevComponents.DotNetBar.ExpandablePanel()
        Me.CmdCancellaIncasso = New DevComponents.DotNetBar.ButtonX()
        Me.CmdModIncasso = New DevComponents.DotNetBar.ButtonX()
        Me.CmdAddIncasso = New DevComponents.DotNetBar.ButtonX()
        Me.lblTotIncassi = New DevComponents.DotNetBar.LabelX()
        Me.BalloonTip1 = New DevComponents.DotNetBar.BalloonTip()
        Me.UcEnti = New UCAltroCli()
        Me.UAnagraficaCli = New ucAnagraficaCli()
        Me.ToolStrip.SuspendLayout()
        Me.PanelFiltriRicerca.SuspendLayout()
        CType(Me.DgvClienti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuDataGrid.SuspendLayout()
        Me.GrBox.SuspendLayout()
        CType(Me.dCaparra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ExpDettaglio.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.IGridincassi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuDataGridIncassi.SuspendLayout()
        CType(Me.dTotIncassi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_OperazioniINSMOD.SuspendLayout()
        CType(Me.dDataIncasso_Ins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dins_Incasso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Exp_DatiIncasso.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TPrimo, Me.TPrec, Me.TSucc, Me.TUltimo, Me.ToolStripSeparator2, Me.TAdd, Me.TDel, Me.TModifica, Me.ToolStripSeparator6, Me.TSave, Me.Tredo, Me.ToolStripSeparator3, Me.TStampa, Me.tPrenotazioni, Me.ToolStripSeparator7, Me.TEsci})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(1008, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 15
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'TPrimo
        '
        Me.TPrimo.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPrimo.ForeColor = System.Drawing.Color.Navy
        Me.TPrimo.Image = CType(resources.GetObject("TPrimo.Image"), System.Drawing.Image)
        Me.TPrimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPrimo.Name = "TPrimo"
        Me.TPrimo.Size = New System.Drawing.Size(41, 37)
        Me.TPrimo.Text = "Primo"
        Me.TPrimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TPrec
        '
        Me.TPrec.ForeColor = System.Drawing.Color.Navy
        Me.TPrec.Image = CType(resources.GetObject("TPrec.Image"), System.Drawing.Image)
        Me.TPrec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPrec.Name = "TPrec"
        Me.TPrec.Size = New System.Drawing.Size(68, 37)
        Me.TPrec.Text = "Precedente"
        Me.TPrec.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSucc
        '
        Me.TSucc.ForeColor = System.Drawing.Color.Navy
        Me.TSucc.Image = CType(resources.GetObject("TSucc.Image"), System.Drawing.Image)
        Me.TSucc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSucc.Name = "TSucc"
        Me.TSucc.Size = New System.Drawing.Size(65, 37)
        Me.TSucc.Text = "Successivo"
        Me.TSucc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TUltimo
        '
        Me.TUltimo.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TUltimo.ForeColor = System.Drawing.Color.Navy
        Me.TUltimo.Image = CType(resources.GetObject("TUltimo.Image"), System.Drawing.Image)
        Me.TUltimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TUltimo.Name = "TUltimo"
        Me.TUltimo.Size = New System.Drawing.Size(46, 37)
        Me.TUltimo.Text = "Ultimo"
        Me.TUltimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 23)
        '
        'TAdd
        '
        Me.TAdd.ForeColor = System.Drawing.Color.Navy
        Me.TAdd.Image = CType(resources.GetObject("TAdd.Image"), System.Drawing.Image)
        Me.TAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAdd.Name = "TAdd"
        Me.TAdd.Size = New System.Drawing.Size(52, 37)
        Me.TAdd.Text = "&Inserisci"
        Me.TAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TDel
        '
        Me.TDel.ForeColor = System.Drawing.Color.Red
        Me.TDel.Image = CType(resources.GetObject("TDel.Image"), System.Drawing.Image)
        Me.TDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TDel.Name = "TDel"
        Me.TDel.Size = New System.Drawing.Size(54, 37)
        Me.TDel.Text = "Cancella"
        Me.TDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TModifica
        '
        Me.TModifica.ForeColor = System.Drawing.Color.Navy
        Me.TModifica.Image = CType(resources.GetObject("TModifica.Image"), System.Drawing.Image)
        Me.TModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TModifica.Name = "TModifica"
        Me.TModifica.Size = New System.Drawing.Size(56, 37)
        Me.TModifica.Text = "Modifica"
        Me.TModifica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 23)
        '
        'TSave
        '
        Me.TSave.ForeColor = System.Drawing.Color.DarkGreen
        Me.TSave.Image = CType(resources.GetObject("TSave.Image"), System.Drawing.Image)
        Me.TSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.TSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSave.Name = "TSave"
        Me.TSave.Size = New System.Drawing.Size(37, 37)
        Me.TSave.Text = "&Salva"
        Me.TSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tredo
        '
        Me.Tredo.ForeColor = System.Drawing.Color.Navy
        Me.Tredo.Image = CType(resources.GetObject("Tredo.Image"), System.Drawing.Image)
        Me.Tredo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tredo.Name = "Tredo"
        Me.Tredo.Size = New System.Drawing.Size(51, 37)
        Me.Tredo.Text = "&Annulla"
        Me.Tredo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 23)
        '
        'TStampa
        '
        Me.TStampa.AutoToolTip = False
        Me.TStampa.ForeColor = System.Drawing.Color.Navy
        Me.TStampa.Image = CType(resources.GetObject("TStampa.Image"), System.Drawing.Image)
        Me.TStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStampa.Name = "TStampa"
        Me.TStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TStampa.Size = New System.Drawing.Size(52, 37)
        Me.TStampa.Text = "Stampa "
        Me.TStampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tPrenotazioni
        '
        Me.tPrenotazioni.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tPrenotazioni.ForeColor = System.Drawing.Color.DarkGreen
        Me.tPrenotazioni.Image = CType(resources.GetObject("tPrenotazioni.Image"), System.Drawing.Image)
        Me.tPrenotazioni.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tPrenotazioni.Name = "tPrenotazioni"
        Me.tPrenotazioni.Size = New System.Drawing.Size(77, 37)
        Me.tPrenotazioni.Text = "&Prenotazioni"
        Me.tPrenotazioni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 23)
        '
        'TEsci
        '
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(45, 37)
        Me.TEsci.Text = "C&hiudi"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PanelFiltriRicerca
        '
        Me.PanelFiltriRicerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelFiltriRicerca.ButtonImageCollapse = CType(resources.GetObject("PanelFiltriRicerca.ButtonImageCollapse"), System.Drawing.Image)
        Me.PanelFiltriRicerca.ButtonImageExpand = CType(resources.GetObject("PanelFiltriRicerca.ButtonImageExpand"), System.Drawing.Image)
        Me.PanelFiltriRicerca.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelFiltriRicerca.Controls.Add(Me.Line3)
        Me.PanelFiltriRicerca.Controls.Add(Me.LabelX3)
        Me.PanelFiltriRicerca.Controls.Add(Me.TxtCodFis)
        Me.PanelFiltriRicerca.Controls.Add(Me.txtNominativo)
        Me.PanelFiltriRicerca.Controls.Add(Me.LabelX1)
        Me.PanelFiltriRicerca.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelFiltriRicerca.Expanded = False
        Me.PanelFiltriRicerca.ExpandedBounds = New System.Drawing.Rectangle(691, 0, 293, 88)
        Me.PanelFiltriRicerca.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelFiltriRicerca.Location = New System.Drawing.Point(715, 0)
        Me.PanelFiltriRicerca.Name = "PanelFiltriRicerca"
        Me.PanelFiltriRicerca.Size = New System.Drawing.Size(293, 26)
        Me.PanelFiltriRicerca.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelFiltriRicerca.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelFiltriRicerca.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PanelFiltriRicerca.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelFiltriRicerca.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelFiltriRicerca.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.PanelFiltriRicerca.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelFiltriRicerca.Style.GradientAngle = 90
        Me.PanelFiltriRicerca.Style.WordWrap = True
        Me.PanelFiltriRicerca.TabIndex = 74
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
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Transparent
        Me.Line3.ForeColor = System.Drawing.Color.Blue
        Me.Line3.Location = New System.Drawing.Point(4, 249)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(300, 3)
        Me.Line3.TabIndex = 23
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(4, 60)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(84, 18)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Codice Fis."
        '
        'TxtCodFis
        '
        Me.TxtCodFis.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtCodFis.Border.Class = "TextBoxBorder"
        Me.TxtCodFis.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.TxtCodFis.ButtonCustom.Image = CType(resources.GetObject("TxtCodFis.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtCodFis.ButtonCustom.Visible = True
        Me.TxtCodFis.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodFis.DisabledBackColor = System.Drawing.Color.White
        Me.TxtCodFis.FocusHighlightEnabled = True
        Me.TxtCodFis.ForeColor = System.Drawing.Color.Black
        Me.TxtCodFis.HideSelection = False
        Me.TxtCodFis.Location = New System.Drawing.Point(94, 59)
        Me.TxtCodFis.Name = "TxtCodFis"
        Me.TxtCodFis.Size = New System.Drawing.Size(187, 22)
        Me.TxtCodFis.TabIndex = 12
        Me.TxtCodFis.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtCodFis.WatermarkText = "Ricerca Per Cod. Fis" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtNominativo
        '
        Me.txtNominativo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtNominativo.Border.Class = "TextBoxBorder"
        Me.txtNominativo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtNominativo.ButtonCustom.Image = CType(resources.GetObject("txtNominativo.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtNominativo.ButtonCustom.Visible = True
        Me.txtNominativo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNominativo.DisabledBackColor = System.Drawing.Color.White
        Me.txtNominativo.FocusHighlightEnabled = True
        Me.txtNominativo.ForeColor = System.Drawing.Color.Black
        Me.txtNominativo.HideSelection = False
        Me.txtNominativo.Location = New System.Drawing.Point(94, 32)
        Me.txtNominativo.Name = "txtNominativo"
        Me.txtNominativo.Size = New System.Drawing.Size(187, 22)
        Me.txtNominativo.TabIndex = 9
        Me.txtNominativo.WatermarkColor = System.Drawing.Color.Gray
        Me.txtNominativo.WatermarkText = "Ricerca per Den. CLiente"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(3, 32)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(85, 20)
        Me.LabelX1.TabIndex = 8
        Me.LabelX1.Text = "Nominativo"
        '
        'DgvClienti
        '
        Me.DgvClienti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvClienti.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2010Blue
        Me.DgvClienti.BorderColor = System.Drawing.Color.Navy
        Me.DgvClienti.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.DgvClienti.ContextMenuStrip = Me.CMenuDataGrid
        Me.DgvClienti.DefaultAutoGroupRow.Expanded = False
        Me.DgvClienti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.DgvClienti.ForeColor = System.Drawing.Color.Navy
        Me.DgvClienti.ForeColorDisabled = System.Drawing.Color.Black
        Me.DgvClienti.GroupBox.Visible = True
        Me.DgvClienti.Header.Height = 22
        Me.DgvClienti.LayoutObject.Flags = CType(119, TenTec.Windows.iGridLib.iGLayoutFlags)
        Me.DgvClienti.Location = New System.Drawing.Point(0, 236)
        Me.DgvClienti.Name = "DgvClienti"
        Me.DgvClienti.ReadOnly = True
        Me.DgvClienti.RowHeader.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2010Blue
        Me.DgvClienti.RowHeader.Visible = True
        Me.DgvClienti.RowHeader.Width = 30
        Me.DgvClienti.RowMode = True
        Me.DgvClienti.RowModeHasCurCell = True
        Me.DgvClienti.ScrollGroupRows = True
        Me.DgvClienti.SearchAsType.Mode = TenTec.Windows.iGridLib.iGSearchAsTypeMode.FirstCharacter
        Me.DgvClienti.SearchAsType.SearchCol = Nothing
        Me.DgvClienti.SelCellsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DgvClienti.SelCellsForeColor = System.Drawing.Color.Navy
        Me.DgvClienti.SelectionMode = TenTec.Windows.iGridLib.iGSelectionMode.MultiExtended
        Me.DgvClienti.SelRowsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DgvClienti.SelRowsForeColor = System.Drawing.Color.Navy
        Me.DgvClienti.Size = New System.Drawing.Size(574, 300)
        Me.DgvClienti.TabIndex = 80
        Me.DgvClienti.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        Me.DgvClienti.UIStrings.SearchWindowLabelNext = "Prossimo"
        Me.DgvClienti.UIStrings.SearchWindowLabelPrev = "Precedente"
        Me.DgvClienti.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.BeforeThumb, TenTec.Windows.iGridLib.iGActions.ExpandAll, -1, "Espandi Tutte Le righe", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.BeforeThumb, TenTec.Windows.iGridLib.iGActions.CollapseAll, -1, "Chiudi Tutte Le righe", True, Nothing)})
        Me.DgvClienti.VScrollBar.SmallChange = 32
        Me.DgvClienti.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'CMenuDataGrid
        '
        Me.CMenuDataGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_EliminaCodiciSel, Me.ToolStripMenuItem2, Me.AToolStripMenuItem, Me.T_Modifica, Me.ToolStripSeparator1, Me.TEsportaExcel})
        Me.CMenuDataGrid.Name = "CMenuCampiDataGrid"
        Me.CMenuDataGrid.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMenuDataGrid.Size = New System.Drawing.Size(173, 88)
        '
        'T_EliminaCodiciSel
        '
        Me.T_EliminaCodiciSel.Enabled = False
        Me.T_EliminaCodiciSel.Image = CType(resources.GetObject("T_EliminaCodiciSel.Image"), System.Drawing.Image)
        Me.T_EliminaCodiciSel.Name = "T_EliminaCodiciSel"
        Me.T_EliminaCodiciSel.Size = New System.Drawing.Size(172, 22)
        Me.T_EliminaCodiciSel.Text = "Elimina Selezionati"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(169, 6)
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(169, 6)
        '
        'T_Modifica
        '
        Me.T_Modifica.Image = CType(resources.GetObject("T_Modifica.Image"), System.Drawing.Image)
        Me.T_Modifica.Name = "T_Modifica"
        Me.T_Modifica.Size = New System.Drawing.Size(172, 22)
        Me.T_Modifica.Text = "Modifica"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'TEsportaExcel
        '
        Me.TEsportaExcel.Image = CType(resources.GetObject("TEsportaExcel.Image"), System.Drawing.Image)
        Me.TEsportaExcel.Name = "TEsportaExcel"
        Me.TEsportaExcel.Size = New System.Drawing.Size(172, 22)
        Me.TEsportaExcel.Text = "Esporta In Excel"
        '
        'Line_Griglia
        '
        Me.Line_Griglia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line_Griglia.ForeColor = System.Drawing.Color.Navy
        Me.Line_Griglia.Location = New System.Drawing.Point(335, 208)
        Me.Line_Griglia.Name = "Line_Griglia"
        Me.Line_Griglia.Size = New System.Drawing.Size(673, 22)
        Me.Line_Griglia.TabIndex = 81
        Me.Line_Griglia.Text = "Line1"
        '
        'LabelXGrid
        '
        Me.LabelXGrid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelXGrid.ForeColor = System.Drawing.Color.Navy
        Me.LabelXGrid.Image = CType(resources.GetObject("LabelXGrid.Image"), System.Drawing.Image)
        Me.LabelXGrid.Location = New System.Drawing.Point(0, 208)
        Me.LabelXGrid.Name = "LabelXGrid"
        Me.LabelXGrid.PaddingBottom = 2
        Me.LabelXGrid.PaddingLeft = 2
        Me.LabelXGrid.Size = New System.Drawing.Size(335, 22)
        Me.LabelXGrid.TabIndex = 82
        Me.LabelXGrid.Text = "Elenco registrazioni trovate:"
        '
        'GrBox
        '
        Me.GrBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBox.BackColor = System.Drawing.Color.Transparent
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.LabelX2)
        Me.GrBox.Controls.Add(Me.dCaparra)
        Me.GrBox.Controls.Add(Me.Line2)
        Me.GrBox.Controls.Add(Me.CkCedola2)
        Me.GrBox.Controls.Add(Me.CkCedola1)
        Me.GrBox.Controls.Add(Me.CkCopertina)
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.Line4)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.IsShadowEnabled = True
        Me.GrBox.Location = New System.Drawing.Point(0, 131)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(1008, 39)
        '
        '
        '
        Me.GrBox.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GrBox.Style.BackColorGradientAngle = 90
        Me.GrBox.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GrBox.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderBottomWidth = 1
        Me.GrBox.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GrBox.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderLeftWidth = 1
        Me.GrBox.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderRightWidth = 1
        Me.GrBox.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderTopWidth = 1
        Me.GrBox.Style.CornerDiameter = 4
        Me.GrBox.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrBox.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GrBox.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GrBox.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 134
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX2.Location = New System.Drawing.Point(534, 7)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(94, 23)
        Me.LabelX2.TabIndex = 178
        Me.LabelX2.Text = "Caparra"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dCaparra
        '
        Me.dCaparra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dCaparra.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dCaparra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dCaparra.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dCaparra.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dCaparra.DisabledForeColor = System.Drawing.Color.Navy
        Me.dCaparra.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dCaparra.Increment = 1.0R
        Me.dCaparra.IsInputReadOnly = True
        Me.dCaparra.Location = New System.Drawing.Point(634, 7)
        Me.dCaparra.MinValue = 0R
        Me.dCaparra.Name = "dCaparra"
        Me.dCaparra.Size = New System.Drawing.Size(80, 23)
        Me.dCaparra.TabIndex = 177
        '
        'Line2
        '
        Me.Line2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(521, 8)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(7, 23)
        Me.Line2.TabIndex = 176
        Me.Line2.Text = "Line2"
        Me.Line2.VerticalLine = True
        '
        'CkCedola2
        '
        Me.CkCedola2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkCedola2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkCedola2.Enabled = False
        Me.CkCedola2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkCedola2.Location = New System.Drawing.Point(873, 7)
        Me.CkCedola2.Name = "CkCedola2"
        Me.CkCedola2.Size = New System.Drawing.Size(120, 23)
        Me.CkCedola2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkCedola2.TabIndex = 175
        Me.CkCedola2.Text = "Cedola 2"
        Me.CkCedola2.TextColor = System.Drawing.Color.Maroon
        '
        'CkCedola1
        '
        Me.CkCedola1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkCedola1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkCedola1.Enabled = False
        Me.CkCedola1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkCedola1.Location = New System.Drawing.Point(746, 7)
        Me.CkCedola1.Name = "CkCedola1"
        Me.CkCedola1.Size = New System.Drawing.Size(121, 23)
        Me.CkCedola1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkCedola1.TabIndex = 174
        Me.CkCedola1.Text = "Cedola 1"
        Me.CkCedola1.TextColor = System.Drawing.Color.Maroon
        '
        'CkCopertina
        '
        Me.CkCopertina.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkCopertina.Enabled = False
        Me.CkCopertina.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkCopertina.Location = New System.Drawing.Point(53, 7)
        Me.CkCopertina.Name = "CkCopertina"
        Me.CkCopertina.Size = New System.Drawing.Size(100, 23)
        Me.CkCopertina.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkCopertina.TabIndex = 173
        Me.CkCopertina.Text = "Copertina"
        Me.CkCopertina.TextColor = System.Drawing.Color.Maroon
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(37, 7)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(10, 23)
        Me.Line1.TabIndex = 172
        Me.Line1.Text = "Line4"
        Me.Line1.VerticalLine = True
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.Color.Transparent
        Me.Line4.ForeColor = System.Drawing.Color.Navy
        Me.Line4.Location = New System.Drawing.Point(38, 8)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(10, 23)
        Me.Line4.TabIndex = 172
        Me.Line4.Text = "Line4"
        Me.Line4.VerticalLine = True
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(3, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(29, 28)
        Me.lblTitolo.TabIndex = 171
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'ExpDettaglio
        '
        Me.ExpDettaglio.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExpDettaglio.AnimationTime = 130
        Me.ExpDettaglio.ButtonImageCollapse = CType(resources.GetObject("ExpDettaglio.ButtonImageCollapse"), System.Drawing.Image)
        Me.ExpDettaglio.ButtonImageExpand = CType(resources.GetObject("ExpDettaglio.ButtonImageExpand"), System.Drawing.Image)
        Me.ExpDettaglio.CanvasColor = System.Drawing.SystemColors.Control
        Me.ExpDettaglio.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.ExpDettaglio.Controls.Add(Me.GroupPanel1)
        Me.ExpDettaglio.Controls.Add(Me.UExtra)
        Me.ExpDettaglio.Controls.Add(Me.UIndirizzo)
        Me.ExpDettaglio.DisabledBackColor = System.Drawing.Color.Empty
        Me.ExpDettaglio.Expanded = False
        Me.ExpDettaglio.ExpandedBounds = New System.Drawing.Rectangle(0, 176, 1007, AltezzaDEttaglio)
        Me.ExpDettaglio.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExpDettaglio.Location = New System.Drawing.Point(0, 176)
        Me.ExpDettaglio.MarkupUsesStyleAlignment = True
        Me.ExpDettaglio.Name = "ExpDettaglio"
        Me.ExpDettaglio.Size = New System.Drawing.Size(1007, 26)
        Me.ExpDettaglio.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpDettaglio.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpDettaglio.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpDettaglio.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.ExpDettaglio.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpDettaglio.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpDettaglio.Style.GradientAngle = 90
        Me.ExpDettaglio.TabIndex = 135
        Me.ExpDettaglio.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.ExpDettaglio.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpDettaglio.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ExpDettaglio.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.ExpDettaglio.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpDettaglio.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.ExpDettaglio.TitleStyle.GradientAngle = 90
        Me.ExpDettaglio.TitleText = "Dettagli Contatto e Note"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtNote)
        Me.GroupPanel1.Controls.Add(Me.Line6)
        Me.GroupPanel1.Controls.Add(Me.LabelX5)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel1.IsShadowEnabled = True
        Me.GroupPanel1.Location = New System.Drawing.Point(6, 166)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(994, 62)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 135
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.txtNote.Border.Class = "TextBoxBorder"
        Me.txtNote.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNote.Location = New System.Drawing.Point(47, 8)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.PreventEnterBeep = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(914, 45)
        Me.txtNote.TabIndex = 173
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.Color.Transparent
        Me.Line6.ForeColor = System.Drawing.Color.Navy
        Me.Line6.Location = New System.Drawing.Point(38, 8)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(10, 45)
        Me.Line6.TabIndex = 172
        Me.Line6.Text = "Line6"
        Me.Line6.VerticalLine = True
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Navy
        Me.LabelX5.Image = CType(resources.GetObject("LabelX5.Image"), System.Drawing.Image)
        Me.LabelX5.Location = New System.Drawing.Point(3, 3)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(29, 28)
        Me.LabelX5.TabIndex = 171
        Me.LabelX5.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'UExtra
        '
        Me.UExtra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UExtra.BackColor = System.Drawing.Color.Transparent
        Me.UExtra.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.UExtra.Location = New System.Drawing.Point(474, 31)
        Me.UExtra.Name = "UExtra"
        Me.UExtra.SetTipoOperazione = ""
        Me.UExtra.Size = New System.Drawing.Size(526, 135)
        Me.UExtra.TabIndex = 23
        '
        'UIndirizzo
        '
        Me.UIndirizzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UIndirizzo.BackColor = System.Drawing.Color.Transparent
        Me.UIndirizzo.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.UIndirizzo.GetCodComune = ""
        Me.UIndirizzo.GetCodProvincia = "-1"
        Me.UIndirizzo.GetComune = ""
        Me.UIndirizzo.GetProvincia = ""
        Me.UIndirizzo.Location = New System.Drawing.Point(6, 31)
        Me.UIndirizzo.Name = "UIndirizzo"
        Me.UIndirizzo.SetTipoOperazione = ""
        Me.UIndirizzo.SetTitoloUC = "Indirizzo"
        Me.UIndirizzo.Size = New System.Drawing.Size(462, 131)
        Me.UIndirizzo.TabIndex = 23
        '
        'lblWait
        '
        Me.lblWait.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWait.BackColor = System.Drawing.Color.Transparent
        Me.lblWait.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.lblWait.BackgroundStyle.BackgroundImage = CType(resources.GetObject("lblWait.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.lblWait.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopRight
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
        Me.lblWait.Location = New System.Drawing.Point(188, 322)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(561, 104)
        Me.lblWait.TabIndex = 216
        Me.lblWait.Text = "... OPERAZIONE IN CORSO ATTENDERE .. "
        Me.lblWait.Visible = False
        '
        'IGridincassi
        '
        Me.IGridincassi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridincassi.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2010Blue
        Me.IGridincassi.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridincassi.BackColorOddRows = System.Drawing.Color.White
        Me.IGridincassi.BorderColor = System.Drawing.Color.Navy
        Me.IGridincassi.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.IGridincassi.ContextMenuStrip = Me.CMenuDataGridIncassi
        Me.IGridincassi.DefaultAutoGroupRow.Expanded = False
        Me.IGridincassi.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.IGridincassi.ForeColor = System.Drawing.Color.Navy
        Me.IGridincassi.ForeColorDisabled = System.Drawing.Color.Black
        Me.IGridincassi.Header.Height = 22
        Me.IGridincassi.LayoutObject.Flags = CType(119, TenTec.Windows.iGridLib.iGLayoutFlags)
        Me.IGridincassi.Location = New System.Drawing.Point(3, 61)
        Me.IGridincassi.Name = "IGridincassi"
        Me.IGridincassi.ReadOnly = True
        Me.IGridincassi.RowHeader.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2010Blue
        Me.IGridincassi.RowHeader.Visible = True
        Me.IGridincassi.RowHeader.Width = 30
        Me.IGridincassi.RowMode = True
        Me.IGridincassi.RowModeHasCurCell = True
        Me.IGridincassi.ScrollGroupRows = True
        Me.IGridincassi.SearchAsType.Mode = TenTec.Windows.iGridLib.iGSearchAsTypeMode.FirstCharacter
        Me.IGridincassi.SearchAsType.SearchCol = Nothing
        Me.IGridincassi.SelCellsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IGridincassi.SelCellsForeColor = System.Drawing.Color.Navy
        Me.IGridincassi.SelectionMode = TenTec.Windows.iGridLib.iGSelectionMode.MultiExtended
        Me.IGridincassi.SelRowsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IGridincassi.SelRowsForeColor = System.Drawing.Color.Navy
        Me.IGridincassi.Size = New System.Drawing.Size(420, 237)
        Me.IGridincassi.TabIndex = 217
        Me.IGridincassi.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        Me.IGridincassi.UIStrings.SearchWindowLabelNext = "Prossimo"
        Me.IGridincassi.UIStrings.SearchWindowLabelPrev = "Precedente"
        Me.IGridincassi.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.BeforeThumb, TenTec.Windows.iGridLib.iGActions.GoToFirstRow, -1, "Vai Alla prima Riga", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.BeforeThumb, TenTec.Windows.iGridLib.iGActions.GoToLastRow, -1, "Vai All'ultima Riga", True, Nothing)})
        Me.IGridincassi.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'CMenuDataGridIncassi
        '
        Me.CMenuDataGridIncassi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.T_InserisciNuovoServizio, Me.ToolStripSeparator5, Me.T_ModificaAssociazineServizio, Me.T_CancellaAssociazioneServizio})
        Me.CMenuDataGridIncassi.Name = "CMenuCampiDataGrid"
        Me.CMenuDataGridIncassi.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMenuDataGridIncassi.Size = New System.Drawing.Size(200, 82)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(196, 6)
        '
        'T_InserisciNuovoServizio
        '
        Me.T_InserisciNuovoServizio.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_InserisciNuovoServizio.ForeColor = System.Drawing.Color.Green
        Me.T_InserisciNuovoServizio.Image = CType(resources.GetObject("T_InserisciNuovoServizio.Image"), System.Drawing.Image)
        Me.T_InserisciNuovoServizio.Name = "T_InserisciNuovoServizio"
        Me.T_InserisciNuovoServizio.Size = New System.Drawing.Size(199, 22)
        Me.T_InserisciNuovoServizio.Text = "Inserisci Nuovo Incasso"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(196, 6)
        '
        'T_ModificaAssociazineServizio
        '
        Me.T_ModificaAssociazineServizio.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ModificaAssociazineServizio.ForeColor = System.Drawing.Color.Navy
        Me.T_ModificaAssociazineServizio.Image = CType(resources.GetObject("T_ModificaAssociazineServizio.Image"), System.Drawing.Image)
        Me.T_ModificaAssociazineServizio.Name = "T_ModificaAssociazineServizio"
        Me.T_ModificaAssociazineServizio.Size = New System.Drawing.Size(199, 22)
        Me.T_ModificaAssociazineServizio.Text = "Modifica Incasso"
        '
        'T_CancellaAssociazioneServizio
        '
        Me.T_CancellaAssociazioneServizio.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CancellaAssociazioneServizio.ForeColor = System.Drawing.Color.Red
        Me.T_CancellaAssociazioneServizio.Image = CType(resources.GetObject("T_CancellaAssociazioneServizio.Image"), System.Drawing.Image)
        Me.T_CancellaAssociazioneServizio.Name = "T_CancellaAssociazioneServizio"
        Me.T_CancellaAssociazioneServizio.Size = New System.Drawing.Size(199, 22)
        Me.T_CancellaAssociazioneServizio.Text = "Cancella Incasso"
        '
        'lblDatiIncassi
        '
        Me.lblDatiIncassi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDatiIncassi.BackColor = System.Drawing.Color.Transparent
        Me.lblDatiIncassi.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDatiIncassi.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblDatiIncassi.BackgroundStyle.BorderBottomWidth = 1
        Me.lblDatiIncassi.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDatiIncassi.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDatiIncassi.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblDatiIncassi.BackgroundStyle.BorderTopColor = System.Drawing.Color.Navy
        Me.lblDatiIncassi.BackgroundStyle.BorderTopWidth = 1
        Me.lblDatiIncassi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDatiIncassi.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatiIncassi.ForeColor = System.Drawing.Color.Navy
        Me.lblDatiIncassi.Image = CType(resources.GetObject("lblDatiIncassi.Image"), System.Drawing.Image)
        Me.lblDatiIncassi.Location = New System.Drawing.Point(3, 27)
        Me.lblDatiIncassi.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDatiIncassi.Name = "lblDatiIncassi"
        Me.lblDatiIncassi.Size = New System.Drawing.Size(418, 31)
        Me.lblDatiIncassi.TabIndex = 218
        Me.lblDatiIncassi.Text = "Incassi"
        '
        'dTotIncassi
        '
        Me.dTotIncassi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dTotIncassi.BackgroundStyle.BackColor = System.Drawing.Color.Navy
        Me.dTotIncassi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dTotIncassi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dTotIncassi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dTotIncassi.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dTotIncassi.ForeColor = System.Drawing.Color.White
        Me.dTotIncassi.Increment = 1.0R
        Me.dTotIncassi.IsInputReadOnly = True
        Me.dTotIncassi.Location = New System.Drawing.Point(314, 29)
        Me.dTotIncassi.MinValue = -9999999999.0R
        Me.dTotIncassi.Name = "dTotIncassi"
        Me.dTotIncassi.Size = New System.Drawing.Size(104, 24)
        Me.dTotIncassi.TabIndex = 225
        '
        'Panel_OperazioniINSMOD
        '
        Me.Panel_OperazioniINSMOD.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel_OperazioniINSMOD.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_OperazioniINSMOD.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.txtNoteIncasso)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Line5)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.lblPren)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Ck_AgganciaPrenotazioni)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Button_Negativo)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Button_Positivo)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.dDataIncasso_Ins)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.LabelX7)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Dins_Incasso)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.LabelX6)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Label_Titolo_Incassi)
        Me.Panel_OperazioniINSMOD.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_OperazioniINSMOD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_OperazioniINSMOD.Location = New System.Drawing.Point(235, 219)
        Me.Panel_OperazioniINSMOD.Name = "Panel_OperazioniINSMOD"
        Me.Panel_OperazioniINSMOD.Size = New System.Drawing.Size(321, 251)
        Me.Panel_OperazioniINSMOD.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_OperazioniINSMOD.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_OperazioniINSMOD.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Panel_OperazioniINSMOD.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_OperazioniINSMOD.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel_OperazioniINSMOD.Style.BorderWidth = 2
        Me.Panel_OperazioniINSMOD.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_OperazioniINSMOD.Style.GradientAngle = 90
        Me.Panel_OperazioniINSMOD.TabIndex = 228
        Me.Panel_OperazioniINSMOD.Visible = False
        '
        'txtNoteIncasso
        '
        '
        '
        '
        Me.txtNoteIncasso.Border.Class = "TextBoxBorder"
        Me.txtNoteIncasso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNoteIncasso.Location = New System.Drawing.Point(46, 126)
        Me.txtNoteIncasso.Multiline = True
        Me.txtNoteIncasso.Name = "txtNoteIncasso"
        Me.txtNoteIncasso.PreventEnterBeep = True
        Me.txtNoteIncasso.Size = New System.Drawing.Size(263, 67)
        Me.txtNoteIncasso.TabIndex = 236
        Me.txtNoteIncasso.WatermarkText = "Note"
        '
        'Line5
        '
        Me.Line5.Location = New System.Drawing.Point(43, 113)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(268, 4)
        Me.Line5.TabIndex = 235
        Me.Line5.Text = "Line5"
        '
        'lblPren
        '
        Me.lblPren.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPren.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPren.ForeColor = System.Drawing.Color.Navy
        Me.lblPren.Location = New System.Drawing.Point(250, 86)
        Me.lblPren.Name = "lblPren"
        Me.lblPren.Size = New System.Drawing.Size(60, 21)
        Me.lblPren.TabIndex = 234
        Me.lblPren.Text = " --"
        Me.lblPren.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblPren.Visible = False
        '
        'Ck_AgganciaPrenotazioni
        '
        Me.Ck_AgganciaPrenotazioni.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_AgganciaPrenotazioni.Checked = True
        Me.Ck_AgganciaPrenotazioni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ck_AgganciaPrenotazioni.CheckValue = "Y"
        Me.Ck_AgganciaPrenotazioni.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_AgganciaPrenotazioni.Location = New System.Drawing.Point(43, 84)
        Me.Ck_AgganciaPrenotazioni.Name = "Ck_AgganciaPrenotazioni"
        Me.Ck_AgganciaPrenotazioni.Size = New System.Drawing.Size(190, 23)
        Me.Ck_AgganciaPrenotazioni.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.Ck_AgganciaPrenotazioni.TabIndex = 233
        Me.Ck_AgganciaPrenotazioni.Text = "Aggancia A Prenotazioni"
        Me.Ck_AgganciaPrenotazioni.TextColor = System.Drawing.Color.Green
        '
        'Button_Negativo
        '
        Me.Button_Negativo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Negativo.ColorTable = CType(6, DevComponents.DotNetBar.eButtonColor)
        Me.Button_Negativo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Negativo.HoverImage = CType(resources.GetObject("Button_Negativo.HoverImage"), System.Drawing.Image)
        Me.Button_Negativo.Image = CType(resources.GetObject("Button_Negativo.Image"), System.Drawing.Image)
        Me.Button_Negativo.ImageTextSpacing = 10
        Me.Button_Negativo.Location = New System.Drawing.Point(79, 199)
        Me.Button_Negativo.Name = "Button_Negativo"
        Me.Button_Negativo.Size = New System.Drawing.Size(111, 48)
        Me.Button_Negativo.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.Button_Negativo.TabIndex = 232
        Me.Button_Negativo.Text = "ESCI"
        Me.Button_Negativo.TextColor = System.Drawing.Color.DarkRed
        '
        'Button_Positivo
        '
        Me.Button_Positivo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Positivo.ColorTable = CType(7, DevComponents.DotNetBar.eButtonColor)
        Me.Button_Positivo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Positivo.HoverImage = CType(resources.GetObject("Button_Positivo.HoverImage"), System.Drawing.Image)
        Me.Button_Positivo.Image = CType(resources.GetObject("Button_Positivo.Image"), System.Drawing.Image)
        Me.Button_Positivo.ImageTextSpacing = 10
        Me.Button_Positivo.Location = New System.Drawing.Point(198, 199)
        Me.Button_Positivo.Name = "Button_Positivo"
        Me.Button_Positivo.Size = New System.Drawing.Size(112, 48)
        Me.Button_Positivo.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.Button_Positivo.TabIndex = 231
        Me.Button_Positivo.Text = "SALVA"
        Me.Button_Positivo.TextColor = System.Drawing.Color.DarkGreen
        '
        'dDataIncasso_Ins
        '
        '
        '
        '
        Me.dDataIncasso_Ins.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dDataIncasso_Ins.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dDataIncasso_Ins.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dDataIncasso_Ins.ButtonDropDown.Visible = True
        Me.dDataIncasso_Ins.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataIncasso_Ins.ForeColor = System.Drawing.Color.Navy
        Me.dDataIncasso_Ins.IsPopupCalendarOpen = False
        Me.dDataIncasso_Ins.Location = New System.Drawing.Point(206, 56)
        '
        '
        '
        Me.dDataIncasso_Ins.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dDataIncasso_Ins.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataIncasso_Ins.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dDataIncasso_Ins.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dDataIncasso_Ins.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dDataIncasso_Ins.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataIncasso_Ins.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dDataIncasso_Ins.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dDataIncasso_Ins.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dDataIncasso_Ins.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dDataIncasso_Ins.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataIncasso_Ins.MonthCalendar.DisplayMonth = New Date(2015, 2, 1, 0, 0, 0, 0)
        Me.dDataIncasso_Ins.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dDataIncasso_Ins.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dDataIncasso_Ins.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dDataIncasso_Ins.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dDataIncasso_Ins.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataIncasso_Ins.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dDataIncasso_Ins.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataIncasso_Ins.MonthCalendar.TodayButtonVisible = True
        Me.dDataIncasso_Ins.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dDataIncasso_Ins.Name = "dDataIncasso_Ins"
        Me.dDataIncasso_Ins.Size = New System.Drawing.Size(104, 23)
        Me.dDataIncasso_Ins.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dDataIncasso_Ins.TabIndex = AltezzaDEttaglio
        '
        'LabelX7
        '
        Me.LabelX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Navy
        Me.LabelX7.Image = CType(resources.GetObject("LabelX7.Image"), System.Drawing.Image)
        Me.LabelX7.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX7.Location = New System.Drawing.Point(43, 59)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(147, 20)
        Me.LabelX7.TabIndex = 229
        Me.LabelX7.Text = "DATA INCASSO"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Dins_Incasso
        '
        Me.Dins_Incasso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Dins_Incasso.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.Dins_Incasso.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Dins_Incasso.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.Dins_Incasso.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Dins_Incasso.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dins_Incasso.ForeColor = System.Drawing.Color.Navy
        Me.Dins_Incasso.Increment = 1.0R
        Me.Dins_Incasso.Location = New System.Drawing.Point(206, 26)
        Me.Dins_Incasso.MinValue = -9999999999.0R
        Me.Dins_Incasso.Name = "Dins_Incasso"
        Me.Dins_Incasso.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Dins_Incasso.Size = New System.Drawing.Size(104, 24)
        Me.Dins_Incasso.TabIndex = 228
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Navy
        Me.LabelX6.Image = CType(resources.GetObject("LabelX6.Image"), System.Drawing.Image)
        Me.LabelX6.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX6.Location = New System.Drawing.Point(43, 27)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(147, 20)
        Me.LabelX6.TabIndex = 227
        Me.LabelX6.Text = "INCASSO"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label_Titolo_Incassi
        '
        Me.Label_Titolo_Incassi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_Titolo_Incassi.BackColor = System.Drawing.Color.Transparent
        Me.Label_Titolo_Incassi.BackgroundStyle.BorderBottomWidth = 1
        Me.Label_Titolo_Incassi.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.Label_Titolo_Incassi.BackgroundStyle.BorderLeftWidth = 1
        Me.Label_Titolo_Incassi.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Label_Titolo_Incassi.BackgroundStyle.BorderRightWidth = 1
        Me.Label_Titolo_Incassi.BackgroundStyle.BorderTopWidth = 1
        Me.Label_Titolo_Incassi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Label_Titolo_Incassi.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Titolo_Incassi.ForeColor = System.Drawing.Color.Navy
        Me.Label_Titolo_Incassi.Image = CType(resources.GetObject("Label_Titolo_Incassi.Image"), System.Drawing.Image)
        Me.Label_Titolo_Incassi.Location = New System.Drawing.Point(3, 9)
        Me.Label_Titolo_Incassi.Name = "Label_Titolo_Incassi"
        Me.Label_Titolo_Incassi.Size = New System.Drawing.Size(34, 238)
        Me.Label_Titolo_Incassi.TabIndex = 172
        Me.Label_Titolo_Incassi.Text = "INCASSI"
        Me.Label_Titolo_Incassi.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'Exp_DatiIncasso
        '
        Me.Exp_DatiIncasso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Exp_DatiIncasso.AnimationTime = 130
        Me.Exp_DatiIncasso.AutoScroll = True
        Me.Exp_DatiIncasso.CanvasColor = System.Drawing.SystemColors.Control
        Me.Exp_DatiIncasso.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.TopToBottom
        Me.Exp_DatiIncasso.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Exp_DatiIncasso.Controls.Add(Me.CmdCancellaIncasso)
        Me.Exp_DatiIncasso.Controls.Add(Me.CmdModIncasso)
        Me.Exp_DatiIncasso.Controls.Add(Me.CmdAddIncasso)
        Me.Exp_DatiIncasso.Controls.Add(Me.lblTotIncassi)
        Me.Exp_DatiIncasso.Controls.Add(Me.dTotIncassi)
        Me.Exp_DatiIncasso.Controls.Add(Me.lblDatiIncassi)
        Me.Exp_DatiIncasso.Controls.Add(Me.IGridincassi)
        Me.Exp_DatiIncasso.DisabledBackColor = System.Drawing.Color.Empty
        Me.Exp_DatiIncasso.ExpandButtonAlignment = DevComponents.DotNetBar.eTitleButtonAlignment.Left
        Me.Exp_DatiIncasso.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Exp_DatiIncasso.Location = New System.Drawing.Point(580, 236)
        Me.Exp_DatiIncasso.Name = "Exp_DatiIncasso"
        Me.Exp_DatiIncasso.Size = New System.Drawing.Size(429, 300)
        Me.Exp_DatiIncasso.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Exp_DatiIncasso.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Exp_DatiIncasso.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Exp_DatiIncasso.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Exp_DatiIncasso.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.Exp_DatiIncasso.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.Exp_DatiIncasso.Style.GradientAngle = 90
        Me.Exp_DatiIncasso.TabIndex = 229
        Me.Exp_DatiIncasso.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.Exp_DatiIncasso.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Exp_DatiIncasso.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Exp_DatiIncasso.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
        Me.Exp_DatiIncasso.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Exp_DatiIncasso.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Exp_DatiIncasso.TitleStyle.GradientAngle = 90
        Me.Exp_DatiIncasso.TitleText = "Dati Incasso"
        '
        'CmdCancellaIncasso
        '
        Me.CmdCancellaIncasso.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdCancellaIncasso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancellaIncasso.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.CmdCancellaIncasso, "Clicca per cancellare l'incasso selezionato")
        Me.BalloonTip1.SetBalloonText(Me.CmdCancellaIncasso, Nothing)
        Me.CmdCancellaIncasso.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdCancellaIncasso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdCancellaIncasso.DisabledImage = CType(resources.GetObject("CmdCancellaIncasso.DisabledImage"), System.Drawing.Image)
        Me.CmdCancellaIncasso.Enabled = False
        Me.CmdCancellaIncasso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancellaIncasso.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Skin
        Me.CmdCancellaIncasso.Image = CType(resources.GetObject("CmdCancellaIncasso.Image"), System.Drawing.Image)
        Me.CmdCancellaIncasso.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdCancellaIncasso.Location = New System.Drawing.Point(251, 31)
        Me.CmdCancellaIncasso.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdCancellaIncasso.Name = "CmdCancellaIncasso"
        Me.CmdCancellaIncasso.Size = New System.Drawing.Size(31, 23)
        Me.CmdCancellaIncasso.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CmdCancellaIncasso.TabIndex = 229
        Me.CmdCancellaIncasso.TabStop = False
        '
        'CmdModIncasso
        '
        Me.CmdModIncasso.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdModIncasso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdModIncasso.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.CmdModIncasso, "Clicca per modificare L'incasso Selezionato")
        Me.BalloonTip1.SetBalloonText(Me.CmdModIncasso, Nothing)
        Me.CmdModIncasso.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdModIncasso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdModIncasso.DisabledImage = CType(resources.GetObject("CmdModIncasso.DisabledImage"), System.Drawing.Image)
        Me.CmdModIncasso.Enabled = False
        Me.CmdModIncasso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdModIncasso.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Skin
        Me.CmdModIncasso.Image = CType(resources.GetObject("CmdModIncasso.Image"), System.Drawing.Image)
        Me.CmdModIncasso.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.CmdModIncasso.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdModIncasso.Location = New System.Drawing.Point(210, 32)
        Me.CmdModIncasso.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CmdModIncasso.Name = "CmdModIncasso"
        Me.CmdModIncasso.Size = New System.Drawing.Size(31, 22)
        Me.CmdModIncasso.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CmdModIncasso.TabIndex = 228
        Me.CmdModIncasso.TabStop = False
        '
        'CmdAddIncasso
        '
        Me.CmdAddIncasso.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdAddIncasso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAddIncasso.BackColor = System.Drawing.Color.Transparent
        Me.BalloonTip1.SetBalloonCaption(Me.CmdAddIncasso, "Clicca per inserire un incasso")
        Me.BalloonTip1.SetBalloonText(Me.CmdAddIncasso, Nothing)
        Me.CmdAddIncasso.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdAddIncasso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdAddIncasso.DisabledImage = CType(resources.GetObject("CmdAddIncasso.DisabledImage"), System.Drawing.Image)
        Me.CmdAddIncasso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAddIncasso.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Skin
        Me.CmdAddIncasso.Image = CType(resources.GetObject("CmdAddIncasso.Image"), System.Drawing.Image)
        Me.CmdAddIncasso.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.CmdAddIncasso.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdAddIncasso.Location = New System.Drawing.Point(169, 32)
        Me.CmdAddIncasso.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CmdAddIncasso.Name = "CmdAddIncasso"
        Me.CmdAddIncasso.Size = New System.Drawing.Size(31, 22)
        Me.CmdAddIncasso.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CmdAddIncasso.TabIndex = 227
        Me.CmdAddIncasso.TabStop = False
        '
        'lblTotIncassi
        '
        Me.lblTotIncassi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotIncassi.BackColor = System.Drawing.Color.Transparent
        Me.lblTotIncassi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTotIncassi.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotIncassi.ForeColor = System.Drawing.Color.Navy
        Me.lblTotIncassi.Image = CType(resources.GetObject("lblTotIncassi.Image"), System.Drawing.Image)
        Me.lblTotIncassi.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblTotIncassi.Location = New System.Drawing.Point(286, 33)
        Me.lblTotIncassi.Name = "lblTotIncassi"
        Me.lblTotIncassi.Size = New System.Drawing.Size(22, 20)
        Me.lblTotIncassi.TabIndex = 226
        Me.lblTotIncassi.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'BalloonTip1
        '
        Me.BalloonTip1.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
        Me.BalloonTip1.AutoCloseTimeOut = 15
        Me.BalloonTip1.BalloonFocus = True
        Me.BalloonTip1.CaptionIcon = CType(resources.GetObject("BalloonTip1.CaptionIcon"), System.Drawing.Icon)
        Me.BalloonTip1.ShowBalloonOnFocus = True
        '
        'UcEnti
        '
        Me.UcEnti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UcEnti.BackColor = System.Drawing.Color.Transparent
        Me.UcEnti.Location = New System.Drawing.Point(637, 43)
        Me.UcEnti.Name = "UcEnti"
        Me.UcEnti.SetTipoOperazione = ""
        Me.UcEnti.Size = New System.Drawing.Size(371, 82)
        Me.UcEnti.TabIndex = 79
        '
        'UAnagraficaCli
        '
        Me.UAnagraficaCli.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UAnagraficaCli.BackColor = System.Drawing.Color.Transparent
        Me.UAnagraficaCli.Location = New System.Drawing.Point(0, 43)
        Me.UAnagraficaCli.Name = "UAnagraficaCli"
        Me.UAnagraficaCli.SetExecRaiseEvent = False
        Me.UAnagraficaCli.SetTipoOperazione = ""
        Me.UAnagraficaCli.Size = New System.Drawing.Size(631, 82)
        Me.UAnagraficaCli.TabIndex = 75
        '
        'FrmAnagraficaCli2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 545)
        Me.Controls.Add(Me.Panel_OperazioniINSMOD)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.Exp_DatiIncasso)
        Me.Controls.Add(Me.ExpDettaglio)
        Me.Controls.Add(Me.PanelFiltriRicerca)
        Me.Controls.Add(Me.GrBox)
        Me.Controls.Add(Me.Line_Griglia)
        Me.Controls.Add(Me.LabelXGrid)
        Me.Controls.Add(Me.DgvClienti)
        Me.Controls.Add(Me.UcEnti)
        Me.Controls.Add(Me.UAnagraficaCli)
        Me.Controls.Add(Me.ToolStrip)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAnagraficaCli2"
        Me.Text = "Anagrafica Clienti"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.PanelFiltriRicerca.ResumeLayout(False)
        CType(Me.DgvClienti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuDataGrid.ResumeLayout(False)
        Me.GrBox.ResumeLayout(False)
        CType(Me.dCaparra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ExpDettaglio.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.IGridincassi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuDataGridIncassi.ResumeLayout(False)
        CType(Me.dTotIncassi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_OperazioniINSMOD.ResumeLayout(False)
        CType(Me.dDataIncasso_Ins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dins_Incasso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Exp_DatiIncasso.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
