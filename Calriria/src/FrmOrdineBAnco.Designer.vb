<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrdineBAnco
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdineBAnco))
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("<IGRID_LICENSE_KEY>")
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.Ck_Riassortimento = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Ck_OrdineCliente = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.txtSearchCliente = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.lblCliente = New DevComponents.DotNetBar.LabelX
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CmdOK = New DevComponents.DotNetBar.ButtonX
        Me.cmdEsci = New DevComponents.DotNetBar.ButtonX
        Me.cmdAdd = New DevComponents.DotNetBar.ButtonX
        Me.cmd_Pulisci = New System.Windows.Forms.Button
        Me.cmdCancella = New System.Windows.Forms.Button
        Me.cmdCerca = New System.Windows.Forms.Button
        Me.CmdSchedaLibro = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblGiag3 = New DevComponents.DotNetBar.LabelX
        Me.lblGiac2 = New DevComponents.DotNetBar.LabelX
        Me.lblGiag1 = New DevComponents.DotNetBar.LabelX
        Me.iGiacenza3 = New DevComponents.Editors.IntegerInput
        Me.iGiacenza2 = New DevComponents.Editors.IntegerInput
        Me.CmdPulisci = New DevComponents.DotNetBar.ButtonX
        Me.iOrdinato = New DevComponents.Editors.IntegerInput
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX
        Me.iGiacenza1 = New DevComponents.Editors.IntegerInput
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.Dprezzo = New DevComponents.Editors.DoubleInput
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX
        Me.iQta = New DevComponents.Editors.IntegerInput
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX
        Me.TxtIsbn = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.TxtTitolo = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX
        Me.lblWait = New DevComponents.DotNetBar.LabelX
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.iGiacenza3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iGiacenza2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iOrdinato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iGiacenza1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Office2007
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.White
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.Color.Silver
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.IGridRisultato.Header.Height = 20
        Me.IGridRisultato.Location = New System.Drawing.Point(4, 144)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowModeHasCurCell = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.SelectCurCellRowIsReached
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(737, 183)
        Me.IGridRisultato.TabIndex = 208
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        '
        'Line1
        '
        Me.Line1.ForeColor = System.Drawing.Color.Navy
        Me.Line1.Location = New System.Drawing.Point(2, 41)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(737, 4)
        Me.Line1.TabIndex = 212
        Me.Line1.Text = "Line1"
        '
        'Ck_Riassortimento
        '
        Me.Ck_Riassortimento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_Riassortimento.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Ck_Riassortimento.Checked = True
        Me.Ck_Riassortimento.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ck_Riassortimento.CheckValue = "Y"
        Me.Ck_Riassortimento.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_Riassortimento.Location = New System.Drawing.Point(4, 5)
        Me.Ck_Riassortimento.Name = "Ck_Riassortimento"
        Me.Ck_Riassortimento.Size = New System.Drawing.Size(133, 30)
        Me.Ck_Riassortimento.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Ck_Riassortimento.TabIndex = 213
        Me.Ck_Riassortimento.Text = "RIASSORTIMENTO"
        Me.Ck_Riassortimento.TextColor = System.Drawing.Color.Green
        '
        'Ck_OrdineCliente
        '
        Me.Ck_OrdineCliente.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Ck_OrdineCliente.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.Ck_OrdineCliente.Enabled = False
        Me.Ck_OrdineCliente.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ck_OrdineCliente.Location = New System.Drawing.Point(155, 5)
        Me.Ck_OrdineCliente.Name = "Ck_OrdineCliente"
        Me.Ck_OrdineCliente.Size = New System.Drawing.Size(96, 30)
        Me.Ck_OrdineCliente.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.Ck_OrdineCliente.TabIndex = 214
        Me.Ck_OrdineCliente.Text = "ORDINE CLIENTE"
        Me.Ck_OrdineCliente.TextColor = System.Drawing.Color.Red
        Me.Ck_OrdineCliente.Visible = False
        '
        'txtSearchCliente
        '
        Me.txtSearchCliente.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSearchCliente.Border.Class = "TextBoxBorder"
        Me.txtSearchCliente.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSearchCliente.ButtonCustom.Image = CType(resources.GetObject("txtSearchCliente.ButtonCustom.Image"), System.Drawing.Image)
        Me.txtSearchCliente.ButtonCustom.Visible = True
        Me.txtSearchCliente.DisabledBackColor = System.Drawing.Color.White
        Me.txtSearchCliente.Enabled = False
        Me.txtSearchCliente.FocusHighlightEnabled = True
        Me.txtSearchCliente.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchCliente.ForeColor = System.Drawing.Color.Black
        Me.txtSearchCliente.HideSelection = False
        Me.txtSearchCliente.Location = New System.Drawing.Point(317, 5)
        Me.txtSearchCliente.Name = "txtSearchCliente"
        Me.txtSearchCliente.Size = New System.Drawing.Size(422, 30)
        Me.txtSearchCliente.TabIndex = 216
        Me.txtSearchCliente.Visible = False
        Me.txtSearchCliente.WatermarkColor = System.Drawing.Color.Gray
        Me.txtSearchCliente.WatermarkText = " "
        '
        'lblCliente
        '
        Me.lblCliente.BackColor = System.Drawing.Color.Transparent
        Me.lblCliente.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCliente.Enabled = False
        Me.lblCliente.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCliente.ForeColor = System.Drawing.Color.Blue
        Me.lblCliente.Location = New System.Drawing.Point(257, 5)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(54, 30)
        Me.lblCliente.TabIndex = 215
        Me.lblCliente.Text = "CLIENTE"
        Me.lblCliente.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.CmdOK)
        Me.GroupBox2.Controls.Add(Me.cmdEsci)
        Me.GroupBox2.Controls.Add(Me.cmdAdd)
        Me.GroupBox2.Controls.Add(Me.cmd_Pulisci)
        Me.GroupBox2.Controls.Add(Me.cmdCancella)
        Me.GroupBox2.Controls.Add(Me.cmdCerca)
        Me.GroupBox2.Controls.Add(Me.CmdSchedaLibro)
        Me.GroupBox2.Location = New System.Drawing.Point(742, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 322)
        Me.GroupBox2.TabIndex = 217
        Me.GroupBox2.TabStop = False
        '
        'CmdOK
        '
        Me.CmdOK.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmdOK.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdOK.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdOK.HoverImage = CType(resources.GetObject("CmdOK.HoverImage"), System.Drawing.Image)
        Me.CmdOK.Image = CType(resources.GetObject("CmdOK.Image"), System.Drawing.Image)
        Me.CmdOK.Location = New System.Drawing.Point(6, 216)
        Me.CmdOK.Name = "CmdOK"
        Me.CmdOK.Size = New System.Drawing.Size(165, 50)
        Me.CmdOK.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdOK.TabIndex = 215
        Me.CmdOK.Text = "SALVA"
        Me.CmdOK.TextColor = System.Drawing.Color.Green
        '
        'cmdEsci
        '
        Me.cmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEsci.HoverImage = CType(resources.GetObject("cmdEsci.HoverImage"), System.Drawing.Image)
        Me.cmdEsci.Image = CType(resources.GetObject("cmdEsci.Image"), System.Drawing.Image)
        Me.cmdEsci.Location = New System.Drawing.Point(5, 272)
        Me.cmdEsci.Name = "cmdEsci"
        Me.cmdEsci.Size = New System.Drawing.Size(166, 50)
        Me.cmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdEsci.TabIndex = 214
        Me.cmdEsci.Text = "ESCI"
        Me.cmdEsci.TextColor = System.Drawing.Color.Red
        '
        'cmdAdd
        '
        Me.cmdAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdAdd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.HoverImage = CType(resources.GetObject("cmdAdd.HoverImage"), System.Drawing.Image)
        Me.cmdAdd.Image = CType(resources.GetObject("cmdAdd.Image"), System.Drawing.Image)
        Me.cmdAdd.Location = New System.Drawing.Point(6, 7)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(165, 60)
        Me.cmdAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdAdd.TabIndex = 213
        Me.cmdAdd.Text = "Conferma Inserimento"
        Me.cmdAdd.TextColor = System.Drawing.Color.Navy
        '
        'cmd_Pulisci
        '
        Me.cmd_Pulisci.BackColor = System.Drawing.Color.Transparent
        Me.cmd_Pulisci.Enabled = False
        Me.cmd_Pulisci.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.cmd_Pulisci.FlatAppearance.BorderSize = 2
        Me.cmd_Pulisci.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Salmon
        Me.cmd_Pulisci.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmd_Pulisci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_Pulisci.ForeColor = System.Drawing.Color.Maroon
        Me.cmd_Pulisci.Image = CType(resources.GetObject("cmd_Pulisci.Image"), System.Drawing.Image)
        Me.cmd_Pulisci.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmd_Pulisci.Location = New System.Drawing.Point(91, 73)
        Me.cmd_Pulisci.Name = "cmd_Pulisci"
        Me.cmd_Pulisci.Size = New System.Drawing.Size(80, 60)
        Me.cmd_Pulisci.TabIndex = 212
        Me.cmd_Pulisci.Text = "Pulisci"
        Me.cmd_Pulisci.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmd_Pulisci.UseVisualStyleBackColor = False
        '
        'cmdCancella
        '
        Me.cmdCancella.BackColor = System.Drawing.Color.Transparent
        Me.cmdCancella.Enabled = False
        Me.cmdCancella.FlatAppearance.BorderColor = System.Drawing.Color.Maroon
        Me.cmdCancella.FlatAppearance.BorderSize = 2
        Me.cmdCancella.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Salmon
        Me.cmdCancella.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancella.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancella.ForeColor = System.Drawing.Color.Maroon
        Me.cmdCancella.Image = CType(resources.GetObject("cmdCancella.Image"), System.Drawing.Image)
        Me.cmdCancella.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdCancella.Location = New System.Drawing.Point(5, 73)
        Me.cmdCancella.Name = "cmdCancella"
        Me.cmdCancella.Size = New System.Drawing.Size(80, 60)
        Me.cmdCancella.TabIndex = 11
        Me.cmdCancella.Text = "Cancella" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Riga"
        Me.cmdCancella.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdCancella.UseVisualStyleBackColor = False
        '
        'cmdCerca
        '
        Me.cmdCerca.BackColor = System.Drawing.Color.Transparent
        Me.cmdCerca.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.cmdCerca.FlatAppearance.BorderSize = 2
        Me.cmdCerca.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.cmdCerca.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCerca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCerca.ForeColor = System.Drawing.Color.Navy
        Me.cmdCerca.Image = CType(resources.GetObject("cmdCerca.Image"), System.Drawing.Image)
        Me.cmdCerca.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cmdCerca.Location = New System.Drawing.Point(91, 139)
        Me.cmdCerca.Name = "cmdCerca"
        Me.cmdCerca.Size = New System.Drawing.Size(80, 60)
        Me.cmdCerca.TabIndex = 10
        Me.cmdCerca.Text = "Cerca"
        Me.cmdCerca.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.cmdCerca.UseVisualStyleBackColor = False
        '
        'CmdSchedaLibro
        '
        Me.CmdSchedaLibro.BackColor = System.Drawing.Color.Transparent
        Me.CmdSchedaLibro.Enabled = False
        Me.CmdSchedaLibro.FlatAppearance.BorderColor = System.Drawing.Color.Navy
        Me.CmdSchedaLibro.FlatAppearance.BorderSize = 2
        Me.CmdSchedaLibro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleTurquoise
        Me.CmdSchedaLibro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmdSchedaLibro.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSchedaLibro.ForeColor = System.Drawing.Color.Navy
        Me.CmdSchedaLibro.Image = CType(resources.GetObject("CmdSchedaLibro.Image"), System.Drawing.Image)
        Me.CmdSchedaLibro.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CmdSchedaLibro.Location = New System.Drawing.Point(6, 139)
        Me.CmdSchedaLibro.Name = "CmdSchedaLibro"
        Me.CmdSchedaLibro.Size = New System.Drawing.Size(80, 60)
        Me.CmdSchedaLibro.TabIndex = 9
        Me.CmdSchedaLibro.Text = "Scheda"
        Me.CmdSchedaLibro.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.CmdSchedaLibro.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblGiag3)
        Me.GroupBox1.Controls.Add(Me.lblGiac2)
        Me.GroupBox1.Controls.Add(Me.lblGiag1)
        Me.GroupBox1.Controls.Add(Me.iGiacenza3)
        Me.GroupBox1.Controls.Add(Me.iGiacenza2)
        Me.GroupBox1.Controls.Add(Me.CmdPulisci)
        Me.GroupBox1.Controls.Add(Me.iOrdinato)
        Me.GroupBox1.Controls.Add(Me.LabelX4)
        Me.GroupBox1.Controls.Add(Me.iGiacenza1)
        Me.GroupBox1.Controls.Add(Me.LabelX1)
        Me.GroupBox1.Controls.Add(Me.Dprezzo)
        Me.GroupBox1.Controls.Add(Me.LabelX13)
        Me.GroupBox1.Controls.Add(Me.iQta)
        Me.GroupBox1.Controls.Add(Me.LabelX12)
        Me.GroupBox1.Controls.Add(Me.TxtIsbn)
        Me.GroupBox1.Controls.Add(Me.TxtTitolo)
        Me.GroupBox1.Controls.Add(Me.LabelX14)
        Me.GroupBox1.Controls.Add(Me.LabelX16)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(4, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(732, 91)
        Me.GroupBox1.TabIndex = 213
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Del Libro"
        '
        'lblGiag3
        '
        Me.lblGiag3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGiag3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiag3.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblGiag3.Location = New System.Drawing.Point(458, 78)
        Me.lblGiag3.Name = "lblGiag3"
        Me.lblGiag3.Size = New System.Drawing.Size(34, 11)
        Me.lblGiag3.TabIndex = 187
        Me.lblGiag3.Text = "3"
        Me.lblGiag3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblGiac2
        '
        Me.lblGiac2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGiac2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiac2.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblGiac2.Location = New System.Drawing.Point(418, 78)
        Me.lblGiac2.Name = "lblGiac2"
        Me.lblGiac2.Size = New System.Drawing.Size(34, 11)
        Me.lblGiac2.TabIndex = 186
        Me.lblGiac2.Text = "2"
        Me.lblGiac2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblGiag1
        '
        Me.lblGiag1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblGiag1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGiag1.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblGiag1.Location = New System.Drawing.Point(378, 78)
        Me.lblGiag1.Name = "lblGiag1"
        Me.lblGiag1.Size = New System.Drawing.Size(34, 11)
        Me.lblGiag1.TabIndex = 185
        Me.lblGiag1.Text = "1"
        Me.lblGiag1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'iGiacenza3
        '
        Me.iGiacenza3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.iGiacenza3.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iGiacenza3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iGiacenza3.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iGiacenza3.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGiacenza3.DisabledForeColor = System.Drawing.Color.Navy
        Me.iGiacenza3.Enabled = False
        Me.iGiacenza3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGiacenza3.Location = New System.Drawing.Point(458, 51)
        Me.iGiacenza3.MinValue = 0
        Me.iGiacenza3.Name = "iGiacenza3"
        Me.iGiacenza3.Size = New System.Drawing.Size(34, 23)
        Me.iGiacenza3.TabIndex = 184
        '
        'iGiacenza2
        '
        Me.iGiacenza2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.iGiacenza2.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iGiacenza2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iGiacenza2.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iGiacenza2.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iGiacenza2.DisabledForeColor = System.Drawing.Color.Navy
        Me.iGiacenza2.Enabled = False
        Me.iGiacenza2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGiacenza2.Location = New System.Drawing.Point(418, 51)
        Me.iGiacenza2.MinValue = 0
        Me.iGiacenza2.Name = "iGiacenza2"
        Me.iGiacenza2.Size = New System.Drawing.Size(34, 23)
        Me.iGiacenza2.TabIndex = 183
        '
        'CmdPulisci
        '
        Me.CmdPulisci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdPulisci.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CmdPulisci.BackColor = System.Drawing.Color.Transparent
        Me.CmdPulisci.ColorTable = DevComponents.DotNetBar.eButtonColor.MagentaWithBackground
        Me.CmdPulisci.Enabled = False
        Me.CmdPulisci.FocusCuesEnabled = False
        Me.CmdPulisci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPulisci.HoverImage = CType(resources.GetObject("CmdPulisci.HoverImage"), System.Drawing.Image)
        Me.CmdPulisci.Image = CType(resources.GetObject("CmdPulisci.Image"), System.Drawing.Image)
        Me.CmdPulisci.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.CmdPulisci.Location = New System.Drawing.Point(665, 20)
        Me.CmdPulisci.Name = "CmdPulisci"
        Me.CmdPulisci.PopupSide = DevComponents.DotNetBar.ePopupSide.Top
        Me.CmdPulisci.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(2)
        Me.CmdPulisci.Size = New System.Drawing.Size(61, 68)
        Me.CmdPulisci.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdPulisci.TabIndex = 180
        Me.CmdPulisci.Text = "Pulisci"
        Me.CmdPulisci.TextColor = System.Drawing.Color.Maroon
        Me.CmdPulisci.Tooltip = "Clicca Per poter Pulire l'insieme dei dati inerenti al Libro "
        '
        'iOrdinato
        '
        Me.iOrdinato.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.iOrdinato.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iOrdinato.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iOrdinato.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iOrdinato.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.iOrdinato.DisabledForeColor = System.Drawing.Color.Navy
        Me.iOrdinato.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iOrdinato.Location = New System.Drawing.Point(621, 50)
        Me.iOrdinato.MinValue = 0
        Me.iOrdinato.Name = "iOrdinato"
        Me.iOrdinato.Size = New System.Drawing.Size(38, 23)
        Me.iOrdinato.TabIndex = 152
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Navy
        Me.LabelX4.Location = New System.Drawing.Point(563, 52)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(52, 19)
        Me.LabelX4.TabIndex = 154
        Me.LabelX4.Text = "Ordinato"
        '
        'iGiacenza1
        '
        Me.iGiacenza1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.iGiacenza1.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iGiacenza1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iGiacenza1.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iGiacenza1.DisabledForeColor = System.Drawing.Color.Navy
        Me.iGiacenza1.Enabled = False
        Me.iGiacenza1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iGiacenza1.Location = New System.Drawing.Point(378, 51)
        Me.iGiacenza1.MinValue = 0
        Me.iGiacenza1.Name = "iGiacenza1"
        Me.iGiacenza1.Size = New System.Drawing.Size(34, 23)
        Me.iGiacenza1.TabIndex = 151
        '
        'LabelX1
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(310, 47)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(62, 24)
        Me.LabelX1.TabIndex = 152
        Me.LabelX1.Text = "Giacenze"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Dprezzo
        '
        '
        '
        '
        Me.Dprezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Dprezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Dprezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Dprezzo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Dprezzo.Increment = 1
        Me.Dprezzo.Location = New System.Drawing.Point(251, 48)
        Me.Dprezzo.Name = "Dprezzo"
        Me.Dprezzo.Size = New System.Drawing.Size(53, 23)
        Me.Dprezzo.TabIndex = 150
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX13.ForeColor = System.Drawing.Color.Navy
        Me.LabelX13.Location = New System.Drawing.Point(191, 48)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(54, 19)
        Me.LabelX13.TabIndex = 151
        Me.LabelX13.Text = "P.zzo (€)"
        '
        'iQta
        '
        '
        '
        '
        Me.iQta.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iQta.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iQta.Location = New System.Drawing.Point(145, 48)
        Me.iQta.MinValue = 0
        Me.iQta.Name = "iQta"
        Me.iQta.Size = New System.Drawing.Size(40, 22)
        Me.iQta.TabIndex = 145
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX12.ForeColor = System.Drawing.Color.Navy
        Me.LabelX12.Location = New System.Drawing.Point(110, 50)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(27, 19)
        Me.LabelX12.TabIndex = 146
        Me.LabelX12.Text = "Q.ta"
        '
        'TxtIsbn
        '
        Me.TxtIsbn.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtIsbn.Border.Class = "TextBoxBorder"
        Me.TxtIsbn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtIsbn.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtIsbn.ForeColor = System.Drawing.Color.Blue
        Me.TxtIsbn.Location = New System.Drawing.Point(52, 21)
        Me.TxtIsbn.MaxLength = 13
        Me.TxtIsbn.Name = "TxtIsbn"
        Me.TxtIsbn.Size = New System.Drawing.Size(133, 22)
        Me.TxtIsbn.TabIndex = 22
        Me.TxtIsbn.TabStop = False
        '
        'TxtTitolo
        '
        Me.TxtTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TxtTitolo.Border.Class = "TextBoxBorder"
        Me.TxtTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtTitolo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitolo.ForeColor = System.Drawing.Color.Blue
        Me.TxtTitolo.Location = New System.Drawing.Point(251, 20)
        Me.TxtTitolo.MaxLength = 50
        Me.TxtTitolo.Name = "TxtTitolo"
        Me.TxtTitolo.ReadOnly = True
        Me.TxtTitolo.Size = New System.Drawing.Size(408, 22)
        Me.TxtTitolo.TabIndex = 21
        Me.TxtTitolo.TabStop = False
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Navy
        Me.LabelX14.Location = New System.Drawing.Point(191, 21)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(37, 19)
        Me.LabelX14.TabIndex = 7
        Me.LabelX14.Text = "Titolo"
        '
        'LabelX16
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX16.ForeColor = System.Drawing.Color.Navy
        Me.LabelX16.Location = New System.Drawing.Point(9, 22)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(37, 18)
        Me.LabelX16.TabIndex = 0
        Me.LabelX16.Text = "ISBN"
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
        Me.lblWait.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.Tile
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
        Me.lblWait.Location = New System.Drawing.Point(89, 186)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(561, 108)
        Me.lblWait.TabIndex = 216
        Me.lblWait.Text = "... OPERAZIONE IN CORSO ATTENDERE .. "
        Me.lblWait.Visible = False
        '
        'FrmOrdineBAnco
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 328)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtSearchCliente)
        Me.Controls.Add(Me.lblCliente)
        Me.Controls.Add(Me.Ck_OrdineCliente)
        Me.Controls.Add(Me.Ck_Riassortimento)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.IGridRisultato)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOrdineBAnco"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordine da Banco "
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.iGiacenza3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iGiacenza2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iOrdinato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iGiacenza1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents Ck_Riassortimento As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Ck_OrdineCliente As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtSearchCliente As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblCliente As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancella As System.Windows.Forms.Button
    Friend WithEvents cmdCerca As System.Windows.Forms.Button
    Friend WithEvents CmdSchedaLibro As System.Windows.Forms.Button
    Friend WithEvents cmd_Pulisci As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblGiag3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGiac2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblGiag1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iGiacenza3 As DevComponents.Editors.IntegerInput
    Friend WithEvents iGiacenza2 As DevComponents.Editors.IntegerInput
    Friend WithEvents CmdPulisci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents iOrdinato As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iGiacenza1 As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Dprezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iQta As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents TxtIsbn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblWait As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdOK As DevComponents.DotNetBar.ButtonX
End Class
