<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnagraficaScuole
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnagraficaScuole))
        Me.CMenuDataGrid = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.T_EliminaCodiciSel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.T_Modifica = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TAdd = New System.Windows.Forms.ToolStripButton()
        Me.TDel = New System.Windows.Forms.ToolStripButton()
        Me.TModifica = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSave = New System.Windows.Forms.ToolStripButton()
        Me.Tredo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TPulisciFitlri = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEsci = New System.Windows.Forms.ToolStripButton()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txtCodice = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TxtDenominazione = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Line2 = New DevComponents.DotNetBar.Controls.Line()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.LabelXGrid = New DevComponents.DotNetBar.LabelX()
        Me.DGVScuola = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.UExtra = New Calriria.UcExtra()
        Me.UAltridati_DISTR = New Calriria.UcAltridati_Campi1Text1Combo1Check()
        Me.UIndirizzo = New Calriria.UcIndirizzo()
        Me.CMenuDataGrid.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CMenuDataGrid
        '
        Me.CMenuDataGrid.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T_EliminaCodiciSel, Me.ToolStripMenuItem2, Me.AToolStripMenuItem, Me.T_Modifica, Me.ToolStripSeparator1})
        Me.CMenuDataGrid.Name = "CMenuCampiDataGrid"
        Me.CMenuDataGrid.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.CMenuDataGrid.Size = New System.Drawing.Size(173, 66)
        '
        'T_EliminaCodiciSel
        '
        Me.T_EliminaCodiciSel.Enabled = False
        Me.T_EliminaCodiciSel.Image = CType(resources.GetObject("T_EliminaCodiciSel.Image"), System.Drawing.Image)
        Me.T_EliminaCodiciSel.Name = "T_EliminaCodiciSel"
        Me.T_EliminaCodiciSel.Size = New System.Drawing.Size(172, 22)
        Me.T_EliminaCodiciSel.Text = "Elimina Selezionati"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(169, 6)
        '
        'AToolStripMenuItem
        '
        Me.AToolStripMenuItem.Name = "AToolStripMenuItem"
        Me.AToolStripMenuItem.Size = New System.Drawing.Size(169, 6)
        '
        'T_Modifica
        '
        Me.T_Modifica.Image = CType(resources.GetObject("T_Modifica.Image"), System.Drawing.Image)
        Me.T_Modifica.Name = "T_Modifica"
        Me.T_Modifica.Size = New System.Drawing.Size(172, 22)
        Me.T_Modifica.Text = "Modifica"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TAdd, Me.TDel, Me.TModifica, Me.ToolStripSeparator6, Me.TSave, Me.Tredo, Me.ToolStripSeparator3, Me.TPulisciFitlri, Me.ToolStripSeparator7, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(999, 40)
        Me.ToolStrip.Stretch = True
        Me.ToolStrip.TabIndex = 14
        Me.ToolStrip.Text = "ToolStrip1"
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
        Me.TDel.Visible = False
        '
        'TModifica
        '
        Me.TModifica.ForeColor = System.Drawing.Color.Navy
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
        'TPulisciFitlri
        '
        Me.TPulisciFitlri.ForeColor = System.Drawing.Color.Navy
        Me.TPulisciFitlri.Image = CType(resources.GetObject("TPulisciFitlri.Image"), System.Drawing.Image)
        Me.TPulisciFitlri.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TPulisciFitlri.Name = "TPulisciFitlri"
        Me.TPulisciFitlri.Size = New System.Drawing.Size(69, 37)
        Me.TPulisciFitlri.Text = "Pulisci Filtri"
        Me.TPulisciFitlri.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txtCodice)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.TxtDenominazione)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.IsShadowEnabled = True
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 46)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(699, 58)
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
        Me.GroupPanel1.TabIndex = 25
        Me.GroupPanel1.Text = "Dettaglio Scuola"
        '
        'txtCodice
        '
        '
        '
        '
        Me.txtCodice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodice.Border.Class = "TextBoxBorder"
        Me.txtCodice.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtCodice.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodice.FocusHighlightEnabled = True
        Me.txtCodice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodice.Location = New System.Drawing.Point(92, 5)
        Me.txtCodice.Margin = New System.Windows.Forms.Padding(0)
        Me.txtCodice.Name = "txtCodice"
        Me.txtCodice.Size = New System.Drawing.Size(134, 22)
        Me.txtCodice.TabIndex = 3
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(3, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(99, 24)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "Meccanografico"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(255, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(45, 24)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Scuola"
        '
        'TxtDenominazione
        '
        '
        '
        '
        Me.TxtDenominazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDenominazione.Border.Class = "TextBoxBorder"
        Me.TxtDenominazione.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtDenominazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtDenominazione.FocusHighlightEnabled = True
        Me.TxtDenominazione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDenominazione.Location = New System.Drawing.Point(303, 3)
        Me.TxtDenominazione.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtDenominazione.Name = "TxtDenominazione"
        Me.TxtDenominazione.Size = New System.Drawing.Size(374, 22)
        Me.TxtDenominazione.TabIndex = 0
        '
        'Line2
        '
        Me.Line2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line2.ForeColor = System.Drawing.Color.Navy
        Me.Line2.Location = New System.Drawing.Point(7, 290)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(988, 3)
        Me.Line2.TabIndex = 28
        Me.Line2.Text = "Line2"
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(7, 255)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(992, 5)
        Me.Line1.TabIndex = 27
        Me.Line1.Text = "Line1"
        '
        'LabelXGrid
        '
        '
        '
        '
        Me.LabelXGrid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelXGrid.ForeColor = System.Drawing.Color.Navy
        Me.LabelXGrid.Image = CType(resources.GetObject("LabelXGrid.Image"), System.Drawing.Image)
        Me.LabelXGrid.Location = New System.Drawing.Point(7, 266)
        Me.LabelXGrid.Name = "LabelXGrid"
        Me.LabelXGrid.PaddingBottom = 2
        Me.LabelXGrid.PaddingLeft = 2
        Me.LabelXGrid.Size = New System.Drawing.Size(988, 18)
        Me.LabelXGrid.TabIndex = 26
        Me.LabelXGrid.Text = "Elenco registrazioni trovate:"
        '
        'DGVScuola
        '
        Me.DGVScuola.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVScuola.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.DGVScuola.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.DGVScuola.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVScuola.ForeColor = System.Drawing.Color.Black
        Me.DGVScuola.LicenseKey = "YOUR-SUPERGRID-LICENSE-KEY"
        Me.DGVScuola.Location = New System.Drawing.Point(0, 300)
        Me.DGVScuola.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DGVScuola.Name = "DGVScuola"
        '
        '
        '
        Me.DGVScuola.PrimaryGrid.ColumnHeader.FilterImageVisibility = DevComponents.DotNetBar.SuperGrid.ImageVisibility.Auto
        Me.DGVScuola.PrimaryGrid.EnableColumnFiltering = True
        Me.DGVScuola.PrimaryGrid.EnableFiltering = True
        Me.DGVScuola.PrimaryGrid.EnableRowFiltering = True
        Me.DGVScuola.PrimaryGrid.Filter.Visible = True
        Me.DGVScuola.PrimaryGrid.GroupByRow.CornerRadius = 4
        Me.DGVScuola.PrimaryGrid.GroupByRow.GroupBoxStyle = DevComponents.DotNetBar.SuperGrid.GroupBoxStyle.Engraved
        Me.DGVScuola.PrimaryGrid.GroupByRow.Visible = True
        Me.DGVScuola.PrimaryGrid.GroupByRow.WatermarkText = "Trascina la colonna in questo spazio per Raggruppare il dato"
        Me.DGVScuola.PrimaryGrid.NullString = """"""
        Me.DGVScuola.PrimaryGrid.ReadOnly = True
        Me.DGVScuola.PrimaryGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.RowWithCellHighlight
        Me.DGVScuola.PrimaryGrid.ShowTreeButtons = True
        Me.DGVScuola.PrimaryGrid.ShowTreeLines = True
        Me.DGVScuola.PrimaryGrid.UseAlternateRowStyle = True
        Me.DGVScuola.ShowCustomFilterHelp = False
        Me.DGVScuola.Size = New System.Drawing.Size(995, 153)
        Me.DGVScuola.TabIndex = 29
        '
        'Timer_Avanzamento
        '
        '
        'CP_Caricamento
        '
        Me.CP_Caricamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Location = New System.Drawing.Point(235, 229)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(594, 161)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 84
        Me.CP_Caricamento.Visible = False
        '
        'UExtra
        '
        Me.UExtra.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UExtra.BackColor = System.Drawing.Color.Transparent
        Me.UExtra.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UExtra.Location = New System.Drawing.Point(706, 111)
        Me.UExtra.Name = "UExtra"
        Me.UExtra.SetTipoOperazione = ""
        Me.UExtra.Size = New System.Drawing.Size(289, 132)
        Me.UExtra.TabIndex = 2
        '
        'UAltridati_DISTR
        '
        Me.UAltridati_DISTR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UAltridati_DISTR.BackColor = System.Drawing.Color.Transparent
        Me.UAltridati_DISTR.Location = New System.Drawing.Point(706, 46)
        Me.UAltridati_DISTR.Name = "UAltridati_DISTR"
        Me.UAltridati_DISTR.SetTipoOperazione = ""
        Me.UAltridati_DISTR.SetTitoloGroupBox = "Tipologia"
        Me.UAltridati_DISTR.Size = New System.Drawing.Size(293, 58)
        Me.UAltridati_DISTR.TabIndex = 24
        '
        'UIndirizzo
        '
        Me.UIndirizzo.BackColor = System.Drawing.Color.Transparent
        Me.UIndirizzo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UIndirizzo.GetCodComune = ""
        Me.UIndirizzo.GetCodProvincia = "-1"
        Me.UIndirizzo.GetComune = ""
        Me.UIndirizzo.GetProvincia = ""
        Me.UIndirizzo.Location = New System.Drawing.Point(0, 110)
        Me.UIndirizzo.Name = "UIndirizzo"
        Me.UIndirizzo.SetTipoOperazione = ""
        Me.UIndirizzo.SetTitoloUC = "Indirizzo"
        Me.UIndirizzo.Size = New System.Drawing.Size(700, 133)
        Me.UIndirizzo.TabIndex = 1
        '
        'FrmAnagraficaScuole
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 456)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.DGVScuola)
        Me.Controls.Add(Me.LabelXGrid)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.UExtra)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.UAltridati_DISTR)
        Me.Controls.Add(Me.UIndirizzo)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAnagraficaScuole"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafica Scuole"
        Me.CMenuDataGrid.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CMenuDataGrid As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents T_EliminaCodiciSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AToolStripMenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents T_Modifica As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UAltridati_DISTR As Calriria.UcAltridati_Campi1Text1Combo1Check
    Friend WithEvents UExtra As Calriria.UcExtra
    Friend WithEvents UIndirizzo As Calriria.UcIndirizzo
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents TDel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tredo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtDenominazione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Line2 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents LabelXGrid As DevComponents.DotNetBar.LabelX
    Friend WithEvents TPulisciFitlri As System.Windows.Forms.ToolStripButton
    Friend WithEvents DGVScuola As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents txtCodice As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
End Class
