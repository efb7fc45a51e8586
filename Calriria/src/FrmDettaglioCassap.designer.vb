<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDettaglioCassap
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDettaglioCassap))
        Me.LblTitolo = New DevComponents.DotNetBar.LabelX()
        Me.iGridDettaglio = New TenTec.Windows.iGridLib.iGrid("aQBpADUAZABjAGkATQBvAFAALgBUAHAAeQBuAGUAYwBmAGoAUwBLAHQAbwBjAEcAUgBkACAAZAA0AFUATQB" &
        "5AGkAcgBlAGYATgBpAGsASgBQADEALgAuADEAdABBADYAbABlADEAYwBpADAAcwBhADAAaQAgAHYAaABiADA" &
        "AQQBoAHIAMABuAGkALgBTAHAAOQByADUAMAByADIAIAByAA==")
        Me.cmdIndietro = New DevComponents.DotNetBar.ButtonX()
        Me.cmdAvanti = New DevComponents.DotNetBar.ButtonX()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        CType(Me.iGridDettaglio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblTitolo
        '
        Me.LblTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblTitolo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.LblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.LblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblTitolo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.LblTitolo.Image = CType(resources.GetObject("LblTitolo.Image"), System.Drawing.Image)
        Me.LblTitolo.Location = New System.Drawing.Point(-2, 1)
        Me.LblTitolo.Name = "LblTitolo"
        Me.LblTitolo.Size = New System.Drawing.Size(554, 31)
        Me.LblTitolo.TabIndex = 28
        Me.LblTitolo.Text = "Dettaglio della Cassa del Giorno "
        Me.LblTitolo.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'iGridDettaglio
        '
        Me.iGridDettaglio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.iGridDettaglio.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office12Black
        Me.iGridDettaglio.BackColorEvenRows = System.Drawing.Color.Gainsboro
        Me.iGridDettaglio.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGridDettaglio.BorderColor = System.Drawing.Color.Gray
        Me.iGridDettaglio.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.XP
        Me.iGridDettaglio.DefaultRow.Height = 32
        Me.iGridDettaglio.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGridDettaglio.Header.Height = 21
        Me.iGridDettaglio.Location = New System.Drawing.Point(0, 38)
        Me.iGridDettaglio.Name = "iGridDettaglio"
        Me.iGridDettaglio.RowMode = True
        Me.iGridDettaglio.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.DifferentBackColor
        Me.iGridDettaglio.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.iGridDettaglio.SelRowsForeColor = System.Drawing.Color.Black
        Me.iGridDettaglio.Size = New System.Drawing.Size(707, 321)
        Me.iGridDettaglio.TabIndex = 31
        '
        'cmdIndietro
        '
        Me.cmdIndietro.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdIndietro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdIndietro.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdIndietro.Font = New System.Drawing.Font("Tahoma", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIndietro.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.cmdIndietro.HoverImage = CType(resources.GetObject("cmdIndietro.HoverImage"), System.Drawing.Image)
        Me.cmdIndietro.Image = CType(resources.GetObject("cmdIndietro.Image"), System.Drawing.Image)
        Me.cmdIndietro.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.cmdIndietro.Location = New System.Drawing.Point(567, 1)
        Me.cmdIndietro.Name = "cmdIndietro"
        Me.cmdIndietro.Size = New System.Drawing.Size(67, 31)
        Me.cmdIndietro.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdIndietro.TabIndex = 33
        Me.cmdIndietro.Text = "<<"
        '
        'cmdAvanti
        '
        Me.cmdAvanti.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAvanti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAvanti.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAvanti.Font = New System.Drawing.Font("Tahoma", 7.8!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAvanti.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.cmdAvanti.HoverImage = CType(resources.GetObject("cmdAvanti.HoverImage"), System.Drawing.Image)
        Me.cmdAvanti.Image = CType(resources.GetObject("cmdAvanti.Image"), System.Drawing.Image)
        Me.cmdAvanti.ImageAlt = CType(resources.GetObject("cmdAvanti.ImageAlt"), System.Drawing.Image)
        Me.cmdAvanti.Location = New System.Drawing.Point(640, 1)
        Me.cmdAvanti.Name = "cmdAvanti"
        Me.cmdAvanti.Size = New System.Drawing.Size(67, 31)
        Me.cmdAvanti.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdAvanti.TabIndex = 32
        Me.cmdAvanti.Text = ">>"
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsci.DisabledImage = CType(resources.GetObject("CmdEsci.DisabledImage"), System.Drawing.Image)
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdEsci.Location = New System.Drawing.Point(601, 363)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(106, 52)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsci.TabIndex = 148
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'FrmDettaglioCassap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(707, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.cmdIndietro)
        Me.Controls.Add(Me.cmdAvanti)
        Me.Controls.Add(Me.iGridDettaglio)
        Me.Controls.Add(Me.LblTitolo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDettaglioCassap"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dettaglio Cassa "
        CType(Me.iGridDettaglio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents iGridDettaglio As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents cmdIndietro As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdAvanti As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
End Class
