<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnagraficaMaterie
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

    'Richiesto da Progettazione Windows Form.  Può essere modificato
    'mediante Progettazione Windows Form.  
    'Non modificarlo mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnagraficaMaterie))
        Me.DGVMaterie = New System.Windows.Forms.DataGridView
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.TPrimo = New System.Windows.Forms.ToolStripButton
        Me.TPrec = New System.Windows.Forms.ToolStripButton
        Me.TSucc = New System.Windows.Forms.ToolStripButton
        Me.TUltimo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TAdd = New System.Windows.Forms.ToolStripButton
        Me.TDel = New System.Windows.Forms.ToolStripButton
        Me.TModifica = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.TSave = New System.Windows.Forms.ToolStripButton
        Me.Tredo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TStampa = New System.Windows.Forms.ToolStripButton
        Me.TSearch = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TEsci = New System.Windows.Forms.ToolStripButton
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.LabelXGrid = New DevComponents.DotNetBar.LabelX
        Me.UAltridatiMaterie = New UcAltridati3Campi
        Me.UMaterie = New UcAnagrafica2Campi
        CType(Me.DGVMaterie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGVMaterie
        '
        Me.DGVMaterie.AllowUserToAddRows = False
        Me.DGVMaterie.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVMaterie.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVMaterie.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVMaterie.BackgroundColor = System.Drawing.Color.Gainsboro
        Me.DGVMaterie.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DGVMaterie.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVMaterie.Cursor = System.Windows.Forms.Cursors.Default
        Me.DGVMaterie.Location = New System.Drawing.Point(0, 218)
        Me.DGVMaterie.MultiSelect = False
        Me.DGVMaterie.Name = "DGVMaterie"
        Me.DGVMaterie.ReadOnly = True
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVMaterie.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DGVMaterie.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVMaterie.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVMaterie.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.DGVMaterie.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DGVMaterie.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVMaterie.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVMaterie.Size = New System.Drawing.Size(773, 178)
        Me.DGVMaterie.TabIndex = 4
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TPrimo, Me.TPrec, Me.TSucc, Me.TUltimo, Me.ToolStripSeparator2, Me.TAdd, Me.TDel, Me.TModifica, Me.ToolStripSeparator6, Me.TSave, Me.Tredo, Me.ToolStripSeparator3, Me.TStampa, Me.TSearch, Me.ToolStripSeparator7, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(773, 40)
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
        'TDel
        '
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
        'TStampa
        '
        Me.TStampa.AutoToolTip = False
        Me.TStampa.ForeColor = System.Drawing.Color.Navy
        Me.TStampa.Image = CType(resources.GetObject("TStampa.Image"), System.Drawing.Image)
        Me.TStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStampa.Name = "TStampa"
        Me.TStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TStampa.Size = New System.Drawing.Size(52, 37)
        Me.TStampa.Text = "Stampa "
        Me.TStampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(0, 205)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(771, 7)
        Me.Line2.TabIndex = 28
        Me.Line2.Text = "Line2"
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(0, 171)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(771, 5)
        Me.Line1.TabIndex = 27
        Me.Line1.Text = "Line1"
        '
        'LabelXGrid
        '
        Me.LabelXGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelXGrid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelXGrid.ForeColor = System.Drawing.Color.Navy
        Me.LabelXGrid.Image = CType(resources.GetObject("LabelXGrid.Image"), System.Drawing.Image)
        Me.LabelXGrid.Location = New System.Drawing.Point(0, 182)
        Me.LabelXGrid.Name = "LabelXGrid"
        Me.LabelXGrid.PaddingBottom = 2
        Me.LabelXGrid.PaddingLeft = 2
        Me.LabelXGrid.Size = New System.Drawing.Size(698, 17)
        Me.LabelXGrid.TabIndex = 26
        Me.LabelXGrid.Text = "Elenco registrazioni trovate:"
        '
        'UAltridatiMaterie
        '
        Me.UAltridatiMaterie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UAltridatiMaterie.BackColor = System.Drawing.Color.Transparent
        Me.UAltridatiMaterie.Location = New System.Drawing.Point(0, 111)
        Me.UAltridatiMaterie.Name = "UAltridatiMaterie"
        Me.UAltridatiMaterie.SetTipoOperazione = ""
        Me.UAltridatiMaterie.SetTitoloGroupBox = "Altri Dati"
        Me.UAltridatiMaterie.Size = New System.Drawing.Size(773, 54)
        Me.UAltridatiMaterie.TabIndex = 24
        '
        'UMaterie
        '
        Me.UMaterie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UMaterie.BackColor = System.Drawing.Color.Transparent
        Me.UMaterie.Location = New System.Drawing.Point(3, 43)
        Me.UMaterie.Name = "UMaterie"
        Me.UMaterie.SetCodice = ""
        Me.UMaterie.SetExecRaiseEvent = False
        Me.UMaterie.SetTipoOperazione = ""
        Me.UMaterie.Size = New System.Drawing.Size(767, 68)
        Me.UMaterie.TabIndex = 0
        '
        'FrmAnagraficaMaterie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(773, 395)
        Me.Controls.Add(Me.DGVMaterie)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.LabelXGrid)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.UAltridatiMaterie)
        Me.Controls.Add(Me.UMaterie)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAnagraficaMaterie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafica Materie"
        CType(Me.DGVMaterie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DGVMaterie As System.Windows.Forms.DataGridView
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
    Friend WithEvents TSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tredo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TStampa As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents UMaterie As Calriria.UcAnagrafica2Campi
    Friend WithEvents UAltridatiMaterie As Calriria.UcAltridati3Campi
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents LabelXGrid As DevComponents.DotNetBar.LabelX
End Class
