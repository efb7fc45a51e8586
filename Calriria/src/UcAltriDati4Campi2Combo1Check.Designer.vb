<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UcAltriDati4Campi2Combo1Check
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
        Me.ICampoInt2 = New DevComponents.Editors.IntegerInput
        Me.label4Campo = New System.Windows.Forms.Label
        Me.comboCampo1 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.label3Campo = New System.Windows.Forms.Label
        Me.Label2Campo = New System.Windows.Forms.Label
        Me.Label1Campo = New System.Windows.Forms.Label
        Me.TxtCampo1 = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.comboCampo2 = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CkCampo2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ICampoInt1 = New DevComponents.Editors.IntegerInput
        Me.GrBox.SuspendLayout()
        Me.tbl_altriDati.SuspendLayout()
        CType(Me.ICampoInt2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ICampoInt1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'GrBox
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.tbl_altriDati)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(512, 75)
        Me.GrBox.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.GrBox.Style.BackColorGradientAngle = 90
        Me.GrBox.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.GrBox.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderBottomWidth = 1
        Me.GrBox.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBorder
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
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 136
        Me.GrBox.Text = "Tipologia"
        'tbl_altriDati
        Me.tbl_altriDati.BackColor = System.Drawing.Color.Transparent
        Me.tbl_altriDati.ColumnCount = 5
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl_altriDati.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tbl_altriDati.Controls.Add(Me.ICampoInt2, 4, 1)
        Me.tbl_altriDati.Controls.Add(Me.label4Campo, 2, 1)
        Me.tbl_altriDati.Controls.Add(Me.comboCampo1, 1, 0)
        Me.tbl_altriDati.Controls.Add(Me.label3Campo, 2, 0)
        Me.tbl_altriDati.Controls.Add(Me.Label2Campo, 0, 1)
        Me.tbl_altriDati.Controls.Add(Me.Label1Campo, 0, 0)
        Me.tbl_altriDati.Controls.Add(Me.TxtCampo1, 1, 1)
        Me.tbl_altriDati.Controls.Add(Me.comboCampo2, 3, 0)
        Me.tbl_altriDati.Controls.Add(Me.CkCampo2, 4, 0)
        Me.tbl_altriDati.Controls.Add(Me.ICampoInt1, 3, 1)
        Me.tbl_altriDati.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbl_altriDati.Location = New System.Drawing.Point(0, 0)
        Me.tbl_altriDati.Name = "tbl_altriDati"
        Me.tbl_altriDati.RowCount = 2
        Me.tbl_altriDati.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl_altriDati.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tbl_altriDati.Size = New System.Drawing.Size(506, 54)
        Me.tbl_altriDati.TabIndex = 133
        'ICampoInt2
        Me.ICampoInt2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ICampoInt2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ICampoInt2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ICampoInt2.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.ICampoInt2.DisabledForeColor = System.Drawing.Color.Navy
        Me.ICampoInt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ICampoInt2.FocusHighlightEnabled = True
        Me.ICampoInt2.Location = New System.Drawing.Point(413, 30)
        Me.ICampoInt2.MinValue = 0
        Me.ICampoInt2.Name = "ICampoInt2"
        Me.ICampoInt2.Size = New System.Drawing.Size(90, 20)
        Me.ICampoInt2.TabIndex = 169
        'label4Campo
        Me.label4Campo.AutoSize = True
        Me.label4Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.label4Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4Campo.ForeColor = System.Drawing.Color.Navy
        Me.label4Campo.Location = New System.Drawing.Point(183, 27)
        Me.label4Campo.Name = "label4Campo"
        Me.label4Campo.Size = New System.Drawing.Size(89, 27)
        Me.label4Campo.TabIndex = 167
        Me.label4Campo.Text = "Pagine"
        Me.label4Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'comboCampo1
        Me.comboCampo1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.comboCampo1.DisabledForeColor = System.Drawing.Color.Navy
        Me.comboCampo1.DisplayMember = "Text"
        Me.comboCampo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboCampo1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboCampo1.FocusHighlightEnabled = True
        Me.comboCampo1.FormattingEnabled = True
        Me.comboCampo1.ItemHeight = 14
        Me.comboCampo1.Location = New System.Drawing.Point(48, 3)
        Me.comboCampo1.Name = "comboCampo1"
        Me.comboCampo1.Size = New System.Drawing.Size(129, 20)
        Me.comboCampo1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.comboCampo1.TabIndex = 165
        'label3Campo
        Me.label3Campo.AutoSize = True
        Me.label3Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.label3Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3Campo.ForeColor = System.Drawing.Color.Navy
        Me.label3Campo.Location = New System.Drawing.Point(183, 0)
        Me.label3Campo.Name = "label3Campo"
        Me.label3Campo.Size = New System.Drawing.Size(89, 27)
        Me.label3Campo.TabIndex = 161
        Me.label3Campo.Text = "Raggruppamento"
        Me.label3Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label2Campo
        Me.Label2Campo.AutoSize = True
        Me.Label2Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2Campo.ForeColor = System.Drawing.Color.Navy
        Me.Label2Campo.Location = New System.Drawing.Point(3, 27)
        Me.Label2Campo.Name = "Label2Campo"
        Me.Label2Campo.Size = New System.Drawing.Size(39, 27)
        Me.Label2Campo.TabIndex = 159
        Me.Label2Campo.Text = "Priorità"
        Me.Label2Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label1Campo
        Me.Label1Campo.AutoSize = True
        Me.Label1Campo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1Campo.ForeColor = System.Drawing.Color.Navy
        Me.Label1Campo.Location = New System.Drawing.Point(3, 0)
        Me.Label1Campo.Name = "Label1Campo"
        Me.Label1Campo.Size = New System.Drawing.Size(39, 27)
        Me.Label1Campo.TabIndex = 6
        Me.Label1Campo.Text = "Sigla"
        Me.Label1Campo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TxtCampo1
        Me.TxtCampo1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCampo1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCampo1.FocusHighlightEnabled = True
        Me.TxtCampo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCampo1.Location = New System.Drawing.Point(48, 30)
        Me.TxtCampo1.MaxLength = 10
        Me.TxtCampo1.Name = "TxtCampo1"
        Me.TxtCampo1.Size = New System.Drawing.Size(129, 21)
        Me.TxtCampo1.TabIndex = 4
        'comboCampo2
        Me.comboCampo2.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.comboCampo2.DisabledForeColor = System.Drawing.Color.Navy
        Me.comboCampo2.DisplayMember = "Text"
        Me.comboCampo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboCampo2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.comboCampo2.FocusHighlightEnabled = True
        Me.comboCampo2.FormattingEnabled = True
        Me.comboCampo2.ItemHeight = 14
        Me.comboCampo2.Location = New System.Drawing.Point(278, 3)
        Me.comboCampo2.Name = "comboCampo2"
        Me.comboCampo2.Size = New System.Drawing.Size(129, 20)
        Me.comboCampo2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.comboCampo2.TabIndex = 164
        'CkCampo2
        Me.CkCampo2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkCampo2.Location = New System.Drawing.Point(413, 3)
        Me.CkCampo2.Name = "CkCampo2"
        Me.CkCampo2.Size = New System.Drawing.Size(90, 21)
        Me.CkCampo2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkCampo2.TabIndex = 166
        Me.CkCampo2.Text = "Elementari"
        'ICampoInt1
        Me.ICampoInt1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ICampoInt1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ICampoInt1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ICampoInt1.DisabledBackColor = System.Drawing.Color.LightYellow
        Me.ICampoInt1.DisabledForeColor = System.Drawing.Color.Navy
        Me.ICampoInt1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ICampoInt1.FocusHighlightEnabled = True
        Me.ICampoInt1.Location = New System.Drawing.Point(327, 30)
        Me.ICampoInt1.MinValue = 0
        Me.ICampoInt1.Name = "ICampoInt1"
        Me.ICampoInt1.Size = New System.Drawing.Size(80, 20)
        Me.ICampoInt1.TabIndex = 168
        'UcAltriDati4Campi2Combo1Check
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.GrBox)
        Me.Name = "UcAltriDati4Campi2Combo1Check"
        Me.Size = New System.Drawing.Size(512, 75)
        Me.GrBox.ResumeLayout(False)
        Me.tbl_altriDati.ResumeLayout(False)
        Me.tbl_altriDati.PerformLayout()
        CType(Me.ICampoInt2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ICampoInt1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents tbl_altriDati As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents comboCampo1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents label3Campo As System.Windows.Forms.Label
    Friend WithEvents Label2Campo As System.Windows.Forms.Label
    Friend WithEvents Label1Campo As System.Windows.Forms.Label
    Friend WithEvents comboCampo2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CkCampo2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ICampoInt2 As DevComponents.Editors.IntegerInput
    Friend WithEvents label4Campo As System.Windows.Forms.Label
    Friend WithEvents ICampoInt1 As DevComponents.Editors.IntegerInput
    Friend WithEvents TxtCampo1 As DevComponents.DotNetBar.Controls.TextBoxX

End Class
