<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAnagrafica3Campi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcAnagrafica3Campi))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.TxtCodice = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCampo1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblCampo2 = New System.Windows.Forms.Label
        Me.txtCampo2 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelCodice = New System.Windows.Forms.Label
        Me.lblCampo1 = New System.Windows.Forms.Label
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        '
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.TxtCodice)
        Me.GrBox.Controls.Add(Me.txtCampo1)
        Me.GrBox.Controls.Add(Me.lblCampo2)
        Me.GrBox.Controls.Add(Me.txtCampo2)
        Me.GrBox.Controls.Add(Me.LabelCodice)
        Me.GrBox.Controls.Add(Me.lblCampo1)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(567, 67)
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
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrBox.TabIndex = 136
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(33, 0)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(2, 57)
        Me.Line1.TabIndex = 174
        Me.Line1.Text = "Line1"
        Me.Line1.VerticalLine = True
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(0, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(34, 53)
        Me.lblTitolo.TabIndex = 173
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'TxtCodice
        '
        Me.TxtCodice.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtCodice.Border.Class = "TextBoxBorder"
        Me.TxtCodice.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.TxtCodice.DisabledBackColor = System.Drawing.Color.White
        Me.TxtCodice.Enabled = False
        Me.TxtCodice.FocusHighlightEnabled = True
        Me.TxtCodice.ForeColor = System.Drawing.Color.Black
        Me.TxtCodice.Location = New System.Drawing.Point(97, 6)
        Me.TxtCodice.Name = "TxtCodice"
        Me.TxtCodice.Size = New System.Drawing.Size(55, 21)
        Me.TxtCodice.TabIndex = 7
        '
        'txtCampo1
        '
        Me.txtCampo1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtCampo1.Border.Class = "TextBoxBorder"
        Me.txtCampo1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.txtCampo1.DisabledBackColor = System.Drawing.Color.White
        Me.txtCampo1.FocusHighlightEnabled = True
        Me.txtCampo1.ForeColor = System.Drawing.Color.Black
        Me.txtCampo1.Location = New System.Drawing.Point(235, 6)
        Me.txtCampo1.Name = "txtCampo1"
        Me.txtCampo1.Size = New System.Drawing.Size(323, 21)
        Me.txtCampo1.TabIndex = 8
        '
        'lblCampo2
        '
        Me.lblCampo2.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo2.ForeColor = System.Drawing.Color.Navy
        Me.lblCampo2.Location = New System.Drawing.Point(41, 36)
        Me.lblCampo2.Name = "lblCampo2"
        Me.lblCampo2.Size = New System.Drawing.Size(50, 18)
        Me.lblCampo2.TabIndex = 5
        Me.lblCampo2.Text = "Codice"
        Me.lblCampo2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCampo2
        '
        Me.txtCampo2.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtCampo2.Border.Class = "TextBoxBorder"
        Me.txtCampo2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.txtCampo2.DisabledBackColor = System.Drawing.Color.White
        Me.txtCampo2.FocusHighlightEnabled = True
        Me.txtCampo2.ForeColor = System.Drawing.Color.Black
        Me.txtCampo2.Location = New System.Drawing.Point(97, 35)
        Me.txtCampo2.Name = "txtCampo2"
        Me.txtCampo2.Size = New System.Drawing.Size(461, 21)
        Me.txtCampo2.TabIndex = 9
        '
        'LabelCodice
        '
        Me.LabelCodice.BackColor = System.Drawing.Color.Transparent
        Me.LabelCodice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCodice.ForeColor = System.Drawing.Color.Navy
        Me.LabelCodice.Location = New System.Drawing.Point(41, 8)
        Me.LabelCodice.Name = "LabelCodice"
        Me.LabelCodice.Size = New System.Drawing.Size(53, 18)
        Me.LabelCodice.TabIndex = 1
        Me.LabelCodice.Text = "Codice"
        Me.LabelCodice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCampo1
        '
        Me.lblCampo1.BackColor = System.Drawing.Color.Transparent
        Me.lblCampo1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampo1.ForeColor = System.Drawing.Color.Navy
        Me.lblCampo1.Location = New System.Drawing.Point(158, 6)
        Me.lblCampo1.Name = "lblCampo1"
        Me.lblCampo1.Size = New System.Drawing.Size(74, 19)
        Me.lblCampo1.TabIndex = 4
        Me.lblCampo1.Text = "Nominativo"
        Me.lblCampo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UcAnagrafica3Campi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcAnagrafica3Campi"
        Me.Size = New System.Drawing.Size(567, 67)
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelCodice As System.Windows.Forms.Label
    Friend WithEvents lblCampo1 As System.Windows.Forms.Label
    Friend WithEvents lblCampo2 As System.Windows.Forms.Label
    Friend WithEvents TxtCodice As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCampo1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCampo2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX

End Class
