Partial Class FrmSchedaLibro
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSchedaLibro))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label25.Location = New System.Drawing.Point(271, 41)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 16)
        Me.Label25.TabIndex = 127
        Me.Label25.Text = "3"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label26.Location = New System.Drawing.Point(245, 41)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 16)
        Me.Label26.TabIndex = 126
        Me.Label26.Text = "2"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label27.Location = New System.Drawing.Point(219, 41)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 16)
        Me.Label27.TabIndex = 125
        Me.Label27.Text = "1"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label28.Location = New System.Drawing.Point(219, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 19)
        Me.Label28.TabIndex = 122
        Me.Label28.Text = "ANNO PREC."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(190, 41)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "T"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label24.Location = New System.Drawing.Point(164, 41)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 16)
        Me.Label24.TabIndex = 90
        Me.Label24.Text = "3"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label23.Location = New System.Drawing.Point(138, 41)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 16)
        Me.Label23.TabIndex = 89
        Me.Label23.Text = "2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label22.Location = New System.Drawing.Point(112, 41)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 16)
        Me.Label22.TabIndex = 88
        Me.Label22.Text = "1"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(9, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 18)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Venduto"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label11.Location = New System.Drawing.Point(9, 157)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 15)
        Me.Label11.TabIndex = 77
        Me.Label11.Text = "Giacenza Fin."
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label13.Location = New System.Drawing.Point(112, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 19)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "ANNO IN CORSO"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblReso.BackColor = System.Drawing.Color.Transparent
        Me.lblReso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReso.ForeColor = System.Drawing.Color.Navy
        Me.lblReso.Location = New System.Drawing.Point(9, 110)
        Me.lblReso.Name = "lblReso"
        Me.lblReso.Size = New System.Drawing.Size(92, 15)
        Me.lblReso.TabIndex = 73
        Me.lblReso.Text = "Reso"
        Me.lblReso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblGiacenzaIniziale.BackColor = System.Drawing.Color.Transparent
        Me.lblGiacenzaIniziale.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiacenzaIniziale.ForeColor = System.Drawing.Color.Navy
        Me.lblGiacenzaIniziale.Location = New System.Drawing.Point(9, 58)
        Me.lblGiacenzaIniziale.Name = "lblGiacenzaIniziale"
        Me.lblGiacenzaIniziale.Size = New System.Drawing.Size(95, 18)
        Me.lblGiacenzaIniziale.TabIndex = 62
        Me.lblGiacenzaIniziale.Text = "Giacenza iniz."
        Me.lblGiacenzaIniziale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCarico.BackColor = System.Drawing.Color.Transparent
        Me.lblCarico.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCarico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCarico.ForeColor = System.Drawing.Color.Navy
        Me.lblCarico.Image = CType(resources.GetObject("lblCarico.Image"), System.Drawing.Image)
        Me.lblCarico.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCarico.Location = New System.Drawing.Point(9, 82)
        Me.lblCarico.Name = "lblCarico"
        Me.lblCarico.Size = New System.Drawing.Size(96, 17)
        Me.lblCarico.TabIndex = 69
        Me.lblCarico.Text = "Carico"
        Me.lblCarico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.ITotaleGiacenza)
        Me.GrBox.Controls.Add(Me.TxtListCatal)
        Me.GrBox.Controls.Add(Me.LabelX9)
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.LabelX11)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.TxtEsaurito)
        Me.GrBox.Controls.Add(Me.lblNDDT)
        Me.GrBox.Controls.Add(Me.LabelX10)
        Me.GrBox.Controls.Add(Me.TxtAutore)
        Me.GrBox.Controls.Add(Me.lblDataDDT)
        Me.GrBox.Controls.Add(Me.LabelX1)
        Me.GrBox.Controls.Add(Me.Cl5)
        Me.GrBox.Controls.Add(Me.TxtTipoScuola)
        Me.GrBox.Controls.Add(Me.Cl4)
        Me.GrBox.Controls.Add(Me.DPrezzo)
        Me.GrBox.Controls.Add(Me.Cl3)
        Me.GrBox.Controls.Add(Me.LabelX2)
        Me.GrBox.Controls.Add(Me.Cl2)
        Me.GrBox.Controls.Add(Me.LabelX8)
        Me.GrBox.Controls.Add(Me.Cl1)
        Me.GrBox.Controls.Add(Me.TxtMateria)
        Me.GrBox.Controls.Add(Me.TxtEditore)
        Me.GrBox.Controls.Add(Me.LabelX3)
        Me.GrBox.Controls.Add(Me.LabelX7)
        Me.GrBox.Controls.Add(Me.TxtCollana)
        Me.GrBox.Controls.Add(Me.txtIsbn)
        Me.GrBox.Controls.Add(Me.LabelX4)
        Me.GrBox.Controls.Add(Me.LabelX6)
        Me.GrBox.Controls.Add(Me.iEdizione)
        Me.GrBox.Controls.Add(Me.TxtTitolo)
        Me.GrBox.Controls.Add(Me.LabelX5)
        Me.GrBox.Controls.Add(Me.IPg1)
        Me.GrBox.Controls.Add(Me.iPg2)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.IsShadowEnabled = True
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(843, 143)
        Me.GrBox.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GrBox.Style.BackColorGradientAngle = 90
        Me.GrBox.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GrBox.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderBottomWidth = 1
        Me.GrBox.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GrBox.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderLeftWidth = 1
        Me.GrBox.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderRightWidth = 1
        Me.GrBox.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderTopWidth = 1
        Me.GrBox.Style.CornerDiameter = 4
        Me.GrBox.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrBox.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GrBox.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GrBox.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 135
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(30, 8)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(10, 117)
        Me.Line1.TabIndex = 170
        Me.Line1.Text = "Line1"
        Me.Line1.VerticalLine = True
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(0, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(31, 123)
        Me.lblTitolo.TabIndex = 169
        Me.lblTitolo.Text = "SCHEDA"
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'ImgLink
        '
        Me.ImgLink.ImageStream = CType(resources.GetObject("ImgLink.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgLink.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgLink.Images.SetKeyName(0, "1440161367_Light Bulb On.png")
        Me.ImgLink.Images.SetKeyName(1, "1440161369_help-hint.png")
        '
        'FrmSchedaLibro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(844, 523)
        Me.Controls.Add(Me.GrBox)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSchedaLibro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheda Libro "
        CType(Me.iEdizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iPg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITotaleGiacenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DPrezzo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
