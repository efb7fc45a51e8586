<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMessageBox
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMessageBox))
        Me.ImgListMSGBOX = New System.Windows.Forms.ImageList(Me.components)
        Me.lblTesto = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.Button_Positivo = New DevComponents.DotNetBar.ButtonX()
        Me.Button_Negativo = New DevComponents.DotNetBar.ButtonX()
        Me.RImage = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImgListMSGBOX
        '
        Me.ImgListMSGBOX.ImageStream = CType(resources.GetObject("ImgListMSGBOX.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImgListMSGBOX.TransparentColor = System.Drawing.Color.Transparent
        Me.ImgListMSGBOX.Images.SetKeyName(0, "Info-64.png")
        Me.ImgListMSGBOX.Images.SetKeyName(1, "Help-64.png")
        Me.ImgListMSGBOX.Images.SetKeyName(2, "Help-64.png")
        '
        'lblTesto
        '
        Me.lblTesto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTesto.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTesto.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTesto.Location = New System.Drawing.Point(84, 12)
        Me.lblTesto.Name = "lblTesto"
        Me.lblTesto.Size = New System.Drawing.Size(578, 234)
        Me.lblTesto.TabIndex = 9
        Me.lblTesto.Text = "LabelX1"
        Me.lblTesto.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lblTesto.WordWrap = True
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.Button_Positivo)
        Me.PanelEx1.Controls.Add(Me.Button_Negativo)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx1.Location = New System.Drawing.Point(0, 253)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(662, 81)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 11
        '
        'Button_Positivo
        '
        Me.Button_Positivo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Positivo.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.Button_Positivo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Positivo.HoverImage = CType(resources.GetObject("Button_Positivo.HoverImage"), System.Drawing.Image)
        Me.Button_Positivo.Image = CType(resources.GetObject("Button_Positivo.Image"), System.Drawing.Image)
        Me.Button_Positivo.ImageTextSpacing = 10
        Me.Button_Positivo.Location = New System.Drawing.Point(509, 9)
        Me.Button_Positivo.Name = "Button_Positivo"
        Me.Button_Positivo.Size = New System.Drawing.Size(150, 66)
        Me.Button_Positivo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Button_Positivo.TabIndex = 1
        Me.Button_Positivo.Text = "SI"
        Me.Button_Positivo.TextColor = System.Drawing.Color.DarkGreen
        '
        'Button_Negativo
        '
        Me.Button_Negativo.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.Button_Negativo.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.Button_Negativo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Negativo.HoverImage = CType(resources.GetObject("Button_Negativo.HoverImage"), System.Drawing.Image)
        Me.Button_Negativo.Image = CType(resources.GetObject("Button_Negativo.Image"), System.Drawing.Image)
        Me.Button_Negativo.ImageTextSpacing = 10
        Me.Button_Negativo.Location = New System.Drawing.Point(353, 9)
        Me.Button_Negativo.Name = "Button_Negativo"
        Me.Button_Negativo.Size = New System.Drawing.Size(150, 66)
        Me.Button_Negativo.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Button_Negativo.TabIndex = 2
        Me.Button_Negativo.Text = "NO"
        Me.Button_Negativo.TextColor = System.Drawing.Color.DarkRed
        '
        'RImage
        '
        Me.RImage.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RImage.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.RImage.Image = CType(resources.GetObject("RImage.Image"), System.Drawing.Image)
        Me.RImage.Location = New System.Drawing.Point(0, 12)
        Me.RImage.Name = "RImage"
        Me.RImage.Size = New System.Drawing.Size(78, 128)
        Me.RImage.TabIndex = 7
        '
        'FrmMessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(662, 334)
        Me.ControlBox = False
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.lblTesto)
        Me.Controls.Add(Me.RImage)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMessageBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmMessageBox"
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgListMSGBOX As System.Windows.Forms.ImageList
    Friend WithEvents lblTesto As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Button_Positivo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Button_Negativo As DevComponents.DotNetBar.ButtonX
    Friend WithEvents RImage As DevComponents.DotNetBar.Controls.ReflectionImage
End Class
