<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnagraficaGruppoEditori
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnagraficaGruppoEditori))
        Me.LabelXGrid = New DevComponents.DotNetBar.LabelX
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.TAdd = New System.Windows.Forms.ToolStripButton
        Me.TDel = New System.Windows.Forms.ToolStripButton
        Me.TModifica = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.T_AddEditore = New System.Windows.Forms.ToolStripButton
        Me.T_deLEditore = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TSave = New System.Windows.Forms.ToolStripButton
        Me.Tredo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.TStampa = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.TEsci = New System.Windows.Forms.ToolStripButton
        Me.TxtDenominazione = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Lay_Indirizzo = New DevComponents.DotNetBar.Layout.LayoutControlItem
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel
        Me.grEsporta = New System.Windows.Forms.GroupBox
        Me.CK_BOOK_TXT = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ck_RCS_8 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ck_Edmund2 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ck_Edmund1 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ck_Arnoldo = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ck_LaWeb = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ck_RCS_13 = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Ck_Pearson = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CK_BOOK = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CK_DEAGOSTINI = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CK_LOESHER = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CK_ZANICHELLI = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CK_ESPORTAFILE = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.IGridGruppoEditori = New TenTec.Windows.iGridLib.iGrid("YOUR_IGRID_LICENSE_KEY")
        Me.IGridEditori = New TenTec.Windows.iGridLib.iGrid("YOUR_IGRID_LICENSE_KEY")
        Me.Ck_Atlas = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.ToolStrip.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.grEsporta.SuspendLayout()
        CType(Me.IGridGruppoEditori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGridEditori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelXGrid
        '
        Me.LabelXGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelXGrid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelXGrid.ForeColor = System.Drawing.Color.Navy
        Me.LabelXGrid.Image = CType(resources.GetObject("LabelXGrid.Image"), System.Drawing.Image)
        Me.LabelXGrid.Location = New System.Drawing.Point(0, 189)
        Me.LabelXGrid.Name = "LabelXGrid"
        Me.LabelXGrid.PaddingBottom = 2
        Me.LabelXGrid.PaddingLeft = 2
        Me.LabelXGrid.Size = New System.Drawing.Size(840, 17)
        Me.LabelXGrid.TabIndex = 23
        Me.LabelXGrid.Text = "Elenco registrazioni trovate:"
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ToolStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.TAdd, Me.TDel, Me.TModifica, Me.ToolStripSeparator6, Me.T_AddEditore, Me.T_deLEditore, Me.ToolStripSeparator1, Me.TSave, Me.Tredo, Me.ToolStripSeparator3, Me.TStampa, Me.ToolStripSeparator7, Me.TEsci})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(840, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 14
        Me.ToolStrip.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 40)
        '
        'TAdd
        '
        Me.TAdd.Image = CType(resources.GetObject("TAdd.Image"), System.Drawing.Image)
        Me.TAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TAdd.Name = "TAdd"
        Me.TAdd.Size = New System.Drawing.Size(52, 37)
        Me.TAdd.Text = "&Inserisci"
        Me.TAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TDel
        '
        Me.TDel.Image = CType(resources.GetObject("TDel.Image"), System.Drawing.Image)
        Me.TDel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TDel.Name = "TDel"
        Me.TDel.Size = New System.Drawing.Size(54, 37)
        Me.TDel.Text = "Cancella"
        Me.TDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TModifica
        '
        Me.TModifica.Image = CType(resources.GetObject("TModifica.Image"), System.Drawing.Image)
        Me.TModifica.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TModifica.Name = "TModifica"
        Me.TModifica.Size = New System.Drawing.Size(56, 37)
        Me.TModifica.Text = "Modifica"
        Me.TModifica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 40)
        '
        'T_AddEditore
        '
        Me.T_AddEditore.ForeColor = System.Drawing.Color.Green
        Me.T_AddEditore.Image = CType(resources.GetObject("T_AddEditore.Image"), System.Drawing.Image)
        Me.T_AddEditore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_AddEditore.Name = "T_AddEditore"
        Me.T_AddEditore.Size = New System.Drawing.Size(99, 37)
        Me.T_AddEditore.Text = "Aggiungi Editore"
        Me.T_AddEditore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T_deLEditore
        '
        Me.T_deLEditore.ForeColor = System.Drawing.Color.Red
        Me.T_deLEditore.Image = CType(resources.GetObject("T_deLEditore.Image"), System.Drawing.Image)
        Me.T_deLEditore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T_deLEditore.Name = "T_deLEditore"
        Me.T_deLEditore.Size = New System.Drawing.Size(94, 37)
        Me.T_deLEditore.Text = "Cancella Editore"
        Me.T_deLEditore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 40)
        '
        'TSave
        '
        Me.TSave.ForeColor = System.Drawing.Color.DarkGreen
        Me.TSave.Image = CType(resources.GetObject("TSave.Image"), System.Drawing.Image)
        Me.TSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TSave.Name = "TSave"
        Me.TSave.Size = New System.Drawing.Size(37, 37)
        Me.TSave.Text = "&Salva"
        Me.TSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tredo
        '
        Me.Tredo.Image = CType(resources.GetObject("Tredo.Image"), System.Drawing.Image)
        Me.Tredo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tredo.Name = "Tredo"
        Me.Tredo.Size = New System.Drawing.Size(51, 37)
        Me.Tredo.Text = "&Annulla"
        Me.Tredo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 40)
        '
        'TStampa
        '
        Me.TStampa.AutoToolTip = False
        Me.TStampa.Image = CType(resources.GetObject("TStampa.Image"), System.Drawing.Image)
        Me.TStampa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TStampa.Name = "TStampa"
        Me.TStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TStampa.Size = New System.Drawing.Size(52, 37)
        Me.TStampa.Text = "Stampa "
        Me.TStampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 40)
        '
        'TEsci
        '
        Me.TEsci.ForeColor = System.Drawing.Color.Red
        Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
        Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEsci.Name = "TEsci"
        Me.TEsci.Size = New System.Drawing.Size(45, 37)
        Me.TEsci.Text = "C&hiudi"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TxtDenominazione
        '
        Me.TxtDenominazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDenominazione.Border.Class = "TextBoxBorder"
        Me.TxtDenominazione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtDenominazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDenominazione.FocusHighlightEnabled = True
        Me.TxtDenominazione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDenominazione.Location = New System.Drawing.Point(98, 3)
        Me.TxtDenominazione.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtDenominazione.Name = "TxtDenominazione"
        Me.TxtDenominazione.Size = New System.Drawing.Size(503, 22)
        Me.TxtDenominazione.TabIndex = 0
        '
        'Lay_Indirizzo
        '
        Me.Lay_Indirizzo.Height = 100
        Me.Lay_Indirizzo.HeightType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
        Me.Lay_Indirizzo.MinSize = New System.Drawing.Size(64, 18)
        Me.Lay_Indirizzo.Name = "Lay_Indirizzo"
        Me.Lay_Indirizzo.Text = "Label:"
        Me.Lay_Indirizzo.TextVisible = False
        Me.Lay_Indirizzo.Width = 100
        Me.Lay_Indirizzo.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.GroupPanel1.Controls.Add(Me.grEsporta)
        Me.GroupPanel1.Controls.Add(Me.CK_ESPORTAFILE)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.TxtDenominazione)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.IsShadowEnabled = True
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 43)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(840, 130)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 15
        Me.GroupPanel1.Text = "Dettaglio Gruppo Editore"
        '
        'grEsporta
        '
        Me.grEsporta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grEsporta.BackColor = System.Drawing.Color.Transparent
        Me.grEsporta.Controls.Add(Me.Ck_Atlas)
        Me.grEsporta.Controls.Add(Me.CK_BOOK_TXT)
        Me.grEsporta.Controls.Add(Me.ck_RCS_8)
        Me.grEsporta.Controls.Add(Me.ck_Edmund2)
        Me.grEsporta.Controls.Add(Me.ck_Edmund1)
        Me.grEsporta.Controls.Add(Me.ck_Arnoldo)
        Me.grEsporta.Controls.Add(Me.ck_LaWeb)
        Me.grEsporta.Controls.Add(Me.ck_RCS_13)
        Me.grEsporta.Controls.Add(Me.Ck_Pearson)
        Me.grEsporta.Controls.Add(Me.CK_BOOK)
        Me.grEsporta.Controls.Add(Me.CK_DEAGOSTINI)
        Me.grEsporta.Controls.Add(Me.CK_LOESHER)
        Me.grEsporta.Controls.Add(Me.CK_ZANICHELLI)
        Me.grEsporta.Enabled = False
        Me.grEsporta.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grEsporta.ForeColor = System.Drawing.Color.Navy
        Me.grEsporta.Location = New System.Drawing.Point(3, 28)
        Me.grEsporta.Name = "grEsporta"
        Me.grEsporta.Size = New System.Drawing.Size(831, 79)
        Me.grEsporta.TabIndex = 3
        Me.grEsporta.TabStop = False
        Me.grEsporta.Text = "Tipo Esportazione File"
        '
        'CK_BOOK_TXT
        '
        Me.CK_BOOK_TXT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CK_BOOK_TXT.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CK_BOOK_TXT.Location = New System.Drawing.Point(519, 54)
        Me.CK_BOOK_TXT.Name = "CK_BOOK_TXT"
        Me.CK_BOOK_TXT.Size = New System.Drawing.Size(176, 24)
        Me.CK_BOOK_TXT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CK_BOOK_TXT.TabIndex = 11
        Me.CK_BOOK_TXT.Text = "Distributori Locali (TXT)"
        '
        'ck_RCS_8
        '
        Me.ck_RCS_8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_RCS_8.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_RCS_8.Location = New System.Drawing.Point(519, 22)
        Me.ck_RCS_8.Name = "ck_RCS_8"
        Me.ck_RCS_8.Size = New System.Drawing.Size(80, 23)
        Me.ck_RCS_8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ck_RCS_8.TabIndex = 10
        Me.ck_RCS_8.Text = "RCS (8)"
        '
        'ck_Edmund2
        '
        Me.ck_Edmund2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_Edmund2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_Edmund2.Location = New System.Drawing.Point(739, 50)
        Me.ck_Edmund2.Name = "ck_Edmund2"
        Me.ck_Edmund2.Size = New System.Drawing.Size(84, 23)
        Me.ck_Edmund2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ck_Edmund2.TabIndex = 9
        Me.ck_Edmund2.Text = "Edmund 2"
        Me.ck_Edmund2.Visible = False
        '
        'ck_Edmund1
        '
        Me.ck_Edmund1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_Edmund1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_Edmund1.Location = New System.Drawing.Point(739, 12)
        Me.ck_Edmund1.Name = "ck_Edmund1"
        Me.ck_Edmund1.Size = New System.Drawing.Size(95, 23)
        Me.ck_Edmund1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ck_Edmund1.TabIndex = 8
        Me.ck_Edmund1.Text = "Edmund 1 "
        Me.ck_Edmund1.Visible = False
        '
        'ck_Arnoldo
        '
        Me.ck_Arnoldo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_Arnoldo.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_Arnoldo.Location = New System.Drawing.Point(115, 50)
        Me.ck_Arnoldo.Name = "ck_Arnoldo"
        Me.ck_Arnoldo.Size = New System.Drawing.Size(150, 23)
        Me.ck_Arnoldo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ck_Arnoldo.TabIndex = 7
        Me.ck_Arnoldo.Text = "Arnoldo Mondadori"
        '
        'ck_LaWeb
        '
        Me.ck_LaWeb.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_LaWeb.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_LaWeb.Location = New System.Drawing.Point(604, 22)
        Me.ck_LaWeb.Name = "ck_LaWeb"
        Me.ck_LaWeb.Size = New System.Drawing.Size(95, 23)
        Me.ck_LaWeb.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ck_LaWeb.TabIndex = 6
        Me.ck_LaWeb.Text = "Leaweb"
        '
        'ck_RCS_13
        '
        Me.ck_RCS_13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ck_RCS_13.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ck_RCS_13.Location = New System.Drawing.Point(423, 22)
        Me.ck_RCS_13.Name = "ck_RCS_13"
        Me.ck_RCS_13.Size = New System.Drawing.Size(80, 23)
        Me.ck_RCS_13.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ck_RCS_13.TabIndex = 5
        Me.ck_RCS_13.Text = "RCS (13)"
        '
        'Ck_Pearson
        '
        Me.Ck_Pearson.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_Pearson.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Ck_Pearson.Location = New System.Drawing.Point(322, 22)
        Me.Ck_Pearson.Name = "Ck_Pearson"
        Me.Ck_Pearson.Size = New System.Drawing.Size(90, 23)
        Me.Ck_Pearson.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Ck_Pearson.TabIndex = 4
        Me.Ck_Pearson.Text = "Pearson"
        '
        'CK_BOOK
        '
        Me.CK_BOOK.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CK_BOOK.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CK_BOOK.Location = New System.Drawing.Point(322, 51)
        Me.CK_BOOK.Name = "CK_BOOK"
        Me.CK_BOOK.Size = New System.Drawing.Size(187, 24)
        Me.CK_BOOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CK_BOOK.TabIndex = 3
        Me.CK_BOOK.Text = "Distributori Locali (CSV)"
        '
        'CK_DEAGOSTINI
        '
        Me.CK_DEAGOSTINI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CK_DEAGOSTINI.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CK_DEAGOSTINI.Location = New System.Drawing.Point(216, 22)
        Me.CK_DEAGOSTINI.Name = "CK_DEAGOSTINI"
        Me.CK_DEAGOSTINI.Size = New System.Drawing.Size(95, 23)
        Me.CK_DEAGOSTINI.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CK_DEAGOSTINI.TabIndex = 2
        Me.CK_DEAGOSTINI.Text = "De Agostini"
        '
        'CK_LOESHER
        '
        Me.CK_LOESHER.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CK_LOESHER.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CK_LOESHER.Location = New System.Drawing.Point(115, 22)
        Me.CK_LOESHER.Name = "CK_LOESHER"
        Me.CK_LOESHER.Size = New System.Drawing.Size(95, 23)
        Me.CK_LOESHER.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CK_LOESHER.TabIndex = 1
        Me.CK_LOESHER.Text = "Loescher"
        '
        'CK_ZANICHELLI
        '
        Me.CK_ZANICHELLI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CK_ZANICHELLI.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CK_ZANICHELLI.Location = New System.Drawing.Point(10, 22)
        Me.CK_ZANICHELLI.Name = "CK_ZANICHELLI"
        Me.CK_ZANICHELLI.Size = New System.Drawing.Size(95, 23)
        Me.CK_ZANICHELLI.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CK_ZANICHELLI.TabIndex = 0
        Me.CK_ZANICHELLI.Text = "Zanichelli"
        '
        'CK_ESPORTAFILE
        '
        Me.CK_ESPORTAFILE.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CK_ESPORTAFILE.BackColor = System.Drawing.Color.Transparent
        Me.CK_ESPORTAFILE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CK_ESPORTAFILE.Enabled = False
        Me.CK_ESPORTAFILE.Font = New System.Drawing.Font("Tahoma", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CK_ESPORTAFILE.Location = New System.Drawing.Point(607, 4)
        Me.CK_ESPORTAFILE.Name = "CK_ESPORTAFILE"
        Me.CK_ESPORTAFILE.Size = New System.Drawing.Size(219, 21)
        Me.CK_ESPORTAFILE.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CK_ESPORTAFILE.TabIndex = 2
        Me.CK_ESPORTAFILE.Text = "ESPORTAZIONE FILE PRESENTE"
        Me.CK_ESPORTAFILE.TextColor = System.Drawing.Color.Navy
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(92, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Denominazione"
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(0, 179)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(840, 10)
        Me.Line1.TabIndex = 24
        Me.Line1.Text = "Line1"
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(0, 212)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(840, 10)
        Me.Line2.TabIndex = 25
        Me.Line2.Text = "Line2"
        '
        'CP_Caricamento
        '
        Me.CP_Caricamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Location = New System.Drawing.Point(308, 268)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(216, 108)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 85
        Me.CP_Caricamento.Visible = False
        '
        'Timer_Avanzamento
        '
        '
        'IGridGruppoEditori
        '
        Me.IGridGruppoEditori.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left)), System.Windows.Forms.AnchorStyles)
        Me.IGridGruppoEditori.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2003
        Me.IGridGruppoEditori.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridGruppoEditori.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridGruppoEditori.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.IGridGruppoEditori.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridGruppoEditori.Header.Height = 21
        Me.IGridGruppoEditori.Location = New System.Drawing.Point(0, 228)
        Me.IGridGruppoEditori.Name = "IGridGruppoEditori"
        Me.IGridGruppoEditori.ReadOnly = True
        Me.IGridGruppoEditori.RowMode = True
        Me.IGridGruppoEditori.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.FullCurrentCell
        Me.IGridGruppoEditori.SelCellsBackColor = System.Drawing.Color.PaleGreen
        Me.IGridGruppoEditori.SelCellsForeColor = System.Drawing.Color.Navy
        Me.IGridGruppoEditori.SelRowsBackColor = System.Drawing.Color.LightBlue
        Me.IGridGruppoEditori.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridGruppoEditori.Size = New System.Drawing.Size(275, 165)
        Me.IGridGruppoEditori.TabIndex = 86
        '
        'IGridEditori
        '
        Me.IGridEditori.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridEditori.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2003
        Me.IGridEditori.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridEditori.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridEditori.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.IGridEditori.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridEditori.Header.Height = 21
        Me.IGridEditori.Location = New System.Drawing.Point(281, 228)
        Me.IGridEditori.Name = "IGridEditori"
        Me.IGridEditori.ReadOnly = True
        Me.IGridEditori.RowMode = True
        Me.IGridEditori.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.FullCurrentCell
        Me.IGridEditori.SelCellsBackColor = System.Drawing.Color.PaleGreen
        Me.IGridEditori.SelCellsForeColor = System.Drawing.Color.Navy
        Me.IGridEditori.SelRowsBackColor = System.Drawing.Color.LightBlue
        Me.IGridEditori.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridEditori.Size = New System.Drawing.Size(561, 165)
        Me.IGridEditori.TabIndex = 87
        '
        'Ck_Atlas
        '
        Me.Ck_Atlas.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_Atlas.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Ck_Atlas.Location = New System.Drawing.Point(10, 50)
        Me.Ck_Atlas.Name = "Ck_Atlas"
        Me.Ck_Atlas.Size = New System.Drawing.Size(95, 23)
        Me.Ck_Atlas.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Ck_Atlas.TabIndex = 12
        Me.Ck_Atlas.Text = "Atlas"
        '
        'FrmAnagraficaGruppoEditori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 401)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.IGridEditori)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.LabelXGrid)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.IGridGruppoEditori)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAnagraficaGruppoEditori"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafica Gruppo Editori "
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.grEsporta.ResumeLayout(False)
        CType(Me.IGridGruppoEditori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGridEditori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents TDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tredo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TStampa As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents LabelXGrid As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtDenominazione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Lay_Indirizzo As DevComponents.DotNetBar.Layout.LayoutControlItem
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents CK_ESPORTAFILE As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents grEsporta As System.Windows.Forms.GroupBox
    Friend WithEvents ck_Arnoldo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ck_LaWeb As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ck_RCS_13 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Ck_Pearson As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CK_BOOK As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CK_DEAGOSTINI As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CK_LOESHER As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CK_ZANICHELLI As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents IGridGruppoEditori As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents IGridEditori As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents ck_Edmund2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ck_Edmund1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents T_AddEditore As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_deLEditore As System.Windows.Forms.ToolStripButton
    Friend WithEvents ck_RCS_8 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CK_BOOK_TXT As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Ck_Atlas As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
