<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPrenotaDaBanco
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrenotaDaBanco))
        Me.itemAnagraficaLibro = New DevComponents.DotNetBar.ItemPanel()
        Me.ITotaleGiacenza = New DevComponents.Editors.IntegerInput()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.DPrezzo = New DevComponents.Editors.DoubleInput()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.TxtEditore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtIsbn = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.lblDataDDT = New DevComponents.DotNetBar.LabelX()
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.lblNDDT = New DevComponents.DotNetBar.LabelX()
        Me.LabelItemDatiDDT = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer11 = New DevComponents.DotNetBar.ItemContainer()
        Me.LabelItem9 = New DevComponents.DotNetBar.LabelItem()
        Me.TextBoxItem6 = New DevComponents.DotNetBar.TextBoxItem()
        Me.GalleryContainer6 = New DevComponents.DotNetBar.GalleryContainer()
        Me.ItemContainer12 = New DevComponents.DotNetBar.ItemContainer()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("YOUR_IGRID_LICENSE_KEY")
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSearchCliente = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.CmdOK = New DevComponents.DotNetBar.ButtonX()
        Me.itemAnagraficaLibro.SuspendLayout()
        CType(Me.ITotaleGiacenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DPrezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'itemAnagraficaLibro
        '
        Me.itemAnagraficaLibro.AutoScroll = True
        '
        '
        '
        Me.itemAnagraficaLibro.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.itemAnagraficaLibro.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.itemAnagraficaLibro.BackgroundStyle.BorderBottomWidth = 1
        Me.itemAnagraficaLibro.BackgroundStyle.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.itemAnagraficaLibro.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.itemAnagraficaLibro.BackgroundStyle.BorderLeftWidth = 1
        Me.itemAnagraficaLibro.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.itemAnagraficaLibro.BackgroundStyle.BorderRightWidth = 1
        Me.itemAnagraficaLibro.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.itemAnagraficaLibro.BackgroundStyle.BorderTopWidth = 1
        Me.itemAnagraficaLibro.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.itemAnagraficaLibro.ContainerControlProcessDialogKey = True
        Me.itemAnagraficaLibro.Controls.Add(Me.ITotaleGiacenza)
        Me.itemAnagraficaLibro.Controls.Add(Me.LabelX9)
        Me.itemAnagraficaLibro.Controls.Add(Me.DPrezzo)
        Me.itemAnagraficaLibro.Controls.Add(Me.LabelX8)
        Me.itemAnagraficaLibro.Controls.Add(Me.TxtEditore)
        Me.itemAnagraficaLibro.Controls.Add(Me.TxtTitolo)
        Me.itemAnagraficaLibro.Controls.Add(Me.txtIsbn)
        Me.itemAnagraficaLibro.Controls.Add(Me.LabelX6)
        Me.itemAnagraficaLibro.Controls.Add(Me.LabelX1)
        Me.itemAnagraficaLibro.Controls.Add(Me.lblDataDDT)
        Me.itemAnagraficaLibro.Controls.Add(Me.TxtAutore)
        Me.itemAnagraficaLibro.Controls.Add(Me.lblNDDT)
        Me.itemAnagraficaLibro.DragDropSupport = True
        Me.itemAnagraficaLibro.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.itemAnagraficaLibro.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItemDatiDDT})
        Me.itemAnagraficaLibro.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.itemAnagraficaLibro.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.itemAnagraficaLibro.Location = New System.Drawing.Point(1, 2)
        Me.itemAnagraficaLibro.Name = "itemAnagraficaLibro"
        Me.itemAnagraficaLibro.Size = New System.Drawing.Size(741, 85)
        Me.itemAnagraficaLibro.TabIndex = 3
        Me.itemAnagraficaLibro.Text = "itemPanel2"
        '
        'ITotaleGiacenza
        '
        '
        '
        '
        Me.ITotaleGiacenza.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ITotaleGiacenza.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ITotaleGiacenza.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.ITotaleGiacenza.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.ITotaleGiacenza.DisabledBackColor = System.Drawing.Color.White
        Me.ITotaleGiacenza.DisabledForeColor = System.Drawing.Color.Navy
        Me.ITotaleGiacenza.Enabled = False
        Me.ITotaleGiacenza.FocusHighlightEnabled = True
        Me.ITotaleGiacenza.ForeColor = System.Drawing.Color.Navy
        Me.ITotaleGiacenza.Location = New System.Drawing.Point(651, 54)
        Me.ITotaleGiacenza.Name = "ITotaleGiacenza"
        Me.ITotaleGiacenza.Size = New System.Drawing.Size(83, 23)
        Me.ITotaleGiacenza.TabIndex = 32
        Me.ITotaleGiacenza.WatermarkText = " "
        '
        'LabelX9
        '
        Me.LabelX9.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.Location = New System.Drawing.Point(582, 55)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(64, 22)
        Me.LabelX9.TabIndex = 31
        Me.LabelX9.Text = "Giacenza"
        '
        'DPrezzo
        '
        '
        '
        '
        Me.DPrezzo.BackColor = System.Drawing.Color.White
        Me.DPrezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DPrezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.DPrezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.DPrezzo.DisabledBackColor = System.Drawing.Color.White
        Me.DPrezzo.DisabledForeColor = System.Drawing.Color.Navy
        Me.DPrezzo.Enabled = False
        Me.DPrezzo.FocusHighlightEnabled = True
        Me.DPrezzo.ForeColor = System.Drawing.Color.Navy
        Me.DPrezzo.Increment = 1.0R
        Me.DPrezzo.Location = New System.Drawing.Point(651, 28)
        Me.DPrezzo.Name = "DPrezzo"
        Me.DPrezzo.Size = New System.Drawing.Size(83, 23)
        Me.DPrezzo.TabIndex = 30
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(582, 28)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(63, 22)
        Me.LabelX8.TabIndex = 29
        Me.LabelX8.Text = "Prezzo (€)"
        '
        'TxtEditore
        '
        Me.TxtEditore.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtEditore.Border.Class = "TextBoxBorder"
        Me.TxtEditore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtEditore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtEditore.FocusHighlightEnabled = True
        Me.TxtEditore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEditore.ForeColor = System.Drawing.Color.Black
        Me.TxtEditore.HideSelection = False
        Me.TxtEditore.Location = New System.Drawing.Point(325, 53)
        Me.TxtEditore.Name = "TxtEditore"
        Me.TxtEditore.ReadOnly = True
        Me.TxtEditore.Size = New System.Drawing.Size(251, 23)
        Me.TxtEditore.TabIndex = 28
        Me.TxtEditore.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtEditore.WatermarkText = " "
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.DisabledBackColor = System.Drawing.Color.White
        Me.TxtTitolo.FocusHighlightEnabled = True
        Me.TxtTitolo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Black
        Me.TxtTitolo.HideSelection = False
        Me.TxtTitolo.Location = New System.Drawing.Point(325, 28)
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(251, 23)
        Me.TxtTitolo.TabIndex = 25
        Me.TxtTitolo.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTitolo.WatermarkText = " "
        '
        'txtIsbn
        '
        Me.txtIsbn.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIsbn.Border.Class = "TextBoxBorder"
        Me.txtIsbn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIsbn.DisabledBackColor = System.Drawing.Color.White
        Me.txtIsbn.FocusHighlightEnabled = True
        Me.txtIsbn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIsbn.ForeColor = System.Drawing.Color.Black
        Me.txtIsbn.HideSelection = False
        Me.txtIsbn.Location = New System.Drawing.Point(55, 54)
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
        Me.LabelX6.ForeColor = System.Drawing.Color.Navy
        Me.LabelX6.Location = New System.Drawing.Point(3, 54)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(46, 22)
        Me.LabelX6.TabIndex = 16
        Me.LabelX6.Text = "ISBN"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(272, 52)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(41, 22)
        Me.LabelX1.TabIndex = 5
        Me.LabelX1.Text = "Editore"
        '
        'lblDataDDT
        '
        Me.lblDataDDT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblDataDDT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblDataDDT.ForeColor = System.Drawing.Color.Navy
        Me.lblDataDDT.Location = New System.Drawing.Point(272, 26)
        Me.lblDataDDT.Name = "lblDataDDT"
        Me.lblDataDDT.Size = New System.Drawing.Size(41, 23)
        Me.lblDataDDT.TabIndex = 2
        Me.lblDataDDT.Text = "Titolo"
        Me.lblDataDDT.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'TxtAutore
        '
        Me.TxtAutore.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.DisabledBackColor = System.Drawing.Color.White
        Me.TxtAutore.FocusHighlightEnabled = True
        Me.TxtAutore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAutore.ForeColor = System.Drawing.Color.Black
        Me.TxtAutore.HideSelection = False
        Me.TxtAutore.Location = New System.Drawing.Point(55, 27)
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.ReadOnly = True
        Me.TxtAutore.Size = New System.Drawing.Size(193, 23)
        Me.TxtAutore.TabIndex = 0
        Me.TxtAutore.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtAutore.WatermarkText = " "
        '
        'lblNDDT
        '
        Me.lblNDDT.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblNDDT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNDDT.ForeColor = System.Drawing.Color.Navy
        Me.lblNDDT.Location = New System.Drawing.Point(3, 26)
        Me.lblNDDT.Name = "lblNDDT"
        Me.lblNDDT.Size = New System.Drawing.Size(46, 22)
        Me.lblNDDT.TabIndex = 0
        Me.lblNDDT.Text = "Autore"
        '
        'LabelItemDatiDDT
        '
        Me.LabelItemDatiDDT.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.LabelItemDatiDDT.BorderSide = DevComponents.DotNetBar.eBorderSide.Bottom
        Me.LabelItemDatiDDT.BorderType = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.LabelItemDatiDDT.ForeColor = System.Drawing.Color.Navy
        Me.LabelItemDatiDDT.Name = "LabelItemDatiDDT"
        Me.LabelItemDatiDDT.PaddingBottom = 1
        Me.LabelItemDatiDDT.PaddingLeft = 1
        Me.LabelItemDatiDDT.PaddingRight = 1
        Me.LabelItemDatiDDT.PaddingTop = 1
        Me.LabelItemDatiDDT.SingleLineColor = System.Drawing.Color.FromArgb(CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.LabelItemDatiDDT.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer11, Me.ItemContainer12})
        Me.LabelItemDatiDDT.Text = "<b> Dati Libro</b>"
        '
        'ItemContainer11
        '
        '
        '
        '
        Me.ItemContainer11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer11.MultiLine = True
        Me.ItemContainer11.Name = "ItemContainer11"
        Me.ItemContainer11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.LabelItem9, Me.TextBoxItem6, Me.GalleryContainer6})
        '
        '
        '
        Me.ItemContainer11.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'LabelItem9
        '
        Me.LabelItem9.Name = "LabelItem9"
        Me.LabelItem9.Text = "N° DDT"
        '
        'TextBoxItem6
        '
        Me.TextBoxItem6.Name = "TextBoxItem6"
        Me.TextBoxItem6.Text = "<inserire DDT>"
        Me.TextBoxItem6.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.TextBoxItem6.TextBoxWidth = 100
        Me.TextBoxItem6.WatermarkColor = System.Drawing.SystemColors.GrayText
        '
        'GalleryContainer6
        '
        '
        '
        '
        Me.GalleryContainer6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GalleryContainer6.EnableGalleryPopup = False
        Me.GalleryContainer6.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.GalleryContainer6.MinimumSize = New System.Drawing.Size(150, 200)
        Me.GalleryContainer6.MultiLine = False
        Me.GalleryContainer6.Name = "GalleryContainer6"
        Me.GalleryContainer6.PopupUsesStandardScrollbars = False
        Me.GalleryContainer6.Text = "GalleryContainer1"
        '
        '
        '
        Me.GalleryContainer6.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer12
        '
        '
        '
        '
        Me.ItemContainer12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer12.Name = "ItemContainer12"
        '
        '
        '
        Me.ItemContainer12.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(4, 93)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(737, 4)
        Me.Line1.TabIndex = 4
        Me.Line1.Text = "Line1"
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.White
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.Color.Silver
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.IGridRisultato.Header.Height = 21
        Me.IGridRisultato.Location = New System.Drawing.Point(2, 139)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowModeHasCurCell = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.Multiple
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(741, 162)
        Me.IGridRisultato.TabIndex = 207
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Location = New System.Drawing.Point(4, 104)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(54, 28)
        Me.LabelX2.TabIndex = 210
        Me.LabelX2.Text = "CLIENTE"
        '
        'txtSearchCliente
        '
        Me.txtSearchCliente.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSearchCliente.Border.Class = "TextBoxBorder"
        Me.txtSearchCliente.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearchCliente.ButtonCustom.Image = CType(resources.GetObject("txtSearchCliente.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtSearchCliente.ButtonCustom.Visible = True
        Me.txtSearchCliente.DisabledBackColor = System.Drawing.Color.White
        Me.txtSearchCliente.FocusHighlightEnabled = True
        Me.txtSearchCliente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchCliente.ForeColor = System.Drawing.Color.Black
        Me.txtSearchCliente.HideSelection = False
        Me.txtSearchCliente.Location = New System.Drawing.Point(64, 103)
        Me.txtSearchCliente.Name = "txtSearchCliente"
        Me.txtSearchCliente.Size = New System.Drawing.Size(671, 30)
        Me.txtSearchCliente.TabIndex = 211
        Me.txtSearchCliente.WatermarkColor = System.Drawing.Color.Gray
        Me.txtSearchCliente.WatermarkText = " "
        '
        'cmdEsci
        '
        Me.cmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsci.HoverImage = CType(resources.GetObject("cmdEsci.HoverImage"), System.Drawing.Image)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.Location = New System.Drawing.Point(2, 307)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(150, 50)
        Me.cmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdEsci.TabIndex = 213
        Me.cmdEsci.Text = "ESCI"
        Me.cmdEsci.TextColor = System.Drawing.Color.Red
        '
        'CmdOK
        '
        Me.CmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdOK.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdOK.HoverImage = CType(resources.GetObject("CmdOK.HoverImage"), System.Drawing.Image)
        Me.CmdOK.Image = CType(resources.GetObject("CmdOK.Image"), System.Drawing.Image)
        Me.CmdOK.Location = New System.Drawing.Point(592, 307)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(150, 50)
        Me.CmdOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdOK.TabIndex = 212
        Me.CmdOK.Text = "SALVA"
        Me.CmdOK.TextColor = System.Drawing.Color.Green
        '
        'FrmPrenotaDaBanco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(744, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdEsci)
        Me.Controls.Add(Me.CmdOK)
        Me.Controls.Add(Me.txtSearchCliente)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.IGridRisultato)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.itemAnagraficaLibro)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPrenotaDaBanco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prenotazione da Banco"
        Me.itemAnagraficaLibro.ResumeLayout(False)
        CType(Me.ITotaleGiacenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DPrezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents itemAnagraficaLibro As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents ITotaleGiacenza As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DPrezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtEditore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIsbn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblDataDDT As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblNDDT As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelItemDatiDDT As DevComponents.DotNetBar.LabelItem
    Friend WithEvents ItemContainer11 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents LabelItem9 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents TextBoxItem6 As DevComponents.DotNetBar.TextBoxItem
    Friend WithEvents GalleryContainer6 As DevComponents.DotNetBar.GalleryContainer
    Friend WithEvents ItemContainer12 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSearchCliente As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdOK As DevComponents.DotNetBar.ButtonX
End Class
