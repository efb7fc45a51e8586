<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalcolaCF
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalcolaCF))
        Me.LblSalvataggio = New DevComponents.DotNetBar.LabelX()
        Me.RmrTec = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.TxtDenominazione = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Highlighter = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.TXTCognome = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtNome = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtComuneNascita = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.DNascita = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.CmdEsci = New System.Windows.Forms.Button()
        Me.cmdSeleziona = New System.Windows.Forms.Button()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.OpUomo = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opDonna = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LblSessoSel = New DevComponents.DotNetBar.LabelX()
        CType(Me.DNascita, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblSalvataggio
        '
        Me.LblSalvataggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSalvataggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSalvataggio.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSalvataggio.Location = New System.Drawing.Point(69, 13)
        Me.LblSalvataggio.Name = "LblSalvataggio"
        Me.LblSalvataggio.Size = New System.Drawing.Size(535, 38)
        Me.LblSalvataggio.TabIndex = 7
        Me.LblSalvataggio.Text = " CALCOLO CODICE FISCALE SOGGETTO "
        Me.LblSalvataggio.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'RmrTec
        '
        Me.RmrTec.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.RmrTec.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RmrTec.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RmrTec.Image = CType(resources.GetObject("RmrTec.Image"), System.Drawing.Image)
        Me.RmrTec.Location = New System.Drawing.Point(16, 13)
        Me.RmrTec.Name = "RmrTec"
        Me.RmrTec.Size = New System.Drawing.Size(61, 50)
        Me.RmrTec.TabIndex = 79
        '
        'TxtDenominazione
        '
        Me.TxtDenominazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtDenominazione.Border.Class = "TextBoxBorder"
        Me.TxtDenominazione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtDenominazione.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtDenominazione.FocusHighlightEnabled = True
        Me.TxtDenominazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDenominazione.HideSelection = False
        Me.Highlighter.SetHighlightColor(Me.TxtDenominazione, DevComponents.DotNetBar.Validator.eHighlightColor.Gray)
        Me.TxtDenominazione.Location = New System.Drawing.Point(132, 69)
        Me.TxtDenominazione.Name = "TxtDenominazione"
        Me.TxtDenominazione.ReadOnly = True
        Me.TxtDenominazione.Size = New System.Drawing.Size(502, 21)
        Me.SuperTooltip.SetSuperTooltip(Me.TxtDenominazione, New DevComponents.DotNetBar.SuperTooltipInfo("DENOMINAZIONE", "SOLA LETTIRA ", "indica la denominzione del soggetto letta dal importazione del foglio excel <b> s" & _
                        "enza distinzione</b> tra congnome e nome", CType(resources.GetObject("TxtDenominazione.SuperTooltip"), System.Drawing.Image), CType(resources.GetObject("TxtDenominazione.SuperTooltip1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.TxtDenominazione.TabIndex = 80
        '
        'Highlighter
        '
        Me.Highlighter.FocusHighlightColor = DevComponents.DotNetBar.Validator.eHighlightColor.Blue
        Me.Highlighter.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'TXTCognome
        '
        Me.TXTCognome.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TXTCognome.Border.Class = "TextBoxBorder"
        Me.TXTCognome.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TXTCognome.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TXTCognome.FocusHighlightEnabled = True
        Me.TXTCognome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTCognome.HideSelection = False
        Me.Highlighter.SetHighlightColor(Me.TXTCognome, DevComponents.DotNetBar.Validator.eHighlightColor.Gray)
        Me.TXTCognome.Location = New System.Drawing.Point(130, 110)
        Me.TXTCognome.Name = "TXTCognome"
        Me.TXTCognome.Size = New System.Drawing.Size(502, 21)
        Me.SuperTooltip.SetSuperTooltip(Me.TXTCognome, New DevComponents.DotNetBar.SuperTooltipInfo("COGNOME", "OBBLIGATORIO", "Inserire nella casella di testo il <b> COGNOME </b> del soggetto", CType(resources.GetObject("TXTCognome.SuperTooltip"), System.Drawing.Image), CType(resources.GetObject("TXTCognome.SuperTooltip1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.TXTCognome.TabIndex = 84
        '
        'TxtNome
        '
        Me.TxtNome.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtNome.Border.Class = "TextBoxBorder"
        Me.TxtNome.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtNome.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtNome.FocusHighlightEnabled = True
        Me.TxtNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtNome.HideSelection = False
        Me.Highlighter.SetHighlightColor(Me.TxtNome, DevComponents.DotNetBar.Validator.eHighlightColor.Gray)
        Me.TxtNome.Location = New System.Drawing.Point(130, 149)
        Me.TxtNome.Name = "TxtNome"
        Me.TxtNome.Size = New System.Drawing.Size(502, 21)
        Me.SuperTooltip.SetSuperTooltip(Me.TxtNome, New DevComponents.DotNetBar.SuperTooltipInfo("NOME", "OBBLIGATORIO", "Inserire il <b> Nome </b> del soggetto", CType(resources.GetObject("TxtNome.SuperTooltip"), System.Drawing.Image), CType(resources.GetObject("TxtNome.SuperTooltip1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.TxtNome.TabIndex = 85
        '
        'TxtComuneNascita
        '
        Me.TxtComuneNascita.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtComuneNascita.Border.Class = "TextBoxBorder"
        Me.TxtComuneNascita.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtComuneNascita.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtComuneNascita.FocusHighlightEnabled = True
        Me.TxtComuneNascita.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtComuneNascita.HideSelection = False
        Me.Highlighter.SetHighlightColor(Me.TxtComuneNascita, DevComponents.DotNetBar.Validator.eHighlightColor.Gray)
        Me.TxtComuneNascita.Location = New System.Drawing.Point(158, 187)
        Me.TxtComuneNascita.Name = "TxtComuneNascita"
        Me.TxtComuneNascita.Size = New System.Drawing.Size(260, 21)
        Me.SuperTooltip.SetSuperTooltip(Me.TxtComuneNascita, New DevComponents.DotNetBar.SuperTooltipInfo("COMUNE DI NASCITA", "OBBLIGATORIO", "Inserire il <b> il comune di nascita </b> del soggetto", CType(resources.GetObject("TxtComuneNascita.SuperTooltip"), System.Drawing.Image), CType(resources.GetObject("TxtComuneNascita.SuperTooltip1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.TxtComuneNascita.TabIndex = 87
        '
        'DNascita
        '
        '
        '
        '
        Me.DNascita.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DNascita.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DNascita.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DNascita.ButtonDropDown.Visible = True
        Me.DNascita.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DNascita.FocusHighlightEnabled = True
        Me.Highlighter.SetHighlightColor(Me.DNascita, DevComponents.DotNetBar.Validator.eHighlightColor.Gray)
        '
        '
        '
        Me.DNascita.IsPopupCalendarOpen = False
        Me.DNascita.Location = New System.Drawing.Point(499, 188)
        '
        '
        '
        Me.DNascita.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DNascita.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DNascita.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DNascita.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DNascita.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DNascita.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DNascita.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DNascita.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DNascita.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DNascita.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DNascita.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DNascita.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DNascita.MonthCalendar.DisplayMonth = New Date(2012, 8, 1, 0, 0, 0, 0)
        Me.DNascita.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DNascita.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DNascita.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DNascita.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DNascita.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DNascita.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DNascita.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DNascita.MonthCalendar.TodayButtonVisible = True
        Me.DNascita.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DNascita.Name = "DNascita"
        Me.DNascita.Size = New System.Drawing.Size(133, 20)
        Me.DNascita.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.SuperTooltip.SetSuperTooltip(Me.DNascita, New DevComponents.DotNetBar.SuperTooltipInfo("IN DATA", "Obbligatorio", "Indicare la data di nascita del soggetto", CType(resources.GetObject("DNascita.SuperTooltip"), System.Drawing.Image), CType(resources.GetObject("DNascita.SuperTooltip1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.DNascita.TabIndex = 88
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.XP)
        Me.SuperTooltip.DelayTooltipHideDuration = 2
        Me.SuperTooltip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'CmdEsci
        '
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.ForeColor = System.Drawing.Color.Maroon
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdEsci.Location = New System.Drawing.Point(16, 252)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.SetSuperTooltip(Me.CmdEsci, New DevComponents.DotNetBar.SuperTooltipInfo("Esci", "Tutti i dati inseriti verrano Persi", "Cliccare per chiudere la finestra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nessun dato verra salvato", Nothing, CType(resources.GetObject("CmdEsci.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.CmdEsci.TabIndex = 92
        Me.CmdEsci.Text = "Esci"
        Me.CmdEsci.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdEsci.UseVisualStyleBackColor = False
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.BackColor = System.Drawing.Color.Transparent
        Me.cmdSeleziona.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSeleziona.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleziona.ForeColor = System.Drawing.Color.Navy
        Me.cmdSeleziona.Image = CType(resources.GetObject("cmdSeleziona.Image"), System.Drawing.Image)
        Me.cmdSeleziona.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSeleziona.Location = New System.Drawing.Point(484, 252)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(150, 50)
        Me.SuperTooltip.SetSuperTooltip(Me.cmdSeleziona, New DevComponents.DotNetBar.SuperTooltipInfo("CALCOLA", "ELABORA", "Cliccare per avviare il CAlcolo del Codice Fiscale in Automatico", CType(resources.GetObject("cmdSeleziona.SuperTooltip"), System.Drawing.Image), CType(resources.GetObject("cmdSeleziona.SuperTooltip1"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Lemon))
        Me.cmdSeleziona.TabIndex = 94
        Me.cmdSeleziona.Text = "Calcola"
        Me.cmdSeleziona.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdSeleziona.UseVisualStyleBackColor = False
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(16, 69)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(119, 20)
        Me.LabelX1.TabIndex = 81
        Me.LabelX1.Text = "DENOMINAZIONE"
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(16, 110)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(119, 20)
        Me.LabelX2.TabIndex = 82
        Me.LabelX2.Text = "COGNOME"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(16, 149)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(119, 20)
        Me.LabelX3.TabIndex = 83
        Me.LabelX3.Text = "NOME"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(16, 187)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(136, 20)
        Me.LabelX4.TabIndex = 86
        Me.LabelX4.Text = "COMUNE DI NASCITA"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(435, 188)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(58, 20)
        Me.LabelX5.TabIndex = 89
        Me.LabelX5.Text = "IN DATA"
        '
        'OpUomo
        '
        Me.OpUomo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OpUomo.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OpUomo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpUomo.Location = New System.Drawing.Point(158, 214)
        Me.OpUomo.Name = "OpUomo"
        Me.OpUomo.Size = New System.Drawing.Size(137, 23)
        Me.OpUomo.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.OpUomo.TabIndex = 90
        Me.OpUomo.TabStop = False
        Me.OpUomo.Text = "UOMO"
        Me.OpUomo.TextColor = System.Drawing.Color.DarkGreen
        '
        'opDonna
        '
        Me.opDonna.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opDonna.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opDonna.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opDonna.Location = New System.Drawing.Point(288, 214)
        Me.opDonna.Name = "opDonna"
        Me.opDonna.Size = New System.Drawing.Size(151, 23)
        Me.opDonna.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.opDonna.TabIndex = 91
        Me.opDonna.TabStop = False
        Me.opDonna.Text = "DONNA"
        Me.opDonna.TextColor = System.Drawing.Color.DeepPink
        '
        'LblSessoSel
        '
        Me.LblSessoSel.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSessoSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSessoSel.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSessoSel.Location = New System.Drawing.Point(488, 208)
        Me.LblSessoSel.Name = "LblSessoSel"
        Me.LblSessoSel.Size = New System.Drawing.Size(144, 38)
        Me.LblSessoSel.TabIndex = 93
        Me.LblSessoSel.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'frmCalcolaCF
        '
        Me.ClientSize = New System.Drawing.Size(648, 313)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdSeleziona)
        Me.Controls.Add(Me.LblSessoSel)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.opDonna)
        Me.Controls.Add(Me.OpUomo)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.DNascita)
        Me.Controls.Add(Me.TxtComuneNascita)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.TxtNome)
        Me.Controls.Add(Me.TXTCognome)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.TxtDenominazione)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.RmrTec)
        Me.Controls.Add(Me.LblSalvataggio)
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmCalcolaCF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmCalcolaCF"
        CType(Me.DNascita, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblSalvataggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents RmrTec As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents TxtDenominazione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Highlighter As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TXTCognome As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtNome As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtComuneNascita As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DNascita As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents OpUomo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opDonna As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CmdEsci As System.Windows.Forms.Button
    Friend WithEvents LblSessoSel As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSeleziona As System.Windows.Forms.Button

End Class
