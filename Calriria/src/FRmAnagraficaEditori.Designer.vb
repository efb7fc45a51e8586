<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRmAnagraficaEditori
    Inherits DevComponents.DotNetBar.Office2007Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRmAnagraficaEditori))
    Dim CellVisualStyleBackground1 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
    Dim RowVisualStyleBackground1 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
    Dim RowVisualStyleBackground2 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background
    Me.ToolStrip = New System.Windows.Forms.ToolStrip
    Me.TPrimo = New System.Windows.Forms.ToolStripButton
    Me.TPrec = New System.Windows.Forms.ToolStripButton
    Me.TSucc = New System.Windows.Forms.ToolStripButton
    Me.TUltimo = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
    Me.TAdd = New System.Windows.Forms.ToolStripButton
    Me.TDel = New System.Windows.Forms.ToolStripButton
    Me.TModifica = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
    Me.TSave = New System.Windows.Forms.ToolStripButton
    Me.Tredo = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
    Me.TDettaglio = New System.Windows.Forms.ToolStripButton
    Me.TPulisci = New System.Windows.Forms.ToolStripButton
    Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
    Me.TEsci = New System.Windows.Forms.ToolStripButton
    Me.LabelXGrid = New DevComponents.DotNetBar.LabelX
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.STC_AnagraficaEditori = New DevComponents.DotNetBar.SuperTabControl
    Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel
    Me.grEsporta = New System.Windows.Forms.GroupBox
    Me.CK_BOOK_TXT = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CheckBoxX4 = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CheckBoxX3 = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CheckBoxX2 = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CheckBoxX1 = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CK_BOOK = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CK_DEAGOSTINI = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CK_LOESHER = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CK_ZANICHELLI = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.CK_ESPORTAFILE = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.tab_File = New DevComponents.DotNetBar.SuperTabItem
    Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel
    Me.Lay_TERZATAB = New DevComponents.DotNetBar.Layout.LayoutControl
    Me.UscontiCli = New Calriria.UcSconti7
    Me.UScontiFor = New Calriria.UcSconti7
    Me.Lay_TerzaTAb_Sconti1 = New DevComponents.DotNetBar.Layout.LayoutControlItem
    Me.Lay_TerzaTAb_Sconti2 = New DevComponents.DotNetBar.Layout.LayoutControlItem
    Me.Tab_Sconti = New DevComponents.DotNetBar.SuperTabItem
    Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel
    Me.UExtra = New Calriria.UcExtra
    Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem
    Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel
    Me.Lay_PrimaTAB = New DevComponents.DotNetBar.Layout.LayoutControl
    Me.UIndirizzo = New Calriria.UcIndirizzo
    Me.TxtDenominazione = New DevComponents.DotNetBar.Controls.TextBoxX
    Me.ComboDistriburori = New DevComponents.DotNetBar.Controls.ComboBoxEx
    Me.Lay_RagioneSociale = New DevComponents.DotNetBar.Layout.LayoutControlItem
    Me.Lay_Distributore = New DevComponents.DotNetBar.Layout.LayoutControlItem
    Me.LayoutControlItem2 = New DevComponents.DotNetBar.Layout.LayoutControlItem
    Me.Tab_DatiPrincipali = New DevComponents.DotNetBar.SuperTabItem
    Me.LayoutControlItem1 = New DevComponents.DotNetBar.Layout.LayoutControlItem
    Me.LayoutControlItem3 = New DevComponents.DotNetBar.Layout.LayoutControlItem
    Me.Line1 = New DevComponents.DotNetBar.Controls.Line
    Me.Line2 = New DevComponents.DotNetBar.Controls.Line
    Me.DGVEditori = New DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Me.panelEx_Testata = New DevComponents.DotNetBar.PanelEx
    Me.ExpDettaglio = New DevComponents.DotNetBar.ExpandablePanel
    Me.Panel_Bottom = New DevComponents.DotNetBar.PanelEx
    Me.LayoutControlItem4 = New DevComponents.DotNetBar.Layout.LayoutControlItem
    Me.UcAltridati3Campi1 = New Calriria.UcAltridati3Campi
    Me.CK_ATLAS = New DevComponents.DotNetBar.Controls.CheckBoxX
    Me.ToolStrip.SuspendLayout()
    CType(Me.STC_AnagraficaEditori, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.STC_AnagraficaEditori.SuspendLayout()
    Me.SuperTabControlPanel4.SuspendLayout()
    Me.grEsporta.SuspendLayout()
    Me.SuperTabControlPanel3.SuspendLayout()
    Me.Lay_TERZATAB.SuspendLayout()
    Me.SuperTabControlPanel2.SuspendLayout()
    Me.SuperTabControlPanel1.SuspendLayout()
    Me.Lay_PrimaTAB.SuspendLayout()
    Me.panelEx_Testata.SuspendLayout()
    Me.ExpDettaglio.SuspendLayout()
    Me.Panel_Bottom.SuspendLayout()
    Me.SuspendLayout()
    '
    'ToolStrip
    '
    Me.ToolStrip.AllowItemReorder = True
    Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
    Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TPrimo, Me.TPrec, Me.TSucc, Me.TUltimo, Me.ToolStripSeparator2, Me.TAdd, Me.TDel, Me.TModifica, Me.ToolStripSeparator6, Me.TSave, Me.Tredo, Me.ToolStripSeparator3, Me.TDettaglio, Me.TPulisci, Me.ToolStripSeparator7, Me.TEsci})
    Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip.Name = "ToolStrip"
    Me.ToolStrip.Size = New System.Drawing.Size(796, 40)
    Me.ToolStrip.Stretch = True
    Me.ToolStrip.TabIndex = 14
    Me.ToolStrip.Text = "ToolStrip1"
    '
    'TPrimo
    '
    Me.TPrimo.Image = CType(resources.GetObject("TPrimo.Image"), System.Drawing.Image)
    Me.TPrimo.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TPrimo.Name = "TPrimo"
    Me.TPrimo.Size = New System.Drawing.Size(40, 37)
    Me.TPrimo.Text = "Primo"
    Me.TPrimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'TPrec
    '
    Me.TPrec.Image = CType(resources.GetObject("TPrec.Image"), System.Drawing.Image)
    Me.TPrec.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TPrec.Name = "TPrec"
    Me.TPrec.Size = New System.Drawing.Size(68, 37)
    Me.TPrec.Text = "Precedente"
    Me.TPrec.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'TSucc
    '
    Me.TSucc.Image = CType(resources.GetObject("TSucc.Image"), System.Drawing.Image)
    Me.TSucc.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TSucc.Name = "TSucc"
    Me.TSucc.Size = New System.Drawing.Size(65, 37)
    Me.TSucc.Text = "Successivo"
    Me.TSucc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'TUltimo
    '
    Me.TUltimo.Image = CType(resources.GetObject("TUltimo.Image"), System.Drawing.Image)
    Me.TUltimo.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TUltimo.Name = "TUltimo"
    Me.TUltimo.Size = New System.Drawing.Size(45, 37)
    Me.TUltimo.Text = "Ultimo"
    Me.TUltimo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 40)
    '
    'TAdd
    '
    Me.TAdd.ForeColor = System.Drawing.Color.Navy
    Me.TAdd.Image = CType(resources.GetObject("TAdd.Image"), System.Drawing.Image)
    Me.TAdd.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TAdd.Name = "TAdd"
    Me.TAdd.Size = New System.Drawing.Size(52, 37)
    Me.TAdd.Text = "&Inserisci"
    Me.TAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'TDel
    '
    Me.TDel.ForeColor = System.Drawing.Color.Red
    Me.TDel.Image = CType(resources.GetObject("TDel.Image"), System.Drawing.Image)
    Me.TDel.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TDel.Name = "TDel"
    Me.TDel.Size = New System.Drawing.Size(54, 37)
    Me.TDel.Text = "Cancella"
    Me.TDel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'TModifica
    '
    Me.TModifica.ForeColor = System.Drawing.Color.Navy
    Me.TModifica.Image = CType(resources.GetObject("TModifica.Image"), System.Drawing.Image)
    Me.TModifica.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TModifica.Name = "TModifica"
    Me.TModifica.Size = New System.Drawing.Size(56, 37)
    Me.TModifica.Text = "&Modifica"
    Me.TModifica.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator6
    '
    Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
    Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 40)
    '
    'TSave
    '
    Me.TSave.ForeColor = System.Drawing.Color.Green
    Me.TSave.Image = CType(resources.GetObject("TSave.Image"), System.Drawing.Image)
    Me.TSave.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TSave.Name = "TSave"
    Me.TSave.Size = New System.Drawing.Size(37, 37)
    Me.TSave.Text = "&Salva"
    Me.TSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'Tredo
    '
    Me.Tredo.ForeColor = System.Drawing.Color.Navy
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
    'TDettaglio
    '
    Me.TDettaglio.AutoToolTip = False
    Me.TDettaglio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.TDettaglio.Image = CType(resources.GetObject("TDettaglio.Image"), System.Drawing.Image)
    Me.TDettaglio.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TDettaglio.Name = "TDettaglio"
    Me.TDettaglio.Size = New System.Drawing.Size(78, 37)
    Me.TDettaglio.Text = "Piu Dettaglio"
    Me.TDettaglio.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'TPulisci
    '
    Me.TPulisci.ForeColor = System.Drawing.Color.Navy
    Me.TPulisci.Image = CType(resources.GetObject("TPulisci.Image"), System.Drawing.Image)
    Me.TPulisci.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TPulisci.Name = "TPulisci"
    Me.TPulisci.Size = New System.Drawing.Size(72, 37)
    Me.TPulisci.Text = "Pulisci Filitri"
    Me.TPulisci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'ToolStripSeparator7
    '
    Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
    Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 40)
    '
    'TEsci
    '
    Me.TEsci.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TEsci.ForeColor = System.Drawing.Color.Red
    Me.TEsci.Image = CType(resources.GetObject("TEsci.Image"), System.Drawing.Image)
    Me.TEsci.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.TEsci.Name = "TEsci"
    Me.TEsci.Size = New System.Drawing.Size(48, 37)
    Me.TEsci.Text = "CHIUDI"
    Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'LabelXGrid
    '
    Me.LabelXGrid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.LabelXGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LabelXGrid.ForeColor = System.Drawing.Color.Navy
    Me.LabelXGrid.Image = CType(resources.GetObject("LabelXGrid.Image"), System.Drawing.Image)
    Me.LabelXGrid.Location = New System.Drawing.Point(6, 19)
    Me.LabelXGrid.Name = "LabelXGrid"
    Me.LabelXGrid.PaddingBottom = 2
    Me.LabelXGrid.PaddingLeft = 2
    Me.LabelXGrid.Size = New System.Drawing.Size(783, 20)
    Me.LabelXGrid.TabIndex = 23
    Me.LabelXGrid.Text = "Elenco registrazioni trovate:"
    Me.LabelXGrid.TextLineAlignment = System.Drawing.StringAlignment.Far
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.ColumnCount = 1
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
    Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 2
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(200, 100)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'STC_AnagraficaEditori
    '
    '
    '
    '
    Me.STC_AnagraficaEditori.ControlBox.CloseBox.Name = ""
    '
    '
    '
    Me.STC_AnagraficaEditori.ControlBox.MenuBox.Name = ""
    Me.STC_AnagraficaEditori.ControlBox.Name = ""
    Me.STC_AnagraficaEditori.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.STC_AnagraficaEditori.ControlBox.MenuBox, Me.STC_AnagraficaEditori.ControlBox.CloseBox})
    Me.STC_AnagraficaEditori.Controls.Add(Me.SuperTabControlPanel4)
    Me.STC_AnagraficaEditori.Controls.Add(Me.SuperTabControlPanel1)
    Me.STC_AnagraficaEditori.Controls.Add(Me.SuperTabControlPanel3)
    Me.STC_AnagraficaEditori.Controls.Add(Me.SuperTabControlPanel2)
    Me.STC_AnagraficaEditori.Dock = System.Windows.Forms.DockStyle.Fill
    Me.STC_AnagraficaEditori.Location = New System.Drawing.Point(0, 0)
    Me.STC_AnagraficaEditori.Name = "STC_AnagraficaEditori"
    Me.STC_AnagraficaEditori.ReorderTabsEnabled = True
    Me.STC_AnagraficaEditori.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
    Me.STC_AnagraficaEditori.SelectedTabIndex = 0
    Me.STC_AnagraficaEditori.Size = New System.Drawing.Size(796, 192)
    Me.STC_AnagraficaEditori.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.STC_AnagraficaEditori.TabIndex = 15
    Me.STC_AnagraficaEditori.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tab_DatiPrincipali, Me.SuperTabItem2, Me.Tab_Sconti, Me.tab_File})
    Me.STC_AnagraficaEditori.Text = "SuperTabControl1"
    '
    'SuperTabControlPanel4
    '
    Me.SuperTabControlPanel4.Controls.Add(Me.grEsporta)
    Me.SuperTabControlPanel4.Controls.Add(Me.CK_ESPORTAFILE)
    Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 25)
    Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
    Me.SuperTabControlPanel4.Size = New System.Drawing.Size(796, 167)
    Me.SuperTabControlPanel4.TabIndex = 0
    Me.SuperTabControlPanel4.TabItem = Me.tab_File
    '
    'grEsporta
    '
    Me.grEsporta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grEsporta.Controls.Add(Me.CK_ATLAS)
    Me.grEsporta.Controls.Add(Me.CK_BOOK_TXT)
    Me.grEsporta.Controls.Add(Me.CheckBoxX4)
    Me.grEsporta.Controls.Add(Me.CheckBoxX3)
    Me.grEsporta.Controls.Add(Me.CheckBoxX2)
    Me.grEsporta.Controls.Add(Me.CheckBoxX1)
    Me.grEsporta.Controls.Add(Me.CK_BOOK)
    Me.grEsporta.Controls.Add(Me.CK_DEAGOSTINI)
    Me.grEsporta.Controls.Add(Me.CK_LOESHER)
    Me.grEsporta.Controls.Add(Me.CK_ZANICHELLI)
    Me.grEsporta.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grEsporta.ForeColor = System.Drawing.Color.Navy
    Me.grEsporta.Location = New System.Drawing.Point(3, 32)
    Me.grEsporta.Name = "grEsporta"
    Me.grEsporta.Size = New System.Drawing.Size(788, 90)
    Me.grEsporta.TabIndex = 1
    Me.grEsporta.TabStop = False
    Me.grEsporta.Text = "Tipo Esportazione File"
    '
    'CK_BOOK_TXT
    '
    Me.CK_BOOK_TXT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CK_BOOK_TXT.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CK_BOOK_TXT.Location = New System.Drawing.Point(321, 61)
    Me.CK_BOOK_TXT.Name = "CK_BOOK_TXT"
    Me.CK_BOOK_TXT.Size = New System.Drawing.Size(200, 23)
    Me.CK_BOOK_TXT.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CK_BOOK_TXT.TabIndex = 8
    Me.CK_BOOK_TXT.Text = "Distributori Locali (CSV)"
    '
    'CheckBoxX4
    '
    Me.CheckBoxX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CheckBoxX4.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CheckBoxX4.Location = New System.Drawing.Point(620, 23)
    Me.CheckBoxX4.Name = "CheckBoxX4"
    Me.CheckBoxX4.Size = New System.Drawing.Size(150, 23)
    Me.CheckBoxX4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CheckBoxX4.TabIndex = 7
    Me.CheckBoxX4.Text = "Arnoldo Mondadori"
    '
    'CheckBoxX3
    '
    Me.CheckBoxX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CheckBoxX3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CheckBoxX3.Location = New System.Drawing.Point(519, 23)
    Me.CheckBoxX3.Name = "CheckBoxX3"
    Me.CheckBoxX3.Size = New System.Drawing.Size(95, 23)
    Me.CheckBoxX3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CheckBoxX3.TabIndex = 6
    Me.CheckBoxX3.Text = "Leaweb"
    '
    'CheckBoxX2
    '
    Me.CheckBoxX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CheckBoxX2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CheckBoxX2.Location = New System.Drawing.Point(428, 23)
    Me.CheckBoxX2.Name = "CheckBoxX2"
    Me.CheckBoxX2.Size = New System.Drawing.Size(80, 23)
    Me.CheckBoxX2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CheckBoxX2.TabIndex = 5
    Me.CheckBoxX2.Text = "RCS"
    '
    'CheckBoxX1
    '
    Me.CheckBoxX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CheckBoxX1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CheckBoxX1.Location = New System.Drawing.Point(322, 23)
    Me.CheckBoxX1.Name = "CheckBoxX1"
    Me.CheckBoxX1.Size = New System.Drawing.Size(90, 23)
    Me.CheckBoxX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CheckBoxX1.TabIndex = 4
    Me.CheckBoxX1.Text = "Pearson"
    '
    'CK_BOOK
    '
    Me.CK_BOOK.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CK_BOOK.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CK_BOOK.Location = New System.Drawing.Point(115, 61)
    Me.CK_BOOK.Name = "CK_BOOK"
    Me.CK_BOOK.Size = New System.Drawing.Size(200, 23)
    Me.CK_BOOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CK_BOOK.TabIndex = 3
    Me.CK_BOOK.Text = "Distributori Locali (CSV)"
    '
    'CK_DEAGOSTINI
    '
    Me.CK_DEAGOSTINI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CK_DEAGOSTINI.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CK_DEAGOSTINI.Location = New System.Drawing.Point(216, 23)
    Me.CK_DEAGOSTINI.Name = "CK_DEAGOSTINI"
    Me.CK_DEAGOSTINI.Size = New System.Drawing.Size(95, 23)
    Me.CK_DEAGOSTINI.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CK_DEAGOSTINI.TabIndex = 2
    Me.CK_DEAGOSTINI.Text = "De Agostini"
    '
    'CK_LOESHER
    '
    Me.CK_LOESHER.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CK_LOESHER.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CK_LOESHER.Location = New System.Drawing.Point(115, 23)
    Me.CK_LOESHER.Name = "CK_LOESHER"
    Me.CK_LOESHER.Size = New System.Drawing.Size(95, 23)
    Me.CK_LOESHER.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CK_LOESHER.TabIndex = 1
    Me.CK_LOESHER.Text = "Loescher"
    '
    'CK_ZANICHELLI
    '
    Me.CK_ZANICHELLI.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CK_ZANICHELLI.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CK_ZANICHELLI.Location = New System.Drawing.Point(10, 23)
    Me.CK_ZANICHELLI.Name = "CK_ZANICHELLI"
    Me.CK_ZANICHELLI.Size = New System.Drawing.Size(95, 23)
    Me.CK_ZANICHELLI.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CK_ZANICHELLI.TabIndex = 0
    Me.CK_ZANICHELLI.Text = "Zanichelli"
    '
    'CK_ESPORTAFILE
    '
    Me.CK_ESPORTAFILE.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CK_ESPORTAFILE.Location = New System.Drawing.Point(3, 3)
    Me.CK_ESPORTAFILE.Name = "CK_ESPORTAFILE"
    Me.CK_ESPORTAFILE.Size = New System.Drawing.Size(250, 23)
    Me.CK_ESPORTAFILE.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.CK_ESPORTAFILE.TabIndex = 0
    Me.CK_ESPORTAFILE.Text = "ESPORTAZIONE FILE PRESENTE"
    '
    'tab_File
    '
    Me.tab_File.AttachedControl = Me.SuperTabControlPanel4
    Me.tab_File.GlobalItem = False
    Me.tab_File.Name = "tab_File"
    Me.tab_File.Text = "Esportazione File"
    '
    'SuperTabControlPanel3
    '
    Me.SuperTabControlPanel3.Controls.Add(Me.Lay_TERZATAB)
    Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 0)
    Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
    Me.SuperTabControlPanel3.Size = New System.Drawing.Size(796, 192)
    Me.SuperTabControlPanel3.TabIndex = 0
    Me.SuperTabControlPanel3.TabItem = Me.Tab_Sconti
    '
    'Lay_TERZATAB
    '
    Me.Lay_TERZATAB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.Lay_TERZATAB.Controls.Add(Me.UscontiCli)
    Me.Lay_TERZATAB.Controls.Add(Me.UScontiFor)
    Me.Lay_TERZATAB.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Lay_TERZATAB.Location = New System.Drawing.Point(0, 0)
    Me.Lay_TERZATAB.Name = "Lay_TERZATAB"
    '
    '
    '
    Me.Lay_TERZATAB.RootGroup.Items.AddRange(New DevComponents.DotNetBar.Layout.LayoutItemBase() {Me.Lay_TerzaTAb_Sconti1, Me.Lay_TerzaTAb_Sconti2})
    Me.Lay_TERZATAB.Size = New System.Drawing.Size(796, 192)
    Me.Lay_TERZATAB.TabIndex = 10
    '
    'UscontiCli
    '
    Me.UscontiCli.BackColor = System.Drawing.Color.Transparent
    Me.UscontiCli.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UscontiCli.Location = New System.Drawing.Point(4, 4)
    Me.UscontiCli.Margin = New System.Windows.Forms.Padding(0)
    Me.UscontiCli.Name = "UscontiCli"
    Me.UscontiCli.SetTipoOperazione = ""
    Me.UscontiCli.SetTitoloGroupBox = " Sconti "
    Me.UscontiCli.Size = New System.Drawing.Size(429, 184)
    Me.UscontiCli.TabIndex = 0
    '
    'UScontiFor
    '
    Me.UScontiFor.BackColor = System.Drawing.Color.Transparent
    Me.UScontiFor.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UScontiFor.Location = New System.Drawing.Point(442, 4)
    Me.UScontiFor.Margin = New System.Windows.Forms.Padding(0)
    Me.UScontiFor.Name = "UScontiFor"
    Me.UScontiFor.SetTipoOperazione = ""
    Me.UScontiFor.SetTitoloGroupBox = " Sconti "
    Me.UScontiFor.Size = New System.Drawing.Size(350, 184)
    Me.UScontiFor.TabIndex = 1
    '
    'Lay_TerzaTAb_Sconti1
    '
    Me.Lay_TerzaTAb_Sconti1.Control = Me.UscontiCli
    Me.Lay_TerzaTAb_Sconti1.Height = 100
    Me.Lay_TerzaTAb_Sconti1.HeightType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    Me.Lay_TerzaTAb_Sconti1.MinSize = New System.Drawing.Size(64, 18)
    Me.Lay_TerzaTAb_Sconti1.Name = "Lay_TerzaTAb_Sconti1"
    Me.Lay_TerzaTAb_Sconti1.Text = "Label:"
    Me.Lay_TerzaTAb_Sconti1.TextVisible = False
    Me.Lay_TerzaTAb_Sconti1.Width = 55
    Me.Lay_TerzaTAb_Sconti1.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    '
    'Lay_TerzaTAb_Sconti2
    '
    Me.Lay_TerzaTAb_Sconti2.Control = Me.UScontiFor
    Me.Lay_TerzaTAb_Sconti2.Height = 100
    Me.Lay_TerzaTAb_Sconti2.HeightType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    Me.Lay_TerzaTAb_Sconti2.MinSize = New System.Drawing.Size(64, 18)
    Me.Lay_TerzaTAb_Sconti2.Name = "Lay_TerzaTAb_Sconti2"
    Me.Lay_TerzaTAb_Sconti2.Text = "Label:"
    Me.Lay_TerzaTAb_Sconti2.TextVisible = False
    Me.Lay_TerzaTAb_Sconti2.Width = 45
    Me.Lay_TerzaTAb_Sconti2.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    '
    'Tab_Sconti
    '
    Me.Tab_Sconti.AttachedControl = Me.SuperTabControlPanel3
    Me.Tab_Sconti.GlobalItem = False
    Me.Tab_Sconti.Name = "Tab_Sconti"
    Me.Tab_Sconti.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Green
    Me.Tab_Sconti.Text = "Dati Sconti"
    '
    'SuperTabControlPanel2
    '
    Me.SuperTabControlPanel2.Controls.Add(Me.UExtra)
    Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
    Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
    Me.SuperTabControlPanel2.Size = New System.Drawing.Size(796, 192)
    Me.SuperTabControlPanel2.TabIndex = 0
    Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
    '
    'UExtra
    '
    Me.UExtra.BackColor = System.Drawing.Color.Transparent
    Me.UExtra.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UExtra.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UExtra.Location = New System.Drawing.Point(0, 0)
    Me.UExtra.Name = "UExtra"
    Me.UExtra.SetTipoOperazione = ""
    Me.UExtra.Size = New System.Drawing.Size(796, 192)
    Me.UExtra.TabIndex = 20
    '
    'SuperTabItem2
    '
    Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
    Me.SuperTabItem2.GlobalItem = False
    Me.SuperTabItem2.Name = "SuperTabItem2"
    Me.SuperTabItem2.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Yellow
    Me.SuperTabItem2.Text = "Dati Aggiuntivi"
    '
    'SuperTabControlPanel1
    '
    Me.SuperTabControlPanel1.Controls.Add(Me.Lay_PrimaTAB)
    Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 25)
    Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
    Me.SuperTabControlPanel1.Size = New System.Drawing.Size(796, 167)
    Me.SuperTabControlPanel1.TabIndex = 1
    Me.SuperTabControlPanel1.TabItem = Me.Tab_DatiPrincipali
    '
    'Lay_PrimaTAB
    '
    Me.Lay_PrimaTAB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Lay_PrimaTAB.Controls.Add(Me.UIndirizzo)
    Me.Lay_PrimaTAB.Controls.Add(Me.TxtDenominazione)
    Me.Lay_PrimaTAB.Controls.Add(Me.ComboDistriburori)
    Me.Lay_PrimaTAB.Location = New System.Drawing.Point(3, 3)
    Me.Lay_PrimaTAB.Name = "Lay_PrimaTAB"
    '
    '
    '
    Me.Lay_PrimaTAB.RootGroup.Items.AddRange(New DevComponents.DotNetBar.Layout.LayoutItemBase() {Me.Lay_RagioneSociale, Me.Lay_Distributore, Me.LayoutControlItem2})
    Me.Lay_PrimaTAB.Size = New System.Drawing.Size(790, 146)
    Me.Lay_PrimaTAB.TabIndex = 9
    '
    'UIndirizzo
    '
    Me.UIndirizzo.BackColor = System.Drawing.Color.Transparent
    Me.UIndirizzo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UIndirizzo.GetCodComune = ""
    Me.UIndirizzo.GetCodProvincia = "-1"
    Me.UIndirizzo.GetComune = ""
    Me.UIndirizzo.GetProvincia = ""
    Me.UIndirizzo.Location = New System.Drawing.Point(4, 35)
    Me.UIndirizzo.Margin = New System.Windows.Forms.Padding(0)
    Me.UIndirizzo.Name = "UIndirizzo"
    Me.UIndirizzo.SetTipoOperazione = ""
    Me.UIndirizzo.SetTitoloUC = "Indirizzo"
    Me.UIndirizzo.Size = New System.Drawing.Size(782, 104)
    Me.UIndirizzo.TabIndex = 2
    '
    'TxtDenominazione
    '
    Me.TxtDenominazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    '
    '
    '
    Me.TxtDenominazione.Border.Class = "TextBoxBorder"
    Me.TxtDenominazione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.TxtDenominazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
    Me.TxtDenominazione.FocusHighlightEnabled = True
    Me.TxtDenominazione.Location = New System.Drawing.Point(104, 4)
    Me.TxtDenominazione.Margin = New System.Windows.Forms.Padding(0)
    Me.TxtDenominazione.Name = "TxtDenominazione"
    Me.TxtDenominazione.Size = New System.Drawing.Size(287, 20)
    Me.TxtDenominazione.TabIndex = 0
    '
    'ComboDistriburori
    '
    Me.ComboDistriburori.DisplayMember = "Text"
    Me.ComboDistriburori.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
    Me.ComboDistriburori.FocusHighlightEnabled = True
    Me.ComboDistriburori.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ComboDistriburori.FormattingEnabled = True
    Me.ComboDistriburori.ItemHeight = 17
    Me.ComboDistriburori.Location = New System.Drawing.Point(499, 4)
    Me.ComboDistriburori.Margin = New System.Windows.Forms.Padding(0)
    Me.ComboDistriburori.Name = "ComboDistriburori"
    Me.ComboDistriburori.Size = New System.Drawing.Size(287, 23)
    Me.ComboDistriburori.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.ComboDistriburori.TabIndex = 1
    '
    'Lay_RagioneSociale
    '
    Me.Lay_RagioneSociale.Control = Me.TxtDenominazione
    Me.Lay_RagioneSociale.Height = 25
    Me.Lay_RagioneSociale.MinSize = New System.Drawing.Size(120, 0)
    Me.Lay_RagioneSociale.Name = "Lay_RagioneSociale"
    Me.Lay_RagioneSociale.Text = "Ragione Sociale :"
    Me.Lay_RagioneSociale.Width = 50
    Me.Lay_RagioneSociale.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    '
    'Lay_Distributore
    '
    Me.Lay_Distributore.Control = Me.ComboDistriburori
    Me.Lay_Distributore.Height = 31
    Me.Lay_Distributore.MinSize = New System.Drawing.Size(64, 18)
    Me.Lay_Distributore.Name = "Lay_Distributore"
    Me.Lay_Distributore.Text = "Distributore :"
    Me.Lay_Distributore.Width = 50
    Me.Lay_Distributore.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.UIndirizzo
    Me.LayoutControlItem2.Height = 98
    Me.LayoutControlItem2.HeightType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    Me.LayoutControlItem2.MinSize = New System.Drawing.Size(64, 18)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Width = 100
    Me.LayoutControlItem2.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    '
    'Tab_DatiPrincipali
    '
    Me.Tab_DatiPrincipali.AttachedControl = Me.SuperTabControlPanel1
    Me.Tab_DatiPrincipali.GlobalItem = False
    Me.Tab_DatiPrincipali.Name = "Tab_DatiPrincipali"
    Me.Tab_DatiPrincipali.PredefinedColor = DevComponents.DotNetBar.eTabItemColor.Blue
    Me.Tab_DatiPrincipali.Text = "Dati Principali"
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Height = 28
    Me.LayoutControlItem1.MinSize = New System.Drawing.Size(120, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Text = "Ragione Sociale :"
    Me.LayoutControlItem1.Width = 50
    Me.LayoutControlItem1.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Height = 100
    Me.LayoutControlItem3.HeightType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    Me.LayoutControlItem3.MinSize = New System.Drawing.Size(64, 18)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Text = "Label:"
    Me.LayoutControlItem3.TextVisible = False
    Me.LayoutControlItem3.Width = 100
    Me.LayoutControlItem3.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    '
    'Line1
    '
    Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Line1.ForeColor = System.Drawing.Color.Navy
    Me.Line1.Location = New System.Drawing.Point(1, 41)
    Me.Line1.Name = "Line1"
    Me.Line1.Size = New System.Drawing.Size(792, 12)
    Me.Line1.TabIndex = 24
    Me.Line1.Text = "Line1"
    '
    'Line2
    '
    Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Line2.ForeColor = System.Drawing.Color.Navy
    Me.Line2.Location = New System.Drawing.Point(1, 7)
    Me.Line2.Name = "Line2"
    Me.Line2.Size = New System.Drawing.Size(792, 6)
    Me.Line2.TabIndex = 25
    Me.Line2.Text = "Line2"
    '
    'DGVEditori
    '
    Me.DGVEditori.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.DGVEditori.BackColor = System.Drawing.Color.White
    Me.DGVEditori.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
    Me.DGVEditori.ForeColor = System.Drawing.Color.Black
    Me.DGVEditori.LicenseKey = "YOUR-SUPERGRID-LICENSE-KEY"
    Me.DGVEditori.Location = New System.Drawing.Point(1, 51)
    Me.DGVEditori.Name = "DGVEditori"
    '
    '
    '
    Me.DGVEditori.PrimaryGrid.AllowEdit = False
    Me.DGVEditori.PrimaryGrid.AllowRowResize = True
    Me.DGVEditori.PrimaryGrid.AutoExpandSetGroup = True
    Me.DGVEditori.PrimaryGrid.AutoSelectDeleteBoundRows = False
    DirectCast(Me.DGVEditori.PrimaryGrid.Caption, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
    Me.DGVEditori.PrimaryGrid.ColumnHeader.FilterImageVisibility = CType(-1, DevComponents.DotNetBar.SuperGrid.ImageVisibility)
    CellVisualStyleBackground1.Color1 = System.Drawing.Color.White
    CellVisualStyleBackground1.Color2 = System.Drawing.Color.WhiteSmoke
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.AlternateRowCellStyles.ReadOnly.Background = CellVisualStyleBackground1
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.GroupByStyles.[Default].AllowWrap = DevComponents.DotNetBar.SuperGrid.Style.Tbool.[True]
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.GroupByStyles.[Default].TextColor = System.Drawing.Color.SlateBlue
    RowVisualStyleBackground1.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    RowVisualStyleBackground1.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.RowStyles.[Default].Background = RowVisualStyleBackground1
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.BorderHighlightColor = System.Drawing.Color.Blue
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.InfoRowImage = CType(resources.GetObject("resource.InfoRowImage"), System.Drawing.Image)
    RowVisualStyleBackground2.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
    RowVisualStyleBackground2.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.Background = RowVisualStyleBackground2
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.ActiveRowImage = CType(resources.GetObject("resource.ActiveRowImage"), System.Drawing.Image)
    Me.DGVEditori.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.BorderHighlightColor = System.Drawing.Color.Blue
    Me.DGVEditori.PrimaryGrid.EnableColumnFiltering = True
    Me.DGVEditori.PrimaryGrid.EnableFiltering = True
    Me.DGVEditori.PrimaryGrid.EnableRowFiltering = True
    Me.DGVEditori.PrimaryGrid.Filter.Visible = True
    Me.DGVEditori.PrimaryGrid.GroupByRow.FilterImageVisibility = CType(0, DevComponents.DotNetBar.SuperGrid.ImageVisibility)
    Me.DGVEditori.PrimaryGrid.GroupByRow.GroupBoxEffects = CType(1, DevComponents.DotNetBar.SuperGrid.GroupBoxEffects)
    Me.DGVEditori.PrimaryGrid.GroupByRow.GroupBoxLayout = CType(0, DevComponents.DotNetBar.SuperGrid.GroupBoxLayout)
    Me.DGVEditori.PrimaryGrid.GroupByRow.GroupBoxStyle = CType(1, DevComponents.DotNetBar.SuperGrid.GroupBoxStyle)
    DirectCast(Me.DGVEditori.PrimaryGrid.GroupByRow, DevComponents.DotNetBar.SuperGrid.GridTextRow).RowHeaderVisibility = CType(1, DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility)
    DirectCast(Me.DGVEditori.PrimaryGrid.GroupByRow, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
    Me.DGVEditori.PrimaryGrid.GroupByRow.WatermarkText = "Trascina Una colonna per poter effettuare il Raggruppamento"
    DirectCast(Me.DGVEditori.PrimaryGrid.Header, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = ""
    Me.DGVEditori.PrimaryGrid.InitialSelection = CType(4, DevComponents.DotNetBar.SuperGrid.RelativeSelection)
    Me.DGVEditori.PrimaryGrid.KeyboardEditMode = CType(0, DevComponents.DotNetBar.SuperGrid.KeyboardEditMode)
    Me.DGVEditori.PrimaryGrid.MouseEditMode = CType(0, DevComponents.DotNetBar.SuperGrid.MouseEditMode)
    Me.DGVEditori.PrimaryGrid.MultiSelect = False
    Me.DGVEditori.PrimaryGrid.ReadOnly = True
    Me.DGVEditori.PrimaryGrid.RowDoubleClickBehavior = CType(1, DevComponents.DotNetBar.SuperGrid.RowDoubleClickBehavior)
    Me.DGVEditori.PrimaryGrid.RowDragBehavior = CType(2, DevComponents.DotNetBar.SuperGrid.RowDragBehavior)
    Me.DGVEditori.PrimaryGrid.RowHeaderIndexOffset = 1
    Me.DGVEditori.PrimaryGrid.SelectionGranularity = CType(2, DevComponents.DotNetBar.SuperGrid.SelectionGranularity)
    Me.DGVEditori.PrimaryGrid.ShowTreeButton = False
    DirectCast(Me.DGVEditori.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).AllowSelection = False
    DirectCast(Me.DGVEditori.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).BackgroundImageLayout = CType(4, DevComponents.DotNetBar.SuperGrid.GridBackgroundImageLayout)
    Me.DGVEditori.PrimaryGrid.Title.RowHeaderVisibility = CType(0, DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility)
    DirectCast(Me.DGVEditori.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).RowHeight = 35
    DirectCast(Me.DGVEditori.PrimaryGrid.Title, DevComponents.DotNetBar.SuperGrid.GridTextRow).Text = "<b><div align=""vcenter""><font color=""green"">Elenco Editori</font><b></b></div>" & _
        "</b>"
    Me.DGVEditori.ShowCustomFilterHelp = False
    Me.DGVEditori.Size = New System.Drawing.Size(790, 333)
    Me.DGVEditori.TabIndex = 82
    Me.DGVEditori.TabStop = False
    '
    'panelEx_Testata
    '
    Me.panelEx_Testata.Controls.Add(Me.STC_AnagraficaEditori)
    Me.panelEx_Testata.DisabledBackColor = System.Drawing.Color.Empty
    Me.panelEx_Testata.Dock = System.Windows.Forms.DockStyle.Fill
    Me.panelEx_Testata.Location = New System.Drawing.Point(0, 26)
    Me.panelEx_Testata.Name = "panelEx_Testata"
    Me.panelEx_Testata.Size = New System.Drawing.Size(796, 192)
    Me.panelEx_Testata.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.panelEx_Testata.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
    Me.panelEx_Testata.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
    Me.panelEx_Testata.Style.BackgroundImagePosition = DevComponents.DotNetBar.eBackgroundImagePosition.Tile
    Me.panelEx_Testata.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.panelEx_Testata.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.panelEx_Testata.Style.GradientAngle = 90
    Me.panelEx_Testata.Style.WordWrap = True
    Me.panelEx_Testata.TabIndex = 83
    '
    'ExpDettaglio
    '
    Me.ExpDettaglio.AnimationTime = 130
    Me.ExpDettaglio.AutoScroll = True
    Me.ExpDettaglio.ButtonImageCollapse = CType(resources.GetObject("ExpDettaglio.ButtonImageCollapse"), System.Drawing.Image)
    Me.ExpDettaglio.ButtonImageExpand = CType(resources.GetObject("ExpDettaglio.ButtonImageExpand"), System.Drawing.Image)
    Me.ExpDettaglio.CanvasColor = System.Drawing.SystemColors.Control
    Me.ExpDettaglio.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.ExpDettaglio.Controls.Add(Me.panelEx_Testata)
    Me.ExpDettaglio.DisabledBackColor = System.Drawing.Color.Empty
    Me.ExpDettaglio.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.ExpDettaglio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ExpDettaglio.Location = New System.Drawing.Point(0, 244)
    Me.ExpDettaglio.Name = "ExpDettaglio"
    Me.ExpDettaglio.Size = New System.Drawing.Size(796, 218)
    Me.ExpDettaglio.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.ExpDettaglio.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupBackground
    Me.ExpDettaglio.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupBackground2
    Me.ExpDettaglio.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.ExpDettaglio.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
    Me.ExpDettaglio.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
    Me.ExpDettaglio.Style.GradientAngle = 90
    Me.ExpDettaglio.TabIndex = 84
    Me.ExpDettaglio.Text = "Dettaglio"
    Me.ExpDettaglio.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
    Me.ExpDettaglio.TitleStyle.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupBackground
    Me.ExpDettaglio.TitleStyle.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupBackground2
    Me.ExpDettaglio.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.RaisedInner
    Me.ExpDettaglio.TitleStyle.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupBorder
    Me.ExpDettaglio.TitleStyle.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupText
    Me.ExpDettaglio.TitleStyle.GradientAngle = 90
    Me.ExpDettaglio.TitleText = "Dettaglio"
    '
    'Panel_Bottom
    '
    Me.Panel_Bottom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Panel_Bottom.CanvasColor = System.Drawing.SystemColors.Control
    Me.Panel_Bottom.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
    Me.Panel_Bottom.Controls.Add(Me.LabelXGrid)
    Me.Panel_Bottom.Controls.Add(Me.Line2)
    Me.Panel_Bottom.Controls.Add(Me.DGVEditori)
    Me.Panel_Bottom.Controls.Add(Me.Line1)
    Me.Panel_Bottom.DisabledBackColor = System.Drawing.Color.Empty
    Me.Panel_Bottom.Location = New System.Drawing.Point(0, 43)
    Me.Panel_Bottom.Name = "Panel_Bottom"
    Me.Panel_Bottom.Size = New System.Drawing.Size(796, 387)
    Me.Panel_Bottom.Style.Alignment = System.Drawing.StringAlignment.Center
    Me.Panel_Bottom.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupBackground
    Me.Panel_Bottom.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupBackground2
    Me.Panel_Bottom.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
    Me.Panel_Bottom.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupBorder
    Me.Panel_Bottom.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.CategoryGroupText
    Me.Panel_Bottom.Style.GradientAngle = 90
    Me.Panel_Bottom.TabIndex = 85
    Me.Panel_Bottom.Text = "PanelEx1"
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Height = 25
    Me.LayoutControlItem4.MinSize = New System.Drawing.Size(120, 0)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Text = "Ragione Sociale :"
    Me.LayoutControlItem4.Width = 50
    Me.LayoutControlItem4.WidthType = DevComponents.DotNetBar.Layout.eLayoutSizeType.Percent
    '
    'UcAltridati3Campi1
    '
    Me.UcAltridati3Campi1.BackColor = System.Drawing.Color.Transparent
    Me.UcAltridati3Campi1.Location = New System.Drawing.Point(3, 3)
    Me.UcAltridati3Campi1.Name = "UcAltridati3Campi1"
    Me.UcAltridati3Campi1.SetTipoOperazione = ""
    Me.UcAltridati3Campi1.SetTitoloGroupBox = "Altri Dati"
    Me.UcAltridati3Campi1.Size = New System.Drawing.Size(386, 39)
    Me.UcAltridati3Campi1.TabIndex = 0
    '
    'CK_ATLAS
    '
    Me.CK_ATLAS.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    Me.CK_ATLAS.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
    Me.CK_ATLAS.Location = New System.Drawing.Point(10, 61)
    Me.CK_ATLAS.Name = "CK_ATLAS"
    Me.CK_ATLAS.Size = New System.Drawing.Size(95, 23)
    Me.CK_ATLAS.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
    Me.CK_ATLAS.TabIndex = 9
    Me.CK_ATLAS.Text = "Atlas"
    '
    'FRmAnagraficaEditori
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(796, 462)
    Me.Controls.Add(Me.ExpDettaglio)
    Me.Controls.Add(Me.Panel_Bottom)
    Me.Controls.Add(Me.ToolStrip)
    Me.DoubleBuffered = True
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "FRmAnagraficaEditori"
    Me.Text = "Anagrafica Editori"
    Me.ToolStrip.ResumeLayout(False)
    Me.ToolStrip.PerformLayout()
    CType(Me.STC_AnagraficaEditori, System.ComponentModel.ISupportInitialize).EndInit()
    Me.STC_AnagraficaEditori.ResumeLayout(False)
    Me.SuperTabControlPanel4.ResumeLayout(False)
    Me.grEsporta.ResumeLayout(False)
    Me.SuperTabControlPanel3.ResumeLayout(False)
    Me.Lay_TERZATAB.ResumeLayout(False)
    Me.SuperTabControlPanel2.ResumeLayout(False)
    Me.SuperTabControlPanel1.ResumeLayout(False)
    Me.Lay_PrimaTAB.ResumeLayout(False)
    Me.panelEx_Testata.ResumeLayout(False)
    Me.ExpDettaglio.ResumeLayout(False)
    Me.Panel_Bottom.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents UExtra As UcExtra
  Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
  Friend WithEvents TPrimo As System.Windows.Forms.ToolStripButton
  Friend WithEvents TPrec As System.Windows.Forms.ToolStripButton
  Friend WithEvents TSucc As System.Windows.Forms.ToolStripButton
  Friend WithEvents TUltimo As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents TAdd As System.Windows.Forms.ToolStripButton
  Friend WithEvents TDel As System.Windows.Forms.ToolStripButton
  Friend WithEvents TModifica As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents TSave As System.Windows.Forms.ToolStripButton
  Friend WithEvents Tredo As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents TPulisci As System.Windows.Forms.ToolStripButton
  Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
  Friend WithEvents LabelXGrid As DevComponents.DotNetBar.LabelX
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UcAltridati3Campi1 As UcAltridati3Campi
  Friend WithEvents STC_AnagraficaEditori As DevComponents.DotNetBar.SuperTabControl
  Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
  Friend WithEvents Tab_DatiPrincipali As DevComponents.DotNetBar.SuperTabItem
  Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
  Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
  Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
  Friend WithEvents Tab_Sconti As DevComponents.DotNetBar.SuperTabItem
  Friend WithEvents Lay_PrimaTAB As DevComponents.DotNetBar.Layout.LayoutControl
  Friend WithEvents TxtDenominazione As DevComponents.DotNetBar.Controls.TextBoxX
  Friend WithEvents Lay_RagioneSociale As DevComponents.DotNetBar.Layout.LayoutControlItem
  Friend WithEvents ComboDistriburori As DevComponents.DotNetBar.Controls.ComboBoxEx
  Friend WithEvents Lay_Distributore As DevComponents.DotNetBar.Layout.LayoutControlItem
  Friend WithEvents LayoutControlItem1 As DevComponents.DotNetBar.Layout.LayoutControlItem
  Friend WithEvents LayoutControlItem3 As DevComponents.DotNetBar.Layout.LayoutControlItem
  Friend WithEvents Lay_TERZATAB As DevComponents.DotNetBar.Layout.LayoutControl
  Friend WithEvents UscontiCli As Calriria.UcSconti7
  Friend WithEvents UScontiFor As Calriria.UcSconti7
    Friend WithEvents Lay_TerzaTAb_Sconti1 As DevComponents.DotNetBar.Layout.LayoutControlItem
    Friend WithEvents Lay_TerzaTAb_Sconti2 As DevComponents.DotNetBar.Layout.LayoutControlItem
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents DGVEditori As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents panelEx_Testata As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ExpDettaglio As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents Panel_Bottom As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TDettaglio As System.Windows.Forms.ToolStripButton
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tab_File As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents UIndirizzo As Calriria.UcIndirizzo
    Friend WithEvents LayoutControlItem2 As DevComponents.DotNetBar.Layout.LayoutControlItem
    Friend WithEvents CK_ESPORTAFILE As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LayoutControlItem4 As DevComponents.DotNetBar.Layout.LayoutControlItem
  Friend WithEvents grEsporta As System.Windows.Forms.GroupBox
  Friend WithEvents CK_BOOK As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents CK_DEAGOSTINI As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents CK_LOESHER As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents CK_ZANICHELLI As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents CheckBoxX1 As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents CheckBoxX3 As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents CheckBoxX2 As DevComponents.DotNetBar.Controls.CheckBoxX
  Friend WithEvents CheckBoxX4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CK_BOOK_TXT As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CK_ATLAS As DevComponents.DotNetBar.Controls.CheckBoxX
End Class
