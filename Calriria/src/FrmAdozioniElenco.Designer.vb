<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAdozioniElenco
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAdozioniElenco))
        Me.TxtEditore = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.txtIsbn = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.lblutore = New DevComponents.DotNetBar.LabelX
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("IGRID_LICENSE_KEY_PLACEHOLDER")
        Me.IGCellStyleDesign1 = New TenTec.Windows.iGridLib.iGCellStyleDesign
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtEditore
        '
        Me.TxtEditore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtEditore.Border.Class = "TextBoxBorder"
        Me.TxtEditore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEditore.FocusHighlightEnabled = True
        Me.TxtEditore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEditore.ForeColor = System.Drawing.Color.Navy
        Me.TxtEditore.HideSelection = False
        Me.TxtEditore.Location = New System.Drawing.Point(639, 6)
        Me.TxtEditore.Name = "TxtEditore"
        Me.TxtEditore.ReadOnly = True
        Me.TxtEditore.Size = New System.Drawing.Size(174, 23)
        Me.TxtEditore.TabIndex = 28
        Me.TxtEditore.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtEditore.WatermarkText = " "
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.FocusHighlightEnabled = True
        Me.TxtTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Navy
        Me.TxtTitolo.HideSelection = False
        Me.TxtTitolo.Location = New System.Drawing.Point(94, 36)
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(720, 22)
        Me.TxtTitolo.TabIndex = 27
        Me.TxtTitolo.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTitolo.WatermarkText = " "
        '
        'TxtAutore
        '
        Me.TxtAutore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.FocusHighlightEnabled = True
        Me.TxtAutore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAutore.ForeColor = System.Drawing.Color.Navy
        Me.TxtAutore.HideSelection = False
        Me.TxtAutore.Location = New System.Drawing.Point(338, 5)
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.ReadOnly = True
        Me.TxtAutore.Size = New System.Drawing.Size(251, 23)
        Me.TxtAutore.TabIndex = 25
        Me.TxtAutore.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtAutore.WatermarkText = " "
        '
        'txtIsbn
        '
        Me.txtIsbn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.txtIsbn.Border.Class = "TextBoxBorder"
        Me.txtIsbn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIsbn.FocusHighlightEnabled = True
        Me.txtIsbn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIsbn.ForeColor = System.Drawing.Color.Navy
        Me.txtIsbn.HideSelection = False
        Me.txtIsbn.Location = New System.Drawing.Point(94, 5)
        Me.txtIsbn.Name = "txtIsbn"
        Me.txtIsbn.ReadOnly = True
        Me.txtIsbn.Size = New System.Drawing.Size(193, 22)
        Me.txtIsbn.TabIndex = 17
        Me.txtIsbn.WatermarkColor = System.Drawing.Color.Gray
        Me.txtIsbn.WatermarkText = " "
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(58, 5)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(29, 22)
        Me.LabelX6.TabIndex = 16
        Me.LabelX6.Text = "ISBN"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(58, 35)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(30, 23)
        Me.LabelX3.TabIndex = 9
        Me.LabelX3.Text = "Titolo"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(595, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(38, 22)
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "Editore"
        '
        'lblutore
        '
        Me.lblutore.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblutore.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblutore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblutore.Location = New System.Drawing.Point(293, 8)
        Me.lblutore.Name = "lblutore"
        Me.lblutore.Size = New System.Drawing.Size(39, 18)
        Me.lblutore.TabIndex = 2
        Me.lblutore.Text = "Autore"
        Me.lblutore.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.Color.Silver
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.FixedSingleFlat
        Me.IGridRisultato.GroupRowLevelStyles = New TenTec.Windows.iGridLib.iGCellStyle() {Me.IGCellStyleDesign1}
        Me.IGridRisultato.Header.Height = 19
        Me.IGridRisultato.Location = New System.Drawing.Point(0, 85)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.SelectionBorder
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(826, 232)
        Me.IGridRisultato.TabIndex = 75
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        Me.IGridRisultato.VScrollBar.CustomButtons.AddRange(New TenTec.Windows.iGridLib.iGScrollBarCustBtn() {New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.ScrollFirst, -1, "Vai Alla prima Riga", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.ScrollLast, -1, "Vai All'ultima Riga", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.Collapse, -1, "Compatta Tutte le Classi", True, Nothing), New TenTec.Windows.iGridLib.iGScrollBarCustBtn(TenTec.Windows.iGridLib.iGScrollBarCustBtnAlign.Top, TenTec.Windows.iGridLib.iGActions.Expand, -1, "Espandi Tutte le Classi", True, Nothing)})
        Me.IGridRisultato.VScrollBar.Visibility = TenTec.Windows.iGridLib.iGScrollBarVisibility.Never
        '
        'IGCellStyleDesign1
        '
        Me.IGCellStyleDesign1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.IGCellStyleDesign1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGCellStyleDesign1.ForeColor = System.Drawing.Color.Black
        Me.IGCellStyleDesign1.ReadOnly = TenTec.Windows.iGridLib.iGBool.[True]
        Me.IGCellStyleDesign1.Selectable = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGCellStyleDesign1.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGCellStyleDesign1.TextPosToImage = TenTec.Windows.iGridLib.iGTextPosToImage.BehindText
        Me.IGCellStyleDesign1.Type = TenTec.Windows.iGridLib.iGCellType.Text
        '
        'GrBox
        '
        Me.GrBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.TxtEditore)
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.LabelX1)
        Me.GrBox.Controls.Add(Me.TxtAutore)
        Me.GrBox.Controls.Add(Me.TxtTitolo)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.lblutore)
        Me.GrBox.Controls.Add(Me.txtIsbn)
        Me.GrBox.Controls.Add(Me.LabelX3)
        Me.GrBox.Controls.Add(Me.LabelX6)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.IsShadowEnabled = True
        Me.GrBox.Location = New System.Drawing.Point(0, 12)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(826, 67)
        '
        '
        '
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
        Me.GrBox.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedText
        Me.GrBox.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 145
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(43, -1)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(9, 57)
        Me.Line1.TabIndex = 172
        Me.Line1.Text = "Line1"
        Me.Line1.VerticalLine = True
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblTitolo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitolo.Font = New System.Drawing.Font("Tahoma", 10.8!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.Navy
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.Location = New System.Drawing.Point(3, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(34, 53)
        Me.lblTitolo.TabIndex = 171
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsci.DisabledImage = CType(resources.GetObject("CmdEsci.DisabledImage"), System.Drawing.Image)
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Glow
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdEsci.Location = New System.Drawing.Point(705, 320)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(121, 59)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsci.TabIndex = 146
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'FrmAdozioniElenco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 380)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.GrBox)
        Me.Controls.Add(Me.IGridRisultato)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAdozioniElenco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elenco Adozioni Per Libro"
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtEditore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIsbn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblutore As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents IGCellStyleDesign1 As TenTec.Windows.iGridLib.iGCellStyleDesign
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
End Class
