<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddFatturazione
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

    'NOTA: la procedura che segue è richiesta per Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddFatturazione))
        Dim CellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim CellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.GrDatiFattura = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.iFattura = New DevComponents.Editors.IntegerInput()
        Me.OpAutomaticoLoc = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opManule = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.DOGGI = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GrArticolo = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.TxtIvaDescr = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.DIva = New DevComponents.Editors.DoubleInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.CmdOk = New DevComponents.DotNetBar.ButtonX()
        Me.txtServizio = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Dprezzo = New DevComponents.Editors.DoubleInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.iQTA = New DevComponents.Editors.IntegerInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.DGVElencoClienti = New System.Windows.Forms.DataGridView()
        Me.CmdDelRiga = New DevComponents.DotNetBar.ButtonX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LblTot = New DevComponents.DotNetBar.LabelX()
        Me.lblIva = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.CmdElabora = New DevComponents.DotNetBar.ButtonX()
        Me.CmdSvuotaM = New DevComponents.DotNetBar.ButtonX()
        Me.CmdCercaM = New DevComponents.DotNetBar.ButtonX()
        Me.CK_PAGATA = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GrBoxLibriCerca = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.CmdCercaLibri = New DevComponents.DotNetBar.ButtonX()
        Me.Ck_ScaricaMAG = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.UAnagraficaCli = New Calriria.ucAnagraficaCli()
        Me.GrDatiFattura.SuspendLayout()
        CType(Me.iFattura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DOGGI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrArticolo.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQTA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVElencoClienti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.GrBoxLibriCerca.SuspendLayout()
        Me.SuspendLayout()
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(6, 86)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(959, 10)
        Me.Line1.TabIndex = 1
        Me.Line1.Text = "Line1"
        '
        'GrDatiFattura
        '
        Me.GrDatiFattura.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GrDatiFattura.CanvasColor = System.Drawing.Color.Transparent
        Me.GrDatiFattura.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrDatiFattura.Controls.Add(Me.LabelX9)
        Me.GrDatiFattura.Controls.Add(Me.iFattura)
        Me.GrDatiFattura.Controls.Add(Me.OpAutomaticoLoc)
        Me.GrDatiFattura.Controls.Add(Me.opManule)
        Me.GrDatiFattura.Controls.Add(Me.LabelX1)
        Me.GrDatiFattura.Controls.Add(Me.DOGGI)
        Me.GrDatiFattura.Controls.Add(Me.LabelX2)
        Me.GrDatiFattura.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrDatiFattura.Location = New System.Drawing.Point(3, 2)
        Me.GrDatiFattura.Name = "GrDatiFattura"
        Me.GrDatiFattura.Size = New System.Drawing.Size(217, 77)
        '
        '
        '
        Me.GrDatiFattura.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GrDatiFattura.Style.BackColorGradientAngle = 90
        Me.GrDatiFattura.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GrDatiFattura.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrDatiFattura.Style.BorderBottomWidth = 1
        Me.GrDatiFattura.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GrDatiFattura.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrDatiFattura.Style.BorderLeftWidth = 1
        Me.GrDatiFattura.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrDatiFattura.Style.BorderRightWidth = 1
        Me.GrDatiFattura.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrDatiFattura.Style.BorderTopWidth = 1
        Me.GrDatiFattura.Style.CornerDiameter = 4
        Me.GrDatiFattura.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrDatiFattura.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GrDatiFattura.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GrDatiFattura.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrDatiFattura.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrDatiFattura.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrDatiFattura.TabIndex = 9
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.Image = CType(resources.GetObject("LabelX9.Image"), System.Drawing.Image)
        Me.LabelX9.Location = New System.Drawing.Point(6, 3)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(202, 18)
        Me.LabelX9.TabIndex = 11
        Me.LabelX9.Text = "Dati Fatturazione"
        '
        'iFattura
        '
        '
        '
        '
        Me.iFattura.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iFattura.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.iFattura.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iFattura.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iFattura.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iFattura.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iFattura.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iFattura.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iFattura.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iFattura.Location = New System.Drawing.Point(40, 25)
        Me.iFattura.MinValue = 0
        Me.iFattura.Name = "iFattura"
        Me.iFattura.Size = New System.Drawing.Size(55, 21)
        Me.iFattura.TabIndex = 10
        '
        'OpAutomaticoLoc
        '
        Me.OpAutomaticoLoc.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.OpAutomaticoLoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OpAutomaticoLoc.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OpAutomaticoLoc.Checked = True
        Me.OpAutomaticoLoc.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.OpAutomaticoLoc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OpAutomaticoLoc.CheckValue = "Y"
        Me.OpAutomaticoLoc.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpAutomaticoLoc.Location = New System.Drawing.Point(6, 50)
        Me.OpAutomaticoLoc.Name = "OpAutomaticoLoc"
        Me.OpAutomaticoLoc.Size = New System.Drawing.Size(92, 18)
        Me.OpAutomaticoLoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.OpAutomaticoLoc.TabIndex = 8
        Me.OpAutomaticoLoc.Text = "Automatico "
        Me.OpAutomaticoLoc.TextColor = System.Drawing.Color.Navy
        '
        'opManule
        '
        Me.opManule.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.opManule.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opManule.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opManule.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.opManule.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opManule.Location = New System.Drawing.Point(122, 50)
        Me.opManule.Name = "opManule"
        Me.opManule.Size = New System.Drawing.Size(82, 18)
        Me.opManule.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opManule.TabIndex = 9
        Me.opManule.Text = "Manuale"
        Me.opManule.TextColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.opManule.ThreeState = True
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(6, 26)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(28, 18)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Num."
        '
        'DOGGI
        '
        '
        '
        '
        Me.DOGGI.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DOGGI.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.DOGGI.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DOGGI.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DOGGI.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DOGGI.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DOGGI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DOGGI.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DOGGI.ButtonDropDown.Visible = True
        Me.DOGGI.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOGGI.IsPopupCalendarOpen = False
        Me.DOGGI.Location = New System.Drawing.Point(127, 25)
        '
        '
        '
        Me.DOGGI.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DOGGI.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DOGGI.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DOGGI.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DOGGI.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DOGGI.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DOGGI.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DOGGI.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DOGGI.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DOGGI.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DOGGI.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DOGGI.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DOGGI.MonthCalendar.DisplayMonth = New Date(2012, 1, 1, 0, 0, 0, 0)
        Me.DOGGI.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DOGGI.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DOGGI.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DOGGI.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DOGGI.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DOGGI.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DOGGI.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DOGGI.MonthCalendar.TodayButtonVisible = True
        Me.DOGGI.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DOGGI.Name = "DOGGI"
        Me.DOGGI.Size = New System.Drawing.Size(81, 21)
        Me.DOGGI.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.DOGGI.TabIndex = 7
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(104, 26)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(19, 18)
        Me.LabelX2.TabIndex = 6
        Me.LabelX2.Text = "Del"
        '
        'GrArticolo
        '
        Me.GrArticolo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GrArticolo.CanvasColor = System.Drawing.Color.Transparent
        Me.GrArticolo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrArticolo.Controls.Add(Me.TxtIvaDescr)
        Me.GrArticolo.Controls.Add(Me.PictureBox4)
        Me.GrArticolo.Controls.Add(Me.DIva)
        Me.GrArticolo.Controls.Add(Me.LabelX6)
        Me.GrArticolo.Controls.Add(Me.CmdOk)
        Me.GrArticolo.Controls.Add(Me.txtServizio)
        Me.GrArticolo.Controls.Add(Me.LabelX5)
        Me.GrArticolo.Controls.Add(Me.PictureBox1)
        Me.GrArticolo.Controls.Add(Me.Dprezzo)
        Me.GrArticolo.Controls.Add(Me.LabelX4)
        Me.GrArticolo.Controls.Add(Me.iQTA)
        Me.GrArticolo.Controls.Add(Me.LabelX3)
        Me.GrArticolo.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrArticolo.Location = New System.Drawing.Point(3, 92)
        Me.GrArticolo.Name = "GrArticolo"
        Me.GrArticolo.Size = New System.Drawing.Size(813, 72)
        '
        '
        '
        Me.GrArticolo.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GrArticolo.Style.BackColorGradientAngle = 90
        Me.GrArticolo.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GrArticolo.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrArticolo.Style.BorderBottomWidth = 1
        Me.GrArticolo.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GrArticolo.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrArticolo.Style.BorderLeftWidth = 1
        Me.GrArticolo.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrArticolo.Style.BorderRightWidth = 1
        Me.GrArticolo.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrArticolo.Style.BorderTopWidth = 1
        Me.GrArticolo.Style.CornerDiameter = 4
        Me.GrArticolo.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrArticolo.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GrArticolo.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GrArticolo.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrArticolo.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrArticolo.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrArticolo.TabIndex = 72
        Me.GrArticolo.Text = "Dati Articolo"
        '
        'TxtIvaDescr
        '
        Me.TxtIvaDescr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtIvaDescr.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtIvaDescr.Border.BorderColor = System.Drawing.Color.Navy
        Me.TxtIvaDescr.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtIvaDescr.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtIvaDescr.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtIvaDescr.Border.Class = "TextBoxBorder"
        Me.TxtIvaDescr.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtIvaDescr.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIvaDescr.Location = New System.Drawing.Point(477, 2)
        Me.TxtIvaDescr.Name = "TxtIvaDescr"
        Me.TxtIvaDescr.Size = New System.Drawing.Size(266, 22)
        Me.TxtIvaDescr.TabIndex = 3
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(452, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(18, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 75
        Me.PictureBox4.TabStop = False
        '
        'DIva
        '
        '
        '
        '
        Me.DIva.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DIva.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.DIva.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DIva.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DIva.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DIva.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DIva.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DIva.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.DIva.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIva.Increment = 1.0R
        Me.DIva.Location = New System.Drawing.Point(400, 2)
        Me.DIva.MaxValue = 100.0R
        Me.DIva.MinValue = 0.0R
        Me.DIva.Name = "DIva"
        Me.DIva.Size = New System.Drawing.Size(46, 22)
        Me.DIva.TabIndex = 2
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(305, 4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(89, 18)
        Me.LabelX6.TabIndex = 73
        Me.LabelX6.Text = "Aliquota Iva :"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'CmdOk
        '
        Me.CmdOk.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOk.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdOk.HoverImage = CType(resources.GetObject("CmdOk.HoverImage"), System.Drawing.Image)
        Me.CmdOk.Image = CType(resources.GetObject("CmdOk.Image"), System.Drawing.Image)
        Me.CmdOk.ImageTextSpacing = 10
        Me.CmdOk.Location = New System.Drawing.Point(749, 2)
        Me.CmdOk.Name = "CmdOk"
        Me.CmdOk.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdOk.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F3)
        Me.CmdOk.Size = New System.Drawing.Size(49, 49)
        Me.CmdOk.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdOk.TabIndex = 5
        Me.CmdOk.Tag = ""
        '
        'txtServizio
        '
        Me.txtServizio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServizio.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtServizio.Border.BorderColor = System.Drawing.Color.Navy
        Me.txtServizio.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtServizio.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtServizio.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.txtServizio.Border.Class = "TextBoxBorder"
        Me.txtServizio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtServizio.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtServizio.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServizio.Location = New System.Drawing.Point(127, 29)
        Me.txtServizio.Name = "txtServizio"
        Me.txtServizio.Size = New System.Drawing.Size(616, 22)
        Me.txtServizio.TabIndex = 4
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(8, 30)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(115, 21)
        Me.LabelX5.TabIndex = 6
        Me.LabelX5.Text = "Desrizione Articolo :"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(280, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(19, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Dprezzo
        '
        '
        '
        '
        Me.Dprezzo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Dprezzo.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.Dprezzo.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Dprezzo.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Dprezzo.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.Dprezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Dprezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.Dprezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Dprezzo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dprezzo.Increment = 1.0R
        Me.Dprezzo.Location = New System.Drawing.Point(203, 2)
        Me.Dprezzo.Name = "Dprezzo"
        Me.Dprezzo.Size = New System.Drawing.Size(71, 22)
        Me.Dprezzo.TabIndex = 1
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.Location = New System.Drawing.Point(122, 3)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(79, 20)
        Me.LabelX4.TabIndex = 4
        Me.LabelX4.Text = "P.zzo Unit. :"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'iQTA
        '
        '
        '
        '
        Me.iQTA.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iQTA.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.iQTA.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iQTA.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iQTA.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iQTA.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQTA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iQTA.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQTA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iQTA.Location = New System.Drawing.Point(58, 2)
        Me.iQTA.Name = "iQTA"
        Me.iQTA.Size = New System.Drawing.Size(55, 22)
        Me.iQTA.TabIndex = 0
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(10, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(42, 18)
        Me.LabelX3.TabIndex = 1
        Me.LabelX3.Text = "Q.ta :"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Line2
        '
        Me.Line2.Location = New System.Drawing.Point(7, 170)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(907, 0)
        Me.Line2.TabIndex = 73
        Me.Line2.Text = "Line2"
        '
        'DGVElencoClienti
        '
        Me.DGVElencoClienti.AllowUserToAddRows = False
        Me.DGVElencoClienti.AllowUserToDeleteRows = False
        CellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        CellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellStyle1.ForeColor = System.Drawing.Color.Navy
        CellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        CellStyle1.SelectionForeColor = System.Drawing.Color.Navy
        CellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVElencoClienti.AlternatingRowsDefaultCellStyle = CellStyle1
        Me.DGVElencoClienti.BackgroundColor = System.Drawing.Color.White
        Me.DGVElencoClienti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        CellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CellStyle2.BackColor = System.Drawing.SystemColors.Window
        CellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        CellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        CellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        CellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVElencoClienti.DefaultCellStyle = CellStyle2
        Me.DGVElencoClienti.Location = New System.Drawing.Point(3, 170)
        Me.DGVElencoClienti.MultiSelect = False
        Me.DGVElencoClienti.Name = "DGVElencoClienti"
        Me.DGVElencoClienti.ReadOnly = True
        CellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        CellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellStyle3.ForeColor = System.Drawing.Color.Navy
        CellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        CellStyle3.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVElencoClienti.RowsDefaultCellStyle = CellStyle3
        Me.DGVElencoClienti.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVElencoClienti.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVElencoClienti.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.DGVElencoClienti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DGVElencoClienti.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVElencoClienti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVElencoClienti.Size = New System.Drawing.Size(817, 334)
        Me.DGVElencoClienti.TabIndex = 190
        '
        'CmdDelRiga
        '
        Me.CmdDelRiga.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdDelRiga.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdDelRiga.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdDelRiga.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDelRiga.HoverImage = CType(resources.GetObject("CmdDelRiga.HoverImage"), System.Drawing.Image)
        Me.CmdDelRiga.Image = CType(resources.GetObject("CmdDelRiga.Image"), System.Drawing.Image)
        Me.CmdDelRiga.Location = New System.Drawing.Point(677, 287)
        Me.CmdDelRiga.Name = "CmdDelRiga"
        Me.CmdDelRiga.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdDelRiga.Size = New System.Drawing.Size(141, 46)
        Me.CmdDelRiga.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdDelRiga.TabIndex = 199
        Me.CmdDelRiga.Text = "Cancella Riga"
        Me.CmdDelRiga.TextColor = System.Drawing.Color.Maroon
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.LabelX8)
        Me.GroupPanel2.Controls.Add(Me.LblTot)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel2.Location = New System.Drawing.Point(675, 400)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(141, 55)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 198
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX8.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.LabelX8.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(5, 3)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(126, 15)
        Me.LabelX8.TabIndex = 8
        Me.LabelX8.Text = "Totale Iva inclusa"
        Me.LabelX8.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LblTot
        '
        Me.LblTot.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LblTot.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblTot.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTot.Image = CType(resources.GetObject("LblTot.Image"), System.Drawing.Image)
        Me.LblTot.Location = New System.Drawing.Point(6, 24)
        Me.LblTot.Name = "LblTot"
        Me.LblTot.PaddingRight = 5
        Me.LblTot.Size = New System.Drawing.Size(126, 22)
        Me.LblTot.TabIndex = 7
        Me.LblTot.Text = "0,00"
        Me.LblTot.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblIva
        '
        Me.lblIva.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblIva.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIva.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIva.Image = CType(resources.GetObject("lblIva.Image"), System.Drawing.Image)
        Me.lblIva.Location = New System.Drawing.Point(3, 22)
        Me.lblIva.Name = "lblIva"
        Me.lblIva.PaddingRight = 5
        Me.lblIva.Size = New System.Drawing.Size(127, 18)
        Me.lblIva.TabIndex = 2
        Me.lblIva.Text = "0,00"
        Me.lblIva.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX7)
        Me.GroupPanel1.Controls.Add(Me.lblIva)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPanel1.Location = New System.Drawing.Point(677, 339)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(141, 55)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 197
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.LabelX7.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(4, 3)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(126, 15)
        Me.LabelX7.TabIndex = 3
        Me.LabelX7.Text = "Totale imponibile"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(677, 461)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdEsci.Size = New System.Drawing.Size(141, 43)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsci.TabIndex = 196
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Maroon
        '
        'CmdElabora
        '
        Me.CmdElabora.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdElabora.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdElabora.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdElabora.Enabled = False
        Me.CmdElabora.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdElabora.HoverImage = CType(resources.GetObject("CmdElabora.HoverImage"), System.Drawing.Image)
        Me.CmdElabora.Image = CType(resources.GetObject("CmdElabora.Image"), System.Drawing.Image)
        Me.CmdElabora.Location = New System.Drawing.Point(677, 236)
        Me.CmdElabora.Name = "CmdElabora"
        Me.CmdElabora.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdElabora.Size = New System.Drawing.Size(141, 45)
        Me.CmdElabora.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdElabora.TabIndex = 195
        Me.CmdElabora.Text = "ELABORA"
        Me.CmdElabora.TextColor = System.Drawing.Color.Navy
        '
        'CmdSvuotaM
        '
        Me.CmdSvuotaM.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdSvuotaM.BackColor = System.Drawing.Color.Transparent
        Me.CmdSvuotaM.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdSvuotaM.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSvuotaM.HoverImage = CType(resources.GetObject("CmdSvuotaM.HoverImage"), System.Drawing.Image)
        Me.CmdSvuotaM.Image = CType(resources.GetObject("CmdSvuotaM.Image"), System.Drawing.Image)
        Me.CmdSvuotaM.ImageTextSpacing = 2
        Me.CmdSvuotaM.Location = New System.Drawing.Point(874, 44)
        Me.CmdSvuotaM.Name = "CmdSvuotaM"
        Me.CmdSvuotaM.PressedImage = CType(resources.GetObject("CmdSvuotaM.PressedImage"), System.Drawing.Image)
        Me.CmdSvuotaM.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdSvuotaM.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F4)
        Me.CmdSvuotaM.Size = New System.Drawing.Size(91, 37)
        Me.CmdSvuotaM.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdSvuotaM.TabIndex = 200
        Me.CmdSvuotaM.Tag = " "
        Me.CmdSvuotaM.Text = "Svuota"
        Me.CmdSvuotaM.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.CmdSvuotaM.TextColor = System.Drawing.Color.Maroon
        Me.CmdSvuotaM.Tooltip = "Clicca Per svuotare i dati del Mittente selezionato"
        '
        'CmdCercaM
        '
        Me.CmdCercaM.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdCercaM.BackColor = System.Drawing.Color.Transparent
        Me.CmdCercaM.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdCercaM.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCercaM.HoverImage = CType(resources.GetObject("CmdCercaM.HoverImage"), System.Drawing.Image)
        Me.CmdCercaM.Image = CType(resources.GetObject("CmdCercaM.Image"), System.Drawing.Image)
        Me.CmdCercaM.ImageTextSpacing = 5
        Me.CmdCercaM.Location = New System.Drawing.Point(874, 2)
        Me.CmdCercaM.Name = "CmdCercaM"
        Me.CmdCercaM.PressedImage = CType(resources.GetObject("CmdCercaM.PressedImage"), System.Drawing.Image)
        Me.CmdCercaM.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdCercaM.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F5)
        Me.CmdCercaM.Size = New System.Drawing.Size(91, 37)
        Me.CmdCercaM.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdCercaM.TabIndex = 201
        Me.CmdCercaM.Tag = " "
        Me.CmdCercaM.Text = "Cerca"
        Me.CmdCercaM.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        Me.CmdCercaM.TextColor = System.Drawing.Color.Navy
        Me.CmdCercaM.Tooltip = "Cerca un Mittente. "
        '
        'CK_PAGATA
        '
        Me.CK_PAGATA.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CK_PAGATA.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CK_PAGATA.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.CK_PAGATA.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CK_PAGATA.Location = New System.Drawing.Point(830, 205)
        Me.CK_PAGATA.Name = "CK_PAGATA"
        Me.CK_PAGATA.Size = New System.Drawing.Size(135, 25)
        Me.CK_PAGATA.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CK_PAGATA.TabIndex = 202
        Me.CK_PAGATA.Text = "PAGATA"
        Me.CK_PAGATA.TextColor = System.Drawing.Color.Red
        '
        'GrBoxLibriCerca
        '
        Me.GrBoxLibriCerca.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.GrBoxLibriCerca.CanvasColor = System.Drawing.Color.Transparent
        Me.GrBoxLibriCerca.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBoxLibriCerca.Controls.Add(Me.CmdCercaLibri)
        Me.GrBoxLibriCerca.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBoxLibriCerca.Location = New System.Drawing.Point(819, 101)
        Me.GrBoxLibriCerca.Name = "GrBoxLibriCerca"
        Me.GrBoxLibriCerca.Size = New System.Drawing.Size(146, 63)
        '
        '
        '
        Me.GrBoxLibriCerca.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GrBoxLibriCerca.Style.BackColorGradientAngle = 90
        Me.GrBoxLibriCerca.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GrBoxLibriCerca.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBoxLibriCerca.Style.BorderBottomWidth = 1
        Me.GrBoxLibriCerca.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GrBoxLibriCerca.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBoxLibriCerca.Style.BorderLeftWidth = 1
        Me.GrBoxLibriCerca.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBoxLibriCerca.Style.BorderRightWidth = 1
        Me.GrBoxLibriCerca.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBoxLibriCerca.Style.BorderTopWidth = 1
        Me.GrBoxLibriCerca.Style.CornerDiameter = 4
        Me.GrBoxLibriCerca.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrBoxLibriCerca.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GrBoxLibriCerca.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GrBoxLibriCerca.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrBoxLibriCerca.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrBoxLibriCerca.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBoxLibriCerca.TabIndex = 203
        '
        'CmdCercaLibri
        '
        Me.CmdCercaLibri.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdCercaLibri.BackColor = System.Drawing.Color.Transparent
        Me.CmdCercaLibri.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdCercaLibri.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCercaLibri.HoverImage = CType(resources.GetObject("CmdCercaLibri.HoverImage"), System.Drawing.Image)
        Me.CmdCercaLibri.Image = CType(resources.GetObject("CmdCercaLibri.Image"), System.Drawing.Image)
        Me.CmdCercaLibri.ImageTextSpacing = 10
        Me.CmdCercaLibri.Location = New System.Drawing.Point(8, 3)
        Me.CmdCercaLibri.Name = "CmdCercaLibri"
        Me.CmdCercaLibri.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdCercaLibri.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.F6)
        Me.CmdCercaLibri.Size = New System.Drawing.Size(129, 51)
        Me.CmdCercaLibri.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdCercaLibri.TabIndex = 202
        Me.CmdCercaLibri.Tag = " "
        Me.CmdCercaLibri.Text = "Inserisci Libri " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "da Archivio" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CmdCercaLibri.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        Me.CmdCercaLibri.TextColor = System.Drawing.Color.Navy
        Me.CmdCercaLibri.Tooltip = "Cerca un Mittente. "
        '
        'Ck_ScaricaMAG
        '
        Me.Ck_ScaricaMAG.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.Ck_ScaricaMAG.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_ScaricaMAG.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.Ck_ScaricaMAG.Enabled = False
        Me.Ck_ScaricaMAG.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_ScaricaMAG.Location = New System.Drawing.Point(830, 170)
        Me.Ck_ScaricaMAG.Name = "Ck_ScaricaMAG"
        Me.Ck_ScaricaMAG.Size = New System.Drawing.Size(135, 25)
        Me.Ck_ScaricaMAG.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Ck_ScaricaMAG.TabIndex = 204
        Me.Ck_ScaricaMAG.Text = "SCARICA MAG."
        Me.Ck_ScaricaMAG.TextColor = System.Drawing.Color.Red
        '
        'UAnagraficaCli
        '
        Me.UAnagraficaCli.BackColor = System.Drawing.Color.Transparent
        Me.UAnagraficaCli.Location = New System.Drawing.Point(226, 2)
        Me.UAnagraficaCli.Name = "UAnagraficaCli"
        Me.UAnagraficaCli.SetExecRaiseEvent = False
        Me.UAnagraficaCli.SetTipoOperazione = ""
        Me.UAnagraficaCli.Size = New System.Drawing.Size(642, 79)
        Me.UAnagraficaCli.TabIndex = 0
        '
        'FrmAddFatturazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 505)
        Me.ControlBox = False
        Me.Controls.Add(Me.Ck_ScaricaMAG)
        Me.Controls.Add(Me.GrBoxLibriCerca)
        Me.Controls.Add(Me.CK_PAGATA)
        Me.Controls.Add(Me.CmdSvuotaM)
        Me.Controls.Add(Me.CmdCercaM)
        Me.Controls.Add(Me.CmdDelRiga)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.CmdElabora)
        Me.Controls.Add(Me.DGVElencoClienti)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.GrArticolo)
        Me.Controls.Add(Me.GrDatiFattura)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.UAnagraficaCli)
        Me.Controls.Add(Me.GroupPanel2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAddFatturazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuova Fattura"
        Me.GrDatiFattura.ResumeLayout(False)
        CType(Me.iFattura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DOGGI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrArticolo.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DIva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQTA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVElencoClienti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GrBoxLibriCerca.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UAnagraficaCli As ucAnagraficaCli
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents GrDatiFattura As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DOGGI As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents OpAutomaticoLoc As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opManule As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GrArticolo As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TxtIvaDescr As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents DIva As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmdOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtServizio As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Dprezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iQTA As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents DGVElencoClienti As System.Windows.Forms.DataGridView
    Friend WithEvents CmdDelRiga As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents lblIva As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdElabora As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdSvuotaM As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdCercaM As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CK_PAGATA As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents iFattura As DevComponents.Editors.IntegerInput
    Friend WithEvents GrBoxLibriCerca As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Ck_ScaricaMAG As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CmdCercaLibri As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LblTot As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
End Class
