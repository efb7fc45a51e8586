Partial Class FrmSchedaLibro
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'TxtTotaliInCorso_Prec
        '
        Me.TxtTotaliInCorso_Prec.WatermarkText = " "
        '
        'TxtPersonaliInCorso_AnnoPrec
        '
        Me.TxtPersonaliInCorso_AnnoPrec.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtPersonaliInCorso_AnnoPrec.Border.Class = "TextBoxBorder"
        Me.TxtPersonaliInCorso_AnnoPrec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPersonaliInCorso_AnnoPrec.FocusHighlightEnabled = True
        Me.TxtPersonaliInCorso_AnnoPrec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPersonaliInCorso_AnnoPrec.ForeColor = System.Drawing.Color.Navy
        Me.TxtPersonaliInCorso_AnnoPrec.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TxtPersonaliInCorso_AnnoPrec, True)
        Me.TxtPersonaliInCorso_AnnoPrec.Location = New System.Drawing.Point(236, 107)
        Me.TxtPersonaliInCorso_AnnoPrec.Name = "TxtPersonaliInCorso_AnnoPrec"
        Me.TxtPersonaliInCorso_AnnoPrec.ReadOnly = True
        Me.TxtPersonaliInCorso_AnnoPrec.Size = New System.Drawing.Size(73, 22)
        Me.TxtPersonaliInCorso_AnnoPrec.TabIndex = 64
        Me.TxtPersonaliInCorso_AnnoPrec.Text = "0"
        Me.TxtPersonaliInCorso_AnnoPrec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPersonaliInCorso_AnnoPrec.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtPersonaliInCorso_AnnoPrec.WatermarkText = " "
        '
        'TxtProInCorso_AnnoPrec
        '
        Me.TxtProInCorso_AnnoPrec.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtProInCorso_AnnoPrec.Border.Class = "TextBoxBorder"
        Me.TxtProInCorso_AnnoPrec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtProInCorso_AnnoPrec.FocusHighlightEnabled = True
        Me.TxtProInCorso_AnnoPrec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProInCorso_AnnoPrec.ForeColor = System.Drawing.Color.Navy
        Me.TxtProInCorso_AnnoPrec.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TxtProInCorso_AnnoPrec, True)
        Me.TxtProInCorso_AnnoPrec.Location = New System.Drawing.Point(236, 82)
        Me.TxtProInCorso_AnnoPrec.Name = "TxtProInCorso_AnnoPrec"
        Me.TxtProInCorso_AnnoPrec.ReadOnly = True
        Me.TxtProInCorso_AnnoPrec.Size = New System.Drawing.Size(73, 22)
        Me.TxtProInCorso_AnnoPrec.TabIndex = 63
        Me.TxtProInCorso_AnnoPrec.Text = "0"
        Me.TxtProInCorso_AnnoPrec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtProInCorso_AnnoPrec.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtProInCorso_AnnoPrec.WatermarkText = " "
        '
        'TxtComuneInCorso_annoPrec
        '
        Me.TxtComuneInCorso_annoPrec.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtComuneInCorso_annoPrec.Border.Class = "TextBoxBorder"
        Me.TxtComuneInCorso_annoPrec.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtComuneInCorso_annoPrec.FocusHighlightEnabled = True
        Me.TxtComuneInCorso_annoPrec.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComuneInCorso_annoPrec.ForeColor = System.Drawing.Color.Navy
        Me.TxtComuneInCorso_annoPrec.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TxtComuneInCorso_annoPrec, True)
        Me.TxtComuneInCorso_annoPrec.Location = New System.Drawing.Point(236, 57)
        Me.TxtComuneInCorso_annoPrec.Name = "TxtComuneInCorso_annoPrec"
        Me.TxtComuneInCorso_annoPrec.ReadOnly = True
        Me.TxtComuneInCorso_annoPrec.Size = New System.Drawing.Size(73, 22)
        Me.TxtComuneInCorso_annoPrec.TabIndex = 62
        Me.TxtComuneInCorso_annoPrec.Text = "0"
        Me.TxtComuneInCorso_annoPrec.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtComuneInCorso_annoPrec.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtComuneInCorso_annoPrec.WatermarkText = " "
        '
        'TextBoxX15
        '
        Me.TextBoxX15.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX15.Border.Class = "TextBoxBorder"
        Me.TextBoxX15.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX15.FocusHighlightEnabled = True
        Me.TextBoxX15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX15.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX15.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX15, True)
        Me.TextBoxX15.Location = New System.Drawing.Point(353, 82)
        Me.TextBoxX15.Name = "TextBoxX15"
        Me.TextBoxX15.ReadOnly = True
        Me.TextBoxX15.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX15.TabIndex = 83
        Me.TextBoxX15.Text = "0"
        Me.TextBoxX15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX15.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX15.WatermarkText = " "
        '
        'TextBoxX26
        '
        Me.TextBoxX26.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX26.Border.Class = "TextBoxBorder"
        Me.TextBoxX26.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX26.FocusHighlightEnabled = True
        Me.TextBoxX26.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX26.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX26.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX26, True)
        Me.TextBoxX26.Location = New System.Drawing.Point(272, 82)
        Me.TextBoxX26.Name = "TextBoxX26"
        Me.TextBoxX26.ReadOnly = True
        Me.TextBoxX26.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX26.TabIndex = 78
        Me.TextBoxX26.Text = "0"
        Me.TextBoxX26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX26.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX26.WatermarkText = " "
        '
        'TextBoxX27
        '
        Me.TextBoxX27.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX27.Border.Class = "TextBoxBorder"
        Me.TextBoxX27.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX27.FocusHighlightEnabled = True
        Me.TextBoxX27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX27.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX27.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX27, True)
        Me.TextBoxX27.Location = New System.Drawing.Point(353, 58)
        Me.TextBoxX27.Name = "TextBoxX27"
        Me.TextBoxX27.ReadOnly = True
        Me.TextBoxX27.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX27.TabIndex = 84
        Me.TextBoxX27.Text = "0"
        Me.TextBoxX27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX27.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX27.WatermarkText = " "
        '
        'TextBoxX31
        '
        Me.TextBoxX31.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX31.Border.Class = "TextBoxBorder"
        Me.TextBoxX31.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX31.FocusHighlightEnabled = True
        Me.TextBoxX31.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX31.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX31.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX31, True)
        Me.TextBoxX31.Location = New System.Drawing.Point(272, 57)
        Me.TextBoxX31.Name = "TextBoxX31"
        Me.TextBoxX31.ReadOnly = True
        Me.TextBoxX31.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX31.TabIndex = 77
        Me.TextBoxX31.Text = "0"
        Me.TextBoxX31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX31.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX31.WatermarkText = " "
        '
        'TextBoxX33
        '
        Me.TextBoxX33.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX33.Border.Class = "TextBoxBorder"
        Me.TextBoxX33.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX33.FocusHighlightEnabled = True
        Me.TextBoxX33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX33.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX33.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX33, True)
        Me.TextBoxX33.Location = New System.Drawing.Point(272, 132)
        Me.TextBoxX33.Name = "TextBoxX33"
        Me.TextBoxX33.ReadOnly = True
        Me.TextBoxX33.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX33.TabIndex = 80
        Me.TextBoxX33.Text = "0"
        Me.TextBoxX33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX33.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX33.WatermarkText = " "
        '
        'TextBoxX37
        '
        Me.TextBoxX37.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX37.Border.Class = "TextBoxBorder"
        Me.TextBoxX37.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX37.FocusHighlightEnabled = True
        Me.TextBoxX37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX37.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX37.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX37, True)
        Me.TextBoxX37.Location = New System.Drawing.Point(353, 132)
        Me.TextBoxX37.Name = "TextBoxX37"
        Me.TextBoxX37.ReadOnly = True
        Me.TextBoxX37.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX37.TabIndex = 81
        Me.TextBoxX37.Text = "0"
        Me.TextBoxX37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX37.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX37.WatermarkText = " "
        '
        'TextBoxX9
        '
        Me.TextBoxX9.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX9.Border.Class = "TextBoxBorder"
        Me.TextBoxX9.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX9.FocusHighlightEnabled = True
        Me.TextBoxX9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX9.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX9.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX9, True)
        Me.TextBoxX9.Location = New System.Drawing.Point(322, 82)
        Me.TextBoxX9.Name = "TextBoxX9"
        Me.TextBoxX9.ReadOnly = True
        Me.TextBoxX9.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX9.TabIndex = 68
        Me.TextBoxX9.Text = "0"
        Me.TextBoxX9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX9.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX9.WatermarkText = " "
        '
        'TextBoxX13
        '
        Me.TextBoxX13.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX13.Border.Class = "TextBoxBorder"
        Me.TextBoxX13.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX13.FocusHighlightEnabled = True
        Me.TextBoxX13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX13.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX13.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX13, True)
        Me.TextBoxX13.Location = New System.Drawing.Point(236, 82)
        Me.TextBoxX13.Name = "TextBoxX13"
        Me.TextBoxX13.ReadOnly = True
        Me.TextBoxX13.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX13.TabIndex = 63
        Me.TextBoxX13.Text = "0"
        Me.TextBoxX13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX13.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX13.WatermarkText = " "
        '
        'TextBoxX14
        '
        Me.TextBoxX14.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX14.Border.Class = "TextBoxBorder"
        Me.TextBoxX14.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX14.FocusHighlightEnabled = True
        Me.TextBoxX14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX14.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX14.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX14, True)
        Me.TextBoxX14.Location = New System.Drawing.Point(322, 58)
        Me.TextBoxX14.Name = "TextBoxX14"
        Me.TextBoxX14.ReadOnly = True
        Me.TextBoxX14.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX14.TabIndex = 69
        Me.TextBoxX14.Text = "0"
        Me.TextBoxX14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX14.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX14.WatermarkText = " "
        '
        'TextBoxX17
        '
        Me.TextBoxX17.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX17.Border.Class = "TextBoxBorder"
        Me.TextBoxX17.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX17.FocusHighlightEnabled = True
        Me.TextBoxX17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX17.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX17.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX17, True)
        Me.TextBoxX17.Location = New System.Drawing.Point(236, 57)
        Me.TextBoxX17.Name = "TextBoxX17"
        Me.TextBoxX17.ReadOnly = True
        Me.TextBoxX17.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX17.TabIndex = 62
        Me.TextBoxX17.Text = "0"
        Me.TextBoxX17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX17.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX17.WatermarkText = " "
        '
        'TextBoxX23
        '
        Me.TextBoxX23.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX23.Border.Class = "TextBoxBorder"
        Me.TextBoxX23.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX23.FocusHighlightEnabled = True
        Me.TextBoxX23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX23.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX23.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX23, True)
        Me.TextBoxX23.Location = New System.Drawing.Point(236, 107)
        Me.TextBoxX23.Name = "TextBoxX23"
        Me.TextBoxX23.ReadOnly = True
        Me.TextBoxX23.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX23.TabIndex = 64
        Me.TextBoxX23.Text = "0"
        Me.TextBoxX23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX23.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX23.WatermarkText = " "
        '
        'TextBoxX30
        '
        Me.TextBoxX30.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX30.Border.Class = "TextBoxBorder"
        Me.TextBoxX30.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX30.FocusHighlightEnabled = True
        Me.TextBoxX30.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX30.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX30.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX30, True)
        Me.TextBoxX30.Location = New System.Drawing.Point(236, 158)
        Me.TextBoxX30.Name = "TextBoxX30"
        Me.TextBoxX30.ReadOnly = True
        Me.TextBoxX30.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX30.TabIndex = 65
        Me.TextBoxX30.Text = "0"
        Me.TextBoxX30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX30.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX30.WatermarkText = " "
        '
        'TextBoxX35
        '
        Me.TextBoxX35.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX35.Border.Class = "TextBoxBorder"
        Me.TextBoxX35.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX35.FocusHighlightEnabled = True
        Me.TextBoxX35.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX35.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX35.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX35, True)
        Me.TextBoxX35.Location = New System.Drawing.Point(322, 107)
        Me.TextBoxX35.Name = "TextBoxX35"
        Me.TextBoxX35.ReadOnly = True
        Me.TextBoxX35.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX35.TabIndex = 67
        Me.TextBoxX35.Text = "0"
        Me.TextBoxX35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX35.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX35.WatermarkText = " "
        '
        'TextBoxX36
        '
        Me.TextBoxX36.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX36.Border.Class = "TextBoxBorder"
        Me.TextBoxX36.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX36.FocusHighlightEnabled = True
        Me.TextBoxX36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX36.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX36.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX36, True)
        Me.TextBoxX36.Location = New System.Drawing.Point(322, 158)
        Me.TextBoxX36.Name = "TextBoxX36"
        Me.TextBoxX36.ReadOnly = True
        Me.TextBoxX36.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX36.TabIndex = 66
        Me.TextBoxX36.Text = "0"
        Me.TextBoxX36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX36.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX36.WatermarkText = " "
        '
        'TextBoxX10
        '
        Me.TextBoxX10.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX10.Border.Class = "TextBoxBorder"
        Me.TextBoxX10.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX10.FocusHighlightEnabled = True
        Me.TextBoxX10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX10.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX10.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX10, True)
        Me.TextBoxX10.Location = New System.Drawing.Point(236, 132)
        Me.TextBoxX10.Name = "TextBoxX10"
        Me.TextBoxX10.ReadOnly = True
        Me.TextBoxX10.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX10.TabIndex = 86
        Me.TextBoxX10.Text = "0"
        Me.TextBoxX10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX10.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX10.WatermarkText = " "
        '
        'TextBoxX16
        '
        Me.TextBoxX16.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX16.Border.Class = "TextBoxBorder"
        Me.TextBoxX16.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX16.FocusHighlightEnabled = True
        Me.TextBoxX16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX16.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX16.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX16, True)
        Me.TextBoxX16.Location = New System.Drawing.Point(323, 132)
        Me.TextBoxX16.Name = "TextBoxX16"
        Me.TextBoxX16.ReadOnly = True
        Me.TextBoxX16.Size = New System.Drawing.Size(73, 22)
        Me.TextBoxX16.TabIndex = 87
        Me.TextBoxX16.Text = "0"
        Me.TextBoxX16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX16.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX16.WatermarkText = " "
        '
        'Txt_Mag_GI_incorso_Usato
        '
        Me.Txt_Mag_GI_incorso_Usato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_GI_incorso_Usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GI_incorso_Usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GI_incorso_Usato.FocusHighlightEnabled = True
        Me.Txt_Mag_GI_incorso_Usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GI_incorso_Usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GI_incorso_Usato.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_GI_incorso_Usato, True)
        Me.Txt_Mag_GI_incorso_Usato.Location = New System.Drawing.Point(138, 58)
        Me.Txt_Mag_GI_incorso_Usato.Name = "Txt_Mag_GI_incorso_Usato"
        Me.Txt_Mag_GI_incorso_Usato.ReadOnly = True
        Me.Txt_Mag_GI_incorso_Usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GI_incorso_Usato.TabIndex = 62
        Me.Txt_Mag_GI_incorso_Usato.Text = "0"
        Me.Txt_Mag_GI_incorso_Usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GI_incorso_Usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GI_incorso_Usato.WatermarkText = " "
        '
        'Txt_Mag_GI_incorso_Nuovo
        '
        Me.Txt_Mag_GI_incorso_Nuovo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_GI_incorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GI_incorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GI_incorso_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_GI_incorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GI_incorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GI_incorso_Nuovo.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_GI_incorso_Nuovo, True)
        Me.Txt_Mag_GI_incorso_Nuovo.Location = New System.Drawing.Point(111, 58)
        Me.Txt_Mag_GI_incorso_Nuovo.Name = "Txt_Mag_GI_incorso_Nuovo"
        Me.Txt_Mag_GI_incorso_Nuovo.ReadOnly = True
        Me.Txt_Mag_GI_incorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_GI_incorso_Nuovo.TabIndex = 64
        Me.Txt_Mag_GI_incorso_Nuovo.Text = "0"
        Me.Txt_Mag_GI_incorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GI_incorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GI_incorso_Nuovo.WatermarkText = " "
        '
        'Txt_Mag_GI_incorso_saggio
        '
        Me.Txt_Mag_GI_incorso_saggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_GI_incorso_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GI_incorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GI_incorso_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_GI_incorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GI_incorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GI_incorso_saggio.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_GI_incorso_saggio, True)
        Me.Txt_Mag_GI_incorso_saggio.Location = New System.Drawing.Point(164, 58)
        Me.Txt_Mag_GI_incorso_saggio.Name = "Txt_Mag_GI_incorso_saggio"
        Me.Txt_Mag_GI_incorso_saggio.ReadOnly = True
        Me.Txt_Mag_GI_incorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GI_incorso_saggio.TabIndex = 91
        Me.Txt_Mag_GI_incorso_saggio.Text = "0"
        Me.Txt_Mag_GI_incorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GI_incorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GI_incorso_saggio.WatermarkText = " "
        '
        'Txt_Mag_GI_incorso_tot
        '
        Me.Txt_Mag_GI_incorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GI_incorso_tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GI_incorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GI_incorso_tot.FocusHighlightEnabled = True
        Me.Txt_Mag_GI_incorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GI_incorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GI_incorso_tot.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_GI_incorso_tot, True)
        Me.Txt_Mag_GI_incorso_tot.Location = New System.Drawing.Point(190, 58)
        Me.Txt_Mag_GI_incorso_tot.Name = "Txt_Mag_GI_incorso_tot"
        Me.Txt_Mag_GI_incorso_tot.ReadOnly = True
        Me.Txt_Mag_GI_incorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GI_incorso_tot.TabIndex = 105
        Me.Txt_Mag_GI_incorso_tot.Text = "0"
        Me.Txt_Mag_GI_incorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GI_incorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GI_incorso_tot.WatermarkText = " "
        '
        'Txt_Mag_Carico_InCorso_tot
        '
        Me.Txt_Mag_Carico_InCorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_Carico_InCorso_tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Carico_InCorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Carico_InCorso_tot.FocusHighlightEnabled = True
        Me.Txt_Mag_Carico_InCorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Carico_InCorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Carico_InCorso_tot.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_Carico_InCorso_tot, True)
        Me.Txt_Mag_Carico_InCorso_tot.Location = New System.Drawing.Point(190, 81)
        Me.Txt_Mag_Carico_InCorso_tot.Name = "Txt_Mag_Carico_InCorso_tot"
        Me.Txt_Mag_Carico_InCorso_tot.ReadOnly = True
        Me.Txt_Mag_Carico_InCorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Carico_InCorso_tot.TabIndex = 109
        Me.Txt_Mag_Carico_InCorso_tot.Text = "0"
        Me.Txt_Mag_Carico_InCorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Carico_InCorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Carico_InCorso_tot.WatermarkText = " "
        '
        'Txt_Mag_Carico_InCorso_saggio
        '
        Me.Txt_Mag_Carico_InCorso_saggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Carico_InCorso_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Carico_InCorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Carico_InCorso_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_Carico_InCorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Carico_InCorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Carico_InCorso_saggio.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_Carico_InCorso_saggio, True)
        Me.Txt_Mag_Carico_InCorso_saggio.Location = New System.Drawing.Point(164, 81)
        Me.Txt_Mag_Carico_InCorso_saggio.Name = "Txt_Mag_Carico_InCorso_saggio"
        Me.Txt_Mag_Carico_InCorso_saggio.ReadOnly = True
        Me.Txt_Mag_Carico_InCorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Carico_InCorso_saggio.TabIndex = 108
        Me.Txt_Mag_Carico_InCorso_saggio.Text = "0"
        Me.Txt_Mag_Carico_InCorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Carico_InCorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Carico_InCorso_saggio.WatermarkText = " "
        '
        'Txt_Mag_Carico_InCorso_usato
        '
        Me.Txt_Mag_Carico_InCorso_usato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Carico_InCorso_usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Carico_InCorso_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Carico_InCorso_usato.FocusHighlightEnabled = True
        Me.Txt_Mag_Carico_InCorso_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Carico_InCorso_usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Carico_InCorso_usato.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_Carico_InCorso_usato, True)
        Me.Txt_Mag_Carico_InCorso_usato.Location = New System.Drawing.Point(138, 81)
        Me.Txt_Mag_Carico_InCorso_usato.Name = "Txt_Mag_Carico_InCorso_usato"
        Me.Txt_Mag_Carico_InCorso_usato.ReadOnly = True
        Me.Txt_Mag_Carico_InCorso_usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Carico_InCorso_usato.TabIndex = 106
        Me.Txt_Mag_Carico_InCorso_usato.Text = "0"
        Me.Txt_Mag_Carico_InCorso_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Carico_InCorso_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Carico_InCorso_usato.WatermarkText = " "
        '
        'Txt_Mag_Carico_InCorso_Nuovo
        '
        Me.Txt_Mag_Carico_InCorso_Nuovo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Carico_InCorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Carico_InCorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Carico_InCorso_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_Carico_InCorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Carico_InCorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Carico_InCorso_Nuovo.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_Carico_InCorso_Nuovo, True)
        Me.Txt_Mag_Carico_InCorso_Nuovo.Location = New System.Drawing.Point(111, 81)
        Me.Txt_Mag_Carico_InCorso_Nuovo.Name = "Txt_Mag_Carico_InCorso_Nuovo"
        Me.Txt_Mag_Carico_InCorso_Nuovo.ReadOnly = True
        Me.Txt_Mag_Carico_InCorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_Carico_InCorso_Nuovo.TabIndex = 107
        Me.Txt_Mag_Carico_InCorso_Nuovo.Text = "0"
        Me.Txt_Mag_Carico_InCorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Carico_InCorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Carico_InCorso_Nuovo.WatermarkText = " "
        '
        'txt_Mag_Reso_InCorso_tot
        '
        Me.txt_Mag_Reso_InCorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.txt_Mag_Reso_InCorso_tot.Border.Class = "TextBoxBorder"
        Me.txt_Mag_Reso_InCorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Mag_Reso_InCorso_tot.FocusHighlightEnabled = True
        Me.txt_Mag_Reso_InCorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mag_Reso_InCorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.txt_Mag_Reso_InCorso_tot.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.txt_Mag_Reso_InCorso_tot, True)
        Me.txt_Mag_Reso_InCorso_tot.Location = New System.Drawing.Point(190, 107)
        Me.txt_Mag_Reso_InCorso_tot.Name = "txt_Mag_Reso_InCorso_tot"
        Me.txt_Mag_Reso_InCorso_tot.ReadOnly = True
        Me.txt_Mag_Reso_InCorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.txt_Mag_Reso_InCorso_tot.TabIndex = 113
        Me.txt_Mag_Reso_InCorso_tot.Text = "0"
        Me.txt_Mag_Reso_InCorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Mag_Reso_InCorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.txt_Mag_Reso_InCorso_tot.WatermarkText = " "
        '
        'txt_Mag_Reso_InCorso_saggio
        '
        Me.txt_Mag_Reso_InCorso_saggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Mag_Reso_InCorso_saggio.Border.Class = "TextBoxBorder"
        Me.txt_Mag_Reso_InCorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Mag_Reso_InCorso_saggio.FocusHighlightEnabled = True
        Me.txt_Mag_Reso_InCorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mag_Reso_InCorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.txt_Mag_Reso_InCorso_saggio.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.txt_Mag_Reso_InCorso_saggio, True)
        Me.txt_Mag_Reso_InCorso_saggio.Location = New System.Drawing.Point(164, 107)
        Me.txt_Mag_Reso_InCorso_saggio.Name = "txt_Mag_Reso_InCorso_saggio"
        Me.txt_Mag_Reso_InCorso_saggio.ReadOnly = True
        Me.txt_Mag_Reso_InCorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.txt_Mag_Reso_InCorso_saggio.TabIndex = 112
        Me.txt_Mag_Reso_InCorso_saggio.Text = "0"
        Me.txt_Mag_Reso_InCorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Mag_Reso_InCorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.txt_Mag_Reso_InCorso_saggio.WatermarkText = " "
        '
        'txt_Mag_Reso_InCorso_usato
        '
        Me.txt_Mag_Reso_InCorso_usato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Mag_Reso_InCorso_usato.Border.Class = "TextBoxBorder"
        Me.txt_Mag_Reso_InCorso_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Mag_Reso_InCorso_usato.FocusHighlightEnabled = True
        Me.txt_Mag_Reso_InCorso_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mag_Reso_InCorso_usato.ForeColor = System.Drawing.Color.Navy
        Me.txt_Mag_Reso_InCorso_usato.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.txt_Mag_Reso_InCorso_usato, True)
        Me.txt_Mag_Reso_InCorso_usato.Location = New System.Drawing.Point(138, 107)
        Me.txt_Mag_Reso_InCorso_usato.Name = "txt_Mag_Reso_InCorso_usato"
        Me.txt_Mag_Reso_InCorso_usato.ReadOnly = True
        Me.txt_Mag_Reso_InCorso_usato.Size = New System.Drawing.Size(26, 18)
        Me.txt_Mag_Reso_InCorso_usato.TabIndex = 110
        Me.txt_Mag_Reso_InCorso_usato.Text = "0"
        Me.txt_Mag_Reso_InCorso_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Mag_Reso_InCorso_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.txt_Mag_Reso_InCorso_usato.WatermarkText = " "
        '
        'txt_Mag_Reso_InCorso_Nuovo
        '
        Me.txt_Mag_Reso_InCorso_Nuovo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txt_Mag_Reso_InCorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.txt_Mag_Reso_InCorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Mag_Reso_InCorso_Nuovo.FocusHighlightEnabled = True
        Me.txt_Mag_Reso_InCorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Mag_Reso_InCorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.txt_Mag_Reso_InCorso_Nuovo.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.txt_Mag_Reso_InCorso_Nuovo, True)
        Me.txt_Mag_Reso_InCorso_Nuovo.Location = New System.Drawing.Point(111, 107)
        Me.txt_Mag_Reso_InCorso_Nuovo.Name = "txt_Mag_Reso_InCorso_Nuovo"
        Me.txt_Mag_Reso_InCorso_Nuovo.ReadOnly = True
        Me.txt_Mag_Reso_InCorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.txt_Mag_Reso_InCorso_Nuovo.TabIndex = 111
        Me.txt_Mag_Reso_InCorso_Nuovo.Text = "0"
        Me.txt_Mag_Reso_InCorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Mag_Reso_InCorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.txt_Mag_Reso_InCorso_Nuovo.WatermarkText = " "
        '
        'Txt_Mag_Venduto_Tot
        '
        Me.Txt_Mag_Venduto_Tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_Venduto_Tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Venduto_Tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Venduto_Tot.FocusHighlightEnabled = True
        Me.Txt_Mag_Venduto_Tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Venduto_Tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Venduto_Tot.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_Venduto_Tot, True)
        Me.Txt_Mag_Venduto_Tot.Location = New System.Drawing.Point(190, 132)
        Me.Txt_Mag_Venduto_Tot.Name = "Txt_Mag_Venduto_Tot"
        Me.Txt_Mag_Venduto_Tot.ReadOnly = True
        Me.Txt_Mag_Venduto_Tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Venduto_Tot.TabIndex = 117
        Me.Txt_Mag_Venduto_Tot.Text = "0"
        Me.Txt_Mag_Venduto_Tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Venduto_Tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Venduto_Tot.WatermarkText = " "
        '
        'Txt_Mag_Venduto_saggio
        '
        Me.Txt_Mag_Venduto_saggio.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Venduto_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Venduto_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Venduto_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_Venduto_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Venduto_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Venduto_saggio.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_Venduto_saggio, True)
        Me.Txt_Mag_Venduto_saggio.Location = New System.Drawing.Point(164, 132)
        Me.Txt_Mag_Venduto_saggio.Name = "Txt_Mag_Venduto_saggio"
        Me.Txt_Mag_Venduto_saggio.ReadOnly = True
        Me.Txt_Mag_Venduto_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Venduto_saggio.TabIndex = 116
        Me.Txt_Mag_Venduto_saggio.Text = "0"
        Me.Txt_Mag_Venduto_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Venduto_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Venduto_saggio.WatermarkText = " "
        '
        'Txt_Mag_Venduto_usato
        '
        Me.Txt_Mag_Venduto_usato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Venduto_usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Venduto_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Venduto_usato.FocusHighlightEnabled = True
        Me.Txt_Mag_Venduto_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Venduto_usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Venduto_usato.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_Venduto_usato, True)
        Me.Txt_Mag_Venduto_usato.Location = New System.Drawing.Point(138, 132)
        Me.Txt_Mag_Venduto_usato.Name = "Txt_Mag_Venduto_usato"
        Me.Txt_Mag_Venduto_usato.ReadOnly = True
        Me.Txt_Mag_Venduto_usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_Venduto_usato.TabIndex = 114
        Me.Txt_Mag_Venduto_usato.Text = "0"
        Me.Txt_Mag_Venduto_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Venduto_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Venduto_usato.WatermarkText = " "
        '
        'Txt_Mag_Venduto_Nuovo
        '
        Me.Txt_Mag_Venduto_Nuovo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.Txt_Mag_Venduto_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_Venduto_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_Venduto_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_Venduto_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_Venduto_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_Venduto_Nuovo.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_Venduto_Nuovo, True)
        Me.Txt_Mag_Venduto_Nuovo.Location = New System.Drawing.Point(111, 132)
        Me.Txt_Mag_Venduto_Nuovo.Name = "Txt_Mag_Venduto_Nuovo"
        Me.Txt_Mag_Venduto_Nuovo.ReadOnly = True
        Me.Txt_Mag_Venduto_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_Venduto_Nuovo.TabIndex = 115
        Me.Txt_Mag_Venduto_Nuovo.Text = "0"
        Me.Txt_Mag_Venduto_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_Venduto_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_Venduto_Nuovo.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_tot
        '
        Me.Txt_Mag_GF_Incorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_tot.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_tot.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_GF_Incorso_tot, True)
        Me.Txt_Mag_GF_Incorso_tot.Location = New System.Drawing.Point(190, 156)
        Me.Txt_Mag_GF_Incorso_tot.Name = "Txt_Mag_GF_Incorso_tot"
        Me.Txt_Mag_GF_Incorso_tot.ReadOnly = True
    End Sub

End Class
