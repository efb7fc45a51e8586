<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcSconti7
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcSconti7))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Tbl_Main = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.EVR = New DevComponents.Editors.DoubleInput
        Me.Label5 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.P1 = New System.Windows.Forms.PictureBox
        Me.EVar = New DevComponents.Editors.DoubleInput
        Me.ESco = New DevComponents.Editors.DoubleInput
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.EPsc = New DevComponents.Editors.DoubleInput
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.EDiz = New DevComponents.Editors.DoubleInput
        Me.Label3 = New System.Windows.Forms.Label
        Me.EUni = New DevComponents.Editors.DoubleInput
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ENar = New DevComponents.Editors.DoubleInput
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.GrBox.SuspendLayout()
        Me.Tbl_Main.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EVR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EVar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ESco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EPsc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EDiz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EUni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ENar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GrBox.Size = New System.Drawing.Size(620, 72)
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
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 140
        Me.GrBox.Text = " Sconti "
        '
        'Tbl_Main
        '
        Me.Tbl_Main.BackColor = System.Drawing.Color.Transparent
        Me.Tbl_Main.ColumnCount = 13
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tbl_Main.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tbl_Main.Controls.Add(Me.PictureBox8, 8, 1)
        Me.Tbl_Main.Controls.Add(Me.EVR, 7, 1)
        Me.Tbl_Main.Controls.Add(Me.Label5, 6, 1)
        Me.Tbl_Main.Controls.Add(Me.PictureBox5, 11, 0)
        Me.Tbl_Main.Controls.Add(Me.PictureBox4, 8, 0)
        Me.Tbl_Main.Controls.Add(Me.P1, 2, 0)
        Me.Tbl_Main.Controls.Add(Me.EVar, 7, 0)
        Me.Tbl_Main.Controls.Add(Me.ESco, 1, 0)
        Me.Tbl_Main.Controls.Add(Me.Label7, 0, 0)
        Me.Tbl_Main.Controls.Add(Me.PictureBox2, 5, 0)
        Me.Tbl_Main.Controls.Add(Me.EPsc, 4, 0)
        Me.Tbl_Main.Controls.Add(Me.Label12, 3, 0)
        Me.Tbl_Main.Controls.Add(Me.Label1, 6, 0)
        Me.Tbl_Main.Controls.Add(Me.Label2, 9, 0)
        Me.Tbl_Main.Controls.Add(Me.EDiz, 10, 0)
        Me.Tbl_Main.Controls.Add(Me.Label3, 0, 1)
        Me.Tbl_Main.Controls.Add(Me.EUni, 1, 1)
        Me.Tbl_Main.Controls.Add(Me.PictureBox6, 2, 1)
        Me.Tbl_Main.Controls.Add(Me.Label4, 3, 1)
        Me.Tbl_Main.Controls.Add(Me.ENar, 4, 1)
        Me.Tbl_Main.Controls.Add(Me.PictureBox7, 5, 1)
        Me.Tbl_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tbl_Main.Location = New System.Drawing.Point(0, 0)
        Me.Tbl_Main.Name = "Tbl_Main"
        Me.Tbl_Main.RowCount = 2
        Me.Tbl_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tbl_Main.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tbl_Main.Size = New System.Drawing.Size(614, 51)
        Me.Tbl_Main.TabIndex = 279
        '
        'PictureBox8
        '
        Me.PictureBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(438, 28)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 287
        Me.PictureBox8.TabStop = False
        '
        'EVR
        '
        '
        '
        '
        Me.EVR.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EVR.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EVR.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.EVR.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.EVR.DisabledForeColor = System.Drawing.Color.Navy
        Me.EVR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EVR.Increment = 1
        Me.EVR.Location = New System.Drawing.Point(344, 28)
        Me.EVR.MaxValue = 100
        Me.EVR.MinValue = 0
        Me.EVR.Name = "EVR"
        Me.EVR.ShowUpDown = True
        Me.EVR.Size = New System.Drawing.Size(88, 20)
        Me.EVR.TabIndex = 286
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Navy
        Me.Label5.Location = New System.Drawing.Point(312, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 26)
        Me.Label5.TabIndex = 285
        Me.Label5.Text = "V/R"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox5
        '
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(590, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(21, 19)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 282
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(438, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(21, 19)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 278
        Me.PictureBox4.TabStop = False
        '
        'P1
        '
        Me.P1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P1.Image = CType(resources.GetObject("P1.Image"), System.Drawing.Image)
        Me.P1.Location = New System.Drawing.Point(131, 3)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(21, 19)
        Me.P1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.P1.TabIndex = 236
        Me.P1.TabStop = False
        '
        'EVar
        '
        '
        '
        '
        Me.EVar.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EVar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EVar.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.EVar.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.EVar.DisabledForeColor = System.Drawing.Color.Navy
        Me.EVar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EVar.Increment = 1
        Me.EVar.Location = New System.Drawing.Point(344, 3)
        Me.EVar.MaxValue = 100
        Me.EVar.MinValue = 0
        Me.EVar.Name = "EVar"
        Me.EVar.ShowUpDown = True
        Me.EVar.Size = New System.Drawing.Size(88, 20)
        Me.EVar.TabIndex = 277
        '
        'ESco
        '
        '
        '
        '
        Me.ESco.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ESco.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ESco.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ESco.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.ESco.DisabledForeColor = System.Drawing.Color.Navy
        Me.ESco.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ESco.Increment = 1
        Me.ESco.Location = New System.Drawing.Point(37, 3)
        Me.ESco.MaxValue = 100
        Me.ESco.MinValue = 0
        Me.ESco.Name = "ESco"
        Me.ESco.ShowUpDown = True
        Me.ESco.Size = New System.Drawing.Size(88, 20)
        Me.ESco.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 25)
        Me.Label7.TabIndex = 237
        Me.Label7.Text = "Sco"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(285, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(21, 19)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 275
        Me.PictureBox2.TabStop = False
        '
        'EPsc
        '
        '
        '
        '
        Me.EPsc.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EPsc.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EPsc.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.EPsc.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.EPsc.DisabledForeColor = System.Drawing.Color.Navy
        Me.EPsc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EPsc.Increment = 1
        Me.EPsc.Location = New System.Drawing.Point(191, 3)
        Me.EPsc.MaxValue = 100
        Me.EPsc.MinValue = 0
        Me.EPsc.Name = "EPsc"
        Me.EPsc.ShowUpDown = True
        Me.EPsc.Size = New System.Drawing.Size(88, 20)
        Me.EPsc.TabIndex = 274
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Navy
        Me.Label12.Location = New System.Drawing.Point(158, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 25)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Psc"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(312, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 15)
        Me.Label1.TabIndex = 280
        Me.Label1.Text = "Var"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(465, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 25)
        Me.Label2.TabIndex = 281
        Me.Label2.Text = "Diz"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EDiz
        '
        '
        '
        '
        Me.EDiz.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EDiz.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EDiz.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.EDiz.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.EDiz.DisabledForeColor = System.Drawing.Color.Navy
        Me.EDiz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EDiz.Increment = 1
        Me.EDiz.Location = New System.Drawing.Point(496, 3)
        Me.EDiz.MaxValue = 100
        Me.EDiz.MinValue = 0
        Me.EDiz.Name = "EDiz"
        Me.EDiz.ShowUpDown = True
        Me.EDiz.Size = New System.Drawing.Size(88, 20)
        Me.EDiz.TabIndex = 278
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(3, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 26)
        Me.Label3.TabIndex = 283
        Me.Label3.Text = "Uni"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EUni
        '
        '
        '
        '
        Me.EUni.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EUni.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EUni.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.EUni.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.EUni.DisabledForeColor = System.Drawing.Color.Navy
        Me.EUni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EUni.Increment = 1
        Me.EUni.Location = New System.Drawing.Point(37, 28)
        Me.EUni.MaxValue = 100
        Me.EUni.MinValue = 0
        Me.EUni.Name = "EUni"
        Me.EUni.ShowUpDown = True
        Me.EUni.Size = New System.Drawing.Size(88, 20)
        Me.EUni.TabIndex = 284
        '
        'PictureBox6
        '
        Me.PictureBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(131, 28)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 285
        Me.PictureBox6.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(158, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 26)
        Me.Label4.TabIndex = 284
        Me.Label4.Text = "Nar"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ENar
        '
        '
        '
        '
        Me.ENar.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ENar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ENar.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ENar.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.ENar.DisabledForeColor = System.Drawing.Color.Navy
        Me.ENar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ENar.Increment = 1
        Me.ENar.Location = New System.Drawing.Point(191, 28)
        Me.ENar.MaxValue = 100
        Me.ENar.MinValue = 0
        Me.ENar.Name = "ENar"
        Me.ENar.ShowUpDown = True
        Me.ENar.Size = New System.Drawing.Size(88, 20)
        Me.ENar.TabIndex = 285
        '
        'PictureBox7
        '
        Me.PictureBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(285, 28)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(21, 20)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 286
        Me.PictureBox7.TabStop = False
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 0)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(200, 100)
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
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 12
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox1, 11, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(171, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 94)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 278
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(-1, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 236
        Me.PictureBox3.TabStop = False
        '
        'UcSconti7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcSconti7"
        Me.Size = New System.Drawing.Size(620, 72)
        Me.GrBox.ResumeLayout(False)
        Me.Tbl_Main.ResumeLayout(False)
        Me.Tbl_Main.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EVR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.P1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EVar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ESco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EPsc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EDiz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EUni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ENar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Tbl_Main As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents P1 As System.Windows.Forms.PictureBox
    Friend WithEvents EVar As DevComponents.Editors.DoubleInput
    Friend WithEvents ESco As DevComponents.Editors.DoubleInput
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents EPsc As DevComponents.Editors.DoubleInput
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents ENar As DevComponents.Editors.DoubleInput
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents EDiz As DevComponents.Editors.DoubleInput
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EUni As DevComponents.Editors.DoubleInput
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents EVR As DevComponents.Editors.DoubleInput
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
