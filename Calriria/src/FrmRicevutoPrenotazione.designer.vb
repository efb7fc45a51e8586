<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmRicevutoPrenotazione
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmRicevutoPrenotazione))
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("IGRID_LICENSE_KEY")
        Me.CMenuRicerca = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_LibriSelezionaALL = New System.Windows.Forms.ToolStripMenuItem()
        Me.T_LibriDeselezionaALL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_InvertiSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.T_ValidaSelezione = New System.Windows.Forms.ToolStripMenuItem()
        Me.CmdDesel = New System.Windows.Forms.Button()
        Me.cmdSel = New System.Windows.Forms.Button()
        Me.ItemCarico = New DevComponents.DotNetBar.ItemPanel()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.TxtISBN = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LBLprezzo = New DevComponents.DotNetBar.LabelX()
        Me.iAssegnata = New DevComponents.Editors.IntegerInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.iRicevuta = New DevComponents.Editors.IntegerInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.iOrdinata = New DevComponents.Editors.IntegerInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtEditore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelDatiCarico = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer13 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem2 = New DevComponents.DotNetBar.LabelItem()
        Me.TextBoxItem1 = New DevComponents.DotNetBar.TextBoxItem()
        Me.GalleryContainer7 = New DevComponents.DotNetBar.GalleryContainer()
        Me.ItemContainer14 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.cmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.CmdOK = New DevComponents.DotNetBar.ButtonX()
        Me.cmdInverti = New DevComponents.DotNetBar.ButtonX()
        Me.LabelXWait = New DevComponents.DotNetBar.LabelX()
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.LabelINFOmail = New DevComponents.DotNetBar.LabelX()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMenuRicerca.SuspendLayout()
        Me.ItemCarico.SuspendLayout()
        CType(Me.iAssegnata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iRicevuta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iOrdinata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.SystemColors.ControlDarkDark
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Raised3D
        Me.IGridRisultato.ContextMenuStrip = Me.CMenuRicerca
        Me.IGridRisultato.DefaultRow.Height = 24
        Me.IGridRisultato.DefaultRow.NormalCellHeight = 24
        Me.IGridRisultato.EllipsisBtnGlyph = CType(resources.GetObject("IGridRisultato.EllipsisBtnGlyph"), System.Drawing.Image)
        Me.IGridRisultato.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridRisultato.Header.Height = 25
        Me.IGridRisultato.Location = New System.Drawing.Point(2, 213)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.ReadOnly = True
        Me.IGridRisultato.RowHeader.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.InRow
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(746, 218)
        Me.IGridRisultato.TabIndex = 71
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        '
        'CMenuRicerca
        '
        Me.CMenuRicerca.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.T_LibriSelezionaALL, Me.T_LibriDeselezionaALL, Me.ToolStripSeparator1, Me.T_InvertiSel, Me.ToolStripSeparator3, Me.T_ValidaSelezione})
        Me.CMenuRicerca.Name = "CMenuCampiDataGrid"
        Me.CMenuRicerca.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMenuRicerca.Size = New System.Drawing.Size(368, 118)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(364, 6)
        '
        'T_LibriSelezionaALL
        '
        Me.T_LibriSelezionaALL.Image = CType(resources.GetObject("T_LibriSelezionaALL.Image"), System.Drawing.Image)
        Me.T_LibriSelezionaALL.Name = "T_LibriSelezionaALL"
        Me.T_LibriSelezionaALL.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.T_LibriSelezionaALL.Size = New System.Drawing.Size(367, 24)
        Me.T_LibriSelezionaALL.Text = "Seleziona Tutti i Libri"
        '
        'T_LibriDeselezionaALL
        '
        Me.T_LibriDeselezionaALL.Image = CType(resources.GetObject("T_LibriDeselezionaALL.Image"), System.Drawing.Image)
        Me.T_LibriDeselezionaALL.Name = "T_LibriDeselezionaALL"
        Me.T_LibriDeselezionaALL.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.T_LibriDeselezionaALL.Size = New System.Drawing.Size(367, 24)
        Me.T_LibriDeselezionaALL.Text = "De Seleziona Tutti i Libri"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(364, 6)
        '
        'T_InvertiSel
        '
        Me.T_InvertiSel.Image = CType(resources.GetObject("T_InvertiSel.Image"), System.Drawing.Image)
        Me.T_InvertiSel.Name = "T_InvertiSel"
        Me.T_InvertiSel.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.T_InvertiSel.Size = New System.Drawing.Size(367, 24)
        Me.T_InvertiSel.Text = "Inverti Selezione"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(364, 6)
        '
        'T_ValidaSelezione
        '
        Me.T_ValidaSelezione.Image = CType(resources.GetObject("T_ValidaSelezione.Image"), System.Drawing.Image)
        Me.T_ValidaSelezione.Name = "T_ValidaSelezione"
        Me.T_ValidaSelezione.Size = New System.Drawing.Size(367, 24)
        Me.T_ValidaSelezione.Text = "Valida  Selezione"
        '
        'CmdDesel
        '
        Me.CmdDesel.BackColor = System.Drawing.Color.Transparent
        Me.CmdDesel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdDesel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDesel.ForeColor = System.Drawing.Color.Maroon
        Me.CmdDesel.Image = CType(resources.GetObject("CmdDesel.Image"), System.Drawing.Image)
        Me.CmdDesel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CmdDesel.Location = New System.Drawing.Point(3, 437)
        Me.CmdDesel.Name = "CmdDesel"
        Me.CmdDesel.Size = New System.Drawing.Size(134, 55)
        Me.CmdDesel.TabIndex = 73
        Me.CmdDesel.Text = "Deseleziona " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "tutti"
        Me.CmdDesel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.CmdDesel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdDesel.UseVisualStyleBackColor = False
        '
        'cmdSel
        '
        Me.cmdSel.BackColor = System.Drawing.Color.Transparent
        Me.cmdSel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSel.ForeColor = System.Drawing.Color.Navy
        Me.cmdSel.Image = CType(resources.GetObject("cmdSel.Image"), System.Drawing.Image)
        Me.cmdSel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSel.Location = New System.Drawing.Point(146, 437)
        Me.cmdSel.Name = "cmdSel"
        Me.cmdSel.Size = New System.Drawing.Size(134, 55)
        Me.cmdSel.TabIndex = 74
        Me.cmdSel.Text = "Seleziona " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tutti"
        Me.cmdSel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdSel.UseVisualStyleBackColor = False
        '
        'ItemCarico
        '
        Me.ItemCarico.AutoScroll = True
        Me.ItemCarico.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.ItemCarico.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderBottomWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ItemCarico.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderLeftWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderRightWidth = 1
        Me.ItemCarico.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ItemCarico.BackgroundStyle.BorderTopWidth = 1
        Me.ItemCarico.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemCarico.ContainerControlProcessDialogKey = True
        Me.ItemCarico.Controls.Add(Me.Line2)
        Me.ItemCarico.Controls.Add(Me.TxtISBN)
        Me.ItemCarico.Controls.Add(Me.LabelX7)
        Me.ItemCarico.Controls.Add(Me.LBLprezzo)
        Me.ItemCarico.Controls.Add(Me.iAssegnata)
        Me.ItemCarico.Controls.Add(Me.LabelX8)
        Me.ItemCarico.Controls.Add(Me.iRicevuta)
        Me.ItemCarico.Controls.Add(Me.LabelX5)
        Me.ItemCarico.Controls.Add(Me.iOrdinata)
        Me.ItemCarico.Controls.Add(Me.LabelX6)
        Me.ItemCarico.Controls.Add(Me.TxtTitolo)
        Me.ItemCarico.Controls.Add(Me.TxtEditore)
        Me.ItemCarico.Controls.Add(Me.TxtAutore)
        Me.ItemCarico.Controls.Add(Me.LabelX1)
        Me.ItemCarico.Controls.Add(Me.LabelX3)
        Me.ItemCarico.Controls.Add(Me.LabelX2)
        Me.ItemCarico.Dock = System.Windows.Forms.DockStyle.Top
        Me.ItemCarico.DragDropSupport = True
        Me.ItemCarico.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ItemCarico.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelDatiCarico})
        Me.ItemCarico.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemCarico.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemCarico.Location = New System.Drawing.Point(0, 0)
        Me.ItemCarico.Name = "ItemCarico"
        Me.ItemCarico.Size = New System.Drawing.Size(748, 168)
        Me.ItemCarico.TabIndex = 78
        Me.ItemCarico.Text = "ItemPanel1"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.Color.Transparent
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(8, 67)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(724, 10)
        Me.Line2.TabIndex = 95
        Me.Line2.Text = "Line2"
        '
        'TxtISBN
        '
        Me.TxtISBN.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtISBN.Border.Class = "TextBoxBorder"
        Me.TxtISBN.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtISBN.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtISBN.ForeColor = System.Drawing.Color.Navy
        Me.TxtISBN.Location = New System.Drawing.Point(196, 31)
        Me.TxtISBN.Name = "TxtISBN"
        Me.TxtISBN.ReadOnly = True
        Me.TxtISBN.Size = New System.Drawing.Size(244, 36)
        Me.TxtISBN.TabIndex = 94
        Me.TxtISBN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Navy
        Me.LabelX7.Location = New System.Drawing.Point(8, 33)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(166, 28)
        Me.LabelX7.TabIndex = 93
        Me.LabelX7.Text = "CODICE ISBN"
        '
        'LBLprezzo
        '
        Me.LBLprezzo.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LBLprezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LBLprezzo.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLprezzo.ForeColor = System.Drawing.Color.Navy
        Me.LBLprezzo.Image = CType(resources.GetObject("LBLprezzo.Image"), System.Drawing.Image)
        Me.LBLprezzo.Location = New System.Drawing.Point(567, 31)
        Me.LBLprezzo.Name = "LBLprezzo"
        Me.LBLprezzo.PaddingRight = 10
        Me.LBLprezzo.Size = New System.Drawing.Size(165, 36)
        Me.LBLprezzo.TabIndex = 92
        Me.LBLprezzo.Text = "€."
        Me.LBLprezzo.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'iAssegnata
        '
        '
        '
        '
        Me.iAssegnata.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iAssegnata.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iAssegnata.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iAssegnata.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iAssegnata.ForeColor = System.Drawing.Color.Navy
        Me.iAssegnata.Location = New System.Drawing.Point(526, 130)
        Me.iAssegnata.MinValue = 0
        Me.iAssegnata.Name = "iAssegnata"
        Me.iAssegnata.Size = New System.Drawing.Size(37, 27)
        Me.iAssegnata.TabIndex = 91
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Navy
        Me.LabelX8.Location = New System.Drawing.Point(391, 132)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(129, 22)
        Me.LabelX8.TabIndex = 90
        Me.LabelX8.Text = "QTA. ASSEGNATA"
        '
        'iRicevuta
        '
        '
        '
        '
        Me.iRicevuta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iRicevuta.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iRicevuta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iRicevuta.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iRicevuta.ForeColor = System.Drawing.Color.Navy
        Me.iRicevuta.IsInputReadOnly = True
        Me.iRicevuta.Location = New System.Drawing.Point(704, 130)
        Me.iRicevuta.MinValue = 0
        Me.iRicevuta.Name = "iRicevuta"
        Me.iRicevuta.Size = New System.Drawing.Size(37, 27)
        Me.iRicevuta.TabIndex = 89
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Navy
        Me.LabelX5.Location = New System.Drawing.Point(579, 132)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(111, 23)
        Me.LabelX5.TabIndex = 88
        Me.LabelX5.Text = "QTA RICEVUTA"
        '
        'iOrdinata
        '
        '
        '
        '
        Me.iOrdinata.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iOrdinata.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iOrdinata.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iOrdinata.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iOrdinata.ForeColor = System.Drawing.Color.Navy
        Me.iOrdinata.Location = New System.Drawing.Point(348, 130)
        Me.iOrdinata.MinValue = 0
        Me.iOrdinata.Name = "iOrdinata"
        Me.iOrdinata.Size = New System.Drawing.Size(37, 27)
        Me.iOrdinata.TabIndex = 87
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Navy
        Me.LabelX6.Location = New System.Drawing.Point(230, 132)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(112, 22)
        Me.LabelX6.TabIndex = 81
        Me.LabelX6.Text = "QTA. ORDINATA"
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.Location = New System.Drawing.Point(350, 97)
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(391, 27)
        Me.TxtTitolo.TabIndex = 9
        '
        'TxtEditore
        '
        Me.TxtEditore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtEditore.Border.Class = "TextBoxBorder"
        Me.TxtEditore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEditore.Location = New System.Drawing.Point(179, 97)
        Me.TxtEditore.Name = "TxtEditore"
        Me.TxtEditore.ReadOnly = True
        Me.TxtEditore.Size = New System.Drawing.Size(165, 27)
        Me.TxtEditore.TabIndex = 8
        '
        'TxtAutore
        '
        Me.TxtAutore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.Location = New System.Drawing.Point(8, 97)
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.ReadOnly = True
        Me.TxtAutore.Size = New System.Drawing.Size(165, 27)
        Me.TxtAutore.TabIndex = 7
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(8, 73)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(165, 23)
        Me.LabelX1.TabIndex = 4
        Me.LabelX1.Text = "AUTORE"
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Location = New System.Drawing.Point(179, 73)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(165, 23)
        Me.LabelX3.TabIndex = 6
        Me.LabelX3.Text = "EDITORE"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Location = New System.Drawing.Point(350, 73)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(165, 23)
        Me.LabelX2.TabIndex = 5
        Me.LabelX2.Text = "TITOLO"
        '
        'LabelDatiCarico
        '
        Me.LabelDatiCarico.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.LabelDatiCarico.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelDatiCarico.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelDatiCarico.Name = "LabelDatiCarico"
        Me.LabelDatiCarico.PaddingBottom = 1
        Me.LabelDatiCarico.PaddingLeft = 1
        Me.LabelDatiCarico.PaddingRight = 1
        Me.LabelDatiCarico.PaddingTop = 1
        Me.LabelDatiCarico.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelDatiCarico.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer13, Me.ItemContainer14})
        Me.LabelDatiCarico.Text = "<b>Scheda Libro " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</b>"
        '
        'ItemContainer13
        '
        Me.ItemContainer13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer13.MultiLine = True
        Me.ItemContainer13.Name = "ItemContainer13"
        Me.ItemContainer13.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem2, Me.TextBoxItem1, Me.GalleryContainer7})
        Me.ItemContainer13.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'LabelItem2
        '
        Me.LabelItem2.Name = "LabelItem2"
        Me.LabelItem2.Text = "N° DDT"
        '
        'TextBoxItem1
        '
        Me.TextBoxItem1.Name = "TextBoxItem1"
        Me.TextBoxItem1.Text = "<inserire DDT>"
        Me.TextBoxItem1.TextBoxWidth = 100
        Me.TextBoxItem1.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'GalleryContainer7
        '
        Me.GalleryContainer7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainer7.EnableGalleryPopup = False
        Me.GalleryContainer7.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer7.MinimumSize = New System.Drawing.Size(150, 200)
        Me.GalleryContainer7.MultiLine = False
        Me.GalleryContainer7.Name = "GalleryContainer7"
        Me.GalleryContainer7.PopupUsesStandardScrollbars = False
        Me.GalleryContainer7.Text = "GalleryContainer1"
        Me.GalleryContainer7.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer14
        '
        Me.ItemContainer14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer14.Name = "ItemContainer14"
        Me.ItemContainer14.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Navy
        Me.LabelX4.Image = CType(resources.GetObject("LabelX4.Image"), System.Drawing.Image)
        Me.LabelX4.Location = New System.Drawing.Point(2, 174)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(231, 29)
        Me.LabelX4.TabIndex = 79
        Me.LabelX4.Text = ">> DA PRENOTAZIONE"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(239, 179)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(509, 27)
        Me.Line1.TabIndex = 80
        Me.Line1.Text = "Line1"
        '
        'cmdEsci
        '
        Me.cmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.cmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEsci.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsci.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.cmdEsci.HoverImage = CType(resources.GetObject("cmdEsci.HoverImage"), System.Drawing.Image)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.cmdEsci.ImageTextSpacing = 15
        Me.cmdEsci.Location = New System.Drawing.Point(471, 437)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Padding = New System.Windows.Forms.Padding(0, 0, 55, 0)
        Me.cmdEsci.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlE)
        Me.cmdEsci.Size = New System.Drawing.Size(134, 55)
        Me.cmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdEsci.TabIndex = 83
        Me.cmdEsci.TabStop = False
        Me.cmdEsci.Text = "ESCI"
        Me.cmdEsci.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        Me.cmdEsci.TextColor = System.Drawing.Color.Red
        Me.cmdEsci.Tooltip = "Clicca per chiudere la maschera del Ricevuto"
        '
        'CmdOK
        '
        Me.CmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOK.BackColor = System.Drawing.Color.Transparent
        Me.CmdOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdOK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdOK.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdOK.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.CmdOK.HoverImage = CType(resources.GetObject("CmdOK.HoverImage"), System.Drawing.Image)
        Me.CmdOK.Image = CType(resources.GetObject("CmdOK.Image"), System.Drawing.Image)
        Me.CmdOK.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.CmdOK.ImageTextSpacing = 15
        Me.CmdOK.Location = New System.Drawing.Point(614, 437)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Padding = New System.Windows.Forms.Padding(0, 0, 55, 0)
        Me.CmdOK.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlS)
        Me.CmdOK.Size = New System.Drawing.Size(134, 55)
        Me.CmdOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CmdOK.TabIndex = 84
        Me.CmdOK.TabStop = False
        Me.CmdOK.Text = "SALVA"
        Me.CmdOK.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        Me.CmdOK.TextColor = System.Drawing.Color.Green
        '
        'cmdInverti
        '
        Me.cmdInverti.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdInverti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInverti.BackColor = System.Drawing.Color.Transparent
        Me.cmdInverti.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdInverti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdInverti.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInverti.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.cmdInverti.HoverImage = CType(resources.GetObject("cmdInverti.HoverImage"), System.Drawing.Image)
        Me.cmdInverti.Image = CType(resources.GetObject("cmdInverti.Image"), System.Drawing.Image)
        Me.cmdInverti.ImageTextSpacing = 15
        Me.cmdInverti.Location = New System.Drawing.Point(295, 437)
        Me.cmdInverti.Name = "cmdInverti"
        Me.cmdInverti.Padding = New System.Windows.Forms.Padding(0, 0, 55, 0)
        Me.cmdInverti.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.CtrlI)
        Me.cmdInverti.Size = New System.Drawing.Size(156, 55)
        Me.cmdInverti.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdInverti.TabIndex = 85
        Me.cmdInverti.TabStop = False
        Me.cmdInverti.Text = "Inverti Selezione"
        Me.cmdInverti.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Right
        Me.cmdInverti.TextColor = System.Drawing.Color.DarkOrange
        Me.cmdInverti.Tooltip = "Clicca per chiudere la maschera del Ricevuto"
        '
        'LabelXWait
        '
        Me.LabelXWait.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.LabelXWait.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.LabelXWait.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelXWait.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.LabelXWait.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelXWait.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelXWait.BackgroundStyle.BorderLeftColor = System.Drawing.Color.Navy
        Me.LabelXWait.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelXWait.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelXWait.BackgroundStyle.BorderRightColor = System.Drawing.Color.Navy
        Me.LabelXWait.BackgroundStyle.BorderRightWidth = 1
        Me.LabelXWait.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXWait.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXWait.ForeColor = System.Drawing.Color.Navy
        Me.LabelXWait.Image = CType(resources.GetObject("LabelXWait.Image"), System.Drawing.Image)
        Me.LabelXWait.Location = New System.Drawing.Point(219, 371)
        Me.LabelXWait.Name = "LabelXWait"
        Me.LabelXWait.Size = New System.Drawing.Size(345, 44)
        Me.LabelXWait.TabIndex = 153
        Me.LabelXWait.Text = "Caricamento dati in corso..."
        Me.LabelXWait.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelXWait.Visible = False
        '
        'CP_Caricamento
        '
        Me.CP_Caricamento.BackgroundStyle.BackgroundImage = CType(resources.GetObject("CP_Caricamento.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.CP_Caricamento.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CP_Caricamento.BackgroundStyle.BorderBottomWidth = 1
        Me.CP_Caricamento.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CP_Caricamento.BackgroundStyle.BorderLeftWidth = 1
        Me.CP_Caricamento.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CP_Caricamento.BackgroundStyle.BorderRightWidth = 1
        Me.CP_Caricamento.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.CP_Caricamento.BackgroundStyle.BorderTopWidth = 1
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Location = New System.Drawing.Point(219, 179)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressBarType = DevComponents.DotNetBar.eCircularProgressType.Donut
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Orange
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(345, 194)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 152
        Me.CP_Caricamento.Visible = False
        '
        'LabelINFOmail
        '
        Me.LabelINFOmail.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelINFOmail.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelINFOmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelINFOmail.ForeColor = System.Drawing.Color.Navy
        Me.LabelINFOmail.Image = CType(resources.GetObject("LabelINFOmail.Image"), System.Drawing.Image)
        Me.LabelINFOmail.Location = New System.Drawing.Point(2, 498)
        Me.LabelINFOmail.Name = "LabelINFOmail"
        Me.LabelINFOmail.Size = New System.Drawing.Size(723, 29)
        Me.LabelINFOmail.TabIndex = 154
        Me.LabelINFOmail.Text = ">> DA PRENOTAZIONE"
        '
        'FrmRicevutoPrenotazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(748, 529)
        Me.Controls.Add(Me.LabelINFOmail)
        Me.Controls.Add(Me.LabelXWait)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.cmdInverti)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.ItemCarico)
        Me.Controls.Add(Me.CmdDesel)
        Me.Controls.Add(Me.IGridRisultato)
        Me.Controls.Add(Me.cmdSel)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmRicevutoPrenotazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scheda Prenotati per Libro"
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMenuRicerca.ResumeLayout(False)
        Me.ItemCarico.ResumeLayout(False)
        CType(Me.iAssegnata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iRicevuta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iOrdinata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents CMenuRicerca As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_LibriSelezionaALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T_LibriDeselezionaALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_InvertiSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_ValidaSelezione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CmdDesel As System.Windows.Forms.Button
    Friend WithEvents cmdSel As System.Windows.Forms.Button
    Friend WithEvents ItemCarico As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtEditore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelDatiCarico As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer13 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TextBoxItem1 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents GalleryContainer7 As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents ItemContainer14 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iRicevuta As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iOrdinata As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iAssegnata As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents LBLprezzo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtISBN As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents cmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdOK As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdInverti As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelXWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents LabelINFOmail As DevComponents.DotNetBar.LabelX
End Class
