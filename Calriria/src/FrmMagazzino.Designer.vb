<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMagazzino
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMagazzino))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.TAdd = New System.Windows.Forms.ToolStripButton
        Me.TDel = New System.Windows.Forms.ToolStripButton
        Me.TModifica = New System.Windows.Forms.ToolStripButton
        Me.TSalva = New System.Windows.Forms.ToolStripButton
        Me.TAnnulla = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TDettaglio = New System.Windows.Forms.ToolStripButton
        Me.TSearch = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TEsci = New System.Windows.Forms.ToolStripButton
        Me.GrDocCarico = New System.Windows.Forms.GroupBox
        Me.TxtNumDoc = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.ComboDistributore = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.dDataCarico = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.TabMagazzino = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.IGridCarico = New TenTec.Windows.iGridLib.iGrid("<IGRID_LICENSE_KEY>")
        Me.GrCarico = New System.Windows.Forms.GroupBox
        Me.CkCassa = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.CmdSchedaLibro = New System.Windows.Forms.Button
        Me.CmdCancellaRiga = New System.Windows.Forms.Button
        Me.CmdCarico = New System.Windows.Forms.Button
        Me.TxtEditore = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX
        Me.txtISBN = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX
        Me.iQta3 = New DevComponents.Editors.IntegerInput
        Me.iQta2 = New DevComponents.Editors.IntegerInput
        Me.iQta1 = New DevComponents.Editors.IntegerInput
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX
        Me.dPrezzo = New DevComponents.Editors.DoubleInput
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.IGridMagazzinoVIew = New TenTec.Windows.iGridLib.iGrid("<IGRID_LICENSE_KEY>")
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ToolStrip.SuspendLayout()
        Me.GrDocCarico.SuspendLayout()
        CType(Me.dDataCarico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMagazzino, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMagazzino.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.IGridCarico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrCarico.SuspendLayout()
        CType(Me.iQta3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dPrezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.IGridMagazzinoVIew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TAdd, Me.TDel, Me.TModifica, Me.TSalva, Me.TAnnulla, Me.ToolStripSeparator6, Me.TDettaglio, Me.TSearch, Me.ToolStripSeparator7, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(844, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 15
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'TAdd
        '
        Me.TAdd.AutoToolTip = False
        Me.TAdd.ForeColor = System.Drawing.Color.Navy
        Me.TAdd.Image = CType(resources.GetObject("TAdd.Image"), System.Drawing.Image)
        Me.TAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAdd.Name = "TAdd"
        Me.TAdd.Size = New System.Drawing.Size(80, 37)
        Me.TAdd.Text = "Nuovo Carico"
        Me.TAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TDel
        '
        Me.TDel.Enabled = False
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
        Me.TModifica.Enabled = False
        Me.TModifica.ForeColor = System.Drawing.Color.Navy
        Me.TModifica.Image = CType(resources.GetObject("TModifica.Image"), System.Drawing.Image)
        Me.TModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TModifica.Name = "TModifica"
        Me.TModifica.Size = New System.Drawing.Size(56, 37)
        Me.TModifica.Text = "Modifica"
        Me.TModifica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSalva
        '
        Me.TSalva.AutoToolTip = False
        Me.TSalva.Enabled = False
        Me.TSalva.ForeColor = System.Drawing.Color.Green
        Me.TSalva.Image = CType(resources.GetObject("TSalva.Image"), System.Drawing.Image)
        Me.TSalva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSalva.Name = "TSalva"
        Me.TSalva.Size = New System.Drawing.Size(37, 37)
        Me.TSalva.Text = "Salva"
        Me.TSalva.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TAnnulla
        '
        Me.TAnnulla.AutoToolTip = False
        Me.TAnnulla.Enabled = False
        Me.TAnnulla.ForeColor = System.Drawing.Color.Navy
        Me.TAnnulla.Image = CType(resources.GetObject("TAnnulla.Image"), System.Drawing.Image)
        Me.TAnnulla.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAnnulla.Name = "TAnnulla"
        Me.TAnnulla.Size = New System.Drawing.Size(51, 37)
        Me.TAnnulla.Text = "Annulla"
        Me.TAnnulla.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 40)
        '
        'TDettaglio
        '
        Me.TDettaglio.Enabled = False
        Me.TDettaglio.ForeColor = System.Drawing.Color.Blue
        Me.TDettaglio.Image = CType(resources.GetObject("TDettaglio.Image"), System.Drawing.Image)
        Me.TDettaglio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TDettaglio.Name = "TDettaglio"
        Me.TDettaglio.Size = New System.Drawing.Size(77, 37)
        Me.TDettaglio.Text = "Scheda Libro"
        Me.TDettaglio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSearch
        '
        Me.TSearch.ForeColor = System.Drawing.Color.Navy
        Me.TSearch.Image = CType(resources.GetObject("TSearch.Image"), System.Drawing.Image)
        Me.TSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSearch.Name = "TSearch"
        Me.TSearch.Size = New System.Drawing.Size(39, 37)
        Me.TSearch.Text = "&Cerca"
        Me.TSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 40)
        '
        'TEsci
        '
        Me.TEsci.AutoToolTip = False
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(45, 37)
        Me.TEsci.Text = "C&hiudi"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GrDocCarico
        '
        Me.GrDocCarico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrDocCarico.BackColor = System.Drawing.Color.Transparent
        Me.GrDocCarico.Controls.Add(Me.TxtNumDoc)
        Me.GrDocCarico.Controls.Add(Me.ComboDistributore)
        Me.GrDocCarico.Controls.Add(Me.LabelX11)
        Me.GrDocCarico.Controls.Add(Me.LabelX2)
        Me.GrDocCarico.Controls.Add(Me.dDataCarico)
        Me.GrDocCarico.Controls.Add(Me.LabelX1)
        Me.GrDocCarico.Location = New System.Drawing.Point(4, 4)
        Me.GrDocCarico.Name = "GrDocCarico"
        Me.GrDocCarico.Size = New System.Drawing.Size(834, 45)
        Me.GrDocCarico.TabIndex = 25
        Me.GrDocCarico.TabStop = False
        '
        'TxtNumDoc
        '
        Me.TxtNumDoc.BackColor = System.Drawing.Color.White
        Me.TxtNumDoc.Border.Class = "TextBoxBorder"
        Me.TxtNumDoc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtNumDoc.DisabledBackColor = System.Drawing.Color.White
        Me.TxtNumDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumDoc.ForeColor = System.Drawing.Color.Navy
        Me.TxtNumDoc.Location = New System.Drawing.Point(345, 19)
        Me.TxtNumDoc.MaxLength = 10
        Me.TxtNumDoc.Name = "TxtNumDoc"
        Me.TxtNumDoc.Size = New System.Drawing.Size(100, 20)
        Me.TxtNumDoc.TabIndex = 6
        Me.TxtNumDoc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ComboDistributore
        '
        Me.ComboDistributore.DisplayMember = "Text"
        Me.ComboDistributore.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboDistributore.FormattingEnabled = True
        Me.ComboDistributore.ItemHeight = 14
        Me.ComboDistributore.Location = New System.Drawing.Point(567, 18)
        Me.ComboDistributore.Name = "ComboDistributore"
        Me.ComboDistributore.Size = New System.Drawing.Size(247, 20)
        Me.ComboDistributore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboDistributore.TabIndex = 5
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX11.Location = New System.Drawing.Point(460, 18)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(101, 20)
        Me.LabelX11.TabIndex = 4
        Me.LabelX11.Text = "DISTRIBUTORE"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX2.Location = New System.Drawing.Point(230, 18)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(109, 20)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "N° DOCUMENTO"
        '
        'dDataCarico
        '
        '
        '
        '
        Me.dDataCarico.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dDataCarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dDataCarico.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dDataCarico.ButtonDropDown.Visible = True
        Me.dDataCarico.IsPopupCalendarOpen = False
        Me.dDataCarico.Location = New System.Drawing.Point(114, 18)
        '
        '
        '
        '
        '
        '
        Me.dDataCarico.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dDataCarico.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dDataCarico.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataCarico.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dDataCarico.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataCarico.MonthCalendar.DisplayMonth = New Date(2013, 5, 1, 0, 0, 0, 0)
        Me.dDataCarico.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dDataCarico.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dDataCarico.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dDataCarico.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.dDataCarico.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataCarico.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.dDataCarico.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataCarico.MonthCalendar.TodayButtonVisible = True
        Me.dDataCarico.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dDataCarico.Name = "dDataCarico"
        Me.dDataCarico.Size = New System.Drawing.Size(110, 20)
        Me.dDataCarico.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dDataCarico.TabIndex = 1
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX1.Location = New System.Drawing.Point(6, 19)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(102, 20)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "DATA CARICO "
        '
        'TabMagazzino
        '
        Me.TabMagazzino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabMagazzino.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabMagazzino.CanReorderTabs = True
        Me.TabMagazzino.Controls.Add(Me.TabControlPanel1)
        Me.TabMagazzino.Controls.Add(Me.TabControlPanel2)
        Me.TabMagazzino.ForeColor = System.Drawing.Color.Black
        Me.TabMagazzino.Location = New System.Drawing.Point(3, 43)
        Me.TabMagazzino.Name = "TabMagazzino"
        Me.TabMagazzino.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabMagazzino.SelectedTabIndex = 1
        Me.TabMagazzino.Size = New System.Drawing.Size(841, 428)
        Me.TabMagazzino.TabIndex = 28
        Me.TabMagazzino.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabMagazzino.Tabs.Add(Me.TabItem1)
        Me.TabMagazzino.Tabs.Add(Me.TabItem2)
        Me.TabMagazzino.TabsVisible = False
        Me.TabMagazzino.Text = "TabControl1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.IGridCarico)
        Me.TabControlPanel2.Controls.Add(Me.GrCarico)
        Me.TabControlPanel2.Controls.Add(Me.GrDocCarico)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(841, 402)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'IGridCarico
        '
        Me.IGridCarico.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridCarico.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.StyleXP
        Me.IGridCarico.BackColorEvenRows = System.Drawing.Color.Gainsboro
        Me.IGridCarico.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridCarico.BorderColor = System.Drawing.Color.Gray
        Me.IGridCarico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridCarico.Header.Height = 20
        Me.IGridCarico.Location = New System.Drawing.Point(4, 154)
        Me.IGridCarico.Name = "IGridCarico"
        Me.IGridCarico.RowMode = True
        Me.IGridCarico.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.LeftCellClick
        Me.IGridCarico.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridCarico.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridCarico.Size = New System.Drawing.Size(833, 238)
        Me.IGridCarico.TabIndex = 29
        '
        'GrCarico
        '
        Me.GrCarico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrCarico.BackColor = System.Drawing.Color.Transparent
        Me.GrCarico.Controls.Add(Me.CkCassa)
        Me.GrCarico.Controls.Add(Me.TxtTitolo)
        Me.GrCarico.Controls.Add(Me.CmdSchedaLibro)
        Me.GrCarico.Controls.Add(Me.CmdCancellaRiga)
        Me.GrCarico.Controls.Add(Me.CmdCarico)
        Me.GrCarico.Controls.Add(Me.TxtEditore)
        Me.GrCarico.Controls.Add(Me.LabelX10)
        Me.GrCarico.Controls.Add(Me.txtISBN)
        Me.GrCarico.Controls.Add(Me.TxtAutore)
        Me.GrCarico.Controls.Add(Me.LabelX9)
        Me.GrCarico.Controls.Add(Me.LabelX8)
        Me.GrCarico.Controls.Add(Me.iQta3)
        Me.GrCarico.Controls.Add(Me.iQta2)
        Me.GrCarico.Controls.Add(Me.iQta1)
        Me.GrCarico.Controls.Add(Me.LabelX7)
        Me.GrCarico.Controls.Add(Me.dPrezzo)
        Me.GrCarico.Controls.Add(Me.LabelX6)
        Me.GrCarico.Controls.Add(Me.LabelX5)
        Me.GrCarico.Controls.Add(Me.LabelX3)
        Me.GrCarico.Controls.Add(Me.LabelX4)
        Me.GrCarico.Enabled = False
        Me.GrCarico.Location = New System.Drawing.Point(4, 55)
        Me.GrCarico.Name = "GrCarico"
        Me.GrCarico.Size = New System.Drawing.Size(834, 93)
        Me.GrCarico.TabIndex = 28
        Me.GrCarico.TabStop = False
        '
        'CkCassa
        '
        Me.CkCassa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkCassa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkCassa.Location = New System.Drawing.Point(135, 65)
        Me.CkCassa.Name = "CkCassa"
        Me.CkCassa.Size = New System.Drawing.Size(63, 23)
        Me.CkCassa.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkCassa.TabIndex = 22
        Me.CkCassa.Text = "Cassa"
        Me.CkCassa.TextColor = System.Drawing.Color.Red
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.DisabledBackColor = System.Drawing.Color.White
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Black
        Me.TxtTitolo.Location = New System.Drawing.Point(77, 40)
        Me.TxtTitolo.MaxLength = 50
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(423, 20)
        Me.TxtTitolo.TabIndex = 21
        '
        'CmdSchedaLibro
        '
        Me.CmdSchedaLibro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSchedaLibro.BackColor = System.Drawing.Color.Transparent
        Me.CmdSchedaLibro.Enabled = False
        Me.CmdSchedaLibro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSchedaLibro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSchedaLibro.ForeColor = System.Drawing.Color.Navy
        Me.CmdSchedaLibro.Image = CType(resources.GetObject("CmdSchedaLibro.Image"), System.Drawing.Image)
        Me.CmdSchedaLibro.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdSchedaLibro.Location = New System.Drawing.Point(718, 42)
        Me.CmdSchedaLibro.Name = "CmdSchedaLibro"
        Me.CmdSchedaLibro.Size = New System.Drawing.Size(110, 48)
        Me.CmdSchedaLibro.TabIndex = 8
        Me.CmdSchedaLibro.Text = "Scheda del Libro"
        Me.CmdSchedaLibro.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdSchedaLibro.UseVisualStyleBackColor = False
        '
        'CmdCancellaRiga
        '
        Me.CmdCancellaRiga.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCancellaRiga.BackColor = System.Drawing.Color.Transparent
        Me.CmdCancellaRiga.Enabled = False
        Me.CmdCancellaRiga.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCancellaRiga.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancellaRiga.ForeColor = System.Drawing.Color.Maroon
        Me.CmdCancellaRiga.Image = CType(resources.GetObject("CmdCancellaRiga.Image"), System.Drawing.Image)
        Me.CmdCancellaRiga.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdCancellaRiga.Location = New System.Drawing.Point(613, 42)
        Me.CmdCancellaRiga.Name = "CmdCancellaRiga"
        Me.CmdCancellaRiga.Size = New System.Drawing.Size(99, 47)
        Me.CmdCancellaRiga.TabIndex = 7
        Me.CmdCancellaRiga.Text = "Cancella   Riga"
        Me.CmdCancellaRiga.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdCancellaRiga.UseVisualStyleBackColor = False
        '
        'CmdCarico
        '
        Me.CmdCarico.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCarico.BackColor = System.Drawing.Color.Transparent
        Me.CmdCarico.Enabled = False
        Me.CmdCarico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCarico.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCarico.ForeColor = System.Drawing.Color.Navy
        Me.CmdCarico.Image = CType(resources.GetObject("CmdCarico.Image"), System.Drawing.Image)
        Me.CmdCarico.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdCarico.Location = New System.Drawing.Point(511, 42)
        Me.CmdCarico.Name = "CmdCarico"
        Me.CmdCarico.Size = New System.Drawing.Size(95, 46)
        Me.CmdCarico.TabIndex = 6
        Me.CmdCarico.Text = "Carica"
        Me.CmdCarico.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdCarico.UseVisualStyleBackColor = False
        '
        'TxtEditore
        '
        Me.TxtEditore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtEditore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtEditore.Border.Class = "TextBoxBorder"
        Me.TxtEditore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEditore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtEditore.ForeColor = System.Drawing.Color.Black
        Me.TxtEditore.Location = New System.Drawing.Point(557, 14)
        Me.TxtEditore.MaxLength = 50
        Me.TxtEditore.Name = "TxtEditore"
        Me.TxtEditore.ReadOnly = True
        Me.TxtEditore.Size = New System.Drawing.Size(271, 20)
        Me.TxtEditore.TabIndex = 20
        '
        'LabelX10
        '
        Me.LabelX10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.Navy
        Me.LabelX10.Location = New System.Drawing.Point(511, 13)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(46, 20)
        Me.LabelX10.TabIndex = 19
        Me.LabelX10.Text = "Editore"
        '
        'txtISBN
        '
        Me.txtISBN.BackColor = System.Drawing.Color.White
        Me.txtISBN.Border.Class = "TextBoxBorder"
        Me.txtISBN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtISBN.DisabledBackColor = System.Drawing.Color.White
        Me.txtISBN.ForeColor = System.Drawing.Color.Black
        Me.txtISBN.Location = New System.Drawing.Point(77, 13)
        Me.txtISBN.MaxLength = 50
        Me.txtISBN.Name = "txtISBN"
        Me.txtISBN.Size = New System.Drawing.Size(150, 20)
        Me.txtISBN.TabIndex = 1
        '
        'TxtAutore
        '
        Me.TxtAutore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtAutore.ForeColor = System.Drawing.Color.Black
        Me.TxtAutore.Location = New System.Drawing.Point(278, 13)
        Me.TxtAutore.MaxLength = 50
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.ReadOnly = True
        Me.TxtAutore.Size = New System.Drawing.Size(222, 20)
        Me.TxtAutore.TabIndex = 17
        '
        'LabelX9
        '
        Me.LabelX9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Navy
        Me.LabelX9.Location = New System.Drawing.Point(419, 66)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(35, 20)
        Me.LabelX9.TabIndex = 16
        Me.LabelX9.Text = "Q.ta 3"
        '
        'LabelX8
        '
        Me.LabelX8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Navy
        Me.LabelX8.Location = New System.Drawing.Point(330, 67)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(37, 20)
        Me.LabelX8.TabIndex = 15
        Me.LabelX8.Text = "Q.ta 2"
        '
        'iQta3
        '
        Me.iQta3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.iQta3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iQta3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta3.Location = New System.Drawing.Point(460, 66)
        Me.iQta3.MinValue = 0
        Me.iQta3.Name = "iQta3"
        Me.iQta3.Size = New System.Drawing.Size(40, 20)
        Me.iQta3.TabIndex = 5
        '
        'iQta2
        '
        Me.iQta2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.iQta2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iQta2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta2.Location = New System.Drawing.Point(373, 66)
        Me.iQta2.MinValue = 0
        Me.iQta2.Name = "iQta2"
        Me.iQta2.Size = New System.Drawing.Size(40, 20)
        Me.iQta2.TabIndex = 4
        '
        'iQta1
        '
        Me.iQta1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.iQta1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iQta1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta1.Location = New System.Drawing.Point(278, 67)
        Me.iQta1.MinValue = 0
        Me.iQta1.Name = "iQta1"
        Me.iQta1.Size = New System.Drawing.Size(40, 20)
        Me.iQta1.TabIndex = 3
        '
        'LabelX7
        '
        Me.LabelX7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Navy
        Me.LabelX7.Location = New System.Drawing.Point(230, 67)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(41, 20)
        Me.LabelX7.TabIndex = 11
        Me.LabelX7.Text = "Q.ta 1"
        '
        'dPrezzo
        '
        Me.dPrezzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dPrezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dPrezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dPrezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dPrezzo.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dPrezzo.DisabledForeColor = System.Drawing.Color.Navy
        Me.dPrezzo.Increment = 1
        Me.dPrezzo.Location = New System.Drawing.Point(77, 66)
        Me.dPrezzo.Name = "dPrezzo"
        Me.dPrezzo.Size = New System.Drawing.Size(52, 20)
        Me.dPrezzo.TabIndex = 2
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Navy
        Me.LabelX6.Location = New System.Drawing.Point(12, 66)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(54, 20)
        Me.LabelX6.TabIndex = 9
        Me.LabelX6.Text = "P.zzo (€)"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Navy
        Me.LabelX5.Location = New System.Drawing.Point(12, 40)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(37, 20)
        Me.LabelX5.TabIndex = 7
        Me.LabelX5.Text = "Titolo"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Location = New System.Drawing.Point(235, 11)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(37, 20)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "Autore"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Navy
        Me.LabelX4.Location = New System.Drawing.Point(12, 11)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(37, 19)
        Me.LabelX4.TabIndex = 0
        Me.LabelX4.Text = "ISBN"
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "TabItem2"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.IGridMagazzinoVIew)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(841, 402)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'IGridMagazzinoVIew
        '
        Me.IGridMagazzinoVIew.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridMagazzinoVIew.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.StyleXP
        Me.IGridMagazzinoVIew.BackColorEvenRows = System.Drawing.Color.Gainsboro
        Me.IGridMagazzinoVIew.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridMagazzinoVIew.BorderColor = System.Drawing.Color.Gray
        Me.IGridMagazzinoVIew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridMagazzinoVIew.Header.Height = 20
        Me.IGridMagazzinoVIew.Location = New System.Drawing.Point(4, 0)
        Me.IGridMagazzinoVIew.Name = "IGridMagazzinoVIew"
        Me.IGridMagazzinoVIew.RowMode = True
        Me.IGridMagazzinoVIew.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.LeftCellClick
        Me.IGridMagazzinoVIew.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridMagazzinoVIew.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridMagazzinoVIew.Size = New System.Drawing.Size(833, 398)
        Me.IGridMagazzinoVIew.TabIndex = 31
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "TabItem1"
        '
        'FrmMagazzino
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(844, 462)
        Me.Controls.Add(Me.TabMagazzino)
        Me.Controls.Add(Me.ToolStrip)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMagazzino"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "MAGAZZINO"
        Me.Text = "Magazzino - Carico"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GrDocCarico.ResumeLayout(False)
        CType(Me.dDataCarico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMagazzino, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMagazzino.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.IGridCarico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrCarico.ResumeLayout(False)
        CType(Me.iQta3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dPrezzo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.IGridMagazzinoVIew, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents TDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSalva As System.Windows.Forms.ToolStripButton
    Friend WithEvents TAnnulla As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrDocCarico As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dDataCarico As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabMagazzino As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents GrCarico As System.Windows.Forms.GroupBox
    Friend WithEvents CmdCancellaRiga As System.Windows.Forms.Button
    Friend WithEvents CmdCarico As System.Windows.Forms.Button
    Friend WithEvents TxtEditore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtISBN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iQta3 As DevComponents.Editors.IntegerInput
    Friend WithEvents iQta2 As DevComponents.Editors.IntegerInput
    Friend WithEvents iQta1 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dPrezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents IGridCarico As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents ComboDistributore As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents IGridMagazzinoVIew As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents TDettaglio As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmdSchedaLibro As System.Windows.Forms.Button
    Friend WithEvents CkCassa As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TxtNumDoc As DevComponents.DotNetBar.Controls.TextBoxX
End Class
