<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnagraficaLibrixTitolo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnagraficaLibrixTitolo))
        Dim Background4 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
        Dim Background5 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
        Dim Background6 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.TAdd = New System.Windows.Forms.ToolStripButton
        Me.TModifica = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TDettaglio = New System.Windows.Forms.ToolStripButton
        Me.Tredo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TEsci = New System.Windows.Forms.ToolStripButton
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.DgvLibri = New DevComponents.DotNetBar.SuperGrid.SuperGridControl
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TAdd, Me.TModifica, Me.ToolStripSeparator6, Me.TDettaglio, Me.Tredo, Me.ToolStripSeparator3, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(762, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 14
        Me.ToolStrip.Text = "ToolStrip1"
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
        'TDettaglio
        '
        Me.TDettaglio.ForeColor = System.Drawing.Color.Blue
        Me.TDettaglio.Image = CType(resources.GetObject("TDettaglio.Image"), System.Drawing.Image)
        Me.TDettaglio.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TDettaglio.Name = "TDettaglio"
        Me.TDettaglio.Size = New System.Drawing.Size(77, 37)
        Me.TDettaglio.Text = "Scheda Libro"
        Me.TDettaglio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 40)
        '
        'TEsci
        '
        Me.TEsci.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(48, 37)
        Me.TEsci.Text = "CHIUDI"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Timer_Avanzamento
        '
        '
        'DgvLibri
        '
        Me.DgvLibri.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvLibri.BackColor = System.Drawing.Color.White
        Me.DgvLibri.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.DgvLibri.ForeColor = System.Drawing.Color.Black
        Me.DgvLibri.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.DgvLibri.Location = New System.Drawing.Point(0, 59)
        Me.DgvLibri.Name = "DgvLibri"
        '
        '
        '
        Me.DgvLibri.PrimaryGrid.AllowEdit = False
        Me.DgvLibri.PrimaryGrid.AllowRowResize = True
        Me.DgvLibri.PrimaryGrid.AutoExpandSetGroup = True
        Me.DgvLibri.PrimaryGrid.AutoSelectDeleteBoundRows = False
        CType(Me.DgvLibri.PrimaryGrid.Caption, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
        Me.DgvLibri.PrimaryGrid.ColumnHeader.FilterImageVisibility = CType((((DevComponents.DotNetBar.SuperGrid.ImageVisibility.Selected Or DevComponents.DotNetBar.SuperGrid.ImageVisibility.Active) _
                    Or DevComponents.DotNetBar.SuperGrid.ImageVisibility.MouseOver) _
                    Or DevComponents.DotNetBar.SuperGrid.ImageVisibility.Normal), DevComponents.DotNetBar.SuperGrid.ImageVisibility)
        Background4.Color1 = System.Drawing.Color.White
        Background4.Color2 = System.Drawing.Color.WhiteSmoke
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.AlternateRowCellStyles.ReadOnly.Background = Background4
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.GroupByStyles.Default.AllowWrap = DevComponents.DotNetBar.SuperGrid.Style.Tbool.[True]
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.GroupByStyles.Default.TextColor = System.Drawing.Color.SlateBlue
        Background5.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Background5.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.Default.Background = Background5
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.BorderHighlightColor = System.Drawing.Color.Blue
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.InfoRowImage = CType(resources.GetObject("resource.InfoRowImage"), System.Drawing.Image)
        Background6.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Background6.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.Background = Background6
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.ActiveRowImage = CType(resources.GetObject("resource.ActiveRowImage"), System.Drawing.Image)
        Me.DgvLibri.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.BorderHighlightColor = System.Drawing.Color.Blue
        Me.DgvLibri.PrimaryGrid.EnableColumnFiltering = True
        Me.DgvLibri.PrimaryGrid.EnableFiltering = True
        Me.DgvLibri.PrimaryGrid.EnableRowFiltering = True
        Me.DgvLibri.PrimaryGrid.Filter.Visible = True
        Me.DgvLibri.PrimaryGrid.GroupByRow.FilterImageVisibility = DevComponents.DotNetBar.SuperGrid.ImageVisibility.Normal
        Me.DgvLibri.PrimaryGrid.GroupByRow.GroupBoxEffects = DevComponents.DotNetBar.SuperGrid.GroupBoxEffects.Lowered
        Me.DgvLibri.PrimaryGrid.GroupByRow.GroupBoxLayout = DevComponents.DotNetBar.SuperGrid.GroupBoxLayout.Top
        Me.DgvLibri.PrimaryGrid.GroupByRow.GroupBoxStyle = DevComponents.DotNetBar.SuperGrid.GroupBoxStyle.[Single]
        CType(Me.DgvLibri.PrimaryGrid.GroupByRow, DevComponents.DotNetBar.SuperGrid.GridTextRow).RowHeaderVisibility = DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility.PanelControlled
        CType(Me.DgvLibri.PrimaryGrid.GroupByRow, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
        Me.DgvLibri.PrimaryGrid.GroupByRow.WatermarkText = "Trascina Una colonna per poter effettuare il Raggruppamento"
        CType(Me.DgvLibri.PrimaryGrid.Header, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
        Me.DgvLibri.PrimaryGrid.InitialSelection = DevComponents.DotNetBar.SuperGrid.RelativeSelection.First
        Me.DgvLibri.PrimaryGrid.KeyboardEditMode = DevComponents.DotNetBar.SuperGrid.KeyboardEditMode.None
        Me.DgvLibri.PrimaryGrid.MouseEditMode = DevComponents.DotNetBar.SuperGrid.MouseEditMode.None
        Me.DgvLibri.PrimaryGrid.MultiSelect = False
        Me.DgvLibri.PrimaryGrid.ReadOnly = True
        Me.DgvLibri.PrimaryGrid.RowDoubleClickBehavior = DevComponents.DotNetBar.SuperGrid.RowDoubleClickBehavior.ExpandCollapse
        Me.DgvLibri.PrimaryGrid.RowDragBehavior = DevComponents.DotNetBar.SuperGrid.RowDragBehavior.Rows
        Me.DgvLibri.PrimaryGrid.RowHeaderIndexOffset = 1
        Me.DgvLibri.PrimaryGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.RowWithCellHighlight
        Me.DgvLibri.PrimaryGrid.ShowTreeButton = False
        Me.DgvLibri.PrimaryGrid.Title.AllowSelection = False
        CType(Me.DgvLibri.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).BackgroundImageLayout = DevComponents.DotNetBar.SuperGrid.GridBackgroundImageLayout.Tile
        Me.DgvLibri.PrimaryGrid.Title.RowHeaderVisibility = DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility.Always
        CType(Me.DgvLibri.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).RowHeight = 20
        CType(Me.DgvLibri.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = "<b><div align=""vcenter""><font color=""green"">Elenco Libri</font><b></b></div></b>"
        Me.DgvLibri.PrimaryGrid.VirtualMode = True
        Me.DgvLibri.PrimaryGrid.VirtualRowCount = 1000
        Me.DgvLibri.ShowCustomFilterHelp = False
        Me.DgvLibri.Size = New System.Drawing.Size(758, 358)
        Me.DgvLibri.TabIndex = 85
        Me.DgvLibri.TabStop = False
        Me.DgvLibri.Text = "Elenco Libri "
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.ForeColor = System.Drawing.Color.DarkBlue
        Me.Line2.Location = New System.Drawing.Point(0, 43)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(761, 10)
        Me.Line2.TabIndex = 152
        Me.Line2.Text = "Line2"
        Me.Line2.Thickness = 2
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
        Me.CP_Caricamento.Location = New System.Drawing.Point(120, 111)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.Donut
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Orange
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(524, 212)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 153
        Me.CP_Caricamento.Visible = False
        '
        'FrmAnagraficaLibrixTitolo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 416)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.DgvLibri)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAnagraficaLibrixTitolo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Archivio Libri x Titolo ed Editore"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents TModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TDettaglio As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tredo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents DgvLibri As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
End Class
