Partial Class FrmVenditeMultiple
    Inherits DevComponents.DotNetBar.Office2007Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'È possibile modificarla con Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVenditeMultiple))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblGiag3 = New DevComponents.DotNetBar.LabelX()
        Me.lblGiac2 = New DevComponents.DotNetBar.LabelX()
        Me.lblGiag1 = New DevComponents.DotNetBar.LabelX()
        Me.iGiacenza3 = New DevComponents.Editors.IntegerInput()
        Me.iGiacenza2 = New DevComponents.Editors.IntegerInput()
        Me.CkInserissciSottoScorta = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CmdPulisci = New DevComponents.DotNetBar.ButtonX()
        Me.iOrdinato = New DevComponents.Editors.IntegerInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.iGiacenza1 = New DevComponents.Editors.IntegerInput()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Dprezzo = New DevComponents.Editors.DoubleInput()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.CkQta3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckQta2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkQta1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.iQta = New DevComponents.Editors.IntegerInput()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.TxtIsbn = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("YOUR-IGRID-LICENSE-KEY")
        Me.GrDocCarico = New System.Windows.Forms.GroupBox()
        Me.cmbSconti = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.TxtNumDoc = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dDataCarico = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdVendiEStampa = New System.Windows.Forms.Button()
        Me.CmdStampa = New System.Windows.Forms.Button()
        Me.cmdSalva = New System.Windows.Forms.Button()
        Me.cmdCancella = New System.Windows.Forms.Button()
        Me.cmdCerca = New System.Windows.Forms.Button()
        Me.CmdSchedaLibro = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.CmdEsci = New System.Windows.Forms.Button()
        Me.imgallarme = New System.Windows.Forms.PictureBox()
        Me.LabelAlarm = New DevComponents.DotNetBar.LabelX()
        Me.lblWait = New DevComponents.DotNetBar.LabelX()
        Me.cmdSconto = New System.Windows.Forms.Button()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.dSconto = New DevComponents.Editors.DoubleInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox1.SuspendLayout()
        CType(Me.iGiacenza3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iGiacenza2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iOrdinato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iGiacenza1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrDocCarico.SuspendLayout()
        CType(Me.dDataCarico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.imgallarme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dSconto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblGiag3)
        Me.GroupBox1.Controls.Add(Me.lblGiac2)
        Me.GroupBox1.Controls.Add(Me.lblGiag1)
        Me.GroupBox1.Controls.Add(Me.iGiacenza3)
        Me.GroupBox1.Controls.Add(Me.iGiacenza2)
        Me.GroupBox1.Controls.Add(Me.CkInserissciSottoScorta)
        Me.GroupBox1.Controls.Add(Me.CmdPulisci)
        Me.GroupBox1.Controls.Add(Me.iOrdinato)
        Me.GroupBox1.Controls.Add(Me.LabelX4)
        Me.GroupBox1.Controls.Add(Me.iGiacenza1)
        Me.GroupBox1.Controls.Add(Me.LabelX1)
        Me.GroupBox1.Controls.Add(Me.Dprezzo)
        Me.GroupBox1.Controls.Add(Me.LabelX13)
        Me.GroupBox1.Controls.Add(Me.CkQta3)
        Me.GroupBox1.Controls.Add(Me.ckQta2)
        Me.GroupBox1.Controls.Add(Me.CkQta1)
        Me.GroupBox1.Controls.Add(Me.iQta)
        Me.GroupBox1.Controls.Add(Me.LabelX12)
        Me.GroupBox1.Controls.Add(Me.TxtIsbn)
        Me.GroupBox1.Controls.Add(Me.TxtTitolo)
        Me.GroupBox1.Controls.Add(Me.LabelX14)
        Me.GroupBox1.Controls.Add(Me.LabelX16)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(1, 63)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(891, 116)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Del Libro"
        '
        'lblGiag3
        '
        '
        '
        '
        Me.lblGiag3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGiag3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiag3.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblGiag3.Location = New System.Drawing.Point(611, 96)
        Me.lblGiag3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblGiag3.Name = "lblGiag3"
        Me.lblGiag3.Size = New System.Drawing.Size(45, 14)
        Me.lblGiag3.TabIndex = 187
        Me.lblGiag3.Text = "3"
        Me.lblGiag3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblGiac2
        '
        '
        '
        '
        Me.lblGiac2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGiac2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiac2.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblGiac2.Location = New System.Drawing.Point(557, 96)
        Me.lblGiac2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblGiac2.Name = "lblGiac2"
        Me.lblGiac2.Size = New System.Drawing.Size(45, 14)
        Me.lblGiac2.TabIndex = 186
        Me.lblGiac2.Text = "2"
        Me.lblGiac2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblGiag1
        '
        '
        '
        '
        Me.lblGiag1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGiag1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiag1.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblGiag1.Location = New System.Drawing.Point(504, 96)
        Me.lblGiag1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblGiag1.Name = "lblGiag1"
        Me.lblGiag1.Size = New System.Drawing.Size(45, 14)
        Me.lblGiag1.TabIndex = 185
        Me.lblGiag1.Text = "1"
        Me.lblGiag1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'iGiacenza3
        '
        '
        '
        '
        Me.iGiacenza3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGiacenza3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iGiacenza3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iGiacenza3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iGiacenza3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGiacenza3.DisabledForeColor = System.Drawing.Color.Navy
        Me.iGiacenza3.Enabled = False
        Me.iGiacenza3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGiacenza3.Location = New System.Drawing.Point(611, 63)
        Me.iGiacenza3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iGiacenza3.MinValue = 0
        Me.iGiacenza3.Name = "iGiacenza3"
        Me.iGiacenza3.Size = New System.Drawing.Size(45, 27)
        Me.iGiacenza3.TabIndex = 184
        '
        'iGiacenza2
        '
        '
        '
        '
        Me.iGiacenza2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGiacenza2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iGiacenza2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iGiacenza2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iGiacenza2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGiacenza2.DisabledForeColor = System.Drawing.Color.Navy
        Me.iGiacenza2.Enabled = False
        Me.iGiacenza2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGiacenza2.Location = New System.Drawing.Point(557, 63)
        Me.iGiacenza2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iGiacenza2.MinValue = 0
        Me.iGiacenza2.Name = "iGiacenza2"
        Me.iGiacenza2.Size = New System.Drawing.Size(45, 27)
        Me.iGiacenza2.TabIndex = 183
        '
        'CkInserissciSottoScorta
        '
        '
        '
        '
        Me.CkInserissciSottoScorta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkInserissciSottoScorta.Location = New System.Drawing.Point(12, 92)
        Me.CkInserissciSottoScorta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkInserissciSottoScorta.Name = "CkInserissciSottoScorta"
        Me.CkInserissciSottoScorta.Size = New System.Drawing.Size(275, 20)
        Me.CkInserissciSottoScorta.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkInserissciSottoScorta.TabIndex = 182
        Me.CkInserissciSottoScorta.Text = "Segnala come Sotto Scorta"
        Me.CkInserissciSottoScorta.TextColor = System.Drawing.Color.Maroon
        '
        'CmdPulisci
        '
        Me.CmdPulisci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdPulisci.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CmdPulisci.BackColor = System.Drawing.Color.Transparent
        Me.CmdPulisci.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.CmdPulisci.Enabled = False
        Me.CmdPulisci.FocusCuesEnabled = False
        Me.CmdPulisci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPulisci.HoverImage = CType(resources.GetObject("CmdPulisci.HoverImage"), System.Drawing.Image)
        Me.CmdPulisci.Image = CType(resources.GetObject("CmdPulisci.Image"), System.Drawing.Image)
        Me.CmdPulisci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdPulisci.Location = New System.Drawing.Point(801, 25)
        Me.CmdPulisci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdPulisci.Name = "CmdPulisci"
        Me.CmdPulisci.PopupSide = DevComponents.DotNetBar.ePopupSide.Top
        Me.CmdPulisci.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.CmdPulisci.Size = New System.Drawing.Size(81, 84)
        Me.CmdPulisci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdPulisci.TabIndex = 180
        Me.CmdPulisci.Text = "Pulisci"
        Me.CmdPulisci.TextColor = System.Drawing.Color.Maroon
        Me.CmdPulisci.Tooltip = "Clicca Per poter Pulire l'insieme dei dati inerenti al Libro "
        '
        'iOrdinato
        '
        '
        '
        '
        Me.iOrdinato.BackColor = System.Drawing.Color.White
        Me.iOrdinato.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iOrdinato.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iOrdinato.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iOrdinato.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iOrdinato.DisabledForeColor = System.Drawing.Color.Navy
        Me.iOrdinato.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iOrdinato.Location = New System.Drawing.Point(743, 62)
        Me.iOrdinato.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iOrdinato.MinValue = 0
        Me.iOrdinato.Name = "iOrdinato"
        Me.iOrdinato.Size = New System.Drawing.Size(51, 27)
        Me.iOrdinato.TabIndex = 152
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Navy
        Me.LabelX4.Location = New System.Drawing.Point(665, 64)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(69, 23)
        Me.LabelX4.TabIndex = 154
        Me.LabelX4.Text = "Ordinato"
        '
        'iGiacenza1
        '
        '
        '
        '
        Me.iGiacenza1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGiacenza1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iGiacenza1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iGiacenza1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iGiacenza1.DisabledForeColor = System.Drawing.Color.Navy
        Me.iGiacenza1.Enabled = False
        Me.iGiacenza1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGiacenza1.Location = New System.Drawing.Point(504, 63)
        Me.iGiacenza1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iGiacenza1.MinValue = 0
        Me.iGiacenza1.Name = "iGiacenza1"
        Me.iGiacenza1.Size = New System.Drawing.Size(45, 27)
        Me.iGiacenza1.TabIndex = 151
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(413, 58)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(83, 30)
        Me.LabelX1.TabIndex = 152
        Me.LabelX1.Text = "Giacenze"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Dprezzo
        '
        '
        '
        '
        Me.Dprezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Dprezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.Dprezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Dprezzo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dprezzo.Increment = 1.0R
        Me.Dprezzo.Location = New System.Drawing.Point(335, 59)
        Me.Dprezzo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Dprezzo.Name = "Dprezzo"
        Me.Dprezzo.Size = New System.Drawing.Size(71, 27)
        Me.Dprezzo.TabIndex = 150
        '
        'LabelX13
        '
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX13.ForeColor = System.Drawing.Color.Navy
        Me.LabelX13.Location = New System.Drawing.Point(255, 59)
        Me.LabelX13.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(67, 23)
        Me.LabelX13.TabIndex = 151
        Me.LabelX13.Text = "P.zzo (€)"
        '
        'CkQta3
        '
        '
        '
        '
        Me.CkQta3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkQta3.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Bottom
        Me.CkQta3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkQta3.Location = New System.Drawing.Point(95, 57)
        Me.CkQta3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkQta3.Name = "CkQta3"
        Me.CkQta3.Size = New System.Drawing.Size(36, 31)
        Me.CkQta3.TabIndex = 149
        Me.CkQta3.Tag = "0"
        Me.CkQta3.Text = "3"
        Me.CkQta3.TextColor = System.Drawing.Color.Red
        '
        'ckQta2
        '
        '
        '
        '
        Me.ckQta2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckQta2.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Bottom
        Me.ckQta2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ckQta2.Location = New System.Drawing.Point(51, 57)
        Me.ckQta2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ckQta2.Name = "ckQta2"
        Me.ckQta2.Size = New System.Drawing.Size(36, 31)
        Me.ckQta2.TabIndex = 148
        Me.ckQta2.Tag = "0"
        Me.ckQta2.Text = "2"
        Me.ckQta2.TextColor = System.Drawing.Color.Red
        '
        'CkQta1
        '
        '
        '
        '
        Me.CkQta1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkQta1.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Bottom
        Me.CkQta1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkQta1.Checked = True
        Me.CkQta1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkQta1.CheckValue = "Y"
        Me.CkQta1.Location = New System.Drawing.Point(8, 57)
        Me.CkQta1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkQta1.Name = "CkQta1"
        Me.CkQta1.Size = New System.Drawing.Size(35, 31)
        Me.CkQta1.TabIndex = 147
        Me.CkQta1.Tag = "0"
        Me.CkQta1.Text = "1"
        Me.CkQta1.TextColor = System.Drawing.Color.Navy
        '
        'iQta
        '
        '
        '
        '
        Me.iQta.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iQta.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iQta.Location = New System.Drawing.Point(193, 59)
        Me.iQta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iQta.MinValue = 0
        Me.iQta.Name = "iQta"
        Me.iQta.Size = New System.Drawing.Size(53, 26)
        Me.iQta.TabIndex = 145
        '
        'LabelX12
        '
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.Navy
        Me.LabelX12.Location = New System.Drawing.Point(147, 62)
        Me.LabelX12.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(36, 23)
        Me.LabelX12.TabIndex = 146
        Me.LabelX12.Text = "Q.ta"
        '
        'TxtIsbn
        '
        Me.TxtIsbn.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtIsbn.Border.Class = "TextBoxBorder"
        Me.TxtIsbn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtIsbn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIsbn.ForeColor = System.Drawing.Color.Blue
        Me.TxtIsbn.Location = New System.Drawing.Point(69, 26)
        Me.TxtIsbn.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtIsbn.MaxLength = 13
        Me.TxtIsbn.Name = "TxtIsbn"
        Me.TxtIsbn.Size = New System.Drawing.Size(177, 26)
        Me.TxtIsbn.TabIndex = 22
        Me.TxtIsbn.TabStop = False
        '
        'TxtTitolo
        '
        '
        '
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Blue
        Me.TxtTitolo.Location = New System.Drawing.Point(335, 25)
        Me.TxtTitolo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtTitolo.MaxLength = 255
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(459, 26)
        Me.TxtTitolo.TabIndex = 21
        Me.TxtTitolo.TabStop = False
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Navy
        Me.LabelX14.Location = New System.Drawing.Point(255, 26)
        Me.LabelX14.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(49, 23)
        Me.LabelX14.TabIndex = 7
        Me.LabelX14.Text = "Titolo"
        '
        'LabelX16
        '
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX16.ForeColor = System.Drawing.Color.Navy
        Me.LabelX16.Location = New System.Drawing.Point(12, 27)
        Me.LabelX16.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(49, 22)
        Me.LabelX16.TabIndex = 0
        Me.LabelX16.Text = "ISBN"
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.White
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.Color.Silver
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.None
        Me.IGridRisultato.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridRisultato.Header.Height = 26
        Me.IGridRisultato.Location = New System.Drawing.Point(1, 242)
        Me.IGridRisultato.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.SelectFirstVisibleCell
        Me.IGridRisultato.SelCellsBackColorNoFocus = System.Drawing.SystemColors.Highlight
        Me.IGridRisultato.SelCellsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.SelCellsForeColorNoFocus = System.Drawing.Color.Black
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsBackColorNoFocus = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.SelRowsForeColorNoFocus = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(1352, 479)
        Me.IGridRisultato.TabIndex = 31
        '
        'GrDocCarico
        '
        Me.GrDocCarico.BackColor = System.Drawing.Color.Transparent
        Me.GrDocCarico.Controls.Add(Me.cmbSconti)
        Me.GrDocCarico.Controls.Add(Me.TxtNumDoc)
        Me.GrDocCarico.Controls.Add(Me.LabelX11)
        Me.GrDocCarico.Controls.Add(Me.LabelX2)
        Me.GrDocCarico.Controls.Add(Me.dDataCarico)
        Me.GrDocCarico.Controls.Add(Me.LabelX3)
        Me.GrDocCarico.Location = New System.Drawing.Point(1, 0)
        Me.GrDocCarico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrDocCarico.Name = "GrDocCarico"
        Me.GrDocCarico.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrDocCarico.Size = New System.Drawing.Size(891, 55)
        Me.GrDocCarico.TabIndex = 32
        Me.GrDocCarico.TabStop = False
        '
        'cmbSconti
        '
        Me.cmbSconti.DisplayMember = "Text"
        Me.cmbSconti.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSconti.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSconti.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSconti.FormattingEnabled = True
        Me.cmbSconti.ItemHeight = 20
        Me.cmbSconti.Location = New System.Drawing.Point(684, 21)
        Me.cmbSconti.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmbSconti.Name = "cmbSconti"
        Me.cmbSconti.Size = New System.Drawing.Size(197, 26)
        Me.cmbSconti.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSconti.TabIndex = 148
        '
        'TxtNumDoc
        '
        '
        '
        '
        Me.TxtNumDoc.Border.Class = "TextBoxBorder"
        Me.TxtNumDoc.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtNumDoc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNumDoc.Location = New System.Drawing.Point(423, 22)
        Me.TxtNumDoc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNumDoc.Name = "TxtNumDoc"
        Me.TxtNumDoc.Size = New System.Drawing.Size(92, 24)
        Me.TxtNumDoc.TabIndex = 6
        '
        'LabelX11
        '
        '
        '
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX11.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX11.Location = New System.Drawing.Point(565, 22)
        Me.LabelX11.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(111, 25)
        Me.LabelX11.TabIndex = 4
        Me.LabelX11.Text = "TIPO SCONTO"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX2.Location = New System.Drawing.Point(280, 22)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(135, 25)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "N° DOCUMENTO"
        '
        'dDataCarico
        '
        '
        '
        '
        Me.dDataCarico.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dDataCarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataCarico.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dDataCarico.ButtonDropDown.Visible = True
        Me.dDataCarico.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dDataCarico.IsPopupCalendarOpen = False
        Me.dDataCarico.Location = New System.Drawing.Point(139, 22)
        Me.dDataCarico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        '
        '
        '
        Me.dDataCarico.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dDataCarico.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dDataCarico.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataCarico.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dDataCarico.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dDataCarico.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataCarico.MonthCalendar.DisplayMonth = New Date(2013, 5, 1, 0, 0, 0, 0)
        Me.dDataCarico.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dDataCarico.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dDataCarico.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.dDataCarico.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dDataCarico.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataCarico.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dDataCarico.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataCarico.MonthCalendar.TodayButtonVisible = True
        Me.dDataCarico.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dDataCarico.Name = "dDataCarico"
        Me.dDataCarico.Size = New System.Drawing.Size(133, 24)
        Me.dDataCarico.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dDataCarico.TabIndex = 1
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX3.Location = New System.Drawing.Point(8, 22)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(123, 25)
        Me.LabelX3.TabIndex = 0
        Me.LabelX3.Text = "DATA VENDITA"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cmdVendiEStampa)
        Me.GroupBox2.Controls.Add(Me.CmdStampa)
        Me.GroupBox2.Controls.Add(Me.cmdSalva)
        Me.GroupBox2.Controls.Add(Me.cmdCancella)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.CmdSchedaLibro)
        Me.GroupBox2.Controls.Add(Me.cmdAdd)
        Me.GroupBox2.Controls.Add(Me.CmdEsci)
        Me.GroupBox2.Location = New System.Drawing.Point(900, 0)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(453, 178)
        Me.GroupBox2.TabIndex = 149
        Me.GroupBox2.TabStop = False
        '
        'cmdVendiEStampa
        '
        Me.cmdVendiEStampa.BackColor = System.Drawing.Color.Transparent
        Me.cmdVendiEStampa.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.cmdVendiEStampa.FlatAppearance.BorderSize = 2
        Me.cmdVendiEStampa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.cmdVendiEStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdVendiEStampa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVendiEStampa.ForeColor = System.Drawing.Color.Navy
        Me.cmdVendiEStampa.Image = CType(resources.GetObject("cmdVendiEStampa.Image"), System.Drawing.Image)
        Me.cmdVendiEStampa.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdVendiEStampa.Location = New System.Drawing.Point(116, 97)
        Me.cmdVendiEStampa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdVendiEStampa.Name = "cmdVendiEStampa"
        Me.cmdVendiEStampa.Size = New System.Drawing.Size(107, 74)
        Me.cmdVendiEStampa.TabIndex = 14
        Me.cmdVendiEStampa.Text = "Vendi e " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Stampa"
        Me.cmdVendiEStampa.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdVendiEStampa.UseVisualStyleBackColor = False
        '
        'CmdStampa
        '
        Me.CmdStampa.BackColor = System.Drawing.Color.Transparent
        Me.CmdStampa.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.CmdStampa.FlatAppearance.BorderSize = 2
        Me.CmdStampa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.CmdStampa.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdStampa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampa.ForeColor = System.Drawing.Color.Navy
        Me.CmdStampa.Image = CType(resources.GetObject("CmdStampa.Image"), System.Drawing.Image)
        Me.CmdStampa.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdStampa.Location = New System.Drawing.Point(8, 97)
        Me.CmdStampa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Size = New System.Drawing.Size(107, 74)
        Me.CmdStampa.TabIndex = 13
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'cmdSalva
        '
        Me.cmdSalva.BackColor = System.Drawing.Color.Transparent
        Me.cmdSalva.FlatAppearance.BorderColor = System.Drawing.Color.DarkGreen
        Me.cmdSalva.FlatAppearance.BorderSize = 2
        Me.cmdSalva.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdSalva.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSalva.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.ForeColor = System.Drawing.Color.DarkGreen
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSalva.Location = New System.Drawing.Point(224, 97)
        Me.cmdSalva.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(107, 74)
        Me.cmdSalva.TabIndex = 12
        Me.cmdSalva.Text = "Vendi"
        Me.cmdSalva.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdCancella
        '
        Me.cmdCancella.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancella.Enabled = False
        Me.cmdCancella.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.cmdCancella.FlatAppearance.BorderSize = 2
        Me.cmdCancella.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Salmon
        Me.cmdCancella.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancella.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancella.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancella.Image = CType(resources.GetObject("cmdCancella.Image"), System.Drawing.Image)
        Me.cmdCancella.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdCancella.Location = New System.Drawing.Point(116, 20)
        Me.cmdCancella.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdCancella.Name = "cmdCancella"
        Me.cmdCancella.Size = New System.Drawing.Size(107, 74)
        Me.cmdCancella.TabIndex = 11
        Me.cmdCancella.Text = "Cancella" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Riga"
        Me.cmdCancella.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdCancella.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.Transparent
        Me.cmdCerca.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.cmdCerca.FlatAppearance.BorderSize = 2
        Me.cmdCerca.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.cmdCerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCerca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCerca.ForeColor = System.Drawing.Color.Navy
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdCerca.Location = New System.Drawing.Point(332, 20)
        Me.cmdCerca.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(107, 74)
        Me.cmdCerca.TabIndex = 10
        Me.cmdCerca.Text = "Cerca"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'CmdSchedaLibro
        '
        Me.CmdSchedaLibro.BackColor = System.Drawing.Color.Transparent
        Me.CmdSchedaLibro.Enabled = False
        Me.CmdSchedaLibro.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.CmdSchedaLibro.FlatAppearance.BorderSize = 2
        Me.CmdSchedaLibro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.CmdSchedaLibro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSchedaLibro.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSchedaLibro.ForeColor = System.Drawing.Color.Navy
        Me.CmdSchedaLibro.Image = CType(resources.GetObject("CmdSchedaLibro.Image"), System.Drawing.Image)
        Me.CmdSchedaLibro.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdSchedaLibro.Location = New System.Drawing.Point(224, 20)
        Me.CmdSchedaLibro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdSchedaLibro.Name = "CmdSchedaLibro"
        Me.CmdSchedaLibro.Size = New System.Drawing.Size(107, 74)
        Me.CmdSchedaLibro.TabIndex = 9
        Me.CmdSchedaLibro.Text = "Scheda"
        Me.CmdSchedaLibro.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdSchedaLibro.UseVisualStyleBackColor = False
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.Transparent
        Me.cmdAdd.Enabled = False
        Me.cmdAdd.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.cmdAdd.FlatAppearance.BorderSize = 2
        Me.cmdAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.Navy
        Me.cmdAdd.Image = CType(resources.GetObject("cmdAdd.Image"), System.Drawing.Image)
        Me.cmdAdd.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdAdd.Location = New System.Drawing.Point(8, 20)
        Me.cmdAdd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(107, 74)
        Me.cmdAdd.TabIndex = 7
        Me.cmdAdd.Text = "Inserisci"
        Me.cmdAdd.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'CmdEsci
        '
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.FlatAppearance.BorderColor = System.Drawing.Color.Red
        Me.CmdEsci.FlatAppearance.BorderSize = 2
        Me.CmdEsci.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Salmon
        Me.CmdEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.ForeColor = System.Drawing.Color.Maroon
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdEsci.Location = New System.Drawing.Point(332, 97)
        Me.CmdEsci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(107, 74)
        Me.CmdEsci.TabIndex = 6
        Me.CmdEsci.Text = "Esci"
        Me.CmdEsci.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdEsci.UseVisualStyleBackColor = False
        '
        'imgallarme
        '
        Me.imgallarme.Image = CType(resources.GetObject("imgallarme.Image"), System.Drawing.Image)
        Me.imgallarme.Location = New System.Drawing.Point(9, 186)
        Me.imgallarme.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.imgallarme.Name = "imgallarme"
        Me.imgallarme.Size = New System.Drawing.Size(35, 31)
        Me.imgallarme.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgallarme.TabIndex = 150
        Me.imgallarme.TabStop = False
        Me.imgallarme.Visible = False
        '
        'LabelAlarm
        '
        Me.LabelAlarm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelAlarm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelAlarm.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAlarm.ForeColor = System.Drawing.Color.Black
        Me.LabelAlarm.Location = New System.Drawing.Point(52, 186)
        Me.LabelAlarm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelAlarm.Name = "LabelAlarm"
        Me.LabelAlarm.Size = New System.Drawing.Size(996, 49)
        Me.LabelAlarm.TabIndex = 151
        Me.LabelAlarm.Text = resources.GetString("LabelAlarm.Text")
        Me.LabelAlarm.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelAlarm.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LabelAlarm.Visible = False
        Me.LabelAlarm.WordWrap = True
        '
        'lblWait
        '
        Me.lblWait.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWait.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWait.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.lblWait.BackgroundStyle.BackgroundImage = CType(resources.GetObject("lblWait.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.lblWait.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopCenter
        Me.lblWait.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderBottomWidth = 1
        Me.lblWait.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.lblWait.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderLeftWidth = 1
        Me.lblWait.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderRightWidth = 1
        Me.lblWait.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderTopWidth = 1
        Me.lblWait.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWait.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.ForeColor = System.Drawing.Color.Maroon
        Me.lblWait.Image = CType(resources.GetObject("lblWait.Image"), System.Drawing.Image)
        Me.lblWait.Location = New System.Drawing.Point(300, 378)
        Me.lblWait.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(748, 138)
        Me.lblWait.TabIndex = 216
        Me.lblWait.Text = "... OPERAZIONE IN CORSO ATTENDERE .. "
        Me.lblWait.Visible = False
        '
        'cmdSconto
        '
        Me.cmdSconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSconto.BackColor = System.Drawing.Color.Transparent
        Me.cmdSconto.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.cmdSconto.FlatAppearance.BorderSize = 2
        Me.cmdSconto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.cmdSconto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSconto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSconto.ForeColor = System.Drawing.Color.Navy
        Me.cmdSconto.Image = CType(resources.GetObject("cmdSconto.Image"), System.Drawing.Image)
        Me.cmdSconto.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdSconto.Location = New System.Drawing.Point(1056, 178)
        Me.cmdSconto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSconto.Name = "cmdSconto"
        Me.cmdSconto.Size = New System.Drawing.Size(143, 62)
        Me.cmdSconto.TabIndex = 217
        Me.cmdSconto.Text = "Genera " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Buono Sconto"
        Me.cmdSconto.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSconto.UseVisualStyleBackColor = False
        '
        'LabelX5
        '
        Me.LabelX5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderBottomColor = System.Drawing.Color.DarkGreen
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX5.Location = New System.Drawing.Point(1207, 186)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(140, 25)
        Me.LabelX5.TabIndex = 218
        Me.LabelX5.Text = "SCONTO"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'dSconto
        '
        Me.dSconto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.dSconto.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dSconto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dSconto.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dSconto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dSconto.Increment = 1.0R
        Me.dSconto.Location = New System.Drawing.Point(1207, 212)
        Me.dSconto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dSconto.MaxValue = 99.0R
        Me.dSconto.MinValue = 0R
        Me.dSconto.Name = "dSconto"
        Me.dSconto.Size = New System.Drawing.Size(99, 27)
        Me.dSconto.TabIndex = 219
        Me.dSconto.Value = 15.0R
        '
        'LabelX6
        '
        Me.LabelX6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX6.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderBottomColor = System.Drawing.Color.DarkGreen
        Me.LabelX6.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX6.Image = CType(resources.GetObject("LabelX6.Image"), System.Drawing.Image)
        Me.LabelX6.Location = New System.Drawing.Point(1312, 212)
        Me.LabelX6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(35, 28)
        Me.LabelX6.TabIndex = 220
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'FrmVenditeMultiple
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1363, 736)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.dSconto)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.cmdSconto)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.LabelAlarm)
        Me.Controls.Add(Me.imgallarme)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GrDocCarico)
        Me.Controls.Add(Me.IGridRisultato)
        Me.Controls.Add(Me.GroupBox1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1359, 728)
        Me.Name = "FrmVenditeMultiple"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendita dal Banco"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.iGiacenza3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iGiacenza2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iOrdinato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iGiacenza1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrDocCarico.ResumeLayout(False)
        CType(Me.dDataCarico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.imgallarme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dSconto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
