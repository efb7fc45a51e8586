<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImviaRichiesta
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImviaRichiesta))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.R_Question = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.LBL_scelta = New DevComponents.DotNetBar.LabelX
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line
        Me.RCliente = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.cmdAnnulla = New DevComponents.DotNetBar.ButtonX
        Me.Line3 = New DevComponents.DotNetBar.Controls.Line
        Me.cmdConferma = New DevComponents.DotNetBar.ButtonX
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.RInvioRichiesta = New DevComponents.DotNetBar.Controls.ReflectionLabel
        Me.ReflectionImage2 = New DevComponents.DotNetBar.Controls.ReflectionImage
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.R_Question)
        Me.GrBox.Controls.Add(Me.LBL_scelta)
        Me.GrBox.Controls.Add(Me.Line2)
        Me.GrBox.Controls.Add(Me.RCliente)
        Me.GrBox.Controls.Add(Me.cmdAnnulla)
        Me.GrBox.Controls.Add(Me.Line3)
        Me.GrBox.Controls.Add(Me.cmdConferma)
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.RInvioRichiesta)
        Me.GrBox.Controls.Add(Me.ReflectionImage2)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(677, 277)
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
        Me.GrBox.TabIndex = 137
        '
        'R_Question
        '
        Me.R_Question.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.R_Question.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.R_Question.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.R_Question.Image = CType(resources.GetObject("R_Question.Image"), System.Drawing.Image)
        Me.R_Question.Location = New System.Drawing.Point(3, 209)
        Me.R_Question.Name = "R_Question"
        Me.R_Question.Size = New System.Drawing.Size(68, 57)
        Me.R_Question.TabIndex = 148
        Me.R_Question.Visible = False
        '
        'LBL_scelta
        '
        Me.LBL_scelta.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LBL_scelta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LBL_scelta.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBL_scelta.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LBL_scelta.Location = New System.Drawing.Point(77, 209)
        Me.LBL_scelta.Name = "LBL_scelta"
        Me.LBL_scelta.Size = New System.Drawing.Size(294, 57)
        Me.LBL_scelta.TabIndex = 147
        Me.LBL_scelta.Text = "Cliccare su <b>INVIA RICHIESTA</b> Per procedere con la stessa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.LBL_scelta.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.LBL_scelta.Visible = False
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(2, 197)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(660, 10)
        Me.Line2.TabIndex = 146
        Me.Line2.Text = "Line2"
        '
        'RCliente
        '
        Me.RCliente.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.RCliente.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RCliente.Location = New System.Drawing.Point(9, 138)
        Me.RCliente.Name = "RCliente"
        Me.RCliente.Size = New System.Drawing.Size(653, 53)
        Me.RCliente.TabIndex = 145
        Me.RCliente.Text = "<b><font size=""+6""><i>Invia Richiesta Acquisto Archivi</i><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<font color=""#B02B2C"">" & _
            " 2015/2016 </font></font></b>"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAnnulla.BackColor = System.Drawing.Color.Transparent
        Me.cmdAnnulla.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdAnnulla.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnnulla.HoverImage = CType(resources.GetObject("cmdAnnulla.HoverImage"), System.Drawing.Image)
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.ImageTextSpacing = 5
        Me.cmdAnnulla.Location = New System.Drawing.Point(377, 209)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.cmdAnnulla.Size = New System.Drawing.Size(135, 57)
        Me.cmdAnnulla.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdAnnulla.TabIndex = 142
        Me.cmdAnnulla.Text = "ANNULLA"
        Me.cmdAnnulla.TextColor = System.Drawing.Color.Red
        Me.cmdAnnulla.Tooltip = "Annulla la selezione"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.Color.Transparent
        Me.Line3.ForeColor = System.Drawing.Color.Navy
        Me.Line3.Location = New System.Drawing.Point(6, 309)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(786, 2)
        Me.Line3.TabIndex = 143
        Me.Line3.Text = "Line3"
        '
        'cmdConferma
        '
        Me.cmdConferma.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdConferma.BackColor = System.Drawing.Color.Transparent
        Me.cmdConferma.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdConferma.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConferma.HoverImage = CType(resources.GetObject("cmdConferma.HoverImage"), System.Drawing.Image)
        Me.cmdConferma.Image = CType(resources.GetObject("cmdConferma.Image"), System.Drawing.Image)
        Me.cmdConferma.ImageTextSpacing = 5
        Me.cmdConferma.Location = New System.Drawing.Point(527, 209)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.cmdConferma.Size = New System.Drawing.Size(138, 57)
        Me.cmdConferma.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdConferma.TabIndex = 86
        Me.cmdConferma.Text = "INVIA " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RICHIESTA"
        Me.cmdConferma.TextColor = System.Drawing.Color.Green
        Me.cmdConferma.Tooltip = "Conferma la selezione"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(9, 123)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(660, 10)
        Me.Line1.TabIndex = 139
        Me.Line1.Text = "Line1"
        '
        'RInvioRichiesta
        '
        Me.RInvioRichiesta.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.RInvioRichiesta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RInvioRichiesta.Location = New System.Drawing.Point(451, 3)
        Me.RInvioRichiesta.Name = "RInvioRichiesta"
        Me.RInvioRichiesta.Size = New System.Drawing.Size(214, 120)
        Me.RInvioRichiesta.TabIndex = 138
        Me.RInvioRichiesta.Text = "<b><font size=""+6""><i>Invia Richiesta Acquisto Archivi</i><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<font color=""#B02B2C"">" & _
            " 2015/2016 </font></font></b>"
        '
        'ReflectionImage2
        '
        '
        '
        '
        Me.ReflectionImage2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionImage2.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage2.Image = CType(resources.GetObject("ReflectionImage2.Image"), System.Drawing.Image)
        Me.ReflectionImage2.Location = New System.Drawing.Point(3, 3)
        Me.ReflectionImage2.Name = "ReflectionImage2"
        Me.ReflectionImage2.Size = New System.Drawing.Size(441, 121)
        Me.ReflectionImage2.TabIndex = 137
        '
        'FrmImviaRichiesta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 277)
        Me.ControlBox = False
        Me.Controls.Add(Me.GrBox)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmImviaRichiesta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmImviaRichiesta"
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents cmdAnnulla As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdConferma As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Line3 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents RInvioRichiesta As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents ReflectionImage2 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents RCliente As DevComponents.DotNetBar.Controls.ReflectionLabel
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents R_Question As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents LBL_scelta As DevComponents.DotNetBar.LabelX
End Class
