<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAnagrafica2Campi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcAnagrafica2Campi))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.LabelCodice = New System.Windows.Forms.Label
        Me.LabelDescrizione = New System.Windows.Forms.Label
        Me.TxtCodice = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtDenominazione = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.LabelCodice)
        Me.GrBox.Controls.Add(Me.LabelDescrizione)
        Me.GrBox.Controls.Add(Me.TxtCodice)
        Me.GrBox.Controls.Add(Me.TxtDenominazione)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(336, 67)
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
        Me.GrBox.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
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
        Me.GrBox.TabIndex = 135
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(43, -1)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(9, 57)
        Me.Line1.TabIndex = 172
        Me.Line1.Text = "Line1"
        Me.Line1.VerticalLine = True
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(3, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(34, 53)
        Me.lblTitolo.TabIndex = 171
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'LabelCodice
        '
        Me.LabelCodice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCodice.ForeColor = System.Drawing.Color.Navy
        Me.LabelCodice.Location = New System.Drawing.Point(58, 5)
        Me.LabelCodice.Name = "LabelCodice"
        Me.LabelCodice.Size = New System.Drawing.Size(50, 19)
        Me.LabelCodice.TabIndex = 1
        Me.LabelCodice.Text = "Codice"
        Me.LabelCodice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelCodice.Visible = False
        '
        'LabelDescrizione
        '
        Me.LabelDescrizione.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDescrizione.ForeColor = System.Drawing.Color.Navy
        Me.LabelDescrizione.Location = New System.Drawing.Point(58, 37)
        Me.LabelDescrizione.Name = "LabelDescrizione"
        Me.LabelDescrizione.Size = New System.Drawing.Size(74, 19)
        Me.LabelDescrizione.TabIndex = 4
        Me.LabelDescrizione.Text = "Nominativo"
        Me.LabelDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCodice
        '
        '
        '
        '
        Me.TxtCodice.Border.Class = "TextBoxBorder"
        Me.TxtCodice.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCodice.Enabled = False
        Me.TxtCodice.FocusHighlightEnabled = True
        Me.TxtCodice.Location = New System.Drawing.Point(138, 3)
        Me.TxtCodice.Name = "TxtCodice"
        Me.TxtCodice.Size = New System.Drawing.Size(64, 21)
        Me.TxtCodice.TabIndex = 5
        Me.TxtCodice.Visible = False
        '
        'TxtDenominazione
        '
        Me.TxtDenominazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtDenominazione.Border.Class = "TextBoxBorder"
        Me.TxtDenominazione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtDenominazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDenominazione.FocusHighlightEnabled = True
        Me.TxtDenominazione.Location = New System.Drawing.Point(138, 37)
        Me.TxtDenominazione.Name = "TxtDenominazione"
        Me.TxtDenominazione.Size = New System.Drawing.Size(193, 21)
        Me.TxtDenominazione.TabIndex = 6
        '
        'UcAnagrafica2Campi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcAnagrafica2Campi"
        Me.Size = New System.Drawing.Size(337, 67)
        Me.GrBox.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelCodice As System.Windows.Forms.Label
    Friend WithEvents LabelDescrizione As System.Windows.Forms.Label
    Friend WithEvents TxtCodice As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtDenominazione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX

End Class
