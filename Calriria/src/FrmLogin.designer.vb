<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogin))
        Me.PMain = New DevComponents.DotNetBar.PanelEx
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.TxtPwd = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtLogin = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Rpassword = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.Rlogin = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.UsernameLabel = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdSalva = New DevComponents.DotNetBar.ButtonX
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.lblInfo = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.rCalriria = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.PanelExStato = New DevComponents.DotNetBar.PanelEx
        Me.lblstato = New System.Windows.Forms.Label
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.PMain.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelExStato.SuspendLayout()
        Me.SuspendLayout()
        '
        'PMain
        '
        Me.PMain.CanvasColor = System.Drawing.SystemColors.Control
        Me.PMain.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PMain.Controls.Add(Me.ReflectionImage1)
        Me.PMain.Controls.Add(Me.TxtPwd)
        Me.PMain.Controls.Add(Me.TxtLogin)
        Me.PMain.Controls.Add(Me.Rpassword)
        Me.PMain.Controls.Add(Me.Rlogin)
        Me.PMain.Controls.Add(Me.UsernameLabel)
        Me.PMain.Controls.Add(Me.Label2)
        Me.PMain.Controls.Add(Me.cmdSalva)
        Me.PMain.Controls.Add(Me.CmdEsci)
        Me.PMain.Controls.Add(Me.lblInfo)
        Me.PMain.Controls.Add(Me.PictureBox3)
        Me.PMain.Controls.Add(Me.PictureBox2)
        Me.PMain.Controls.Add(Me.PictureBox1)
        Me.PMain.Controls.Add(Me.rCalriria)
        Me.PMain.Controls.Add(Me.PanelExStato)
        Me.PMain.Controls.Add(Me.ReflectionLabel1)
        Me.PMain.DisabledBackColor = System.Drawing.Color.Empty
        Me.PMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PMain.Location = New System.Drawing.Point(0, 0)
        Me.PMain.Name = "PMain"
        Me.PMain.Size = New System.Drawing.Size(603, 281)
        Me.PMain.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PMain.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PMain.Style.BackgroundImage = CType(resources.GetObject("PMain.Style.BackgroundImage"), System.Drawing.Image)
        Me.PMain.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
        Me.PMain.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PMain.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PMain.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PMain.Style.GradientAngle = 90
        Me.PMain.TabIndex = 75
        '
        'ReflectionImage1
        '
        Me.ReflectionImage1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionImage1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(3, 7)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(80, 111)
        Me.ReflectionImage1.TabIndex = 94
        '
        'TxtPwd
        '
        Me.TxtPwd.BackColor = System.Drawing.Color.RoyalBlue
        '
        '
        '
        Me.TxtPwd.Border.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.TxtPwd.Border.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.TxtPwd.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtPwd.Border.BorderBottomColor = System.Drawing.Color.White
        Me.TxtPwd.Border.BorderColor = System.Drawing.Color.White
        Me.TxtPwd.Border.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Me.TxtPwd.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtPwd.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtPwd.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtPwd.Border.Class = "TextBoxBorder"
        Me.TxtPwd.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtPwd.DisabledBackColor = System.Drawing.Color.White
        Me.TxtPwd.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtPwd.FocusHighlightEnabled = True
        Me.TxtPwd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPwd.ForeColor = System.Drawing.Color.White
        Me.TxtPwd.Location = New System.Drawing.Point(86, 149)
        Me.TxtPwd.Name = "TxtPwd"
        Me.TxtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPwd.PreventEnterBeep = True
        Me.TxtPwd.Size = New System.Drawing.Size(291, 23)
        Me.TxtPwd.TabIndex = 93
        Me.TxtPwd.UseSystemPasswordChar = True
        Me.TxtPwd.WatermarkColor = System.Drawing.Color.Gainsboro
        Me.TxtPwd.WatermarkText = "Inserire la propria Password"
        '
        'TxtLogin
        '
        Me.TxtLogin.BackColor = System.Drawing.Color.RoyalBlue
        '
        '
        '
        Me.TxtLogin.Border.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.TxtLogin.Border.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.TxtLogin.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtLogin.Border.BorderBottomColor = System.Drawing.Color.White
        Me.TxtLogin.Border.BorderColor = System.Drawing.Color.White
        Me.TxtLogin.Border.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Me.TxtLogin.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtLogin.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtLogin.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtLogin.Border.Class = "TextBoxBorder"
        Me.TxtLogin.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtLogin.DisabledBackColor = System.Drawing.Color.White
        Me.TxtLogin.FocusHighlightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TxtLogin.FocusHighlightEnabled = True
        Me.TxtLogin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtLogin.ForeColor = System.Drawing.Color.White
        Me.TxtLogin.Location = New System.Drawing.Point(85, 88)
        Me.TxtLogin.Name = "TxtLogin"
        Me.TxtLogin.PreventEnterBeep = True
        Me.TxtLogin.Size = New System.Drawing.Size(291, 23)
        Me.TxtLogin.TabIndex = 92
        Me.TxtLogin.WatermarkColor = System.Drawing.Color.Gainsboro
        Me.TxtLogin.WatermarkText = "Inserire il Proprio Nome Utente"
        '
        'Rpassword
        '
        Me.Rpassword.BackColor = System.Drawing.Color.Transparent
        Me.Rpassword.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rpassword.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Rpassword.Image = CType(resources.GetObject("Rpassword.Image"), System.Drawing.Image)
        Me.Rpassword.Location = New System.Drawing.Point(13, 149)
        Me.Rpassword.Name = "Rpassword"
        Me.Rpassword.Size = New System.Drawing.Size(67, 32)
        Me.Rpassword.TabIndex = 91
        '
        'Rlogin
        '
        Me.Rlogin.BackColor = System.Drawing.Color.Transparent
        Me.Rlogin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Rlogin.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.Rlogin.Image = CType(resources.GetObject("Rlogin.Image"), System.Drawing.Image)
        Me.Rlogin.Location = New System.Drawing.Point(13, 88)
        Me.Rlogin.Name = "Rlogin"
        Me.Rlogin.Size = New System.Drawing.Size(67, 32)
        Me.Rlogin.TabIndex = 90
        '
        'UsernameLabel
        '
        Me.UsernameLabel.BackColor = System.Drawing.Color.Transparent
        Me.UsernameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UsernameLabel.ForeColor = System.Drawing.Color.Navy
        Me.UsernameLabel.Location = New System.Drawing.Point(83, 62)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(197, 23)
        Me.UsernameLabel.TabIndex = 89
        Me.UsernameLabel.Text = "Nome Utente"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(83, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(202, 23)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "Password"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSalva
        '
        Me.cmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSalva.BackColor = System.Drawing.Color.Transparent
        Me.cmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageTextSpacing = 10
        Me.cmdSalva.Location = New System.Drawing.Point(245, 178)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.cmdSalva.Size = New System.Drawing.Size(131, 39)
        Me.cmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdSalva.TabIndex = 85
        Me.cmdSalva.Text = "OK"
        Me.cmdSalva.Tooltip = "Conferma la selezione"
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImageTextSpacing = 10
        Me.CmdEsci.Location = New System.Drawing.Point(85, 178)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdEsci.Size = New System.Drawing.Size(131, 39)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmdEsci.TabIndex = 84
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.Tooltip = "Esci Dalla Selezione senza effettuare alcuna scelta "
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblInfo.Location = New System.Drawing.Point(3, 244)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(443, 25)
        Me.lblInfo.TabIndex = 83
        Me.lblInfo.Text = "<b><font size=""+6""><i>Inserimento </i><font color=""#B02B2C"">Credenziali Accesso " & _
            "</font></font></b>"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox3.Location = New System.Drawing.Point(531, 240)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(33, 29)
        Me.PictureBox3.TabIndex = 82
        Me.PictureBox3.TabStop = False
        Me.PictureBox3.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.Location = New System.Drawing.Point(493, 240)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 29)
        Me.PictureBox2.TabIndex = 81
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(459, 240)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(28, 29)
        Me.PictureBox1.TabIndex = 80
        Me.PictureBox1.TabStop = False
        '
        'rCalriria
        '
        Me.rCalriria.BackColor = System.Drawing.Color.Transparent
        Me.rCalriria.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.rCalriria.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.rCalriria.Image = CType(resources.GetObject("rCalriria.Image"), System.Drawing.Image)
        Me.rCalriria.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.rCalriria.Location = New System.Drawing.Point(391, 88)
        Me.rCalriria.Name = "rCalriria"
        Me.rCalriria.ReflectionEnabled = False
        Me.rCalriria.Size = New System.Drawing.Size(197, 129)
        Me.rCalriria.TabIndex = 78
        '
        'PanelExStato
        '
        Me.PanelExStato.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PanelExStato.CanvasColor = System.Drawing.Color.Transparent
        Me.PanelExStato.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelExStato.Controls.Add(Me.lblstato)
        Me.PanelExStato.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelExStato.Location = New System.Drawing.Point(388, 7)
        Me.PanelExStato.Name = "PanelExStato"
        Me.PanelExStato.Size = New System.Drawing.Size(203, 78)
        Me.PanelExStato.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExStato.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelExStato.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExStato.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExStato.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExStato.Style.GradientAngle = 90
        Me.PanelExStato.TabIndex = 72
        '
        'lblstato
        '
        Me.lblstato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblstato.Location = New System.Drawing.Point(6, 5)
        Me.lblstato.Name = "lblstato"
        Me.lblstato.Size = New System.Drawing.Size(191, 73)
        Me.lblstato.TabIndex = 14
        Me.lblstato.Text = "Inserire le proprie credenziali per cominciare a lavorare"
        '
        'ReflectionLabel1
        '
        Me.ReflectionLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ReflectionLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel1.Location = New System.Drawing.Point(85, 7)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(297, 56)
        Me.ReflectionLabel1.TabIndex = 3
        Me.ReflectionLabel1.Text = "<b><font size=""+6""><i>Inserimento </i><font color=""#B02B2C""> Credenziali Accesso " & _
            "</font></font></b>"
        '
        'FrmLogin
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(603, 281)
        Me.Controls.Add(Me.PMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmLogin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmLogin"
        Me.PMain.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelExStato.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PMain As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents cmdSalva As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblInfo As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rCalriria As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents PanelExStato As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblstato As System.Windows.Forms.Label
    Friend WithEvents Rpassword As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents Rlogin As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TxtLogin As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtPwd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
End Class
