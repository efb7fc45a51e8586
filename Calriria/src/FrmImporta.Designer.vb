<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImporta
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
    'Non modificarla mai nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImporta))
        Me.ComboScuole = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.ComboSpecializ = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.TxtSez = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtClasse = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblSez_2Strip = New DevComponents.DotNetBar.LabelX
        Me.lblClasse_2Strip = New DevComponents.DotNetBar.LabelX
        Me.lblPrenotazopmo = New DevComponents.DotNetBar.LabelX
        Me.lblrisultato = New DevComponents.DotNetBar.LabelX
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("IGRID_LICENSE_KEY_PLACEHOLDER")
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CmdSalva = New DevComponents.DotNetBar.ButtonX
        Me.CmdEsciTS2 = New DevComponents.DotNetBar.ButtonX
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBox.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboScuole
        '
        Me.ComboScuole.DisplayMember = "Text"
        Me.ComboScuole.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboScuole.FocusHighlightEnabled = True
        Me.ComboScuole.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboScuole.FormattingEnabled = True
        Me.ComboScuole.ItemHeight = 17
        Me.ComboScuole.Location = New System.Drawing.Point(151, 3)
        Me.ComboScuole.Name = "ComboScuole"
        Me.ComboScuole.Size = New System.Drawing.Size(313, 23)
        Me.ComboScuole.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ComboScuole.TabIndex = 45
        Me.ComboScuole.Text = "SELEZIONARE UNA SCUOLA"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(58, 31)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(91, 25)
        Me.LabelX1.TabIndex = 44
        Me.LabelX1.Text = "Specializzazione"
        '
        'ComboSpecializ
        '
        Me.ComboSpecializ.DisplayMember = "Text"
        Me.ComboSpecializ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.ComboSpecializ.FocusHighlightEnabled = True
        Me.ComboSpecializ.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboSpecializ.FormattingEnabled = True
        Me.ComboSpecializ.ItemHeight = 17
        Me.ComboSpecializ.Location = New System.Drawing.Point(151, 31)
        Me.ComboSpecializ.Name = "ComboSpecializ"
        Me.ComboSpecializ.Size = New System.Drawing.Size(478, 23)
        Me.ComboSpecializ.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.ComboSpecializ.TabIndex = 43
        Me.ComboSpecializ.WatermarkText = "EVENTUALE SPECIALIZZAZIONE"
        '
        'TxtSez
        '
        Me.TxtSez.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtSez.Border.Class = "TextBoxBorder"
        Me.TxtSez.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtSez.FocusHighlightEnabled = True
        Me.TxtSez.Location = New System.Drawing.Point(594, 4)
        Me.TxtSez.Name = "TxtSez"
        Me.TxtSez.Size = New System.Drawing.Size(35, 21)
        Me.TxtSez.TabIndex = 42
        Me.TxtSez.Text = " ---"
        Me.TxtSez.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtClasse
        '
        Me.TxtClasse.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtClasse.Border.Class = "TextBoxBorder"
        Me.TxtClasse.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtClasse.FocusHighlightEnabled = True
        Me.TxtClasse.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtClasse.Location = New System.Drawing.Point(515, 3)
        Me.TxtClasse.MaxLength = 1
        Me.TxtClasse.Name = "TxtClasse"
        Me.TxtClasse.Size = New System.Drawing.Size(35, 22)
        Me.TxtClasse.TabIndex = 41
        Me.TxtClasse.Text = " ---"
        Me.TxtClasse.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSez_2Strip
        '
        Me.lblSez_2Strip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblSez_2Strip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblSez_2Strip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSez_2Strip.Location = New System.Drawing.Point(564, 3)
        Me.lblSez_2Strip.Name = "lblSez_2Strip"
        Me.lblSez_2Strip.Size = New System.Drawing.Size(24, 22)
        Me.lblSez_2Strip.TabIndex = 5
        Me.lblSez_2Strip.Text = "Sez."
        '
        'lblClasse_2Strip
        '
        Me.lblClasse_2Strip.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblClasse_2Strip.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblClasse_2Strip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasse_2Strip.Location = New System.Drawing.Point(472, 3)
        Me.lblClasse_2Strip.Name = "lblClasse_2Strip"
        Me.lblClasse_2Strip.Size = New System.Drawing.Size(37, 23)
        Me.lblClasse_2Strip.TabIndex = 38
        Me.lblClasse_2Strip.Text = "Classe"
        '
        'lblPrenotazopmo
        '
        Me.lblPrenotazopmo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblPrenotazopmo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblPrenotazopmo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrenotazopmo.Location = New System.Drawing.Point(58, 3)
        Me.lblPrenotazopmo.Name = "lblPrenotazopmo"
        Me.lblPrenotazopmo.Size = New System.Drawing.Size(83, 22)
        Me.lblPrenotazopmo.TabIndex = 35
        Me.lblPrenotazopmo.Text = "Denominazione"
        '
        'lblrisultato
        '
        '
        '
        '
        Me.lblrisultato.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblrisultato.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrisultato.Image = CType(resources.GetObject("lblrisultato.Image"), System.Drawing.Image)
        Me.lblrisultato.Location = New System.Drawing.Point(130, 3)
        Me.lblrisultato.Name = "lblrisultato"
        Me.lblrisultato.Size = New System.Drawing.Size(387, 59)
        Me.lblrisultato.TabIndex = 4
        Me.lblrisultato.Text = "LabelX2"
        Me.lblrisultato.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblrisultato.WordWrap = True
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.Color.Navy
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.IGridRisultato.Header.Height = 19
        Me.IGridRisultato.Location = New System.Drawing.Point(0, 73)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.NoneAtAll
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(647, 315)
        Me.IGridRisultato.TabIndex = 78
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.ComboSpecializ)
        Me.GrBox.Controls.Add(Me.LabelX1)
        Me.GrBox.Controls.Add(Me.ComboScuole)
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.TxtSez)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.lblSez_2Strip)
        Me.GrBox.Controls.Add(Me.TxtClasse)
        Me.GrBox.Controls.Add(Me.lblPrenotazopmo)
        Me.GrBox.Controls.Add(Me.lblClasse_2Strip)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.IsShadowEnabled = True
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(647, 67)
        '
        '
        '
        Me.GrBox.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GrBox.Style.BackColorGradientAngle = 90
        Me.GrBox.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GrBox.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GrBox.Style.BorderBottomWidth = 1
        Me.GrBox.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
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
        Me.GrBox.TabIndex = 146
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblrisultato)
        Me.Panel1.Controls.Add(Me.CmdSalva)
        Me.Panel1.Controls.Add(Me.CmdEsciTS2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 394)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(647, 65)
        Me.Panel1.TabIndex = 147
        '
        'CmdSalva
        '
        Me.CmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdSalva.BackColor = System.Drawing.Color.Transparent
        Me.CmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdSalva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdSalva.DisabledImage = CType(resources.GetObject("CmdSalva.DisabledImage"), System.Drawing.Image)
        Me.CmdSalva.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSalva.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdSalva.HoverImage = CType(resources.GetObject("CmdSalva.HoverImage"), System.Drawing.Image)
        Me.CmdSalva.Image = CType(resources.GetObject("CmdSalva.Image"), System.Drawing.Image)
        Me.CmdSalva.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.CmdSalva.Location = New System.Drawing.Point(523, 3)
        Me.CmdSalva.Name = "CmdSalva"
        Me.CmdSalva.Size = New System.Drawing.Size(121, 59)
        Me.CmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdSalva.TabIndex = 149
        Me.CmdSalva.Text = "SELEZIONA"
        Me.CmdSalva.TextColor = System.Drawing.Color.DarkGreen
        '
        'CmdEsciTS2
        '
        Me.CmdEsciTS2.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsciTS2.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsciTS2.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.CmdEsciTS2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdEsciTS2.DisabledImage = CType(resources.GetObject("CmdEsciTS2.DisabledImage"), System.Drawing.Image)
        Me.CmdEsciTS2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsciTS2.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdEsciTS2.HoverImage = CType(resources.GetObject("CmdEsciTS2.HoverImage"), System.Drawing.Image)
        Me.CmdEsciTS2.Image = CType(resources.GetObject("CmdEsciTS2.Image"), System.Drawing.Image)
        Me.CmdEsciTS2.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.CmdEsciTS2.Location = New System.Drawing.Point(3, 3)
        Me.CmdEsciTS2.Name = "CmdEsciTS2"
        Me.CmdEsciTS2.Size = New System.Drawing.Size(121, 59)
        Me.CmdEsciTS2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsciTS2.TabIndex = 148
        Me.CmdEsciTS2.Text = "ESCI"
        Me.CmdEsciTS2.TextColor = System.Drawing.Color.Red
        '
        'FrmImporta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(647, 459)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GrBox)
        Me.Controls.Add(Me.IGridRisultato)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmImporta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importa Da"
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBox.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ComboSpecializ As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents TxtSez As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtClasse As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblSez_2Strip As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblClasse_2Strip As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblPrenotazopmo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblrisultato As DevComponents.DotNetBar.LabelX
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents ComboScuole As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmdSalva As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsciTS2 As DevComponents.DotNetBar.ButtonX
End Class
