<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCodiceDistrib
    Inherits DevComponents.DotNetBar.Office2007Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCodiceDistrib))
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TxtCodiceDistributore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.cmdSalva = New DevComponents.DotNetBar.ButtonX()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'lblTitolo
        '
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(4, 1)
        Me.lblTitolo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(669, 61)
        Me.lblTitolo.TabIndex = 2
        Me.lblTitolo.Text = "LabelX1"
        Me.lblTitolo.WordWrap = True
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(16, 86)
        Me.LabelX1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(149, 30)
        Me.LabelX1.TabIndex = 153
        Me.LabelX1.Text = "Codice Distributore"
        '
        'TxtCodiceDistributore
        '
        Me.TxtCodiceDistributore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TxtCodiceDistributore.Border.Class = "TextBoxBorder"
        Me.TxtCodiceDistributore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCodiceDistributore.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCodiceDistributore.FocusHighlightEnabled = True
        Me.TxtCodiceDistributore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCodiceDistributore.Location = New System.Drawing.Point(169, 86)
        Me.TxtCodiceDistributore.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtCodiceDistributore.MaxLength = 6
        Me.TxtCodiceDistributore.Name = "TxtCodiceDistributore"
        Me.TxtCodiceDistributore.Size = New System.Drawing.Size(504, 26)
        Me.TxtCodiceDistributore.TabIndex = 152
        '
        'LabelX2
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.Location = New System.Drawing.Point(16, 124)
        Me.LabelX2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(657, 27)
        Me.LabelX2.TabIndex = 154
        Me.LabelX2.Text = "Massimo Numero Caratteri 6"
        '
        'cmdSalva
        '
        Me.cmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdSalva.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.HoverImage = CType(resources.GetObject("cmdSalva.HoverImage"), System.Drawing.Image)
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.Location = New System.Drawing.Point(517, 158)
        Me.cmdSalva.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(156, 79)
        Me.cmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdSalva.TabIndex = 155
        Me.cmdSalva.Text = "SALVA"
        Me.cmdSalva.TextColor = System.Drawing.Color.Green
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(4, 158)
        Me.CmdEsci.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(144, 79)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmdEsci.TabIndex = 156
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'FrmCodiceDistrib
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(689, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.TxtCodiceDistributore)
        Me.Controls.Add(Me.lblTitolo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmCodiceDistrib"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Codice Distributore"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtCodiceDistributore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSalva As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
End Class
