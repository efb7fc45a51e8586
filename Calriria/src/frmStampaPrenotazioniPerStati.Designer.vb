<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStampaPrenotazioniPerStati
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStampaPrenotazioniPerStati))
        Me.GrSelezione = New System.Windows.Forms.GroupBox
        Me.CKFiltriPerDate = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkTutti = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.CmdStampa = New DevComponents.DotNetBar.ButtonX
        Me.GrDate = New System.Windows.Forms.GroupBox
        Me.dDataA = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.dDataDA = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CkLista_PerEditore = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkLista_PerLibro = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ck_stato_nonConsegnati = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ck_stato_NONRicevuti = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ck_stato_nonOrdinati = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.imgAttendi = New System.Windows.Forms.PictureBox
        Me.GrSelezione.SuspendLayout()
        Me.GrDate.SuspendLayout()
        CType(Me.dDataA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dDataDA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.imgAttendi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'GrSelezione
        Me.GrSelezione.Controls.Add(Me.CKFiltriPerDate)
        Me.GrSelezione.Controls.Add(Me.CkTutti)
        Me.GrSelezione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrSelezione.Location = New System.Drawing.Point(1, 3)
        Me.GrSelezione.Name = "GrSelezione"
        Me.GrSelezione.Size = New System.Drawing.Size(197, 81)
        Me.GrSelezione.TabIndex = 2
        Me.GrSelezione.TabStop = False
        Me.GrSelezione.Text = "Opzione tipo SELEZIONE"
        'CKFiltriPerDate
        Me.CKFiltriPerDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CKFiltriPerDate.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CKFiltriPerDate.Location = New System.Drawing.Point(11, 48)
        Me.CKFiltriPerDate.Name = "CKFiltriPerDate"
        Me.CKFiltriPerDate.Size = New System.Drawing.Size(101, 23)
        Me.CKFiltriPerDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CKFiltriPerDate.TabIndex = 2
        Me.CKFiltriPerDate.Text = "Filtra Per Date"
        Me.CKFiltriPerDate.TextColor = System.Drawing.Color.Red
        'CkTutti
        Me.CkTutti.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkTutti.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkTutti.Checked = True
        Me.CkTutti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTutti.CheckValue = "Y"
        Me.CkTutti.Location = New System.Drawing.Point(11, 19)
        Me.CkTutti.Name = "CkTutti"
        Me.CkTutti.Size = New System.Drawing.Size(57, 23)
        Me.CkTutti.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkTutti.TabIndex = 1
        Me.CkTutti.Text = "Tutti"
        Me.CkTutti.TextColor = System.Drawing.Color.Navy
        'CmdEsci
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Glow
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdEsci.Location = New System.Drawing.Point(441, 108)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.CmdEsci.Size = New System.Drawing.Size(121, 71)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsci.TabIndex = 41
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        'CmdStampa
        Me.CmdStampa.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdStampa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdStampa.BackColor = System.Drawing.Color.White
        Me.CmdStampa.ColorTable = DevComponents.DotNetBar.eButtonColor.Blue
        Me.CmdStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdStampa.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampa.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Glow
        Me.CmdStampa.HoverImage = CType(resources.GetObject("CmdStampa.HoverImage"), System.Drawing.Image)
        Me.CmdStampa.Image = CType(resources.GetObject("CmdStampa.Image"), System.Drawing.Image)
        Me.CmdStampa.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdStampa.Location = New System.Drawing.Point(441, 12)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlN)
        Me.CmdStampa.Size = New System.Drawing.Size(121, 69)
        Me.CmdStampa.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdStampa.TabIndex = 40
        Me.CmdStampa.Text = "STAMPA"
        Me.CmdStampa.TextColor = System.Drawing.Color.Navy
        'GrDate
        Me.GrDate.Controls.Add(Me.dDataA)
        Me.GrDate.Controls.Add(Me.dDataDA)
        Me.GrDate.Controls.Add(Me.LabelX2)
        Me.GrDate.Controls.Add(Me.LabelX1)
        Me.GrDate.Enabled = False
        Me.GrDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrDate.Location = New System.Drawing.Point(1, 90)
        Me.GrDate.Name = "GrDate"
        Me.GrDate.Size = New System.Drawing.Size(197, 89)
        Me.GrDate.TabIndex = 42
        Me.GrDate.TabStop = False
        Me.GrDate.Text = "Filtri Date"
        'dDataA
        Me.dDataA.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dDataA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataA.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dDataA.ButtonDropDown.Visible = True
        Me.dDataA.IsPopupCalendarOpen = False
        Me.dDataA.Location = New System.Drawing.Point(67, 46)
        Me.dDataA.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dDataA.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dDataA.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataA.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dDataA.MonthCalendar.ClearButtonVisible = True
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dDataA.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataA.MonthCalendar.DisplayMonth = New Date(2013, 5, 1, 0, 0, 0, 0)
        Me.dDataA.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dDataA.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dDataA.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dDataA.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dDataA.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataA.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dDataA.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataA.MonthCalendar.TodayButtonVisible = True
        Me.dDataA.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dDataA.Name = "dDataA"
        Me.dDataA.Size = New System.Drawing.Size(124, 24)
        Me.dDataA.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dDataA.TabIndex = 3
        'dDataDA
        Me.dDataDA.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dDataDA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataDA.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dDataDA.ButtonDropDown.Visible = True
        Me.dDataDA.IsPopupCalendarOpen = False
        Me.dDataDA.Location = New System.Drawing.Point(67, 20)
        Me.dDataDA.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        Me.dDataDA.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.dDataDA.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataDA.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dDataDA.MonthCalendar.ClearButtonVisible = True
        Me.dDataDA.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dDataDA.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataDA.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dDataDA.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dDataDA.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dDataDA.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dDataDA.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataDA.MonthCalendar.DisplayMonth = New Date(2013, 5, 1, 0, 0, 0, 0)
        Me.dDataDA.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.dDataDA.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.dDataDA.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        Me.dDataDA.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dDataDA.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dDataDA.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dDataDA.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dDataDA.MonthCalendar.TodayButtonVisible = True
        Me.dDataDA.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.dDataDA.Name = "dDataDA"
        Me.dDataDA.Size = New System.Drawing.Size(124, 24)
        Me.dDataDA.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dDataDA.TabIndex = 2
        'LabelX2
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(11, 44)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(49, 22)
        Me.LabelX2.TabIndex = 1
        Me.LabelX2.Text = "A Data"
        'LabelX1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(11, 20)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(49, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "Da Data"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.CkLista_PerEditore)
        Me.GroupBox1.Controls.Add(Me.CkLista_PerLibro)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(204, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(229, 81)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opzioni tipo LISTA"
        'CkLista_PerEditore
        Me.CkLista_PerEditore.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkLista_PerEditore.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkLista_PerEditore.Location = New System.Drawing.Point(11, 51)
        Me.CkLista_PerEditore.Name = "CkLista_PerEditore"
        Me.CkLista_PerEditore.Size = New System.Drawing.Size(145, 23)
        Me.CkLista_PerEditore.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkLista_PerEditore.TabIndex = 2
        Me.CkLista_PerEditore.Text = "Lista Per Editore"
        Me.CkLista_PerEditore.TextColor = System.Drawing.Color.Red
        'CkLista_PerLibro
        Me.CkLista_PerLibro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkLista_PerLibro.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkLista_PerLibro.Checked = True
        Me.CkLista_PerLibro.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkLista_PerLibro.CheckValue = "Y"
        Me.CkLista_PerLibro.Location = New System.Drawing.Point(11, 19)
        Me.CkLista_PerLibro.Name = "CkLista_PerLibro"
        Me.CkLista_PerLibro.Size = New System.Drawing.Size(187, 23)
        Me.CkLista_PerLibro.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkLista_PerLibro.TabIndex = 1
        Me.CkLista_PerLibro.Text = "Lista Per Libro"
        Me.CkLista_PerLibro.TextColor = System.Drawing.Color.Navy
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.ck_stato_nonConsegnati)
        Me.GroupBox2.Controls.Add(Me.ck_stato_NONRicevuti)
        Me.GroupBox2.Controls.Add(Me.ck_stato_nonOrdinati)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(204, 90)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(229, 89)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opzioni tipo STATO"
        'ck_stato_nonConsegnati
        Me.ck_stato_nonConsegnati.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_stato_nonConsegnati.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_stato_nonConsegnati.Location = New System.Drawing.Point(11, 62)
        Me.ck_stato_nonConsegnati.Name = "ck_stato_nonConsegnati"
        Me.ck_stato_nonConsegnati.Size = New System.Drawing.Size(212, 21)
        Me.ck_stato_nonConsegnati.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ck_stato_nonConsegnati.TabIndex = 3
        Me.ck_stato_nonConsegnati.Text = "Ricevuti Non Consegnati"
        Me.ck_stato_nonConsegnati.TextColor = System.Drawing.Color.Red
        'ck_stato_NONRicevuti
        Me.ck_stato_NONRicevuti.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_stato_NONRicevuti.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_stato_NONRicevuti.Location = New System.Drawing.Point(114, 20)
        Me.ck_stato_NONRicevuti.Name = "ck_stato_NONRicevuti"
        Me.ck_stato_NONRicevuti.Size = New System.Drawing.Size(109, 36)
        Me.ck_stato_NONRicevuti.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ck_stato_NONRicevuti.TabIndex = 2
        Me.ck_stato_NONRicevuti.Text = "Ordinati Non Ricevuti"
        Me.ck_stato_NONRicevuti.TextColor = System.Drawing.Color.Red
        'ck_stato_nonOrdinati
        Me.ck_stato_nonOrdinati.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_stato_nonOrdinati.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_stato_nonOrdinati.Location = New System.Drawing.Point(11, 19)
        Me.ck_stato_nonOrdinati.Name = "ck_stato_nonOrdinati"
        Me.ck_stato_nonOrdinati.Size = New System.Drawing.Size(97, 37)
        Me.ck_stato_nonOrdinati.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.ck_stato_nonOrdinati.TabIndex = 1
        Me.ck_stato_nonOrdinati.Text = "Prenotati e non Ordinati"
        Me.ck_stato_nonOrdinati.TextColor = System.Drawing.Color.Red
        'imgAttendi
        Me.imgAttendi.Image = CType(resources.GetObject("imgAttendi.Image"), System.Drawing.Image)
        Me.imgAttendi.Location = New System.Drawing.Point(182, 51)
        Me.imgAttendi.Name = "imgAttendi"
        Me.imgAttendi.Size = New System.Drawing.Size(100, 79)
        Me.imgAttendi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgAttendi.TabIndex = 45
        Me.imgAttendi.TabStop = False
        Me.imgAttendi.Visible = False
        'frmStampaPrenotazioniPerStati
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(562, 185)
        Me.ControlBox = False
        Me.Controls.Add(Me.imgAttendi)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GrDate)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.CmdStampa)
        Me.Controls.Add(Me.GrSelezione)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStampaPrenotazioniPerStati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa Prenotazioni"
        Me.GrSelezione.ResumeLayout(False)
        Me.GrDate.ResumeLayout(False)
        CType(Me.dDataA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dDataDA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.imgAttendi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrSelezione As System.Windows.Forms.GroupBox
    Friend WithEvents CKFiltriPerDate As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkTutti As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdStampa As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GrDate As System.Windows.Forms.GroupBox
    Friend WithEvents dDataA As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dDataDA As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CkLista_PerEditore As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkLista_PerLibro As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ck_stato_nonConsegnati As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ck_stato_NONRicevuti As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ck_stato_nonOrdinati As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents imgAttendi As System.Windows.Forms.PictureBox
End Class
