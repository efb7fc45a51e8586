Partial Class FrmSchedaLibro
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart3()
        '
        'Txt_Mag_GF_Incorso_tot
        '
        Me.Txt_Mag_GF_Incorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_tot.TabIndex = 121
        Me.Txt_Mag_GF_Incorso_tot.Text = "0"
        Me.Txt_Mag_GF_Incorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_tot.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_saggio
        '
        Me.Txt_Mag_GF_Incorso_saggio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_saggio.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_GF_Incorso_saggio, True)
        Me.Txt_Mag_GF_Incorso_saggio.Location = New System.Drawing.Point(164, 156)
        Me.Txt_Mag_GF_Incorso_saggio.Name = "Txt_Mag_GF_Incorso_saggio"
        Me.Txt_Mag_GF_Incorso_saggio.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_saggio.TabIndex = 120
        Me.Txt_Mag_GF_Incorso_saggio.Text = "0"
        Me.Txt_Mag_GF_Incorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_saggio.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_usato
        '
        Me.Txt_Mag_GF_Incorso_usato.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_usato.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_usato.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_GF_Incorso_usato, True)
        Me.Txt_Mag_GF_Incorso_usato.Location = New System.Drawing.Point(138, 156)
        Me.Txt_Mag_GF_Incorso_usato.Name = "Txt_Mag_GF_Incorso_usato"
        Me.Txt_Mag_GF_Incorso_usato.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_usato.TabIndex = 118
        Me.Txt_Mag_GF_Incorso_usato.Text = "0"
        Me.Txt_Mag_GF_Incorso_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_usato.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_Nuovo
        '
        Me.Txt_Mag_GF_Incorso_Nuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_Nuovo.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.Txt_Mag_GF_Incorso_Nuovo, True)
        Me.Txt_Mag_GF_Incorso_Nuovo.Location = New System.Drawing.Point(111, 156)
        Me.Txt_Mag_GF_Incorso_Nuovo.Name = "Txt_Mag_GF_Incorso_Nuovo"
        Me.Txt_Mag_GF_Incorso_Nuovo.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_GF_Incorso_Nuovo.TabIndex = 119
        Me.Txt_Mag_GF_Incorso_Nuovo.Text = "0"
        Me.Txt_Mag_GF_Incorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_Nuovo.WatermarkText = " "
        '
        'TextBoxX46
        '
        Me.TextBoxX46.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX46.Border.Class = "TextBoxBorder"
        Me.TextBoxX46.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX46.FocusHighlightEnabled = True
        Me.TextBoxX46.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX46.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX46.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX46, True)
        Me.TextBoxX46.Location = New System.Drawing.Point(297, 156)
        Me.TextBoxX46.Name = "TextBoxX46"
        Me.TextBoxX46.ReadOnly = True
        Me.TextBoxX46.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX46.TabIndex = 146
        Me.TextBoxX46.Text = "0"
        Me.TextBoxX46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX46.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX46.WatermarkText = " "
        '
        'TextBoxX47
        '
        Me.TextBoxX47.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX47.Border.Class = "TextBoxBorder"
        Me.TextBoxX47.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX47.FocusHighlightEnabled = True
        Me.TextBoxX47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX47.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX47.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX47, True)
        Me.TextBoxX47.Location = New System.Drawing.Point(271, 156)
        Me.TextBoxX47.Name = "TextBoxX47"
        Me.TextBoxX47.ReadOnly = True
        Me.TextBoxX47.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX47.TabIndex = 145
        Me.TextBoxX47.Text = "0"
        Me.TextBoxX47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX47.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX47.WatermarkText = " "
        '
        'TextBoxX48
        '
        Me.TextBoxX48.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX48.Border.Class = "TextBoxBorder"
        Me.TextBoxX48.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX48.FocusHighlightEnabled = True
        Me.TextBoxX48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX48.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX48.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX48, True)
        Me.TextBoxX48.Location = New System.Drawing.Point(245, 156)
        Me.TextBoxX48.Name = "TextBoxX48"
        Me.TextBoxX48.ReadOnly = True
        Me.TextBoxX48.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX48.TabIndex = 143
        Me.TextBoxX48.Text = "0"
        Me.TextBoxX48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX48.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX48.WatermarkText = " "
        '
        'TextBoxX49
        '
        Me.TextBoxX49.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX49.Border.Class = "TextBoxBorder"
        Me.TextBoxX49.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX49.FocusHighlightEnabled = True
        Me.TextBoxX49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX49.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX49.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX49, True)
        Me.TextBoxX49.Location = New System.Drawing.Point(218, 156)
        Me.TextBoxX49.Name = "TextBoxX49"
        Me.TextBoxX49.ReadOnly = True
        Me.TextBoxX49.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX49.TabIndex = 144
        Me.TextBoxX49.Text = "0"
        Me.TextBoxX49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX49.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX49.WatermarkText = " "
        '
        'TextBoxX50
        '
        Me.TextBoxX50.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX50.Border.Class = "TextBoxBorder"
        Me.TextBoxX50.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX50.FocusHighlightEnabled = True
        Me.TextBoxX50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX50.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX50.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX50, True)
        Me.TextBoxX50.Location = New System.Drawing.Point(297, 132)
        Me.TextBoxX50.Name = "TextBoxX50"
        Me.TextBoxX50.ReadOnly = True
        Me.TextBoxX50.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX50.TabIndex = 142
        Me.TextBoxX50.Text = "0"
        Me.TextBoxX50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX50.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX50.WatermarkText = " "
        '
        'TextBoxX51
        '
        Me.TextBoxX51.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX51.Border.Class = "TextBoxBorder"
        Me.TextBoxX51.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX51.FocusHighlightEnabled = True
        Me.TextBoxX51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX51.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX51.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX51, True)
        Me.TextBoxX51.Location = New System.Drawing.Point(271, 132)
        Me.TextBoxX51.Name = "TextBoxX51"
        Me.TextBoxX51.ReadOnly = True
        Me.TextBoxX51.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX51.TabIndex = 141
        Me.TextBoxX51.Text = "0"
        Me.TextBoxX51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX51.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX51.WatermarkText = " "
        '
        'TextBoxX52
        '
        Me.TextBoxX52.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX52.Border.Class = "TextBoxBorder"
        Me.TextBoxX52.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX52.FocusHighlightEnabled = True
        Me.TextBoxX52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX52.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX52.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX52, True)
        Me.TextBoxX52.Location = New System.Drawing.Point(245, 132)
        Me.TextBoxX52.Name = "TextBoxX52"
        Me.TextBoxX52.ReadOnly = True
        Me.TextBoxX52.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX52.TabIndex = 139
        Me.TextBoxX52.Text = "0"
        Me.TextBoxX52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX52.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX52.WatermarkText = " "
        '
        'TextBoxX53
        '
        Me.TextBoxX53.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX53.Border.Class = "TextBoxBorder"
        Me.TextBoxX53.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX53.FocusHighlightEnabled = True
        Me.TextBoxX53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX53.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX53.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX53, True)
        Me.TextBoxX53.Location = New System.Drawing.Point(218, 132)
        Me.TextBoxX53.Name = "TextBoxX53"
        Me.TextBoxX53.ReadOnly = True
        Me.TextBoxX53.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX53.TabIndex = 140
        Me.TextBoxX53.Text = "0"
        Me.TextBoxX53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX53.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX53.WatermarkText = " "
        '
        'TextBoxX54
        '
        Me.TextBoxX54.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX54.Border.Class = "TextBoxBorder"
        Me.TextBoxX54.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX54.FocusHighlightEnabled = True
        Me.TextBoxX54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX54.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX54.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX54, True)
        Me.TextBoxX54.Location = New System.Drawing.Point(297, 107)
        Me.TextBoxX54.Name = "TextBoxX54"
        Me.TextBoxX54.ReadOnly = True
        Me.TextBoxX54.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX54.TabIndex = 138
        Me.TextBoxX54.Text = "0"
        Me.TextBoxX54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX54.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX54.WatermarkText = " "
        '
        'TextBoxX55
        '
        Me.TextBoxX55.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX55.Border.Class = "TextBoxBorder"
        Me.TextBoxX55.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX55.FocusHighlightEnabled = True
        Me.TextBoxX55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX55.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX55.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX55, True)
        Me.TextBoxX55.Location = New System.Drawing.Point(271, 107)
        Me.TextBoxX55.Name = "TextBoxX55"
        Me.TextBoxX55.ReadOnly = True
        Me.TextBoxX55.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX55.TabIndex = 137
        Me.TextBoxX55.Text = "0"
        Me.TextBoxX55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX55.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX55.WatermarkText = " "
        '
        'TextBoxX56
        '
        Me.TextBoxX56.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX56.Border.Class = "TextBoxBorder"
        Me.TextBoxX56.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX56.FocusHighlightEnabled = True
        Me.TextBoxX56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX56.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX56.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX56, True)
        Me.TextBoxX56.Location = New System.Drawing.Point(245, 107)
        Me.TextBoxX56.Name = "TextBoxX56"
        Me.TextBoxX56.ReadOnly = True
        Me.TextBoxX56.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX56.TabIndex = 135
        Me.TextBoxX56.Text = "0"
        Me.TextBoxX56.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX56.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX56.WatermarkText = " "
        '
        'TextBoxX57
        '
        Me.TextBoxX57.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX57.Border.Class = "TextBoxBorder"
        Me.TextBoxX57.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX57.FocusHighlightEnabled = True
        Me.TextBoxX57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX57.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX57.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX57, True)
        Me.TextBoxX57.Location = New System.Drawing.Point(218, 107)
        Me.TextBoxX57.Name = "TextBoxX57"
        Me.TextBoxX57.ReadOnly = True
        Me.TextBoxX57.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX57.TabIndex = 136
        Me.TextBoxX57.Text = "0"
        Me.TextBoxX57.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX57.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX57.WatermarkText = " "
        '
        'TextBoxX58
        '
        Me.TextBoxX58.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX58.Border.Class = "TextBoxBorder"
        Me.TextBoxX58.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX58.FocusHighlightEnabled = True
        Me.TextBoxX58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX58.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX58.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX58, True)
        Me.TextBoxX58.Location = New System.Drawing.Point(297, 81)
        Me.TextBoxX58.Name = "TextBoxX58"
        Me.TextBoxX58.ReadOnly = True
        Me.TextBoxX58.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX58.TabIndex = 134
        Me.TextBoxX58.Text = "0"
        Me.TextBoxX58.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX58.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX58.WatermarkText = " "
        '
        'TextBoxX59
        '
        Me.TextBoxX59.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX59.Border.Class = "TextBoxBorder"
        Me.TextBoxX59.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX59.FocusHighlightEnabled = True
        Me.TextBoxX59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX59.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX59.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX59, True)
        Me.TextBoxX59.Location = New System.Drawing.Point(271, 81)
        Me.TextBoxX59.Name = "TextBoxX59"
        Me.TextBoxX59.ReadOnly = True
        Me.TextBoxX59.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX59.TabIndex = 133
        Me.TextBoxX59.Text = "0"
        Me.TextBoxX59.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX59.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX59.WatermarkText = " "
        '
        'TextBoxX60
        '
        Me.TextBoxX60.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX60.Border.Class = "TextBoxBorder"
        Me.TextBoxX60.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX60.FocusHighlightEnabled = True
        Me.TextBoxX60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX60.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX60.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX60, True)
        Me.TextBoxX60.Location = New System.Drawing.Point(245, 81)
        Me.TextBoxX60.Name = "TextBoxX60"
        Me.TextBoxX60.ReadOnly = True
        Me.TextBoxX60.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX60.TabIndex = 131
        Me.TextBoxX60.Text = "0"
        Me.TextBoxX60.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX60.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX60.WatermarkText = " "
        '
        'TextBoxX61
        '
        Me.TextBoxX61.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX61.Border.Class = "TextBoxBorder"
        Me.TextBoxX61.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX61.FocusHighlightEnabled = True
        Me.TextBoxX61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX61.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX61.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX61, True)
        Me.TextBoxX61.Location = New System.Drawing.Point(218, 81)
        Me.TextBoxX61.Name = "TextBoxX61"
        Me.TextBoxX61.ReadOnly = True
        Me.TextBoxX61.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX61.TabIndex = 132
        Me.TextBoxX61.Text = "0"
        Me.TextBoxX61.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX61.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX61.WatermarkText = " "
        '
        'TextBoxX62
        '
        Me.TextBoxX62.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX62.Border.Class = "TextBoxBorder"
        Me.TextBoxX62.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX62.FocusHighlightEnabled = True
        Me.TextBoxX62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX62.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX62.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX62, True)
        Me.TextBoxX62.Location = New System.Drawing.Point(297, 58)
        Me.TextBoxX62.Name = "TextBoxX62"
        Me.TextBoxX62.ReadOnly = True
        Me.TextBoxX62.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX62.TabIndex = 130
        Me.TextBoxX62.Text = "0"
        Me.TextBoxX62.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX62.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX62.WatermarkText = " "
        '
        'TextBoxX63
        '
        Me.TextBoxX63.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX63.Border.Class = "TextBoxBorder"
        Me.TextBoxX63.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX63.FocusHighlightEnabled = True
        Me.TextBoxX63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX63.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX63.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX63, True)
        Me.TextBoxX63.Location = New System.Drawing.Point(271, 58)
        Me.TextBoxX63.Name = "TextBoxX63"
        Me.TextBoxX63.ReadOnly = True
        Me.TextBoxX63.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX63.TabIndex = 128
        Me.TextBoxX63.Text = "0"
        Me.TextBoxX63.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX63.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX63.WatermarkText = " "
        '
        'TextBoxX64
        '
        Me.TextBoxX64.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX64.Border.Class = "TextBoxBorder"
        Me.TextBoxX64.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX64.FocusHighlightEnabled = True
        Me.TextBoxX64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX64.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX64.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX64, True)
        Me.TextBoxX64.Location = New System.Drawing.Point(245, 58)
        Me.TextBoxX64.Name = "TextBoxX64"
        Me.TextBoxX64.ReadOnly = True
        Me.TextBoxX64.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX64.TabIndex = 123
        Me.TextBoxX64.Text = "0"
        Me.TextBoxX64.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX64.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX64.WatermarkText = " "
        '
        'TextBoxX65
        '
        Me.TextBoxX65.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX65.Border.Class = "TextBoxBorder"
        Me.TextBoxX65.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX65.FocusHighlightEnabled = True
        Me.TextBoxX65.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX65.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX65.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX65, True)
        Me.TextBoxX65.Location = New System.Drawing.Point(218, 58)
        Me.TextBoxX65.Name = "TextBoxX65"
        Me.TextBoxX65.ReadOnly = True
        Me.TextBoxX65.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX65.TabIndex = 124
        Me.TextBoxX65.Text = "0"
        Me.TextBoxX65.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX65.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX65.WatermarkText = " "
        '
        'TextBoxX66
        '
        Me.TextBoxX66.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX66.Border.Class = "TextBoxBorder"
        Me.TextBoxX66.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX66.FocusHighlightEnabled = True
        Me.TextBoxX66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX66.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX66.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX66, True)
        Me.TextBoxX66.Location = New System.Drawing.Point(402, 156)
        Me.TextBoxX66.Name = "TextBoxX66"
        Me.TextBoxX66.ReadOnly = True
        Me.TextBoxX66.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX66.TabIndex = 171
        Me.TextBoxX66.Text = "0"
        Me.TextBoxX66.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX66.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX66.WatermarkText = " "
        '
        'TextBoxX67
        '
        Me.TextBoxX67.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX67.Border.Class = "TextBoxBorder"
        Me.TextBoxX67.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX67.FocusHighlightEnabled = True
        Me.TextBoxX67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX67.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX67.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX67, True)
        Me.TextBoxX67.Location = New System.Drawing.Point(376, 156)
        Me.TextBoxX67.Name = "TextBoxX67"
        Me.TextBoxX67.ReadOnly = True
        Me.TextBoxX67.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX67.TabIndex = 170
        Me.TextBoxX67.Text = "0"
        Me.TextBoxX67.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX67.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX67.WatermarkText = " "
        '
        'TextBoxX68
        '
        Me.TextBoxX68.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX68.Border.Class = "TextBoxBorder"
        Me.TextBoxX68.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX68.FocusHighlightEnabled = True
        Me.TextBoxX68.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX68.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX68.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX68, True)
        Me.TextBoxX68.Location = New System.Drawing.Point(350, 156)
        Me.TextBoxX68.Name = "TextBoxX68"
        Me.TextBoxX68.ReadOnly = True
        Me.TextBoxX68.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX68.TabIndex = 168
        Me.TextBoxX68.Text = "0"
        Me.TextBoxX68.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX68.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX68.WatermarkText = " "
        '
        'TextBoxX69
        '
        Me.TextBoxX69.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX69.Border.Class = "TextBoxBorder"
        Me.TextBoxX69.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX69.FocusHighlightEnabled = True
        Me.TextBoxX69.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX69.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX69.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX69, True)
        Me.TextBoxX69.Location = New System.Drawing.Point(323, 156)
        Me.TextBoxX69.Name = "TextBoxX69"
        Me.TextBoxX69.ReadOnly = True
        Me.TextBoxX69.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX69.TabIndex = 169
        Me.TextBoxX69.Text = "0"
        Me.TextBoxX69.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX69.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX69.WatermarkText = " "
        '
        'TextBoxX70
        '
        Me.TextBoxX70.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX70.Border.Class = "TextBoxBorder"
        Me.TextBoxX70.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX70.FocusHighlightEnabled = True
        Me.TextBoxX70.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX70.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX70.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX70, True)
        Me.TextBoxX70.Location = New System.Drawing.Point(402, 132)
        Me.TextBoxX70.Name = "TextBoxX70"
        Me.TextBoxX70.ReadOnly = True
        Me.TextBoxX70.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX70.TabIndex = 167
        Me.TextBoxX70.Text = "0"
        Me.TextBoxX70.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX70.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX70.WatermarkText = " "
        '
        'TextBoxX71
        '
        Me.TextBoxX71.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX71.Border.Class = "TextBoxBorder"
        Me.TextBoxX71.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX71.FocusHighlightEnabled = True
        Me.TextBoxX71.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX71.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX71.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX71, True)
        Me.TextBoxX71.Location = New System.Drawing.Point(376, 132)
        Me.TextBoxX71.Name = "TextBoxX71"
        Me.TextBoxX71.ReadOnly = True
        Me.TextBoxX71.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX71.TabIndex = 166
        Me.TextBoxX71.Text = "0"
        Me.TextBoxX71.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX71.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX71.WatermarkText = " "
        '
        'TextBoxX72
        '
        Me.TextBoxX72.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX72.Border.Class = "TextBoxBorder"
        Me.TextBoxX72.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX72.FocusHighlightEnabled = True
        Me.TextBoxX72.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX72.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX72.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX72, True)
        Me.TextBoxX72.Location = New System.Drawing.Point(350, 132)
        Me.TextBoxX72.Name = "TextBoxX72"
        Me.TextBoxX72.ReadOnly = True
        Me.TextBoxX72.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX72.TabIndex = 164
        Me.TextBoxX72.Text = "0"
        Me.TextBoxX72.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX72.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX72.WatermarkText = " "
        '
        'TextBoxX73
        '
        Me.TextBoxX73.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX73.Border.Class = "TextBoxBorder"
        Me.TextBoxX73.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX73.FocusHighlightEnabled = True
        Me.TextBoxX73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX73.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX73.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX73, True)
        Me.TextBoxX73.Location = New System.Drawing.Point(323, 132)
        Me.TextBoxX73.Name = "TextBoxX73"
        Me.TextBoxX73.ReadOnly = True
        Me.TextBoxX73.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX73.TabIndex = 165
        Me.TextBoxX73.Text = "0"
        Me.TextBoxX73.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX73.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX73.WatermarkText = " "
        '
        'TextBoxX74
        '
        Me.TextBoxX74.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX74.Border.Class = "TextBoxBorder"
        Me.TextBoxX74.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX74.FocusHighlightEnabled = True
        Me.TextBoxX74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX74.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX74.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX74, True)
        Me.TextBoxX74.Location = New System.Drawing.Point(402, 107)
        Me.TextBoxX74.Name = "TextBoxX74"
        Me.TextBoxX74.ReadOnly = True
        Me.TextBoxX74.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX74.TabIndex = 163
        Me.TextBoxX74.Text = "0"
        Me.TextBoxX74.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX74.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX74.WatermarkText = " "
        '
        'TextBoxX75
        '
        Me.TextBoxX75.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX75.Border.Class = "TextBoxBorder"
        Me.TextBoxX75.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX75.FocusHighlightEnabled = True
        Me.TextBoxX75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX75.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX75.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX75, True)
        Me.TextBoxX75.Location = New System.Drawing.Point(376, 107)
        Me.TextBoxX75.Name = "TextBoxX75"
        Me.TextBoxX75.ReadOnly = True
        Me.TextBoxX75.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX75.TabIndex = 162
        Me.TextBoxX75.Text = "0"
        Me.TextBoxX75.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX75.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX75.WatermarkText = " "
        '
        'TextBoxX76
        '
        Me.TextBoxX76.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX76.Border.Class = "TextBoxBorder"
        Me.TextBoxX76.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX76.FocusHighlightEnabled = True
        Me.TextBoxX76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX76.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX76.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX76, True)
        Me.TextBoxX76.Location = New System.Drawing.Point(350, 107)
        Me.TextBoxX76.Name = "TextBoxX76"
        Me.TextBoxX76.ReadOnly = True
        Me.TextBoxX76.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX76.TabIndex = 160
        Me.TextBoxX76.Text = "0"
        Me.TextBoxX76.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX76.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX76.WatermarkText = " "
        '
        'TextBoxX77
        '
        Me.TextBoxX77.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX77.Border.Class = "TextBoxBorder"
        Me.TextBoxX77.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX77.FocusHighlightEnabled = True
        Me.TextBoxX77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX77.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX77.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX77, True)
        Me.TextBoxX77.Location = New System.Drawing.Point(323, 107)
        Me.TextBoxX77.Name = "TextBoxX77"
        Me.TextBoxX77.ReadOnly = True
        Me.TextBoxX77.Size = New System.Drawing.Size(27, 18)
        Me.TextBoxX77.TabIndex = 161
        Me.TextBoxX77.Text = "0"
        Me.TextBoxX77.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX77.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX77.WatermarkText = " "
        '
        'TextBoxX78
        '
        Me.TextBoxX78.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextBoxX78.Border.Class = "TextBoxBorder"
        Me.TextBoxX78.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX78.FocusHighlightEnabled = True
        Me.TextBoxX78.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX78.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX78.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX78, True)
        Me.TextBoxX78.Location = New System.Drawing.Point(402, 81)
        Me.TextBoxX78.Name = "TextBoxX78"
        Me.TextBoxX78.ReadOnly = True
        Me.TextBoxX78.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX78.TabIndex = 159
        Me.TextBoxX78.Text = "0"
        Me.TextBoxX78.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX78.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX78.WatermarkText = " "
        '
        'TextBoxX79
        '
        Me.TextBoxX79.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX79.Border.Class = "TextBoxBorder"
        Me.TextBoxX79.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX79.FocusHighlightEnabled = True
        Me.TextBoxX79.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX79.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX79.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX79, True)
        Me.TextBoxX79.Location = New System.Drawing.Point(376, 81)
        Me.TextBoxX79.Name = "TextBoxX79"
        Me.TextBoxX79.ReadOnly = True
        Me.TextBoxX79.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX79.TabIndex = 158
        Me.TextBoxX79.Text = "0"
        Me.TextBoxX79.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX79.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX79.WatermarkText = " "
        '
        'TextBoxX80
        '
        Me.TextBoxX80.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TextBoxX80.Border.Class = "TextBoxBorder"
        Me.TextBoxX80.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX80.FocusHighlightEnabled = True
        Me.TextBoxX80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxX80.ForeColor = System.Drawing.Color.Navy
        Me.TextBoxX80.HideSelection = False
        HighlighterFocus.SetHighlightOnFocus(Me.TextBoxX80, True)
        Me.TextBoxX80.Location = New System.Drawing.Point(350, 81)
        Me.TextBoxX80.Name = "TextBoxX80"
        Me.TextBoxX80.ReadOnly = True
        Me.TextBoxX80.Size = New System.Drawing.Size(26, 18)
        Me.TextBoxX80.TabIndex = 156
        Me.TextBoxX80.Text = "0"
        Me.TextBoxX80.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBoxX80.WatermarkColor = System.Drawing.Color.Gray
        Me.TextBoxX80.WatermarkText = " "
    End Sub

End Class
