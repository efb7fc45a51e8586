<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class UcPrezziLibroAna
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcPrezziLibroAna))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.Tbl_Main = New System.Windows.Forms.TableLayoutPanel()
        Me.iRiordino = New DevComponents.Editors.IntegerInput()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.immagine = New System.Windows.Forms.PictureBox()
        Me.dIva = New DevComponents.Editors.DoubleInput()
        Me.Dprezzo = New DevComponents.Editors.DoubleInput()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DUltAgg = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.iScorta = New DevComponents.Editors.IntegerInput()
        Me.GrBox.SuspendLayout()
        Me.Tbl_Main.SuspendLayout()
        CType(Me.iRiordino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.immagine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DUltAgg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iScorta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.Tbl_Main)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(638, 47)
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
        Me.GrBox.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GrBox.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 141
        Me.GrBox.Text = " Sconti "
        '
        'Tbl_Main
        '
        Me.Tbl_Main.BackColor = System.Drawing.Color.Transparent
        Me.Tbl_Main.ColumnCount = 12
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tbl_Main.Controls.Add(Me.iRiordino, 11, 0)
        Me.Tbl_Main.Controls.Add(Me.Label6, 10, 0)
        Me.Tbl_Main.Controls.Add(Me.PictureBox4, 7, 0)
        Me.Tbl_Main.Controls.Add(Me.immagine, 2, 0)
        Me.Tbl_Main.Controls.Add(Me.dIva, 6, 0)
        Me.Tbl_Main.Controls.Add(Me.Dprezzo, 1, 0)
        Me.Tbl_Main.Controls.Add(Me.Label7, 0, 0)
        Me.Tbl_Main.Controls.Add(Me.Label12, 3, 0)
        Me.Tbl_Main.Controls.Add(Me.Label1, 5, 0)
        Me.Tbl_Main.Controls.Add(Me.Label2, 8, 0)
        Me.Tbl_Main.Controls.Add(Me.DUltAgg, 4, 0)
        Me.Tbl_Main.Controls.Add(Me.iScorta, 9, 0)
        Me.Tbl_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tbl_Main.Location = New System.Drawing.Point(0, 0)
        Me.Tbl_Main.Name = "Tbl_Main"
        Me.Tbl_Main.RowCount = 1
        Me.Tbl_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.Tbl_Main.Size = New System.Drawing.Size(632, 26)
        Me.Tbl_Main.TabIndex = 279
        '
        'iRiordino
        '
        '
        '
        '
        Me.iRiordino.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iRiordino.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iRiordino.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iRiordino.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iRiordino.Location = New System.Drawing.Point(571, 3)
        Me.iRiordino.MinValue = 0
        Me.iRiordino.Name = "iRiordino"
        Me.iRiordino.Size = New System.Drawing.Size(58, 20)
        Me.iRiordino.TabIndex = 291
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Navy
        Me.Label6.Location = New System.Drawing.Point(511, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 26)
        Me.Label6.TabIndex = 290
        Me.Label6.Text = "Riordino"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox4
        '
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(376, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 278
        Me.PictureBox4.TabStop = False
        '
        'immagine
        '
        Me.immagine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.immagine.Image = CType(resources.GetObject("immagine.Image"), System.Drawing.Image)
        Me.immagine.Location = New System.Drawing.Point(114, 3)
        Me.immagine.Name = "immagine"
        Me.immagine.Size = New System.Drawing.Size(21, 20)
        Me.immagine.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.immagine.TabIndex = 236
        Me.immagine.TabStop = False
        '
        'dIva
        '
        '
        '
        '
        Me.dIva.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dIva.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dIva.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dIva.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.dIva.DisabledForeColor = System.Drawing.Color.Navy
        Me.dIva.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dIva.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dIva.Increment = 1.0R
        Me.dIva.Location = New System.Drawing.Point(316, 3)
        Me.dIva.MaxValue = 100.0R
        Me.dIva.MinValue = 0R
        Me.dIva.Name = "dIva"
        Me.dIva.Size = New System.Drawing.Size(54, 22)
        Me.dIva.TabIndex = 277
        '
        'Dprezzo
        '
        Me.Dprezzo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Dprezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Dprezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Dprezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Dprezzo.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.Dprezzo.DisabledForeColor = System.Drawing.Color.Navy
        Me.Dprezzo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dprezzo.Increment = 1.0R
        Me.Dprezzo.Location = New System.Drawing.Point(54, 3)
        Me.Dprezzo.MaxValue = 100.0R
        Me.Dprezzo.MinValue = 0R
        Me.Dprezzo.Name = "Dprezzo"
        Me.Dprezzo.Size = New System.Drawing.Size(54, 22)
        Me.Dprezzo.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 26)
        Me.Label7.TabIndex = 237
        Me.Label7.Text = "Prezzo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(141, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 26)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Data Ult. Agg."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(288, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(22, 26)
        Me.Label1.TabIndex = 280
        Me.Label1.Text = "Iva"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(403, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 26)
        Me.Label2.TabIndex = 281
        Me.Label2.Text = "Scorta"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DUltAgg
        '
        '
        '
        '
        Me.DUltAgg.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DUltAgg.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DUltAgg.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DUltAgg.ButtonDropDown.Visible = True
        Me.DUltAgg.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DUltAgg.IsPopupCalendarOpen = False
        Me.DUltAgg.Location = New System.Drawing.Point(228, 3)
        '
        '
        '
        Me.DUltAgg.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DUltAgg.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DUltAgg.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DUltAgg.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DUltAgg.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DUltAgg.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DUltAgg.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DUltAgg.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DUltAgg.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DUltAgg.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DUltAgg.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DUltAgg.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DUltAgg.MonthCalendar.DisplayMonth = New Date(2013, 2, 1, 0, 0, 0, 0)
        Me.DUltAgg.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DUltAgg.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DUltAgg.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DUltAgg.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DUltAgg.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DUltAgg.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DUltAgg.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DUltAgg.MonthCalendar.TodayButtonVisible = True
        Me.DUltAgg.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DUltAgg.Name = "DUltAgg"
        Me.DUltAgg.Size = New System.Drawing.Size(54, 21)
        Me.DUltAgg.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.DUltAgg.TabIndex = 288
        '
        'iScorta
        '
        '
        '
        '
        Me.iScorta.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iScorta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iScorta.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iScorta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.iScorta.Location = New System.Drawing.Point(451, 3)
        Me.iScorta.MinValue = 0
        Me.iScorta.Name = "iScorta"
        Me.iScorta.Size = New System.Drawing.Size(54, 20)
        Me.iScorta.TabIndex = 289
        '
        'UcPrezziLibroAna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcPrezziLibroAna"
        Me.Size = New System.Drawing.Size(638, 47)
        Me.GrBox.ResumeLayout(False)
        Me.Tbl_Main.ResumeLayout(False)
        Me.Tbl_Main.PerformLayout()
        CType(Me.iRiordino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.immagine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DUltAgg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iScorta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Tbl_Main As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents immagine As System.Windows.Forms.PictureBox
    Friend WithEvents dIva As DevComponents.Editors.DoubleInput
    Friend WithEvents Dprezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DUltAgg As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents iRiordino As DevComponents.Editors.IntegerInput
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents iScorta As DevComponents.Editors.IntegerInput
End Class
