<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddCaricoReso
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddCaricoReso))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.CmdCancellaRiga = New DevComponents.DotNetBar.ButtonX()
        Me.INumerazione = New DevComponents.Editors.IntegerInput()
        Me.CmdSchedaLibro = New System.Windows.Forms.Button()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.DDataDoc = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.CkCassa = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.TxtEditore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.HighlighterFocus = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelTitolo = New DevComponents.DotNetBar.LabelX()
        Me.txtISBN = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LblSoggetto = New DevComponents.DotNetBar.LabelX()
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Line_Carico = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.iQta3 = New DevComponents.Editors.IntegerInput()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.GrCarico = New System.Windows.Forms.GroupBox()
        Me.CmdCarico = New System.Windows.Forms.Button()
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.iQta2 = New DevComponents.Editors.IntegerInput()
        Me.iQta1 = New DevComponents.Editors.IntegerInput()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.dPrezzo = New DevComponents.Editors.DoubleInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.CmdSalva = New DevComponents.DotNetBar.ButtonX()
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.IGridCarico = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.PanelInfo = New DevComponents.DotNetBar.PanelEx()
        Me.RCarico = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.txtCliente = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        CType(Me.INumerazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DDataDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrCarico.SuspendLayout()
        CType(Me.iQta2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dPrezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGridCarico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdCancellaRiga
        '
        Me.CmdCancellaRiga.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdCancellaRiga.BackColor = System.Drawing.Color.Transparent
        Me.CmdCancellaRiga.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdCancellaRiga.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdCancellaRiga.Enabled = False
        Me.CmdCancellaRiga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCancellaRiga.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdCancellaRiga.HoverImage = CType(resources.GetObject("CmdCancellaRiga.HoverImage"), System.Drawing.Image)
        Me.CmdCancellaRiga.Image = CType(resources.GetObject("CmdCancellaRiga.Image"), System.Drawing.Image)
        Me.CmdCancellaRiga.ImageFixedSize = New System.Drawing.Size(24, 24)
        Me.CmdCancellaRiga.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdCancellaRiga.Location = New System.Drawing.Point(908, 224)
        Me.CmdCancellaRiga.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdCancellaRiga.Name = "CmdCancellaRiga"
        Me.CmdCancellaRiga.Size = New System.Drawing.Size(92, 71)
        Me.CmdCancellaRiga.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdCancellaRiga.TabIndex = 100
        Me.CmdCancellaRiga.Text = "Cancella Riga"
        Me.CmdCancellaRiga.TextColor = System.Drawing.Color.Maroon
        '
        'INumerazione
        '
        '
        '
        '
        Me.INumerazione.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.INumerazione.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.INumerazione.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.INumerazione.DisabledBackColor = System.Drawing.Color.WhiteSmoke
        Me.INumerazione.DisabledForeColor = System.Drawing.Color.Navy
        Me.INumerazione.Enabled = False
        Me.INumerazione.FocusHighlightEnabled = True
        Me.INumerazione.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.INumerazione.ForeColor = System.Drawing.Color.Navy
        Me.INumerazione.Location = New System.Drawing.Point(400, 38)
        Me.INumerazione.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.INumerazione.MinValue = 0
        Me.INumerazione.Name = "INumerazione"
        Me.INumerazione.Size = New System.Drawing.Size(79, 24)
        Me.INumerazione.TabIndex = 99
        Me.INumerazione.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Right
        '
        'CmdSchedaLibro
        '
        Me.CmdSchedaLibro.BackColor = System.Drawing.Color.Transparent
        Me.CmdSchedaLibro.Enabled = False
        Me.CmdSchedaLibro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSchedaLibro.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSchedaLibro.ForeColor = System.Drawing.Color.Navy
        Me.CmdSchedaLibro.Image = CType(resources.GetObject("CmdSchedaLibro.Image"), System.Drawing.Image)
        Me.CmdSchedaLibro.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdSchedaLibro.Location = New System.Drawing.Point(841, 50)
        Me.CmdSchedaLibro.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdSchedaLibro.Name = "CmdSchedaLibro"
        Me.CmdSchedaLibro.Size = New System.Drawing.Size(149, 59)
        Me.CmdSchedaLibro.TabIndex = 8
        Me.CmdSchedaLibro.Text = "Scheda " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "del Libro" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CmdSchedaLibro.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdSchedaLibro.UseVisualStyleBackColor = False
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX4.Location = New System.Drawing.Point(327, 38)
        Me.LabelX4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(91, 26)
        Me.LabelX4.TabIndex = 98
        Me.LabelX4.Text = "<b>N° Doc.</b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'DDataDoc
        '
        '
        '
        '
        Me.DDataDoc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DDataDoc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DDataDoc.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.DDataDoc.ButtonDropDown.Visible = True
        Me.DDataDoc.DisabledBackColor = System.Drawing.Color.WhiteSmoke
        Me.DDataDoc.FocusHighlightEnabled = True
        Me.DDataDoc.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DDataDoc.IsPopupCalendarOpen = False
        Me.DDataDoc.Location = New System.Drawing.Point(165, 37)
        Me.DDataDoc.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        '
        '
        '
        Me.DDataDoc.MonthCalendar.AnnuallyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DDataDoc.MonthCalendar.BackgroundStyle.BackColor = System.Drawing.SystemColors.Window
        Me.DDataDoc.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DDataDoc.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.DDataDoc.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.DDataDoc.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.DDataDoc.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.DDataDoc.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.DDataDoc.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.DDataDoc.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.DDataDoc.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.DDataDoc.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DDataDoc.MonthCalendar.DisplayMonth = New Date(2013, 3, 1, 0, 0, 0, 0)
        Me.DDataDoc.MonthCalendar.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DDataDoc.MonthCalendar.MarkedDates = New Date(-1) {}
        Me.DDataDoc.MonthCalendar.MonthlyMarkedDates = New Date(-1) {}
        '
        '
        '
        Me.DDataDoc.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.DDataDoc.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.DDataDoc.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.DDataDoc.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DDataDoc.MonthCalendar.TodayButtonVisible = True
        Me.DDataDoc.MonthCalendar.WeeklyMarkedDays = New System.DayOfWeek(-1) {}
        Me.DDataDoc.Name = "DDataDoc"
        Me.DDataDoc.Size = New System.Drawing.Size(149, 26)
        Me.DDataDoc.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.DDataDoc.TabIndex = 96
        Me.DDataDoc.WatermarkText = "Data Documento"
        '
        'CkCassa
        '
        Me.CkCassa.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkCassa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkCassa.Location = New System.Drawing.Point(163, 80)
        Me.CkCassa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CkCassa.Name = "CkCassa"
        Me.CkCassa.Size = New System.Drawing.Size(73, 28)
        Me.CkCassa.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CkCassa.TabIndex = 22
        Me.CkCassa.Text = "Cassa"
        Me.CkCassa.TextColor = System.Drawing.Color.Red
        Me.CkCassa.Visible = False
        '
        'TxtEditore
        '
        Me.TxtEditore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtEditore.Border.Class = "TextBoxBorder"
        Me.TxtEditore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEditore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtEditore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEditore.ForeColor = System.Drawing.Color.Black
        Me.TxtEditore.Location = New System.Drawing.Point(653, 17)
        Me.TxtEditore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtEditore.MaxLength = 50
        Me.TxtEditore.Name = "TxtEditore"
        Me.TxtEditore.ReadOnly = True
        Me.TxtEditore.Size = New System.Drawing.Size(337, 24)
        Me.TxtEditore.TabIndex = 20
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.DarkGreen
        Me.LabelX2.Location = New System.Drawing.Point(15, 36)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(152, 26)
        Me.LabelX2.TabIndex = 95
        Me.LabelX2.Text = "<b>Data Documento</b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'HighlighterFocus
        '
        Me.HighlighterFocus.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX10.ForeColor = System.Drawing.Color.Navy
        Me.LabelX10.Location = New System.Drawing.Point(589, 17)
        Me.LabelX10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(56, 22)
        Me.LabelX10.TabIndex = 19
        Me.LabelX10.Text = "Editore"
        '
        'LabelTitolo
        '
        Me.LabelTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTitolo.ForeColor = System.Drawing.Color.Red
        Me.LabelTitolo.Location = New System.Drawing.Point(15, 5)
        Me.LabelTitolo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.Size = New System.Drawing.Size(887, 26)
        Me.LabelTitolo.TabIndex = 1
        Me.LabelTitolo.Text = "<font color=""#FF0011""><b>CREAZIONE DOCUMENTO DI CARICO X RESO DA CLIENTE</b></font>" &
    ""
        '
        'txtISBN
        '
        '
        '
        '
        Me.txtISBN.BackColor = System.Drawing.Color.White
        Me.txtISBN.Border.Class = "TextBoxBorder"
        Me.txtISBN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtISBN.DisabledBackColor = System.Drawing.Color.White
        Me.txtISBN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISBN.ForeColor = System.Drawing.Color.Blue
        Me.txtISBN.Location = New System.Drawing.Point(87, 16)
        Me.txtISBN.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtISBN.MaxLength = 50
        Me.txtISBN.Name = "txtISBN"
        Me.txtISBN.Size = New System.Drawing.Size(168, 24)
        Me.txtISBN.TabIndex = 1
        Me.txtISBN.WatermarkText = "inserire Codice  Isbn "
        '
        'LblSoggetto
        '
        Me.LblSoggetto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblSoggetto.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSoggetto.ForeColor = System.Drawing.Color.DarkGreen
        Me.LblSoggetto.Location = New System.Drawing.Point(493, 39)
        Me.LblSoggetto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LblSoggetto.Name = "LblSoggetto"
        Me.LblSoggetto.Size = New System.Drawing.Size(72, 26)
        Me.LblSoggetto.TabIndex = 2
        Me.LblSoggetto.Text = "<b>Cliente</b>"
        '
        'TxtAutore
        '
        Me.TxtAutore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtAutore.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAutore.ForeColor = System.Drawing.Color.Black
        Me.TxtAutore.Location = New System.Drawing.Point(332, 16)
        Me.TxtAutore.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtAutore.MaxLength = 50
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.ReadOnly = True
        Me.TxtAutore.Size = New System.Drawing.Size(247, 24)
        Me.TxtAutore.TabIndex = 17
        '
        'Line_Carico
        '
        Me.Line_Carico.ForeColor = System.Drawing.Color.Navy
        Me.Line_Carico.Location = New System.Drawing.Point(13, 73)
        Me.Line_Carico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Line_Carico.Name = "Line_Carico"
        Me.Line_Carico.Size = New System.Drawing.Size(888, 12)
        Me.Line_Carico.TabIndex = 100
        Me.Line_Carico.Text = "Line1"
        '
        'LabelX9
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX9.ForeColor = System.Drawing.Color.Navy
        Me.LabelX9.Location = New System.Drawing.Point(480, 84)
        Me.LabelX9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(47, 25)
        Me.LabelX9.TabIndex = 16
        Me.LabelX9.Text = "Q.ta 3"
        '
        'LabelX8
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Navy
        Me.LabelX8.Location = New System.Drawing.Point(368, 82)
        Me.LabelX8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(49, 25)
        Me.LabelX8.TabIndex = 15
        Me.LabelX8.Text = "Q.ta 2"
        '
        'iQta3
        '
        '
        '
        '
        Me.iQta3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iQta3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iQta3.Location = New System.Drawing.Point(532, 84)
        Me.iQta3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iQta3.MinValue = 0
        Me.iQta3.Name = "iQta3"
        Me.iQta3.Size = New System.Drawing.Size(47, 24)
        Me.iQta3.TabIndex = 5
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsci.DisabledImage = CType(resources.GetObject("CmdEsci.DisabledImage"), System.Drawing.Image)
        Me.CmdEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdEsci.Location = New System.Drawing.Point(908, 492)
        Me.CmdEsci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(92, 71)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsci.TabIndex = 99
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'GrCarico
        '
        Me.GrCarico.BackColor = System.Drawing.Color.Transparent
        Me.GrCarico.Controls.Add(Me.CmdCarico)
        Me.GrCarico.Controls.Add(Me.CkCassa)
        Me.GrCarico.Controls.Add(Me.TxtTitolo)
        Me.GrCarico.Controls.Add(Me.CmdSchedaLibro)
        Me.GrCarico.Controls.Add(Me.TxtEditore)
        Me.GrCarico.Controls.Add(Me.LabelX10)
        Me.GrCarico.Controls.Add(Me.txtISBN)
        Me.GrCarico.Controls.Add(Me.TxtAutore)
        Me.GrCarico.Controls.Add(Me.LabelX9)
        Me.GrCarico.Controls.Add(Me.LabelX8)
        Me.GrCarico.Controls.Add(Me.iQta3)
        Me.GrCarico.Controls.Add(Me.iQta2)
        Me.GrCarico.Controls.Add(Me.iQta1)
        Me.GrCarico.Controls.Add(Me.LabelX7)
        Me.GrCarico.Controls.Add(Me.dPrezzo)
        Me.GrCarico.Controls.Add(Me.LabelX6)
        Me.GrCarico.Controls.Add(Me.LabelX5)
        Me.GrCarico.Controls.Add(Me.LabelX3)
        Me.GrCarico.Controls.Add(Me.LabelX1)
        Me.GrCarico.Location = New System.Drawing.Point(5, 92)
        Me.GrCarico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrCarico.Name = "GrCarico"
        Me.GrCarico.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GrCarico.Size = New System.Drawing.Size(992, 113)
        Me.GrCarico.TabIndex = 101
        Me.GrCarico.TabStop = False
        '
        'CmdCarico
        '
        Me.CmdCarico.BackColor = System.Drawing.Color.Transparent
        Me.CmdCarico.Enabled = False
        Me.CmdCarico.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdCarico.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCarico.ForeColor = System.Drawing.Color.DarkGreen
        Me.CmdCarico.Image = CType(resources.GetObject("CmdCarico.Image"), System.Drawing.Image)
        Me.CmdCarico.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdCarico.Location = New System.Drawing.Point(653, 54)
        Me.CmdCarico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdCarico.Name = "CmdCarico"
        Me.CmdCarico.Size = New System.Drawing.Size(151, 57)
        Me.CmdCarico.TabIndex = 23
        Me.CmdCarico.Text = "Carica" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Reso"
        Me.CmdCarico.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdCarico.UseVisualStyleBackColor = False
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.DisabledBackColor = System.Drawing.Color.White
        Me.TxtTitolo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Black
        Me.TxtTitolo.Location = New System.Drawing.Point(87, 49)
        Me.TxtTitolo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtTitolo.MaxLength = 50
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(492, 24)
        Me.TxtTitolo.TabIndex = 21
        '
        'iQta2
        '
        '
        '
        '
        Me.iQta2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iQta2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iQta2.Location = New System.Drawing.Point(419, 82)
        Me.iQta2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iQta2.MinValue = 0
        Me.iQta2.Name = "iQta2"
        Me.iQta2.Size = New System.Drawing.Size(47, 24)
        Me.iQta2.TabIndex = 4
        '
        'iQta1
        '
        '
        '
        '
        Me.iQta1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iQta1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iQta1.Location = New System.Drawing.Point(313, 82)
        Me.iQta1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.iQta1.MinValue = 0
        Me.iQta1.Name = "iQta1"
        Me.iQta1.Size = New System.Drawing.Size(47, 24)
        Me.iQta1.TabIndex = 3
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Navy
        Me.LabelX7.Location = New System.Drawing.Point(263, 82)
        Me.LabelX7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(55, 25)
        Me.LabelX7.TabIndex = 11
        Me.LabelX7.Text = "Q.ta 1"
        '
        'dPrezzo
        '
        '
        '
        '
        Me.dPrezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dPrezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dPrezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.dPrezzo.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dPrezzo.DisabledForeColor = System.Drawing.Color.Navy
        Me.dPrezzo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dPrezzo.Increment = 1.0R
        Me.dPrezzo.Location = New System.Drawing.Point(87, 82)
        Me.dPrezzo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dPrezzo.Name = "dPrezzo"
        Me.dPrezzo.Size = New System.Drawing.Size(68, 24)
        Me.dPrezzo.TabIndex = 2
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Navy
        Me.LabelX6.Location = New System.Drawing.Point(15, 82)
        Me.LabelX6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(72, 25)
        Me.LabelX6.TabIndex = 9
        Me.LabelX6.Text = "P.zzo (€)"
        '
        'LabelX5
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Navy
        Me.LabelX5.Location = New System.Drawing.Point(16, 49)
        Me.LabelX5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(49, 25)
        Me.LabelX5.TabIndex = 7
        Me.LabelX5.Text = "Titolo"
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Location = New System.Drawing.Point(263, 17)
        Me.LabelX3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(49, 21)
        Me.LabelX3.TabIndex = 5
        Me.LabelX3.Text = "Autore"
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(16, 14)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(49, 23)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "ISBN"
        '
        'CmdSalva
        '
        Me.CmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdSalva.BackColor = System.Drawing.Color.Transparent
        Me.CmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdSalva.Enabled = False
        Me.CmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdSalva.HoverImage = CType(resources.GetObject("CmdSalva.HoverImage"), System.Drawing.Image)
        Me.CmdSalva.Image = CType(resources.GetObject("CmdSalva.Image"), System.Drawing.Image)
        Me.CmdSalva.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdSalva.Location = New System.Drawing.Point(908, 402)
        Me.CmdSalva.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlS)
        Me.CmdSalva.Size = New System.Drawing.Size(93, 71)
        Me.CmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdSalva.TabIndex = 98
        Me.CmdSalva.Text = "SALVA"
        Me.CmdSalva.TextColor = System.Drawing.Color.DarkGreen
        '
        'CP_Caricamento
        '
        Me.CP_Caricamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CP_Caricamento.BackColor = System.Drawing.Color.Transparent
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Location = New System.Drawing.Point(307, 335)
        Me.CP_Caricamento.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(327, 121)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 97
        Me.CP_Caricamento.Visible = False
        '
        'IGridCarico
        '
        Me.IGridCarico.AllowUserToAddRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IGridCarico.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.IGridCarico.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.IGridCarico.DefaultCellStyle = DataGridViewCellStyle2
        Me.IGridCarico.EnableHeadersVisualStyles = False
        Me.IGridCarico.GridColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.IGridCarico.Location = New System.Drawing.Point(0, 224)
        Me.IGridCarico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.IGridCarico.Name = "IGridCarico"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.IGridCarico.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.IGridCarico.Size = New System.Drawing.Size(901, 340)
        Me.IGridCarico.TabIndex = 96
        '
        'PanelInfo
        '
        Me.PanelInfo.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelInfo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelInfo.Controls.Add(Me.RCarico)
        Me.PanelInfo.Controls.Add(Me.txtCliente)
        Me.PanelInfo.Controls.Add(Me.GrCarico)
        Me.PanelInfo.Controls.Add(Me.Line_Carico)
        Me.PanelInfo.Controls.Add(Me.INumerazione)
        Me.PanelInfo.Controls.Add(Me.LabelX4)
        Me.PanelInfo.Controls.Add(Me.DDataDoc)
        Me.PanelInfo.Controls.Add(Me.LabelX2)
        Me.PanelInfo.Controls.Add(Me.LblSoggetto)
        Me.PanelInfo.Controls.Add(Me.LabelTitolo)
        Me.PanelInfo.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelInfo.Location = New System.Drawing.Point(0, 0)
        Me.PanelInfo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(999, 217)
        Me.PanelInfo.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelInfo.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelInfo.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelInfo.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelInfo.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelInfo.Style.GradientAngle = 90
        Me.PanelInfo.TabIndex = 95
        '
        'RCarico
        '
        Me.RCarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RCarico.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RCarico.Image = CType(resources.GetObject("RCarico.Image"), System.Drawing.Image)
        Me.RCarico.Location = New System.Drawing.Point(904, 5)
        Me.RCarico.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RCarico.Name = "RCarico"
        Me.RCarico.Size = New System.Drawing.Size(92, 90)
        Me.RCarico.TabIndex = 103
        '
        'txtCliente
        '
        Me.txtCliente.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtCliente.Border.Class = "TextBoxBorder"
        Me.txtCliente.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.txtCliente.ButtonCustom.Image = CType(resources.GetObject("txtCliente.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtCliente.ButtonCustom.Visible = True
        '
        '
        '
        Me.txtCliente.ButtonCustom2.Image = CType(resources.GetObject("txtCliente.ButtonCustom2.Image"), System.Drawing.Image)
        Me.txtCliente.ButtonCustom2.Visible = True
        Me.txtCliente.DisabledBackColor = System.Drawing.Color.White
        Me.txtCliente.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.ForeColor = System.Drawing.Color.Blue
        Me.txtCliente.Location = New System.Drawing.Point(561, 39)
        Me.txtCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCliente.MaxLength = 50
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(340, 24)
        Me.txtCliente.TabIndex = 102
        Me.txtCliente.WatermarkText = "Carico x Reso "
        '
        'Timer_Avanzamento
        '
        '
        'FrmAddCaricoReso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 564)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdCancellaRiga)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.CmdSalva)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.IGridCarico)
        Me.Controls.Add(Me.PanelInfo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmAddCaricoReso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Carico per reso da Cliente"
        CType(Me.INumerazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DDataDoc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrCarico.ResumeLayout(False)
        CType(Me.iQta2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dPrezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGridCarico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdCancellaRiga As DevComponents.DotNetBar.ButtonX
    Friend WithEvents INumerazione As DevComponents.Editors.IntegerInput
    Friend WithEvents CmdSchedaLibro As System.Windows.Forms.Button
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DDataDoc As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents CkCassa As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TxtEditore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents HighlighterFocus As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtISBN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LblSoggetto As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Line_Carico As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iQta3 As DevComponents.Editors.IntegerInput
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GrCarico As System.Windows.Forms.GroupBox
    Friend WithEvents iQta2 As DevComponents.Editors.IntegerInput
    Friend WithEvents iQta1 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dPrezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmdSalva As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents IGridCarico As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents PanelInfo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCliente As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents RCarico As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents CmdCarico As System.Windows.Forms.Button
End Class
