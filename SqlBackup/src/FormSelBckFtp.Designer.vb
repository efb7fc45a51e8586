<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSelBckFtp
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.panelExBottom = New DevComponents.DotNetBar.PanelEx
        Me.tableLayoutPanelBottom = New System.Windows.Forms.TableLayoutPanel
        Me.buttonOk = New System.Windows.Forms.Button
        Me.buttonCancel = New System.Windows.Forms.Button
        Me.PanelExMain = New DevComponents.DotNetBar.PanelEx
        Me.ListBoxBackup = New System.Windows.Forms.ListBox
        Me.labelXList = New DevComponents.DotNetBar.LabelX
        Me.panelExBottom.SuspendLayout()
        Me.tableLayoutPanelBottom.SuspendLayout()
        Me.PanelExMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'panelExBottom
        '
        Me.panelExBottom.CanvasColor = System.Drawing.SystemColors.Control
        Me.panelExBottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.panelExBottom.Controls.Add(Me.tableLayoutPanelBottom)
        Me.panelExBottom.DisabledBackColor = System.Drawing.Color.Empty
        Me.panelExBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelExBottom.Location = New System.Drawing.Point(0, 310)
        Me.panelExBottom.Name = "panelExBottom"
        Me.panelExBottom.Padding = New System.Windows.Forms.Padding(0, 1, 0, 2)
        Me.panelExBottom.Size = New System.Drawing.Size(340, 42)
        Me.panelExBottom.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panelExBottom.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.panelExBottom.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.panelExBottom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panelExBottom.Style.BorderColor.Color = System.Drawing.Color.White
        Me.panelExBottom.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.Top
        Me.panelExBottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.panelExBottom.Style.GradientAngle = 90
        Me.panelExBottom.TabIndex = 2
        '
        'tableLayoutPanelBottom
        '
        Me.tableLayoutPanelBottom.ColumnCount = 3
        Me.tableLayoutPanelBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanelBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tableLayoutPanelBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tableLayoutPanelBottom.Controls.Add(Me.buttonOk, 1, 0)
        Me.tableLayoutPanelBottom.Controls.Add(Me.buttonCancel, 2, 0)
        Me.tableLayoutPanelBottom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tableLayoutPanelBottom.Location = New System.Drawing.Point(0, 1)
        Me.tableLayoutPanelBottom.Name = "tableLayoutPanelBottom"
        Me.tableLayoutPanelBottom.RowCount = 1
        Me.tableLayoutPanelBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tableLayoutPanelBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tableLayoutPanelBottom.Size = New System.Drawing.Size(340, 39)
        Me.tableLayoutPanelBottom.TabIndex = 2
        '
        'buttonOk
        '
        Me.buttonOk.Location = New System.Drawing.Point(181, 3)
        Me.buttonOk.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.buttonOk.Name = "buttonOk"
        Me.buttonOk.Size = New System.Drawing.Size(75, 23)
        Me.buttonOk.TabIndex = 1
        Me.buttonOk.Text = "OK"
        Me.buttonOk.UseVisualStyleBackColor = True
        '
        'buttonCancel
        '
        Me.buttonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonCancel.Location = New System.Drawing.Point(262, 3)
        Me.buttonCancel.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.buttonCancel.Name = "buttonCancel"
        Me.buttonCancel.Size = New System.Drawing.Size(75, 23)
        Me.buttonCancel.TabIndex = 0
        Me.buttonCancel.Text = "Annulla"
        Me.buttonCancel.UseVisualStyleBackColor = True
        '
        'PanelExMain
        '
        Me.PanelExMain.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExMain.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelExMain.Controls.Add(Me.ListBoxBackup)
        Me.PanelExMain.Controls.Add(Me.labelXList)
        Me.PanelExMain.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelExMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelExMain.Location = New System.Drawing.Point(0, 0)
        Me.PanelExMain.Name = "PanelExMain"
        Me.PanelExMain.Padding = New System.Windows.Forms.Padding(10)
        Me.PanelExMain.Size = New System.Drawing.Size(340, 310)
        Me.PanelExMain.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExMain.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelExMain.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelExMain.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExMain.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExMain.Style.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.PanelExMain.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExMain.Style.GradientAngle = 90
        Me.PanelExMain.TabIndex = 3
        '
        'ListBoxBackup
        '
        Me.ListBoxBackup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListBoxBackup.FormattingEnabled = True
        Me.ListBoxBackup.ItemHeight = 16
        Me.ListBoxBackup.Location = New System.Drawing.Point(10, 33)
        Me.ListBoxBackup.Name = "ListBoxBackup"
        Me.ListBoxBackup.Size = New System.Drawing.Size(320, 260)
        Me.ListBoxBackup.TabIndex = 3
        '
        'labelXList
        '
        Me.labelXList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.labelXList.Dock = System.Windows.Forms.DockStyle.Top
        Me.labelXList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelXList.Location = New System.Drawing.Point(10, 10)
        Me.labelXList.Name = "labelXList"
        Me.labelXList.PaddingBottom = 2
        Me.labelXList.PaddingLeft = 2
        Me.labelXList.Size = New System.Drawing.Size(320, 23)
        Me.labelXList.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.labelXList.TabIndex = 2
        Me.labelXList.Text = "Elenco backup disponibile:"
        Me.labelXList.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'FormSelBckFtp
        '
        Me.AcceptButton = Me.buttonOk
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.buttonCancel
        Me.ClientSize = New System.Drawing.Size(340, 352)
        Me.Controls.Add(Me.PanelExMain)
        Me.Controls.Add(Me.panelExBottom)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSelBckFtp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Seleziona Backup"
        Me.panelExBottom.ResumeLayout(False)
        Me.tableLayoutPanelBottom.ResumeLayout(False)
        Me.PanelExMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents panelExBottom As DevComponents.DotNetBar.PanelEx
    Private WithEvents tableLayoutPanelBottom As System.Windows.Forms.TableLayoutPanel
    Private WithEvents buttonOk As System.Windows.Forms.Button
    Private WithEvents buttonCancel As System.Windows.Forms.Button
    Friend WithEvents PanelExMain As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ListBoxBackup As System.Windows.Forms.ListBox
    Private WithEvents labelXList As DevComponents.DotNetBar.LabelX
End Class
