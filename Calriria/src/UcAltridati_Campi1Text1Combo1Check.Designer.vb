<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAltridati_Campi1Text1Combo1Check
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UcAltridati_Campi1Text1Combo1Check))
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.label2Campo = New System.Windows.Forms.Label
        Me.Label1Campo = New System.Windows.Forms.Label
        Me.comboCampo1 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CkCampo1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.TxtCampo1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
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
        Me.GrBox.Controls.Add(Me.CkCampo1)
        Me.GrBox.Controls.Add(Me.comboCampo1)
        Me.GrBox.Controls.Add(Me.label2Campo)
        Me.GrBox.Controls.Add(Me.Label1Campo)
        Me.GrBox.Controls.Add(Me.TxtCampo1)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(437, 53)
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
        Me.GrBox.TabIndex = 137
        '
        'label2Campo
        '
        Me.label2Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2Campo.ForeColor = System.Drawing.Color.Navy
        Me.label2Campo.Location = New System.Drawing.Point(76, 13)
        Me.label2Campo.Name = "label2Campo"
        Me.label2Campo.Size = New System.Drawing.Size(89, 17)
        Me.label2Campo.TabIndex = 161
        Me.label2Campo.Text = "Raggruppamento"
        Me.label2Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1Campo
        '
        Me.Label1Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1Campo.ForeColor = System.Drawing.Color.Navy
        Me.Label1Campo.Location = New System.Drawing.Point(3, 14)
        Me.Label1Campo.Name = "Label1Campo"
        Me.Label1Campo.Size = New System.Drawing.Size(30, 17)
        Me.Label1Campo.TabIndex = 6
        Me.Label1Campo.Text = "Sigla"
        Me.Label1Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'comboCampo1
        '
        Me.comboCampo1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.comboCampo1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.comboCampo1.DisabledForeColor = System.Drawing.Color.Navy
        Me.comboCampo1.DisplayMember = "Text"
        Me.comboCampo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboCampo1.FocusHighlightEnabled = True
        Me.comboCampo1.FormattingEnabled = True
        Me.comboCampo1.ItemHeight = 14
        Me.comboCampo1.Location = New System.Drawing.Point(175, 13)
        Me.comboCampo1.Name = "comboCampo1"
        Me.comboCampo1.Size = New System.Drawing.Size(157, 20)
        Me.comboCampo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.comboCampo1.TabIndex = 164
        '
        'CkCampo1
        '
        Me.CkCampo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkCampo1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkCampo1.CheckSignSize = New System.Drawing.Size(15, 15)
        Me.CkCampo1.Location = New System.Drawing.Point(341, 16)
        Me.CkCampo1.Name = "CkCampo1"
        Me.CkCampo1.Size = New System.Drawing.Size(90, 15)
        Me.CkCampo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkCampo1.TabIndex = 166
        Me.CkCampo1.Text = "Elementari"
        '
        'TxtCampo1
        '
        Me.TxtCampo1.Border.Class = "TextBoxBorder"
        Me.TxtCampo1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCampo1.FocusHighlightEnabled = True
        Me.TxtCampo1.Location = New System.Drawing.Point(36, 13)
        Me.TxtCampo1.Name = "TxtCampo1"
        Me.TxtCampo1.Size = New System.Drawing.Size(34, 20)
        Me.TxtCampo1.TabIndex = 167
        '
        'lblTitolo
        '
        Me.lblTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(6, -11)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(425, 21)
        Me.lblTitolo.TabIndex = 176
        Me.lblTitolo.Text = "Indirizzo"
        '
        'UcAltridati_Campi1Text1Combo1Check
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcAltridati_Campi1Text1Combo1Check"
        Me.Size = New System.Drawing.Size(437, 53)
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents label2Campo As System.Windows.Forms.Label
    Friend WithEvents Label1Campo As System.Windows.Forms.Label
    Friend WithEvents comboCampo1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CkCampo1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents TxtCampo1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX

End Class
