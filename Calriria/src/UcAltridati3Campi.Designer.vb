<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAltridati3Campi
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
        Me.tbl_altriDati = New System.Windows.Forms.TableLayoutPanel
        Me.BGruppoMat = New DevComponents.DotNetBar.ButtonX
        Me.BNoEnte = New DevComponents.DotNetBar.ButtonItem
        Me.label3Campo = New System.Windows.Forms.Label
        Me.Label2Campo = New System.Windows.Forms.Label
        Me.Label1Campo = New System.Windows.Forms.Label
        Me.TxtCampo2 = New System.Windows.Forms.TextBox
        Me.TxtCampo1 = New DevComponents.DotNetBar.Controls.TextBoxX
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
        Me.GrBox.Size = New System.Drawing.Size(698, 54)
        '
        '
        '
        Me.GrBox.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground2
        Me.GrBox.Style.BackColorGradientAngle = 90
        Me.GrBox.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.GrBox.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderBottomWidth = 1
        Me.GrBox.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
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
        Me.GrBox.TabIndex = 134
        Me.GrBox.Text = "Altri Dati"
        '
        'tbl_altriDati
        '
        Me.tbl_altriDati.BackColor = System.Drawing.Color.Transparent
        Me.tbl_altriDati.ColumnCount = 6
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_altriDati.Controls.Add(Me.BGruppoMat, 5, 0)
        Me.tbl_altriDati.Controls.Add(Me.label3Campo, 4, 0)
        Me.tbl_altriDati.Controls.Add(Me.Label2Campo, 2, 0)
        Me.tbl_altriDati.Controls.Add(Me.Label1Campo, 0, 0)
        Me.tbl_altriDati.Controls.Add(Me.TxtCampo2, 3, 0)
        Me.tbl_altriDati.Controls.Add(Me.TxtCampo1, 1, 0)
        Me.tbl_altriDati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbl_altriDati.Location = New System.Drawing.Point(0, 0)
        Me.tbl_altriDati.Name = "tbl_altriDati"
        Me.tbl_altriDati.RowCount = 1
        Me.tbl_altriDati.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tbl_altriDati.Size = New System.Drawing.Size(692, 33)
        Me.tbl_altriDati.TabIndex = 133
        '
        'BGruppoMat
        '
        Me.BGruppoMat.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BGruppoMat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BGruppoMat.AutoExpandOnClick = True
        Me.BGruppoMat.Location = New System.Drawing.Point(331, 3)
        Me.BGruppoMat.Name = "BGruppoMat"
        Me.BGruppoMat.Size = New System.Drawing.Size(358, 23)
        Me.BGruppoMat.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.BGruppoMat.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.BNoEnte})
        Me.BGruppoMat.TabIndex = 162
        Me.BGruppoMat.Text = "Nessuna selezione"
        Me.BGruppoMat.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'BNoEnte
        '
        Me.BNoEnte.Enabled = False
        Me.BNoEnte.GlobalItem = False
        Me.BNoEnte.Name = "BNoEnte"
        Me.BNoEnte.Text = "Nessuna selezione"
        '
        'label3Campo
        '
        Me.label3Campo.AutoSize = True
        Me.label3Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.label3Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3Campo.ForeColor = System.Drawing.Color.Navy
        Me.label3Campo.Location = New System.Drawing.Point(236, 0)
        Me.label3Campo.Name = "label3Campo"
        Me.label3Campo.Size = New System.Drawing.Size(89, 33)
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
        Me.Label2Campo.Location = New System.Drawing.Point(124, 0)
        Me.Label2Campo.Name = "Label2Campo"
        Me.Label2Campo.Size = New System.Drawing.Size(39, 33)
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
        Me.Label1Campo.Size = New System.Drawing.Size(30, 33)
        Me.Label1Campo.TabIndex = 6
        Me.Label1Campo.Text = "Sigla"
        Me.Label1Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtCampo2
        '
        Me.TxtCampo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCampo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampo2.Location = New System.Drawing.Point(169, 3)
        Me.TxtCampo2.MaxLength = 1
        Me.TxtCampo2.Name = "TxtCampo2"
        Me.TxtCampo2.Size = New System.Drawing.Size(61, 21)
        Me.TxtCampo2.TabIndex = 4
        '
        'TxtCampo1
        '
        '
        '
        '
        Me.TxtCampo1.Border.Class = "TextBoxBorder"
        Me.TxtCampo1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCampo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCampo1.FocusHighlightEnabled = True
        Me.TxtCampo1.Location = New System.Drawing.Point(39, 3)
        Me.TxtCampo1.MaxLength = 10
        Me.TxtCampo1.Name = "TxtCampo1"
        Me.TxtCampo1.Size = New System.Drawing.Size(79, 20)
        Me.TxtCampo1.TabIndex = 0
        Me.TxtCampo1.Text = "1234567890"
        '
        'UcAltridati3Campi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcAltridati3Campi"
        Me.Size = New System.Drawing.Size(698, 54)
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
    Friend WithEvents TxtCampo2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCampo1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents BGruppoMat As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BNoEnte As DevComponents.DotNetBar.ButtonItem
End Class
