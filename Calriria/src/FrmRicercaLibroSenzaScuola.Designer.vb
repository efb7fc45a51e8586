<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRicercaLibroSenzaScuola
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRicercaLibroSenzaScuola))
        Me.TabRicerca = New DevComponents.DotNetBar.TabControl
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel
        Me.CmdEsciTS1 = New DevComponents.DotNetBar.ButtonX
        Me.CmdCerca = New DevComponents.DotNetBar.ButtonX
        Me.UCercaLibro = New UcCercaLibro
        Me.lblMessaggio = New DevComponents.DotNetBar.LabelX
        Me.TabItemFiltri = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.Tbl_Tab2 = New System.Windows.Forms.TableLayoutPanel
        Me.lblHElp = New DevComponents.DotNetBar.LabelX
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("aQBpADUAZABjAGkATQBvAFAALgBUAHAAeQBuAGUAYwBmAGoAUwBLAHQAbwBjAEcAUgBkACAAZAA0AFUATQB5AGkAcgBlAGYATgBpAGsASgBQADEALgAuADEAdABBADYAbABlADEAYwBpADAAcwBhADAAaQAgAHYAaABiADAAQQBoAHIAMABuAGkALgBTAHAAOQByADUAMAByADIAIAByAA==")
        Me.CMenuRicerca = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.T_LibriSelezionaALL = New System.Windows.Forms.ToolStripMenuItem
        Me.T_LibriDeselezionaALL = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.T_Conferma = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.T_ValidaSelezione = New System.Windows.Forms.ToolStripMenuItem
        Me.Tbl_Azione = New System.Windows.Forms.TableLayoutPanel
        Me.CmdSeleziona = New System.Windows.Forms.Button
        Me.CmdEsciTS2 = New System.Windows.Forms.Button
        Me.lblrisultato = New DevComponents.DotNetBar.LabelX
        Me.TabItemRisultati = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip
        CType(Me.TabRicerca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabRicerca.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.Tbl_Tab2.SuspendLayout()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuRicerca.SuspendLayout()
        Me.Tbl_Azione.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabRicerca
        '
        Me.TabRicerca.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabRicerca.CanReorderTabs = True
        Me.TabRicerca.Controls.Add(Me.TabControlPanel1)
        Me.TabRicerca.Controls.Add(Me.TabControlPanel2)
        Me.TabRicerca.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabRicerca.Location = New System.Drawing.Point(0, 0)
        Me.TabRicerca.Name = "TabRicerca"
        Me.TabRicerca.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabRicerca.SelectedTabIndex = 0
        Me.TabRicerca.Size = New System.Drawing.Size(511, 280)
        Me.TabRicerca.TabIndex = 67
        Me.TabRicerca.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabRicerca.Tabs.Add(Me.TabItemFiltri)
        Me.TabRicerca.Tabs.Add(Me.TabItemRisultati)
        Me.TabRicerca.TabsVisible = False
        Me.TabRicerca.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.CmdEsciTS1)
        Me.TabControlPanel1.Controls.Add(Me.CmdCerca)
        Me.TabControlPanel1.Controls.Add(Me.UCercaLibro)
        Me.TabControlPanel1.Controls.Add(Me.lblMessaggio)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(511, 254)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItemFiltri
        '
        'CmdEsciTS1
        '
        Me.CmdEsciTS1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsciTS1.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsciTS1.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsciTS1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsciTS1.DisabledImage = CType(resources.GetObject("CmdEsciTS1.DisabledImage"), System.Drawing.Image)
        Me.CmdEsciTS1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsciTS1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsciTS1.HoverImage = CType(resources.GetObject("CmdEsciTS1.HoverImage"), System.Drawing.Image)
        Me.CmdEsciTS1.Image = CType(resources.GetObject("CmdEsciTS1.Image"), System.Drawing.Image)
        Me.CmdEsciTS1.Location = New System.Drawing.Point(12, 200)
        Me.CmdEsciTS1.Name = "CmdEsciTS1"
        Me.CmdEsciTS1.Size = New System.Drawing.Size(121, 48)
        Me.CmdEsciTS1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsciTS1.TabIndex = 148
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
        Me.CmdCerca.Location = New System.Drawing.Point(368, 200)
        Me.CmdCerca.Name = "CmdCerca"
        Me.CmdCerca.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlN)
        Me.CmdCerca.Size = New System.Drawing.Size(121, 48)
        Me.CmdCerca.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdCerca.TabIndex = 44
        Me.CmdCerca.Text = "CERCA"
        Me.CmdCerca.TextColor = System.Drawing.Color.Navy
        '
        'UCercaLibro
        '
        Me.UCercaLibro.BackColor = System.Drawing.Color.Transparent
        Me.UCercaLibro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UCercaLibro.Location = New System.Drawing.Point(10, 0)
        Me.UCercaLibro.Name = "UCercaLibro"
        Me.UCercaLibro.SetExecRaiseEvent = False
        Me.UCercaLibro.Size = New System.Drawing.Size(494, 196)
        Me.UCercaLibro.TabIndex = 21
        '
        'lblMessaggio
        '
        Me.lblMessaggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMessaggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMessaggio.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessaggio.ForeColor = System.Drawing.Color.Red
        Me.lblMessaggio.Image = CType(resources.GetObject("lblMessaggio.Image"), System.Drawing.Image)
        Me.lblMessaggio.Location = New System.Drawing.Point(139, 201)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(223, 43)
        Me.lblMessaggio.TabIndex = 20
        Me.lblMessaggio.Text = "Ricerca In Corso"
        Me.lblMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblMessaggio.Visible = False
        '
        'TabItemFiltri
        '
        Me.TabItemFiltri.AttachedControl = Me.TabControlPanel1
        Me.TabItemFiltri.Name = "TabItemFiltri"
        Me.TabItemFiltri.Text = "Filtri Di Ricerca"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.Tbl_Tab2)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(511, 254)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Bottom Or DevComponents.DotNetBar.eBorderSide.Left) _
                    Or DevComponents.DotNetBar.eBorderSide.Right), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItemRisultati
        '
        'Tbl_Tab2
        '
        Me.Tbl_Tab2.BackColor = System.Drawing.Color.Transparent
        Me.Tbl_Tab2.ColumnCount = 1
        Me.Tbl_Tab2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tbl_Tab2.Controls.Add(Me.lblHElp, 0, 0)
        Me.Tbl_Tab2.Controls.Add(Me.IGridRisultato, 0, 1)
        Me.Tbl_Tab2.Controls.Add(Me.Tbl_Azione, 0, 2)
        Me.Tbl_Tab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tbl_Tab2.Location = New System.Drawing.Point(1, 1)
        Me.Tbl_Tab2.Name = "Tbl_Tab2"
        Me.Tbl_Tab2.RowCount = 3
        Me.Tbl_Tab2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.Tbl_Tab2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tbl_Tab2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.Tbl_Tab2.Size = New System.Drawing.Size(509, 252)
        Me.Tbl_Tab2.TabIndex = 1
        '
        'lblHElp
        '
        '
        '
        '
        Me.lblHElp.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblHElp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblHElp.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHElp.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblHElp.Image = CType(resources.GetObject("lblHElp.Image"), System.Drawing.Image)
        Me.lblHElp.Location = New System.Drawing.Point(3, 3)
        Me.lblHElp.Name = "lblHElp"
        Me.lblHElp.Size = New System.Drawing.Size(503, 29)
        Me.lblHElp.TabIndex = 71
        Me.lblHElp.Text = "usa il tasto destro del<b> mouse</b> per accedere all funzioni speciali" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblHElp.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007Blue
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.White
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.Color.Navy
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Office2007
        Me.IGridRisultato.ContextMenuStrip = Me.CMenuRicerca
        Me.IGridRisultato.DefaultRow.Height = 32
        Me.IGridRisultato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IGridRisultato.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridRisultato.ForeColor = System.Drawing.Color.Navy
        Me.IGridRisultato.Header.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007Blue
        Me.IGridRisultato.Header.Height = 21
        Me.IGridRisultato.Location = New System.Drawing.Point(3, 38)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowModeHasCurCell = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.DisplayingCell
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(503, 162)
        Me.IGridRisultato.TabIndex = 70
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        Me.IGridRisultato.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Up, TenTec.Windows.iGridLib.iGActions.Down, -1, Nothing, True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Up, TenTec.Windows.iGridLib.iGActions.Tab, -1, Nothing, True, Nothing)})
        Me.IGridRisultato.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Auto
        '
        'CMenuRicerca
        '
        Me.CMenuRicerca.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.T_LibriSelezionaALL, Me.T_LibriDeselezionaALL, Me.ToolStripSeparator1, Me.T_Conferma, Me.ToolStripSeparator3, Me.T_ValidaSelezione})
        Me.CMenuRicerca.Name = "CMenuCampiDataGrid"
        Me.CMenuRicerca.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMenuRicerca.Size = New System.Drawing.Size(308, 110)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(304, 6)
        '
        'T_LibriSelezionaALL
        '
        Me.T_LibriSelezionaALL.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_LibriSelezionaALL.ForeColor = System.Drawing.Color.DarkGreen
        Me.T_LibriSelezionaALL.Image = CType(resources.GetObject("T_LibriSelezionaALL.Image"), System.Drawing.Image)
        Me.T_LibriSelezionaALL.Name = "T_LibriSelezionaALL"
        Me.T_LibriSelezionaALL.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.T_LibriSelezionaALL.Size = New System.Drawing.Size(307, 22)
        Me.T_LibriSelezionaALL.Text = "Seleziona Tutti i Libri"
        '
        'T_LibriDeselezionaALL
        '
        Me.T_LibriDeselezionaALL.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_LibriDeselezionaALL.ForeColor = System.Drawing.Color.Red
        Me.T_LibriDeselezionaALL.Image = CType(resources.GetObject("T_LibriDeselezionaALL.Image"), System.Drawing.Image)
        Me.T_LibriDeselezionaALL.Name = "T_LibriDeselezionaALL"
        Me.T_LibriDeselezionaALL.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.T_LibriDeselezionaALL.Size = New System.Drawing.Size(307, 22)
        Me.T_LibriDeselezionaALL.Text = "De Seleziona Tutti i Libri"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(304, 6)
        '
        'T_Conferma
        '
        Me.T_Conferma.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Conferma.ForeColor = System.Drawing.Color.DarkOrange
        Me.T_Conferma.Image = CType(resources.GetObject("T_Conferma.Image"), System.Drawing.Image)
        Me.T_Conferma.Name = "T_Conferma"
        Me.T_Conferma.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.T_Conferma.Size = New System.Drawing.Size(307, 22)
        Me.T_Conferma.Text = "Inverti Selezione"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(304, 6)
        '
        'T_ValidaSelezione
        '
        Me.T_ValidaSelezione.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_ValidaSelezione.ForeColor = System.Drawing.Color.Navy
        Me.T_ValidaSelezione.Image = CType(resources.GetObject("T_ValidaSelezione.Image"), System.Drawing.Image)
        Me.T_ValidaSelezione.Name = "T_ValidaSelezione"
        Me.T_ValidaSelezione.Size = New System.Drawing.Size(307, 22)
        Me.T_ValidaSelezione.Text = "Valida  Selezione"
        '
        'Tbl_Azione
        '
        Me.Tbl_Azione.ColumnCount = 4
        Me.Tbl_Azione.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Azione.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 62.49999!))
        Me.Tbl_Azione.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.5!))
        Me.Tbl_Azione.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Azione.Controls.Add(Me.CmdSeleziona, 3, 0)
        Me.Tbl_Azione.Controls.Add(Me.CmdEsciTS2, 0, 0)
        Me.Tbl_Azione.Controls.Add(Me.lblrisultato, 1, 0)
        Me.Tbl_Azione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tbl_Azione.Location = New System.Drawing.Point(3, 206)
        Me.Tbl_Azione.Name = "Tbl_Azione"
        Me.Tbl_Azione.RowCount = 1
        Me.Tbl_Azione.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tbl_Azione.Size = New System.Drawing.Size(503, 43)
        Me.Tbl_Azione.TabIndex = 69
        '
        'CmdSeleziona
        '
        Me.CmdSeleziona.BackColor = System.Drawing.Color.Transparent
        Me.CmdSeleziona.Dock = System.Windows.Forms.DockStyle.Right
        Me.CmdSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSeleziona.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSeleziona.ForeColor = System.Drawing.Color.Green
        Me.CmdSeleziona.Image = CType(resources.GetObject("CmdSeleziona.Image"), System.Drawing.Image)
        Me.CmdSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdSeleziona.Location = New System.Drawing.Point(370, 3)
        Me.CmdSeleziona.Name = "CmdSeleziona"
        Me.CmdSeleziona.Size = New System.Drawing.Size(130, 37)
        Me.CmdSeleziona.TabIndex = 1
        Me.CmdSeleziona.Text = "Seleziona"
        Me.CmdSeleziona.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdSeleziona.UseVisualStyleBackColor = False
        '
        'CmdEsciTS2
        '
        Me.CmdEsciTS2.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsciTS2.Dock = System.Windows.Forms.DockStyle.Left
        Me.CmdEsciTS2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEsciTS2.Font = New System.Drawing.Font("Tahoma", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsciTS2.ForeColor = System.Drawing.Color.Maroon
        Me.CmdEsciTS2.Image = CType(resources.GetObject("CmdEsciTS2.Image"), System.Drawing.Image)
        Me.CmdEsciTS2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdEsciTS2.Location = New System.Drawing.Point(3, 3)
        Me.CmdEsciTS2.Name = "CmdEsciTS2"
        Me.CmdEsciTS2.Size = New System.Drawing.Size(130, 37)
        Me.CmdEsciTS2.TabIndex = 0
        Me.CmdEsciTS2.Text = "Esci"
        Me.CmdEsciTS2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdEsciTS2.UseVisualStyleBackColor = False
        '
        'lblrisultato
        '
        '
        '
        '
        Me.lblrisultato.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblrisultato.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblrisultato.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrisultato.Image = CType(resources.GetObject("lblrisultato.Image"), System.Drawing.Image)
        Me.lblrisultato.Location = New System.Drawing.Point(139, 3)
        Me.lblrisultato.Name = "lblrisultato"
        Me.lblrisultato.Size = New System.Drawing.Size(138, 37)
        Me.lblrisultato.TabIndex = 4
        Me.lblrisultato.Text = "LabelX2"
        Me.lblrisultato.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TabItemRisultati
        '
        Me.TabItemRisultati.AttachedControl = Me.TabControlPanel2
        Me.TabItemRisultati.Name = "TabItemRisultati"
        Me.TabItemRisultati.Text = "Risultato"
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System)
        Me.SuperTooltip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'FrmRicercaLibroSenzaScuola
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(511, 280)
        Me.Controls.Add(Me.TabRicerca)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRicercaLibroSenzaScuola"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ricerca Libro"
        CType(Me.TabRicerca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabRicerca.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.Tbl_Tab2.ResumeLayout(False)
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuRicerca.ResumeLayout(False)
        Me.Tbl_Azione.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabRicerca As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents UCercaLibro As UcCercaLibro
    Friend WithEvents lblMessaggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItemFiltri As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Tbl_Tab2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblHElp As DevComponents.DotNetBar.LabelX
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents Tbl_Azione As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CmdSeleziona As System.Windows.Forms.Button
    Friend WithEvents CmdEsciTS2 As System.Windows.Forms.Button
    Friend WithEvents lblrisultato As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItemRisultati As DevComponents.DotNetBar.TabItem
    Friend WithEvents CMenuRicerca As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_LibriSelezionaALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_LibriDeselezionaALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Conferma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_ValidaSelezione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents CmdCerca As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsciTS1 As DevComponents.DotNetBar.ButtonX
End Class
