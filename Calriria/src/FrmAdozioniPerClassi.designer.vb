<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAdozioniPerClassi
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAdozioniPerClassi))
        Me.TabRicerca = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.CmdCerca = New DevComponents.DotNetBar.ButtonX
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.CkRicercaPerScuola = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LblSalvataggio = New DevComponents.DotNetBar.LabelX
        Me.lblMessaggio = New DevComponents.DotNetBar.LabelX
        Me.GrSCuole = New System.Windows.Forms.GroupBox
        Me.cmdDettaglio = New DevComponents.DotNetBar.ButtonX
        Me.TxtSezione = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.TxtClasse = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.ComboSpecializ = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboScuole = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.TabItemFiltri = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.ItemCarico = New DevComponents.DotNetBar.ItemPanel
        Me.CkConsigliati = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.lblTotDaAcquitare = New DevComponents.DotNetBar.LabelX
        Me.lblTotCostoDaAcquistare = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.lblTotNumero = New DevComponents.DotNetBar.LabelX
        Me.lblTotCosto = New DevComponents.DotNetBar.LabelX
        Me.lblTotaleLista = New DevComponents.DotNetBar.LabelX
        Me.ComboSpec_2Strip = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TxtSez_2Strip = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtClasse_2strip = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtScuola = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblSez_2Strip = New DevComponents.DotNetBar.LabelX
        Me.lblClasse_2Strip = New DevComponents.DotNetBar.LabelX
        Me.lblPrenotazopmo = New DevComponents.DotNetBar.LabelX
        Me.LabelDatiCarico = New DevComponents.DotNetBar.LabelItem
        Me.ItemContainer13 = New DevComponents.DotNetBar.ItemContainer
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem
        Me.TextBoxItem1 = New DevComponents.DotNetBar.TextBoxItem
        Me.GalleryContainer7 = New DevComponents.DotNetBar.GalleryContainer
        Me.ItemContainer14 = New DevComponents.DotNetBar.ItemContainer
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("aQBpADUAZABjAGkATQBvAFAALgBUAHAAeQBuAGUAYwBmAGoAUwBLAHQAbwBjAEcAUgBkACAAZAA0AFUATQB5AGkAcgBlAGYATgBpAGsASgBQADEALgAuADEAdABBADYAbABlADEAYwBpADAAcwBhADAAaQAgAHYAaABiADAAQQBoAHIAMABuAGkALgBTAHAAOQByADUAMAByADIAIAByAA==")
        Me.TxDestroMouse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_CopiaCodiceBarra = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.T_Ricomincia = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Mappa = New System.Windows.Forms.ToolStripButton
        Me.T_Importa = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Elimina = New System.Windows.Forms.ToolStripButton
        Me.T_cerca = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Salva = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Ordine = New System.Windows.Forms.ToolStripButton
        Me.T_Stampa = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Esci = New System.Windows.Forms.ToolStripButton
        Me.TabItemRisultati = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.txtComune = New DevComponents.DotNetBar.Controls.TextBoxX
        CType(Me.TabRicerca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRicerca.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.GrSCuole.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.ItemCarico.SuspendLayout()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TxDestroMouse.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabRicerca
        '
        Me.TabRicerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabRicerca.CanReorderTabs = True
        Me.TabRicerca.Controls.Add(Me.TabControlPanel2)
        Me.TabRicerca.Controls.Add(Me.TabControlPanel1)
        Me.TabRicerca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabRicerca.Location = New System.Drawing.Point(0, 0)
        Me.TabRicerca.Name = "TabRicerca"
        Me.TabRicerca.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabRicerca.SelectedTabIndex = 0
        Me.TabRicerca.Size = New System.Drawing.Size(882, 304)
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
        Me.TabControlPanel1.Controls.Add(Me.CmdEsci)
        Me.TabControlPanel1.Controls.Add(Me.CkRicercaPerScuola)
        Me.TabControlPanel1.Controls.Add(Me.LblSalvataggio)
        Me.TabControlPanel1.Controls.Add(Me.lblMessaggio)
        Me.TabControlPanel1.Controls.Add(Me.GrSCuole)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(882, 278)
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
        Me.CmdCerca.BackColor = System.Drawing.Color.Transparent
        Me.CmdCerca.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdCerca.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdCerca.DisabledImage = CType(resources.GetObject("CmdCerca.DisabledImage"), System.Drawing.Image)
        Me.CmdCerca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerca.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdCerca.HoverImage = CType(resources.GetObject("CmdCerca.HoverImage"), System.Drawing.Image)
        Me.CmdCerca.Image = CType(resources.GetObject("CmdCerca.Image"), System.Drawing.Image)
        Me.CmdCerca.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdCerca.Location = New System.Drawing.Point(453, 215)
        Me.CmdCerca.Name = "CmdCerca"
        Me.CmdCerca.Size = New System.Drawing.Size(106, 54)
        Me.CmdCerca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdCerca.TabIndex = 148
        Me.CmdCerca.Text = "ELABORA"
        Me.CmdCerca.TextColor = System.Drawing.Color.Navy
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsci.DisabledImage = CType(resources.GetObject("CmdEsci.DisabledImage"), System.Drawing.Image)
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdEsci.Location = New System.Drawing.Point(16, 215)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(106, 54)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsci.TabIndex = 147
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'CkRicercaPerScuola
        '
        Me.CkRicercaPerScuola.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CkRicercaPerScuola.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkRicercaPerScuola.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.CkRicercaPerScuola.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkRicercaPerScuola.Location = New System.Drawing.Point(18, 56)
        Me.CkRicercaPerScuola.Name = "CkRicercaPerScuola"
        Me.CkRicercaPerScuola.Size = New System.Drawing.Size(295, 23)
        Me.CkRicercaPerScuola.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkRicercaPerScuola.TabIndex = 12
        Me.CkRicercaPerScuola.Text = "Ricerca Solo Per Scuole Con Adozioni"
        Me.CkRicercaPerScuola.TextColor = System.Drawing.Color.Maroon
        '
        'LblSalvataggio
        '
        Me.LblSalvataggio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSalvataggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LblSalvataggio.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LblSalvataggio.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.LblSalvataggio.BackgroundStyle.BorderBottomWidth = 1
        Me.LblSalvataggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSalvataggio.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSalvataggio.ForeColor = System.Drawing.Color.Navy
        Me.LblSalvataggio.Image = CType(resources.GetObject("LblSalvataggio.Image"), System.Drawing.Image)
        Me.LblSalvataggio.Location = New System.Drawing.Point(12, 0)
        Me.LblSalvataggio.Name = "LblSalvataggio"
        Me.LblSalvataggio.Size = New System.Drawing.Size(867, 49)
        Me.LblSalvataggio.TabIndex = 27
        Me.LblSalvataggio.Text = "Usa la lente d’ingrandimento per individuare la Scuola, poi inserisci Classe e Sez" & _
            "ione quindi clicca su <b>ELABORA</b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.lblMessaggio.Location = New System.Drawing.Point(130, 215)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(317, 50)
        Me.lblMessaggio.TabIndex = 20
        Me.lblMessaggio.Text = "Ricerca In Corso"
        Me.lblMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblMessaggio.Visible = False
        '
        'GrSCuole
        '
        Me.GrSCuole.BackColor = System.Drawing.Color.Transparent
        Me.GrSCuole.Controls.Add(Me.cmdDettaglio)
        Me.GrSCuole.Controls.Add(Me.TxtSezione)
        Me.GrSCuole.Controls.Add(Me.LabelX9)
        Me.GrSCuole.Controls.Add(Me.TxtClasse)
        Me.GrSCuole.Controls.Add(Me.LabelX8)
        Me.GrSCuole.Controls.Add(Me.ComboSpecializ)
        Me.GrSCuole.Controls.Add(Me.ComboScuole)
        Me.GrSCuole.Controls.Add(Me.LabelX5)
        Me.GrSCuole.Controls.Add(Me.LabelX6)
        Me.GrSCuole.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GrSCuole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrSCuole.ForeColor = System.Drawing.Color.Navy
        Me.GrSCuole.Location = New System.Drawing.Point(18, 86)
        Me.GrSCuole.Name = "GrSCuole"
        Me.GrSCuole.Size = New System.Drawing.Size(546, 122)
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
        Me.cmdDettaglio.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDettaglio.FocusCuesEnabled = False
        Me.cmdDettaglio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDettaglio.HoverImage = CType(resources.GetObject("cmdDettaglio.HoverImage"), System.Drawing.Image)
        Me.cmdDettaglio.Image = CType(resources.GetObject("cmdDettaglio.Image"), System.Drawing.Image)
        Me.cmdDettaglio.Location = New System.Drawing.Point(500, 20)
        Me.cmdDettaglio.Name = "cmdDettaglio"
        Me.cmdDettaglio.PopupSide = DevComponents.DotNetBar.ePopupSide.Right
        Me.cmdDettaglio.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.cmdDettaglio.Size = New System.Drawing.Size(39, 22)
        Me.cmdDettaglio.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdDettaglio.TabIndex = 179
        Me.cmdDettaglio.Tooltip = "Clicca per ricercare un comune"
        '
        'TxtSezione
        '
        '
        '
        '
        Me.TxtSezione.Border.Class = "TextBoxBorder"
        Me.TxtSezione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSezione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSezione.Enabled = False
        '
        '
        '
        Me.TxtSezione.FocusHighlightEnabled = True
        Me.TxtSezione.Location = New System.Drawing.Point(460, 54)
        Me.TxtSezione.MaxLength = 1
        Me.TxtSezione.Name = "TxtSezione"
        Me.TxtSezione.Size = New System.Drawing.Size(80, 22)
        Me.TxtSezione.TabIndex = 2
        Me.TxtSezione.WatermarkText = "SEZIONE"
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(397, 54)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(57, 23)
        Me.LabelX9.TabIndex = 23
        Me.LabelX9.Text = "Sezione"
        '
        'TxtClasse
        '
        '
        '
        '
        Me.TxtClasse.Border.Class = "TextBoxBorder"
        Me.TxtClasse.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtClasse.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtClasse.Enabled = False
        '
        '
        '
        Me.TxtClasse.FocusHighlightEnabled = True
        Me.TxtClasse.Location = New System.Drawing.Point(57, 52)
        Me.TxtClasse.MaxLength = 1
        Me.TxtClasse.Name = "TxtClasse"
        Me.TxtClasse.Size = New System.Drawing.Size(62, 22)
        Me.TxtClasse.TabIndex = 1
        Me.TxtClasse.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtClasse.WatermarkText = "CLASSE"
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(6, 52)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(57, 23)
        Me.LabelX8.TabIndex = 21
        Me.LabelX8.Text = "Classe"
        '
        'ComboSpecializ
        '
        Me.ComboSpecializ.DisplayMember = "Text"
        Me.ComboSpecializ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboSpecializ.Enabled = False
        '
        '
        '
        Me.ComboSpecializ.FocusHighlightEnabled = True
        Me.ComboSpecializ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSpecializ.FormattingEnabled = True
        Me.ComboSpecializ.ItemHeight = 16
        Me.ComboSpecializ.Location = New System.Drawing.Point(112, 82)
        Me.ComboSpecializ.Name = "ComboSpecializ"
        Me.ComboSpecializ.Size = New System.Drawing.Size(428, 22)
        Me.ComboSpecializ.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboSpecializ.TabIndex = 3
        Me.ComboSpecializ.WatermarkText = "EVENTUALE SPECIALIZZAZIONE"
        '
        'ComboScuole
        '
        Me.ComboScuole.DisplayMember = "Text"
        Me.ComboScuole.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '
        '
        '
        Me.ComboScuole.FocusHighlightEnabled = True
        Me.ComboScuole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboScuole.FormattingEnabled = True
        Me.ComboScuole.ItemHeight = 16
        Me.ComboScuole.Location = New System.Drawing.Point(57, 21)
        Me.ComboScuole.Name = "ComboScuole"
        Me.ComboScuole.Size = New System.Drawing.Size(437, 22)
        Me.ComboScuole.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboScuole.TabIndex = 0
        Me.ComboScuole.Text = "SELEZIONARE UNA SCUOLA"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(6, 19)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(45, 23)
        Me.LabelX5.TabIndex = 13
        Me.LabelX5.Text = "Scuola"
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(6, 81)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(100, 23)
        Me.LabelX6.TabIndex = 14
        Me.LabelX6.Text = "C.so di Specializ."
        '
        'TabItemFiltri
        '
        Me.TabItemFiltri.AttachedControl = Me.TabControlPanel1
        Me.TabItemFiltri.Name = "TabItemFiltri"
        Me.TabItemFiltri.Text = "Filtri Di Ricerca"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.ItemCarico)
        Me.TabControlPanel2.Controls.Add(Me.IGridRisultato)
        Me.TabControlPanel2.Controls.Add(Me.ToolStrip1)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(882, 278)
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
        'ItemCarico
        '
        Me.ItemCarico.AutoScroll = True
        '
        '
        '
        Me.ItemCarico.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.ItemCarico.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ItemCarico.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderRightWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderTopWidth = 1
        Me.ItemCarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemCarico.ContainerControlProcessDialogKey = True
        Me.ItemCarico.Controls.Add(Me.txtComune)
        Me.ItemCarico.Controls.Add(Me.LabelX2)
        Me.ItemCarico.Controls.Add(Me.CkConsigliati)
        Me.ItemCarico.Controls.Add(Me.lblTotDaAcquitare)
        Me.ItemCarico.Controls.Add(Me.lblTotCostoDaAcquistare)
        Me.ItemCarico.Controls.Add(Me.LabelX1)
        Me.ItemCarico.Controls.Add(Me.lblTotNumero)
        Me.ItemCarico.Controls.Add(Me.lblTotCosto)
        Me.ItemCarico.Controls.Add(Me.lblTotaleLista)
        Me.ItemCarico.Controls.Add(Me.ComboSpec_2Strip)
        Me.ItemCarico.Controls.Add(Me.TxtSez_2Strip)
        Me.ItemCarico.Controls.Add(Me.TxtClasse_2strip)
        Me.ItemCarico.Controls.Add(Me.TxtScuola)
        Me.ItemCarico.Controls.Add(Me.lblSez_2Strip)
        Me.ItemCarico.Controls.Add(Me.lblClasse_2Strip)
        Me.ItemCarico.Controls.Add(Me.lblPrenotazopmo)
        Me.ItemCarico.Dock = System.Windows.Forms.DockStyle.Top
        Me.ItemCarico.DragDropSupport = True
        Me.ItemCarico.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemCarico.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelDatiCarico})
        Me.ItemCarico.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemCarico.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemCarico.Location = New System.Drawing.Point(1, 53)
        Me.ItemCarico.Name = "ItemCarico"
        Me.ItemCarico.Size = New System.Drawing.Size(880, 97)
        Me.ItemCarico.TabIndex = 75
        Me.ItemCarico.Text = "ItemPanel1"
        '
        'CkConsigliati
        '
        Me.CkConsigliati.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CkConsigliati.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkConsigliati.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Far
        Me.CkConsigliati.BackgroundStyle.WordWrap = True
        Me.CkConsigliati.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.CkConsigliati.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkConsigliati.Location = New System.Drawing.Point(639, 72)
        Me.CkConsigliati.Name = "CkConsigliati"
        Me.CkConsigliati.Size = New System.Drawing.Size(169, 20)
        Me.CkConsigliati.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CkConsigliati.TabIndex = 50
        Me.CkConsigliati.Text = "Includi Consigliati"
        Me.CkConsigliati.TextColor = System.Drawing.Color.Red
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
        Me.lblTotDaAcquitare.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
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
        Me.lblTotCostoDaAcquistare.Location = New System.Drawing.Point(379, 49)
        Me.lblTotCostoDaAcquistare.Name = "lblTotCostoDaAcquistare"
        Me.lblTotCostoDaAcquistare.Size = New System.Drawing.Size(81, 22)
        Me.lblTotCostoDaAcquistare.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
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
        Me.lblTotNumero.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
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
        Me.lblTotCosto.Location = New System.Drawing.Point(114, 50)
        Me.lblTotCosto.Name = "lblTotCosto"
        Me.lblTotCosto.Size = New System.Drawing.Size(81, 22)
        Me.lblTotCosto.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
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
        'ComboSpec_2Strip
        '
        Me.ComboSpec_2Strip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboSpec_2Strip.DisplayMember = "Text"
        Me.ComboSpec_2Strip.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        '
        '
        '
        Me.ComboSpec_2Strip.FocusHighlightEnabled = True
        Me.ComboSpec_2Strip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSpec_2Strip.FormattingEnabled = True
        Me.ComboSpec_2Strip.ItemHeight = 16
        Me.ComboSpec_2Strip.Location = New System.Drawing.Point(639, 49)
        Me.ComboSpec_2Strip.Name = "ComboSpec_2Strip"
        Me.ComboSpec_2Strip.Size = New System.Drawing.Size(238, 22)
        Me.ComboSpec_2Strip.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboSpec_2Strip.TabIndex = 43
        Me.ComboSpec_2Strip.WatermarkText = "EVENTUALE SPECIALIZZAZIONE"
        '
        'TxtSez_2Strip
        '
        Me.TxtSez_2Strip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtSez_2Strip.Border.Class = "TextBoxBorder"
        Me.TxtSez_2Strip.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSez_2Strip.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        '
        '
        '
        Me.TxtSez_2Strip.FocusHighlightEnabled = True
        Me.TxtSez_2Strip.Location = New System.Drawing.Point(604, 48)
        Me.TxtSez_2Strip.Name = "TxtSez_2Strip"
        Me.TxtSez_2Strip.ReadOnly = True
        Me.TxtSez_2Strip.Size = New System.Drawing.Size(29, 23)
        Me.TxtSez_2Strip.TabIndex = 42
        Me.TxtSez_2Strip.Text = " ---"
        Me.TxtSez_2Strip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtClasse_2strip
        '
        Me.TxtClasse_2strip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtClasse_2strip.Border.Class = "TextBoxBorder"
        Me.TxtClasse_2strip.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.TxtClasse_2strip.FocusHighlightEnabled = True
        Me.TxtClasse_2strip.Location = New System.Drawing.Point(524, 48)
        Me.TxtClasse_2strip.MaxLength = 1
        Me.TxtClasse_2strip.Name = "TxtClasse_2strip"
        Me.TxtClasse_2strip.ReadOnly = True
        Me.TxtClasse_2strip.Size = New System.Drawing.Size(29, 23)
        Me.TxtClasse_2strip.TabIndex = 41
        Me.TxtClasse_2strip.Text = " ---"
        Me.TxtClasse_2strip.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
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
        Me.TxtScuola.Size = New System.Drawing.Size(349, 23)
        Me.TxtScuola.TabIndex = 40
        '
        'lblSez_2Strip
        '
        Me.lblSez_2Strip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSez_2Strip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSez_2Strip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSez_2Strip.Location = New System.Drawing.Point(559, 48)
        Me.lblSez_2Strip.Name = "lblSez_2Strip"
        Me.lblSez_2Strip.Size = New System.Drawing.Size(39, 22)
        Me.lblSez_2Strip.TabIndex = 5
        Me.lblSez_2Strip.Text = "SEZ."
        '
        'lblClasse_2Strip
        '
        Me.lblClasse_2Strip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblClasse_2Strip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblClasse_2Strip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasse_2Strip.Location = New System.Drawing.Point(466, 48)
        Me.lblClasse_2Strip.Name = "lblClasse_2Strip"
        Me.lblClasse_2Strip.Size = New System.Drawing.Size(43, 23)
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
        Me.lblPrenotazopmo.Location = New System.Drawing.Point(11, 25)
        Me.lblPrenotazopmo.Name = "lblPrenotazopmo"
        Me.lblPrenotazopmo.Size = New System.Drawing.Size(97, 23)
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
        Me.LabelDatiCarico.Text = "<b>Dati Scuola " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</b>"
        '
        'ItemContainer13
        '
        Me.ItemContainer13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer13.MultiLine = True
        Me.ItemContainer13.Name = "ItemContainer13"
        Me.ItemContainer13.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.TextBoxItem1, Me.GalleryContainer7})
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
        Me.GalleryContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainer7.EnableGalleryPopup = False
        Me.GalleryContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer7.MinimumSize = New System.Drawing.Size(150, 200)
        Me.GalleryContainer7.MultiLine = False
        Me.GalleryContainer7.Name = "GalleryContainer7"
        Me.GalleryContainer7.PopupUsesStandardScrollbars = False
        Me.GalleryContainer7.Text = "GalleryContainer1"
        Me.GalleryContainer7.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer14
        '
        Me.ItemContainer14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer14.Name = "ItemContainer14"
        Me.ItemContainer14.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.FixedSingle
        Me.IGridRisultato.ContextMenuStrip = Me.TxDestroMouse
        '
        '
        '
        Me.IGridRisultato.Header.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.Header.Height = 19
        Me.IGridRisultato.Location = New System.Drawing.Point(1, 151)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.ColSpan
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(880, 124)
        Me.IGridRisultato.TabIndex = 74
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        '
        'TxDestroMouse
        '
        Me.TxDestroMouse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_CopiaCodiceBarra})
        Me.TxDestroMouse.Name = "TxDestroMouse"
        Me.TxDestroMouse.Size = New System.Drawing.Size(247, 26)
        '
        'T_CopiaCodiceBarra
        '
        Me.T_CopiaCodiceBarra.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_CopiaCodiceBarra.ForeColor = System.Drawing.Color.Navy
        Me.T_CopiaCodiceBarra.Image = CType(resources.GetObject("T_CopiaCodiceBarra.Image"), System.Drawing.Image)
        Me.T_CopiaCodiceBarra.Name = "T_CopiaCodiceBarra"
        Me.T_CopiaCodiceBarra.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.T_CopiaCodiceBarra.Size = New System.Drawing.Size(246, 22)
        Me.T_CopiaCodiceBarra.Text = "Copia Codice Barra"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowItemReorder = True
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Ricomincia, Me.ToolStripSeparator1, Me.T_Mappa, Me.T_Importa, Me.ToolStripSeparator3, Me.T_Elimina, Me.T_cerca, Me.ToolStripSeparator4, Me.T_Salva, Me.ToolStripSeparator5, Me.T_Ordine, Me.T_Stampa, Me.ToolStripSeparator2, Me.T_Esci})
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 1)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(880, 52)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 72
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'T_Ricomincia
        '
        Me.T_Ricomincia.AutoToolTip = False
        Me.T_Ricomincia.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Ricomincia.ForeColor = System.Drawing.Color.Green
        Me.T_Ricomincia.Image = CType(resources.GetObject("T_Ricomincia.Image"), System.Drawing.Image)
        Me.T_Ricomincia.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_Ricomincia.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Ricomincia.Name = "T_Ricomincia"
        Me.T_Ricomincia.Size = New System.Drawing.Size(85, 49)
        Me.SuperTooltip.SetSuperTooltip(Me.T_Ricomincia, New DevComponents.DotNetBar.SuperTooltipInfo("Prenotazioni", "", "Clicca Per  Visualizzare il Dettaglio della prentazione <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e gestire le assegnazioni", CType(resources.GetObject("T_Ricomincia.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.T_Ricomincia.Text = "Cambia Classe"
        Me.T_Ricomincia.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 52)
        '
        'T_Mappa
        '
        Me.T_Mappa.AutoToolTip = False
        Me.T_Mappa.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Mappa.ForeColor = System.Drawing.Color.Navy
        Me.T_Mappa.Image = CType(resources.GetObject("T_Mappa.Image"), System.Drawing.Image)
        Me.T_Mappa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_Mappa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Mappa.Name = "T_Mappa"
        Me.T_Mappa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Mappa.Size = New System.Drawing.Size(79, 49)
        Me.T_Mappa.Text = "Mappa Classi"
        Me.T_Mappa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T_Importa
        '
        Me.T_Importa.AutoToolTip = False
        Me.T_Importa.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Importa.ForeColor = System.Drawing.Color.Green
        Me.T_Importa.Image = CType(resources.GetObject("T_Importa.Image"), System.Drawing.Image)
        Me.T_Importa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_Importa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Importa.Name = "T_Importa"
        Me.T_Importa.Size = New System.Drawing.Size(141, 49)
        Me.SuperTooltip.SetSuperTooltip(Me.T_Importa, New DevComponents.DotNetBar.SuperTooltipInfo("Prenotazioni", "", "Clicca Per  Visualizzare il Dettaglio della prentazione <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e gestire le assegnazioni", CType(resources.GetObject("T_Importa.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.T_Importa.Text = "Importa da Classe/Scuola"
        Me.T_Importa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 52)
        '
        'T_Elimina
        '
        Me.T_Elimina.AutoToolTip = False
        Me.T_Elimina.DoubleClickEnabled = True
        Me.T_Elimina.Enabled = False
        Me.T_Elimina.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Elimina.ForeColor = System.Drawing.Color.Red
        Me.T_Elimina.Image = CType(resources.GetObject("T_Elimina.Image"), System.Drawing.Image)
        Me.T_Elimina.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_Elimina.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Elimina.Name = "T_Elimina"
        Me.T_Elimina.Size = New System.Drawing.Size(82, 49)
        Me.SuperTooltip.SetSuperTooltip(Me.T_Elimina, New DevComponents.DotNetBar.SuperTooltipInfo("", "Cancella la singola Riga selezionata ", "", Nothing, CType(resources.GetObject("T_Elimina.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.T_Elimina.Text = "Cancella Libro"
        Me.T_Elimina.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T_cerca
        '
        Me.T_cerca.AutoToolTip = False
        Me.T_cerca.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_cerca.ForeColor = System.Drawing.Color.Navy
        Me.T_cerca.Image = CType(resources.GetObject("T_cerca.Image"), System.Drawing.Image)
        Me.T_cerca.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_cerca.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_cerca.Name = "T_cerca"
        Me.T_cerca.Size = New System.Drawing.Size(76, 49)
        Me.SuperTooltip.SetSuperTooltip(Me.T_cerca, New DevComponents.DotNetBar.SuperTooltipInfo("", "Ricerca Libri", "", Nothing, CType(resources.GetObject("T_cerca.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Gray))
        Me.T_cerca.Text = "Inserisci Libri"
        Me.T_cerca.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 52)
        '
        'T_Salva
        '
        Me.T_Salva.AutoToolTip = False
        Me.T_Salva.Enabled = False
        Me.T_Salva.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Salva.ForeColor = System.Drawing.Color.Green
        Me.T_Salva.Image = CType(resources.GetObject("T_Salva.Image"), System.Drawing.Image)
        Me.T_Salva.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_Salva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Salva.Name = "T_Salva"
        Me.T_Salva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Salva.Size = New System.Drawing.Size(50, 49)
        Me.T_Salva.Text = "  Salva  "
        Me.T_Salva.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 52)
        '
        'T_Ordine
        '
        Me.T_Ordine.AutoToolTip = False
        Me.T_Ordine.Enabled = False
        Me.T_Ordine.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Ordine.ForeColor = System.Drawing.Color.DarkGreen
        Me.T_Ordine.Image = CType(resources.GetObject("T_Ordine.Image"), System.Drawing.Image)
        Me.T_Ordine.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_Ordine.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Ordine.Name = "T_Ordine"
        Me.T_Ordine.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Ordine.Size = New System.Drawing.Size(51, 49)
        Me.T_Ordine.Text = " Ordina "
        Me.T_Ordine.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T_Stampa
        '
        Me.T_Stampa.AutoToolTip = False
        Me.T_Stampa.Enabled = False
        Me.T_Stampa.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Stampa.ForeColor = System.Drawing.Color.Navy
        Me.T_Stampa.Image = CType(resources.GetObject("T_Stampa.Image"), System.Drawing.Image)
        Me.T_Stampa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_Stampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Stampa.Name = "T_Stampa"
        Me.T_Stampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Stampa.Size = New System.Drawing.Size(98, 49)
        Me.T_Stampa.Text = "Stampa Adozioni"
        Me.T_Stampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 52)
        '
        'T_Esci
        '
        Me.T_Esci.AutoToolTip = False
        Me.T_Esci.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Esci.ForeColor = System.Drawing.Color.Red
        Me.T_Esci.Image = CType(resources.GetObject("T_Esci.Image"), System.Drawing.Image)
        Me.T_Esci.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T_Esci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Esci.Name = "T_Esci"
        Me.T_Esci.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T_Esci.Size = New System.Drawing.Size(42, 49)
        Me.T_Esci.Text = "  Esci  "
        Me.T_Esci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabItemRisultati
        '
        Me.TabItemRisultati.AttachedControl = Me.TabControlPanel2
        Me.TabItemRisultati.Name = "TabItemRisultati"
        Me.TabItemRisultati.Text = "Risultato"
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(466, 25)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(52, 23)
        Me.LabelX2.TabIndex = 51
        Me.LabelX2.Text = "Comune"
        '
        'txtComune
        '
        Me.txtComune.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.txtComune.Border.Class = "TextBoxBorder"
        Me.txtComune.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtComune.Enabled = False
        Me.txtComune.Location = New System.Drawing.Point(524, 25)
        Me.txtComune.Name = "txtComune"
        Me.txtComune.Size = New System.Drawing.Size(353, 23)
        Me.txtComune.TabIndex = 52
        '
        'FrmAdozioniPerClassi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 304)
        Me.Controls.Add(Me.TabRicerca)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmAdozioniPerClassi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adozioni <Inserimento Per Classi>"
        CType(Me.TabRicerca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRicerca.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.GrSCuole.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.TabControlPanel2.PerformLayout()
        Me.ItemCarico.ResumeLayout(False)
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TxDestroMouse.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabRicerca As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents lblMessaggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents GrSCuole As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSezione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtClasse As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboSpecializ As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboScuole As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CkRicercaPerScuola As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TabItemFiltri As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItemRisultati As DevComponents.DotNetBar.TabItem
    Friend WithEvents LblSalvataggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents T_Ricomincia As System.Windows.Forms.ToolStripButton
    Friend WithEvents T_Elimina As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Stampa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents T_Importa As System.Windows.Forms.ToolStripButton
    Friend WithEvents T_cerca As System.Windows.Forms.ToolStripButton
    Friend WithEvents ItemCarico As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents TxtScuola As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSez_2Strip As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblClasse_2Strip As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPrenotazopmo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelDatiCarico As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer13 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TextBoxItem1 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents GalleryContainer7 As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents ItemContainer14 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents TxtClasse_2strip As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtSez_2Strip As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ComboSpec_2Strip As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Mappa As System.Windows.Forms.ToolStripButton
    Friend WithEvents T_Ordine As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblTotaleLista As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotCosto As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotNumero As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotDaAcquitare As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotCostoDaAcquistare As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CkConsigliati As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents T_Esci As System.Windows.Forms.ToolStripButton
    Friend WithEvents T_Salva As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDettaglio As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxDestroMouse As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_CopiaCodiceBarra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdCerca As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtComune As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX

End Class
