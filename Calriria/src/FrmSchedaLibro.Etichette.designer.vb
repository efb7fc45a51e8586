Partial Class FrmSchedaLibro
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSchedaLibro))
        '
        'TextBoxX81
        '
        Me.TextBoxX81.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX81.Border.Class = "TextBoxBorder"
        Me.TextBoxX81.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX81.FocusHighlightEnabled = True
        Me.TextBoxX81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX81.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX81.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX81, True)
        Me.TextBoxX81.Location = New System.Drawing.Point(323, 81)
        Me.TextBoxX81.Name = "TextBoxX81"
        Me.TextBoxX81.ReadOnly = True
        Me.TextBoxX81.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX81.TabIndex = 157
        Me.TextBoxX81.Text = "0"
        Me.TextBoxX81.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX81.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX81.WatermarkText = " "
        '
        'TextBoxX82
        '
        Me.TextBoxX82.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX82.Border.Class = "TextBoxBorder"
        Me.TextBoxX82.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX82.FocusHighlightEnabled = True
        Me.TextBoxX82.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX82.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX82.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX82, True)
        Me.TextBoxX82.Location = New System.Drawing.Point(402, 58)
        Me.TextBoxX82.Name = "TextBoxX82"
        Me.TextBoxX82.ReadOnly = True
        Me.TextBoxX82.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX82.TabIndex = 155
        Me.TextBoxX82.Text = "0"
        Me.TextBoxX82.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX82.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX82.WatermarkText = " "
        '
        'TextBoxX83
        '
        Me.TextBoxX83.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX83.Border.Class = "TextBoxBorder"
        Me.TextBoxX83.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX83.FocusHighlightEnabled = True
        Me.TextBoxX83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX83.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX83.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX83, True)
        Me.TextBoxX83.Location = New System.Drawing.Point(376, 58)
        Me.TextBoxX83.Name = "TextBoxX83"
        Me.TextBoxX83.ReadOnly = True
        Me.TextBoxX83.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX83.TabIndex = 153
        Me.TextBoxX83.Text = "0"
        Me.TextBoxX83.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX83.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX83.WatermarkText = " "
        '
        'TextBoxX84
        '
        Me.TextBoxX84.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX84.Border.Class = "TextBoxBorder"
        Me.TextBoxX84.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX84.FocusHighlightEnabled = True
        Me.TextBoxX84.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX84.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX84.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX84, True)
        Me.TextBoxX84.Location = New System.Drawing.Point(350, 58)
        Me.TextBoxX84.Name = "TextBoxX84"
        Me.TextBoxX84.ReadOnly = True
        Me.TextBoxX84.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX84.TabIndex = 148
        Me.TextBoxX84.Text = "0"
        Me.TextBoxX84.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX84.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX84.WatermarkText = " "
        '
        'TextBoxX85
        '
        Me.TextBoxX85.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX85.Border.Class = "TextBoxBorder"
        Me.TextBoxX85.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX85.FocusHighlightEnabled = True
        Me.TextBoxX85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX85.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX85.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX85, True)
        Me.TextBoxX85.Location = New System.Drawing.Point(323, 58)
        Me.TextBoxX85.Name = "TextBoxX85"
        Me.TextBoxX85.ReadOnly = True
        Me.TextBoxX85.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX85.TabIndex = 149
        Me.TextBoxX85.Text = "0"
        Me.TextBoxX85.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX85.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX85.WatermarkText = " "
        '
        'TxtEsaurito
        '
        Me.TxtEsaurito.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtEsaurito.Border.Class = "TextBoxBorder"
        Me.TxtEsaurito.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEsaurito.FocusHighlightEnabled = True
        Me.TxtEsaurito.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEsaurito.ForeColor = System.Drawing.Color.Red
        Me.TxtEsaurito.HideSelection = False
        Me.HighlighterFocus.SetHighlightOnFocus(Me.TxtEsaurito, True)
        Me.TxtEsaurito.Location = New System.Drawing.Point(98, 104)
        Me.TxtEsaurito.Name = "TxtEsaurito"
        Me.TxtEsaurito.ReadOnly = True
        Me.TxtEsaurito.Size = New System.Drawing.Size(193, 22)
        Me.TxtEsaurito.TabIndex = 34
        Me.TxtEsaurito.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtEsaurito.WatermarkText = " "
        '
        'LabelX11
        '
        Me.LabelX11.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelX11.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Location = New System.Drawing.Point(298, 103)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(67, 22)
        Me.LabelX11.TabIndex = 35
        Me.LabelX11.Text = "List./Catal."
        '
        'LabelX10
        '
        Me.LabelX10.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Location = New System.Drawing.Point(46, 104)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(47, 22)
        Me.LabelX10.TabIndex = 33
        Me.LabelX10.Text = "Esaurito"
        '
        'LabelX9
        '
        Me.LabelX9.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(654, 102)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(98, 22)
        Me.LabelX9.TabIndex = 31
        Me.LabelX9.Text = "Totale Giacenza"
        '
        'DPrezzo
        '
        Me.DPrezzo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.DPrezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DPrezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DPrezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.DPrezzo.DisabledBackColor = System.Drawing.Color.White
        Me.DPrezzo.DisabledForeColor = System.Drawing.Color.Navy
        Me.DPrezzo.Enabled = False
        Me.DPrezzo.FocusHighlightEnabled = True
        Me.DPrezzo.ForeColor = System.Drawing.Color.Navy
        Me.DPrezzo.Increment = 1.0R
        Me.DPrezzo.Location = New System.Drawing.Point(752, 75)
        Me.DPrezzo.Name = "DPrezzo"
        Me.DPrezzo.Size = New System.Drawing.Size(82, 22)
        Me.DPrezzo.TabIndex = 30
        '
        'LabelX8
        '
        Me.LabelX8.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Image = CType(resources.GetObject("LabelX8.Image"), System.Drawing.Image)
        Me.LabelX8.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX8.Location = New System.Drawing.Point(681, 76)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(63, 18)
        Me.LabelX8.TabIndex = 29
        Me.LabelX8.Text = "Prezzo"
        '
        'Cl5
        '
        Me.Cl5.BackColor = System.Drawing.Color.Transparent
        Me.Cl5.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl5.Location = New System.Drawing.Point(623, 66)
        Me.Cl5.Name = "Cl5"
        Me.Cl5.Size = New System.Drawing.Size(27, 31)
        Me.Cl5.TabIndex = 24
        Me.Cl5.Text = "5°"
        Me.Cl5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl5.UseVisualStyleBackColor = False
        '
        'Cl4
        '
        Me.Cl4.BackColor = System.Drawing.Color.Transparent
        Me.Cl4.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl4.Location = New System.Drawing.Point(591, 66)
        Me.Cl4.Name = "Cl4"
        Me.Cl4.Size = New System.Drawing.Size(27, 31)
        Me.Cl4.TabIndex = 23
        Me.Cl4.Text = "4°"
        Me.Cl4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl4.UseVisualStyleBackColor = False
        '
        'Cl3
        '
        Me.Cl3.BackColor = System.Drawing.Color.Transparent
        Me.Cl3.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl3.Location = New System.Drawing.Point(559, 66)
        Me.Cl3.Name = "Cl3"
        Me.Cl3.Size = New System.Drawing.Size(27, 31)
        Me.Cl3.TabIndex = 22
        Me.Cl3.Text = "3°"
        Me.Cl3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl3.UseVisualStyleBackColor = False
        '
        'Cl2
        '
        Me.Cl2.BackColor = System.Drawing.Color.Transparent
        Me.Cl2.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl2.Location = New System.Drawing.Point(527, 66)
        Me.Cl2.Name = "Cl2"
        Me.Cl2.Size = New System.Drawing.Size(27, 31)
        Me.Cl2.TabIndex = 21
        Me.Cl2.Text = "2°"
        Me.Cl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl2.UseVisualStyleBackColor = False
        '
        'Cl1
        '
        Me.Cl1.BackColor = System.Drawing.Color.Transparent
        Me.Cl1.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl1.Location = New System.Drawing.Point(495, 66)
        Me.Cl1.Name = "Cl1"
        Me.Cl1.Size = New System.Drawing.Size(27, 32)
        Me.Cl1.TabIndex = 20
        Me.Cl1.Text = "1°"
        Me.Cl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl1.UseVisualStyleBackColor = False
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(297, 75)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(67, 22)
        Me.LabelX7.TabIndex = 18
        Me.LabelX7.Text = "Tipo Scuola"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(46, 77)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(46, 17)
        Me.LabelX6.TabIndex = 16
        Me.LabelX6.Text = "ISBN"
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(707, 38)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(38, 22)
        Me.LabelX5.TabIndex = 13
        Me.LabelX5.Text = "Pagine"
        '
        'LabelX4
        '
        Me.LabelX4.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(607, 40)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(48, 18)
        Me.LabelX4.TabIndex = 11
        Me.LabelX4.Text = "Edizione"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(297, 40)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(41, 21)
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "Collana"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(46, 37)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(46, 22)
        Me.LabelX2.TabIndex = 7
        Me.LabelX2.Text = "Materia"
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(608, 12)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(41, 18)
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "Editore"
        '
        'lblDataDDT
        '
        Me.lblDataDDT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDataDDT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDataDDT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataDDT.Location = New System.Drawing.Point(297, 10)
        Me.lblDataDDT.Name = "lblDataDDT"
        Me.lblDataDDT.Size = New System.Drawing.Size(41, 21)
        Me.lblDataDDT.TabIndex = 2
        Me.lblDataDDT.Text = "Titolo"
        Me.lblDataDDT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblNDDT
        '
        Me.lblNDDT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNDDT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNDDT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNDDT.Location = New System.Drawing.Point(46, 8)
        Me.lblNDDT.Name = "lblNDDT"
        Me.lblNDDT.Size = New System.Drawing.Size(46, 22)
        Me.lblNDDT.TabIndex = 0
        Me.lblNDDT.Text = "Autore"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label8.Location = New System.Drawing.Point(12, 133)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 16)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "Totale ordini"
        '
        'lblRiassortimento
        '
        Me.lblRiassortimento.BackColor = System.Drawing.Color.Transparent
        Me.lblRiassortimento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRiassortimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRiassortimento.ForeColor = System.Drawing.Color.Navy
        Me.lblRiassortimento.Image = CType(resources.GetObject("lblRiassortimento.Image"), System.Drawing.Image)
        Me.lblRiassortimento.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRiassortimento.Location = New System.Drawing.Point(6, 83)
        Me.lblRiassortimento.Name = "lblRiassortimento"
        Me.lblRiassortimento.Size = New System.Drawing.Size(177, 21)
        Me.lblRiassortimento.TabIndex = 54
        Me.lblRiassortimento.Text = "Ordini da Riassortimento"
        Me.lblRiassortimento.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOrdiniDaPren
        '
        Me.lblOrdiniDaPren.BackColor = System.Drawing.Color.Transparent
        Me.lblOrdiniDaPren.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOrdiniDaPren.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrdiniDaPren.ForeColor = System.Drawing.Color.Navy
        Me.lblOrdiniDaPren.Image = CType(resources.GetObject("lblOrdiniDaPren.Image"), System.Drawing.Image)
        Me.lblOrdiniDaPren.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOrdiniDaPren.Location = New System.Drawing.Point(6, 58)
        Me.lblOrdiniDaPren.Name = "lblOrdiniDaPren"
        Me.lblOrdiniDaPren.Size = New System.Drawing.Size(177, 21)
        Me.lblOrdiniDaPren.TabIndex = 47
        Me.lblOrdiniDaPren.Text = "Ordini da Prenotazione"
        Me.lblOrdiniDaPren.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblConsegnato_Prenotazione
        '
        Me.LblConsegnato_Prenotazione.BackColor = System.Drawing.Color.Transparent
        Me.LblConsegnato_Prenotazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblConsegnato_Prenotazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblConsegnato_Prenotazione.ForeColor = System.Drawing.Color.Navy
        Me.LblConsegnato_Prenotazione.Image = CType(resources.GetObject("LblConsegnato_Prenotazione.Image"), System.Drawing.Image)
        Me.LblConsegnato_Prenotazione.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LblConsegnato_Prenotazione.Location = New System.Drawing.Point(9, 136)
        Me.LblConsegnato_Prenotazione.Name = "LblConsegnato_Prenotazione"
        Me.LblConsegnato_Prenotazione.Size = New System.Drawing.Size(137, 16)
        Me.LblConsegnato_Prenotazione.TabIndex = 81
        Me.LblConsegnato_Prenotazione.Text = "Consegnato"
        Me.LblConsegnato_Prenotazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label15.Location = New System.Drawing.Point(9, 163)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 16)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "Totale "
        '
        'lblRicevuto_Prenotazione
        '
        Me.lblRicevuto_Prenotazione.BackColor = System.Drawing.Color.Transparent
        Me.lblRicevuto_Prenotazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRicevuto_Prenotazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRicevuto_Prenotazione.ForeColor = System.Drawing.Color.Navy
        Me.lblRicevuto_Prenotazione.Image = CType(resources.GetObject("lblRicevuto_Prenotazione.Image"), System.Drawing.Image)
        Me.lblRicevuto_Prenotazione.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRicevuto_Prenotazione.Location = New System.Drawing.Point(9, 110)
        Me.lblRicevuto_Prenotazione.Name = "lblRicevuto_Prenotazione"
        Me.lblRicevuto_Prenotazione.Size = New System.Drawing.Size(137, 22)
        Me.lblRicevuto_Prenotazione.TabIndex = 73
        Me.lblRicevuto_Prenotazione.Text = "Ricevuto"
        Me.lblRicevuto_Prenotazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPrenotazione_Ordinato
        '
        Me.lblPrenotazione_Ordinato.BackColor = System.Drawing.Color.Transparent
        Me.lblPrenotazione_Ordinato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPrenotazione_Ordinato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrenotazione_Ordinato.ForeColor = System.Drawing.Color.Navy
        Me.lblPrenotazione_Ordinato.Image = CType(resources.GetObject("lblPrenotazione_Ordinato.Image"), System.Drawing.Image)
        Me.lblPrenotazione_Ordinato.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPrenotazione_Ordinato.Location = New System.Drawing.Point(9, 82)
        Me.lblPrenotazione_Ordinato.Name = "lblPrenotazione_Ordinato"
        Me.lblPrenotazione_Ordinato.Size = New System.Drawing.Size(137, 22)
        Me.lblPrenotazione_Ordinato.TabIndex = 69
        Me.lblPrenotazione_Ordinato.Text = "Ordinato"
        Me.lblPrenotazione_Ordinato.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInPrenotazione
        '
        Me.lblInPrenotazione.BackColor = System.Drawing.Color.Transparent
        Me.lblInPrenotazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInPrenotazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInPrenotazione.ForeColor = System.Drawing.Color.Navy
        Me.lblInPrenotazione.Image = CType(resources.GetObject("lblInPrenotazione.Image"), System.Drawing.Image)
        Me.lblInPrenotazione.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInPrenotazione.Location = New System.Drawing.Point(9, 59)
        Me.lblInPrenotazione.Name = "lblInPrenotazione"
        Me.lblInPrenotazione.Size = New System.Drawing.Size(140, 20)
        Me.lblInPrenotazione.TabIndex = 62
        Me.lblInPrenotazione.Text = "In Prenotazione"
        Me.lblInPrenotazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTot
        '
        Me.lblTot.BackColor = System.Drawing.Color.Transparent
        Me.lblTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTot.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblTot.Location = New System.Drawing.Point(2, 137)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(147, 17)
        Me.lblTot.TabIndex = 74
        Me.lblTot.Text = "Totali Adozioni"
        '
        'lblPersonali
        '
        Me.lblPersonali.BackColor = System.Drawing.Color.Transparent
        Me.lblPersonali.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPersonali.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonali.ForeColor = System.Drawing.Color.Navy
        Me.lblPersonali.Image = CType(resources.GetObject("lblPersonali.Image"), System.Drawing.Image)
        Me.lblPersonali.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPersonali.Location = New System.Drawing.Point(2, 112)
        Me.lblPersonali.Name = "lblPersonali"
        Me.lblPersonali.Size = New System.Drawing.Size(144, 17)
        Me.lblPersonali.TabIndex = 58
        Me.lblPersonali.Text = "di cui PERSONALI"
        Me.lblPersonali.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LblProvincia
        '
        Me.LblProvincia.BackColor = System.Drawing.Color.Transparent
        Me.LblProvincia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblProvincia.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProvincia.ForeColor = System.Drawing.Color.Navy
        Me.LblProvincia.Image = CType(resources.GetObject("LblProvincia.Image"), System.Drawing.Image)
        Me.LblProvincia.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblProvincia.Location = New System.Drawing.Point(2, 87)
        Me.LblProvincia.Name = "LblProvincia"
        Me.LblProvincia.Size = New System.Drawing.Size(144, 17)
        Me.LblProvincia.TabIndex = 57
        Me.LblProvincia.Text = "Provincia"
        Me.LblProvincia.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblComune
        '
        Me.lblComune.BackColor = System.Drawing.Color.Transparent
        Me.lblComune.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblComune.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComune.ForeColor = System.Drawing.Color.Navy
        Me.lblComune.Image = CType(resources.GetObject("lblComune.Image"), System.Drawing.Image)
        Me.lblComune.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblComune.Location = New System.Drawing.Point(2, 58)
        Me.lblComune.Name = "lblComune"
        Me.lblComune.Size = New System.Drawing.Size(144, 19)
        Me.lblComune.TabIndex = 56
        Me.lblComune.Text = "Label1"
        Me.lblComune.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAnnoInCorso
        '
        Me.lblAnnoInCorso.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblAnnoInCorso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAnnoInCorso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnnoInCorso.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblAnnoInCorso.Location = New System.Drawing.Point(154, 22)
        Me.lblAnnoInCorso.Name = "lblAnnoInCorso"
        Me.lblAnnoInCorso.Size = New System.Drawing.Size(73, 33)
        Me.lblAnnoInCorso.TabIndex = 59
        Me.lblAnnoInCorso.Text = "ANNO IN CORSO"
        Me.lblAnnoInCorso.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AnnoPrePRe1
        '
        Me.AnnoPrePRe1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AnnoPrePRe1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AnnoPrePRe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnoPrePRe1.ForeColor = System.Drawing.Color.DarkGreen
        Me.AnnoPrePRe1.Location = New System.Drawing.Point(322, 22)
        Me.AnnoPrePRe1.Name = "AnnoPrePRe1"
        Me.AnnoPrePRe1.Size = New System.Drawing.Size(73, 33)
        Me.AnnoPrePRe1.TabIndex = 61
        Me.AnnoPrePRe1.Text = "ALTRO ANNO"
        Me.AnnoPrePRe1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AnnoPre1
        '
        Me.AnnoPre1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AnnoPre1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AnnoPre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnoPre1.ForeColor = System.Drawing.Color.DarkGreen
        Me.AnnoPre1.Location = New System.Drawing.Point(237, 22)
        Me.AnnoPre1.Name = "AnnoPre1"
        Me.AnnoPre1.Size = New System.Drawing.Size(73, 33)
        Me.AnnoPre1.TabIndex = 60
        Me.AnnoPre1.Text = "ANNO PREC."
        Me.AnnoPre1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBoxX7)
        Me.GroupBox1.Controls.Add(Me.lblTot)
        Me.GroupBox1.Controls.Add(Me.TxtProInCorso)
        Me.GroupBox1.Controls.Add(Me.TxtProInCorso_AnnoPrec)
        Me.GroupBox1.Controls.Add(Me.lblComune)
        Me.GroupBox1.Controls.Add(Me.TextBoxX8)
        Me.GroupBox1.Controls.Add(Me.AnnoPre1)
        Me.GroupBox1.Controls.Add(Me.lblPersonali)
        Me.GroupBox1.Controls.Add(Me.AnnoPrePRe1)
        Me.GroupBox1.Controls.Add(Me.TxtTotaliInCorso)
        Me.GroupBox1.Controls.Add(Me.TxtComuneInCorso_annoPrec)
        Me.GroupBox1.Controls.Add(Me.LblProvincia)
        Me.GroupBox1.Controls.Add(Me.TxtPersonaliInCorso_AnnoPrec)
        Me.GroupBox1.Controls.Add(Me.lblAnnoInCorso)
        Me.GroupBox1.Controls.Add(Me.TxtTotaliInCorso_Prec)
        Me.GroupBox1.Controls.Add(Me.TxtPersonaliInCorso)
        Me.GroupBox1.Controls.Add(Me.TxtComuneInCorso)
        Me.GroupBox1.Controls.Add(Me.TextBoxX6)
        Me.GroupBox1.Controls.Add(Me.TextBoxX5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 158)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(402, 163)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ADOZIONI"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBoxX15)
        Me.GroupBox2.Controls.Add(Me.TextBoxX26)
        Me.GroupBox2.Controls.Add(Me.TxtTOTOrdni_InCorso)
        Me.GroupBox2.Controls.Add(Me.TextBoxX27)
        Me.GroupBox2.Controls.Add(Me.AnnoPre2)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TxtOrdiniRiassortimento_InCorso)
        Me.GroupBox2.Controls.Add(Me.TextBoxX31)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.TextBoxX33)
        Me.GroupBox2.Controls.Add(Me.TextBoxX37)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TxtOrdiniPren_InCorso)
        Me.GroupBox2.Controls.Add(Me.lblOrdiniDaPren)
        Me.GroupBox2.Controls.Add(Me.lblRiassortimento)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(411, 158)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(432, 163)
        Me.GroupBox2.TabIndex = 16
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ORDINI"
        '
        'AnnoPre2
        '
        Me.AnnoPre2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.AnnoPre2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AnnoPre2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnoPre2.ForeColor = System.Drawing.Color.DarkGreen
        Me.AnnoPre2.Location = New System.Drawing.Point(272, 22)
        Me.AnnoPre2.Name = "AnnoPre2"
        Me.AnnoPre2.Size = New System.Drawing.Size(73, 33)
        Me.AnnoPre2.TabIndex = 75
        Me.AnnoPre2.Text = "ANNO PREC"
        Me.AnnoPre2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label2.Location = New System.Drawing.Point(353, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 33)
        Me.Label2.TabIndex = 76
        Me.Label2.Text = "ALTRO ANNO"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label17.Location = New System.Drawing.Point(189, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(73, 33)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "ANNO IN CORSO"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxX10)
        Me.GroupBox3.Controls.Add(Me.TextBoxX16)
        Me.GroupBox3.Controls.Add(Me.txtconsegnato_incorso)
        Me.GroupBox3.Controls.Add(Me.TextBoxX9)
        Me.GroupBox3.Controls.Add(Me.TextBoxX13)
        Me.GroupBox3.Controls.Add(Me.TextBoxX14)
        Me.GroupBox3.Controls.Add(Me.LblConsegnato_Prenotazione)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txtricevuto_inCorso)
        Me.GroupBox3.Controls.Add(Me.TextBoxX17)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.TextBoxX23)
        Me.GroupBox3.Controls.Add(Me.TxtPrenotazioni_InCorsoTOT)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.TextBoxX30)
        Me.GroupBox3.Controls.Add(Me.lblRicevuto_Prenotazione)
        Me.GroupBox3.Controls.Add(Me.TxtOrdinato_incorso)
        Me.GroupBox3.Controls.Add(Me.TextBoxX35)
        Me.GroupBox3.Controls.Add(Me.TextBoxX36)
        Me.GroupBox3.Controls.Add(Me.lblInPrenotazione)
        Me.GroupBox3.Controls.Add(Me.lblPrenotazione_Ordinato)
        Me.GroupBox3.Controls.Add(Me.TxtInPrenotazione_InCorso)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 327)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(403, 191)
        Me.GroupBox3.TabIndex = 75
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PRENOTAZIONI"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label4.Location = New System.Drawing.Point(237, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 33)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "ANNO PREC."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label18.Location = New System.Drawing.Point(322, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 33)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "ALTRO ANNO"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label20.Location = New System.Drawing.Point(154, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 33)
        Me.Label20.TabIndex = 59
        Me.Label20.Text = "ANNO IN CORSO"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxX66)
        Me.GroupBox4.Controls.Add(Me.TextBoxX67)
        Me.GroupBox4.Controls.Add(Me.TextBoxX68)
        Me.GroupBox4.Controls.Add(Me.TextBoxX69)
        Me.GroupBox4.Controls.Add(Me.TextBoxX70)
        Me.GroupBox4.Controls.Add(Me.TextBoxX71)
        Me.GroupBox4.Controls.Add(Me.TextBoxX72)
        Me.GroupBox4.Controls.Add(Me.TextBoxX73)
        Me.GroupBox4.Controls.Add(Me.TextBoxX74)
        Me.GroupBox4.Controls.Add(Me.TextBoxX75)
        Me.GroupBox4.Controls.Add(Me.TextBoxX76)
        Me.GroupBox4.Controls.Add(Me.TextBoxX77)
        Me.GroupBox4.Controls.Add(Me.TextBoxX78)
        Me.GroupBox4.Controls.Add(Me.TextBoxX79)
        Me.GroupBox4.Controls.Add(Me.TextBoxX80)
        Me.GroupBox4.Controls.Add(Me.TextBoxX81)
        Me.GroupBox4.Controls.Add(Me.TextBoxX82)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.TextBoxX83)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.TextBoxX84)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.TextBoxX85)
        Me.GroupBox4.Controls.Add(Me.TextBoxX46)
        Me.GroupBox4.Controls.Add(Me.TextBoxX47)
        Me.GroupBox4.Controls.Add(Me.TextBoxX48)
        Me.GroupBox4.Controls.Add(Me.TextBoxX49)
        Me.GroupBox4.Controls.Add(Me.TextBoxX50)
        Me.GroupBox4.Controls.Add(Me.TextBoxX51)
        Me.GroupBox4.Controls.Add(Me.TextBoxX52)
        Me.GroupBox4.Controls.Add(Me.TextBoxX53)
        Me.GroupBox4.Controls.Add(Me.TextBoxX54)
        Me.GroupBox4.Controls.Add(Me.TextBoxX55)
        Me.GroupBox4.Controls.Add(Me.TextBoxX56)
        Me.GroupBox4.Controls.Add(Me.TextBoxX57)
        Me.GroupBox4.Controls.Add(Me.TextBoxX58)
        Me.GroupBox4.Controls.Add(Me.TextBoxX59)
        Me.GroupBox4.Controls.Add(Me.TextBoxX60)
        Me.GroupBox4.Controls.Add(Me.TextBoxX61)
        Me.GroupBox4.Controls.Add(Me.TextBoxX62)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TextBoxX63)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.TextBoxX64)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.TextBoxX65)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GF_Incorso_tot)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GF_Incorso_saggio)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GF_Incorso_usato)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GF_Incorso_Nuovo)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Venduto_Tot)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Venduto_saggio)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Venduto_usato)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Venduto_Nuovo)
        Me.GroupBox4.Controls.Add(Me.txt_Mag_Reso_InCorso_tot)
        Me.GroupBox4.Controls.Add(Me.txt_Mag_Reso_InCorso_saggio)
        Me.GroupBox4.Controls.Add(Me.txt_Mag_Reso_InCorso_usato)
        Me.GroupBox4.Controls.Add(Me.txt_Mag_Reso_InCorso_Nuovo)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Carico_InCorso_tot)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Carico_InCorso_saggio)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Carico_InCorso_usato)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_Carico_InCorso_Nuovo)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GI_incorso_tot)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GI_incorso_saggio)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GI_incorso_Usato)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.lblReso)
        Me.GroupBox4.Controls.Add(Me.lblGiacenzaIniziale)
        Me.GroupBox4.Controls.Add(Me.lblCarico)
        Me.GroupBox4.Controls.Add(Me.Txt_Mag_GI_incorso_Nuovo)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(411, 327)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(432, 191)
        Me.GroupBox4.TabIndex = 88
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "MAGAZZINO"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label29.Location = New System.Drawing.Point(402, 41)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(26, 16)
        Me.Label29.TabIndex = 154
        Me.Label29.Text = "T"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label30.Location = New System.Drawing.Point(376, 41)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(26, 16)
        Me.Label30.TabIndex = 152
        Me.Label30.Text = "3"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label31.Location = New System.Drawing.Point(350, 41)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 16)
        Me.Label31.TabIndex = 151
        Me.Label31.Text = "2"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label32.Location = New System.Drawing.Point(324, 41)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 16)
        Me.Label32.TabIndex = 150
        Me.Label32.Text = "1"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label33.Location = New System.Drawing.Point(324, 22)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(104, 19)
        Me.Label33.TabIndex = 147
        Me.Label33.Text = "ALTRO ANNO"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label5.Location = New System.Drawing.Point(297, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 16)
        Me.Label5.TabIndex = 129
        Me.Label5.Text = "T"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    End Sub
End Class
