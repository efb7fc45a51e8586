<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFatturazione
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
    Friend WithEvents TabFatture As DevComponents.DotNetBar.TabControl

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata usando Progettazione Windows Form  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFatturazione))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabFatture = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel1 = New DevComponents.DotNetBar.TabControlPanel()
        Me.iAnno = New DevComponents.Editors.IntegerInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.OpzSoloNotaCredito = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.OpzSoloFatt = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opzTutte = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblWait = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.TxtCliente = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.iFattura = New DevComponents.Editors.IntegerInput()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.DGVFatture = New System.Windows.Forms.DataGridView()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmdAnnulla = New DevComponents.DotNetBar.ButtonX()
        Me.cmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.CmdAdd = New DevComponents.DotNetBar.ButtonX()
        Me.cmdDettaglio = New DevComponents.DotNetBar.ButtonX()
        Me.CmdReso = New DevComponents.DotNetBar.ButtonX()
        Me.CmdStampaDettaglio = New DevComponents.DotNetBar.ButtonX()
        Me.ItemFatture = New DevComponents.DotNetBar.TabItem(Me.components)
        CType(Me.TabFatture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFatture.SuspendLayout()
        Me.TabControlPanel1.SuspendLayout()
        CType(Me.iAnno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iFattura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGVFatture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabFatture
        '
        Me.TabFatture.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabFatture.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.TabFatture.CanReorderTabs = True
        Me.TabFatture.Controls.Add(Me.TabControlPanel1)
        Me.TabFatture.Location = New System.Drawing.Point(0, 0)
        Me.TabFatture.Name = "TabFatture"
        Me.TabFatture.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TabFatture.SelectedTabIndex = 0
        Me.TabFatture.Size = New System.Drawing.Size(814, 657)
        Me.TabFatture.TabIndex = 1
        Me.TabFatture.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.TabFatture.Tabs.Add(Me.ItemFatture)
        Me.TabFatture.Text = "TabControl1"
        '
        'TabControlPanel1
        '
        Me.TabControlPanel1.Controls.Add(Me.iAnno)
        Me.TabControlPanel1.Controls.Add(Me.LabelX3)
        Me.TabControlPanel1.Controls.Add(Me.OpzSoloNotaCredito)
        Me.TabControlPanel1.Controls.Add(Me.OpzSoloFatt)
        Me.TabControlPanel1.Controls.Add(Me.opzTutte)
        Me.TabControlPanel1.Controls.Add(Me.lblWait)
        Me.TabControlPanel1.Controls.Add(Me.LabelX2)
        Me.TabControlPanel1.Controls.Add(Me.TxtCliente)
        Me.TabControlPanel1.Controls.Add(Me.iFattura)
        Me.TabControlPanel1.Controls.Add(Me.Line1)
        Me.TabControlPanel1.Controls.Add(Me.DGVFatture)
        Me.TabControlPanel1.Controls.Add(Me.LabelX1)
        Me.TabControlPanel1.Controls.Add(Me.GroupBox1)
        Me.TabControlPanel1.Controls.Add(Me.CmdAnnulla)
        Me.TabControlPanel1.Controls.Add(Me.cmdEsci)
        Me.TabControlPanel1.Controls.Add(Me.CmdAdd)
        Me.TabControlPanel1.Controls.Add(Me.cmdDettaglio)
        Me.TabControlPanel1.Controls.Add(Me.CmdReso)
        Me.TabControlPanel1.Controls.Add(Me.CmdStampaDettaglio)
        Me.TabControlPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.TabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.TabControlPanel1.Name = "TabControlPanel1"
        Me.TabControlPanel1.Padding = New System.Windows.Forms.Padding(1)
        Me.TabControlPanel1.Size = New System.Drawing.Size(814, 631)
        Me.TabControlPanel1.Style.BackColor1.Color = System.Drawing.Color.FromArgb(CType(CType(142, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.TabControlPanel1.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.TabControlPanel1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.TabControlPanel1.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(59, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(156, Byte), Integer))
        Me.TabControlPanel1.Style.BorderSide = CType(((DevComponents.DotNetBar.eBorderSide.Left Or DevComponents.DotNetBar.eBorderSide.Right) _
                    Or DevComponents.DotNetBar.eBorderSide.Bottom), DevComponents.DotNetBar.eBorderSide)
        Me.TabControlPanel1.Style.GradientAngle = 90
        Me.TabControlPanel1.TabIndex = 1
        Me.TabControlPanel1.TabItem = Me.ItemFatture
        '
        'iAnno
        '
        Me.iAnno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.iAnno.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iAnno.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.iAnno.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iAnno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iAnno.ForeColor = System.Drawing.Color.Navy
        Me.iAnno.Location = New System.Drawing.Point(455, 74)
        Me.iAnno.MaxValue = 2100
        Me.iAnno.MinValue = 2014
        Me.iAnno.Name = "iAnno"
        Me.iAnno.Size = New System.Drawing.Size(59, 21)
        Me.iAnno.TabIndex = 220
        Me.iAnno.Value = 2014
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(413, 73)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(36, 22)
        Me.LabelX3.TabIndex = 219
        Me.LabelX3.Text = "ANNO"
        '
        'OpzSoloNotaCredito
        '
        Me.OpzSoloNotaCredito.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpzSoloNotaCredito.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.OpzSoloNotaCredito.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OpzSoloNotaCredito.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OpzSoloNotaCredito.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzSoloNotaCredito.Location = New System.Drawing.Point(691, 72)
        Me.OpzSoloNotaCredito.Name = "OpzSoloNotaCredito"
        Me.OpzSoloNotaCredito.Size = New System.Drawing.Size(112, 23)
        Me.OpzSoloNotaCredito.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.OpzSoloNotaCredito.TabIndex = 218
        Me.OpzSoloNotaCredito.Text = "Solo Note Credito"
        Me.OpzSoloNotaCredito.TextColor = System.Drawing.Color.Red
        '
        'OpzSoloFatt
        '
        Me.OpzSoloFatt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OpzSoloFatt.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.OpzSoloFatt.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OpzSoloFatt.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OpzSoloFatt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzSoloFatt.Location = New System.Drawing.Point(594, 72)
        Me.OpzSoloFatt.Name = "OpzSoloFatt"
        Me.OpzSoloFatt.Size = New System.Drawing.Size(91, 23)
        Me.OpzSoloFatt.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.OpzSoloFatt.TabIndex = 217
        Me.OpzSoloFatt.Text = "Solo Fatture"
        Me.OpzSoloFatt.TextColor = System.Drawing.Color.Red
        '
        'opzTutte
        '
        Me.opzTutte.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.opzTutte.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.opzTutte.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opzTutte.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opzTutte.Checked = True
        Me.opzTutte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.opzTutte.CheckValue = "Y"
        Me.opzTutte.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opzTutte.Location = New System.Drawing.Point(532, 72)
        Me.opzTutte.Name = "opzTutte"
        Me.opzTutte.Size = New System.Drawing.Size(56, 23)
        Me.opzTutte.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.opzTutte.TabIndex = 216
        Me.opzTutte.Text = "Tutte"
        Me.opzTutte.TextColor = System.Drawing.Color.Navy
        '
        'lblWait
        '
        Me.lblWait.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWait.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblWait.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.lblWait.BackgroundStyle.BackgroundImage = CType(resources.GetObject("lblWait.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.lblWait.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopRight
        Me.lblWait.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderBottomWidth = 1
        Me.lblWait.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.lblWait.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderLeftWidth = 1
        Me.lblWait.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderRightWidth = 1
        Me.lblWait.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblWait.BackgroundStyle.BorderTopWidth = 1
        Me.lblWait.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblWait.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.ForeColor = System.Drawing.Color.Maroon
        Me.lblWait.Image = CType(resources.GetObject("lblWait.Image"), System.Drawing.Image)
        Me.lblWait.Location = New System.Drawing.Point(176, 261)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(463, 108)
        Me.lblWait.TabIndex = 215
        Me.lblWait.Text = "... OPERAZIONE IN CORSO ATTENDERE .. "
        Me.lblWait.Visible = False
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.Location = New System.Drawing.Point(199, 73)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(53, 20)
        Me.LabelX2.TabIndex = 4
        Me.LabelX2.Text = "CLIENTE"
        '
        'TxtCliente
        '
        Me.TxtCliente.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtCliente.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtCliente.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtCliente.Border.BorderBottomWidth = 1
        Me.TxtCliente.Border.BorderColor = System.Drawing.Color.Black
        Me.TxtCliente.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtCliente.Border.BorderLeftWidth = 1
        Me.TxtCliente.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtCliente.Border.BorderRightWidth = 1
        Me.TxtCliente.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.TxtCliente.Border.BorderTopWidth = 1
        Me.TxtCliente.Border.Class = "TextBoxBorder"
        Me.TxtCliente.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCliente.ButtonCustom.Image = CType(resources.GetObject("TxtCliente.ButtonCustom.Image"), System.Drawing.Image)
        Me.TxtCliente.ButtonCustom.Visible = True
        Me.TxtCliente.Location = New System.Drawing.Point(258, 72)
        Me.TxtCliente.Name = "TxtCliente"
        Me.TxtCliente.Size = New System.Drawing.Size(144, 22)
        Me.TxtCliente.TabIndex = 5
        '
        'iFattura
        '
        Me.iFattura.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iFattura.BackgroundStyle.BorderColor = System.Drawing.Color.Black
        Me.iFattura.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iFattura.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iFattura.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.iFattura.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iFattura.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iFattura.ButtonCustom.Image = CType(resources.GetObject("iFattura.ButtonCustom.Image"), System.Drawing.Image)
        Me.iFattura.ButtonCustom.Visible = True
        Me.iFattura.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iFattura.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iFattura.Location = New System.Drawing.Point(99, 72)
        Me.iFattura.MinValue = 0
        Me.iFattura.Name = "iFattura"
        Me.iFattura.Size = New System.Drawing.Size(94, 21)
        Me.iFattura.TabIndex = 23
        '
        'Line1
        '
        Me.Line1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Line1.BackColor = System.Drawing.Color.Transparent
        Me.Line1.Location = New System.Drawing.Point(6, 62)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(803, 10)
        Me.Line1.TabIndex = 22
        Me.Line1.Text = "Line1"
        '
        'DGVFatture
        '
        Me.DGVFatture.AllowUserToAddRows = False
        Me.DGVFatture.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVFatture.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DGVFatture.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DGVFatture.BackgroundColor = System.Drawing.Color.White
        Me.DGVFatture.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGVFatture.Location = New System.Drawing.Point(2, 101)
        Me.DGVFatture.MultiSelect = False
        Me.DGVFatture.Name = "DGVFatture"
        Me.DGVFatture.ReadOnly = True
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVFatture.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DGVFatture.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DGVFatture.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DGVFatture.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Navy
        Me.DGVFatture.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DGVFatture.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Navy
        Me.DGVFatture.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGVFatture.Size = New System.Drawing.Size(806, 437)
        Me.DGVFatture.TabIndex = 18
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(6, 74)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(87, 17)
        Me.LabelX1.TabIndex = 2
        Me.LabelX1.Text = "NUM. FATTURA"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(627, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 58)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Green
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(6, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Saldato"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Coral
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(89, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 43)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Da saldare"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CmdAnnulla
        '
        Me.CmdAnnulla.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdAnnulla.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdAnnulla.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAnnulla.HoverImage = CType(resources.GetObject("CmdAnnulla.HoverImage"), System.Drawing.Image)
        Me.CmdAnnulla.Image = CType(resources.GetObject("CmdAnnulla.Image"), System.Drawing.Image)
        Me.CmdAnnulla.ImageTextSpacing = 2
        Me.CmdAnnulla.Location = New System.Drawing.Point(408, 4)
        Me.CmdAnnulla.Name = "CmdAnnulla"
        Me.CmdAnnulla.Size = New System.Drawing.Size(105, 52)
        Me.CmdAnnulla.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdAnnulla.TabIndex = 14
        Me.CmdAnnulla.Text = "ANNULLA"
        Me.CmdAnnulla.TextColor = System.Drawing.Color.Red
        Me.CmdAnnulla.Tooltip = "Clicca Per Elaborare Tutte le Fatture di fine Mese"
        '
        'cmdEsci
        '
        Me.cmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEsci.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsci.HoverImage = CType(resources.GetObject("cmdEsci.HoverImage"), System.Drawing.Image)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.Location = New System.Drawing.Point(628, 5)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(105, 52)
        Me.cmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdEsci.TabIndex = 13
        Me.cmdEsci.Text = "ESCI"
        Me.cmdEsci.TextColor = System.Drawing.Color.Red
        '
        'CmdAdd
        '
        Me.CmdAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdAdd.HoverImage = CType(resources.GetObject("CmdAdd.HoverImage"), System.Drawing.Image)
        Me.CmdAdd.Image = CType(resources.GetObject("CmdAdd.Image"), System.Drawing.Image)
        Me.CmdAdd.Location = New System.Drawing.Point(4, 4)
        Me.CmdAdd.Name = "CmdAdd"
        Me.CmdAdd.Size = New System.Drawing.Size(97, 52)
        Me.CmdAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdAdd.TabIndex = 1
        Me.CmdAdd.Text = "NUOVA"
        Me.CmdAdd.TextColor = System.Drawing.Color.Green
        '
        'cmdDettaglio
        '
        Me.cmdDettaglio.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdDettaglio.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdDettaglio.Enabled = False
        Me.cmdDettaglio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDettaglio.HoverImage = CType(resources.GetObject("cmdDettaglio.HoverImage"), System.Drawing.Image)
        Me.cmdDettaglio.Image = CType(resources.GetObject("cmdDettaglio.Image"), System.Drawing.Image)
        Me.cmdDettaglio.Location = New System.Drawing.Point(105, 4)
        Me.cmdDettaglio.Name = "cmdDettaglio"
        Me.cmdDettaglio.Size = New System.Drawing.Size(108, 52)
        Me.cmdDettaglio.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdDettaglio.TabIndex = 6
        Me.cmdDettaglio.Text = "DETTAGLIO"
        Me.cmdDettaglio.TextColor = System.Drawing.Color.Navy
        Me.cmdDettaglio.Tooltip = "Visualizza dettaglio Evento"
        '
        'CmdReso
        '
        Me.CmdReso.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdReso.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdReso.Enabled = False
        Me.CmdReso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdReso.HoverImage = CType(resources.GetObject("CmdReso.HoverImage"), System.Drawing.Image)
        Me.CmdReso.Image = CType(resources.GetObject("CmdReso.Image"), System.Drawing.Image)
        Me.CmdReso.Location = New System.Drawing.Point(218, 4)
        Me.CmdReso.Name = "CmdReso"
        Me.CmdReso.Size = New System.Drawing.Size(107, 52)
        Me.CmdReso.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdReso.TabIndex = 11
        Me.CmdReso.Text = "Nota Di Credito"
        Me.CmdReso.TextColor = System.Drawing.Color.Red
        '
        'CmdStampaDettaglio
        '
        Me.CmdStampaDettaglio.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdStampaDettaglio.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdStampaDettaglio.Enabled = False
        Me.CmdStampaDettaglio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdStampaDettaglio.HoverImage = CType(resources.GetObject("CmdStampaDettaglio.HoverImage"), System.Drawing.Image)
        Me.CmdStampaDettaglio.Image = CType(resources.GetObject("CmdStampaDettaglio.Image"), System.Drawing.Image)
        Me.CmdStampaDettaglio.Location = New System.Drawing.Point(518, 5)
        Me.CmdStampaDettaglio.Name = "CmdStampaDettaglio"
        Me.CmdStampaDettaglio.Size = New System.Drawing.Size(105, 51)
        Me.CmdStampaDettaglio.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdStampaDettaglio.TabIndex = 10
        Me.CmdStampaDettaglio.Text = "STAMPA"
        Me.CmdStampaDettaglio.Tooltip = "Clicca per Stampare il dettaglio  Evento"
        '
        'ItemFatture
        '
        Me.ItemFatture.AttachedControl = Me.TabControlPanel1
        Me.ItemFatture.Name = "ItemFatture"
        Me.ItemFatture.Text = "Elenco Fatture"
        '
        'FrmFatturazione
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(812, 570)
        Me.Controls.Add(Me.TabFatture)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmFatturazione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "FATTURAZIONE"
        Me.Text = "Fatturazione"
        CType(Me.TabFatture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFatture.ResumeLayout(False)
        Me.TabControlPanel1.ResumeLayout(False)
        CType(Me.iAnno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iFattura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGVFatture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents DGVFatture As System.Windows.Forms.DataGridView
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtCliente As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmdAnnulla As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDettaglio As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdReso As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdStampaDettaglio As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ItemFatture As DevComponents.DotNetBar.TabItem
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents iFattura As DevComponents.Editors.IntegerInput
    Friend WithEvents lblWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents OpzSoloNotaCredito As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OpzSoloFatt As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opzTutte As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents iAnno As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
End Class
