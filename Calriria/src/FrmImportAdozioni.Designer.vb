<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportAdozioni
    Inherits DevComponents.DotNetBar.OfficeForm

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImportAdozioni))
        Me.OpenFileDialogExcel = New System.Windows.Forms.OpenFileDialog()
        Me.TabEsportazione = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ProgressBarX2 = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.cmdSalva = New DevComponents.DotNetBar.ButtonX()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.lblrisultato = New DevComponents.DotNetBar.LabelX()
        Me.DGVImportazione = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.TabItem2 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.ButtonX1 = New DevComponents.DotNetBar.ButtonX()
        Me.lblstato = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.BtnSfoglia = New DevComponents.DotNetBar.ButtonX()
        Me.TextBoxXPercorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.cmdImporta = New DevComponents.DotNetBar.ButtonX()
        Me.TabItem1 = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.TabEsportazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabEsportazione.SuspendLayout()
        Me.TabControlPanel2.SuspendLayout()
        CType(Me.DGVImportazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialogExcel
        '
        Me.OpenFileDialogExcel.Filter = "File di Access (*.mdb)|*.mdb"
        Me.OpenFileDialogExcel.Title = "Apri"
        '
        'TabEsportazione
        '
        Me.TabEsportazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabEsportazione.CanReorderTabs = True
        Me.TabEsportazione.Controls.Add(Me.TabControlPanel1)
        Me.TabEsportazione.Controls.Add(Me.TabControlPanel2)
        Me.TabEsportazione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabEsportazione.Location = New System.Drawing.Point(0, 0)
        Me.TabEsportazione.Name = "TabEsportazione"
        Me.TabEsportazione.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabEsportazione.SelectedTabIndex = 0
        Me.TabEsportazione.Size = New System.Drawing.Size(822, 206)
        Me.TabEsportazione.TabIndex = 65
        Me.TabEsportazione.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabEsportazione.Tabs.Add(Me.TabItem1)
        Me.TabEsportazione.Tabs.Add(Me.TabItem2)
        Me.TabEsportazione.TabsVisible = False
        Me.TabEsportazione.Text = "TabControl1"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Controls.Add(Me.ProgressBarX2)
        Me.TabControlPanel2.Controls.Add(Me.cmdSalva)
        Me.TabControlPanel2.Controls.Add(Me.CmdEsci)
        Me.TabControlPanel2.Controls.Add(Me.lblrisultato)
        Me.TabControlPanel2.Controls.Add(Me.DGVImportazione)
        Me.TabControlPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel2.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel2.Size = New System.Drawing.Size(822, 180)
        Me.TabControlPanel2.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel2.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel2.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel2.Style.GradientAngle = 90
        Me.TabControlPanel2.TabIndex = 2
        Me.TabControlPanel2.TabItem = Me.TabItem2
        '
        'ProgressBarX2
        '
        Me.ProgressBarX2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.ProgressBarX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarX2.Location = New System.Drawing.Point(4, 155)
        Me.ProgressBarX2.Name = "ProgressBarX2"
        Me.ProgressBarX2.Size = New System.Drawing.Size(814, 21)
        Me.ProgressBarX2.TabIndex = 70
        Me.ProgressBarX2.Text = "ProgressBarX2"
        '
        'cmdSalva
        '
        Me.cmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSalva.BackColor = System.Drawing.Color.Transparent
        Me.cmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.HoverImage = CType(resources.GetObject("cmdSalva.HoverImage"), System.Drawing.Image)
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.ImageTextSpacing = 10
        Me.cmdSalva.Location = New System.Drawing.Point(687, 107)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.cmdSalva.Size = New System.Drawing.Size(131, 42)
        Me.cmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdSalva.TabIndex = 5
        Me.cmdSalva.Text = "SALVA"
        Me.cmdSalva.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Center
        Me.cmdSalva.TextColor = System.Drawing.Color.DarkGreen
        Me.cmdSalva.Tooltip = "Clicca Per salvare "
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdEsci.BackColor = System.Drawing.Color.Transparent
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.CmdEsci.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.CmdEsci.ImageTextSpacing = 10
        Me.CmdEsci.Location = New System.Drawing.Point(4, 107)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(11)
        Me.CmdEsci.Shortcuts.Add(DevComponents.DotNetBar.eShortcut.Del)
        Me.CmdEsci.Size = New System.Drawing.Size(131, 42)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CmdEsci.TabIndex = 6
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        Me.CmdEsci.Tooltip = "Esci e chiudi la maschera del Checkin "
        '
        'lblrisultato
        '
        Me.lblrisultato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblrisultato.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblrisultato.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblrisultato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrisultato.Location = New System.Drawing.Point(241, 107)
        Me.lblrisultato.Name = "lblrisultato"
        Me.lblrisultato.Size = New System.Drawing.Size(342, 28)
        Me.lblrisultato.TabIndex = 4
        Me.lblrisultato.Text = "LabelX2"
        Me.lblrisultato.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'DGVImportazione
        '
        Me.DGVImportazione.AllowUserToAddRows = False
        Me.DGVImportazione.AllowUserToDeleteRows = False
        Me.DGVImportazione.AllowUserToOrderColumns = True
        Me.DGVImportazione.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVImportazione.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVImportazione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGVImportazione.DefaultCellStyle = DataGridViewCellStyle2
        Me.DGVImportazione.EnableHeadersVisualStyles = False
        Me.DGVImportazione.GridColor = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.DGVImportazione.Location = New System.Drawing.Point(4, 0)
        Me.DGVImportazione.Name = "DGVImportazione"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVImportazione.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVImportazione.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVImportazione.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVImportazione.Size = New System.Drawing.Size(814, 101)
        Me.DGVImportazione.TabIndex = 68
        '
        'TabItem2
        '
        Me.TabItem2.AttachedControl = Me.TabControlPanel2
        Me.TabItem2.Name = "TabItem2"
        Me.TabItem2.Text = "Risultato"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.ButtonX1)
        Me.TabControlPanel1.Controls.Add(Me.lblstato)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox3)
        Me.TabControlPanel1.Controls.Add(Me.cmdImporta)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(822, 180)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.TabItem1
        '
        'ButtonX1
        '
        Me.ButtonX1.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.ButtonX1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonX1.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.ButtonX1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonX1.DisabledImage = CType(resources.GetObject("ButtonX1.DisabledImage"), System.Drawing.Image)
        Me.ButtonX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.ButtonX1.HoverImage = CType(resources.GetObject("ButtonX1.HoverImage"), System.Drawing.Image)
        Me.ButtonX1.Image = CType(resources.GetObject("ButtonX1.Image"), System.Drawing.Image)
        Me.ButtonX1.Location = New System.Drawing.Point(694, 128)
        Me.ButtonX1.Name = "ButtonX1"
        Me.ButtonX1.Size = New System.Drawing.Size(121, 48)
        Me.ButtonX1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ButtonX1.TabIndex = 88
        Me.ButtonX1.Text = "ESCI"
        Me.ButtonX1.TextColor = System.Drawing.Color.Red
        '
        'lblstato
        '
        Me.lblstato.BackColor = System.Drawing.Color.Transparent
        Me.lblstato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstato.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblstato.Location = New System.Drawing.Point(10, 128)
        Me.lblstato.Name = "lblstato"
        Me.lblstato.Size = New System.Drawing.Size(544, 48)
        Me.lblstato.TabIndex = 20
        Me.lblstato.Text = "IN ATTESA DI LAVORAZIONE"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.LabelX1)
        Me.GroupBox3.Controls.Add(Me.BtnSfoglia)
        Me.GroupBox3.Controls.Add(Me.TextBoxXPercorso)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox3.Location = New System.Drawing.Point(7, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(809, 111)
        Me.GroupBox3.TabIndex = 64
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "SELEZIONE FILE ED OPZIONI"
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(7, 19)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(132, 23)
        Me.LabelX1.TabIndex = 9
        Me.LabelX1.Text = "ADOZIONI"
        '
        'BtnSfoglia
        '
        Me.BtnSfoglia.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnSfoglia.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.BtnSfoglia.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSfoglia.HoverImage = CType(resources.GetObject("BtnSfoglia.HoverImage"), System.Drawing.Image)
        Me.BtnSfoglia.Image = CType(resources.GetObject("BtnSfoglia.Image"), System.Drawing.Image)
        Me.BtnSfoglia.ImageTextSpacing = 4
        Me.BtnSfoglia.Location = New System.Drawing.Point(659, 19)
        Me.BtnSfoglia.Name = "BtnSfoglia"
        Me.BtnSfoglia.Size = New System.Drawing.Size(140, 27)
        Me.BtnSfoglia.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnSfoglia.TabIndex = 8
        Me.BtnSfoglia.Text = "SFOGLIA"
        Me.BtnSfoglia.TextColor = System.Drawing.Color.Navy
        Me.BtnSfoglia.Tooltip = "Clicca per selezionare il File Excel Da importare "
        '
        'TextBoxXPercorso
        '
        '
        '
        '
        Me.TextBoxXPercorso.Border.Class = "TextBoxBorder"
        Me.TextBoxXPercorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxXPercorso.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxXPercorso.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxXPercorso.Location = New System.Drawing.Point(145, 19)
        Me.TextBoxXPercorso.Name = "TextBoxXPercorso"
        Me.TextBoxXPercorso.ReadOnly = True
        Me.TextBoxXPercorso.Size = New System.Drawing.Size(508, 23)
        Me.TextBoxXPercorso.TabIndex = 7
        '
        'cmdImporta
        '
        Me.cmdImporta.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdImporta.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.cmdImporta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImporta.HoverImage = CType(resources.GetObject("cmdImporta.HoverImage"), System.Drawing.Image)
        Me.cmdImporta.Image = CType(resources.GetObject("cmdImporta.Image"), System.Drawing.Image)
        Me.cmdImporta.Location = New System.Drawing.Point(560, 128)
        Me.cmdImporta.Name = "cmdImporta"
        Me.cmdImporta.Padding = New System.Windows.Forms.Padding(4, 0, 0, 0)
        Me.cmdImporta.Size = New System.Drawing.Size(121, 48)
        Me.cmdImporta.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdImporta.TabIndex = 18
        Me.cmdImporta.Text = "IMPORTA"
        Me.cmdImporta.TextColor = System.Drawing.Color.Navy
        Me.cmdImporta.Tooltip = "Clicca per Far partire l'importazione"
        '
        'TabItem1
        '
        Me.TabItem1.AttachedControl = Me.TabControlPanel1
        Me.TabItem1.Name = "TabItem1"
        Me.TabItem1.Text = "Importazione"
        '
        'FrmImportAdozioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(822, 206)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabEsportazione)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmImportAdozioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importa Adozioni da File"
        CType(Me.TabEsportazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEsportazione.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.DGVImportazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialogExcel As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TabEsportazione As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxXPercorso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdImporta As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnSfoglia As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents ProgressBarX2 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents cmdSalva As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblrisultato As DevComponents.DotNetBar.LabelX
    Friend WithEvents DGVImportazione As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents lblstato As System.Windows.Forms.Label
    Friend WithEvents ButtonX1 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX

End Class
