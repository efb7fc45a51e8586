<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTabellaSconti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTabellaSconti))
        Me.GrDocCarico = New System.Windows.Forms.GroupBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.dSconto3 = New DevComponents.Editors.DoubleInput
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.DSconto2 = New DevComponents.Editors.DoubleInput
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.dSconto1 = New DevComponents.Editors.DoubleInput
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.txtDescrizione = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.PB_Primo = New System.Windows.Forms.PictureBox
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
        Me.TEsci = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.IGridSconti = New TenTec.Windows.iGridLib.iGrid("YOUR-IGRID-LICENSE-KEY")
        Me.GrDocCarico.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dSconto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DSconto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dSconto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Primo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip.SuspendLayout()
        CType(Me.IGridSconti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrDocCarico
        '
        Me.GrDocCarico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrDocCarico.BackColor = System.Drawing.Color.Transparent
        Me.GrDocCarico.Controls.Add(Me.PictureBox6)
        Me.GrDocCarico.Controls.Add(Me.dSconto3)
        Me.GrDocCarico.Controls.Add(Me.LabelX4)
        Me.GrDocCarico.Controls.Add(Me.PictureBox7)
        Me.GrDocCarico.Controls.Add(Me.PictureBox3)
        Me.GrDocCarico.Controls.Add(Me.DSconto2)
        Me.GrDocCarico.Controls.Add(Me.LabelX3)
        Me.GrDocCarico.Controls.Add(Me.PictureBox5)
        Me.GrDocCarico.Controls.Add(Me.PictureBox1)
        Me.GrDocCarico.Controls.Add(Me.dSconto1)
        Me.GrDocCarico.Controls.Add(Me.LabelX2)
        Me.GrDocCarico.Controls.Add(Me.txtDescrizione)
        Me.GrDocCarico.Controls.Add(Me.LabelX1)
        Me.GrDocCarico.Controls.Add(Me.PB_Primo)
        Me.GrDocCarico.Location = New System.Drawing.Point(2, 41)
        Me.GrDocCarico.Name = "GrDocCarico"
        Me.GrDocCarico.Size = New System.Drawing.Size(758, 71)
        Me.GrDocCarico.TabIndex = 26
        Me.GrDocCarico.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(540, 45)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox6.TabIndex = 284
        Me.PictureBox6.TabStop = False
        '
        'dSconto3
        '
        Me.dSconto3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dSconto3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dSconto3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dSconto3.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.dSconto3.DisabledForeColor = System.Drawing.Color.Navy
        Me.dSconto3.Increment = 1
        Me.dSconto3.Location = New System.Drawing.Point(478, 45)
        Me.dSconto3.MaxValue = 100
        Me.dSconto3.MinValue = 0
        Me.dSconto3.Name = "dSconto3"
        Me.dSconto3.Size = New System.Drawing.Size(62, 20)
        Me.dSconto3.TabIndex = 283
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX4.Location = New System.Drawing.Point(428, 42)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(44, 23)
        Me.LabelX4.TabIndex = 282
        Me.LabelX4.Text = "Sconto"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(401, 42)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox7.TabIndex = 281
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(344, 44)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 280
        Me.PictureBox3.TabStop = False
        '
        'DSconto2
        '
        Me.DSconto2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DSconto2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DSconto2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.DSconto2.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.DSconto2.DisabledForeColor = System.Drawing.Color.Navy
        Me.DSconto2.Increment = 1
        Me.DSconto2.Location = New System.Drawing.Point(282, 44)
        Me.DSconto2.MaxValue = 100
        Me.DSconto2.MinValue = 0
        Me.DSconto2.Name = "DSconto2"
        Me.DSconto2.Size = New System.Drawing.Size(62, 20)
        Me.DSconto2.TabIndex = 279
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX3.Location = New System.Drawing.Point(232, 41)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(44, 23)
        Me.LabelX3.TabIndex = 278
        Me.LabelX3.Text = "Sconto"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(205, 41)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 277
        Me.PictureBox5.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(146, 45)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 21)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 276
        Me.PictureBox1.TabStop = False
        '
        'dSconto1
        '
        Me.dSconto1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dSconto1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dSconto1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dSconto1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.dSconto1.DisabledForeColor = System.Drawing.Color.Navy
        Me.dSconto1.Increment = 1
        Me.dSconto1.Location = New System.Drawing.Point(84, 45)
        Me.dSconto1.MaxValue = 100
        Me.dSconto1.MinValue = 0
        Me.dSconto1.Name = "dSconto1"
        Me.dSconto1.Size = New System.Drawing.Size(62, 20)
        Me.dSconto1.TabIndex = 275
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX2.Location = New System.Drawing.Point(34, 42)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(44, 23)
        Me.LabelX2.TabIndex = 274
        Me.LabelX2.Text = "Sconto"
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescrizione.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtDescrizione.Border.Class = "TextBoxBorder"
        Me.txtDescrizione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtDescrizione.Location = New System.Drawing.Point(132, 20)
        Me.txtDescrizione.MaxLength = 50
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(620, 20)
        Me.txtDescrizione.TabIndex = 5
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX1.Location = New System.Drawing.Point(6, 19)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(120, 20)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Descrizione Sconto"
        '
        'PB_Primo
        '
        Me.PB_Primo.Image = CType(resources.GetObject("PB_Primo.Image"), System.Drawing.Image)
        Me.PB_Primo.Location = New System.Drawing.Point(7, 42)
        Me.PB_Primo.Margin = New System.Windows.Forms.Padding(0)
        Me.PB_Primo.Name = "PB_Primo"
        Me.PB_Primo.Size = New System.Drawing.Size(24, 24)
        Me.PB_Primo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PB_Primo.TabIndex = 273
        Me.PB_Primo.TabStop = False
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
        Me.TSave.ForeColor = System.Drawing.Color.DarkGreen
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
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TPrimo, Me.TPrec, Me.TSucc, Me.TUltimo, Me.ToolStripSeparator2, Me.TAdd, Me.TDel, Me.TModifica, Me.ToolStripSeparator6, Me.TSave, Me.Tredo, Me.ToolStripSeparator3, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(760, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 27
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'IGridSconti
        '
        Me.IGridSconti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridSconti.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.StyleXP
        Me.IGridSconti.BackColorEvenRows = System.Drawing.Color.Gainsboro
        Me.IGridSconti.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridSconti.BorderColor = System.Drawing.Color.Gray
        Me.IGridSconti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridSconti.Header.Height = 20
        Me.IGridSconti.Location = New System.Drawing.Point(2, 118)
        Me.IGridSconti.Name = "IGridSconti"
        Me.IGridSconti.ReadOnly = True
        Me.IGridSconti.RowMode = True
        Me.IGridSconti.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.SingleCell
        Me.IGridSconti.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridSconti.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridSconti.Size = New System.Drawing.Size(758, 200)
        Me.IGridSconti.TabIndex = 30
        '
        'FrmTabellaSconti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 315)
        Me.Controls.Add(Me.IGridSconti)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.GrDocCarico)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTabellaSconti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tabella Sconti"
        Me.GrDocCarico.ResumeLayout(False)
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dSconto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DSconto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dSconto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Primo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.IGridSconti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrDocCarico As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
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
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents txtDescrizione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PB_Primo As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents dSconto3 As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents DSconto2 As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents dSconto1 As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents IGridSconti As TenTec.Windows.iGridLib.iGrid
End Class
