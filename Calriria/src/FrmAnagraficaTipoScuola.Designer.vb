<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnagraficaTipoScuola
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnagraficaTipoScuola))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.UTipoIstituto = New Calriria.UcAnagrafica2Campi
        Me.LabelXGrid = New DevComponents.DotNetBar.LabelX
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.TPrimo = New System.Windows.Forms.ToolStripButton
        Me.TPrec = New System.Windows.Forms.ToolStripButton
        Me.TSucc = New System.Windows.Forms.ToolStripButton
        Me.TUltimo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSave = New System.Windows.Forms.ToolStripButton
        Me.Tredo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TSearch = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TEsci = New System.Windows.Forms.ToolStripButton
        Me.DGVTipoIstituto = New System.Windows.Forms.DataGridView
        Me.ToolStrip.SuspendLayout()
        CType(Me.DGVTipoIstituto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UTipoIstituto
        '
        Me.UTipoIstituto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UTipoIstituto.BackColor = System.Drawing.Color.Transparent
        Me.UTipoIstituto.Location = New System.Drawing.Point(0, 43)
        Me.UTipoIstituto.Name = "UTipoIstituto"
        Me.UTipoIstituto.SetCodice = ""
        Me.UTipoIstituto.SetExecRaiseEvent = False
        Me.UTipoIstituto.SetTipoOperazione = ""
        Me.UTipoIstituto.Size = New System.Drawing.Size(970, 73)
        Me.UTipoIstituto.TabIndex = 0
        '
        'LabelXGrid
        '
        Me.LabelXGrid.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelXGrid.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelXGrid.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.LabelXGrid.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelXGrid.BackgroundStyle.BorderRightWidth = 1
        Me.LabelXGrid.BackgroundStyle.BorderTopWidth = 1
        Me.LabelXGrid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXGrid.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXGrid.ForeColor = System.Drawing.Color.Navy
        Me.LabelXGrid.Location = New System.Drawing.Point(0, 122)
        Me.LabelXGrid.Name = "LabelXGrid"
        Me.LabelXGrid.PaddingBottom = 2
        Me.LabelXGrid.PaddingLeft = 2
        Me.LabelXGrid.Size = New System.Drawing.Size(970, 21)
        Me.LabelXGrid.TabIndex = 23
        Me.LabelXGrid.Text = "Elenco registrazioni trovate:"
        Me.LabelXGrid.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TPrimo, Me.TPrec, Me.TSucc, Me.TUltimo, Me.ToolStripSeparator2, Me.TSave, Me.Tredo, Me.ToolStripSeparator3, Me.TSearch, Me.ToolStripSeparator7, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(976, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 14
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'TPrimo
        '
        Me.TPrimo.Image = CType(resources.GetObject("TPrimo.Image"), System.Drawing.Image)
        Me.TPrimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPrimo.Name = "TPrimo"
        Me.TPrimo.Size = New System.Drawing.Size(40, 37)
        Me.TPrimo.Text = "Primo"
        Me.TPrimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TPrec
        '
        Me.TPrec.Image = CType(resources.GetObject("TPrec.Image"), System.Drawing.Image)
        Me.TPrec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPrec.Name = "TPrec"
        Me.TPrec.Size = New System.Drawing.Size(68, 37)
        Me.TPrec.Text = "Precedente"
        Me.TPrec.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TSucc
        '
        Me.TSucc.Image = CType(resources.GetObject("TSucc.Image"), System.Drawing.Image)
        Me.TSucc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSucc.Name = "TSucc"
        Me.TSucc.Size = New System.Drawing.Size(65, 37)
        Me.TSucc.Text = "Successivo"
        Me.TSucc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TUltimo
        '
        Me.TUltimo.Image = CType(resources.GetObject("TUltimo.Image"), System.Drawing.Image)
        Me.TUltimo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TUltimo.Name = "TUltimo"
        Me.TUltimo.Size = New System.Drawing.Size(45, 37)
        Me.TUltimo.Text = "Ultimo"
        Me.TUltimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 40)
        '
        'TSave
        '
        Me.TSave.ForeColor = System.Drawing.Color.Green
        Me.TSave.Image = CType(resources.GetObject("TSave.Image"), System.Drawing.Image)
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
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 40)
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
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(45, 37)
        Me.TEsci.Text = "C&hiudi"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'DGVTipoIstituto
        '
        Me.DGVTipoIstituto.AllowUserToAddRows = False
        Me.DGVTipoIstituto.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVTipoIstituto.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVTipoIstituto.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVTipoIstituto.BackgroundColor = System.Drawing.Color.White
        Me.DGVTipoIstituto.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVTipoIstituto.Cursor = System.Windows.Forms.Cursors.Default
        Me.DGVTipoIstituto.Location = New System.Drawing.Point(0, 149)
        Me.DGVTipoIstituto.MultiSelect = False
        Me.DGVTipoIstituto.Name = "DGVTipoIstituto"
        Me.DGVTipoIstituto.ReadOnly = True
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVTipoIstituto.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVTipoIstituto.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVTipoIstituto.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVTipoIstituto.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.DGVTipoIstituto.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DGVTipoIstituto.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVTipoIstituto.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVTipoIstituto.Size = New System.Drawing.Size(970, 294)
        Me.DGVTipoIstituto.TabIndex = 4
        '
        'FrmAnagraficaTipoScuola
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 444)
        Me.Controls.Add(Me.DGVTipoIstituto)
        Me.Controls.Add(Me.LabelXGrid)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.UTipoIstituto)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAnagraficaTipoScuola"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tipo Istituto"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.DGVTipoIstituto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVTipoIstituto As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TPrimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents TPrec As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSucc As System.Windows.Forms.ToolStripButton
    Friend WithEvents TUltimo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tredo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelXGrid As DevComponents.DotNetBar.LabelX
    Friend WithEvents UTipoIstituto As Calriria.UcAnagrafica2Campi
End Class
