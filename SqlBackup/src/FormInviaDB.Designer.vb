<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInviaDB
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInviaDB))
        Dim GridColPattern1 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim GridColPattern2 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim GridColPattern3 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim GridColPattern4 As TenTec.Windows.iGridLib.iGColPattern = New TenTec.Windows.iGridLib.iGColPattern()
        Dim GridRowPattern1 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim GridRowPattern2 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim GridRowPattern3 As TenTec.Windows.iGridLib.iGRowPattern = New TenTec.Windows.iGridLib.iGRowPattern()
        Dim GridCellPattern1 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern2 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern3 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern4 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern5 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern6 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern7 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern8 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern9 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern10 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern11 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern12 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern13 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern14 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Dim GridCellPattern15 As TenTec.Windows.iGridLib.iGCellPattern = New TenTec.Windows.iGridLib.iGCellPattern()
        Me.IGCellStyleDesignMain = New TenTec.Windows.iGridLib.iGCellStyleDesign()
        Me.IGridMainCol0ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGridMainCol1ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGridMainCol2ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGridMainCol3ColHdrStyle = New TenTec.Windows.iGridLib.iGColHdrStyle(True)
        Me.IGridMainRowStyle0 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.IGridMainRowStyle1 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.IGridMainRowStyle3 = New TenTec.Windows.iGridLib.iGCellStyle(True)
        Me.WizardMain = New DevComponents.DotNetBar.Wizard()
        Me.WizardPageWelcome = New DevComponents.DotNetBar.WizardPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WizardPageRun = New DevComponents.DotNetBar.WizardPage()
        Me.LabelXWait = New DevComponents.DotNetBar.LabelX()
        Me.IGridMain = New TenTec.Windows.iGridLib.iGrid("YOUR-IGRID-LICENSE-KEY")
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
        'IGridMainRowStyle0
        '
        Me.IGridMainRowStyle0.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGridMainRowStyle0.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'IGridMainRowStyle1
        '
        Me.IGridMainRowStyle1.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGridMainRowStyle1.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
        '
        'IGridMainRowStyle3
        '
        Me.IGridMainRowStyle3.ReadOnly = TenTec.Windows.iGridLib.iGBool.[False]
        Me.IGridMainRowStyle3.SingleClickEdit = TenTec.Windows.iGridLib.iGBool.[True]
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
        Me.WizardMain.FooterStyle.Class = ""
        Me.WizardMain.FooterStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.WizardMain.FooterStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.WizardMain.HeaderCaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.WizardMain.HeaderStyle.Class = ""
        Me.WizardMain.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.WizardMain.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.WizardMain.HelpButtonText = "Aiuto"
        Me.WizardMain.HelpButtonVisible = False
        Me.WizardMain.LicenseKey = "YOUR-DOTNETBAR-LICENSE-KEY"
        Me.WizardMain.Location = New System.Drawing.Point(0, 0)
        Me.WizardMain.Name = "WizardMain"
        Me.WizardMain.NextButtonText = "Avanti >"
        Me.WizardMain.Size = New System.Drawing.Size(533, 388)
        Me.WizardMain.TabIndex = 0
        Me.WizardMain.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.WizardPageWelcome, Me.WizardPageRun})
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
        Me.WizardPageWelcome.Style.Class = ""
        '
        '
        '
        Me.WizardPageWelcome.StyleMouseDown.Class = ""
        '
        '
        '
        Me.WizardPageWelcome.StyleMouseOver.Class = ""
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
        Me.Label1.Text = "Procedura di pubblicazione backup database" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "database" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        Me.Label2.Text = "Questa procedura vi guiderà attraverso i passi di pubblicazione del backup del da" & _
            "tabase su percorso ftp." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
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
        'WizardPageRun
        '
        Me.WizardPageRun.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPageRun.AntiAlias = False
        Me.WizardPageRun.BackButtonVisible = DevComponents.DotNetBar.eWizardButtonState.[True]
        Me.WizardPageRun.Controls.Add(Me.LabelXWait)
        Me.WizardPageRun.Controls.Add(Me.IGridMain)
        Me.WizardPageRun.Controls.Add(Me.PanelExError)
        Me.WizardPageRun.Controls.Add(Me.PanelExReport)
        Me.WizardPageRun.Controls.Add(Me.LabelXResult)
        Me.WizardPageRun.InteriorPage = False
        Me.WizardPageRun.Location = New System.Drawing.Point(0, 0)
        Me.WizardPageRun.Name = "WizardPageRun"
        Me.WizardPageRun.NextButtonVisible = DevComponents.DotNetBar.eWizardButtonState.[True]
        Me.WizardPageRun.Size = New System.Drawing.Size(533, 342)
        '
        '
        '
        Me.WizardPageRun.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.WizardPageRun.Style.Class = ""
        '
        '
        '
        Me.WizardPageRun.StyleMouseDown.Class = ""
        '
        '
        '
        Me.WizardPageRun.StyleMouseOver.Class = ""
        Me.WizardPageRun.TabIndex = 9
        '
        'LabelXWait
        '
        Me.LabelXWait.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelXWait.BackgroundStyle.Class = ""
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
        Me.IGridMain.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Etched1
        GridColPattern1.CellStyle = Me.IGCellStyleDesignMain
        GridColPattern1.ColHdrStyle = Me.IGridMainCol0ColHdrStyle
        GridColPattern1.Key = "ICONA"
        GridColPattern1.MaxWidth = 23
        GridColPattern1.MinWidth = 23
        GridColPattern1.Width = 23
        GridColPattern2.CellStyle = Me.IGCellStyleDesignMain
        GridColPattern2.ColHdrStyle = Me.IGridMainCol1ColHdrStyle
        GridColPattern2.Key = "AZIONE"
        GridColPattern2.MaxWidth = 200
        GridColPattern2.MinWidth = 200
        GridColPattern2.Text = "Azione"
        GridColPattern2.Width = 200
        GridColPattern3.CellStyle = Me.IGCellStyleDesignMain
        GridColPattern3.ColHdrStyle = Me.IGridMainCol2ColHdrStyle
        GridColPattern3.Key = "RISULTATO"
        GridColPattern3.Text = "Risultato"
        GridColPattern3.Width = 284
        GridColPattern4.CellStyle = Me.IGCellStyleDesignMain
        GridColPattern4.ColHdrStyle = Me.IGridMainCol3ColHdrStyle
        GridColPattern4.Key = "ERRORE"
        GridColPattern4.Visible = False
        Me.IGridMain.Cols.AddRange(New TenTec.Windows.iGridLib.iGColPattern() {GridColPattern1, GridColPattern2, GridColPattern3, GridColPattern4})
        Me.IGridMain.DefaultCol.CellStyle = Me.IGrid1DefaultCellStyle
        Me.IGridMain.DefaultCol.ColHdrStyle = Me.IGrid1DefaultColHdrStyle
        Me.IGridMain.DefaultRow.Height = 23
        Me.IGridMain.DefaultRow.NormalCellHeight = 23
        Me.IGridMain.FocusRect = False
        Me.IGridMain.GridLines.Horizontal = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer)), 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.IGridMain.GridLines.HorizontalExtended = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer)), 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.IGridMain.GridLines.HorizontalLastRow = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer)), 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.IGridMain.GridLines.Vertical = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer)), 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.IGridMain.GridLines.VerticalExtended = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer)), 1, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.IGridMain.GridLines.VerticalLastCol = New TenTec.Windows.iGridLib.iGPenStyle(System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(179, Byte), Integer)), 0, System.Drawing.Drawing2D.DashStyle.Solid)
        Me.IGridMain.Header.Height = 19
        Me.IGridMain.ImageList = Me.ImageListMain
        Me.IGridMain.Location = New System.Drawing.Point(12, 33)
        Me.IGridMain.Name = "IGridMain"
        Me.IGridMain.ReadOnly = True
        Me.IGridMain.RowMode = True
        GridRowPattern1.CellStyle = Me.IGridMainRowStyle0
        GridRowPattern1.Height = 23
        GridRowPattern1.NormalCellHeight = 23
        GridRowPattern1.Selectable = False
        GridRowPattern2.CellStyle = Me.IGridMainRowStyle1
        GridRowPattern2.Height = 23
        GridRowPattern2.NormalCellHeight = 23
        GridRowPattern2.Selectable = False
        GridRowPattern3.CellStyle = Me.IGridMainRowStyle3
        GridRowPattern3.Height = 23
        GridRowPattern3.NormalCellHeight = 23
        GridRowPattern3.Selectable = False
        GridCellPattern3.Value = "Backup database"
        GridCellPattern4.Value = "Operazione completata."
        GridCellPattern8.Value = "Compressione file backup"
        GridCellPattern9.Value = "Operazione fallita."
        GridCellPattern13.Value = "Pubblicazione dati su server FTP."
        Me.IGridMain.Rows.AddRange(New TenTec.Windows.iGridLib.iGRowPattern() {GridRowPattern1, GridRowPattern2, GridRowPattern3}, New TenTec.Windows.iGridLib.iGCellPattern() {GridCellPattern1, GridCellPattern2, GridCellPattern3, GridCellPattern4, GridCellPattern5, GridCellPattern6, GridCellPattern7, GridCellPattern8, GridCellPattern9, GridCellPattern10, GridCellPattern11, GridCellPattern12, GridCellPattern13, GridCellPattern14, GridCellPattern15})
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
        Me.PanelExError.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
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
        Me.PanelExReport.ColorSchemeStyle = CType(8, DevComponents.DotNetBar.eDotNetBarStyle)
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
        Me.LabelXResult.BackgroundStyle.Class = ""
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
        'FormInviaDB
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
        Me.Name = "FormInviaDB"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pubblicazione Dati"
        Me.WizardMain.ResumeLayout(False)
        Me.WizardPageWelcome.ResumeLayout(False)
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

End Class
