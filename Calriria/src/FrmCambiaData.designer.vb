<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCambiaData
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCambiaData))
        Me.LabelTitolo = New DevComponents.DotNetBar.LabelX()
        Me.DdataChange = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmdSeleziona = New DevComponents.DotNetBar.ButtonX()
        Me.cmdEsci = New DevComponents.DotNetBar.ButtonX()
        CType(Me.DdataChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelTitolo
        '
        Me.LabelTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.LabelTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelTitolo.Image = CType(resources.GetObject("LabelTitolo.Image"), System.Drawing.Image)
        Me.LabelTitolo.Location = New System.Drawing.Point(12, 4)
        Me.LabelTitolo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.Size = New System.Drawing.Size(563, 64)
        Me.LabelTitolo.TabIndex = 0
        Me.LabelTitolo.Text = " TITOLO "
        '
        'DdataChange
        '
        '
        '
        '
        Me.DdataChange.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DdataChange.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DdataChange.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DdataChange.ButtonDropDown.Visible = True
        Me.DdataChange.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DdataChange.IsPopupCalendarOpen = False
        Me.DdataChange.Location = New System.Drawing.Point(300, 75)
        Me.DdataChange.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        '
        '
        '
        Me.DdataChange.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DdataChange.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DdataChange.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DdataChange.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DdataChange.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DdataChange.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DdataChange.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DdataChange.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DdataChange.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.DdataChange.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DdataChange.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DdataChange.MonthCalendar.DisplayMonth = New Date(2014, 8, 1, 0, 0, 0, 0)
        Me.DdataChange.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DdataChange.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DdataChange.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DdataChange.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.DdataChange.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DdataChange.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground2
        Me.DdataChange.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DdataChange.MonthCalendar.TodayButtonVisible = True
        Me.DdataChange.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DdataChange.Name = "DdataChange"
        Me.DdataChange.Size = New System.Drawing.Size(267, 27)
        Me.DdataChange.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DdataChange.TabIndex = 2
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(16, 75)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(276, 30)
        Me.LabelX2.TabIndex = 3
        Me.LabelX2.Text = "INDICARE LA NUOVA DATA"
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeleziona.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdSeleziona.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleziona.HoverImage = CType(resources.GetObject("cmdSeleziona.HoverImage"), System.Drawing.Image)
        Me.cmdSeleziona.Image = CType(resources.GetObject("cmdSeleziona.Image"), System.Drawing.Image)
        Me.cmdSeleziona.Location = New System.Drawing.Point(384, 130)
        Me.cmdSeleziona.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(183, 79)
        Me.cmdSeleziona.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.cmdSeleziona.TabIndex = 151
        Me.cmdSeleziona.Text = "CONFERMA"
        Me.cmdSeleziona.TextColor = System.Drawing.Color.Green
        '
        'cmdEsci
        '
        Me.cmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsci.HoverImage = CType(resources.GetObject("cmdEsci.HoverImage"), System.Drawing.Image)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.Location = New System.Drawing.Point(12, 130)
        Me.cmdEsci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(183, 79)
        Me.cmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.cmdEsci.TabIndex = 152
        Me.cmdEsci.Text = "ESCI"
        Me.cmdEsci.TextColor = System.Drawing.Color.Red
        '
        'FrmCambiaData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 223)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.cmdSeleziona)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.DdataChange)
        Me.Controls.Add(Me.LabelTitolo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmCambiaData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambia Data"
        CType(Me.DdataChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents DdataChange As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSeleziona As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdEsci As DevComponents.DotNetBar.ButtonX
End Class
