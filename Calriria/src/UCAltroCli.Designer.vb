<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UCAltroCli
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UCAltroCli))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.lblScont1 = New DevComponents.DotNetBar.LabelX
        Me.lblScont2 = New DevComponents.DotNetBar.LabelX
        Me.lblScont3 = New DevComponents.DotNetBar.LabelX
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.ComboEnte = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelEnte = New System.Windows.Forms.Label
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.lblScont1)
        Me.GrBox.Controls.Add(Me.lblScont2)
        Me.GrBox.Controls.Add(Me.lblScont3)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.ComboEnte)
        Me.GrBox.Controls.Add(Me.LabelEnte)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(359, 79)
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
        Me.GrBox.TabIndex = 133
        '
        'lblScont1
        '
        '
        '
        '
        Me.lblScont1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblScont1.Image = CType(resources.GetObject("lblScont1.Image"), System.Drawing.Image)
        Me.lblScont1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblScont1.Location = New System.Drawing.Point(87, 38)
        Me.lblScont1.Name = "lblScont1"
        Me.lblScont1.Size = New System.Drawing.Size(81, 22)
        Me.lblScont1.TabIndex = 179
        Me.lblScont1.Text = "(3) <b>20,00</b>"
        '
        'lblScont2
        '
        '
        '
        '
        Me.lblScont2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblScont2.Image = CType(resources.GetObject("lblScont2.Image"), System.Drawing.Image)
        Me.lblScont2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblScont2.Location = New System.Drawing.Point(174, 38)
        Me.lblScont2.Name = "lblScont2"
        Me.lblScont2.Size = New System.Drawing.Size(81, 23)
        Me.lblScont2.TabIndex = 178
        Me.lblScont2.Text = "(3) <b>20,00</b>"
        '
        'lblScont3
        '
        '
        '
        '
        Me.lblScont3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblScont3.Image = CType(resources.GetObject("lblScont3.Image"), System.Drawing.Image)
        Me.lblScont3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblScont3.Location = New System.Drawing.Point(261, 39)
        Me.lblScont3.Name = "lblScont3"
        Me.lblScont3.Size = New System.Drawing.Size(81, 21)
        Me.lblScont3.TabIndex = 177
        Me.lblScont3.Text = "(3) <b>20,00</b>"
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
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(3, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(35, 70)
        Me.lblTitolo.TabIndex = 171
        Me.lblTitolo.Text = "Enti"
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'ComboEnte
        '
        Me.ComboEnte.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboEnte.DisplayMember = "Text"
        Me.ComboEnte.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboEnte.FocusHighlightEnabled = True
        Me.ComboEnte.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboEnte.FormattingEnabled = True
        Me.ComboEnte.ItemHeight = 17
        Me.ComboEnte.Location = New System.Drawing.Point(87, 8)
        Me.ComboEnte.Name = "ComboEnte"
        Me.ComboEnte.Size = New System.Drawing.Size(259, 23)
        Me.ComboEnte.TabIndex = 10
        '
        'LabelEnte
        '
        Me.LabelEnte.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelEnte.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEnte.ForeColor = System.Drawing.Color.Navy
        Me.LabelEnte.Location = New System.Drawing.Point(44, 8)
        Me.LabelEnte.Name = "LabelEnte"
        Me.LabelEnte.Size = New System.Drawing.Size(48, 23)
        Me.LabelEnte.TabIndex = 7
        Me.LabelEnte.Text = "Ente:"
        Me.LabelEnte.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UCAltroCli
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UCAltroCli"
        Me.Size = New System.Drawing.Size(359, 79)
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelEnte As System.Windows.Forms.Label
    Friend WithEvents ComboEnte As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblScont3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblScont1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblScont2 As DevComponents.DotNetBar.LabelX

End Class
