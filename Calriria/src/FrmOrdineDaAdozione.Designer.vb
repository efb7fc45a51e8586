<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrdineDaAdozione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdineDaAdozione))
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("<IGRID_LICENSE_KEY>")
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TAll = New System.Windows.Forms.ToolStripButton()
        Me.TDel = New System.Windows.Forms.ToolStripButton()
        Me.TInverti = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSalva = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEsci = New System.Windows.Forms.ToolStripButton()
        Me.ItemCarico = New DevComponents.DotNetBar.ItemPanel()
        Me.TxtSpecializzazione = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblTotDaAcquitare = New DevComponents.DotNetBar.LabelX()
        Me.lblTotCostoDaAcquistare = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.lblTotNumero = New DevComponents.DotNetBar.LabelX()
        Me.lblTotCosto = New DevComponents.DotNetBar.LabelX()
        Me.lblTotaleLista = New DevComponents.DotNetBar.LabelX()
        Me.TxtSez_2Strip = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtClasse_2strip = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtScuola = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblSez_2Strip = New DevComponents.DotNetBar.LabelX()
        Me.lblClasse_2Strip = New DevComponents.DotNetBar.LabelX()
        Me.lblPrenotazopmo = New DevComponents.DotNetBar.LabelX()
        Me.LabelDatiCarico = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer13 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.TextBoxItem1 = New DevComponents.DotNetBar.TextBoxItem()
        Me.GalleryContainer7 = New DevComponents.DotNetBar.GalleryContainer()
        Me.ItemContainer14 = New DevComponents.DotNetBar.ItemContainer()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip.SuspendLayout()
        Me.ItemCarico.SuspendLayout()
        Me.SuspendLayout()
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.IGridRisultato.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridRisultato.Header.Height = 20
        Me.IGridRisultato.Location = New System.Drawing.Point(1, 138)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.ReadOnly = True
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.EnhancedFullRowSelect
        Me.IGridRisultato.SelCellsBackColor = System.Drawing.Color.PaleGreen
        Me.IGridRisultato.SelCellsForeColor = System.Drawing.Color.Navy
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.LightBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.SilentValidation = True
        Me.IGridRisultato.SingleClickEdit = True
        Me.IGridRisultato.Size = New System.Drawing.Size(893, 386)
        Me.IGridRisultato.TabIndex = 26
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TAll, Me.TDel, Me.TInverti, Me.ToolStripSeparator1, Me.TSalva, Me.ToolStripSeparator6, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(894, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 27
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'TAll
        '
        Me.TAll.AutoToolTip = False
        Me.TAll.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TAll.ForeColor = System.Drawing.Color.DarkGreen
        Me.TAll.Image = CType(resources.GetObject("TAll.Image"), System.Drawing.Image)
        Me.TAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAll.Name = "TAll"
        Me.TAll.Size = New System.Drawing.Size(86, 37)
        Me.TAll.Text = "Seleziona Tutti"
        Me.TAll.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TDel
        '
        Me.TDel.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TDel.ForeColor = System.Drawing.Color.Red
        Me.TDel.Image = CType(resources.GetObject("TDel.Image"), System.Drawing.Image)
        Me.TDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TDel.Name = "TDel"
        Me.TDel.Size = New System.Drawing.Size(103, 37)
        Me.TDel.Text = "De Seleziona Tutti"
        Me.TDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TInverti
        '
        Me.TInverti.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TInverti.ForeColor = System.Drawing.Color.Navy
        Me.TInverti.Image = CType(resources.GetObject("TInverti.Image"), System.Drawing.Image)
        Me.TInverti.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TInverti.Name = "TInverti"
        Me.TInverti.Size = New System.Drawing.Size(96, 37)
        Me.TInverti.Text = "Inverti Selezione"
        Me.TInverti.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 40)
        '
        'TSalva
        '
        Me.TSalva.AutoToolTip = False
        Me.TSalva.Enabled = False
        Me.TSalva.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TSalva.ForeColor = System.Drawing.Color.DarkGreen
        Me.TSalva.Image = CType(resources.GetObject("TSalva.Image"), System.Drawing.Image)
        Me.TSalva.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSalva.Name = "TSalva"
        Me.TSalva.Size = New System.Drawing.Size(99, 37)
        Me.TSalva.Text = " Inserisci in Ordini"
        Me.TSalva.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 40)
        '
        'TEsci
        '
        Me.TEsci.AutoToolTip = False
        Me.TEsci.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(36, 37)
        Me.TEsci.Text = " Esci "
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.ItemCarico.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
        Me.ItemCarico.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderRightWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderTopWidth = 1
        Me.ItemCarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemCarico.ContainerControlProcessDialogKey = True
        Me.ItemCarico.Controls.Add(Me.TxtSpecializzazione)
        Me.ItemCarico.Controls.Add(Me.lblTotDaAcquitare)
        Me.ItemCarico.Controls.Add(Me.lblTotCostoDaAcquistare)
        Me.ItemCarico.Controls.Add(Me.LabelX1)
        Me.ItemCarico.Controls.Add(Me.lblTotNumero)
        Me.ItemCarico.Controls.Add(Me.lblTotCosto)
        Me.ItemCarico.Controls.Add(Me.lblTotaleLista)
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
        Me.ItemCarico.Location = New System.Drawing.Point(0, 40)
        Me.ItemCarico.Name = "ItemCarico"
        Me.ItemCarico.Size = New System.Drawing.Size(894, 97)
        Me.ItemCarico.TabIndex = 76
        Me.ItemCarico.Text = "ItemPanel1"
        '
        'TxtSpecializzazione
        '
        Me.TxtSpecializzazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtSpecializzazione.Border.Class = "TextBoxBorder"
        Me.TxtSpecializzazione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSpecializzazione.Enabled = False
        Me.TxtSpecializzazione.Location = New System.Drawing.Point(550, 25)
        Me.TxtSpecializzazione.Name = "TxtSpecializzazione"
        Me.TxtSpecializzazione.Size = New System.Drawing.Size(341, 23)
        Me.TxtSpecializzazione.TabIndex = 50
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
        Me.lblTotDaAcquitare.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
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
        Me.lblTotCostoDaAcquistare.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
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
        Me.lblTotNumero.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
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
        Me.lblTotCosto.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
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
        'TxtSez_2Strip
        '
        Me.TxtSez_2Strip.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtSez_2Strip.Border.Class = "TextBoxBorder"
        Me.TxtSez_2Strip.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSez_2Strip.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSez_2Strip.FocusHighlightEnabled = True
        Me.TxtSez_2Strip.Location = New System.Drawing.Point(517, 25)
        Me.TxtSez_2Strip.Name = "TxtSez_2Strip"
        Me.TxtSez_2Strip.ReadOnly = True
        Me.TxtSez_2Strip.Size = New System.Drawing.Size(27, 23)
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
        Me.TxtClasse_2strip.FocusHighlightEnabled = True
        Me.TxtClasse_2strip.Location = New System.Drawing.Point(424, 25)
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
        Me.TxtScuola.Size = New System.Drawing.Size(262, 23)
        Me.TxtScuola.TabIndex = 40
        '
        'lblSez_2Strip
        '
        Me.lblSez_2Strip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSez_2Strip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSez_2Strip.Location = New System.Drawing.Point(465, 24)
        Me.lblSez_2Strip.Name = "lblSez_2Strip"
        Me.lblSez_2Strip.Size = New System.Drawing.Size(46, 22)
        Me.lblSez_2Strip.TabIndex = 5
        Me.lblSez_2Strip.Text = "Sezione"
        '
        'lblClasse_2Strip
        '
        Me.lblClasse_2Strip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblClasse_2Strip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblClasse_2Strip.Location = New System.Drawing.Point(379, 25)
        Me.lblClasse_2Strip.Name = "lblClasse_2Strip"
        Me.lblClasse_2Strip.Size = New System.Drawing.Size(39, 23)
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
        Me.lblPrenotazopmo.Location = New System.Drawing.Point(9, 25)
        Me.lblPrenotazopmo.Name = "lblPrenotazopmo"
        Me.lblPrenotazopmo.Size = New System.Drawing.Size(99, 16)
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
        '
        '
        '
        Me.ItemContainer13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer13.MultiLine = True
        Me.ItemContainer13.Name = "ItemContainer13"
        Me.ItemContainer13.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.TextBoxItem1, Me.GalleryContainer7})
        '
        '
        '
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
        '
        '
        '
        Me.GalleryContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainer7.EnableGalleryPopup = False
        Me.GalleryContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer7.MinimumSize = New System.Drawing.Size(150, 200)
        Me.GalleryContainer7.MultiLine = False
        Me.GalleryContainer7.Name = "GalleryContainer7"
        Me.GalleryContainer7.PopupUsesStandardScrollbars = False
        Me.GalleryContainer7.Text = "GalleryContainer1"
        '
        '
        '
        Me.GalleryContainer7.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer14
        '
        '
        '
        '
        Me.ItemContainer14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer14.Name = "ItemContainer14"
        '
        '
        '
        Me.ItemContainer14.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'FrmOrdineDaAdozione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 522)
        Me.ControlBox = False
        Me.Controls.Add(Me.ItemCarico)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.IGridRisultato)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOrdineDaAdozione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordini"
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ItemCarico.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents TDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TInverti As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSalva As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ItemCarico As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents TxtSpecializzazione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTotDaAcquitare As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotCostoDaAcquistare As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotNumero As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotCosto As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTotaleLista As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtSez_2Strip As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtClasse_2strip As DevComponents.DotNetBar.Controls.TextBoxX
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
End Class
