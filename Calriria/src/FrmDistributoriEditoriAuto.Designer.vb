<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDistributoriEditoriAuto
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
        Me.components = New System.ComponentModel.Container()
        Dim Background1 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background()
        Dim Background2 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDistributoriEditoriAuto))
        Dim Background3 As DevComponents.DotNetBar.SuperGrid.Style.Background = New DevComponents.DotNetBar.SuperGrid.Style.Background()
        Me.DgvProvince = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip()
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.CmdSeleziona = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'DgvProvince
        '
        Me.DgvProvince.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DgvProvince.BackColor = System.Drawing.Color.White
        Me.DgvProvince.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.DgvProvince.ForeColor = System.Drawing.Color.Black
        Me.DgvProvince.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.DgvProvince.Location = New System.Drawing.Point(3, 0)
        Me.DgvProvince.Name = "DgvProvince"
        '
        '
        '
        Me.DgvProvince.PrimaryGrid.AllowEdit = False
        Me.DgvProvince.PrimaryGrid.AllowRowResize = True
        Me.DgvProvince.PrimaryGrid.AutoExpandSetGroup = True
        Me.DgvProvince.PrimaryGrid.AutoSelectDeleteBoundRows = False
        Me.DgvProvince.PrimaryGrid.Caption.Text = ""
        Me.DgvProvince.PrimaryGrid.ColumnHeader.FilterImageVisibility = DevComponents.DotNetBar.SuperGrid.ImageVisibility.NotSet
        Background1.Color1 = System.Drawing.Color.White
        Background1.Color2 = System.Drawing.Color.WhiteSmoke
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.AlternateRowCellStyles.ReadOnly.Background = Background1
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.GroupByStyles.[Default].AllowWrap = DevComponents.DotNetBar.SuperGrid.Style.Tbool.[True]
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.GroupByStyles.[Default].TextColor = System.Drawing.Color.SlateBlue
        Background2.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Background2.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.RowStyles.[Default].Background = Background2
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.BorderHighlightColor = System.Drawing.Color.Blue
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.RowStyles.MouseOver.RowHeaderStyle.InfoRowImage = CType(resources.GetObject("resource.InfoRowImage"), System.Drawing.Image)
        Background3.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Background3.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.Background = Background3
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.ActiveRowImage = CType(resources.GetObject("resource.ActiveRowImage"), System.Drawing.Image)
        Me.DgvProvince.PrimaryGrid.DefaultVisualStyles.RowStyles.Selected.RowHeaderStyle.BorderHighlightColor = System.Drawing.Color.Blue
        Me.DgvProvince.PrimaryGrid.EnableColumnFiltering = True
        Me.DgvProvince.PrimaryGrid.EnableFiltering = True
        Me.DgvProvince.PrimaryGrid.EnableRowFiltering = True
        Me.DgvProvince.PrimaryGrid.Filter.Visible = True
        Me.DgvProvince.PrimaryGrid.GroupByRow.FilterImageVisibility = DevComponents.DotNetBar.SuperGrid.ImageVisibility.Never
        Me.DgvProvince.PrimaryGrid.GroupByRow.GroupBoxEffects = DevComponents.DotNetBar.SuperGrid.GroupBoxEffects.Move
        Me.DgvProvince.PrimaryGrid.GroupByRow.GroupBoxLayout = DevComponents.DotNetBar.SuperGrid.GroupBoxLayout.Flat
        Me.DgvProvince.PrimaryGrid.GroupByRow.GroupBoxStyle = DevComponents.DotNetBar.SuperGrid.GroupBoxStyle.RoundedRectangular
        Me.DgvProvince.PrimaryGrid.GroupByRow.RowHeaderVisibility = DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility.PanelControlled
        Me.DgvProvince.PrimaryGrid.GroupByRow.Text = ""
        Me.DgvProvince.PrimaryGrid.GroupByRow.WatermarkText = "Trascina Una colonna per poter effettuare il Raggruppamento"
        Me.DgvProvince.PrimaryGrid.Header.Text = ""
        Me.DgvProvince.PrimaryGrid.InitialSelection = DevComponents.DotNetBar.SuperGrid.RelativeSelection.[Default]
        Me.DgvProvince.PrimaryGrid.KeyboardEditMode = DevComponents.DotNetBar.SuperGrid.KeyboardEditMode.Manual
        Me.DgvProvince.PrimaryGrid.MouseEditMode = DevComponents.DotNetBar.SuperGrid.MouseEditMode.Manual
        Me.DgvProvince.PrimaryGrid.MultiSelect = False
        Me.DgvProvince.PrimaryGrid.ReadOnly = True
        Me.DgvProvince.PrimaryGrid.RowDoubleClickBehavior = DevComponents.DotNetBar.SuperGrid.RowDoubleClickBehavior.ToggleExpansion
        Me.DgvProvince.PrimaryGrid.RowDragBehavior = DevComponents.DotNetBar.SuperGrid.RowDragBehavior.[Default]
        Me.DgvProvince.PrimaryGrid.RowHeaderIndexOffset = 1
        Me.DgvProvince.PrimaryGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.Row
        Me.DgvProvince.PrimaryGrid.ShowTreeButton = False
        Me.DgvProvince.PrimaryGrid.Title.AllowSelection = False
        Me.DgvProvince.PrimaryGrid.Title.BackgroundImageLayout = DevComponents.DotNetBar.SuperGrid.GridBackgroundImageLayout.Centered
        Me.DgvProvince.PrimaryGrid.Title.RowHeaderVisibility = DevComponents.DotNetBar.SuperGrid.RowHeaderVisibility.Always
        Me.DgvProvince.PrimaryGrid.Title.RowHeight = 20
        Me.DgvProvince.PrimaryGrid.Title.Text = "<b><div align=""vcenter""><font color=""green"">Elenco Province</font><b></b></div><" & _
            "/b>"
        Me.DgvProvince.PrimaryGrid.VirtualMode = True
        Me.DgvProvince.PrimaryGrid.VirtualRowCount = 1000
        Me.DgvProvince.ShowCustomFilterHelp = False
        Me.DgvProvince.Size = New System.Drawing.Size(588, 263)
        Me.DgvProvince.TabIndex = 82
        Me.DgvProvince.TabStop = False
        Me.DgvProvince.Text = "Province"
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Gray)
        Me.SuperTooltip1.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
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
        Me.CP_Caricamento.Location = New System.Drawing.Point(3, 103)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(588, 160)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2000
        Me.CP_Caricamento.TabIndex = 85
        Me.CP_Caricamento.Visible = False
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(3, 263)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(125, 56)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdEsci.TabIndex = 94
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'CmdSeleziona
        '
        Me.CmdSeleziona.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdSeleziona.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdSeleziona.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSeleziona.HoverImage = CType(resources.GetObject("CmdSeleziona.HoverImage"), System.Drawing.Image)
        Me.CmdSeleziona.Image = CType(resources.GetObject("CmdSeleziona.Image"), System.Drawing.Image)
        Me.CmdSeleziona.Location = New System.Drawing.Point(469, 263)
        Me.CmdSeleziona.Name = "CmdSeleziona"
        Me.CmdSeleziona.Size = New System.Drawing.Size(122, 58)
        Me.CmdSeleziona.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdSeleziona.TabIndex = 157
        Me.CmdSeleziona.Text = "SELEZIONA"
        Me.CmdSeleziona.TextColor = System.Drawing.Color.Green
        '
        'FrmDistributoriEditoriAuto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(593, 321)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmdSeleziona)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.Controls.Add(Me.DgvProvince)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDistributoriEditoriAuto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attribuzione Automatica Editore/Distributore Per Provincia"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DgvProvince As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdSeleziona As DevComponents.DotNetBar.ButtonX

End Class
