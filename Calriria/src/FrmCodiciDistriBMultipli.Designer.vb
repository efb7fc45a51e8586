<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCodiciDistriBMultipli
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCodiciDistriBMultipli))
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.fGrid = New TenTec.Windows.iGridLib.iGrid("IGRID-LICENSE-KEY-PLACEHOLDER")
        Me.lblWait = New DevComponents.DotNetBar.LabelX
        Me.cmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.cmdSalva = New DevComponents.DotNetBar.ButtonX
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitolo
        '
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(1, 2)
        Me.lblTitolo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(739, 55)
        Me.lblTitolo.TabIndex = 154
        Me.lblTitolo.Text = "E' NECESSARIO INSERIRE IL CODICE PER I SEGUENTI DISTRIBUTORI <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<i>(MAX 6 CARATTERI)</i>"
        Me.lblTitolo.WordWrap = True
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fGrid.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.fGrid.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fGrid.BackColorOddRows = System.Drawing.Color.White
        Me.fGrid.BorderColor = System.Drawing.Color.Navy
        Me.fGrid.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Raised
        Me.fGrid.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fGrid.Header.Height = 27
        Me.fGrid.Location = New System.Drawing.Point(1, 67)
        Me.fGrid.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.RowMode = True
        Me.fGrid.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.SingleRow
        Me.fGrid.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.fGrid.SelRowsForeColor = System.Drawing.Color.Black
        Me.fGrid.Size = New System.Drawing.Size(743, 333)
        Me.fGrid.TabIndex = 156
        '
        'lblWait
        '
        Me.lblWait.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWait.BackColor = System.Drawing.Color.Transparent
        Me.lblWait.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.lblWait.BackgroundStyle.BackgroundImage = CType(resources.GetObject("lblWait.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.lblWait.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopRight
        Me.lblWait.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderBottomWidth = 1
        Me.lblWait.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.lblWait.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderLeftWidth = 1
        Me.lblWait.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderRightWidth = 1
        Me.lblWait.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderTopWidth = 1
        Me.lblWait.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWait.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.ForeColor = System.Drawing.Color.Red
        Me.lblWait.Image = CType(resources.GetObject("lblWait.Image"), System.Drawing.Image)
        Me.lblWait.Location = New System.Drawing.Point(16, 160)
        Me.lblWait.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(712, 141)
        Me.lblWait.TabIndex = 157
        Me.lblWait.Text = "... Controllo correttezza dati ..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lblWait.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblWait.Visible = False
        '
        'cmdEsci
        '
        Me.cmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsci.HoverImage = CType(resources.GetObject("cmdEsci.HoverImage"), System.Drawing.Image)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.Location = New System.Drawing.Point(1, 403)
        Me.cmdEsci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(144, 62)
        Me.cmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdEsci.TabIndex = 159
        Me.cmdEsci.Text = "ESCI"
        Me.cmdEsci.TextColor = System.Drawing.Color.Red
        '
        'cmdSalva
        '
        Me.cmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdSalva.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.HoverImage = CType(resources.GetObject("cmdSalva.HoverImage"), System.Drawing.Image)
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.Location = New System.Drawing.Point(588, 403)
        Me.cmdSalva.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(156, 62)
        Me.cmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSalva.TabIndex = 158
        Me.cmdSalva.Text = "SALVA"
        Me.cmdSalva.TextColor = System.Drawing.Color.Green
        '
        'FrmCodiciDistriBMultipli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 466)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.lblTitolo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmCodiciDistriBMultipli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Codici Distributori"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents fGrid As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents lblWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSalva As DevComponents.DotNetBar.ButtonX
End Class
