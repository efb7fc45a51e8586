<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrenotazioni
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrenotazioni))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TPrimo = New System.Windows.Forms.ToolStripButton()
        Me.TPrec = New System.Windows.Forms.ToolStripButton()
        Me.TSucc = New System.Windows.Forms.ToolStripButton()
        Me.TUltimo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TAggiorna = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TAdd = New System.Windows.Forms.ToolStripButton()
        Me.TDel = New System.Windows.Forms.ToolStripButton()
        Me.TModifica = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TStampa = New System.Windows.Forms.ToolStripSplitButton()
        Me.TStampa_SchedaCliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStampa_Prenotazioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStampa_Pren_Cliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSTAMPA_pren_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStampa_Pren_lib = New System.Windows.Forms.ToolStripMenuItem()
        Me.TStampa_Prenotazioni_PerStati = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Fatturazione = New System.Windows.Forms.ToolStripButton()
        Me.TOrdini = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEsci = New System.Windows.Forms.ToolStripButton()
        Me.CmbFiltri = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelXGrid = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.TxtCliente = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.cmdEspandiChiudu = New DevComponents.DotNetBar.ButtonX()
        Me.ImgListEXP_CLOSE = New System.Windows.Forms.ImageList(Me.components)
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.dDataDa = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.dDataA = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelXWait = New DevComponents.DotNetBar.LabelX()
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.IGridPrenotazione = New TenTec.Windows.iGridLib.iGrid("YOUR_IGRID_LICENSE_KEY")
        Me.ToolStrip.SuspendLayout()
        CType(Me.dDataDa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dDataA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGridPrenotazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TPrimo, Me.TPrec, Me.TSucc, Me.TUltimo, Me.ToolStripSeparator2, Me.TAggiorna, Me.ToolStripSeparator3, Me.TAdd, Me.TDel, Me.TModifica, Me.ToolStripSeparator6, Me.TStampa, Me.ToolStripSeparator7, Me.T_Fatturazione, Me.TOrdini, Me.ToolStripSeparator1, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(848, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 14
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
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 40)
        '
        'TAggiorna
        '
        Me.TAggiorna.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAggiorna.ForeColor = System.Drawing.Color.DarkOrange
        Me.TAggiorna.Image = CType(resources.GetObject("TAggiorna.Image"), System.Drawing.Image)
        Me.TAggiorna.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAggiorna.Name = "TAggiorna"
        Me.TAggiorna.Size = New System.Drawing.Size(58, 37)
        Me.TAggiorna.Text = "&Aggiorna"
        Me.TAggiorna.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 40)
        '
        'TAdd
        '
        Me.TAdd.AutoToolTip = False
        Me.TAdd.ForeColor = System.Drawing.Color.Navy
        Me.TAdd.Image = CType(resources.GetObject("TAdd.Image"), System.Drawing.Image)
        Me.TAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAdd.Name = "TAdd"
        Me.TAdd.Size = New System.Drawing.Size(52, 37)
        Me.SuperTooltip.SetSuperTooltip(Me.TAdd, New DevComponents.DotNetBar.SuperTooltipInfo("Inserisci", "", "Clicca Per Creare una nuova prenotazione", CType(resources.GetObject("TAdd.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.TAdd.Text = "Inserisci"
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
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 40)
        '
        'TStampa
        '
        Me.TStampa.AutoToolTip = False
        Me.TStampa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TStampa_SchedaCliente, Me.TStampa_Prenotazioni, Me.TStampa_Prenotazioni_PerStati})
        Me.TStampa.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TStampa.ForeColor = System.Drawing.Color.Navy
        Me.TStampa.Image = CType(resources.GetObject("TStampa.Image"), System.Drawing.Image)
        Me.TStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStampa.Name = "TStampa"
        Me.TStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TStampa.Size = New System.Drawing.Size(65, 37)
        Me.TStampa.Text = "Stampa "
        Me.TStampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TStampa_SchedaCliente
        '
        Me.TStampa_SchedaCliente.ForeColor = System.Drawing.Color.Navy
        Me.TStampa_SchedaCliente.Image = CType(resources.GetObject("TStampa_SchedaCliente.Image"), System.Drawing.Image)
        Me.TStampa_SchedaCliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStampa_SchedaCliente.Name = "TStampa_SchedaCliente"
        Me.TStampa_SchedaCliente.Size = New System.Drawing.Size(233, 38)
        Me.TStampa_SchedaCliente.Text = "Scheda Prenotazione Cliente"
        '
        'TStampa_Prenotazioni
        '
        Me.TStampa_Prenotazioni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TStampa_Pren_Cliente, Me.TSTAMPA_pren_Edit, Me.TStampa_Pren_lib})
        Me.TStampa_Prenotazioni.ForeColor = System.Drawing.Color.Blue
        Me.TStampa_Prenotazioni.Image = CType(resources.GetObject("TStampa_Prenotazioni.Image"), System.Drawing.Image)
        Me.TStampa_Prenotazioni.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStampa_Prenotazioni.Name = "TStampa_Prenotazioni"
        Me.TStampa_Prenotazioni.Size = New System.Drawing.Size(233, 38)
        Me.TStampa_Prenotazioni.Text = "Tutte le Prenotazioni"
        '
        'TStampa_Pren_Cliente
        '
        Me.TStampa_Pren_Cliente.ForeColor = System.Drawing.Color.Navy
        Me.TStampa_Pren_Cliente.Image = CType(resources.GetObject("TStampa_Pren_Cliente.Image"), System.Drawing.Image)
        Me.TStampa_Pren_Cliente.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStampa_Pren_Cliente.Name = "TStampa_Pren_Cliente"
        Me.TStampa_Pren_Cliente.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.TStampa_Pren_Cliente.Size = New System.Drawing.Size(208, 30)
        Me.TStampa_Pren_Cliente.Text = "Per Cliente"
        '
        'TSTAMPA_pren_Edit
        '
        Me.TSTAMPA_pren_Edit.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSTAMPA_pren_Edit.AutoSize = False
        Me.TSTAMPA_pren_Edit.ForeColor = System.Drawing.Color.Navy
        Me.TSTAMPA_pren_Edit.Image = CType(resources.GetObject("TSTAMPA_pren_Edit.Image"), System.Drawing.Image)
        Me.TSTAMPA_pren_Edit.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TSTAMPA_pren_Edit.Name = "TSTAMPA_pren_Edit"
        Me.TSTAMPA_pren_Edit.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.TSTAMPA_pren_Edit.Size = New System.Drawing.Size(164, 34)
        Me.TSTAMPA_pren_Edit.Text = "Per Editore"
        '
        'TStampa_Pren_lib
        '
        Me.TStampa_Pren_lib.ForeColor = System.Drawing.Color.Navy
        Me.TStampa_Pren_lib.Image = CType(resources.GetObject("TStampa_Pren_lib.Image"), System.Drawing.Image)
        Me.TStampa_Pren_lib.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStampa_Pren_lib.Name = "TStampa_Pren_lib"
        Me.TStampa_Pren_lib.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.TStampa_Pren_lib.Size = New System.Drawing.Size(208, 30)
        Me.TStampa_Pren_lib.Text = "Per Libro"
        '
        'TStampa_Prenotazioni_PerStati
        '
        Me.TStampa_Prenotazioni_PerStati.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TStampa_Prenotazioni_PerStati.ForeColor = System.Drawing.Color.Navy
        Me.TStampa_Prenotazioni_PerStati.Image = CType(resources.GetObject("TStampa_Prenotazioni_PerStati.Image"), System.Drawing.Image)
        Me.TStampa_Prenotazioni_PerStati.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TStampa_Prenotazioni_PerStati.Name = "TStampa_Prenotazioni_PerStati"
        Me.TStampa_Prenotazioni_PerStati.Size = New System.Drawing.Size(233, 38)
        Me.TStampa_Prenotazioni_PerStati.Text = "Prenotazioni Per Stati"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 40)
        '
        'T_Fatturazione
        '
        Me.T_Fatturazione.AutoToolTip = False
        Me.T_Fatturazione.ForeColor = System.Drawing.Color.Green
        Me.T_Fatturazione.Image = CType(resources.GetObject("T_Fatturazione.Image"), System.Drawing.Image)
        Me.T_Fatturazione.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Fatturazione.Name = "T_Fatturazione"
        Me.T_Fatturazione.Size = New System.Drawing.Size(76, 37)
        Me.SuperTooltip.SetSuperTooltip(Me.T_Fatturazione, New DevComponents.DotNetBar.SuperTooltipInfo("Fatturazione", "", "Clicca per generare la Fattura per  la Singola Prenotazione ", CType(resources.GetObject("T_Fatturazione.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.T_Fatturazione.Text = "Fatturazione"
        Me.T_Fatturazione.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TOrdini
        '
        Me.TOrdini.AutoToolTip = False
        Me.TOrdini.ForeColor = System.Drawing.Color.Green
        Me.TOrdini.Image = CType(resources.GetObject("TOrdini.Image"), System.Drawing.Image)
        Me.TOrdini.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TOrdini.Name = "TOrdini"
        Me.TOrdini.Size = New System.Drawing.Size(47, 37)
        Me.SuperTooltip.SetSuperTooltip(Me.TOrdini, New DevComponents.DotNetBar.SuperTooltipInfo("Ordine", "", "Clicca per generare l'ordine per la Singola Prenotazione ", CType(resources.GetObject("TOrdini.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.System))
        Me.TOrdini.Text = "Ordine"
        Me.TOrdini.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 40)
        '
        'TEsci
        '
        Me.TEsci.AutoToolTip = False
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(45, 37)
        Me.SuperTooltip.SetSuperTooltip(Me.TEsci, New DevComponents.DotNetBar.SuperTooltipInfo("Chiudi", "", "Clicca per Chiudere la maschera ", CType(resources.GetObject("TEsci.SuperTooltip"), System.Drawing.Image), Nothing, DevComponents.DotNetBar.eTooltipColor.Red))
        Me.TEsci.Text = "C&hiudi"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CmbFiltri
        '
        Me.CmbFiltri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbFiltri.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmbFiltri.DisplayMember = "Text"
        Me.CmbFiltri.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbFiltri.FormattingEnabled = True
        Me.CmbFiltri.ItemHeight = 14
        Me.CmbFiltri.Location = New System.Drawing.Point(141, 84)
        Me.CmbFiltri.Name = "CmbFiltri"
        Me.CmbFiltri.Size = New System.Drawing.Size(130, 20)
        Me.CmbFiltri.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbFiltri.TabIndex = 0
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lime)
        Me.SuperTooltip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(-2, 43)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(835, 9)
        Me.Line1.TabIndex = 28
        Me.Line1.Text = "Line1"
        '
        'LabelXGrid
        '
        '
        '
        '
        Me.LabelXGrid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelXGrid.ForeColor = System.Drawing.Color.Navy
        Me.LabelXGrid.Image = CType(resources.GetObject("LabelXGrid.Image"), System.Drawing.Image)
        Me.LabelXGrid.Location = New System.Drawing.Point(1, 53)
        Me.LabelXGrid.Name = "LabelXGrid"
        Me.LabelXGrid.PaddingBottom = 2
        Me.LabelXGrid.PaddingLeft = 2
        Me.LabelXGrid.Size = New System.Drawing.Size(687, 23)
        Me.LabelXGrid.TabIndex = 29
        Me.LabelXGrid.Text = "Elenco registrazioni trovate:"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.Location = New System.Drawing.Point(0, 82)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.PaddingBottom = 2
        Me.LabelX2.PaddingLeft = 2
        Me.LabelX2.Size = New System.Drawing.Size(96, 26)
        Me.LabelX2.TabIndex = 30
        Me.LabelX2.Text = "Visualizza :"
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(0, 71)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(834, 10)
        Me.Line2.TabIndex = 31
        Me.Line2.Text = "Line2"
        '
        'TxtCliente
        '
        Me.TxtCliente.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCliente.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtCliente.Border.Class = "TextBoxBorder"
        Me.TxtCliente.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCliente.ButtonCustom.Image = CType(resources.GetObject("TxtCliente.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtCliente.ButtonCustom.Visible = True
        Me.TxtCliente.FocusHighlightEnabled = True
        Me.TxtCliente.HideSelection = False
        Me.TxtCliente.Location = New System.Drawing.Point(666, 83)
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.Size = New System.Drawing.Size(170, 22)
        Me.TxtCliente.TabIndex = 9
        Me.TxtCliente.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtCliente.WatermarkText = "Ricerca per Cliente"
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(615, 85)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(45, 17)
        Me.LabelX5.TabIndex = 8
        Me.LabelX5.Text = "Cliente"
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
        Me.LabelX6.Location = New System.Drawing.Point(102, 83)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(35, 21)
        Me.LabelX6.TabIndex = 34
        Me.LabelX6.Text = "Stati"
        '
        'cmdEspandiChiudu
        '
        Me.cmdEspandiChiudu.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEspandiChiudu.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEspandiChiudu.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEspandiChiudu.Image = CType(resources.GetObject("cmdEspandiChiudu.Image"), System.Drawing.Image)
        Me.cmdEspandiChiudu.Location = New System.Drawing.Point(694, 50)
        Me.cmdEspandiChiudu.Name = "cmdEspandiChiudu"
        Me.cmdEspandiChiudu.Size = New System.Drawing.Size(142, 23)
        Me.cmdEspandiChiudu.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdEspandiChiudu.TabIndex = 153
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
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.Location = New System.Drawing.Point(279, 83)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(82, 21)
        Me.LabelX1.TabIndex = 154
        Me.LabelX1.Text = "Da Data"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dDataDa
        '
        Me.dDataDa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dDataDa.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dDataDa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataDa.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dDataDa.ButtonDropDown.Visible = True
        Me.dDataDa.IsPopupCalendarOpen = False
        Me.dDataDa.Location = New System.Drawing.Point(367, 83)
        '
        '
        '
        '
        '
        '
        Me.dDataDa.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dDataDa.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataDa.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dDataDa.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dDataDa.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dDataDa.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataDa.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dDataDa.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dDataDa.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dDataDa.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dDataDa.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataDa.MonthCalendar.DisplayMonth = New Date(2016, 6, 1, 0, 0, 0, 0)
        Me.dDataDa.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dDataDa.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dDataDa.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dDataDa.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dDataDa.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataDa.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dDataDa.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataDa.MonthCalendar.TodayButtonVisible = True
        Me.dDataDa.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dDataDa.Name = "dDataDa"
        Me.dDataDa.Size = New System.Drawing.Size(79, 20)
        Me.dDataDa.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dDataDa.TabIndex = 155
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Image = CType(resources.GetObject("LabelX3.Image"), System.Drawing.Image)
        Me.LabelX3.Location = New System.Drawing.Point(452, 83)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(73, 21)
        Me.LabelX3.TabIndex = 156
        Me.LabelX3.Text = "A Data"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'dDataA
        '
        Me.dDataA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dDataA.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dDataA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataA.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dDataA.ButtonDropDown.Visible = True
        Me.dDataA.IsPopupCalendarOpen = False
        Me.dDataA.Location = New System.Drawing.Point(530, 84)
        '
        '
        '
        '
        '
        '
        Me.dDataA.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dDataA.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataA.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dDataA.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataA.MonthCalendar.DisplayMonth = New Date(2016, 6, 1, 0, 0, 0, 0)
        Me.dDataA.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dDataA.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dDataA.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dDataA.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dDataA.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataA.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dDataA.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataA.MonthCalendar.TodayButtonVisible = True
        Me.dDataA.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dDataA.Name = "dDataA"
        Me.dDataA.Size = New System.Drawing.Size(79, 20)
        Me.dDataA.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dDataA.TabIndex = 157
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
        Me.LabelXWait.Location = New System.Drawing.Point(247, 340)
        Me.LabelXWait.Name = "LabelXWait"
        Me.LabelXWait.Size = New System.Drawing.Size(345, 44)
        Me.LabelXWait.TabIndex = 159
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
        Me.CP_Caricamento.Location = New System.Drawing.Point(247, 148)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.DonutFull
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Orange
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(345, 194)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 158
        Me.CP_Caricamento.Visible = False
        '
        'IGridPrenotazione
        '
        Me.IGridPrenotazione.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridPrenotazione.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridPrenotazione.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridPrenotazione.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridPrenotazione.BorderColor = System.Drawing.Color.Navy
        Me.IGridPrenotazione.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.None
        Me.IGridPrenotazione.DefaultAutoGroupRow.Height = 24
        Me.IGridPrenotazione.DefaultRow.Height = 24
        Me.IGridPrenotazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridPrenotazione.GroupBox.BackColor = System.Drawing.Color.White
        Me.IGridPrenotazione.GroupBox.HintForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridPrenotazione.Header.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridPrenotazione.Header.Height = 21
        Me.IGridPrenotazione.Location = New System.Drawing.Point(0, 114)
        Me.IGridPrenotazione.Name = "IGridPrenotazione"
        Me.IGridPrenotazione.ReadOnly = True
        Me.IGridPrenotazione.RowMode = True
        Me.IGridPrenotazione.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.AllCells
        Me.IGridPrenotazione.SelCellsBackColor = System.Drawing.Color.PaleGreen
        Me.IGridPrenotazione.SelCellsForeColor = System.Drawing.Color.Navy
        Me.IGridPrenotazione.SelRowsBackColor = System.Drawing.Color.LightBlue
        Me.IGridPrenotazione.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridPrenotazione.Size = New System.Drawing.Size(847, 360)
        Me.IGridPrenotazione.TabIndex = 25
        Me.IGridPrenotazione.UIStrings.GroupBoxHintText = "Trascina qui una colonna per effettuare il raggruppamento"
        Me.IGridPrenotazione.UIStrings.SearchWindowLabelNext = "Prossimo"
        Me.IGridPrenotazione.UIStrings.SearchWindowLabelPrev = "Precedente"
        Me.IGridPrenotazione.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Far, TenTec.Windows.iGridLib.iGActions.CollapseRows, -1, "Collassa tutte le righe", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Far, TenTec.Windows.iGridLib.iGActions.ExpandRows, -1, "Espandi Tutte le righe", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Far, TenTec.Windows.iGridLib.iGActions.MoveToFirstRow, -1, "Vao Alla Prima Riga", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Far, TenTec.Windows.iGridLib.iGActions.MoveToLastRow, -1, "Vai All'ultima Riga", True, Nothing)})
        Me.IGridPrenotazione.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Always
        '
        'FrmPrenotazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(848, 475)
        Me.Controls.Add(Me.LabelXWait)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.dDataA)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.dDataDa)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.cmdEspandiChiudu)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.IGridPrenotazione)
        Me.Controls.Add(Me.CmbFiltri)
        Me.Controls.Add(Me.LabelXGrid)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.TxtCliente)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.ToolStrip)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrenotazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Gestione Prenotazioni"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.dDataDa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dDataA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGridPrenotazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TPrimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents TPrec As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSucc As System.Windows.Forms.ToolStripButton
    Friend WithEvents TUltimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents TDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents TStampa As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TStampa_SchedaCliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TStampa_Prenotazioni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TStampa_Pren_Cliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TStampa_Pren_lib As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSTAMPA_pren_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TOrdini As System.Windows.Forms.ToolStripButton
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents CmbFiltri As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents LabelXGrid As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents TxtCliente As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TStampa_Prenotazioni_PerStati As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdEspandiChiudu As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ImgListEXP_CLOSE As System.Windows.Forms.ImageList
    Friend WithEvents TAggiorna As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Fatturazione As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dDataDa As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dDataA As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelXWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents IGridPrenotazione As TenTec.Windows.iGridLib.iGrid
End Class
