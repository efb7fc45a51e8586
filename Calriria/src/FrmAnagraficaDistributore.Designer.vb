<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnagraficaDistributore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnagraficaDistributore))
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.TAdd = New System.Windows.Forms.ToolStripButton()
        Me.TModifica = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSave = New System.Windows.Forms.ToolStripButton()
        Me.Tredo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.TPulisciFitlri = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEsci = New System.Windows.Forms.ToolStripButton()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.TxtDenominazione = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelXGrid = New DevComponents.DotNetBar.LabelX()
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.DGVGrossisti = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.UGiorniApertura = New Calriria.UcGiorniApertura()
        Me.UExtra = New Calriria.UcExtra()
        Me.UIndirizzo = New Calriria.UcIndirizzo()
        Me.UTipoSoggetto = New Calriria.UcAltridati3Campi2Combo()
        Me.UOrari = New Calriria.UcOrariApertura()
        Me.ToolStrip.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.AllowItemReorder = True
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TAdd, Me.TModifica, Me.ToolStripSeparator6, Me.TSave, Me.Tredo, Me.ToolStripSeparator3, Me.TPulisciFitlri, Me.ToolStripSeparator7, Me.TEsci})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1067, 40)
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
        Me.TEsci.Size = New System.Drawing.Size(48, 37)
        Me.TEsci.Text = "CHIUDI"
        Me.TEsci.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.LabelX1)
        Me.GroupPanel1.Controls.Add(Me.TxtDenominazione)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.IsShadowEnabled = True
        Me.GroupPanel1.Location = New System.Drawing.Point(0, 45)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(577, 52)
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
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.GroupPanel1.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 26
        Me.GroupPanel1.Text = "Dettaglio Scuola"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(92, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Denominazione"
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
        Me.TxtDenominazione.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDenominazione.Location = New System.Drawing.Point(98, 3)
        Me.TxtDenominazione.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtDenominazione.Name = "TxtDenominazione"
        Me.TxtDenominazione.Size = New System.Drawing.Size(467, 22)
        Me.TxtDenominazione.TabIndex = 0
        '
        'LabelXGrid
        '
        '
        '
        '
        Me.LabelXGrid.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelXGrid.BackgroundStyle.BorderBottomColor = System.Drawing.Color.Navy
        Me.LabelXGrid.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelXGrid.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXGrid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelXGrid.ForeColor = System.Drawing.Color.Navy
        Me.LabelXGrid.Image = CType(resources.GetObject("LabelXGrid.Image"), System.Drawing.Image)
        Me.LabelXGrid.Location = New System.Drawing.Point(7, 337)
        Me.LabelXGrid.Name = "LabelXGrid"
        Me.LabelXGrid.PaddingBottom = 2
        Me.LabelXGrid.PaddingLeft = 2
        Me.LabelXGrid.Size = New System.Drawing.Size(847, 22)
        Me.LabelXGrid.TabIndex = 29
        Me.LabelXGrid.Text = "Elenco registrazioni trovate:"
        '
        'CP_Caricamento
        '
        Me.CP_Caricamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Location = New System.Drawing.Point(197, 397)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(712, 125)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 86
        Me.CP_Caricamento.Visible = False
        '
        'DGVGrossisti
        '
        Me.DGVGrossisti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVGrossisti.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.DGVGrossisti.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.DGVGrossisti.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVGrossisti.ForeColor = System.Drawing.Color.Black
        Me.DGVGrossisti.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.DGVGrossisti.Location = New System.Drawing.Point(4, 362)
        Me.DGVGrossisti.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DGVGrossisti.Name = "DGVGrossisti"
        '
        '
        '
        '
        '
        '
        Me.DGVGrossisti.PrimaryGrid.ColumnHeader.FilterImageVisibility = DevComponents.DotNetBar.SuperGrid.ImageVisibility.Always
        Me.DGVGrossisti.PrimaryGrid.EnableColumnFiltering = True
        Me.DGVGrossisti.PrimaryGrid.EnableFiltering = True
        Me.DGVGrossisti.PrimaryGrid.EnableRowFiltering = True
        Me.DGVGrossisti.PrimaryGrid.Filter.Visible = True
        '
        '
        '
        Me.DGVGrossisti.PrimaryGrid.GroupByRow.CornerRadius = 4
        Me.DGVGrossisti.PrimaryGrid.GroupByRow.GroupBoxStyle = DevComponents.DotNetBar.SuperGrid.GroupBoxStyle.Rounded
        Me.DGVGrossisti.PrimaryGrid.GroupByRow.Visible = True
        Me.DGVGrossisti.PrimaryGrid.GroupByRow.WatermarkText = "Trascina la colonna in questo spazio per Raggruppare il dato"
        Me.DGVGrossisti.PrimaryGrid.NullString = """"""
        Me.DGVGrossisti.PrimaryGrid.ReadOnly = True
        Me.DGVGrossisti.PrimaryGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.RowWithCellHighlight
        Me.DGVGrossisti.PrimaryGrid.ShowTreeButtons = True
        Me.DGVGrossisti.PrimaryGrid.ShowTreeLines = True
        Me.DGVGrossisti.PrimaryGrid.UseAlternateRowStyle = True
        Me.DGVGrossisti.ShowCustomFilterHelp = False
        Me.DGVGrossisti.Size = New System.Drawing.Size(1063, 190)
        Me.DGVGrossisti.TabIndex = 85
        '
        'Timer_Avanzamento
        '
        '
        'UGiorniApertura
        '
        Me.UGiorniApertura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UGiorniApertura.BackColor = System.Drawing.Color.Transparent
        Me.UGiorniApertura.Location = New System.Drawing.Point(583, 241)
        Me.UGiorniApertura.Name = "UGiorniApertura"
        Me.UGiorniApertura.SetTipoOperazione = ""
        Me.UGiorniApertura.SetTitoloUC = "Giorni di Apertura"
        Me.UGiorniApertura.Size = New System.Drawing.Size(484, 90)
        Me.UGiorniApertura.TabIndex = 0
        '
        'UExtra
        '
        Me.UExtra.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UExtra.BackColor = System.Drawing.Color.Transparent
        Me.UExtra.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UExtra.Location = New System.Drawing.Point(583, 103)
        Me.UExtra.Name = "UExtra"
        Me.UExtra.SetTipoOperazione = ""
        Me.UExtra.Size = New System.Drawing.Size(484, 132)
        Me.UExtra.TabIndex = 20
        '
        'UIndirizzo
        '
        Me.UIndirizzo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UIndirizzo.BackColor = System.Drawing.Color.Transparent
        Me.UIndirizzo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UIndirizzo.GetComune = ""
        Me.UIndirizzo.GetProvincia = ""
        Me.UIndirizzo.Location = New System.Drawing.Point(0, 104)
        Me.UIndirizzo.Name = "UIndirizzo"
        Me.UIndirizzo.SetTipoOperazione = ""
        Me.UIndirizzo.SetTitoloUC = "Indirizzo"
        Me.UIndirizzo.Size = New System.Drawing.Size(577, 131)
        Me.UIndirizzo.TabIndex = 19
        '
        'UTipoSoggetto
        '
        Me.UTipoSoggetto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UTipoSoggetto.BackColor = System.Drawing.Color.Transparent
        Me.UTipoSoggetto.Location = New System.Drawing.Point(583, 46)
        Me.UTipoSoggetto.Name = "UTipoSoggetto"
        Me.UTipoSoggetto.SetTipoOperazione = ""
        Me.UTipoSoggetto.SetTitoloGroupBox = "Tipologia"
        Me.UTipoSoggetto.Size = New System.Drawing.Size(484, 51)
        Me.UTipoSoggetto.TabIndex = 26
        '
        'UOrari
        '
        Me.UOrari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UOrari.BackColor = System.Drawing.Color.Transparent
        Me.UOrari.Location = New System.Drawing.Point(0, 234)
        Me.UOrari.Name = "UOrari"
        Me.UOrari.SetTipoOperazione = ""
        Me.UOrari.SetTitoloUC = "Orari"
        Me.UOrari.Size = New System.Drawing.Size(577, 97)
        Me.UOrari.TabIndex = 27
        '
        'FrmAnagraficaDistributore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1067, 552)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.DGVGrossisti)
        Me.Controls.Add(Me.LabelXGrid)
        Me.Controls.Add(Me.UGiorniApertura)
        Me.Controls.Add(Me.UExtra)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.UIndirizzo)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.UTipoSoggetto)
        Me.Controls.Add(Me.UOrari)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAnagraficaDistributore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Anagrafica Grossisita Distributore"
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UExtra As Calriria.UcExtra
    Friend WithEvents UIndirizzo As Calriria.UcIndirizzo
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents TAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents TModifica As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents Tredo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TEsci As System.Windows.Forms.ToolStripButton
    Friend WithEvents UTipoSoggetto As Calriria.UcAltridati3Campi2Combo
    Friend WithEvents UOrari As Calriria.UcOrariApertura
    Friend WithEvents UGiorniApertura As Calriria.UcGiorniApertura
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtDenominazione As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelXGrid As DevComponents.DotNetBar.LabelX
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents DGVGrossisti As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents TPulisciFitlri As System.Windows.Forms.ToolStripButton
End Class
