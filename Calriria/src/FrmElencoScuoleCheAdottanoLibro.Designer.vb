<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmElencoScuoleCheAdottanoLibro
    Inherits DevComponents.DotNetBar.OfficeForm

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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmElencoScuoleCheAdottanoLibro))
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.fGrid = New TenTec.Windows.iGridLib.iGrid("IGRID_LICENSE_KEY_PLACEHOLDER")
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSeleziona = New DevComponents.DotNetBar.ButtonX()
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitolo
        '
        Me.lblTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.lblTitolo.ForeColor = System.Drawing.Color.Blue
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(0, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(694, 32)
        Me.lblTitolo.TabIndex = 79
        Me.lblTitolo.Text = "titolo"
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Flat
        Me.fGrid.BackColor = System.Drawing.Color.White
        Me.fGrid.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fGrid.BackColorOddRows = System.Drawing.Color.White
        Me.fGrid.BorderColor = System.Drawing.Color.Navy
        Me.fGrid.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.FixedSingle
        Me.fGrid.Header.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Flat
        Me.fGrid.Header.Height = 19
        Me.fGrid.Location = New System.Drawing.Point(0, 41)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowMode = True
        Me.fGrid.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.FullRowCellFocusIndicator
        Me.fGrid.SearchAsType.Mode = TenTec.Windows.iGridLib.iGSearchAsTypeMode.Highlight
        Me.fGrid.SearchAsType.SearchCol = Me.fGrid.RowTextCol
        Me.fGrid.Size = New System.Drawing.Size(694, 298)
        Me.fGrid.TabIndex = 83
        Me.fGrid.TabStop = False
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(0, 341)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(137, 60)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.CmdEsci.TabIndex = 154
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeleziona.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.cmdSeleziona.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleziona.HoverImage = CType(resources.GetObject("cmdSeleziona.HoverImage"), System.Drawing.Image)
        Me.cmdSeleziona.Image = CType(resources.GetObject("cmdSeleziona.Image"), System.Drawing.Image)
        Me.cmdSeleziona.Location = New System.Drawing.Point(557, 341)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(137, 60)
        Me.cmdSeleziona.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.cmdSeleziona.TabIndex = 153
        Me.cmdSeleziona.Text = "SELEZIONA"
        Me.cmdSeleziona.TextColor = System.Drawing.Color.Green
        '
        'FrmElencoScuoleCheAdottanoLibro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(694, 404)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.cmdSeleziona)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.lblTitolo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmElencoScuoleCheAdottanoLibro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Scuole di Adozione"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Private WithEvents fGrid As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSeleziona As DevComponents.DotNetBar.ButtonX
End Class
