<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMovimenti
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMovimenti))
        Dim BackgroundStyle1 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background()
        Dim BackgroundStyle2 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background()
        Dim BorderColor1 As DevComponents.DotNetBar.SuperGrid.Style.BorderColor = New DevComponents.DotNetBar.SuperGrid.Style.BorderColor()
        Dim BackgroundStyle3 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background()
        Dim BackgroundStyle4 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.TAdd = New System.Windows.Forms.ToolStripSplitButton()
        Me.TAdd_Reso = New System.Windows.Forms.ToolStripMenuItem()
        Me.TAdd_CaricoMAg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSCA = New System.Windows.Forms.ToolStripSplitButton()
        Me.TSCA_FOR = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_PulisciFiltri = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Modifica = New System.Windows.Forms.ToolStripButton()
        Me.T_del = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Aggiorna = New System.Windows.Forms.ToolStripButton()
        Me.TStampa = New System.Windows.Forms.ToolStripSplitButton()
        Me.T_Reso_A_Fornitore = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_Reso_Da_Cliente = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_DocumentoCarico = New System.Windows.Forms.ToolStripMenuItem()
        Me.TDettaglio = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEsci = New System.Windows.Forms.ToolStripButton()
        Me.GrElencoArticoli = New System.Windows.Forms.GroupBox()
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.Dgv_Movimenti = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.TxDestroMouse = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_CopiaCodiceBarra = New System.Windows.Forms.ToolStripMenuItem()
        Me.grMain = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Ck_View_Movimenti = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Check_View_Inventario = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GrTipoMovimenti = New System.Windows.Forms.GroupBox()
        Me.CkSoloreso = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkSCarico_E_Carico = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkSoloScarico = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkSoloCarico = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Line_Visualizzazione = New DevComponents.DotNetBar.Controls.Line()
        Me.Line_Categoria = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip.SuspendLayout()
        Me.GrElencoArticoli.SuspendLayout()
        Me.TxDestroMouse.SuspendLayout()
        Me.grMain.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GrTipoMovimenti.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.TAdd, Me.ToolStripSeparator6, Me.TSCA, Me.ToolStripSeparator3, Me.T_PulisciFiltri, Me.ToolStripSeparator5, Me.T_Modifica, Me.T_del, Me.ToolStripSeparator4, Me.T_Aggiorna, Me.TStampa, Me.TDettaglio, Me.ToolStripSeparator1, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1195, 48)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 86
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 48)
        '
        'TAdd
        '
        Me.TAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TAdd_Reso, Me.TAdd_CaricoMAg})
        Me.TAdd.ForeColor = System.Drawing.Color.DarkGreen
        Me.TAdd.Image = CType(resources.GetObject("TAdd.Image"), System.Drawing.Image)
        Me.TAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAdd.Name = "TAdd"
        Me.TAdd.Size = New System.Drawing.Size(140, 45)
        Me.TAdd.Text = "Nuovo Doc. Carico"
        Me.TAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TAdd_Reso
        '
        Me.TAdd_Reso.ForeColor = System.Drawing.Color.Red
        Me.TAdd_Reso.Image = CType(resources.GetObject("TAdd_Reso.Image"), System.Drawing.Image)
        Me.TAdd_Reso.Name = "TAdd_Reso"
        Me.TAdd_Reso.Size = New System.Drawing.Size(311, 30)
        Me.TAdd_Reso.Text = "Documento Carico x Reso DA Cliente"
        '
        'TAdd_CaricoMAg
        '
        Me.TAdd_CaricoMAg.ForeColor = System.Drawing.Color.Green
        Me.TAdd_CaricoMAg.Image = CType(resources.GetObject("TAdd_CaricoMAg.Image"), System.Drawing.Image)
        Me.TAdd_CaricoMAg.Name = "TAdd_CaricoMAg"
        Me.TAdd_CaricoMAg.Size = New System.Drawing.Size(311, 30)
        Me.TAdd_CaricoMAg.Text = "Docuemento Carico Magazino"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 48)
        '
        'TSCA
        '
        Me.TSCA.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSCA_FOR})
        Me.TSCA.ForeColor = System.Drawing.Color.Maroon
        Me.TSCA.Image = CType(resources.GetObject("TSCA.Image"), System.Drawing.Image)
        Me.TSCA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSCA.Name = "TSCA"
        Me.TSCA.Size = New System.Drawing.Size(146, 45)
        Me.TSCA.Text = "Nuovo Doc. Scarico"
        Me.TSCA.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSCA_FOR
        '
        Me.TSCA_FOR.ForeColor = System.Drawing.Color.Red
        Me.TSCA_FOR.Image = CType(resources.GetObject("TSCA_FOR.Image"), System.Drawing.Image)
        Me.TSCA_FOR.Name = "TSCA_FOR"
        Me.TSCA_FOR.Size = New System.Drawing.Size(185, 30)
        Me.TSCA_FOR.Text = "Reso A Fornitore"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 48)
        '
        'T_PulisciFiltri
        '
        Me.T_PulisciFiltri.ForeColor = System.Drawing.Color.Blue
        Me.T_PulisciFiltri.Image = CType(resources.GetObject("T_PulisciFiltri.Image"), System.Drawing.Image)
        Me.T_PulisciFiltri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_PulisciFiltri.Name = "T_PulisciFiltri"
        Me.T_PulisciFiltri.Size = New System.Drawing.Size(74, 45)
        Me.T_PulisciFiltri.Text = "Pulisci Filtri"
        Me.T_PulisciFiltri.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 48)
        '
        'T_Modifica
        '
        Me.T_Modifica.Enabled = False
        Me.T_Modifica.ForeColor = System.Drawing.Color.Navy
        Me.T_Modifica.Image = CType(resources.GetObject("T_Modifica.Image"), System.Drawing.Image)
        Me.T_Modifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Modifica.Name = "T_Modifica"
        Me.T_Modifica.Size = New System.Drawing.Size(60, 45)
        Me.T_Modifica.Text = "Modifica"
        Me.T_Modifica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.T_Modifica.ToolTipText = "Modifica Documenti di Carico Scarico"
        '
        'T_del
        '
        Me.T_del.Enabled = False
        Me.T_del.ForeColor = System.Drawing.Color.Red
        Me.T_del.Image = CType(resources.GetObject("T_del.Image"), System.Drawing.Image)
        Me.T_del.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_del.Name = "T_del"
        Me.T_del.Size = New System.Drawing.Size(95, 45)
        Me.T_del.Text = "Cancella Mov."
        Me.T_del.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.T_del.ToolTipText = "Cancella Riga Selezionata "
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 48)
        '
        'T_Aggiorna
        '
        Me.T_Aggiorna.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Aggiorna.ForeColor = System.Drawing.Color.DarkOrange
        Me.T_Aggiorna.Image = CType(resources.GetObject("T_Aggiorna.Image"), System.Drawing.Image)
        Me.T_Aggiorna.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_Aggiorna.Name = "T_Aggiorna"
        Me.T_Aggiorna.Size = New System.Drawing.Size(75, 45)
        Me.T_Aggiorna.Text = "Aggiorna"
        Me.T_Aggiorna.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TStampa
        '
        Me.TStampa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_Reso_A_Fornitore, Me.T_Reso_Da_Cliente, Me.ToolStripSeparator7, Me.T_DocumentoCarico})
        Me.TStampa.ForeColor = System.Drawing.Color.Navy
        Me.TStampa.Image = CType(resources.GetObject("TStampa.Image"), System.Drawing.Image)
        Me.TStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStampa.Name = "TStampa"
        Me.TStampa.Size = New System.Drawing.Size(71, 45)
        Me.TStampa.Text = "Stampe"
        Me.TStampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.TStampa.ToolTipText = "Cancella Riga Selezionata "
        '
        'T_Reso_A_Fornitore
        '
        Me.T_Reso_A_Fornitore.ForeColor = System.Drawing.Color.Red
        Me.T_Reso_A_Fornitore.Image = CType(resources.GetObject("T_Reso_A_Fornitore.Image"), System.Drawing.Image)
        Me.T_Reso_A_Fornitore.Name = "T_Reso_A_Fornitore"
        Me.T_Reso_A_Fornitore.Size = New System.Drawing.Size(199, 30)
        Me.T_Reso_A_Fornitore.Text = "Reso a Fornitore"
        '
        'T_Reso_Da_Cliente
        '
        Me.T_Reso_Da_Cliente.ForeColor = System.Drawing.Color.Green
        Me.T_Reso_Da_Cliente.Image = CType(resources.GetObject("T_Reso_Da_Cliente.Image"), System.Drawing.Image)
        Me.T_Reso_Da_Cliente.Name = "T_Reso_Da_Cliente"
        Me.T_Reso_Da_Cliente.Size = New System.Drawing.Size(199, 30)
        Me.T_Reso_Da_Cliente.Text = "Reso Da Cliente"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(196, 6)
        '
        'T_DocumentoCarico
        '
        Me.T_DocumentoCarico.ForeColor = System.Drawing.Color.Green
        Me.T_DocumentoCarico.Image = CType(resources.GetObject("T_DocumentoCarico.Image"), System.Drawing.Image)
        Me.T_DocumentoCarico.Name = "T_DocumentoCarico"
        Me.T_DocumentoCarico.Size = New System.Drawing.Size(199, 30)
        Me.T_DocumentoCarico.Text = "Documento Carico"
        '
        'TDettaglio
        '
        Me.TDettaglio.ForeColor = System.Drawing.Color.Blue
        Me.TDettaglio.Image = CType(resources.GetObject("TDettaglio.Image"), System.Drawing.Image)
        Me.TDettaglio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TDettaglio.Name = "TDettaglio"
        Me.TDettaglio.Size = New System.Drawing.Size(91, 45)
        Me.TDettaglio.Text = "Scheda Libro"
        Me.TDettaglio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 48)
        '
        'TEsci
        '
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(49, 45)
        Me.TEsci.Text = "C&hiudi"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GrElencoArticoli
        '
        Me.GrElencoArticoli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrElencoArticoli.Controls.Add(Me.CP_Caricamento)
        Me.GrElencoArticoli.Controls.Add(Me.Dgv_Movimenti)
        Me.GrElencoArticoli.Location = New System.Drawing.Point(0, 58)
        Me.GrElencoArticoli.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrElencoArticoli.Name = "GrElencoArticoli"
        Me.GrElencoArticoli.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrElencoArticoli.Size = New System.Drawing.Size(875, 407)
        Me.GrElencoArticoli.TabIndex = 87
        Me.GrElencoArticoli.TabStop = False
        '
        'CP_Caricamento
        '
        Me.CP_Caricamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CP_Caricamento.BackgroundStyle.BackgroundImage = CType(resources.GetObject("CP_Caricamento.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Location = New System.Drawing.Point(155, 137)
        Me.CP_Caricamento.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.Donut
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Orange
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(497, 191)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 83
        Me.CP_Caricamento.Visible = False
        '
        'Dgv_Movimenti
        '
        Me.Dgv_Movimenti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Dgv_Movimenti.BackColor = System.Drawing.Color.White
        Me.Dgv_Movimenti.ContextMenuStrip = Me.TxDestroMouse
        Me.Dgv_Movimenti.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.Dgv_Movimenti.ForeColor = System.Drawing.Color.Black
        Me.Dgv_Movimenti.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.Dgv_Movimenti.Location = New System.Drawing.Point(8, 17)
        Me.Dgv_Movimenti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Dgv_Movimenti.Name = "Dgv_Movimenti"
        '
        '
        '
        Me.Dgv_Movimenti.PrimaryGrid.AllowEdit = False
        Me.Dgv_Movimenti.PrimaryGrid.AllowRowDelete = True
        Me.Dgv_Movimenti.PrimaryGrid.AllowRowInsert = True
        CType(Me.Dgv_Movimenti.PrimaryGrid.Caption, DevComponents.DotNetBar.SuperGrid.GridTextRow).BackgroundImage = CType(resources.GetObject("resource.BackgroundImage"), System.Drawing.Image)
        CType(Me.Dgv_Movimenti.PrimaryGrid.Caption, DevComponents.DotNetBar.SuperGrid.GridTextRow).BackgroundImageLayout = DevComponents.DotNetBar.SuperGrid.GridBackgroundImageLayout.Stretched
        CType(Me.Dgv_Movimenti.PrimaryGrid.Caption, DevComponents.DotNetBar.SuperGrid.GridTextRow).RowHeight = 32
        CType(Me.Dgv_Movimenti.PrimaryGrid.Caption, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = "<font color=""green""><b>Lista Movimenti</b></font>"
        BackgroundStyle1.Color1 = System.Drawing.Color.White
        BackgroundStyle1.Color2 = System.Drawing.Color.Gainsboro
        Me.Dgv_Movimenti.PrimaryGrid.DefaultVisualStyles.AlternateRowCellStyles.Default.Background = BackgroundStyle1
        BackgroundStyle2.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        BackgroundStyle2.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Dgv_Movimenti.PrimaryGrid.DefaultVisualStyles.AlternateRowCellStyles.Selected.Background = BackgroundStyle2
        BorderColor1.Bottom = System.Drawing.Color.Yellow
        BorderColor1.Left = System.Drawing.Color.Yellow
        BorderColor1.Right = System.Drawing.Color.Yellow
        BorderColor1.Top = System.Drawing.Color.Yellow
        Me.Dgv_Movimenti.PrimaryGrid.DefaultVisualStyles.AlternateRowCellStyles.Selected.BorderColor = BorderColor1
        Me.Dgv_Movimenti.PrimaryGrid.DefaultVisualStyles.AlternateRowCellStyles.Selected.Image = CType(resources.GetObject("resource.Image"), System.Drawing.Image)
        BackgroundStyle3.Color1 = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        BackgroundStyle3.Color2 = System.Drawing.Color.PaleGreen
        Me.Dgv_Movimenti.PrimaryGrid.DefaultVisualStyles.RowStyles.Default.Background = BackgroundStyle3
        BackgroundStyle4.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        BackgroundStyle4.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Dgv_Movimenti.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.Background = BackgroundStyle4
        Me.Dgv_Movimenti.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.ActiveRowImage = CType(resources.GetObject("resource.ActiveRowImage"), System.Drawing.Image)
        Me.Dgv_Movimenti.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.InfoRowImage = CType(resources.GetObject("resource.InfoRowImage"), System.Drawing.Image)
        Me.Dgv_Movimenti.PrimaryGrid.EnableColumnFiltering = True
        Me.Dgv_Movimenti.PrimaryGrid.EnableFiltering = True
        Me.Dgv_Movimenti.PrimaryGrid.EnableRowFiltering = True
        Me.Dgv_Movimenti.PrimaryGrid.Filter.Visible = True
        Me.Dgv_Movimenti.PrimaryGrid.GroupByRow.Visible = True
        Me.Dgv_Movimenti.PrimaryGrid.GroupByRow.WatermarkText = "Trascina qui la colonna per effettuare una raggruppamento"
        Me.Dgv_Movimenti.PrimaryGrid.InitialSelection = DevComponents.DotNetBar.SuperGrid.RelativeSelection.FirstCell
        Me.Dgv_Movimenti.PrimaryGrid.KeyboardEditMode = DevComponents.DotNetBar.SuperGrid.KeyboardEditMode.EditOnEntry
        Me.Dgv_Movimenti.PrimaryGrid.MultiSelect = False
        Me.Dgv_Movimenti.PrimaryGrid.ReadOnly = True
        Me.Dgv_Movimenti.PrimaryGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.Row
        Me.Dgv_Movimenti.PrimaryGrid.SortUsingHiddenColumns = True
        Me.Dgv_Movimenti.Size = New System.Drawing.Size(859, 383)
        Me.Dgv_Movimenti.TabIndex = 0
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
        'grMain
        '
        Me.grMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grMain.Controls.Add(Me.GroupBox1)
        Me.grMain.Controls.Add(Me.GrTipoMovimenti)
        Me.grMain.Controls.Add(Me.Line_Visualizzazione)
        Me.grMain.Controls.Add(Me.Line_Categoria)
        Me.grMain.Controls.Add(Me.LabelX2)
        Me.grMain.Controls.Add(Me.Line1)
        Me.grMain.Controls.Add(Me.LabelX1)
        Me.grMain.Location = New System.Drawing.Point(883, 58)
        Me.grMain.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grMain.Name = "grMain"
        Me.grMain.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.grMain.Size = New System.Drawing.Size(312, 400)
        Me.grMain.TabIndex = 88
        Me.grMain.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Ck_View_Movimenti)
        Me.GroupBox1.Controls.Add(Me.Check_View_Inventario)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 209)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(295, 118)
        Me.GroupBox1.TabIndex = 85
        Me.GroupBox1.TabStop = False
        '
        'Ck_View_Movimenti
        '
        Me.Ck_View_Movimenti.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_View_Movimenti.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Ck_View_Movimenti.Checked = True
        Me.Ck_View_Movimenti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ck_View_Movimenti.CheckValue = "Y"
        Me.Ck_View_Movimenti.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_View_Movimenti.Location = New System.Drawing.Point(8, 23)
        Me.Ck_View_Movimenti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Ck_View_Movimenti.Name = "Ck_View_Movimenti"
        Me.Ck_View_Movimenti.Size = New System.Drawing.Size(216, 28)
        Me.Ck_View_Movimenti.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Ck_View_Movimenti.TabIndex = 5
        Me.Ck_View_Movimenti.Text = "Per Singolo Movimento"
        Me.Ck_View_Movimenti.TextColor = System.Drawing.Color.Navy
        '
        'Check_View_Inventario
        '
        Me.Check_View_Inventario.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Check_View_Inventario.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Check_View_Inventario.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_View_Inventario.Location = New System.Drawing.Point(8, 59)
        Me.Check_View_Inventario.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Check_View_Inventario.Name = "Check_View_Inventario"
        Me.Check_View_Inventario.Size = New System.Drawing.Size(279, 52)
        Me.Check_View_Inventario.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Check_View_Inventario.TabIndex = 6
        Me.Check_View_Inventario.Text = "Con Somma Carichi /Scarichi (inventario)"
        Me.Check_View_Inventario.TextColor = System.Drawing.Color.Red
        '
        'GrTipoMovimenti
        '
        Me.GrTipoMovimenti.Controls.Add(Me.CkSoloreso)
        Me.GrTipoMovimenti.Controls.Add(Me.CkSCarico_E_Carico)
        Me.GrTipoMovimenti.Controls.Add(Me.CkSoloScarico)
        Me.GrTipoMovimenti.Controls.Add(Me.CkSoloCarico)
        Me.GrTipoMovimenti.Location = New System.Drawing.Point(9, 53)
        Me.GrTipoMovimenti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrTipoMovimenti.Name = "GrTipoMovimenti"
        Me.GrTipoMovimenti.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrTipoMovimenti.Size = New System.Drawing.Size(295, 91)
        Me.GrTipoMovimenti.TabIndex = 84
        Me.GrTipoMovimenti.TabStop = False
        '
        'CkSoloreso
        '
        Me.CkSoloreso.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkSoloreso.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkSoloreso.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkSoloreso.Location = New System.Drawing.Point(8, 55)
        Me.CkSoloreso.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkSoloreso.Name = "CkSoloreso"
        Me.CkSoloreso.Size = New System.Drawing.Size(120, 28)
        Me.CkSoloreso.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkSoloreso.TabIndex = 86
        Me.CkSoloreso.Text = "Solo Reso"
        Me.CkSoloreso.TextColor = System.Drawing.Color.Red
        '
        'CkSCarico_E_Carico
        '
        Me.CkSCarico_E_Carico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkSCarico_E_Carico.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkSCarico_E_Carico.Checked = True
        Me.CkSCarico_E_Carico.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkSCarico_E_Carico.CheckValue = "Y"
        Me.CkSCarico_E_Carico.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkSCarico_E_Carico.Location = New System.Drawing.Point(167, 55)
        Me.CkSCarico_E_Carico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkSCarico_E_Carico.Name = "CkSCarico_E_Carico"
        Me.CkSCarico_E_Carico.Size = New System.Drawing.Size(120, 28)
        Me.CkSCarico_E_Carico.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkSCarico_E_Carico.TabIndex = 85
        Me.CkSCarico_E_Carico.Text = "TUTTI"
        Me.CkSCarico_E_Carico.TextColor = System.Drawing.Color.Navy
        '
        'CkSoloScarico
        '
        Me.CkSoloScarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkSoloScarico.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkSoloScarico.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkSoloScarico.Location = New System.Drawing.Point(167, 21)
        Me.CkSoloScarico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkSoloScarico.Name = "CkSoloScarico"
        Me.CkSoloScarico.Size = New System.Drawing.Size(120, 28)
        Me.CkSoloScarico.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkSoloScarico.TabIndex = 84
        Me.CkSoloScarico.Text = "Solo Scarico"
        Me.CkSoloScarico.TextColor = System.Drawing.Color.Red
        '
        'CkSoloCarico
        '
        Me.CkSoloCarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkSoloCarico.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkSoloCarico.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkSoloCarico.Location = New System.Drawing.Point(8, 21)
        Me.CkSoloCarico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkSoloCarico.Name = "CkSoloCarico"
        Me.CkSoloCarico.Size = New System.Drawing.Size(120, 28)
        Me.CkSoloCarico.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkSoloCarico.TabIndex = 83
        Me.CkSoloCarico.Text = "Solo Carico"
        Me.CkSoloCarico.TextColor = System.Drawing.Color.Red
        '
        'Line_Visualizzazione
        '
        Me.Line_Visualizzazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line_Visualizzazione.BackColor = System.Drawing.Color.Transparent
        Me.Line_Visualizzazione.ForeColor = System.Drawing.Color.DarkBlue
        Me.Line_Visualizzazione.Location = New System.Drawing.Point(208, 185)
        Me.Line_Visualizzazione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Line_Visualizzazione.Name = "Line_Visualizzazione"
        Me.Line_Visualizzazione.Size = New System.Drawing.Size(96, 23)
        Me.Line_Visualizzazione.TabIndex = 82
        Me.Line_Visualizzazione.Text = "Line4"
        Me.Line_Visualizzazione.Thickness = 2
        '
        'Line_Categoria
        '
        Me.Line_Categoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line_Categoria.BackColor = System.Drawing.Color.Transparent
        Me.Line_Categoria.ForeColor = System.Drawing.Color.DarkBlue
        Me.Line_Categoria.Location = New System.Drawing.Point(144, 23)
        Me.Line_Categoria.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Line_Categoria.Name = "Line_Categoria"
        Me.Line_Categoria.Size = New System.Drawing.Size(160, 17)
        Me.Line_Categoria.TabIndex = 81
        Me.Line_Categoria.Text = "Line3"
        Me.Line_Categoria.Thickness = 2
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Location = New System.Drawing.Point(9, 180)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(192, 28)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "Modi Di Visualizzazione"
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(145, 22)
        Me.Line1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(159, 23)
        Me.Line1.TabIndex = 1
        Me.Line1.Text = "Line1"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(8, 17)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(129, 28)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Filtri  Tipo Mov."
        '
        'FrmMovimenti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1195, 464)
        Me.Controls.Add(Me.grMain)
        Me.Controls.Add(Me.GrElencoArticoli)
        Me.Controls.Add(Me.ToolStrip)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmMovimenti"
        Me.Text = "Movimenti Magazzino"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GrElencoArticoli.ResumeLayout(False)
        Me.TxDestroMouse.ResumeLayout(False)
        Me.grMain.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GrTipoMovimenti.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents GrElencoArticoli As System.Windows.Forms.GroupBox
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents Dgv_Movimenti As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents grMain As System.Windows.Forms.GroupBox
    Friend WithEvents Line_Visualizzazione As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Line_Categoria As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Check_View_Inventario As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Ck_View_Movimenti As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GrTipoMovimenti As System.Windows.Forms.GroupBox
    Friend WithEvents CkSCarico_E_Carico As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkSoloScarico As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkSoloCarico As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TDettaglio As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Modifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents T_del As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_PulisciFiltri As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxDestroMouse As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_CopiaCodiceBarra As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TAdd As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TAdd_Reso As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TAdd_CaricoMAg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TSCA As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents TSCA_FOR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CkSoloreso As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TStampa As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents T_Reso_A_Fornitore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_Aggiorna As System.Windows.Forms.ToolStripButton
    Friend WithEvents T_Reso_Da_Cliente As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_DocumentoCarico As System.Windows.Forms.ToolStripMenuItem


End Class
