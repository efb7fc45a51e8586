<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCercaScuole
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCercaScuole))
        Me.TxtSez_2Strip = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtScuola = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblSez_2Strip = New DevComponents.DotNetBar.LabelX
        Me.lblPrenotazopmo = New DevComponents.DotNetBar.LabelX
        Me.fGrid = New TenTec.Windows.iGridLib.iGrid("IGRID_LICENSE_KEY")
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.CmdEsciTS1 = New DevComponents.DotNetBar.ButtonX
        Me.cmdSeleziona = New DevComponents.DotNetBar.ButtonX
        Me.LabelClasse = New DevComponents.DotNetBar.LabelX
        Me.LabelSezione = New DevComponents.DotNetBar.LabelX
        Me.TxtClasse = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtSezione = New DevComponents.DotNetBar.Controls.TextBoxX
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtSez_2Strip
        '
        Me.TxtSez_2Strip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSez_2Strip.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtSez_2Strip.Border.Class = "TextBoxBorder"
        Me.TxtSez_2Strip.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSez_2Strip.DisabledBackColor = System.Drawing.Color.White
        Me.TxtSez_2Strip.FocusHighlightEnabled = True
        Me.TxtSez_2Strip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSez_2Strip.ForeColor = System.Drawing.Color.Black
        Me.TxtSez_2Strip.Location = New System.Drawing.Point(123, 65)
        Me.TxtSez_2Strip.Name = "TxtSez_2Strip"
        Me.TxtSez_2Strip.Size = New System.Drawing.Size(404, 23)
        Me.TxtSez_2Strip.TabIndex = 2
        '
        'TxtScuola
        '
        Me.TxtScuola.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtScuola.Border.Class = "TextBoxBorder"
        Me.TxtScuola.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtScuola.DisabledBackColor = System.Drawing.Color.White
        Me.TxtScuola.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtScuola.ForeColor = System.Drawing.Color.Black
        Me.TxtScuola.Location = New System.Drawing.Point(123, 37)
        Me.TxtScuola.Name = "TxtScuola"
        Me.TxtScuola.Size = New System.Drawing.Size(404, 23)
        Me.TxtScuola.TabIndex = 1
        '
        'lblSez_2Strip
        '
        Me.lblSez_2Strip.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSez_2Strip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSez_2Strip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSez_2Strip.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSez_2Strip.ForeColor = System.Drawing.Color.Navy
        Me.lblSez_2Strip.Image = CType(resources.GetObject("lblSez_2Strip.Image"), System.Drawing.Image)
        Me.lblSez_2Strip.Location = New System.Drawing.Point(1, 70)
        Me.lblSez_2Strip.Name = "lblSez_2Strip"
        Me.lblSez_2Strip.Size = New System.Drawing.Size(116, 18)
        Me.lblSez_2Strip.TabIndex = 5
        Me.lblSez_2Strip.Text = "Comune"
        Me.lblSez_2Strip.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'lblPrenotazopmo
        '
        Me.lblPrenotazopmo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPrenotazopmo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPrenotazopmo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrenotazopmo.ForeColor = System.Drawing.Color.Navy
        Me.lblPrenotazopmo.Image = CType(resources.GetObject("lblPrenotazopmo.Image"), System.Drawing.Image)
        Me.lblPrenotazopmo.Location = New System.Drawing.Point(1, 36)
        Me.lblPrenotazopmo.Name = "lblPrenotazopmo"
        Me.lblPrenotazopmo.Size = New System.Drawing.Size(116, 24)
        Me.lblPrenotazopmo.TabIndex = 35
        Me.lblPrenotazopmo.Text = "Denominazione"
        Me.lblPrenotazopmo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'fGrid
        '
        Me.fGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fGrid.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.RenderManager
        Me.fGrid.BackColor = System.Drawing.Color.White
        Me.fGrid.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.fGrid.BackColorOddRows = System.Drawing.Color.White
        Me.fGrid.BorderColor = System.Drawing.Color.Navy
        Me.fGrid.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Office2003
        Me.fGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fGrid.Header.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.RenderManager
        Me.fGrid.Header.Height = 22
        Me.fGrid.Location = New System.Drawing.Point(0, 94)
        Me.fGrid.Name = "fGrid"
        Me.fGrid.ReadOnly = True
        Me.fGrid.RowMode = True
        Me.fGrid.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.SelectCells
        Me.fGrid.SearchAsType.Mode = TenTec.Windows.iGridLib.iGSearchAsTypeMode.NormalSubstring
        Me.fGrid.SearchAsType.SearchCol = Me.fGrid.RowTextCol
        Me.fGrid.Size = New System.Drawing.Size(703, 275)
        Me.fGrid.TabIndex = 77
        Me.fGrid.TabStop = False
        Me.fGrid.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.GoFirstRow, -1, "Vai Alla Prima Riga", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.GoLastRow, -1, "Vai All'ultima Riga", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.CollapseAllTreeNodes, -1, "Collasa Le righe", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.ExpandAllTreeNodes, -1, "Espandi Tutte le righe", True, Nothing)})
        '
        'lblTitolo
        '
        Me.lblTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.lblTitolo.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblTitolo.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.lblTitolo.BackgroundStyle.BorderBottomWidth = 1
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Blue
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(0, 2)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(703, 31)
        Me.lblTitolo.TabIndex = 78
        Me.lblTitolo.Text = "titolo"
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(0, 94)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(703, 7)
        Me.Line1.TabIndex = 79
        Me.Line1.Text = "Line1"
        '
        'CmdEsciTS1
        '
        Me.CmdEsciTS1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsciTS1.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsciTS1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.CmdEsciTS1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsciTS1.DisabledImage = CType(resources.GetObject("CmdEsciTS1.DisabledImage"), System.Drawing.Image)
        Me.CmdEsciTS1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsciTS1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsciTS1.HoverImage = CType(resources.GetObject("CmdEsciTS1.HoverImage"), System.Drawing.Image)
        Me.CmdEsciTS1.Image = CType(resources.GetObject("CmdEsciTS1.Image"), System.Drawing.Image)
        Me.CmdEsciTS1.Location = New System.Drawing.Point(0, 376)
        Me.CmdEsciTS1.Name = "CmdEsciTS1"
        Me.CmdEsciTS1.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.CmdEsciTS1.Size = New System.Drawing.Size(167, 56)
        Me.CmdEsciTS1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsciTS1.TabIndex = 80
        Me.CmdEsciTS1.Text = "ESCI"
        Me.CmdEsciTS1.TextColor = System.Drawing.Color.Red
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSeleziona.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSeleziona.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdSeleziona.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeleziona.HoverImage = CType(resources.GetObject("cmdSeleziona.HoverImage"), System.Drawing.Image)
        Me.cmdSeleziona.Image = CType(resources.GetObject("cmdSeleziona.Image"), System.Drawing.Image)
        Me.cmdSeleziona.Location = New System.Drawing.Point(535, 376)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(167, 56)
        Me.cmdSeleziona.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSeleziona.TabIndex = 157
        Me.cmdSeleziona.Text = "SELEZIONA"
        Me.cmdSeleziona.TextColor = System.Drawing.Color.Green
        '
        'LabelClasse
        '
        Me.LabelClasse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelClasse.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelClasse.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelClasse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelClasse.ForeColor = System.Drawing.Color.Navy
        Me.LabelClasse.Image = CType(resources.GetObject("LabelClasse.Image"), System.Drawing.Image)
        Me.LabelClasse.Location = New System.Drawing.Point(533, 38)
        Me.LabelClasse.Name = "LabelClasse"
        Me.LabelClasse.Size = New System.Drawing.Size(94, 22)
        Me.LabelClasse.TabIndex = 158
        Me.LabelClasse.Text = "Classe"
        Me.LabelClasse.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelClasse.Visible = False
        '
        'LabelSezione
        '
        Me.LabelSezione.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSezione.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelSezione.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelSezione.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSezione.ForeColor = System.Drawing.Color.Navy
        Me.LabelSezione.Image = CType(resources.GetObject("LabelSezione.Image"), System.Drawing.Image)
        Me.LabelSezione.Location = New System.Drawing.Point(533, 66)
        Me.LabelSezione.Name = "LabelSezione"
        Me.LabelSezione.Size = New System.Drawing.Size(94, 22)
        Me.LabelSezione.TabIndex = 159
        Me.LabelSezione.Text = "Sezione"
        Me.LabelSezione.TextAlignment = System.Drawing.StringAlignment.Far
        Me.LabelSezione.Visible = False
        '
        'TxtClasse
        '
        Me.TxtClasse.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtClasse.Border.Class = "TextBoxBorder"
        Me.TxtClasse.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtClasse.DisabledBackColor = System.Drawing.Color.White
        Me.TxtClasse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClasse.ForeColor = System.Drawing.Color.Black
        Me.TxtClasse.Location = New System.Drawing.Point(633, 38)
        Me.TxtClasse.Name = "TxtClasse"
        Me.TxtClasse.Size = New System.Drawing.Size(69, 23)
        Me.TxtClasse.TabIndex = 3
        Me.TxtClasse.Visible = False
        '
        'txtSezione
        '
        Me.txtSezione.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSezione.Border.Class = "TextBoxBorder"
        Me.txtSezione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSezione.DisabledBackColor = System.Drawing.Color.White
        Me.txtSezione.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSezione.ForeColor = System.Drawing.Color.Black
        Me.txtSezione.Location = New System.Drawing.Point(633, 65)
        Me.txtSezione.Name = "txtSezione"
        Me.txtSezione.Size = New System.Drawing.Size(69, 23)
        Me.txtSezione.TabIndex = 4
        Me.txtSezione.Visible = False
        '
        'FrmCercaScuole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(163, Byte), Integer), CType(CType(206, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(703, 435)
        Me.Controls.Add(Me.txtSezione)
        Me.Controls.Add(Me.TxtClasse)
        Me.Controls.Add(Me.LabelSezione)
        Me.Controls.Add(Me.LabelClasse)
        Me.Controls.Add(Me.cmdSeleziona)
        Me.Controls.Add(Me.CmdEsciTS1)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.TxtSez_2Strip)
        Me.Controls.Add(Me.lblSez_2Strip)
        Me.Controls.Add(Me.TxtScuola)
        Me.Controls.Add(Me.fGrid)
        Me.Controls.Add(Me.lblPrenotazopmo)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCercaScuole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cerca Scuole"
        CType(Me.fGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtSez_2Strip As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtScuola As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSez_2Strip As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPrenotazopmo As DevComponents.DotNetBar.LabelX
    Private WithEvents fGrid As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents CmdEsciTS1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSeleziona As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelClasse As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelSezione As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtClasse As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSezione As DevComponents.DotNetBar.Controls.TextBoxX
End Class
