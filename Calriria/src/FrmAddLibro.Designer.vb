<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAddLibro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAddLibro))
        Me.cmbVariato = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem4 = New DevComponents.Editors.ComboItem
        Me.ComboItem5 = New DevComponents.Editors.ComboItem
        Me.ComboItem6 = New DevComponents.Editors.ComboItem
        Me.cmbEsaurito = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.CmbtipoScuola = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmbCollana = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.CmbMateria = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.cmbEditore = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ITotaleGiacenza = New DevComponents.Editors.IntegerInput
        Me.DPrezzo = New DevComponents.Editors.DoubleInput
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Cl5 = New System.Windows.Forms.CheckBox
        Me.Cl4 = New System.Windows.Forms.CheckBox
        Me.Cl3 = New System.Windows.Forms.CheckBox
        Me.Cl2 = New System.Windows.Forms.CheckBox
        Me.Cl1 = New System.Windows.Forms.CheckBox
        Me.iPg2 = New DevComponents.Editors.IntegerInput
        Me.IPg1 = New DevComponents.Editors.IntegerInput
        Me.iEdizione = New DevComponents.Editors.IntegerInput
        Me.TxtAutore = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.GrBox = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.lblTitolo = New DevComponents.DotNetBar.LabelX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX
        Me.txtIsbn = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.cmdSalva = New DevComponents.DotNetBar.ButtonX
        CType(Me.ITotaleGiacenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DPrezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iPg2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IPg1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iEdizione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbVariato
        '
        Me.cmbVariato.DisplayMember = "Text"
        Me.cmbVariato.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbVariato.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbVariato.FormattingEnabled = True
        Me.cmbVariato.ItemHeight = 17
        Me.cmbVariato.Items.AddRange(New Object() {Me.ComboItem4, Me.ComboItem5, Me.ComboItem6})
        Me.cmbVariato.Location = New System.Drawing.Point(370, 105)
        Me.cmbVariato.Name = "cmbVariato"
        Me.cmbVariato.Size = New System.Drawing.Size(167, 23)
        Me.cmbVariato.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbVariato.TabIndex = 12
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "-- nessuna scelta --"
        Me.ComboItem4.Value = " "
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "LISTINO"
        Me.ComboItem5.Value = "L"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Catalogo"
        Me.ComboItem6.Value = "C"
        '
        'cmbEsaurito
        '
        Me.cmbEsaurito.DisplayMember = "Text"
        Me.cmbEsaurito.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEsaurito.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEsaurito.FormattingEnabled = True
        Me.cmbEsaurito.ItemHeight = 17
        Me.cmbEsaurito.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3})
        Me.cmbEsaurito.Location = New System.Drawing.Point(99, 105)
        Me.cmbEsaurito.Name = "cmbEsaurito"
        Me.cmbEsaurito.Size = New System.Drawing.Size(193, 23)
        Me.cmbEsaurito.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbEsaurito.TabIndex = 11
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "-- nessuna scelta --"
        Me.ComboItem1.Value = " "
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "Esaurito"
        Me.ComboItem2.Value = "E"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Fuori Catalogo"
        Me.ComboItem3.Value = "F"
        '
        'CmbtipoScuola
        '
        Me.CmbtipoScuola.DisplayMember = "Text"
        Me.CmbtipoScuola.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbtipoScuola.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbtipoScuola.FormattingEnabled = True
        Me.CmbtipoScuola.ItemHeight = 17
        Me.CmbtipoScuola.Location = New System.Drawing.Point(370, 76)
        Me.CmbtipoScuola.Name = "CmbtipoScuola"
        Me.CmbtipoScuola.Size = New System.Drawing.Size(167, 23)
        Me.CmbtipoScuola.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbtipoScuola.TabIndex = 9
        '
        'cmbCollana
        '
        Me.cmbCollana.DisplayMember = "Text"
        Me.cmbCollana.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCollana.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCollana.FormattingEnabled = True
        Me.cmbCollana.ItemHeight = 17
        Me.cmbCollana.Location = New System.Drawing.Point(345, 39)
        Me.cmbCollana.Name = "cmbCollana"
        Me.cmbCollana.Size = New System.Drawing.Size(251, 23)
        Me.cmbCollana.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbCollana.TabIndex = 4
        '
        'CmbMateria
        '
        Me.CmbMateria.DisplayMember = "Text"
        Me.CmbMateria.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.CmbMateria.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbMateria.FormattingEnabled = True
        Me.CmbMateria.ItemHeight = 17
        Me.CmbMateria.Location = New System.Drawing.Point(98, 38)
        Me.CmbMateria.Name = "CmbMateria"
        Me.CmbMateria.Size = New System.Drawing.Size(193, 23)
        Me.CmbMateria.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmbMateria.TabIndex = 3
        '
        'cmbEditore
        '
        Me.cmbEditore.DisplayMember = "Text"
        Me.cmbEditore.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbEditore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbEditore.FormattingEnabled = True
        Me.cmbEditore.ItemHeight = 17
        Me.cmbEditore.Location = New System.Drawing.Point(653, 11)
        Me.cmbEditore.Name = "cmbEditore"
        Me.cmbEditore.Size = New System.Drawing.Size(189, 23)
        Me.cmbEditore.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbEditore.TabIndex = 2
        '
        'ITotaleGiacenza
        '
        Me.ITotaleGiacenza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.ITotaleGiacenza.DisabledBackColor = System.Drawing.Color.Silver
        Me.ITotaleGiacenza.DisabledForeColor = System.Drawing.Color.Navy
        Me.ITotaleGiacenza.Enabled = False
        Me.ITotaleGiacenza.FocusHighlightEnabled = True
        Me.ITotaleGiacenza.ForeColor = System.Drawing.Color.Navy
        Me.ITotaleGiacenza.Location = New System.Drawing.Point(752, 102)
        Me.ITotaleGiacenza.MinValue = 0
        Me.ITotaleGiacenza.Name = "ITotaleGiacenza"
        Me.ITotaleGiacenza.Size = New System.Drawing.Size(92, 22)
        Me.ITotaleGiacenza.TabIndex = 13
        '
        '
        '
        Me.ITotaleGiacenza.WatermarkText = " "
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
        Me.DPrezzo.FocusHighlightEnabled = True
        Me.DPrezzo.ForeColor = System.Drawing.Color.Navy
        Me.DPrezzo.Increment = 1.0R
        Me.DPrezzo.Location = New System.Drawing.Point(751, 76)
        Me.DPrezzo.MinValue = 0
        Me.DPrezzo.Name = "DPrezzo"
        Me.DPrezzo.Size = New System.Drawing.Size(92, 22)
        Me.DPrezzo.TabIndex = 10
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.FocusHighlightEnabled = True
        Me.TxtTitolo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Navy
        Me.TxtTitolo.HideSelection = False
        Me.TxtTitolo.Location = New System.Drawing.Point(345, 10)
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.Size = New System.Drawing.Size(251, 23)
        Me.TxtTitolo.TabIndex = 1
        Me.TxtTitolo.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtTitolo.WatermarkText = " "
        '
        'Cl5
        '
        Me.Cl5.BackColor = System.Drawing.Color.Transparent
        Me.Cl5.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl5.Location = New System.Drawing.Point(655, 67)
        Me.Cl5.Name = "Cl5"
        Me.Cl5.Size = New System.Drawing.Size(22, 32)
        Me.Cl5.TabIndex = 24
        Me.Cl5.Text = "5°"
        Me.Cl5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl5.UseVisualStyleBackColor = False
        '
        'Cl4
        '
        Me.Cl4.BackColor = System.Drawing.Color.Transparent
        Me.Cl4.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl4.Location = New System.Drawing.Point(627, 67)
        Me.Cl4.Name = "Cl4"
        Me.Cl4.Size = New System.Drawing.Size(22, 32)
        Me.Cl4.TabIndex = 23
        Me.Cl4.Text = "4°"
        Me.Cl4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl4.UseVisualStyleBackColor = False
        '
        'Cl3
        '
        Me.Cl3.BackColor = System.Drawing.Color.Transparent
        Me.Cl3.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl3.Location = New System.Drawing.Point(599, 67)
        Me.Cl3.Name = "Cl3"
        Me.Cl3.Size = New System.Drawing.Size(22, 32)
        Me.Cl3.TabIndex = 22
        Me.Cl3.Text = "3°"
        Me.Cl3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl3.UseVisualStyleBackColor = False
        '
        'Cl2
        '
        Me.Cl2.BackColor = System.Drawing.Color.Transparent
        Me.Cl2.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl2.Location = New System.Drawing.Point(571, 67)
        Me.Cl2.Name = "Cl2"
        Me.Cl2.Size = New System.Drawing.Size(22, 32)
        Me.Cl2.TabIndex = 21
        Me.Cl2.Text = "2°"
        Me.Cl2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl2.UseVisualStyleBackColor = False
        '
        'Cl1
        '
        Me.Cl1.BackColor = System.Drawing.Color.Transparent
        Me.Cl1.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Cl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cl1.Location = New System.Drawing.Point(543, 66)
        Me.Cl1.Name = "Cl1"
        Me.Cl1.Size = New System.Drawing.Size(22, 32)
        Me.Cl1.TabIndex = 20
        Me.Cl1.Text = "1°"
        Me.Cl1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Cl1.UseVisualStyleBackColor = False
        '
        'iPg2
        '
        Me.iPg2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.iPg2.BackColor = System.Drawing.Color.White
        Me.iPg2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iPg2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iPg2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iPg2.DisabledBackColor = System.Drawing.Color.White
        Me.iPg2.DisabledForeColor = System.Drawing.Color.Navy
        Me.iPg2.FocusHighlightEnabled = True
        Me.iPg2.ForeColor = System.Drawing.Color.Navy
        Me.iPg2.Location = New System.Drawing.Point(800, 39)
        Me.iPg2.MinValue = 0
        Me.iPg2.Name = "iPg2"
        Me.iPg2.Size = New System.Drawing.Size(44, 22)
        Me.iPg2.TabIndex = 7
        '
        '
        '
        Me.iPg2.WatermarkText = " "
        '
        'IPg1
        '
        Me.IPg1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.IPg1.BackColor = System.Drawing.Color.White
        Me.IPg1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.IPg1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.IPg1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.IPg1.DisabledBackColor = System.Drawing.Color.White
        Me.IPg1.DisabledForeColor = System.Drawing.Color.Navy
        Me.IPg1.FocusHighlightEnabled = True
        Me.IPg1.ForeColor = System.Drawing.Color.Navy
        Me.IPg1.Location = New System.Drawing.Point(752, 39)
        Me.IPg1.MinValue = 0
        Me.IPg1.Name = "IPg1"
        Me.IPg1.Size = New System.Drawing.Size(42, 22)
        Me.IPg1.TabIndex = 6
        '
        '
        '
        Me.IPg1.WatermarkText = " "
        '
        'iEdizione
        '
        '
        '
        '
        Me.iEdizione.BackColor = System.Drawing.Color.White
        Me.iEdizione.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iEdizione.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iEdizione.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iEdizione.DisabledBackColor = System.Drawing.Color.White
        Me.iEdizione.DisabledForeColor = System.Drawing.Color.Navy
        Me.iEdizione.FocusHighlightEnabled = True
        Me.iEdizione.ForeColor = System.Drawing.Color.Navy
        Me.iEdizione.Location = New System.Drawing.Point(653, 39)
        Me.iEdizione.MinValue = 0
        Me.iEdizione.Name = "iEdizione"
        Me.iEdizione.Size = New System.Drawing.Size(45, 22)
        Me.iEdizione.TabIndex = 5
        '
        '
        '
        Me.iEdizione.WatermarkText = " "
        '
        'TxtAutore
        '
        Me.TxtAutore.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtAutore.Border.Class = "TextBoxBorder"
        Me.TxtAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtAutore.FocusHighlightEnabled = True
        Me.TxtAutore.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtAutore.ForeColor = System.Drawing.Color.Navy
        Me.TxtAutore.HideSelection = False
        Me.TxtAutore.Location = New System.Drawing.Point(98, 9)
        Me.TxtAutore.Name = "TxtAutore"
        Me.TxtAutore.Size = New System.Drawing.Size(193, 23)
        Me.TxtAutore.TabIndex = 0
        Me.TxtAutore.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtAutore.WatermarkText = " "
        '
        'GrBox
        '
        Me.GrBox.CanvasColor = System.Drawing.SystemColors.Control
        Me.GrBox.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GrBox.Controls.Add(Me.cmbEsaurito)
        Me.GrBox.Controls.Add(Me.cmbVariato)
        Me.GrBox.Controls.Add(Me.CmbtipoScuola)
        Me.GrBox.Controls.Add(Me.LabelX12)
        Me.GrBox.Controls.Add(Me.cmbCollana)
        Me.GrBox.Controls.Add(Me.ITotaleGiacenza)
        Me.GrBox.Controls.Add(Me.Line1)
        Me.GrBox.Controls.Add(Me.DPrezzo)
        Me.GrBox.Controls.Add(Me.CmbMateria)
        Me.GrBox.Controls.Add(Me.LabelX13)
        Me.GrBox.Controls.Add(Me.Cl5)
        Me.GrBox.Controls.Add(Me.cmbEditore)
        Me.GrBox.Controls.Add(Me.Cl4)
        Me.GrBox.Controls.Add(Me.lblTitolo)
        Me.GrBox.Controls.Add(Me.Cl3)
        Me.GrBox.Controls.Add(Me.Cl2)
        Me.GrBox.Controls.Add(Me.LabelX14)
        Me.GrBox.Controls.Add(Me.Cl1)
        Me.GrBox.Controls.Add(Me.LabelX15)
        Me.GrBox.Controls.Add(Me.LabelX16)
        Me.GrBox.Controls.Add(Me.LabelX17)
        Me.GrBox.Controls.Add(Me.txtIsbn)
        Me.GrBox.Controls.Add(Me.TxtTitolo)
        Me.GrBox.Controls.Add(Me.iPg2)
        Me.GrBox.Controls.Add(Me.IPg1)
        Me.GrBox.Controls.Add(Me.iEdizione)
        Me.GrBox.Controls.Add(Me.LabelX18)
        Me.GrBox.Controls.Add(Me.LabelX19)
        Me.GrBox.Controls.Add(Me.LabelX20)
        Me.GrBox.Controls.Add(Me.LabelX21)
        Me.GrBox.Controls.Add(Me.LabelX22)
        Me.GrBox.Controls.Add(Me.LabelX23)
        Me.GrBox.Controls.Add(Me.TxtAutore)
        Me.GrBox.Controls.Add(Me.LabelX24)
        Me.GrBox.DisabledBackColor = System.Drawing.Color.Empty
        Me.GrBox.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrBox.IsShadowEnabled = True
        Me.GrBox.Location = New System.Drawing.Point(0, 0)
        Me.GrBox.Name = "GrBox"
        Me.GrBox.Size = New System.Drawing.Size(852, 143)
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
        Me.GrBox.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GrBox.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GrBox.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GrBox.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GrBox.TabIndex = 150
        '
        'LabelX12
        '
        Me.LabelX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX12.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Location = New System.Drawing.Point(657, 102)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(98, 22)
        Me.LabelX12.TabIndex = 31
        Me.LabelX12.Text = "Totale Giacenza"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(30, 8)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(10, 117)
        Me.Line1.TabIndex = 170
        Me.Line1.Text = "Line1"
        Me.Line1.VerticalLine = True
        '
        'LabelX13
        '
        Me.LabelX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX13.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Location = New System.Drawing.Point(301, 103)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(67, 22)
        Me.LabelX13.TabIndex = 35
        Me.LabelX13.Text = "List./Catal."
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
        Me.lblTitolo.Location = New System.Drawing.Point(0, 3)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(31, 123)
        Me.lblTitolo.TabIndex = 169
        Me.lblTitolo.Text = "SCHEDA"
        Me.lblTitolo.TextOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        '
        'LabelX14
        '
        Me.LabelX14.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.Location = New System.Drawing.Point(46, 8)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(46, 22)
        Me.LabelX14.TabIndex = 0
        Me.LabelX14.Text = "Autore"
        '
        'LabelX15
        '
        Me.LabelX15.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Location = New System.Drawing.Point(46, 104)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(47, 22)
        Me.LabelX15.TabIndex = 33
        Me.LabelX15.Text = "Esaurito"
        '
        'LabelX16
        '
        Me.LabelX16.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX16.Location = New System.Drawing.Point(297, 10)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(41, 21)
        Me.LabelX16.TabIndex = 2
        Me.LabelX16.Text = "Titolo"
        Me.LabelX16.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX17
        '
        Me.LabelX17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX17.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX17.Location = New System.Drawing.Point(611, 12)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(41, 18)
        Me.LabelX17.TabIndex = 5
        Me.LabelX17.Text = "Editore"
        '
        'txtIsbn
        '
        Me.txtIsbn.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIsbn.Border.Class = "TextBoxBorder"
        Me.txtIsbn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIsbn.FocusHighlightEnabled = True
        Me.txtIsbn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIsbn.ForeColor = System.Drawing.Color.Navy
        Me.txtIsbn.HideSelection = False
        Me.txtIsbn.Location = New System.Drawing.Point(98, 76)
        Me.txtIsbn.MaxLength = 13
        Me.txtIsbn.Name = "txtIsbn"
        Me.txtIsbn.Size = New System.Drawing.Size(193, 22)
        Me.txtIsbn.TabIndex = 8
        Me.txtIsbn.WatermarkColor = System.Drawing.Color.Gray
        Me.txtIsbn.WatermarkText = " "
        '
        'LabelX18
        '
        Me.LabelX18.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX18.Location = New System.Drawing.Point(46, 37)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(46, 22)
        Me.LabelX18.TabIndex = 7
        Me.LabelX18.Text = "Materia"
        '
        'LabelX19
        '
        Me.LabelX19.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX19.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.Image = CType(resources.GetObject("LabelX19.Image"), System.Drawing.Image)
        Me.LabelX19.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX19.Location = New System.Drawing.Point(684, 77)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(63, 18)
        Me.LabelX19.TabIndex = 29
        Me.LabelX19.Text = "Prezzo"
        '
        'LabelX20
        '
        Me.LabelX20.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX20.Location = New System.Drawing.Point(297, 40)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(41, 21)
        Me.LabelX20.TabIndex = 9
        Me.LabelX20.Text = "Collana"
        Me.LabelX20.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'LabelX21
        '
        Me.LabelX21.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Location = New System.Drawing.Point(297, 76)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(67, 22)
        Me.LabelX21.TabIndex = 18
        Me.LabelX21.Text = "Tipo Scuola"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX22
        '
        Me.LabelX22.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX22.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX22.Location = New System.Drawing.Point(604, 40)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(48, 18)
        Me.LabelX22.TabIndex = 11
        Me.LabelX22.Text = "Edizione"
        '
        'LabelX23
        '
        Me.LabelX23.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.Location = New System.Drawing.Point(46, 77)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(46, 17)
        Me.LabelX23.TabIndex = 16
        Me.LabelX23.Text = "ISBN"
        '
        'LabelX24
        '
        Me.LabelX24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX24.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX24.Location = New System.Drawing.Point(710, 38)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(38, 22)
        Me.LabelX24.TabIndex = 13
        Me.LabelX24.Text = "Pagine"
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
        Me.CmdEsci.Location = New System.Drawing.Point(0, 157)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(121, 59)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsci.TabIndex = 151
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'cmdSalva
        '
        Me.cmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.cmdSalva.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.HoverImage = CType(resources.GetObject("cmdSalva.HoverImage"), System.Drawing.Image)
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageTextSpacing = 10
        Me.cmdSalva.Location = New System.Drawing.Point(740, 157)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(112, 59)
        Me.cmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdSalva.TabIndex = 232
        Me.cmdSalva.Text = "SALVA"
        Me.cmdSalva.TextColor = System.Drawing.Color.DarkGreen
        '
        'FrmAddLibro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(854, 222)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.GrBox)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAddLibro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuovo Libro"
        CType(Me.ITotaleGiacenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DPrezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iPg2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IPg1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iEdizione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ITotaleGiacenza As DevComponents.Editors.IntegerInput
    Friend WithEvents DPrezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Cl5 As System.Windows.Forms.CheckBox
    Friend WithEvents Cl4 As System.Windows.Forms.CheckBox
    Friend WithEvents Cl3 As System.Windows.Forms.CheckBox
    Friend WithEvents Cl2 As System.Windows.Forms.CheckBox
    Friend WithEvents Cl1 As System.Windows.Forms.CheckBox
    Friend WithEvents iPg2 As DevComponents.Editors.IntegerInput
    Friend WithEvents IPg1 As DevComponents.Editors.IntegerInput
    Friend WithEvents iEdizione As DevComponents.Editors.IntegerInput
    Friend WithEvents TxtAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbEditore As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CmbMateria As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbCollana As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents CmbtipoScuola As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbEsaurito As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents cmbVariato As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents GrBox As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblTitolo As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtIsbn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSalva As DevComponents.DotNetBar.ButtonX
End Class
