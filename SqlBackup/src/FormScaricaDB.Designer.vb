<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormScaricaDB
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormScaricaDB))
        Dim IGColPattern1 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim IGColPattern2 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim IGColPattern3 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim IGColPattern4 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim IGRowPattern1 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim IGRowPattern2 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim IGRowPattern3 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim IGCellPattern1 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern2 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern3 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern4 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern5 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern6 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern7 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern8 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern9 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern10 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern11 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern12 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern13 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern14 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim IGCellPattern15 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Me.IGCellStyleDesignMain = New TenTec.Windows.iGridLib.iGCellStyleDesign()
        Me.IGridMainCol0ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGridMainCol1ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGridMainCol2ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGridMainCol3ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGridMainRowStyle3 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.IGridMainRowStyle1 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.IGridMainRowStyle0 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.WizardMain = New DevComponents.DotNetBar.Wizard()
        Me.WizardPageWelcome = New DevComponents.DotNetBar.WizardPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WizardPageFiliale = New DevComponents.DotNetBar.WizardPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TextBoxXSource = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ButtonSfoglia = New System.Windows.Forms.Button()
        Me.LabelXSource = New DevComponents.DotNetBar.LabelX()
        Me.PanelExFiliale = New DevComponents.DotNetBar.PanelEx()
        Me.ButtonXFiliale = New DevComponents.DotNetBar.ButtonX()
        Me.ButtonItemNoSel = New DevComponents.DotNetBar.ButtonItem()
        Me.LabelXFiliale = New DevComponents.DotNetBar.LabelX()
        Me.WizardPageRun = New DevComponents.DotNetBar.WizardPage()
        Me.LabelXWait = New DevComponents.DotNetBar.LabelX()
        Me.IGridMain = New TenTec.Windows.iGridLib.iGrid("aQBpADUAZABjAGkATQBvAFAALgBUAHAAeQBuAGUAYwBmAGoAUwBLAHQAbwBjAEcAUgBkACAAZAA0AFUATQB5AGk" & _
        "AcgBlAGYATgBpAGsASgBQADEALgAuADEAdABBADYAbABlADEAYwBpADAAcwBhADAAaQAgAHYAaABiADAAQQBoAHIAMABuAGkALgBT" & _
        "AHAAOQByADUAMAByADIAIAByAA==")
        Me.IGrid1DefaultCellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.IGrid1DefaultColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.ImageListMain = New System.Windows.Forms.ImageList(Me.components)
        Me.IGrid1RowTextColCellStyle = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.PanelExError = New DevComponents.DotNetBar.PanelEx()
        Me.PanelExReport = New DevComponents.DotNetBar.PanelEx()
        Me.LabelXResult = New DevComponents.DotNetBar.LabelX()
        Me.BackgroundWorkerMain = New System.ComponentModel.BackgroundWorker()
        Me.TimerWait = New System.Windows.Forms.Timer(Me.components)
        Me.WizardMain.SuspendLayout()
        Me.WizardPageWelcome.SuspendLayout()
        Me.WizardPageFiliale.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.PanelExFiliale.SuspendLayout()
        Me.WizardPageRun.SuspendLayout()
        CType(Me.IGridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IGCellStyleDesignMain
        '
        Me.IGCellStyleDesignMain.ImageAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleCenter
        Me.IGCellStyleDesignMain.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGCellStyleDesignMain.Selectable = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGCellStyleDesignMain.TextAlign = TenTec.Windows.iGridLib.iGContentAlignment.MiddleLeft
        '
        'IGridMainRowStyle3
        '
        Me.IGridMainRowStyle3.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGridMainRowStyle3.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'IGridMainRowStyle1
        '
        Me.IGridMainRowStyle1.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGridMainRowStyle1.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'IGridMainRowStyle0
        '
        Me.IGridMainRowStyle0.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGridMainRowStyle0.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'WizardMain
        '
        Me.WizardMain.BackButtonText = "< Indietro"
        Me.WizardMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.WizardMain.CancelButtonText = "Annulla"
        Me.WizardMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.WizardMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardMain.FinishButtonTabIndex = 3
        Me.WizardMain.FinishButtonText = "Fine"
        '
        '
        '
        Me.WizardMain.FooterStyle.BackColor = System.Drawing.SystemColors.Control
        Me.WizardMain.FooterStyle.BackColorGradientAngle = 90
        Me.WizardMain.FooterStyle.BorderBottomWidth = 1
        Me.WizardMain.FooterStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.WizardMain.FooterStyle.BorderLeftWidth = 1
        Me.WizardMain.FooterStyle.BorderRightWidth = 1
        Me.WizardMain.FooterStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.WizardMain.FooterStyle.BorderTopColor = System.Drawing.SystemColors.Control
        Me.WizardMain.FooterStyle.BorderTopWidth = 1
        Me.WizardMain.FooterStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardMain.FooterStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.WizardMain.FooterStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.WizardMain.HeaderCaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WizardMain.HeaderDescriptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WizardMain.HeaderDescriptionIndent = 16
        '
        '
        '
        Me.WizardMain.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WizardMain.HeaderStyle.BackColorGradientAngle = 90
        Me.WizardMain.HeaderStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.WizardMain.HeaderStyle.BorderBottomWidth = 1
        Me.WizardMain.HeaderStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.WizardMain.HeaderStyle.BorderLeftWidth = 1
        Me.WizardMain.HeaderStyle.BorderRightWidth = 1
        Me.WizardMain.HeaderStyle.BorderTopWidth = 1
        Me.WizardMain.HeaderStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardMain.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.WizardMain.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.WizardMain.HelpButtonText = "Aiuto"
        Me.WizardMain.HelpButtonVisible = False
        Me.WizardMain.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.WizardMain.Location = New System.Drawing.Point(0, 0)
        Me.WizardMain.Name = "WizardMain"
        Me.WizardMain.NextButtonText = "Avanti >"
        Me.WizardMain.Size = New System.Drawing.Size(533, 388)
        Me.WizardMain.TabIndex = 0
        Me.WizardMain.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.WizardPageWelcome, Me.WizardPageFiliale, Me.WizardPageRun})
        '
        'WizardPageWelcome
        '
        Me.WizardPageWelcome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageWelcome.BackColor = System.Drawing.Color.White
        Me.WizardPageWelcome.Controls.Add(Me.Label1)
        Me.WizardPageWelcome.Controls.Add(Me.Label2)
        Me.WizardPageWelcome.Controls.Add(Me.Label3)
        Me.WizardPageWelcome.InteriorPage = False
        Me.WizardPageWelcome.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageWelcome.Name = "WizardPageWelcome"
        Me.WizardPageWelcome.Size = New System.Drawing.Size(533, 342)
        '
        '
        '
        Me.WizardPageWelcome.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageWelcome.Style.BackgroundImage = CType(resources.GetObject("WizardPageWelcome.Style.BackgroundImage"), System.Drawing.Image)
        Me.WizardPageWelcome.Style.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopLeft
        Me.WizardPageWelcome.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageWelcome.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageWelcome.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageWelcome.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 16.0!)
        Me.Label1.Location = New System.Drawing.Point(210, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(309, 66)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Procedura di download backup database"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(210, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(308, 210)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Questa procedura vi guiderà attraverso i passi di download e ripristino del back" & _
            "up del database memorizzato su percorso ftp." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(210, 319)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Per continuare, fare clic su Avanti."
        '
        'WizardPageFiliale
        '
        Me.WizardPageFiliale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageFiliale.AntiAlias = False
        Me.WizardPageFiliale.Controls.Add(Me.TableLayoutPanel1)
        Me.WizardPageFiliale.InteriorPage = False
        Me.WizardPageFiliale.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageFiliale.Name = "WizardPageFiliale"
        Me.WizardPageFiliale.Padding = New System.Windows.Forms.Padding(20)
        Me.WizardPageFiliale.PageDescription = "< Wizard step description >"
        Me.WizardPageFiliale.PageTitle = "< Wizard step title >"
        Me.WizardPageFiliale.Size = New System.Drawing.Size(533, 342)
        '
        '
        '
        Me.WizardPageFiliale.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageFiliale.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageFiliale.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageFiliale.TabIndex = 10
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.TextBoxXSource, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ButtonSfoglia, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelXSource, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.PanelExFiliale, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.LabelXFiliale, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(20, 20)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(493, 302)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'TextBoxXSource
        '
        '
        '
        '
        Me.TextBoxXSource.Border.Class = "TextBoxBorder"
        Me.TextBoxXSource.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxXSource.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxXSource.Enabled = False
        Me.TextBoxXSource.Location = New System.Drawing.Point(3, 80)
        Me.TextBoxXSource.Margin = New System.Windows.Forms.Padding(3, 4, 3, 3)
        Me.TextBoxXSource.Name = "TextBoxXSource"
        Me.TextBoxXSource.Size = New System.Drawing.Size(430, 20)
        Me.TextBoxXSource.TabIndex = 9
        '
        'ButtonSfoglia
        '
        Me.ButtonSfoglia.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonSfoglia.Location = New System.Drawing.Point(439, 79)
        Me.ButtonSfoglia.Name = "ButtonSfoglia"
        Me.ButtonSfoglia.Size = New System.Drawing.Size(51, 23)
        Me.ButtonSfoglia.TabIndex = 8
        Me.ButtonSfoglia.Text = "Sfoglia"
        Me.ButtonSfoglia.UseVisualStyleBackColor = True
        '
        'LabelXSource
        '
        Me.LabelXSource.AutoSize = True
        '
        '
        '
        Me.LabelXSource.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXSource.Location = New System.Drawing.Point(0, 61)
        Me.LabelXSource.Margin = New System.Windows.Forms.Padding(0, 20, 0, 0)
        Me.LabelXSource.Name = "LabelXSource"
        Me.LabelXSource.Size = New System.Drawing.Size(173, 15)
        Me.LabelXSource.TabIndex = 7
        Me.LabelXSource.Text = "Selezionare il backup da scaricare:"
        '
        'PanelExFiliale
        '
        Me.PanelExFiliale.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExFiliale.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.TableLayoutPanel1.SetColumnSpan(Me.PanelExFiliale, 2)
        Me.PanelExFiliale.Controls.Add(Me.ButtonXFiliale)
        Me.PanelExFiliale.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelExFiliale.Location = New System.Drawing.Point(0, 15)
        Me.PanelExFiliale.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelExFiliale.Name = "PanelExFiliale"
        Me.PanelExFiliale.Padding = New System.Windows.Forms.Padding(1)
        Me.PanelExFiliale.Size = New System.Drawing.Size(493, 26)
        '
        '
        '
        Me.PanelExFiliale.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExFiliale.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelExFiliale.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelExFiliale.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExFiliale.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelExFiliale.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelExFiliale.Style.GradientAngle = 90
        Me.PanelExFiliale.TabIndex = 6
        '
        'ButtonXFiliale
        '
        Me.ButtonXFiliale.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonXFiliale.AutoExpandOnClick = True
        Me.ButtonXFiliale.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.ButtonXFiliale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonXFiliale.FocusCuesEnabled = False
        Me.ButtonXFiliale.Location = New System.Drawing.Point(1, 1)
        Me.ButtonXFiliale.Name = "ButtonXFiliale"
        Me.ButtonXFiliale.Size = New System.Drawing.Size(491, 24)
        Me.ButtonXFiliale.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonXFiliale.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItemNoSel})
        Me.ButtonXFiliale.TabIndex = 0
        Me.ButtonXFiliale.Text = "ButtonX1"
        Me.ButtonXFiliale.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Left
        '
        'ButtonItemNoSel
        '
        Me.ButtonItemNoSel.ForeColor = System.Drawing.Color.Black
        Me.ButtonItemNoSel.GlobalItem = False
        Me.ButtonItemNoSel.Name = "ButtonItemNoSel"
        Me.ButtonItemNoSel.Text = "Nessuna filiale selezionata"
        Me.ButtonItemNoSel.Visible = False
        '
        'LabelXFiliale
        '
        Me.LabelXFiliale.AutoSize = True
        '
        '
        '
        Me.LabelXFiliale.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXFiliale.Location = New System.Drawing.Point(0, 0)
        Me.LabelXFiliale.Margin = New System.Windows.Forms.Padding(0)
        Me.LabelXFiliale.Name = "LabelXFiliale"
        Me.LabelXFiliale.Size = New System.Drawing.Size(158, 15)
        Me.LabelXFiliale.TabIndex = 1
        Me.LabelXFiliale.Text = "Selezionare la filiale desiderata:"
        '
        'WizardPageRun
        '
        Me.WizardPageRun.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageRun.AntiAlias = False
        Me.WizardPageRun.Controls.Add(Me.LabelXWait)
        Me.WizardPageRun.Controls.Add(Me.IGridMain)
        Me.WizardPageRun.Controls.Add(Me.PanelExError)
        Me.WizardPageRun.Controls.Add(Me.PanelExReport)
        Me.WizardPageRun.Controls.Add(Me.LabelXResult)
        Me.WizardPageRun.InteriorPage = False
        Me.WizardPageRun.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageRun.Name = "WizardPageRun"
        Me.WizardPageRun.NextButtonVisible = DevComponents.DotNetBar.eWizardButtonState.False
        Me.WizardPageRun.Size = New System.Drawing.Size(533, 342)
        '
        '
        '
        Me.WizardPageRun.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.WizardPageRun.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageRun.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageRun.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPageRun.TabIndex = 9
        '
        'LabelXWait
        '
        Me.LabelXWait.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelXWait.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXWait.Location = New System.Drawing.Point(12, 300)
        Me.LabelXWait.Name = "LabelXWait"
        Me.LabelXWait.Size = New System.Drawing.Size(309, 23)
        Me.LabelXWait.TabIndex = 6
        Me.LabelXWait.Text = "Temp trascorso: <b>00:00:00</b>"
        '
        'IGridMain
        '
        Me.IGridMain.AutoResizeCols = True
        Me.IGridMain.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer))
        Me.IGridMain.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.FixedSingle
        IGColPattern1.CellStyle = Me.IGCellStyleDesignMain
        IGColPattern1.ColHdrStyle = Me.IGridMainCol0ColHdrStyle
        IGColPattern1.Key = "ICONA"
        IGColPattern1.MaxWidth = 23
        IGColPattern1.MinWidth = 23
        IGColPattern1.Width = 23
        IGColPattern2.CellStyle = Me.IGCellStyleDesignMain
        IGColPattern2.ColHdrStyle = Me.IGridMainCol1ColHdrStyle
        IGColPattern2.Key = "AZIONE"
        IGColPattern2.MaxWidth = 200
        IGColPattern2.MinWidth = 200
        IGColPattern2.Text = "Azione"
        IGColPattern2.Width = 200
        IGColPattern3.CellStyle = Me.IGCellStyleDesignMain
        IGColPattern3.ColHdrStyle = Me.IGridMainCol2ColHdrStyle
        IGColPattern3.Key = "RISULTATO"
        IGColPattern3.Text = "Risultato"
        IGColPattern3.Width = 284
        IGColPattern4.CellStyle = Me.IGCellStyleDesignMain
        IGColPattern4.ColHdrStyle = Me.IGridMainCol3ColHdrStyle
        IGColPattern4.Key = "ERRORE"
        IGColPattern4.Visible = False
        Me.IGridMain.Cols.AddRange(New TenTec.Windows.iGridLib.iGColPattern() {IGColPattern1, IGColPattern2, IGColPattern3, IGColPattern4})
        Me.IGridMain.DefaultCol.CellStyle = Me.IGrid1DefaultCellStyle
        Me.IGridMain.DefaultCol.ColHdrStyle = Me.IGrid1DefaultColHdrStyle
        Me.IGridMain.DefaultRow.Height = 23
        Me.IGridMain.DefaultRow.NormalCellHeight = 23
        Me.IGridMain.FocusRect = False
        Me.IGridMain.Header.Height = 19
        Me.IGridMain.ImageList = Me.ImageListMain
        Me.IGridMain.Location = New System.Drawing.Point(12, 33)
        Me.IGridMain.Name = "IGridMain"
        Me.IGridMain.ReadOnly = True
        Me.IGridMain.RowMode = True
        IGRowPattern1.CellStyle = Me.IGridMainRowStyle3
        IGRowPattern1.Height = 23
        IGRowPattern1.NormalCellHeight = 23
        IGRowPattern1.Selectable = False
        IGRowPattern2.CellStyle = Me.IGridMainRowStyle1
        IGRowPattern2.Height = 23
        IGRowPattern2.NormalCellHeight = 23
        IGRowPattern2.Selectable = False
        IGRowPattern3.CellStyle = Me.IGridMainRowStyle0
        IGRowPattern3.Height = 23
        IGRowPattern3.NormalCellHeight = 23
        IGRowPattern3.Selectable = False
        IGCellPattern3.Value = "Download dati dal server FTP."
        IGCellPattern8.Value = "Decompressione file backup"
        IGCellPattern9.Value = "Operazione fallita."
        IGCellPattern13.Value = "Ripristino database"
        IGCellPattern14.Value = "Operazione completata."
        Me.IGridMain.Rows.AddRange(New TenTec.Windows.iGridLib.iGRowPattern() {IGRowPattern1, IGRowPattern2, IGRowPattern3}, New TenTec.Windows.iGridLib.iGCellPattern() {IGCellPattern1, IGCellPattern2, IGCellPattern3, IGCellPattern4, IGCellPattern5, IGCellPattern6, IGCellPattern7, IGCellPattern8, IGCellPattern9, IGCellPattern10, IGCellPattern11, IGCellPattern12, IGCellPattern13, IGCellPattern14, IGCellPattern15})
        Me.IGridMain.RowTextCol.CellStyle = Me.IGrid1RowTextColCellStyle
        Me.IGridMain.SelCellsForeColor = System.Drawing.Color.White
        Me.IGridMain.SelCellsForeColorNoFocus = System.Drawing.Color.Black
        Me.IGridMain.SelRowsBackColor = System.Drawing.SystemColors.Highlight
        Me.IGridMain.SelRowsBackColorNoFocus = System.Drawing.SystemColors.Control
        Me.IGridMain.SelRowsForeColor = System.Drawing.Color.White
        Me.IGridMain.SelRowsForeColorNoFocus = System.Drawing.Color.Black
        Me.IGridMain.Size = New System.Drawing.Size(509, 261)
        Me.IGridMain.TabIndex = 0
        '
        'ImageListMain
        '
        Me.ImageListMain.ImageStream = CType(resources.GetObject("ImageListMain.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListMain.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListMain.Images.SetKeyName(0, "attention.png")
        Me.ImageListMain.Images.SetKeyName(1, "bonus.png")
        Me.ImageListMain.Images.SetKeyName(2, "check_2.png")
        Me.ImageListMain.Images.SetKeyName(3, "options_2.png")
        '
        'PanelExError
        '
        Me.PanelExError.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelExError.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExError.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelExError.Location = New System.Drawing.Point(427, 300)
        Me.PanelExError.Name = "PanelExError"
        Me.PanelExError.Size = New System.Drawing.Size(94, 21)
        '
        '
        '
        Me.PanelExError.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExError.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelExError.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.PanelExError.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExError.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.PanelExError.Style.ForeColor.Color = System.Drawing.Color.Black
        Me.PanelExError.Style.GradientAngle = 90
        '
        '
        '
        Me.PanelExError.StyleMouseDown.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExError.StyleMouseDown.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelExError.StyleMouseDown.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelExError.StyleMouseDown.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(234, Byte), Integer))
        '
        '
        '
        Me.PanelExError.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExError.StyleMouseOver.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelExError.StyleMouseOver.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelExError.StyleMouseOver.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.PanelExError.TabIndex = 5
        Me.PanelExError.Text = "Mostra errore"
        '
        'PanelExReport
        '
        Me.PanelExReport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelExReport.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelExReport.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelExReport.Location = New System.Drawing.Point(327, 300)
        Me.PanelExReport.Name = "PanelExReport"
        Me.PanelExReport.Size = New System.Drawing.Size(94, 21)
        '
        '
        '
        Me.PanelExReport.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExReport.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelExReport.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.PanelExReport.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelExReport.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(172, Byte), Integer), CType(CType(172, Byte), Integer))
        Me.PanelExReport.Style.ForeColor.Color = System.Drawing.Color.Black
        Me.PanelExReport.Style.GradientAngle = 90
        '
        '
        '
        Me.PanelExReport.StyleMouseDown.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExReport.StyleMouseDown.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelExReport.StyleMouseDown.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelExReport.StyleMouseDown.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(234, Byte), Integer))
        '
        '
        '
        Me.PanelExReport.StyleMouseOver.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelExReport.StyleMouseOver.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelExReport.StyleMouseOver.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.PanelExReport.StyleMouseOver.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(126, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.PanelExReport.TabIndex = 3
        Me.PanelExReport.Text = "Salva report"
        Me.PanelExReport.Visible = False
        '
        'LabelXResult
        '
        Me.LabelXResult.AutoSize = True
        Me.LabelXResult.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelXResult.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXResult.Location = New System.Drawing.Point(12, 12)
        Me.LabelXResult.Name = "LabelXResult"
        Me.LabelXResult.Size = New System.Drawing.Size(175, 15)
        Me.LabelXResult.TabIndex = 1
        Me.LabelXResult.Text = "Caricamento e pubblicazione dati."
        '
        'BackgroundWorkerMain
        '
        Me.BackgroundWorkerMain.WorkerReportsProgress = True
        Me.BackgroundWorkerMain.WorkerSupportsCancellation = True
        '
        'TimerWait
        '
        Me.TimerWait.Interval = 1000
        '
        'FormScaricaDB
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(533, 388)
        Me.ControlBox = False
        Me.Controls.Add(Me.WizardMain)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormScaricaDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pubblicazione Dati"
        Me.WizardMain.ResumeLayout(False)
        Me.WizardPageWelcome.ResumeLayout(False)
        Me.WizardPageFiliale.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.PanelExFiliale.ResumeLayout(False)
        Me.WizardPageRun.ResumeLayout(False)
        Me.WizardPageRun.PerformLayout()
        CType(Me.IGridMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardMain As DevComponents.DotNetBar.Wizard
    Friend WithEvents WizardPageWelcome As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BackgroundWorkerMain As System.ComponentModel.BackgroundWorker
    Friend WithEvents WizardPageRun As DevComponents.DotNetBar.WizardPage
    Friend WithEvents PanelExReport As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelXResult As DevComponents.DotNetBar.LabelX
    Friend WithEvents IGridMain As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents IGrid1DefaultCellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGrid1DefaultColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents IGrid1RowTextColCellStyle As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGridMainCol0ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents IGridMainCol1ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents IGridMainCol2ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents ImageListMain As System.Windows.Forms.ImageList
    Friend WithEvents IGridMainRowStyle0 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGridMainRowStyle1 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGridMainRowStyle3 As TenTec.Windows.iGridLib.iGCellStyle
    Friend WithEvents IGCellStyleDesignMain As TenTec.Windows.iGridLib.iGCellStyleDesign
    Friend WithEvents PanelExError As DevComponents.DotNetBar.PanelEx
    Friend WithEvents IGridMainCol3ColHdrStyle As TenTec.Windows.iGridLib.iGColHdrStyle
    Friend WithEvents LabelXWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents TimerWait As System.Windows.Forms.Timer
    Friend WithEvents WizardPageFiliale As DevComponents.DotNetBar.WizardPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LabelXSource As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelExFiliale As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ButtonXFiliale As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ButtonItemNoSel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelXFiliale As DevComponents.DotNetBar.LabelX
    Friend WithEvents TextBoxXSource As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ButtonSfoglia As System.Windows.Forms.Button

End Class
