<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcGiorniApertura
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
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Tbl_Orari = New System.Windows.Forms.TableLayoutPanel
        Me.CkDom = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkSab = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkVen = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkGiov = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkMer = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkLun = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkMar = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.GrBox.SuspendLayout()
        Me.Tbl_Orari.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.Tbl_Orari)
        Me.GrBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(342, 82)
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
        Me.GrBox.Style.Class = ""
        Me.GrBox.Style.CornerDiameter = 4
        Me.GrBox.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GrBox.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GrBox.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GrBox.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrBox.StyleMouseDown.Class = ""
        '
        '
        '
        Me.GrBox.StyleMouseOver.Class = ""
        Me.GrBox.TabIndex = 136
        Me.GrBox.Text = "Giorni di Apertura"
        '
        'Tbl_Orari
        '
        Me.Tbl_Orari.BackColor = System.Drawing.Color.Transparent
        Me.Tbl_Orari.ColumnCount = 4
        Me.Tbl_Orari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tbl_Orari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tbl_Orari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tbl_Orari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.Tbl_Orari.Controls.Add(Me.CkDom, 2, 1)
        Me.Tbl_Orari.Controls.Add(Me.CkSab, 1, 1)
        Me.Tbl_Orari.Controls.Add(Me.CkVen, 0, 1)
        Me.Tbl_Orari.Controls.Add(Me.CkGiov, 3, 0)
        Me.Tbl_Orari.Controls.Add(Me.CkMer, 2, 0)
        Me.Tbl_Orari.Controls.Add(Me.CkLun, 0, 0)
        Me.Tbl_Orari.Controls.Add(Me.CkMar, 1, 0)
        Me.Tbl_Orari.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tbl_Orari.Location = New System.Drawing.Point(0, 0)
        Me.Tbl_Orari.Name = "Tbl_Orari"
        Me.Tbl_Orari.RowCount = 2
        Me.Tbl_Orari.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tbl_Orari.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tbl_Orari.Size = New System.Drawing.Size(336, 61)
        Me.Tbl_Orari.TabIndex = 134
        '
        'CkDom
        '
        '
        '
        '
        Me.CkDom.BackgroundStyle.Class = ""
        Me.CkDom.Location = New System.Drawing.Point(171, 33)
        Me.CkDom.Name = "CkDom"
        Me.CkDom.Size = New System.Drawing.Size(76, 14)
        Me.CkDom.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CkDom.TabIndex = 13
        Me.CkDom.Text = "Domenica"
        '
        'CkSab
        '
        '
        '
        '
        Me.CkSab.BackgroundStyle.Class = ""
        Me.CkSab.Location = New System.Drawing.Point(87, 33)
        Me.CkSab.Name = "CkSab"
        Me.CkSab.Size = New System.Drawing.Size(76, 14)
        Me.CkSab.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CkSab.TabIndex = 12
        Me.CkSab.Text = "Sabato"
        '
        'CkVen
        '
        '
        '
        '
        Me.CkVen.BackgroundStyle.Class = ""
        Me.CkVen.Location = New System.Drawing.Point(3, 33)
        Me.CkVen.Name = "CkVen"
        Me.CkVen.Size = New System.Drawing.Size(76, 14)
        Me.CkVen.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CkVen.TabIndex = 11
        Me.CkVen.Text = "Venerdi"
        '
        'CkGiov
        '
        '
        '
        '
        Me.CkGiov.BackgroundStyle.Class = ""
        Me.CkGiov.Location = New System.Drawing.Point(255, 3)
        Me.CkGiov.Name = "CkGiov"
        Me.CkGiov.Size = New System.Drawing.Size(78, 14)
        Me.CkGiov.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CkGiov.TabIndex = 10
        Me.CkGiov.Text = "Giovedi"
        '
        'CkMer
        '
        '
        '
        '
        Me.CkMer.BackgroundStyle.Class = ""
        Me.CkMer.Location = New System.Drawing.Point(171, 3)
        Me.CkMer.Name = "CkMer"
        Me.CkMer.Size = New System.Drawing.Size(78, 14)
        Me.CkMer.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CkMer.TabIndex = 9
        Me.CkMer.Text = "Mercoledi"
        '
        'CkLun
        '
        '
        '
        '
        Me.CkLun.BackgroundStyle.Class = ""
        Me.CkLun.Location = New System.Drawing.Point(3, 3)
        Me.CkLun.Name = "CkLun"
        Me.CkLun.Size = New System.Drawing.Size(78, 14)
        Me.CkLun.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CkLun.TabIndex = 8
        Me.CkLun.Text = "Lunedi"
        '
        'CkMar
        '
        '
        '
        '
        Me.CkMar.BackgroundStyle.Class = ""
        Me.CkMar.Location = New System.Drawing.Point(87, 3)
        Me.CkMar.Name = "CkMar"
        Me.CkMar.Size = New System.Drawing.Size(78, 14)
        Me.CkMar.Style = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.CkMar.TabIndex = 7
        Me.CkMar.Text = "Martedi"
        '
        'UcGiorniApertura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcGiorniApertura"
        Me.Size = New System.Drawing.Size(342, 82)
        Me.GrBox.ResumeLayout(False)
        Me.Tbl_Orari.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Tbl_Orari As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CkDom As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkSab As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkVen As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkGiov As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkMer As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkLun As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkMar As DevComponents.DotNetBar.Controls.CheckBoxX

End Class
