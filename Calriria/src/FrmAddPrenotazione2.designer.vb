Partial Class FrmAddPrenotazione2
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddPrenotazione2))
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tsalva = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TConsegnaTutto = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_stampa = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Tesci = New System.Windows.Forms.ToolStripButton()
        Me.ComboCliente = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.cmdNote = New DevComponents.DotNetBar.ButtonX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.P1 = New System.Windows.Forms.PictureBox()
        Me.DpercSconto = New DevComponents.Editors.DoubleInput()
        Me.cmdNuovo = New DevComponents.DotNetBar.ButtonX()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.CkPrenotazioniEvase = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TInserisciDaPreno = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_EliminaCodiciSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMenuDataGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_ConsegnaSingolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_ModificaCodBarra_InCons = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_CopiaCodiceBarra = New System.Windows.Forms.ToolStripMenuItem()
        Me.IGridPrenotazione = New TenTec.Windows.iGridLib.iGrid("YOUR-IGRID-LICENSE-KEY")
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TInserisci = New System.Windows.Forms.ToolStripButton()
        Me.TCancella = New System.Windows.Forms.ToolStripButton()
        Me.TConsenga = New System.Windows.Forms.ToolStripButton()
        Me.TSalva_Esci = New System.Windows.Forms.ToolStripButton()
        Me.TRipara = New System.Windows.Forms.ToolStripButton()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.p_Note = New System.Windows.Forms.PictureBox()
        Me.lblDatiIncassi = New DevComponents.DotNetBar.LabelX()
        Me.IGridincassi = New TenTec.Windows.iGridLib.iGrid("YOUR-IGRID-LICENSE-KEY")
        Me.CMenuDataGridIncassi = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_InserisciNuovoServizio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_ModificaAssociazineServizio = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_CancellaAssociazioneServizio = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.CmdCancellaIncasso = New DevComponents.DotNetBar.ButtonX()
        Me.CmdModIncasso = New DevComponents.DotNetBar.ButtonX()
        Me.CmdAddIncasso = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dCaparra = New DevComponents.Editors.DoubleInput()
        Me.Line3 = New DevComponents.DotNetBar.Controls.Line()
        Me.Line4 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dTotPren = New DevComponents.Editors.DoubleInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dIncassi = New DevComponents.Editors.DoubleInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.dAvere = New DevComponents.Editors.DoubleInput()
        Me.Line_Griglia = New DevComponents.DotNetBar.Controls.Line()
        Me.Panel_OperazioniINSMOD = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Negativo = New DevComponents.DotNetBar.ButtonX()
        Me.Button_Positivo = New DevComponents.DotNetBar.ButtonX()
        Me.dDataIncasso_Ins = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.Dins_Incasso = New DevComponents.Editors.DoubleInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.Label_Titolo_Incassi = New DevComponents.DotNetBar.LabelX()
        Me.lblNoteCliente = New DevComponents.DotNetBar.LabelX()
        Me.PanelNOTE = New DevComponents.DotNetBar.PanelEx()
        Me.TxtNoteCliente = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdEsciNote = New DevComponents.DotNetBar.ButtonX()
        Me.CmdSalvanote = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelXWait = New DevComponents.DotNetBar.LabelX()
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.dTotInConsegna = New DevComponents.Editors.DoubleInput()
        Me.UExtra = New Calriria.UcExtra()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DpercSconto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuDataGrid.SuspendLayout()
        CType(Me.IGridPrenotazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip.SuspendLayout()
        CType(Me.p_Note, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGridincassi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuDataGridIncassi.SuspendLayout()
        Me.GrBox.SuspendLayout()
        CType(Me.dCaparra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dTotPren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dIncassi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dAvere, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_OperazioniINSMOD.SuspendLayout()
        CType(Me.dDataIncasso_Ins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dins_Incasso, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNOTE.SuspendLayout()
        CType(Me.dTotInConsegna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 44)
        '
        'Tsalva
        '
        Me.Tsalva.AutoToolTip = False
        Me.Tsalva.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tsalva.ForeColor = System.Drawing.Color.DarkGreen
        Me.Tsalva.Image = CType(resources.GetObject("Tsalva.Image"), System.Drawing.Image)
        Me.Tsalva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tsalva.Name = "Tsalva"
        Me.Tsalva.Size = New System.Drawing.Size(48, 41)
        Me.SuperTooltip.SetSuperTooltip(Me.Tsalva, New DevComponents.DotNetBar.SuperTooltipInfo("", "salva senza chiudera la maschera prenotazioni", "", Nothing, CType(resources.GetObject("Tsalva.SuperTooltip"), System.Drawing.Image), CType(13, DevComponents.DotNetBar.eTooltipColor)))
        Me.Tsalva.Text = "Salva"
        Me.Tsalva.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 44)
        '
        'TConsegnaTutto
        '
        Me.TConsegnaTutto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TConsegnaTutto.ForeColor = System.Drawing.Color.DarkGreen
        Me.TConsegnaTutto.Image = CType(resources.GetObject("TConsegnaTutto.Image"), System.Drawing.Image)
        Me.TConsegnaTutto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TConsegnaTutto.Name = "TConsegnaTutto"
        Me.TConsegnaTutto.Size = New System.Drawing.Size(124, 41)
        Me.TConsegnaTutto.Text = "Consegna Tutto"
        Me.TConsegnaTutto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 44)
        '
        'T_stampa
        '
        Me.T_stampa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_stampa.ForeColor = System.Drawing.Color.Navy
        Me.T_stampa.Image = CType(resources.GetObject("T_stampa.Image"), System.Drawing.Image)
        Me.T_stampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_stampa.Name = "T_stampa"
        Me.T_stampa.Size = New System.Drawing.Size(65, 41)
        Me.T_stampa.Text = "Stampa"
        Me.T_stampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 44)
        '
        'Tesci
        '
        Me.Tesci.AutoToolTip = False
        Me.Tesci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tesci.ForeColor = System.Drawing.Color.Red
        Me.Tesci.Image = CType(resources.GetObject("Tesci.Image"), System.Drawing.Image)
        Me.Tesci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tesci.Name = "Tesci"
        Me.Tesci.Size = New System.Drawing.Size(38, 41)
        Me.SuperTooltip.SetSuperTooltip(Me.Tesci, New DevComponents.DotNetBar.SuperTooltipInfo("Cancella", "", "Clicca per uscire dalla maschera ""NUOVA PRENOTAZIONE""<br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>Attenzione" & Global.Microsoft.VisualBasic.ChrW(32) & "</b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Even" & _
                "tuali modifiche/Inserimenti non verranno salvati", CType(resources.GetObject("Tesci.SuperTooltip"), System.Drawing.Image), Nothing, CType(4, DevComponents.DotNetBar.eTooltipColor)))
        Me.Tesci.Text = "Esci"
        Me.Tesci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ComboCliente
        '
        Me.ComboCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboCliente.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboCliente.DisabledForeColor = System.Drawing.Color.Navy
        Me.ComboCliente.DisplayMember = "Text"
        Me.ComboCliente.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboCliente.ForeColor = System.Drawing.Color.Navy
        Me.ComboCliente.FormattingEnabled = True
        Me.ComboCliente.ItemHeight = 15
        Me.ComboCliente.Location = New System.Drawing.Point(186, 5)
        Me.ComboCliente.Name = "ComboCliente"
        Me.ComboCliente.Size = New System.Drawing.Size(438, 21)
        Me.ComboCliente.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ComboCliente.TabIndex = 6
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 44)
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.BackColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.CanvasColor = System.Drawing.Color.Transparent
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.cmdNote)
        Me.GroupPanel1.Controls.Add(Me.Label5)
        Me.GroupPanel1.Controls.Add(Me.P1)
        Me.GroupPanel1.Controls.Add(Me.DpercSconto)
        Me.GroupPanel1.Controls.Add(Me.cmdNuovo)
        Me.GroupPanel1.Controls.Add(Me.Line1)
        Me.GroupPanel1.Controls.Add(Me.lblTitolo)
        Me.GroupPanel1.Controls.Add(Me.ComboCliente)
        Me.GroupPanel1.Controls.Add(Me.CkPrenotazioniEvase)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 46)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(636, 72)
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
        Me.GroupPanel1.TabIndex = 52
        '
        'cmdNote
        '
        Me.cmdNote.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNote.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdNote.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNote.Image = CType(resources.GetObject("cmdNote.Image"), System.Drawing.Image)
        Me.cmdNote.Location = New System.Drawing.Point(434, 32)
        Me.cmdNote.Name = "cmdNote"
        Me.cmdNote.Size = New System.Drawing.Size(77, 34)
        Me.cmdNote.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdNote.TabIndex = 240
        Me.cmdNote.TextColor = System.Drawing.Color.Navy
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(183, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 17)
        Me.Label5.TabIndex = 238
        Me.Label5.Text = "% Sconto"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P1
        '
        Me.P1.Image = CType(resources.GetObject("P1.Image"), System.Drawing.Image)
        Me.P1.Location = New System.Drawing.Point(255, 40)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(19, 20)
        Me.P1.TabIndex = 239
        Me.P1.TabStop = False
        '
        'DpercSconto
        '
        '
        '
        '
        Me.DpercSconto.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DpercSconto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DpercSconto.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.DpercSconto.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DpercSconto.DisabledForeColor = System.Drawing.Color.Navy
        Me.DpercSconto.Enabled = False
        Me.DpercSconto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DpercSconto.Increment = 1.0R
        Me.DpercSconto.Location = New System.Drawing.Point(280, 39)
        Me.DpercSconto.MaxValue = 100.0R
        Me.DpercSconto.MinValue = 0.0R
        Me.DpercSconto.Name = "DpercSconto"
        Me.DpercSconto.Size = New System.Drawing.Size(67, 24)
        Me.DpercSconto.TabIndex = 237
        '
        'cmdNuovo
        '
        Me.cmdNuovo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdNuovo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNuovo.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.cmdNuovo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNuovo.Image = CType(resources.GetObject("cmdNuovo.Image"), System.Drawing.Image)
        Me.cmdNuovo.Location = New System.Drawing.Point(517, 32)
        Me.cmdNuovo.Name = "cmdNuovo"
        Me.cmdNuovo.Size = New System.Drawing.Size(107, 34)
        Me.cmdNuovo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdNuovo.TabIndex = 223
        Me.cmdNuovo.Text = "&Nuovo Cliente"
        Me.cmdNuovo.TextColor = System.Drawing.Color.Green
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(38, 1)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(10, 59)
        Me.Line1.TabIndex = 174
        Me.Line1.Text = "Line4"
        Me.Line1.VerticalLine = True
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(3, -3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(29, 45)
        Me.lblTitolo.TabIndex = 172
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'CkPrenotazioniEvase
        '
        Me.CkPrenotazioniEvase.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CkPrenotazioniEvase.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkPrenotazioniEvase.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPrenotazioniEvase.Location = New System.Drawing.Point(54, 33)
        Me.CkPrenotazioniEvase.Name = "CkPrenotazioniEvase"
        Me.CkPrenotazioniEvase.Size = New System.Drawing.Size(148, 29)
        Me.CkPrenotazioniEvase.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkPrenotazioniEvase.TabIndex = 5
        Me.CkPrenotazioniEvase.Text = "Visualizza Anche " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Le Righe Evase"
        Me.CkPrenotazioniEvase.TextColor = System.Drawing.Color.Maroon
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(54, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(110, 19)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Nominativo Cliente"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 44)
        '
        'TInserisciDaPreno
        '
        Me.TInserisciDaPreno.AutoToolTip = False
        Me.TInserisciDaPreno.Enabled = False
        Me.TInserisciDaPreno.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInserisciDaPreno.ForeColor = System.Drawing.Color.Navy
        Me.TInserisciDaPreno.Image = CType(resources.GetObject("TInserisciDaPreno.Image"), System.Drawing.Image)
        Me.TInserisciDaPreno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TInserisciDaPreno.Name = "TInserisciDaPreno"
        Me.TInserisciDaPreno.Size = New System.Drawing.Size(123, 41)
        Me.SuperTooltip.SetSuperTooltip(Me.TInserisciDaPreno, New DevComponents.DotNetBar.SuperTooltipInfo("", "Inserimento x Libro", "", Nothing, CType(resources.GetObject("TInserisciDaPreno.SuperTooltip"), System.Drawing.Image), CType(17, DevComponents.DotNetBar.eTooltipColor)))
        Me.TInserisciDaPreno.Text = "Ins. da &Adozioni"
        Me.TInserisciDaPreno.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(264, 6)
        '
        'T_EliminaCodiciSel
        '
        Me.T_EliminaCodiciSel.Enabled = False
        Me.T_EliminaCodiciSel.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_EliminaCodiciSel.ForeColor = System.Drawing.Color.Red
        Me.T_EliminaCodiciSel.Image = CType(resources.GetObject("T_EliminaCodiciSel.Image"), System.Drawing.Image)
        Me.T_EliminaCodiciSel.Name = "T_EliminaCodiciSel"
        Me.T_EliminaCodiciSel.Size = New System.Drawing.Size(267, 26)
        Me.T_EliminaCodiciSel.Text = "Cancella Riga"
        '
        'CMenuDataGrid
        '
        Me.CMenuDataGrid.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMenuDataGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_EliminaCodiciSel, Me.ToolStripMenuItem2, Me.T_ConsegnaSingolo, Me.ToolStripSeparator10, Me.T_ModificaCodBarra_InCons, Me.ToolStripSeparator1, Me.T_CopiaCodiceBarra})
        Me.CMenuDataGrid.Name = "CMenuCampiDataGrid"
        Me.CMenuDataGrid.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMenuDataGrid.Size = New System.Drawing.Size(268, 126)
        '
        'T_ConsegnaSingolo
        '
        Me.T_ConsegnaSingolo.Enabled = False
        Me.T_ConsegnaSingolo.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ConsegnaSingolo.ForeColor = System.Drawing.Color.Navy
        Me.T_ConsegnaSingolo.Image = CType(resources.GetObject("T_ConsegnaSingolo.Image"), System.Drawing.Image)
        Me.T_ConsegnaSingolo.Name = "T_ConsegnaSingolo"
        Me.T_ConsegnaSingolo.Size = New System.Drawing.Size(267, 26)
        Me.T_ConsegnaSingolo.Text = "Consegna Singolo"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(264, 6)
        '
        'T_ModificaCodBarra_InCons
        '
        Me.T_ModificaCodBarra_InCons.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ModificaCodBarra_InCons.ForeColor = System.Drawing.Color.Red
        Me.T_ModificaCodBarra_InCons.Image = CType(resources.GetObject("T_ModificaCodBarra_InCons.Image"), System.Drawing.Image)
        Me.T_ModificaCodBarra_InCons.Name = "T_ModificaCodBarra_InCons"
        Me.T_ModificaCodBarra_InCons.Size = New System.Drawing.Size(267, 26)
        Me.T_ModificaCodBarra_InCons.Text = "Modifica ISBN in Consegna"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(264, 6)
        '
        'T_CopiaCodiceBarra
        '
        Me.T_CopiaCodiceBarra.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CopiaCodiceBarra.ForeColor = System.Drawing.Color.Navy
        Me.T_CopiaCodiceBarra.Image = CType(resources.GetObject("T_CopiaCodiceBarra.Image"), System.Drawing.Image)
        Me.T_CopiaCodiceBarra.Name = "T_CopiaCodiceBarra"
        Me.T_CopiaCodiceBarra.Size = New System.Drawing.Size(267, 26)
        Me.T_CopiaCodiceBarra.Text = "Copia Codice Barra"
        '
        'IGridPrenotazione
        '
        Me.IGridPrenotazione.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridPrenotazione.Appearance = CType(1, TenTec.Windows.iGridLib.iGControlPaintAppearance)
        Me.IGridPrenotazione.BorderColor = System.Drawing.Color.Navy
        Me.IGridPrenotazione.BorderStyle = CType(2, TenTec.Windows.iGridLib.iGBorderStyle)
        Me.IGridPrenotazione.ContextMenuStrip = Me.CMenuDataGrid
        Me.IGridPrenotazione.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridPrenotazione.Header.Height = 27
        Me.IGridPrenotazione.Location = New System.Drawing.Point(0, 284)
        Me.IGridPrenotazione.Name = "IGridPrenotazione"
        Me.IGridPrenotazione.RowMode = True
        Me.IGridPrenotazione.RowSelectionInCellMode = CType(1, TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes)
        Me.IGridPrenotazione.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridPrenotazione.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridPrenotazione.Size = New System.Drawing.Size(1085, 273)
        Me.IGridPrenotazione.TabIndex = 50
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TInserisci, Me.TInserisciDaPreno, Me.ToolStripSeparator6, Me.TCancella, Me.ToolStripSeparator2, Me.TConsenga, Me.TConsegnaTutto, Me.ToolStripSeparator5, Me.TSalva_Esci, Me.Tsalva, Me.ToolStripSeparator3, Me.T_stampa, Me.ToolStripSeparator7, Me.Tesci, Me.ToolStripSeparator4, Me.TRipara})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1089, 44)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 51
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'TInserisci
        '
        Me.TInserisci.AutoToolTip = False
        Me.TInserisci.Enabled = False
        Me.TInserisci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInserisci.ForeColor = System.Drawing.Color.Navy
        Me.TInserisci.Image = CType(resources.GetObject("TInserisci.Image"), System.Drawing.Image)
        Me.TInserisci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TInserisci.Name = "TInserisci"
        Me.TInserisci.Size = New System.Drawing.Size(90, 41)
        Me.SuperTooltip.SetSuperTooltip(Me.TInserisci, New DevComponents.DotNetBar.SuperTooltipInfo("Cerca", "", "Clicca sul pulsante per avviare la ricerca dei <b> Libri</b> che si intende <b> " & _
                "inserire</b> nella prenotazione corrente", CType(resources.GetObject("TInserisci.SuperTooltip"), System.Drawing.Image), Nothing, CType(13, DevComponents.DotNetBar.eTooltipColor), True, True, New System.Drawing.Size(200, 120)))
        Me.TInserisci.Text = "Ins. x &Libro"
        Me.TInserisci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TCancella
        '
        Me.TCancella.AutoToolTip = False
        Me.TCancella.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TCancella.ForeColor = System.Drawing.Color.Red
        Me.TCancella.Image = CType(resources.GetObject("TCancella.Image"), System.Drawing.Image)
        Me.TCancella.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TCancella.Name = "TCancella"
        Me.TCancella.Size = New System.Drawing.Size(68, 41)
        Me.SuperTooltip.SetSuperTooltip(Me.TCancella, New DevComponents.DotNetBar.SuperTooltipInfo("Cancella", "", "Clicca per uscire dalla maschera ""NUOVA PRENOTAZIONE""<br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<b>Attenzione" & Global.Microsoft.VisualBasic.ChrW(32) & "</b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Even" & _
                "tuali modifiche/Inserimenti non verranno salvati", CType(resources.GetObject("TCancella.SuperTooltip"), System.Drawing.Image), Nothing, CType(4, DevComponents.DotNetBar.eTooltipColor), True, True, New System.Drawing.Size(220, 100)))
        Me.TCancella.Text = "Cancella"
        Me.TCancella.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TConsenga
        '
        Me.TConsenga.AutoToolTip = False
        Me.TConsenga.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TConsenga.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TConsenga.Image = CType(resources.GetObject("TConsenga.Image"), System.Drawing.Image)
        Me.TConsenga.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TConsenga.Name = "TConsenga"
        Me.TConsenga.Size = New System.Drawing.Size(136, 41)
        Me.SuperTooltip.SetSuperTooltip(Me.TConsenga, New DevComponents.DotNetBar.SuperTooltipInfo("Consegna Singolo", "", "Dichiara  la riga selezionata come Consegnata ", CType(resources.GetObject("TConsenga.SuperTooltip"), System.Drawing.Image), Nothing, CType(1, DevComponents.DotNetBar.eTooltipColor)))
        Me.TConsenga.Text = "Consegna Singolo"
        Me.TConsenga.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSalva_Esci
        '
        Me.TSalva_Esci.AutoToolTip = False
        Me.TSalva_Esci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSalva_Esci.ForeColor = System.Drawing.Color.Navy
        Me.TSalva_Esci.Image = CType(resources.GetObject("TSalva_Esci.Image"), System.Drawing.Image)
        Me.TSalva_Esci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSalva_Esci.Name = "TSalva_Esci"
        Me.TSalva_Esci.Size = New System.Drawing.Size(104, 41)
        Me.SuperTooltip.SetSuperTooltip(Me.TSalva_Esci, New DevComponents.DotNetBar.SuperTooltipInfo("", "Salva Ed  chiudi la maschera prenotazioni", "", Nothing, CType(resources.GetObject("TSalva_Esci.SuperTooltip"), System.Drawing.Image), CType(1, DevComponents.DotNetBar.eTooltipColor)))
        Me.TSalva_Esci.Text = "Salva Ed  Esci"
        Me.TSalva_Esci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TRipara
        '
        Me.TRipara.Enabled = False
        Me.TRipara.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TRipara.ForeColor = System.Drawing.Color.Maroon
        Me.TRipara.Image = CType(resources.GetObject("TRipara.Image"), System.Drawing.Image)
        Me.TRipara.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TRipara.Name = "TRipara"
        Me.TRipara.Size = New System.Drawing.Size(56, 41)
        Me.TRipara.Text = "Ripara"
        Me.TRipara.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, CType(17, DevComponents.DotNetBar.eTooltipColor))
        Me.SuperTooltip.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        '
        'p_Note
        '
        Me.p_Note.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_Note.Image = CType(resources.GetObject("p_Note.Image"), System.Drawing.Image)
        Me.p_Note.Location = New System.Drawing.Point(1009, 0)
        Me.p_Note.Name = "p_Note"
        Me.p_Note.Size = New System.Drawing.Size(72, 42)
        Me.p_Note.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.SuperTooltip.SetSuperTooltip(Me.p_Note, New DevComponents.DotNetBar.SuperTooltipInfo("", "Doppio CLick per accedere alle note del Cliente", "", Nothing, CType(resources.GetObject("p_Note.SuperTooltip"), System.Drawing.Image), CType(13, DevComponents.DotNetBar.eTooltipColor)))
        Me.p_Note.TabIndex = 233
        Me.p_Note.TabStop = False
        Me.p_Note.Visible = False
        '
        'lblDatiIncassi
        '
        Me.lblDatiIncassi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDatiIncassi.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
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
        Me.lblDatiIncassi.Location = New System.Drawing.Point(642, 88)
        Me.lblDatiIncassi.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDatiIncassi.Name = "lblDatiIncassi"
        Me.lblDatiIncassi.Size = New System.Drawing.Size(443, 30)
        Me.lblDatiIncassi.TabIndex = 220
        Me.lblDatiIncassi.Text = "Dati Incassi e Dare/Avere"
        '
        'IGridincassi
        '
        Me.IGridincassi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridincassi.Appearance = CType(1, TenTec.Windows.iGridLib.iGControlPaintAppearance)
        Me.IGridincassi.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridincassi.BackColorOddRows = System.Drawing.Color.White
        Me.IGridincassi.BorderColor = System.Drawing.Color.Navy
        Me.IGridincassi.BorderStyle = CType(2, TenTec.Windows.iGridLib.iGBorderStyle)
        Me.IGridincassi.ContextMenuStrip = Me.CMenuDataGridIncassi
        Me.IGridincassi.DefaultAutoGroupRow.Expanded = False
        Me.IGridincassi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.IGridincassi.ForeColor = System.Drawing.Color.Navy
        Me.IGridincassi.ForeColorDisabled = System.Drawing.Color.Black
        Me.IGridincassi.Header.Height = 25
        Me.IGridincassi.LayoutObject.Flags = CType(119, TenTec.Windows.iGridLib.iGLayoutFlags)
        Me.IGridincassi.Location = New System.Drawing.Point(642, 121)
        Me.IGridincassi.Name = "IGridincassi"
        Me.IGridincassi.ReadOnly = True
        Me.IGridincassi.RowHeader.Appearance = CType(1, TenTec.Windows.iGridLib.iGControlPaintAppearance)
        Me.IGridincassi.RowHeader.Visible = True
        Me.IGridincassi.RowHeader.Width = 30
        Me.IGridincassi.RowMode = True
        Me.IGridincassi.RowModeHasCurCell = True
        Me.IGridincassi.ScrollGroupRows = True
        Me.IGridincassi.SearchAsType.Mode = CType(2, TenTec.Windows.iGridLib.iGSearchAsTypeMode)
        Me.IGridincassi.SearchAsType.SearchCol = Nothing
        Me.IGridincassi.SelCellsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IGridincassi.SelCellsForeColor = System.Drawing.Color.Navy
        Me.IGridincassi.SelectionMode = CType(3, TenTec.Windows.iGridLib.iGSelectionMode)
        Me.IGridincassi.SelRowsBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.IGridincassi.SelRowsForeColor = System.Drawing.Color.Navy
        Me.IGridincassi.Size = New System.Drawing.Size(443, 92)
        Me.IGridincassi.TabIndex = 219
        Me.IGridincassi.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        Me.IGridincassi.UIStrings.SearchWindowLabelNext = "Prossimo"
        Me.IGridincassi.UIStrings.SearchWindowLabelPrev = "Precedente"
        Me.IGridincassi.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(CType(1, TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign), CType(15, TenTec.Windows.iGridLib.iGActions), -1, "Collapse All", False, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(CType(1, TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign), CType(14, TenTec.Windows.iGridLib.iGActions), -1, "Expand All", False, Nothing)})
        Me.IGridincassi.VScrollBar.Visibility = CType(1, TenTec.Windows.iGridLib.iGScrollBarVisibility)
        '
        'CMenuDataGridIncassi
        '
        Me.CMenuDataGridIncassi.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CMenuDataGridIncassi.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.T_InserisciNuovoServizio, Me.ToolStripSeparator9, Me.T_ModificaAssociazineServizio, Me.T_CancellaAssociazioneServizio})
        Me.CMenuDataGridIncassi.Name = "CMenuCampiDataGrid"
        Me.CMenuDataGridIncassi.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMenuDataGridIncassi.Size = New System.Drawing.Size(241, 94)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(237, 6)
        '
        'T_InserisciNuovoServizio
        '
        Me.T_InserisciNuovoServizio.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_InserisciNuovoServizio.ForeColor = System.Drawing.Color.Green
        Me.T_InserisciNuovoServizio.Image = CType(resources.GetObject("T_InserisciNuovoServizio.Image"), System.Drawing.Image)
        Me.T_InserisciNuovoServizio.Name = "T_InserisciNuovoServizio"
        Me.T_InserisciNuovoServizio.Size = New System.Drawing.Size(240, 26)
        Me.T_InserisciNuovoServizio.Text = "Inserisci Nuovo Incasso"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(237, 6)
        '
        'T_ModificaAssociazineServizio
        '
        Me.T_ModificaAssociazineServizio.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ModificaAssociazineServizio.ForeColor = System.Drawing.Color.Navy
        Me.T_ModificaAssociazineServizio.Image = CType(resources.GetObject("T_ModificaAssociazineServizio.Image"), System.Drawing.Image)
        Me.T_ModificaAssociazineServizio.Name = "T_ModificaAssociazineServizio"
        Me.T_ModificaAssociazineServizio.Size = New System.Drawing.Size(240, 26)
        Me.T_ModificaAssociazineServizio.Text = "Modifica Incasso"
        '
        'T_CancellaAssociazioneServizio
        '
        Me.T_CancellaAssociazioneServizio.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CancellaAssociazioneServizio.ForeColor = System.Drawing.Color.Red
        Me.T_CancellaAssociazioneServizio.Image = CType(resources.GetObject("T_CancellaAssociazioneServizio.Image"), System.Drawing.Image)
        Me.T_CancellaAssociazioneServizio.Name = "T_CancellaAssociazioneServizio"
        Me.T_CancellaAssociazioneServizio.Size = New System.Drawing.Size(240, 26)
        Me.T_CancellaAssociazioneServizio.Text = "Cancella Incasso"
        '
        'GrBox
        '
        Me.GrBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBox.BackColor = System.Drawing.Color.Transparent
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.CmdCancellaIncasso)
        Me.GrBox.Controls.Add(Me.CmdModIncasso)
        Me.GrBox.Controls.Add(Me.CmdAddIncasso)
        Me.GrBox.Controls.Add(Me.LabelX2)
        Me.GrBox.Controls.Add(Me.dCaparra)
        Me.GrBox.Controls.Add(Me.Line3)
        Me.GrBox.Controls.Add(Me.Line4)
        Me.GrBox.Controls.Add(Me.LabelX3)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.IsShadowEnabled = True
        Me.GrBox.Location = New System.Drawing.Point(642, 43)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(447, 39)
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
        Me.GrBox.TabIndex = 221
        '
        'CmdCancellaIncasso
        '
        Me.CmdCancellaIncasso.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdCancellaIncasso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancellaIncasso.BackColor = System.Drawing.Color.Transparent
        Me.CmdCancellaIncasso.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.CmdCancellaIncasso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdCancellaIncasso.Enabled = False
        Me.CmdCancellaIncasso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancellaIncasso.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdCancellaIncasso.Image = CType(resources.GetObject("CmdCancellaIncasso.Image"), System.Drawing.Image)
        Me.CmdCancellaIncasso.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.CmdCancellaIncasso.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdCancellaIncasso.Location = New System.Drawing.Point(405, 2)
        Me.CmdCancellaIncasso.Margin = New System.Windows.Forms.Padding(5)
        Me.CmdCancellaIncasso.Name = "CmdCancellaIncasso"
        Me.CmdCancellaIncasso.Size = New System.Drawing.Size(31, 31)
        Me.CmdCancellaIncasso.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdCancellaIncasso.TabIndex = 181
        Me.CmdCancellaIncasso.TabStop = False
        '
        'CmdModIncasso
        '
        Me.CmdModIncasso.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdModIncasso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdModIncasso.BackColor = System.Drawing.Color.Transparent
        Me.CmdModIncasso.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.CmdModIncasso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdModIncasso.Enabled = False
        Me.CmdModIncasso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdModIncasso.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdModIncasso.Image = CType(resources.GetObject("CmdModIncasso.Image"), System.Drawing.Image)
        Me.CmdModIncasso.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.CmdModIncasso.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdModIncasso.Location = New System.Drawing.Point(364, 3)
        Me.CmdModIncasso.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CmdModIncasso.Name = "CmdModIncasso"
        Me.CmdModIncasso.Size = New System.Drawing.Size(31, 30)
        Me.CmdModIncasso.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdModIncasso.TabIndex = 180
        Me.CmdModIncasso.TabStop = False
        '
        'CmdAddIncasso
        '
        Me.CmdAddIncasso.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdAddIncasso.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdAddIncasso.BackColor = System.Drawing.Color.Transparent
        Me.CmdAddIncasso.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.CmdAddIncasso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdAddIncasso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAddIncasso.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdAddIncasso.Image = CType(resources.GetObject("CmdAddIncasso.Image"), System.Drawing.Image)
        Me.CmdAddIncasso.ImageFixedSize = New System.Drawing.Size(16, 16)
        Me.CmdAddIncasso.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdAddIncasso.Location = New System.Drawing.Point(323, 3)
        Me.CmdAddIncasso.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.CmdAddIncasso.Name = "CmdAddIncasso"
        Me.CmdAddIncasso.Size = New System.Drawing.Size(31, 30)
        Me.CmdAddIncasso.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdAddIncasso.TabIndex = 179
        Me.CmdAddIncasso.TabStop = False
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX2.Location = New System.Drawing.Point(54, 7)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(104, 23)
        Me.LabelX2.TabIndex = 178
        Me.LabelX2.Text = "Caparra"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dCaparra
        '
        '
        '
        '
        Me.dCaparra.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dCaparra.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dCaparra.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dCaparra.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dCaparra.DisabledForeColor = System.Drawing.Color.Navy
        Me.dCaparra.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dCaparra.Increment = 1.0R
        Me.dCaparra.Location = New System.Drawing.Point(164, 4)
        Me.dCaparra.MinValue = 0.0R
        Me.dCaparra.Name = "dCaparra"
        Me.dCaparra.Size = New System.Drawing.Size(80, 27)
        Me.dCaparra.TabIndex = 177
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Transparent
        Me.Line3.ForeColor = System.Drawing.Color.Navy
        Me.Line3.Location = New System.Drawing.Point(37, 7)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(10, 23)
        Me.Line3.TabIndex = 172
        Me.Line3.Text = "Line4"
        Me.Line3.VerticalLine = True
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
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Image = CType(resources.GetObject("LabelX3.Image"), System.Drawing.Image)
        Me.LabelX3.Location = New System.Drawing.Point(3, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(29, 28)
        Me.LabelX3.TabIndex = 171
        Me.LabelX3.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'dTotPren
        '
        Me.dTotPren.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dTotPren.BackgroundStyle.BackColor = System.Drawing.Color.Green
        Me.dTotPren.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dTotPren.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dTotPren.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dTotPren.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dTotPren.ForeColor = System.Drawing.Color.White
        Me.dTotPren.Increment = 1.0R
        Me.dTotPren.IsInputReadOnly = True
        Me.dTotPren.Location = New System.Drawing.Point(1009, 90)
        Me.dTotPren.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.dTotPren.MinValue = 0.0R
        Me.dTotPren.Name = "dTotPren"
        Me.dTotPren.Size = New System.Drawing.Size(76, 28)
        Me.dTotPren.TabIndex = 222
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Navy
        Me.LabelX5.Image = CType(resources.GetObject("LabelX5.Image"), System.Drawing.Image)
        Me.LabelX5.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX5.Location = New System.Drawing.Point(908, 93)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(95, 18)
        Me.LabelX5.TabIndex = 224
        Me.LabelX5.Text = "Tot. Pren."
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX4
        '
        Me.LabelX4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Navy
        Me.LabelX4.Image = CType(resources.GetObject("LabelX4.Image"), System.Drawing.Image)
        Me.LabelX4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX4.Location = New System.Drawing.Point(908, 222)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(91, 16)
        Me.LabelX4.TabIndex = 225
        Me.LabelX4.Text = "Tot. Inc."
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dIncassi
        '
        Me.dIncassi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dIncassi.BackgroundStyle.BackColor = System.Drawing.Color.Navy
        Me.dIncassi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dIncassi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dIncassi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dIncassi.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dIncassi.ForeColor = System.Drawing.Color.White
        Me.dIncassi.Increment = 1.0R
        Me.dIncassi.IsInputReadOnly = True
        Me.dIncassi.Location = New System.Drawing.Point(1009, 215)
        Me.dIncassi.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.dIncassi.MinValue = -999999.0R
        Me.dIncassi.Name = "dIncassi"
        Me.dIncassi.Size = New System.Drawing.Size(76, 28)
        Me.dIncassi.TabIndex = 226
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Red
        Me.LabelX6.Image = CType(resources.GetObject("LabelX6.Image"), System.Drawing.Image)
        Me.LabelX6.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX6.Location = New System.Drawing.Point(908, 252)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(91, 16)
        Me.LabelX6.TabIndex = 227
        Me.LabelX6.Text = "Tot. Avere"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dAvere
        '
        Me.dAvere.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dAvere.BackgroundStyle.BackColor = System.Drawing.Color.Red
        Me.dAvere.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dAvere.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dAvere.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dAvere.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dAvere.ForeColor = System.Drawing.Color.White
        Me.dAvere.Increment = 1.0R
        Me.dAvere.IsInputReadOnly = True
        Me.dAvere.Location = New System.Drawing.Point(1009, 247)
        Me.dAvere.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.dAvere.MinValue = -9999999.0R
        Me.dAvere.Name = "dAvere"
        Me.dAvere.Size = New System.Drawing.Size(76, 28)
        Me.dAvere.TabIndex = 228
        '
        'Line_Griglia
        '
        Me.Line_Griglia.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line_Griglia.ForeColor = System.Drawing.Color.Navy
        Me.Line_Griglia.Location = New System.Drawing.Point(5, 268)
        Me.Line_Griglia.Name = "Line_Griglia"
        Me.Line_Griglia.Size = New System.Drawing.Size(1080, 10)
        Me.Line_Griglia.TabIndex = 229
        Me.Line_Griglia.Text = "Line1"
        '
        'Panel_OperazioniINSMOD
        '
        Me.Panel_OperazioniINSMOD.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel_OperazioniINSMOD.CanvasColor = System.Drawing.SystemColors.Control
        Me.Panel_OperazioniINSMOD.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Button_Negativo)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Button_Positivo)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.dDataIncasso_Ins)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.LabelX7)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Dins_Incasso)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.LabelX8)
        Me.Panel_OperazioniINSMOD.Controls.Add(Me.Label_Titolo_Incassi)
        Me.Panel_OperazioniINSMOD.DisabledBackColor = System.Drawing.Color.Empty
        Me.Panel_OperazioniINSMOD.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel_OperazioniINSMOD.Location = New System.Drawing.Point(315, 196)
        Me.Panel_OperazioniINSMOD.Name = "Panel_OperazioniINSMOD"
        Me.Panel_OperazioniINSMOD.Size = New System.Drawing.Size(321, 167)
        '
        '
        '
        Me.Panel_OperazioniINSMOD.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.Panel_OperazioniINSMOD.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.Panel_OperazioniINSMOD.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.Panel_OperazioniINSMOD.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.Panel_OperazioniINSMOD.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.Panel_OperazioniINSMOD.Style.BorderWidth = 2
        Me.Panel_OperazioniINSMOD.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.Panel_OperazioniINSMOD.Style.GradientAngle = 90
        Me.Panel_OperazioniINSMOD.TabIndex = 230
        Me.Panel_OperazioniINSMOD.Visible = False
        '
        'Button_Negativo
        '
        Me.Button_Negativo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Negativo.ColorTable = CType(6, DevComponents.DotNetBar.eButtonColor)
        Me.Button_Negativo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Negativo.Image = CType(resources.GetObject("Button_Negativo.Image"), System.Drawing.Image)
        Me.Button_Negativo.ImageTextSpacing = 10
        Me.Button_Negativo.Location = New System.Drawing.Point(79, 113)
        Me.Button_Negativo.Name = "Button_Negativo"
        Me.Button_Negativo.Size = New System.Drawing.Size(111, 48)
        Me.Button_Negativo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Button_Negativo.TabIndex = 232
        Me.Button_Negativo.Text = "ESCI"
        Me.Button_Negativo.TextColor = System.Drawing.Color.DarkRed
        '
        'Button_Positivo
        '
        Me.Button_Positivo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Positivo.ColorTable = CType(7, DevComponents.DotNetBar.eButtonColor)
        Me.Button_Positivo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Positivo.Image = CType(resources.GetObject("Button_Positivo.Image"), System.Drawing.Image)
        Me.Button_Positivo.ImageTextSpacing = 10
        Me.Button_Positivo.Location = New System.Drawing.Point(198, 113)
        Me.Button_Positivo.Name = "Button_Positivo"
        Me.Button_Positivo.Size = New System.Drawing.Size(112, 48)
        Me.Button_Positivo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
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
        Me.dDataIncasso_Ins.Size = New System.Drawing.Size(104, 27)
        Me.dDataIncasso_Ins.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dDataIncasso_Ins.TabIndex = 230
        '
        'LabelX7
        '
        Me.LabelX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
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
        Me.Dins_Incasso.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Dins_Incasso.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dins_Incasso.ForeColor = System.Drawing.Color.Navy
        Me.Dins_Incasso.Increment = 1.0R
        Me.Dins_Incasso.Location = New System.Drawing.Point(206, 26)
        Me.Dins_Incasso.MinValue = -9999999999.0R
        Me.Dins_Incasso.Name = "Dins_Incasso"
        Me.Dins_Incasso.Size = New System.Drawing.Size(104, 28)
        Me.Dins_Incasso.TabIndex = 228
        '
        'LabelX8
        '
        Me.LabelX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Navy
        Me.LabelX8.Image = CType(resources.GetObject("LabelX8.Image"), System.Drawing.Image)
        Me.LabelX8.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX8.Location = New System.Drawing.Point(43, 27)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(147, 20)
        Me.LabelX8.TabIndex = 227
        Me.LabelX8.Text = "INCASSO"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Label_Titolo_Incassi
        '
        Me.Label_Titolo_Incassi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_Titolo_Incassi.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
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
        Me.Label_Titolo_Incassi.Size = New System.Drawing.Size(34, 154)
        Me.Label_Titolo_Incassi.TabIndex = 172
        Me.Label_Titolo_Incassi.Text = "INCASSI"
        Me.Label_Titolo_Incassi.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'lblNoteCliente
        '
        Me.lblNoteCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblNoteCliente.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNoteCliente.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoteCliente.ForeColor = System.Drawing.Color.Red
        Me.lblNoteCliente.ImageTextSpacing = 3
        Me.lblNoteCliente.Location = New System.Drawing.Point(838, 0)
        Me.lblNoteCliente.Name = "lblNoteCliente"
        Me.lblNoteCliente.Size = New System.Drawing.Size(165, 42)
        Me.lblNoteCliente.TabIndex = 232
        Me.lblNoteCliente.Text = "Ci sono note per questo Cliente"
        Me.lblNoteCliente.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblNoteCliente.Visible = False
        Me.lblNoteCliente.WordWrap = True
        '
        'PanelNOTE
        '
        Me.PanelNOTE.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.PanelNOTE.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelNOTE.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelNOTE.Controls.Add(Me.TxtNoteCliente)
        Me.PanelNOTE.Controls.Add(Me.cmdEsciNote)
        Me.PanelNOTE.Controls.Add(Me.CmdSalvanote)
        Me.PanelNOTE.Controls.Add(Me.LabelX11)
        Me.PanelNOTE.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelNOTE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelNOTE.Location = New System.Drawing.Point(189, 196)
        Me.PanelNOTE.Name = "PanelNOTE"
        Me.PanelNOTE.Size = New System.Drawing.Size(321, 167)
        '
        '
        '
        Me.PanelNOTE.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelNOTE.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelNOTE.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelNOTE.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelNOTE.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelNOTE.Style.BorderWidth = 2
        Me.PanelNOTE.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelNOTE.Style.GradientAngle = 90
        Me.PanelNOTE.TabIndex = 234
        Me.PanelNOTE.Visible = False
        '
        'TxtNoteCliente
        '
        '
        '
        '
        Me.TxtNoteCliente.Border.Class = "TextBoxBorder"
        Me.TxtNoteCliente.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtNoteCliente.Location = New System.Drawing.Point(79, 9)
        Me.TxtNoteCliente.Multiline = True
        Me.TxtNoteCliente.Name = "TxtNoteCliente"
        Me.TxtNoteCliente.PreventEnterBeep = True
        Me.TxtNoteCliente.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtNoteCliente.Size = New System.Drawing.Size(231, 98)
        Me.TxtNoteCliente.TabIndex = 233
        '
        'cmdEsciNote
        '
        Me.cmdEsciNote.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsciNote.ColorTable = CType(6, DevComponents.DotNetBar.eButtonColor)
        Me.cmdEsciNote.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsciNote.Image = CType(resources.GetObject("cmdEsciNote.Image"), System.Drawing.Image)
        Me.cmdEsciNote.ImageTextSpacing = 10
        Me.cmdEsciNote.Location = New System.Drawing.Point(79, 113)
        Me.cmdEsciNote.Name = "cmdEsciNote"
        Me.cmdEsciNote.Size = New System.Drawing.Size(111, 48)
        Me.cmdEsciNote.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdEsciNote.TabIndex = 232
        Me.cmdEsciNote.Text = "ESCI"
        Me.cmdEsciNote.TextColor = System.Drawing.Color.DarkRed
        '
        'CmdSalvanote
        '
        Me.CmdSalvanote.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdSalvanote.ColorTable = CType(7, DevComponents.DotNetBar.eButtonColor)
        Me.CmdSalvanote.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalvanote.Image = CType(resources.GetObject("CmdSalvanote.Image"), System.Drawing.Image)
        Me.CmdSalvanote.ImageTextSpacing = 10
        Me.CmdSalvanote.Location = New System.Drawing.Point(198, 113)
        Me.CmdSalvanote.Name = "CmdSalvanote"
        Me.CmdSalvanote.Size = New System.Drawing.Size(112, 48)
        Me.CmdSalvanote.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdSalvanote.TabIndex = 231
        Me.CmdSalvanote.Text = "SALVA"
        Me.CmdSalvanote.TextColor = System.Drawing.Color.DarkGreen
        '
        'LabelX11
        '
        Me.LabelX11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX11.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.LabelX11.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX11.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX11.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.Navy
        Me.LabelX11.Image = CType(resources.GetObject("LabelX11.Image"), System.Drawing.Image)
        Me.LabelX11.Location = New System.Drawing.Point(3, 9)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(34, 154)
        Me.LabelX11.TabIndex = 172
        Me.LabelX11.Text = "NOTE"
        Me.LabelX11.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'LabelXWait
        '
        Me.LabelXWait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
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
        Me.LabelXWait.Location = New System.Drawing.Point(651, 504)
        Me.LabelXWait.Name = "LabelXWait"
        Me.LabelXWait.Size = New System.Drawing.Size(345, 44)
        Me.LabelXWait.TabIndex = 236
        Me.LabelXWait.Text = "Caricamento dati in corso..."
        Me.LabelXWait.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelXWait.Visible = False
        '
        'CP_Caricamento
        '
        '
        '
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
        Me.CP_Caricamento.Location = New System.Drawing.Point(651, 312)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.Donut
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Orange
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(345, 194)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 235
        Me.CP_Caricamento.Visible = False
        '
        'LabelX9
        '
        Me.LabelX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Navy
        Me.LabelX9.Image = CType(resources.GetObject("LabelX9.Image"), System.Drawing.Image)
        Me.LabelX9.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX9.Location = New System.Drawing.Point(642, 246)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(139, 27)
        Me.LabelX9.TabIndex = 237
        Me.LabelX9.Text = "Tot. In Consegna"
        Me.LabelX9.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dTotInConsegna
        '
        Me.dTotInConsegna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dTotInConsegna.BackgroundStyle.BackColor = System.Drawing.Color.Blue
        Me.dTotInConsegna.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dTotInConsegna.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dTotInConsegna.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dTotInConsegna.Font = New System.Drawing.Font("Tahoma", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dTotInConsegna.ForeColor = System.Drawing.Color.White
        Me.dTotInConsegna.Increment = 1.0R
        Me.dTotInConsegna.IsInputReadOnly = True
        Me.dTotInConsegna.Location = New System.Drawing.Point(787, 247)
        Me.dTotInConsegna.Margin = New System.Windows.Forms.Padding(3, 3, 5, 3)
        Me.dTotInConsegna.MinValue = -999999.0R
        Me.dTotInConsegna.Name = "dTotInConsegna"
        Me.dTotInConsegna.Size = New System.Drawing.Size(74, 28)
        Me.dTotInConsegna.TabIndex = 239
        '
        'UExtra
        '
        Me.UExtra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UExtra.BackColor = System.Drawing.Color.Transparent
        Me.UExtra.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UExtra.Location = New System.Drawing.Point(0, 125)
        Me.UExtra.Name = "UExtra"
        Me.UExtra.SetTipoOperazione = ""
        Me.UExtra.Size = New System.Drawing.Size(636, 135)
        Me.UExtra.TabIndex = 48
        '
        'FrmAddPrenotazione2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1089, 558)
        Me.Controls.Add(Me.dTotInConsegna)
        Me.Controls.Add(Me.LabelX9)
        Me.Controls.Add(Me.dAvere)
        Me.Controls.Add(Me.LabelXWait)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.PanelNOTE)
        Me.Controls.Add(Me.p_Note)
        Me.Controls.Add(Me.lblNoteCliente)
        Me.Controls.Add(Me.Panel_OperazioniINSMOD)
        Me.Controls.Add(Me.Line_Griglia)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.dIncassi)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.dTotPren)
        Me.Controls.Add(Me.GrBox)
        Me.Controls.Add(Me.lblDatiIncassi)
        Me.Controls.Add(Me.IGridincassi)
        Me.Controls.Add(Me.IGridPrenotazione)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.UExtra)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FrmAddPrenotazione2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Prenotazioni"
        Me.GroupPanel1.ResumeLayout(False)
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DpercSconto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuDataGrid.ResumeLayout(False)
        CType(Me.IGridPrenotazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.p_Note, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGridincassi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuDataGridIncassi.ResumeLayout(False)
        Me.GrBox.ResumeLayout(False)
        CType(Me.dCaparra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dTotPren, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dIncassi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dAvere, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_OperazioniINSMOD.ResumeLayout(False)
        CType(Me.dDataIncasso_Ins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dins_Incasso, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNOTE.ResumeLayout(False)
        CType(Me.dTotInConsegna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
