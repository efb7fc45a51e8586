<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAltridati3Campi2Combo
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
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.tbl_altriDati = New System.Windows.Forms.TableLayoutPanel()
        Me.comboCampo1 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.label3Campo = New System.Windows.Forms.Label()
        Me.Label2Campo = New System.Windows.Forms.Label()
        Me.Label1Campo = New System.Windows.Forms.Label()
        Me.TxtCampo1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.comboCampo2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.GrBox.SuspendLayout()
        Me.tbl_altriDati.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.tbl_altriDati)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(663, 51)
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
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 135
        Me.GrBox.Text = "Tipologia"
        '
        'tbl_altriDati
        '
        Me.tbl_altriDati.BackColor = System.Drawing.Color.Transparent
        Me.tbl_altriDati.ColumnCount = 6
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl_altriDati.Controls.Add(Me.comboCampo1, 1, 0)
        Me.tbl_altriDati.Controls.Add(Me.label3Campo, 4, 0)
        Me.tbl_altriDati.Controls.Add(Me.Label2Campo, 2, 0)
        Me.tbl_altriDati.Controls.Add(Me.Label1Campo, 0, 0)
        Me.tbl_altriDati.Controls.Add(Me.TxtCampo1, 3, 0)
        Me.tbl_altriDati.Controls.Add(Me.comboCampo2, 5, 0)
        Me.tbl_altriDati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbl_altriDati.Location = New System.Drawing.Point(0, 0)
        Me.tbl_altriDati.Name = "tbl_altriDati"
        Me.tbl_altriDati.RowCount = 1
        Me.tbl_altriDati.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_altriDati.Size = New System.Drawing.Size(657, 30)
        Me.tbl_altriDati.TabIndex = 133
        '
        'comboCampo1
        '
        Me.comboCampo1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.comboCampo1.DisabledForeColor = System.Drawing.Color.Navy
        Me.comboCampo1.DisplayMember = "Text"
        Me.comboCampo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboCampo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboCampo1.FocusHighlightEnabled = True
        Me.comboCampo1.FormattingEnabled = True
        Me.comboCampo1.ItemHeight = 14
        Me.comboCampo1.Location = New System.Drawing.Point(39, 3)
        Me.comboCampo1.Name = "comboCampo1"
        Me.comboCampo1.Size = New System.Drawing.Size(184, 20)
        Me.comboCampo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.comboCampo1.TabIndex = 165
        '
        'label3Campo
        '
        Me.label3Campo.AutoSize = True
        Me.label3Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.label3Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3Campo.ForeColor = System.Drawing.Color.Navy
        Me.label3Campo.Location = New System.Drawing.Point(374, 0)
        Me.label3Campo.Name = "label3Campo"
        Me.label3Campo.Size = New System.Drawing.Size(89, 30)
        Me.label3Campo.TabIndex = 161
        Me.label3Campo.Text = "Raggruppamento"
        Me.label3Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2Campo
        '
        Me.Label2Campo.AutoSize = True
        Me.Label2Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2Campo.ForeColor = System.Drawing.Color.Navy
        Me.Label2Campo.Location = New System.Drawing.Point(229, 0)
        Me.Label2Campo.Name = "Label2Campo"
        Me.Label2Campo.Size = New System.Drawing.Size(39, 30)
        Me.Label2Campo.TabIndex = 159
        Me.Label2Campo.Text = "Priorità"
        Me.Label2Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1Campo
        '
        Me.Label1Campo.AutoSize = True
        Me.Label1Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1Campo.ForeColor = System.Drawing.Color.Navy
        Me.Label1Campo.Location = New System.Drawing.Point(3, 0)
        Me.Label1Campo.Name = "Label1Campo"
        Me.Label1Campo.Size = New System.Drawing.Size(30, 30)
        Me.Label1Campo.TabIndex = 6
        Me.Label1Campo.Text = "Sigla"
        Me.Label1Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCampo1
        '
        Me.TxtCampo1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCampo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCampo1.FocusHighlightEnabled = True
        Me.TxtCampo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampo1.Location = New System.Drawing.Point(274, 3)
        Me.TxtCampo1.MaxLength = 10
        Me.TxtCampo1.Name = "TxtCampo1"
        Me.TxtCampo1.Size = New System.Drawing.Size(94, 24)
        Me.TxtCampo1.TabIndex = 4
        '
        'comboCampo2
        '
        Me.comboCampo2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboCampo2.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.comboCampo2.DisabledForeColor = System.Drawing.Color.Navy
        Me.comboCampo2.DisplayMember = "Text"
        Me.comboCampo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboCampo2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboCampo2.FocusHighlightEnabled = True
        Me.comboCampo2.FormattingEnabled = True
        Me.comboCampo2.ItemHeight = 14
        Me.comboCampo2.Location = New System.Drawing.Point(469, 3)
        Me.comboCampo2.Name = "comboCampo2"
        Me.comboCampo2.Size = New System.Drawing.Size(185, 20)
        Me.comboCampo2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.comboCampo2.TabIndex = 164
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon)
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'UcAltridati3Campi2Combo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcAltridati3Campi2Combo"
        Me.Size = New System.Drawing.Size(663, 51)
        Me.GrBox.ResumeLayout(False)
        Me.tbl_altriDati.ResumeLayout(False)
        Me.tbl_altriDati.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents tbl_altriDati As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents label3Campo As System.Windows.Forms.Label
    Friend WithEvents Label2Campo As System.Windows.Forms.Label
    Friend WithEvents Label1Campo As System.Windows.Forms.Label
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents comboCampo2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents comboCampo1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TxtCampo1 As DevComponents.DotNetBar.Controls.TextBoxX
End Class
