<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucAnagraficaCli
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucAnagraficaCli))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.TxtIva = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtCF = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtDenominazione = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtCodice = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.TxtIva)
        Me.GrBox.Controls.Add(Me.txtCF)
        Me.GrBox.Controls.Add(Me.TxtDenominazione)
        Me.GrBox.Controls.Add(Me.TxtCodice)
        Me.GrBox.Controls.Add(Me.Label3)
        Me.GrBox.Controls.Add(Me.Label2)
        Me.GrBox.Controls.Add(Me.Label1)
        Me.GrBox.Controls.Add(Me.Label7)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(631, 76)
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
        Me.GrBox.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GrBox.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GrBox.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 134
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitolo.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderRightColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderRightWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(0, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(39, 67)
        Me.lblTitolo.TabIndex = 169
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'TxtIva
        '
        Me.TxtIva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtIva.BackColor = System.Drawing.Color.White
        Me.TxtIva.Border.Class = "TextBoxBorder"
        Me.TxtIva.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtIva.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtIva.DisabledBackColor = System.Drawing.Color.Silver
        Me.TxtIva.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIva.Location = New System.Drawing.Point(432, 44)
        Me.TxtIva.MaxLength = 12
        Me.TxtIva.Name = "TxtIva"
        Me.TxtIva.PreventEnterBeep = True
        Me.TxtIva.ReadOnly = True
        Me.TxtIva.Size = New System.Drawing.Size(194, 22)
        Me.TxtIva.TabIndex = 168
        '
        'txtCF
        '
        Me.txtCF.BackColor = System.Drawing.Color.White
        Me.txtCF.Border.Class = "TextBoxBorder"
        Me.txtCF.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCF.ButtonCustom.Image = CType(resources.GetObject("txtCF.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtCF.ButtonCustom.Visible = True
        Me.txtCF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCF.DisabledBackColor = System.Drawing.Color.Silver
        Me.txtCF.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCF.Location = New System.Drawing.Point(127, 44)
        Me.txtCF.MaxLength = 16
        Me.txtCF.Name = "txtCF"
        Me.txtCF.PreventEnterBeep = True
        Me.txtCF.ReadOnly = True
        Me.txtCF.Size = New System.Drawing.Size(166, 22)
        Me.txtCF.TabIndex = 167
        '
        'TxtDenominazione
        '
        Me.TxtDenominazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDenominazione.BackColor = System.Drawing.Color.White
        Me.TxtDenominazione.Border.Class = "TextBoxBorder"
        Me.TxtDenominazione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtDenominazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDenominazione.DisabledBackColor = System.Drawing.Color.Silver
        Me.TxtDenominazione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDenominazione.Location = New System.Drawing.Point(279, 5)
        Me.TxtDenominazione.Name = "TxtDenominazione"
        Me.TxtDenominazione.PreventEnterBeep = True
        Me.TxtDenominazione.ReadOnly = True
        Me.TxtDenominazione.Size = New System.Drawing.Size(347, 22)
        Me.TxtDenominazione.TabIndex = 166
        '
        'TxtCodice
        '
        Me.TxtCodice.BackColor = System.Drawing.Color.White
        Me.TxtCodice.Border.Class = "TextBoxBorder"
        Me.TxtCodice.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCodice.DisabledBackColor = System.Drawing.Color.Silver
        Me.TxtCodice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodice.Location = New System.Drawing.Point(101, 5)
        Me.TxtCodice.Name = "TxtCodice"
        Me.TxtCodice.PreventEnterBeep = True
        Me.TxtCodice.ReadOnly = True
        Me.TxtCodice.Size = New System.Drawing.Size(77, 22)
        Me.TxtCodice.TabIndex = 165
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Navy
        Me.Label3.Location = New System.Drawing.Point(347, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 20)
        Me.Label3.TabIndex = 159
        Me.Label3.Text = "Partita Iva"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(198, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 21)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Nominativo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(45, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Codice"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(45, 46)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 19)
        Me.Label7.TabIndex = 162
        Me.Label7.Text = "Codice Fisc."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon)
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'ucAnagraficaCli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "ucAnagraficaCli"
        Me.Size = New System.Drawing.Size(631, 78)
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents txtCF As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtDenominazione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtCodice As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtIva As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
End Class
