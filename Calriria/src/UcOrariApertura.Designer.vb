<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcOrariApertura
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
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Tbl_Orari = New System.Windows.Forms.TableLayoutPanel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.OrarioMattinaDA = New Calriria.UOrario
        Me.OrarioPomeriggioDa = New Calriria.UOrario
        Me.OrarioPomeriggioA = New Calriria.UOrario
        Me.OrarioMattinaA = New Calriria.UOrario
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
        Me.GrBox.Size = New System.Drawing.Size(337, 117)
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
        Me.GrBox.TabIndex = 135
        Me.GrBox.Text = "Orari"
        '
        'Tbl_Orari
        '
        Me.Tbl_Orari.BackColor = System.Drawing.Color.Transparent
        Me.Tbl_Orari.ColumnCount = 3
        Me.Tbl_Orari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.Tbl_Orari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tbl_Orari.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tbl_Orari.Controls.Add(Me.Label7, 0, 1)
        Me.Tbl_Orari.Controls.Add(Me.Label9, 0, 2)
        Me.Tbl_Orari.Controls.Add(Me.Label1, 1, 0)
        Me.Tbl_Orari.Controls.Add(Me.Label2, 2, 0)
        Me.Tbl_Orari.Controls.Add(Me.OrarioMattinaDA, 1, 1)
        Me.Tbl_Orari.Controls.Add(Me.OrarioPomeriggioDa, 1, 2)
        Me.Tbl_Orari.Controls.Add(Me.OrarioPomeriggioA, 2, 2)
        Me.Tbl_Orari.Controls.Add(Me.OrarioMattinaA, 2, 1)
        Me.Tbl_Orari.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tbl_Orari.Location = New System.Drawing.Point(0, 0)
        Me.Tbl_Orari.Name = "Tbl_Orari"
        Me.Tbl_Orari.RowCount = 3
        Me.Tbl_Orari.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.Tbl_Orari.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tbl_Orari.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.Tbl_Orari.Size = New System.Drawing.Size(331, 96)
        Me.Tbl_Orari.TabIndex = 134
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(3, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 38)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Mattina"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(3, 58)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 38)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Pomeriggio"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.Location = New System.Drawing.Point(68, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "DALLE"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(201, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "ALLE"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OrarioMattinaDA
        '
        Me.OrarioMattinaDA.BackColor = System.Drawing.Color.Transparent
        Me.OrarioMattinaDA.Dock = System.Windows.Forms.DockStyle.Right
        Me.OrarioMattinaDA.Location = New System.Drawing.Point(68, 23)
        Me.OrarioMattinaDA.Name = "OrarioMattinaDA"
        Me.OrarioMattinaDA.Size = New System.Drawing.Size(127, 32)
        Me.OrarioMattinaDA.TabIndex = 7
        '
        'OrarioPomeriggioDa
        '
        Me.OrarioPomeriggioDa.BackColor = System.Drawing.Color.Transparent
        Me.OrarioPomeriggioDa.Dock = System.Windows.Forms.DockStyle.Right
        Me.OrarioPomeriggioDa.Location = New System.Drawing.Point(68, 61)
        Me.OrarioPomeriggioDa.Name = "OrarioPomeriggioDa"
        Me.OrarioPomeriggioDa.Size = New System.Drawing.Size(127, 32)
        Me.OrarioPomeriggioDa.TabIndex = 9
        '
        'OrarioPomeriggioA
        '
        Me.OrarioPomeriggioA.BackColor = System.Drawing.Color.Transparent
        Me.OrarioPomeriggioA.Dock = System.Windows.Forms.DockStyle.Right
        Me.OrarioPomeriggioA.Location = New System.Drawing.Point(201, 61)
        Me.OrarioPomeriggioA.Name = "OrarioPomeriggioA"
        Me.OrarioPomeriggioA.Size = New System.Drawing.Size(127, 32)
        Me.OrarioPomeriggioA.TabIndex = 10
        '
        'OrarioMattinaA
        '
        Me.OrarioMattinaA.BackColor = System.Drawing.Color.Transparent
        Me.OrarioMattinaA.Dock = System.Windows.Forms.DockStyle.Right
        Me.OrarioMattinaA.Location = New System.Drawing.Point(201, 23)
        Me.OrarioMattinaA.Name = "OrarioMattinaA"
        Me.OrarioMattinaA.Size = New System.Drawing.Size(127, 32)
        Me.OrarioMattinaA.TabIndex = 8
        '
        'UcOrariApertura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcOrariApertura"
        Me.Size = New System.Drawing.Size(337, 117)
        Me.GrBox.ResumeLayout(False)
        Me.Tbl_Orari.ResumeLayout(False)
        Me.Tbl_Orari.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Tbl_Orari As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents OrarioMattinaDA As Calriria.UOrario
    Friend WithEvents OrarioPomeriggioDa As Calriria.UOrario
    Friend WithEvents OrarioPomeriggioA As Calriria.UOrario
    Friend WithEvents OrarioMattinaA As Calriria.UOrario

End Class
