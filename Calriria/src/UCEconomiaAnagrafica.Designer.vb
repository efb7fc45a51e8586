<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCEconomiaAnagrafica
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCEconomiaAnagrafica))
        Me.Tbl_Indirizzi = New System.Windows.Forms.TableLayoutPanel
        Me.Label14 = New System.Windows.Forms.Label
        Me.INumBAmbini = New DevComponents.Editors.IntegerInput
        Me.Label13 = New System.Windows.Forms.Label
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.DSconto = New DevComponents.Editors.DoubleInput
        Me.EIncasso3 = New DevComponents.Editors.DoubleInput
        Me.P1 = New System.Windows.Forms.PictureBox
        Me.EIncasso2 = New DevComponents.Editors.DoubleInput
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.EIncasso1 = New DevComponents.Editors.DoubleInput
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblAutista = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.DIncasso3 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.DIncasso2 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.DIncasso1 = New DevComponents.Editors.DateTimeAdv.DateTimeInput
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.PB_Terzo = New System.Windows.Forms.PictureBox
        Me.PB_Primo = New System.Windows.Forms.PictureBox
        Me.LabelIncassi = New System.Windows.Forms.Label
        Me.PB_Secondo = New System.Windows.Forms.PictureBox
        Me.Tbl_Indirizzi.SuspendLayout()
        CType(Me.INumBAmbini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBox.SuspendLayout()
        CType(Me.DSconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EIncasso3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EIncasso2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EIncasso1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIncasso3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIncasso2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIncasso1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Terzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Primo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Secondo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tbl_Indirizzi
        '
        Me.Tbl_Indirizzi.BackColor = System.Drawing.Color.Transparent
        Me.Tbl_Indirizzi.ColumnCount = 12
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.531359!))
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 19.03525!))
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.66854!))
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.40509!))
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.35976!))
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Indirizzi.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Indirizzi.Controls.Add(Me.Label14, 6, 3)
        Me.Tbl_Indirizzi.Controls.Add(Me.INumBAmbini, 5, 3)
        Me.Tbl_Indirizzi.Location = New System.Drawing.Point(0, 0)
        Me.Tbl_Indirizzi.Name = "Tbl_Indirizzi"
        Me.Tbl_Indirizzi.RowCount = 4
        Me.Tbl_Indirizzi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tbl_Indirizzi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tbl_Indirizzi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tbl_Indirizzi.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tbl_Indirizzi.Size = New System.Drawing.Size(200, 100)
        Me.Tbl_Indirizzi.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Navy
        Me.Label14.Location = New System.Drawing.Point(70, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 15)
        Me.Label14.TabIndex = 230
        Me.Label14.Text = "Ora Part."
        '
        'INumBAmbini
        '
        '
        '
        '
        Me.INumBAmbini.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.INumBAmbini.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.INumBAmbini.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.INumBAmbini.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.INumBAmbini.Dock = System.Windows.Forms.DockStyle.Fill
        Me.INumBAmbini.Location = New System.Drawing.Point(42, 63)
        Me.INumBAmbini.Name = "INumBAmbini"
        Me.INumBAmbini.ShowUpDown = True
        Me.INumBAmbini.Size = New System.Drawing.Size(22, 20)
        Me.INumBAmbini.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Navy
        Me.Label13.Location = New System.Drawing.Point(172, 201)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 15)
        Me.Label13.TabIndex = 228
        Me.Label13.Text = "Bambini"
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.DSconto)
        Me.GrBox.Controls.Add(Me.EIncasso3)
        Me.GrBox.Controls.Add(Me.P1)
        Me.GrBox.Controls.Add(Me.EIncasso2)
        Me.GrBox.Controls.Add(Me.Label5)
        Me.GrBox.Controls.Add(Me.PictureBox3)
        Me.GrBox.Controls.Add(Me.EIncasso1)
        Me.GrBox.Controls.Add(Me.PictureBox5)
        Me.GrBox.Controls.Add(Me.PictureBox1)
        Me.GrBox.Controls.Add(Me.lblAutista)
        Me.GrBox.Controls.Add(Me.Label12)
        Me.GrBox.Controls.Add(Me.Label6)
        Me.GrBox.Controls.Add(Me.Label7)
        Me.GrBox.Controls.Add(Me.DIncasso3)
        Me.GrBox.Controls.Add(Me.DIncasso2)
        Me.GrBox.Controls.Add(Me.DIncasso1)
        Me.GrBox.Controls.Add(Me.Label4)
        Me.GrBox.Controls.Add(Me.Label3)
        Me.GrBox.Controls.Add(Me.PB_Terzo)
        Me.GrBox.Controls.Add(Me.PB_Primo)
        Me.GrBox.Controls.Add(Me.LabelIncassi)
        Me.GrBox.Controls.Add(Me.PB_Secondo)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(464, 166)
        '
        '
        '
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
        '
        '
        '
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 138
        Me.GrBox.Text = " Sconti & Incassi "
        '
        'DSconto
        '
        '
        '
        '
        Me.DSconto.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DSconto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DSconto.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.DSconto.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.DSconto.DisabledForeColor = System.Drawing.Color.Navy
        Me.DSconto.Increment = 1
        Me.DSconto.Location = New System.Drawing.Point(6, 23)
        Me.DSconto.MaxValue = 100
        Me.DSconto.MinValue = 0
        Me.DSconto.Name = "DSconto"
        Me.DSconto.Size = New System.Drawing.Size(90, 20)
        Me.DSconto.TabIndex = 0
        '
        'EIncasso3
        '
        Me.EIncasso3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.EIncasso3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EIncasso3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EIncasso3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.EIncasso3.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.EIncasso3.DisabledForeColor = System.Drawing.Color.Navy
        Me.EIncasso3.Increment = 1
        Me.EIncasso3.Location = New System.Drawing.Point(247, 118)
        Me.EIncasso3.Name = "EIncasso3"
        Me.EIncasso3.Size = New System.Drawing.Size(211, 20)
        Me.EIncasso3.TabIndex = 267
        '
        'P1
        '
        Me.P1.Image = CType(resources.GetObject("P1.Image"), System.Drawing.Image)
        Me.P1.Location = New System.Drawing.Point(99, 23)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(16, 16)
        Me.P1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.P1.TabIndex = 236
        Me.P1.TabStop = False
        '
        'EIncasso2
        '
        Me.EIncasso2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.EIncasso2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EIncasso2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EIncasso2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.EIncasso2.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.EIncasso2.DisabledForeColor = System.Drawing.Color.Navy
        Me.EIncasso2.Increment = 1
        Me.EIncasso2.Location = New System.Drawing.Point(247, 93)
        Me.EIncasso2.Name = "EIncasso2"
        Me.EIncasso2.Size = New System.Drawing.Size(211, 20)
        Me.EIncasso2.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 20)
        Me.Label5.TabIndex = 215
        Me.Label5.Text = "Sconto"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(228, 120)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(13, 18)
        Me.PictureBox3.TabIndex = 243
        Me.PictureBox3.TabStop = False
        '
        'EIncasso1
        '
        Me.EIncasso1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.EIncasso1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EIncasso1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EIncasso1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.EIncasso1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.EIncasso1.DisabledForeColor = System.Drawing.Color.Navy
        Me.EIncasso1.Increment = 1
        Me.EIncasso1.Location = New System.Drawing.Point(247, 71)
        Me.EIncasso1.Name = "EIncasso1"
        Me.EIncasso1.Size = New System.Drawing.Size(211, 20)
        Me.EIncasso1.TabIndex = 1
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(228, 92)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(13, 15)
        Me.PictureBox5.TabIndex = 247
        Me.PictureBox5.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(228, 72)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(13, 15)
        Me.PictureBox1.TabIndex = 238
        Me.PictureBox1.TabStop = False
        '
        'lblAutista
        '
        Me.lblAutista.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutista.ForeColor = System.Drawing.Color.Navy
        Me.lblAutista.Location = New System.Drawing.Point(28, 97)
        Me.lblAutista.Name = "lblAutista"
        Me.lblAutista.Size = New System.Drawing.Size(33, 16)
        Me.lblAutista.TabIndex = 7
        Me.lblAutista.Text = "Data"
        Me.lblAutista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(163, 97)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Importo"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(163, 123)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 15)
        Me.Label6.TabIndex = 255
        Me.Label6.Text = "Importo"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(163, 71)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 16)
        Me.Label7.TabIndex = 237
        Me.Label7.Text = "Importo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DIncasso3
        '
        '
        '
        '
        Me.DIncasso3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DIncasso3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DIncasso3.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DIncasso3.ButtonDropDown.Visible = True
        Me.DIncasso3.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.DIncasso3.DisabledForeColor = System.Drawing.Color.Navy
        '
        '
        '
        Me.DIncasso3.IsPopupCalendarOpen = False
        Me.DIncasso3.Location = New System.Drawing.Point(67, 120)
        '
        '
        '
        Me.DIncasso3.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DIncasso3.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DIncasso3.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso3.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DIncasso3.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DIncasso3.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DIncasso3.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DIncasso3.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DIncasso3.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DIncasso3.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DIncasso3.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DIncasso3.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso3.MonthCalendar.DisplayMonth = New Date(2011, 10, 1, 0, 0, 0, 0)
        Me.DIncasso3.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DIncasso3.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DIncasso3.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DIncasso3.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DIncasso3.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DIncasso3.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DIncasso3.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso3.MonthCalendar.TodayButtonVisible = True
        Me.DIncasso3.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DIncasso3.Name = "DIncasso3"
        Me.DIncasso3.Size = New System.Drawing.Size(90, 20)
        Me.DIncasso3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DIncasso3.TabIndex = 5
        '
        'DIncasso2
        '
        '
        '
        '
        Me.DIncasso2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DIncasso2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DIncasso2.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DIncasso2.ButtonDropDown.Visible = True
        Me.DIncasso2.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.DIncasso2.DisabledForeColor = System.Drawing.Color.Navy
        '
        '
        '
        Me.DIncasso2.IsPopupCalendarOpen = False
        Me.DIncasso2.Location = New System.Drawing.Point(67, 93)
        '
        '
        '
        Me.DIncasso2.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DIncasso2.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DIncasso2.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso2.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DIncasso2.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DIncasso2.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DIncasso2.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DIncasso2.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DIncasso2.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DIncasso2.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DIncasso2.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DIncasso2.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso2.MonthCalendar.DisplayMonth = New Date(2011, 10, 1, 0, 0, 0, 0)
        Me.DIncasso2.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DIncasso2.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DIncasso2.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DIncasso2.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DIncasso2.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DIncasso2.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DIncasso2.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso2.MonthCalendar.TodayButtonVisible = True
        Me.DIncasso2.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DIncasso2.Name = "DIncasso2"
        Me.DIncasso2.Size = New System.Drawing.Size(90, 20)
        Me.DIncasso2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DIncasso2.TabIndex = 7
        '
        'DIncasso1
        '
        '
        '
        '
        Me.DIncasso1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DIncasso1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DIncasso1.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DIncasso1.ButtonDropDown.Visible = True
        Me.DIncasso1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.DIncasso1.DisabledForeColor = System.Drawing.Color.Navy
        '
        '
        '
        Me.DIncasso1.IsPopupCalendarOpen = False
        Me.DIncasso1.Location = New System.Drawing.Point(67, 68)
        '
        '
        '
        Me.DIncasso1.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DIncasso1.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DIncasso1.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso1.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DIncasso1.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DIncasso1.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DIncasso1.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DIncasso1.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DIncasso1.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DIncasso1.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DIncasso1.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DIncasso1.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso1.MonthCalendar.DisplayMonth = New Date(2011, 10, 1, 0, 0, 0, 0)
        Me.DIncasso1.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DIncasso1.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DIncasso1.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DIncasso1.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DIncasso1.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DIncasso1.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DIncasso1.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DIncasso1.MonthCalendar.TodayButtonVisible = True
        Me.DIncasso1.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DIncasso1.Name = "DIncasso1"
        Me.DIncasso1.Size = New System.Drawing.Size(90, 20)
        Me.DIncasso1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DIncasso1.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(28, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 16)
        Me.Label4.TabIndex = 254
        Me.Label4.Text = "Data"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(28, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 17)
        Me.Label3.TabIndex = 251
        Me.Label3.Text = "Data"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB_Terzo
        '
        Me.PB_Terzo.Image = CType(resources.GetObject("PB_Terzo.Image"), System.Drawing.Image)
        Me.PB_Terzo.Location = New System.Drawing.Point(9, 123)
        Me.PB_Terzo.Margin = New System.Windows.Forms.Padding(0)
        Me.PB_Terzo.Name = "PB_Terzo"
        Me.PB_Terzo.Size = New System.Drawing.Size(16, 16)
        Me.PB_Terzo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PB_Terzo.TabIndex = 268
        Me.PB_Terzo.TabStop = False
        '
        'PB_Primo
        '
        Me.PB_Primo.Image = CType(resources.GetObject("PB_Primo.Image"), System.Drawing.Image)
        Me.PB_Primo.Location = New System.Drawing.Point(9, 71)
        Me.PB_Primo.Margin = New System.Windows.Forms.Padding(0)
        Me.PB_Primo.Name = "PB_Primo"
        Me.PB_Primo.Size = New System.Drawing.Size(16, 16)
        Me.PB_Primo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PB_Primo.TabIndex = 273
        Me.PB_Primo.TabStop = False
        '
        'LabelIncassi
        '
        Me.LabelIncassi.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIncassi.ForeColor = System.Drawing.Color.Navy
        Me.LabelIncassi.Location = New System.Drawing.Point(6, 46)
        Me.LabelIncassi.Name = "LabelIncassi"
        Me.LabelIncassi.Size = New System.Drawing.Size(90, 19)
        Me.LabelIncassi.TabIndex = 272
        Me.LabelIncassi.Text = "Dettagli incassi:"
        Me.LabelIncassi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PB_Secondo
        '
        Me.PB_Secondo.Image = CType(resources.GetObject("PB_Secondo.Image"), System.Drawing.Image)
        Me.PB_Secondo.Location = New System.Drawing.Point(9, 97)
        Me.PB_Secondo.Margin = New System.Windows.Forms.Padding(0)
        Me.PB_Secondo.Name = "PB_Secondo"
        Me.PB_Secondo.Size = New System.Drawing.Size(16, 16)
        Me.PB_Secondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PB_Secondo.TabIndex = 268
        Me.PB_Secondo.TabStop = False
        '
        'UCEconomiaAnagrafica
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UCEconomiaAnagrafica"
        Me.Size = New System.Drawing.Size(464, 166)
        Me.Tbl_Indirizzi.ResumeLayout(False)
        Me.Tbl_Indirizzi.PerformLayout()
        CType(Me.INumBAmbini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBox.ResumeLayout(False)
        CType(Me.DSconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EIncasso3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EIncasso2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EIncasso1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIncasso3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIncasso2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIncasso1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Terzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Primo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Secondo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tbl_Indirizzi As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents INumBAmbini As DevComponents.Editors.IntegerInput
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DSconto As DevComponents.Editors.DoubleInput
    Friend WithEvents P1 As System.Windows.Forms.PictureBox
    Friend WithEvents PB_Terzo As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PB_Secondo As System.Windows.Forms.PictureBox
    Friend WithEvents lblAutista As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DIncasso1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents DIncasso2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents DIncasso3 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents EIncasso2 As DevComponents.Editors.DoubleInput
    Friend WithEvents EIncasso1 As DevComponents.Editors.DoubleInput
    Friend WithEvents EIncasso3 As DevComponents.Editors.DoubleInput
    Friend WithEvents PB_Primo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelIncassi As System.Windows.Forms.Label

End Class
