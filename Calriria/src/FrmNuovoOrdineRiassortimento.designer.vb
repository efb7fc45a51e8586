<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNuovoOrdineRiassortimento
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNuovoOrdineRiassortimento))
        Dim IGridRisultatoCol0 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol1 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol2 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol3 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol4 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol5 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol6 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol7 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol8 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol9 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol10 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol11 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol12 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol13 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol14 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Dim IGridRisultatoCol15 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern
        Me.iGridRisultatoCol13CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol13ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol0CellStyle1 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol0ColHdrStyle1 = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol1CellStyle1 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol1ColHdrStyle1 = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol2CellStyle1 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol2ColHdrStyle1 = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol3CellStyle1 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol3ColHdrStyle1 = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol4CellStyle1 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol4ColHdrStyle1 = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol9CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol9ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol5CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol5ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol8CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol8ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol6CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol6ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol13CellStyle1 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol13ColHdrStyle1 = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol12CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol12ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol15CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol15ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol7CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol7ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol10CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol10ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.iGridRisultatoCol14CellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.iGridRisultatoCol14ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.TabFiltri = New DevComponents.DotNetBar.TabControl
        Me.TabDate = New DevComponents.DotNetBar.TabControlPanel
        Me.GrSCuole = New System.Windows.Forms.GroupBox
        Me.CmdPulisciFiltri = New DevComponents.DotNetBar.ButtonX
        Me.TxtComune = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Btn_CercaComuni = New DevComponents.DotNetBar.ButtonX
        Me.btnScuole_CERCA = New DevComponents.DotNetBar.ButtonX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ComboScuole = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX
        Me.TDate = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CmdPulisciFiltri_PerDistributori = New DevComponents.DotNetBar.ButtonX
        Me.CkDistributore_LibriAdottati = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ComboDistributore = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.Toggetti = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CmdPulisciFiltri_PerEditore = New DevComponents.DotNetBar.ButtonX
        Me.CkEditore_Novita = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkMaterie_Tutte = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkEditore_LibriAdottati = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ComboMaterie = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboEditore = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.TFlussi = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.CmdEsci = New System.Windows.Forms.Button
        Me.CmdCerca = New System.Windows.Forms.Button
        Me.cmdSalva = New System.Windows.Forms.Button
        Me.lblMessaggio = New DevComponents.DotNetBar.LabelX
        Me.iGridRisultato = New TenTec.Windows.iGridLib.iGrid("IGRID-LICENSE-KEY-PLACEHOLDER")
        Me.TxDestroMouse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_CopiaCodiceBarra = New System.Windows.Forms.ToolStripMenuItem
        Me.LBLiNFO = New DevComponents.DotNetBar.LabelX
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.cmdEspandiChiudu = New DevComponents.DotNetBar.ButtonX
        Me.ImgListEXP_CLOSE = New System.Windows.Forms.ImageList(Me.components)
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        CType(Me.TabFiltri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFiltri.SuspendLayout()
        Me.TabDate.SuspendLayout()
        Me.GrSCuole.SuspendLayout()
        Me.TabControlPanel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.iGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TxDestroMouse.SuspendLayout()
        Me.SuspendLayout()
        '
        'iGridRisultatoCol0CellStyle1
        '
        Me.iGridRisultatoCol0CellStyle1.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'iGridRisultatoCol1CellStyle1
        '
        Me.iGridRisultatoCol1CellStyle1.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol1CellStyle1.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'iGridRisultatoCol2CellStyle1
        '
        Me.iGridRisultatoCol2CellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol2CellStyle1.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol2CellStyle1.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'iGridRisultatoCol3CellStyle1
        '
        Me.iGridRisultatoCol3CellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol3CellStyle1.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol3CellStyle1.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'iGridRisultatoCol4CellStyle1
        '
        Me.iGridRisultatoCol4CellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol4CellStyle1.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol4CellStyle1.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        Me.iGridRisultatoCol4CellStyle1.TextFormatFlags = CType(4096, TenTec.Windows.iGridLib.iGStringFormatFlags)
        '
        'iGridRisultatoCol5CellStyle
        '
        Me.iGridRisultatoCol5CellStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol5CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol5CellStyle.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'iGridRisultatoCol6CellStyle
        '
        Me.iGridRisultatoCol6CellStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol6CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol6CellStyle.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'iGridRisultatoCol13CellStyle1
        '
        Me.iGridRisultatoCol13CellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGridRisultatoCol13CellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol13CellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGridRisultatoCol13CellStyle1.ImageAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
        Me.iGridRisultatoCol13CellStyle1.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol13CellStyle1.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
        '
        'iGridRisultatoCol13ColHdrStyle1
        '
        Me.iGridRisultatoCol13ColHdrStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol13ColHdrStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGridRisultatoCol13ColHdrStyle1.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
        '
        'iGridRisultatoCol12CellStyle
        '
        Me.iGridRisultatoCol12CellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGridRisultatoCol12CellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol12CellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.iGridRisultatoCol12CellStyle.ImageAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.iGridRisultatoCol12CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol12CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
        '
        'iGridRisultatoCol12ColHdrStyle
        '
        Me.iGridRisultatoCol12ColHdrStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol12ColHdrStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGridRisultatoCol12ColHdrStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
        '
        'iGridRisultatoCol15CellStyle
        '
        Me.iGridRisultatoCol15CellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.iGridRisultatoCol15CellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol15CellStyle.ForeColor = System.Drawing.Color.DarkGreen
        Me.iGridRisultatoCol15CellStyle.ImageAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.iGridRisultatoCol15CellStyle.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol15CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
        '
        'iGridRisultatoCol15ColHdrStyle
        '
        Me.iGridRisultatoCol15ColHdrStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.iGridRisultatoCol15ColHdrStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'iGridRisultatoCol7CellStyle
        '
        Me.iGridRisultatoCol7CellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGridRisultatoCol7CellStyle.Flags = TenTec.Windows.iGridLib.iGCellFlags.DisplayText
        Me.iGridRisultatoCol7CellStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol7CellStyle.ForeColor = System.Drawing.Color.Navy
        Me.iGridRisultatoCol7CellStyle.ImageAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.iGridRisultatoCol7CellStyle.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[False]
        Me.iGridRisultatoCol7CellStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.iGridRisultatoCol7CellStyle.ValueType = GetType(Short)
        '
        'iGridRisultatoCol7ColHdrStyle
        '
        Me.iGridRisultatoCol7ColHdrStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultatoCol7ColHdrStyle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.iGridRisultatoCol7ColHdrStyle.ImageAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
        Me.iGridRisultatoCol7ColHdrStyle.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleRight
        '
        'TabFiltri
        '
        Me.TabFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabFiltri.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabFiltri.CanReorderTabs = True
        Me.TabFiltri.Controls.Add(Me.TabDate)
        Me.TabFiltri.Controls.Add(Me.TabControlPanel3)
        Me.TabFiltri.Controls.Add(Me.TabControlPanel2)
        Me.TabFiltri.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TabFiltri.ForeColor = System.Drawing.Color.Maroon
        Me.TabFiltri.Location = New System.Drawing.Point(3, 2)
        Me.TabFiltri.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabFiltri.Name = "TabFiltri"
        Me.TabFiltri.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabFiltri.SelectedTabIndex = 0
        Me.TabFiltri.Size = New System.Drawing.Size(1053, 194)
        Me.TabFiltri.TabIndex = 37
        Me.TabFiltri.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.MultilineWithNavigationBox
        Me.TabFiltri.Tabs.Add(Me.TDate)
        Me.TabFiltri.Tabs.Add(Me.TFlussi)
        Me.TabFiltri.Tabs.Add(Me.Toggetti)
        Me.TabFiltri.Text = "Filtri Valori"
        '
        'TabDate
        '
        Me.TabDate.Controls.Add(Me.GrSCuole)
        Me.TabDate.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabDate.Location = New System.Drawing.Point(0, 42)
        Me.TabDate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabDate.Name = "TabDate"
        Me.TabDate.Padding = New System.Windows.Forms.Padding(1)
        Me.TabDate.Size = New System.Drawing.Size(1053, 152)
        '
        '
        '
        Me.TabDate.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabDate.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabDate.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabDate.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabDate.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabDate.Style.GradientAngle = 90
        Me.TabDate.TabIndex = 1
        Me.TabDate.TabItem = Me.TDate
        '
        'GrSCuole
        '
        Me.GrSCuole.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrSCuole.BackColor = System.Drawing.Color.Transparent
        Me.GrSCuole.Controls.Add(Me.CmdPulisciFiltri)
        Me.GrSCuole.Controls.Add(Me.TxtComune)
        Me.GrSCuole.Controls.Add(Me.Btn_CercaComuni)
        Me.GrSCuole.Controls.Add(Me.btnScuole_CERCA)
        Me.GrSCuole.Controls.Add(Me.LabelX1)
        Me.GrSCuole.Controls.Add(Me.ComboScuole)
        Me.GrSCuole.Controls.Add(Me.LabelX5)
        Me.GrSCuole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrSCuole.ForeColor = System.Drawing.Color.Navy
        Me.GrSCuole.Location = New System.Drawing.Point(13, 9)
        Me.GrSCuole.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrSCuole.Name = "GrSCuole"
        Me.GrSCuole.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrSCuole.Size = New System.Drawing.Size(1036, 128)
        Me.GrSCuole.TabIndex = 178
        Me.GrSCuole.TabStop = False
        Me.GrSCuole.Text = "Filtri di Ricerca"
        '
        'CmdPulisciFiltri
        '
        Me.CmdPulisciFiltri.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdPulisciFiltri.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPulisciFiltri.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CmdPulisciFiltri.BackColor = System.Drawing.Color.Transparent
        Me.CmdPulisciFiltri.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdPulisciFiltri.FocusCuesEnabled = False
        Me.CmdPulisciFiltri.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPulisciFiltri.HoverImage = CType(resources.GetObject("CmdPulisciFiltri.HoverImage"), System.Drawing.Image)
        Me.CmdPulisciFiltri.Image = CType(resources.GetObject("CmdPulisciFiltri.Image"), System.Drawing.Image)
        Me.CmdPulisciFiltri.Location = New System.Drawing.Point(739, 18)
        Me.CmdPulisciFiltri.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdPulisciFiltri.Name = "CmdPulisciFiltri"
        Me.CmdPulisciFiltri.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.CmdPulisciFiltri.PressedImage = CType(resources.GetObject("CmdPulisciFiltri.PressedImage"), System.Drawing.Image)
        Me.CmdPulisciFiltri.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.CmdPulisciFiltri.Size = New System.Drawing.Size(289, 31)
        Me.CmdPulisciFiltri.TabIndex = 181
        Me.CmdPulisciFiltri.Text = "Pulisci Filtri"
        Me.CmdPulisciFiltri.Tooltip = "Clicca per Cancellare i Filtri "
        '
        'TxtComune
        '
        Me.TxtComune.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtComune.Border.Class = "TextBoxBorder"
        Me.TxtComune.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtComune.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtComune.DisabledBackColor = System.Drawing.Color.White
        Me.TxtComune.ForeColor = System.Drawing.Color.Black
        Me.TxtComune.Location = New System.Drawing.Point(93, 94)
        Me.TxtComune.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtComune.Name = "TxtComune"
        Me.TxtComune.Size = New System.Drawing.Size(875, 26)
        Me.TxtComune.TabIndex = 180
        '
        'Btn_CercaComuni
        '
        Me.Btn_CercaComuni.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Btn_CercaComuni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_CercaComuni.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Btn_CercaComuni.BackColor = System.Drawing.Color.Transparent
        Me.Btn_CercaComuni.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.Btn_CercaComuni.FocusCuesEnabled = False
        Me.Btn_CercaComuni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_CercaComuni.HoverImage = CType(resources.GetObject("Btn_CercaComuni.HoverImage"), System.Drawing.Image)
        Me.Btn_CercaComuni.Image = CType(resources.GetObject("Btn_CercaComuni.Image"), System.Drawing.Image)
        Me.Btn_CercaComuni.Location = New System.Drawing.Point(976, 94)
        Me.Btn_CercaComuni.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btn_CercaComuni.Name = "Btn_CercaComuni"
        Me.Btn_CercaComuni.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.Btn_CercaComuni.PressedImage = CType(resources.GetObject("Btn_CercaComuni.PressedImage"), System.Drawing.Image)
        Me.Btn_CercaComuni.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.Btn_CercaComuni.Size = New System.Drawing.Size(52, 27)
        Me.Btn_CercaComuni.TabIndex = 179
        Me.Btn_CercaComuni.Tooltip = "Clicca per ricercare un comune"
        '
        'btnScuole_CERCA
        '
        Me.btnScuole_CERCA.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnScuole_CERCA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnScuole_CERCA.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnScuole_CERCA.BackColor = System.Drawing.Color.Transparent
        Me.btnScuole_CERCA.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnScuole_CERCA.Enabled = False
        Me.btnScuole_CERCA.FocusCuesEnabled = False
        Me.btnScuole_CERCA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnScuole_CERCA.HoverImage = CType(resources.GetObject("btnScuole_CERCA.HoverImage"), System.Drawing.Image)
        Me.btnScuole_CERCA.Image = CType(resources.GetObject("btnScuole_CERCA.Image"), System.Drawing.Image)
        Me.btnScuole_CERCA.Location = New System.Drawing.Point(976, 57)
        Me.btnScuole_CERCA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnScuole_CERCA.Name = "btnScuole_CERCA"
        Me.btnScuole_CERCA.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.btnScuole_CERCA.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.btnScuole_CERCA.Size = New System.Drawing.Size(52, 27)
        Me.btnScuole_CERCA.TabIndex = 178
        Me.btnScuole_CERCA.Tooltip = "Clicca per ricercare un comune"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(8, 94)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(77, 25)
        Me.LabelX1.TabIndex = 176
        Me.LabelX1.Text = "Comune"
        '
        'ComboScuole
        '
        Me.ComboScuole.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboScuole.DisplayMember = "Text"
        Me.ComboScuole.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboScuole.Enabled = False
        Me.ComboScuole.FocusHighlightEnabled = True
        Me.ComboScuole.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboScuole.FormattingEnabled = True
        Me.ComboScuole.ItemHeight = 16
        Me.ComboScuole.Location = New System.Drawing.Point(93, 57)
        Me.ComboScuole.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboScuole.Name = "ComboScuole"
        Me.ComboScuole.Size = New System.Drawing.Size(880, 22)
        Me.ComboScuole.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboScuole.TabIndex = 0
        Me.ComboScuole.Text = " "
        Me.ComboScuole.WatermarkText = "Selezionare una Scuola"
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
        Me.LabelX5.Location = New System.Drawing.Point(8, 62)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(60, 21)
        Me.LabelX5.TabIndex = 13
        Me.LabelX5.Text = "Scuola"
        '
        'TDate
        '
        Me.TDate.AttachedControl = Me.TabDate
        Me.TDate.Image = CType(resources.GetObject("TDate.Image"), System.Drawing.Image)
        Me.TDate.Name = "TDate"
        Me.TDate.Text = "Filtri Scuola"
        Me.TDate.TextColor = System.Drawing.Color.Maroon
        '
        'TabControlPanel3
        '
        Me.TabControlPanel3.Controls.Add(Me.GroupBox2)
        Me.TabControlPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Location = New System.Drawing.Point(0, 42)
        Me.TabControlPanel3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel3.Size = New System.Drawing.Size(1053, 152)
        '
        '
        '
        Me.TabControlPanel3.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel3.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel3.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel3.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel3.Style.GradientAngle = 90
        Me.TabControlPanel3.TabIndex = 3
        Me.TabControlPanel3.TabItem = Me.Toggetti
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.CmdPulisciFiltri_PerDistributori)
        Me.GroupBox2.Controls.Add(Me.CkDistributore_LibriAdottati)
        Me.GroupBox2.Controls.Add(Me.ComboDistributore)
        Me.GroupBox2.Controls.Add(Me.LabelX2)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(13, 9)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(1035, 128)
        Me.GroupBox2.TabIndex = 178
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtri di Ricerca"
        '
        'CmdPulisciFiltri_PerDistributori
        '
        Me.CmdPulisciFiltri_PerDistributori.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdPulisciFiltri_PerDistributori.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPulisciFiltri_PerDistributori.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CmdPulisciFiltri_PerDistributori.BackColor = System.Drawing.Color.Transparent
        Me.CmdPulisciFiltri_PerDistributori.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdPulisciFiltri_PerDistributori.FocusCuesEnabled = False
        Me.CmdPulisciFiltri_PerDistributori.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPulisciFiltri_PerDistributori.HoverImage = CType(resources.GetObject("CmdPulisciFiltri_PerDistributori.HoverImage"), System.Drawing.Image)
        Me.CmdPulisciFiltri_PerDistributori.Image = CType(resources.GetObject("CmdPulisciFiltri_PerDistributori.Image"), System.Drawing.Image)
        Me.CmdPulisciFiltri_PerDistributori.Location = New System.Drawing.Point(733, 22)
        Me.CmdPulisciFiltri_PerDistributori.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdPulisciFiltri_PerDistributori.Name = "CmdPulisciFiltri_PerDistributori"
        Me.CmdPulisciFiltri_PerDistributori.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.CmdPulisciFiltri_PerDistributori.PressedImage = CType(resources.GetObject("CmdPulisciFiltri_PerDistributori.PressedImage"), System.Drawing.Image)
        Me.CmdPulisciFiltri_PerDistributori.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.CmdPulisciFiltri_PerDistributori.Size = New System.Drawing.Size(289, 27)
        Me.CmdPulisciFiltri_PerDistributori.TabIndex = 182
        Me.CmdPulisciFiltri_PerDistributori.Text = "Pulisci Filtri"
        Me.CmdPulisciFiltri_PerDistributori.Tooltip = "Clicca per Cancellare i Filtri "
        '
        'CkDistributore_LibriAdottati
        '
        Me.CkDistributore_LibriAdottati.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CkDistributore_LibriAdottati.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkDistributore_LibriAdottati.Checked = True
        Me.CkDistributore_LibriAdottati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkDistributore_LibriAdottati.CheckValue = "Y"
        Me.CkDistributore_LibriAdottati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkDistributore_LibriAdottati.Location = New System.Drawing.Point(8, 26)
        Me.CkDistributore_LibriAdottati.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkDistributore_LibriAdottati.Name = "CkDistributore_LibriAdottati"
        Me.CkDistributore_LibriAdottati.Size = New System.Drawing.Size(172, 28)
        Me.CkDistributore_LibriAdottati.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkDistributore_LibriAdottati.TabIndex = 175
        Me.CkDistributore_LibriAdottati.Text = "Solo Libri Adottati"
        Me.CkDistributore_LibriAdottati.TextColor = System.Drawing.Color.Maroon
        Me.CkDistributore_LibriAdottati.Visible = False
        '
        'ComboDistributore
        '
        Me.ComboDistributore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboDistributore.DisplayMember = "Text"
        Me.ComboDistributore.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboDistributore.FocusHighlightEnabled = True
        Me.ComboDistributore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboDistributore.FormattingEnabled = True
        Me.ComboDistributore.ItemHeight = 16
        Me.ComboDistributore.Location = New System.Drawing.Point(108, 57)
        Me.ComboDistributore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboDistributore.Name = "ComboDistributore"
        Me.ComboDistributore.Size = New System.Drawing.Size(913, 22)
        Me.ComboDistributore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboDistributore.TabIndex = 0
        Me.ComboDistributore.WatermarkText = "Selezionare un Distributore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(8, 55)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(92, 28)
        Me.LabelX2.TabIndex = 13
        Me.LabelX2.Text = "Distributore"
        '
        'Toggetti
        '
        Me.Toggetti.AttachedControl = Me.TabControlPanel3
        Me.Toggetti.Image = CType(resources.GetObject("Toggetti.Image"), System.Drawing.Image)
        Me.Toggetti.Name = "Toggetti"
        Me.Toggetti.Text = "Per Distributore"
        Me.Toggetti.TextColor = System.Drawing.Color.Maroon
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 42)
        Me.TabControlPanel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(1053, 152)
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
        Me.TabControlPanel2.TabItem = Me.TFlussi
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.CmdPulisciFiltri_PerEditore)
        Me.GroupBox1.Controls.Add(Me.CkEditore_Novita)
        Me.GroupBox1.Controls.Add(Me.CkMaterie_Tutte)
        Me.GroupBox1.Controls.Add(Me.CkEditore_LibriAdottati)
        Me.GroupBox1.Controls.Add(Me.ComboMaterie)
        Me.GroupBox1.Controls.Add(Me.ComboEditore)
        Me.GroupBox1.Controls.Add(Me.LabelX3)
        Me.GroupBox1.Controls.Add(Me.LabelX4)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(13, 9)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1035, 128)
        Me.GroupBox1.TabIndex = 177
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtri di Ricerca"
        '
        'CmdPulisciFiltri_PerEditore
        '
        Me.CmdPulisciFiltri_PerEditore.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdPulisciFiltri_PerEditore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdPulisciFiltri_PerEditore.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CmdPulisciFiltri_PerEditore.BackColor = System.Drawing.Color.Transparent
        Me.CmdPulisciFiltri_PerEditore.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdPulisciFiltri_PerEditore.FocusCuesEnabled = False
        Me.CmdPulisciFiltri_PerEditore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPulisciFiltri_PerEditore.HoverImage = CType(resources.GetObject("CmdPulisciFiltri_PerEditore.HoverImage"), System.Drawing.Image)
        Me.CmdPulisciFiltri_PerEditore.Image = CType(resources.GetObject("CmdPulisciFiltri_PerEditore.Image"), System.Drawing.Image)
        Me.CmdPulisciFiltri_PerEditore.Location = New System.Drawing.Point(731, 22)
        Me.CmdPulisciFiltri_PerEditore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdPulisciFiltri_PerEditore.Name = "CmdPulisciFiltri_PerEditore"
        Me.CmdPulisciFiltri_PerEditore.PopupSide = DevComponents.DotNetBar.ePopupSide.Bottom
        Me.CmdPulisciFiltri_PerEditore.PressedImage = CType(resources.GetObject("CmdPulisciFiltri_PerEditore.PressedImage"), System.Drawing.Image)
        Me.CmdPulisciFiltri_PerEditore.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.CmdPulisciFiltri_PerEditore.Size = New System.Drawing.Size(289, 27)
        Me.CmdPulisciFiltri_PerEditore.TabIndex = 182
        Me.CmdPulisciFiltri_PerEditore.Text = "Pulisci Filtri"
        Me.CmdPulisciFiltri_PerEditore.Tooltip = "Clicca per Cancellare i Filtri "
        '
        'CkEditore_Novita
        '
        Me.CkEditore_Novita.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CkEditore_Novita.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkEditore_Novita.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkEditore_Novita.Location = New System.Drawing.Point(263, 26)
        Me.CkEditore_Novita.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkEditore_Novita.Name = "CkEditore_Novita"
        Me.CkEditore_Novita.Size = New System.Drawing.Size(180, 28)
        Me.CkEditore_Novita.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkEditore_Novita.TabIndex = 180
        Me.CkEditore_Novita.Text = "Solo Libri Novità"
        Me.CkEditore_Novita.TextColor = System.Drawing.Color.Maroon
        '
        'CkMaterie_Tutte
        '
        Me.CkMaterie_Tutte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkMaterie_Tutte.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CkMaterie_Tutte.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkMaterie_Tutte.Checked = True
        Me.CkMaterie_Tutte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkMaterie_Tutte.CheckValue = "Y"
        Me.CkMaterie_Tutte.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkMaterie_Tutte.Location = New System.Drawing.Point(872, 92)
        Me.CkMaterie_Tutte.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkMaterie_Tutte.Name = "CkMaterie_Tutte"
        Me.CkMaterie_Tutte.Size = New System.Drawing.Size(155, 28)
        Me.CkMaterie_Tutte.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkMaterie_Tutte.TabIndex = 179
        Me.CkMaterie_Tutte.Text = "Tutte le Materie"
        Me.CkMaterie_Tutte.TextColor = System.Drawing.Color.Navy
        '
        'CkEditore_LibriAdottati
        '
        Me.CkEditore_LibriAdottati.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CkEditore_LibriAdottati.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkEditore_LibriAdottati.Checked = True
        Me.CkEditore_LibriAdottati.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkEditore_LibriAdottati.CheckValue = "Y"
        Me.CkEditore_LibriAdottati.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkEditore_LibriAdottati.Location = New System.Drawing.Point(8, 26)
        Me.CkEditore_LibriAdottati.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkEditore_LibriAdottati.Name = "CkEditore_LibriAdottati"
        Me.CkEditore_LibriAdottati.Size = New System.Drawing.Size(200, 28)
        Me.CkEditore_LibriAdottati.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkEditore_LibriAdottati.TabIndex = 175
        Me.CkEditore_LibriAdottati.Text = "Solo Libri Adottati"
        Me.CkEditore_LibriAdottati.TextColor = System.Drawing.Color.Navy
        '
        'ComboMaterie
        '
        Me.ComboMaterie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboMaterie.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ComboMaterie.DisabledForeColor = System.Drawing.Color.Navy
        Me.ComboMaterie.DisplayMember = "Text"
        Me.ComboMaterie.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboMaterie.Enabled = False
        Me.ComboMaterie.FocusHighlightEnabled = True
        Me.ComboMaterie.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMaterie.FormattingEnabled = True
        Me.ComboMaterie.ItemHeight = 16
        Me.ComboMaterie.Location = New System.Drawing.Point(76, 92)
        Me.ComboMaterie.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboMaterie.Name = "ComboMaterie"
        Me.ComboMaterie.Size = New System.Drawing.Size(787, 22)
        Me.ComboMaterie.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboMaterie.TabIndex = 3
        Me.ComboMaterie.WatermarkText = "EVENTUALE MATERIA"
        '
        'ComboEditore
        '
        Me.ComboEditore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboEditore.DisplayMember = "Text"
        Me.ComboEditore.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboEditore.FocusHighlightEnabled = True
        Me.ComboEditore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboEditore.FormattingEnabled = True
        Me.ComboEditore.ItemHeight = 16
        Me.ComboEditore.Location = New System.Drawing.Point(76, 57)
        Me.ComboEditore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboEditore.Name = "ComboEditore"
        Me.ComboEditore.Size = New System.Drawing.Size(943, 22)
        Me.ComboEditore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ComboEditore.TabIndex = 0
        Me.ComboEditore.WatermarkText = "Selezionare un Editore"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(8, 54)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(60, 30)
        Me.LabelX3.TabIndex = 13
        Me.LabelX3.Text = "Editore"
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(8, 92)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(60, 27)
        Me.LabelX4.TabIndex = 14
        Me.LabelX4.Text = "Materie"
        '
        'TFlussi
        '
        Me.TFlussi.AttachedControl = Me.TabControlPanel2
        Me.TFlussi.Image = CType(resources.GetObject("TFlussi.Image"), System.Drawing.Image)
        Me.TFlussi.Name = "TFlussi"
        Me.TFlussi.Text = "Per Editore"
        Me.TFlussi.TextColor = System.Drawing.Color.Maroon
        '
        'CmdEsci
        '
        Me.CmdEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.ForeColor = System.Drawing.Color.Maroon
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdEsci.Location = New System.Drawing.Point(1064, 140)
        Me.CmdEsci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(112, 55)
        Me.CmdEsci.TabIndex = 145
        Me.CmdEsci.Text = "Esci"
        Me.CmdEsci.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdEsci.UseVisualStyleBackColor = False
        '
        'CmdCerca
        '
        Me.CmdCerca.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdCerca.BackColor = System.Drawing.Color.Transparent
        Me.CmdCerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCerca.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCerca.ForeColor = System.Drawing.Color.Navy
        Me.CmdCerca.Image = CType(resources.GetObject("CmdCerca.Image"), System.Drawing.Image)
        Me.CmdCerca.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdCerca.Location = New System.Drawing.Point(1064, 2)
        Me.CmdCerca.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdCerca.Name = "CmdCerca"
        Me.CmdCerca.Size = New System.Drawing.Size(112, 55)
        Me.CmdCerca.TabIndex = 146
        Me.CmdCerca.Text = "Cerca"
        Me.CmdCerca.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdCerca.UseVisualStyleBackColor = False
        '
        'cmdSalva
        '
        Me.cmdSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSalva.BackColor = System.Drawing.Color.Transparent
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalva.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSalva.Location = New System.Drawing.Point(1064, 71)
        Me.cmdSalva.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(112, 55)
        Me.cmdSalva.TabIndex = 147
        Me.cmdSalva.Text = "Salva"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'lblMessaggio
        '
        Me.lblMessaggio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessaggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMessaggio.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.lblMessaggio.BackgroundStyle.BackgroundImage = CType(resources.GetObject("lblMessaggio.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.lblMessaggio.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.Tile
        Me.lblMessaggio.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMessaggio.BackgroundStyle.BorderBottomWidth = 1
        Me.lblMessaggio.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.lblMessaggio.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMessaggio.BackgroundStyle.BorderLeftWidth = 1
        Me.lblMessaggio.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMessaggio.BackgroundStyle.BorderRightWidth = 1
        Me.lblMessaggio.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMessaggio.BackgroundStyle.BorderTopWidth = 1
        Me.lblMessaggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMessaggio.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessaggio.ForeColor = System.Drawing.Color.Red
        Me.lblMessaggio.Image = CType(resources.GetObject("lblMessaggio.Image"), System.Drawing.Image)
        Me.lblMessaggio.Location = New System.Drawing.Point(279, 341)
        Me.lblMessaggio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(639, 133)
        Me.lblMessaggio.TabIndex = 148
        Me.lblMessaggio.Text = "... Ricerca In Corso ..."
        Me.lblMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblMessaggio.Visible = False
        '
        'iGridRisultato
        '
        Me.iGridRisultato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.iGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2010
        Me.iGridRisultato.BackColor = System.Drawing.Color.White
        Me.iGridRisultato.BackColorEvenRows = System.Drawing.Color.WhiteSmoke
        Me.iGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGridRisultato.BorderColor = System.Drawing.Color.Silver
        Me.iGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.iGridRisultato.CellCtrlBackColor = System.Drawing.Color.LightGreen
        Me.iGridRisultato.CellCtrlForeColor = System.Drawing.Color.Navy
        IGridRisultatoCol0.CellStyle = Me.iGridRisultatoCol13CellStyle
        IGridRisultatoCol0.ColHdrStyle = Me.iGridRisultatoCol13ColHdrStyle
        IGridRisultatoCol0.DefaultCellValue = "1"
        IGridRisultatoCol0.Key = "Num"
        IGridRisultatoCol0.Text = "qta"
        IGridRisultatoCol0.Visible = False
        IGridRisultatoCol1.CellStyle = Me.iGridRisultatoCol0CellStyle1
        IGridRisultatoCol1.ColHdrStyle = Me.iGridRisultatoCol0ColHdrStyle1
        IGridRisultatoCol1.Key = "CDPAR"
        IGridRisultatoCol1.Text = "cdpar"
        IGridRisultatoCol1.Visible = False
        IGridRisultatoCol2.CellStyle = Me.iGridRisultatoCol1CellStyle1
        IGridRisultatoCol2.ColHdrStyle = Me.iGridRisultatoCol1ColHdrStyle1
        IGridRisultatoCol2.Key = "CODISBN"
        IGridRisultatoCol2.Text = "Isbn"
        IGridRisultatoCol2.Width = 110
        IGridRisultatoCol3.CellStyle = Me.iGridRisultatoCol2CellStyle1
        IGridRisultatoCol3.ColHdrStyle = Me.iGridRisultatoCol2ColHdrStyle1
        IGridRisultatoCol3.Key = "NOVITA"
        IGridRisultatoCol3.Text = "Anno Ed."
        IGridRisultatoCol3.Width = 48
        IGridRisultatoCol4.CellStyle = Me.iGridRisultatoCol3CellStyle1
        IGridRisultatoCol4.ColHdrStyle = Me.iGridRisultatoCol3ColHdrStyle1
        IGridRisultatoCol4.Key = "autore"
        IGridRisultatoCol4.Text = "Autore"
        IGridRisultatoCol4.Width = 124
        IGridRisultatoCol5.CellStyle = Me.iGridRisultatoCol4CellStyle1
        IGridRisultatoCol5.ColHdrStyle = Me.iGridRisultatoCol4ColHdrStyle1
        IGridRisultatoCol5.Key = "titolo"
        IGridRisultatoCol5.Text = "Titolo"
        IGridRisultatoCol5.Width = 187
        IGridRisultatoCol6.CellStyle = Me.iGridRisultatoCol9CellStyle
        IGridRisultatoCol6.ColHdrStyle = Me.iGridRisultatoCol9ColHdrStyle
        IGridRisultatoCol6.Key = "CodEd"
        IGridRisultatoCol6.Text = "CodEd"
        IGridRisultatoCol6.Visible = False
        IGridRisultatoCol7.CellStyle = Me.iGridRisultatoCol5CellStyle
        IGridRisultatoCol7.ColHdrStyle = Me.iGridRisultatoCol5ColHdrStyle
        IGridRisultatoCol7.Key = "editore"
        IGridRisultatoCol7.Text = "Editore"
        IGridRisultatoCol7.Width = 112
        IGridRisultatoCol8.CellStyle = Me.iGridRisultatoCol8CellStyle
        IGridRisultatoCol8.ColHdrStyle = Me.iGridRisultatoCol8ColHdrStyle
        IGridRisultatoCol8.Key = "CodMat"
        IGridRisultatoCol8.Text = "CodMat"
        IGridRisultatoCol8.Visible = False
        IGridRisultatoCol9.CellStyle = Me.iGridRisultatoCol6CellStyle
        IGridRisultatoCol9.ColHdrStyle = Me.iGridRisultatoCol6ColHdrStyle
        IGridRisultatoCol9.Key = "Materia"
        IGridRisultatoCol9.Text = "Materia"
        IGridRisultatoCol9.Width = 121
        IGridRisultatoCol10.CellStyle = Me.iGridRisultatoCol13CellStyle1
        IGridRisultatoCol10.ColHdrStyle = Me.iGridRisultatoCol13ColHdrStyle1
        IGridRisultatoCol10.Key = "num"
        IGridRisultatoCol10.Text = "N° Adoz."
        IGridRisultatoCol10.Width = 73
        IGridRisultatoCol11.CellStyle = Me.iGridRisultatoCol12CellStyle
        IGridRisultatoCol11.ColHdrStyle = Me.iGridRisultatoCol12ColHdrStyle
        IGridRisultatoCol11.Key = "qtaPREN"
        IGridRisultatoCol11.Text = "Q.ta Ordinata (Riass./Banco)"
        IGridRisultatoCol11.Width = 180
        IGridRisultatoCol12.CellStyle = Me.iGridRisultatoCol15CellStyle
        IGridRisultatoCol12.ColHdrStyle = Me.iGridRisultatoCol15ColHdrStyle
        IGridRisultatoCol12.Key = "qtaRIASS"
        IGridRisultatoCol12.Text = "Q.ta Riassort."
        IGridRisultatoCol12.Width = 95
        IGridRisultatoCol13.CellStyle = Me.iGridRisultatoCol7CellStyle
        IGridRisultatoCol13.ColHdrStyle = Me.iGridRisultatoCol7ColHdrStyle
        IGridRisultatoCol13.DefaultCellValue = "0"
        IGridRisultatoCol13.Key = "Qta"
        IGridRisultatoCol13.Text = "INSERIMENTO"
        IGridRisultatoCol13.Width = 96
        IGridRisultatoCol14.CellStyle = Me.iGridRisultatoCol10CellStyle
        IGridRisultatoCol14.ColHdrStyle = Me.iGridRisultatoCol10ColHdrStyle
        IGridRisultatoCol14.Key = "CodDis"
        IGridRisultatoCol14.Text = "CodDis"
        IGridRisultatoCol14.Visible = False
        IGridRisultatoCol15.CellStyle = Me.iGridRisultatoCol14CellStyle
        IGridRisultatoCol15.ColHdrStyle = Me.iGridRisultatoCol14ColHdrStyle
        IGridRisultatoCol15.Key = "CODLIB"
        IGridRisultatoCol15.Text = "CODLIB"
        IGridRisultatoCol15.Visible = False
        Me.iGridRisultato.Cols.AddRange(New TenTec.Windows.iGridLib.iGColPattern() {IGridRisultatoCol0, IGridRisultatoCol1, IGridRisultatoCol2, IGridRisultatoCol3, IGridRisultatoCol4, IGridRisultatoCol5, IGridRisultatoCol6, IGridRisultatoCol7, IGridRisultatoCol8, IGridRisultatoCol9, IGridRisultatoCol10, IGridRisultatoCol11, IGridRisultatoCol12, IGridRisultatoCol13, IGridRisultatoCol14, IGridRisultatoCol15})
        Me.iGridRisultato.ContextMenuStrip = Me.TxDestroMouse
        Me.iGridRisultato.DefaultAutoGroupRow.Height = 20
        Me.iGridRisultato.DefaultRow.Height = 35
        Me.iGridRisultato.DefaultRow.NormalCellHeight = 35
        Me.iGridRisultato.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.iGridRisultato.FrozenArea.RowsEdge = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.LightSalmon, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.iGridRisultato.GridLines.GroupRows = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.LimeGreen, 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.iGridRisultato.GroupBox.Visible = True
        Me.iGridRisultato.Header.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2010
        Me.iGridRisultato.Header.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridRisultato.Header.Height = 23
        Me.iGridRisultato.Header.SeparatingLine = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.Silver, 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.iGridRisultato.LayoutObject.Flags = CType(119, TenTec.Windows.iGridLib.iGLayoutFlags)
        Me.iGridRisultato.Location = New System.Drawing.Point(3, 238)
        Me.iGridRisultato.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iGridRisultato.Name = "iGridRisultato"
        Me.iGridRisultato.PageCapacity = 50
        Me.iGridRisultato.RowHeader.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2010
        Me.iGridRisultato.RowHeader.Visible = True
        Me.iGridRisultato.RowHeader.Width = 30
        Me.iGridRisultato.RowMode = True
        Me.iGridRisultato.RowModeHasCurCell = True
        Me.iGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.Change
        Me.iGridRisultato.ScrollGroupRows = True
        Me.iGridRisultato.SearchAsType.DisplayKeyboardHint = False
        Me.iGridRisultato.SearchAsType.DisplaySearchText = False
        Me.iGridRisultato.SearchAsType.SearchCol = Nothing
        Me.iGridRisultato.SelCellsBackColor = System.Drawing.Color.Gainsboro
        Me.iGridRisultato.SelCellsForeColor = System.Drawing.Color.Navy
        Me.iGridRisultato.SelRowsBackColor = System.Drawing.Color.GreenYellow
        Me.iGridRisultato.SelRowsBackColorNoFocus = System.Drawing.Color.LightGreen
        Me.iGridRisultato.SelRowsForeColor = System.Drawing.Color.Navy
        Me.iGridRisultato.SelRowsForeColorNoFocus = System.Drawing.Color.Navy
        Me.iGridRisultato.SilentValidation = True
        Me.iGridRisultato.SingleClickEdit = True
        Me.iGridRisultato.Size = New System.Drawing.Size(1187, 458)
        Me.SuperTooltip1.SetSuperTooltip(Me.iGridRisultato, New DevComponents.DotNetBar.SuperTooltipInfo("...lo Sapevi che .. ", "", "Cliccando due volte con il tasto SINISTRO del mouse viene visualizzato l'elenco" & _
                        " delle scuole in cui è adottato il libro", CType(resources.GetObject("iGridRisultato.SuperTooltip"), System.Drawing.Image), CType(resources.GetObject("iGridRisultato.SuperTooltip1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Yellow))
        Me.iGridRisultato.TabIndex = 149
        Me.iGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        Me.iGridRisultato.UIStrings.SearchWindowLabelNext = "Prossimo"
        Me.iGridRisultato.UIStrings.SearchWindowLabelPrev = "Precedente"
        Me.iGridRisultato.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Right, TenTec.Windows.iGridLib.iGActions.CollapseAllRows, -1, "Chiudi Tutte Le righe", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Right, TenTec.Windows.iGridLib.iGActions.ExpandAllRows, -1, "Espandi Tutte le righe", True, Nothing)})
        Me.iGridRisultato.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'TxDestroMouse
        '
        Me.TxDestroMouse.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_CopiaCodiceBarra})
        Me.TxDestroMouse.Name = "TxDestroMouse"
        Me.TxDestroMouse.Size = New System.Drawing.Size(207, 28)
        '
        'T_CopiaCodiceBarra
        '
        Me.T_CopiaCodiceBarra.ForeColor = System.Drawing.Color.Navy
        Me.T_CopiaCodiceBarra.Image = CType(resources.GetObject("T_CopiaCodiceBarra.Image"), System.Drawing.Image)
        Me.T_CopiaCodiceBarra.Name = "T_CopiaCodiceBarra"
        Me.T_CopiaCodiceBarra.Size = New System.Drawing.Size(206, 24)
        Me.T_CopiaCodiceBarra.Text = "Copia Codice Barra"
        '
        'LBLiNFO
        '
        '
        '
        '
        Me.LBLiNFO.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LBLiNFO.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLiNFO.ForeColor = System.Drawing.Color.Green
        Me.LBLiNFO.Image = CType(resources.GetObject("LBLiNFO.Image"), System.Drawing.Image)
        Me.LBLiNFO.Location = New System.Drawing.Point(16, 202)
        Me.LBLiNFO.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LBLiNFO.Name = "LBLiNFO"
        Me.LBLiNFO.Size = New System.Drawing.Size(539, 28)
        Me.LBLiNFO.TabIndex = 150
        Me.LBLiNFO.Text = "Nessuna Ricerca Effettuata "
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.DashStyle = System.Drawing.Drawing2D.DashStyle.Custom
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(785, 204)
        Me.Line1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(391, 25)
        Me.Line1.StartLineCap = DevComponents.DotNetBar.Controls.eLineEndType.BarBaseAnchor
        Me.Line1.TabIndex = 151
        Me.Line1.Text = "Line1"
        Me.Line1.Thickness = 2
        '
        'cmdEspandiChiudu
        '
        Me.cmdEspandiChiudu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEspandiChiudu.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdEspandiChiudu.Image = CType(resources.GetObject("cmdEspandiChiudu.Image"), System.Drawing.Image)
        Me.cmdEspandiChiudu.Location = New System.Drawing.Point(563, 202)
        Me.cmdEspandiChiudu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdEspandiChiudu.Name = "cmdEspandiChiudu"
        Me.cmdEspandiChiudu.Size = New System.Drawing.Size(217, 28)
        Me.cmdEspandiChiudu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdEspandiChiudu.TabIndex = 152
        Me.cmdEspandiChiudu.Text = "Compatta Tutte Le righe"
        Me.cmdEspandiChiudu.TextColor = System.Drawing.Color.DarkBlue
        '
        'ImgListEXP_CLOSE
        '
        Me.ImgListEXP_CLOSE.ImageStream = CType(resources.GetObject("ImgListEXP_CLOSE.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgListEXP_CLOSE.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgListEXP_CLOSE.Images.SetKeyName(0, "minus.png")
        Me.ImgListEXP_CLOSE.Images.SetKeyName(1, "more.png")
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.System)
        Me.SuperTooltip1.LicenseKey = "DOTNETBAR-LICENSE-KEY-PLACEHOLDER"
        '
        'FrmNuovoOrdineRiassortimento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1192, 704)
        Me.Controls.Add(Me.cmdEspandiChiudu)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.LBLiNFO)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.CmdCerca)
        Me.Controls.Add(Me.lblMessaggio)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.TabFiltri)
        Me.Controls.Add(Me.iGridRisultato)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmNuovoOrdineRiassortimento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuovo Ordine ( Riassortimento )"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TabFiltri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFiltri.ResumeLayout(False)
        Me.TabDate.ResumeLayout(False)
        Me.GrSCuole.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.iGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TxDestroMouse.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabFiltri As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabDate As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TDate As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents Toggetti As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TFlussi As DevComponents.DotNetBar.TabItem
    Friend WithEvents GrSCuole As System.Windows.Forms.GroupBox
    Friend WithEvents btnScuole_CERCA As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ComboScuole As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CkEditore_LibriAdottati As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ComboMaterie As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboEditore As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CkMaterie_Tutte As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkEditore_Novita As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CkDistributore_LibriAdottati As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ComboDistributore As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmdEsci As System.Windows.Forms.Button
    Friend WithEvents CmdCerca As System.Windows.Forms.Button
    Friend WithEvents cmdSalva As System.Windows.Forms.Button
    Friend WithEvents lblMessaggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents Btn_CercaComuni As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtComune As DevComponents.DotNetBar.Controls.TextBoxX
    Private WithEvents iGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents iGridRisultatoCol0CellStyle1 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol0ColHdrStyle1 As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol1CellStyle1 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol1ColHdrStyle1 As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol2CellStyle1 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol2ColHdrStyle1 As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol3CellStyle1 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol3ColHdrStyle1 As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol4CellStyle1 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol4ColHdrStyle1 As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol5CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol5ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol6CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol6ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol7CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol7ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents LBLiNFO As DevComponents.DotNetBar.LabelX
    Friend WithEvents iGridRisultatoCol9CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol9ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol8CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol8ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol10CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol10ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents CmdPulisciFiltri As DevComponents.DotNetBar.ButtonX
    Friend WithEvents iGridRisultatoCol13CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol13ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents cmdEspandiChiudu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ImgListEXP_CLOSE As System.Windows.Forms.ImageList
    Friend WithEvents iGridRisultatoCol12CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol12ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents iGridRisultatoCol13CellStyle1 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol13ColHdrStyle1 As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents TxDestroMouse As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_CopiaCodiceBarra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents iGridRisultatoCol14CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol14ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents CmdPulisciFiltri_PerEditore As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdPulisciFiltri_PerDistributori As DevComponents.DotNetBar.ButtonX
    Friend WithEvents iGridRisultatoCol15CellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents iGridRisultatoCol15ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
End Class
