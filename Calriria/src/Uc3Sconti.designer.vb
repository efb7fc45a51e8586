<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Uc3Sconti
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Uc3Sconti))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.ESconto3 = New DevComponents.Editors.DoubleInput
        Me.ESconto2 = New DevComponents.Editors.DoubleInput
        Me.ESconto1 = New DevComponents.Editors.DoubleInput
        Me.GrBox.SuspendLayout()
        CType(Me.ESconto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ESconto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ESconto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.LabelX3)
        Me.GrBox.Controls.Add(Me.LabelX2)
        Me.GrBox.Controls.Add(Me.LabelX1)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.ESconto3)
        Me.GrBox.Controls.Add(Me.ESconto2)
        Me.GrBox.Controls.Add(Me.ESconto1)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.IsShadowEnabled = True
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(249, 67)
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
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrBox.TabIndex = 139
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Image = CType(resources.GetObject("LabelX3.Image"), System.Drawing.Image)
        Me.LabelX3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX3.Location = New System.Drawing.Point(59, 45)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(83, 17)
        Me.LabelX3.TabIndex = 285
        Me.LabelX3.Text = "<b>3° </b>Sconto"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX2.Location = New System.Drawing.Point(59, 23)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(83, 17)
        Me.LabelX2.TabIndex = 284
        Me.LabelX2.Text = "<b>2° </b>Sconto"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX1.Location = New System.Drawing.Point(59, 1)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(83, 17)
        Me.LabelX1.TabIndex = 283
        Me.LabelX1.Text = "<b>1° </b>Sconto"
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitolo.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderRightColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderRightWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(3, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(39, 58)
        Me.lblTitolo.TabIndex = 281
        Me.lblTitolo.Tag = ""
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'ESconto3
        '
        '
        '
        '
        Me.ESconto3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ESconto3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ESconto3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ESconto3.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.ESconto3.DisabledForeColor = System.Drawing.Color.Navy
        Me.ESconto3.Increment = 1
        Me.ESconto3.Location = New System.Drawing.Point(159, 42)
        Me.ESconto3.MaxValue = 100
        Me.ESconto3.MinValue = 0
        Me.ESconto3.Name = "ESconto3"
        Me.ESconto3.Size = New System.Drawing.Size(79, 21)
        Me.ESconto3.TabIndex = 2
        '
        'ESconto2
        '
        '
        '
        '
        Me.ESconto2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ESconto2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ESconto2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ESconto2.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.ESconto2.DisabledForeColor = System.Drawing.Color.Navy
        Me.ESconto2.Increment = 1
        Me.ESconto2.Location = New System.Drawing.Point(159, 21)
        Me.ESconto2.MaxValue = 100
        Me.ESconto2.MinValue = 0
        Me.ESconto2.Name = "ESconto2"
        Me.ESconto2.Size = New System.Drawing.Size(79, 21)
        Me.ESconto2.TabIndex = 1
        '
        'ESconto1
        '
        '
        '
        '
        Me.ESconto1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ESconto1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.ESconto1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ESconto1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.ESconto1.DisabledForeColor = System.Drawing.Color.Navy
        Me.ESconto1.Increment = 1
        Me.ESconto1.Location = New System.Drawing.Point(159, -1)
        Me.ESconto1.MaxValue = 100
        Me.ESconto1.MinValue = 0
        Me.ESconto1.Name = "ESconto1"
        Me.ESconto1.Size = New System.Drawing.Size(79, 21)
        Me.ESconto1.TabIndex = 0
        '
        'Uc3Sconti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "Uc3Sconti"
        Me.Size = New System.Drawing.Size(249, 67)
        Me.GrBox.ResumeLayout(False)
        CType(Me.ESconto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ESconto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ESconto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents ESconto1 As DevComponents.Editors.DoubleInput
    Friend WithEvents ESconto3 As DevComponents.Editors.DoubleInput
    Friend WithEvents ESconto2 As DevComponents.Editors.DoubleInput
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX

End Class
