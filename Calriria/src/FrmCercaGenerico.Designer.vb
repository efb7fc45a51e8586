<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCercaGenerico
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCercaGenerico))
        Me.fLabelSearch = New System.Windows.Forms.Label
        Me.fTextBoxSearch = New System.Windows.Forms.TextBox
        Me.fGrid = New TenTec.Windows.iGridLib.iGrid("aQBpADUAZABjAGkATQBvAFAALgBUAHAAeQBuAGUAYwBmAGoAUwBLAHQAbwBjAEcAUgBkACAAZAA0AFUATQB5AGkAcgBlAGYATgBpAGsASgBQADEALgAuADEAdABBADYAbABlADEAYwBpADAAcwBhADAAaQAgAHYAaABiADAAQQBoAHIAMABuAGkALgBTAHAAOQByADUAMAByADIAIAByAA==")
        Me.SuperTooltip = New DevComponents.DotNetBar.SuperTooltip
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.cmdSeleziona = New DevComponents.DotNetBar.ButtonX
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fLabelSearch
        '
        Me.fLabelSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fLabelSearch.ForeColor = System.Drawing.Color.Navy
        Me.fLabelSearch.Image = CType(resources.GetObject("fLabelSearch.Image"), System.Drawing.Image)
        Me.fLabelSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.fLabelSearch.Location = New System.Drawing.Point(0, 37)
        Me.fLabelSearch.Name = "fLabelSearch"
        Me.fLabelSearch.Size = New System.Drawing.Size(135, 22)
        Me.fLabelSearch.TabIndex = 0
        Me.fLabelSearch.Text = "Filtro Ricerca"
        Me.fLabelSearch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fTextBoxSearch
        '
        Me.fTextBoxSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fTextBoxSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fTextBoxSearch.ForeColor = System.Drawing.Color.Navy
        Me.fTextBoxSearch.Location = New System.Drawing.Point(141, 37)
        Me.fTextBoxSearch.Name = "fTextBoxSearch"
        Me.fTextBoxSearch.Size = New System.Drawing.Size(428, 22)
        Me.fTextBoxSearch.TabIndex = 1
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.[Default]
        Me.fGrid.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fGrid.BackColorOddRows = System.Drawing.Color.White
        Me.fGrid.BorderColor = System.Drawing.Color.Silver
        Me.fGrid.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Single
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(0, 74)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowMode = True
        Me.fGrid.SearchAsType.Mode = TenTec.Windows.iGridLib.iGSearchAsTypeMode.Contains
        Me.fGrid.SearchAsType.SearchCol = Me.fGrid.RowTextCol
        Me.fGrid.Size = New System.Drawing.Size(569, 227)
        Me.fGrid.TabIndex = 5
        Me.fGrid.TabStop = False
        '
        'SuperTooltip
        '
        Me.SuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'lblTitolo
        '
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblTitolo.ForeColor = System.Drawing.Color.Blue
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(0, -1)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(569, 27)
        Me.lblTitolo.TabIndex = 6
        Me.lblTitolo.Text = "titolo"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(0, 62)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(568, 6)
        Me.Line1.TabIndex = 7
        Me.Line1.Text = "Line1"
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsci.DisabledImage = CType(resources.GetObject("CmdEsci.DisabledImage"), System.Drawing.Image)
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Underline
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(3, 307)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.CmdEsci.Size = New System.Drawing.Size(167, 56)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsci.TabIndex = 43
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSeleziona.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSeleziona.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleziona.HoverImage = CType(resources.GetObject("cmdSeleziona.HoverImage"), System.Drawing.Image)
        Me.cmdSeleziona.Image = CType(resources.GetObject("cmdSeleziona.Image"), System.Drawing.Image)
        Me.cmdSeleziona.Location = New System.Drawing.Point(402, 307)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(167, 56)
        Me.cmdSeleziona.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSeleziona.TabIndex = 158
        Me.cmdSeleziona.Text = "SELEZIONA"
        Me.cmdSeleziona.TextColor = System.Drawing.Color.Green
        '
        'FrmCercaGenerico
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(569, 366)
        Me.Controls.Add(Me.cmdSeleziona)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.fLabelSearch)
        Me.Controls.Add(Me.fTextBoxSearch)
        Me.Controls.Add(Me.fGrid)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCercaGenerico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents fLabelSearch As System.Windows.Forms.Label
    Private WithEvents fTextBoxSearch As System.Windows.Forms.TextBox
    Private WithEvents fGrid As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents SuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSeleziona As DevComponents.DotNetBar.ButtonX
End Class
