<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVendita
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
    'Non modificarla mediante Progettazione codice sorgente.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVendita))
        Me.GrINPrenotazioni = New System.Windows.Forms.GroupBox()
        Me.TxtCli = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.IGridPrenotazioni = New TenTec.Windows.iGridLib.iGrid("IGRID_LICENSE_KEY")
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmbSconti = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtInPrenotazione_InCorso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.CkQta3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.ckQta2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkQta1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.CkInPrenotazione = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.lblInPrenotazione = New System.Windows.Forms.Label()
        Me.Dprezzo = New DevComponents.Editors.DoubleInput()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.Txt_Mag_GF_Incorso_tot = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GF_Incorso_saggio = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.iQta = New DevComponents.Editors.IntegerInput()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.Txt_Mag_GF_Incorso_usato = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Txt_Mag_GF_Incorso_Nuovo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DprezzoLeggi = New DevComponents.Editors.DoubleInput()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.TextEdt = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextAutore = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextIsbn = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.TextTitolo = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.CmdEsci = New DevComponents.DotNetBar.ButtonX()
        Me.cmdSalva = New DevComponents.DotNetBar.ButtonX()
        Me.GrINPrenotazioni.SuspendLayout()
        CType(Me.IGridPrenotazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iQta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DprezzoLeggi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrINPrenotazioni
        '
        Me.GrINPrenotazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrINPrenotazioni.BackColor = System.Drawing.Color.Transparent
        Me.GrINPrenotazioni.Controls.Add(Me.TxtCli)
        Me.GrINPrenotazioni.Controls.Add(Me.IGridPrenotazioni)
        Me.GrINPrenotazioni.Controls.Add(Me.LabelX2)
        Me.GrINPrenotazioni.Enabled = False
        Me.GrINPrenotazioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrINPrenotazioni.ForeColor = System.Drawing.Color.Navy
        Me.GrINPrenotazioni.Location = New System.Drawing.Point(2, 85)
        Me.GrINPrenotazioni.Name = "GrINPrenotazioni"
        Me.GrINPrenotazioni.Size = New System.Drawing.Size(611, 276)
        Me.GrINPrenotazioni.TabIndex = 142
        Me.GrINPrenotazioni.TabStop = False
        Me.GrINPrenotazioni.Text = "Elenco Prenotati"
        '
        'TxtCli
        '
        Me.TxtCli.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtCli.Border.Class = "TextBoxBorder"
        Me.TxtCli.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtCli.DisabledBackColor = System.Drawing.Color.White
        Me.TxtCli.ForeColor = System.Drawing.Color.Black
        Me.TxtCli.Location = New System.Drawing.Point(108, 25)
        Me.TxtCli.MaxLength = 50
        Me.TxtCli.Name = "TxtCli"
        Me.TxtCli.Size = New System.Drawing.Size(497, 22)
        Me.TxtCli.TabIndex = 31
        Me.TxtCli.WatermarkText = "Inserisci il testo del Cliente da ricercare"
        '
        'IGridPrenotazioni
        '
        Me.IGridPrenotazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.IGridPrenotazioni.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Raised
        Me.IGridPrenotazioni.BackColorEvenRows = System.Drawing.Color.Gainsboro
        Me.IGridPrenotazioni.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridPrenotazioni.BorderColor = System.Drawing.Color.Gray
        Me.IGridPrenotazioni.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Flat
        Me.IGridPrenotazioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridPrenotazioni.Header.Height = 20
        Me.IGridPrenotazioni.Location = New System.Drawing.Point(6, 51)
        Me.IGridPrenotazioni.Name = "IGridPrenotazioni"
        Me.IGridPrenotazioni.RowMode = True
        Me.IGridPrenotazioni.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.FocusCell
        Me.IGridPrenotazioni.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridPrenotazioni.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridPrenotazioni.Size = New System.Drawing.Size(599, 219)
        Me.IGridPrenotazioni.TabIndex = 30
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Navy
        Me.LabelX2.Location = New System.Drawing.Point(9, 25)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(96, 20)
        Me.LabelX2.TabIndex = 12
        Me.LabelX2.Text = "Denominazione"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.cmbSconti)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TxtInPrenotazione_InCorso)
        Me.GroupBox2.Controls.Add(Me.CkQta3)
        Me.GroupBox2.Controls.Add(Me.ckQta2)
        Me.GroupBox2.Controls.Add(Me.CkQta1)
        Me.GroupBox2.Controls.Add(Me.CkInPrenotazione)
        Me.GroupBox2.Controls.Add(Me.lblInPrenotazione)
        Me.GroupBox2.Controls.Add(Me.Dprezzo)
        Me.GroupBox2.Controls.Add(Me.LabelX13)
        Me.GroupBox2.Controls.Add(Me.Txt_Mag_GF_Incorso_tot)
        Me.GroupBox2.Controls.Add(Me.Txt_Mag_GF_Incorso_saggio)
        Me.GroupBox2.Controls.Add(Me.iQta)
        Me.GroupBox2.Controls.Add(Me.LabelX12)
        Me.GroupBox2.Controls.Add(Me.Txt_Mag_GF_Incorso_usato)
        Me.GroupBox2.Controls.Add(Me.Txt_Mag_GF_Incorso_Nuovo)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox2.Location = New System.Drawing.Point(616, 85)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(227, 204)
        Me.GroupBox2.TabIndex = 30
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Dati Del Magazzino"
        '
        'cmbSconti
        '
        Me.cmbSconti.DisplayMember = "Text"
        Me.cmbSconti.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSconti.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSconti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSconti.FormattingEnabled = True
        Me.cmbSconti.ItemHeight = 17
        Me.cmbSconti.Location = New System.Drawing.Point(82, 120)
        Me.cmbSconti.Name = "cmbSconti"
        Me.cmbSconti.Size = New System.Drawing.Size(139, 23)
        Me.cmbSconti.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.cmbSconti.TabIndex = 147
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Navy
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(9, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "Tab. Sconti"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtInPrenotazione_InCorso
        '
        Me.TxtInPrenotazione_InCorso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.TxtInPrenotazione_InCorso.Border.Class = "TextBoxBorder"
        Me.TxtInPrenotazione_InCorso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TxtInPrenotazione_InCorso.DisabledBackColor = System.Drawing.Color.White
        Me.TxtInPrenotazione_InCorso.FocusHighlightEnabled = True
        Me.TxtInPrenotazione_InCorso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtInPrenotazione_InCorso.ForeColor = System.Drawing.Color.Navy
        Me.TxtInPrenotazione_InCorso.HideSelection = False
        Me.TxtInPrenotazione_InCorso.Location = New System.Drawing.Point(186, 74)
        Me.TxtInPrenotazione_InCorso.Name = "TxtInPrenotazione_InCorso"
        Me.TxtInPrenotazione_InCorso.ReadOnly = True
        Me.TxtInPrenotazione_InCorso.Size = New System.Drawing.Size(30, 21)
        Me.TxtInPrenotazione_InCorso.TabIndex = 145
        Me.TxtInPrenotazione_InCorso.TabStop = False
        Me.TxtInPrenotazione_InCorso.Text = "0"
        Me.TxtInPrenotazione_InCorso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtInPrenotazione_InCorso.WatermarkColor = System.Drawing.Color.Gray
        Me.TxtInPrenotazione_InCorso.WatermarkText = " "
        '
        'CkQta3
        '
        '
        '
        '
        Me.CkQta3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkQta3.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Right
        Me.CkQta3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkQta3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkQta3.Location = New System.Drawing.Point(74, 148)
        Me.CkQta3.Name = "CkQta3"
        Me.CkQta3.Size = New System.Drawing.Size(27, 25)
        Me.CkQta3.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CkQta3.TabIndex = 144
        Me.CkQta3.Tag = "0"
        Me.CkQta3.Text = "3"
        Me.CkQta3.TextColor = System.Drawing.Color.Red
        '
        'ckQta2
        '
        '
        '
        '
        Me.ckQta2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ckQta2.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Right
        Me.ckQta2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.ckQta2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckQta2.Location = New System.Drawing.Point(41, 148)
        Me.ckQta2.Name = "ckQta2"
        Me.ckQta2.Size = New System.Drawing.Size(27, 25)
        Me.ckQta2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.ckQta2.TabIndex = 143
        Me.ckQta2.Tag = "0"
        Me.ckQta2.Text = "2"
        Me.ckQta2.TextColor = System.Drawing.Color.Red
        '
        'CkQta1
        '
        '
        '
        '
        Me.CkQta1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkQta1.CheckBoxPosition = DevComponents.DotNetBar.eCheckBoxPosition.Right
        Me.CkQta1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.CkQta1.Checked = True
        Me.CkQta1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkQta1.CheckValue = "Y"
        Me.CkQta1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.CkQta1.Location = New System.Drawing.Point(9, 148)
        Me.CkQta1.Name = "CkQta1"
        Me.CkQta1.Size = New System.Drawing.Size(26, 25)
        Me.CkQta1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CkQta1.TabIndex = 142
        Me.CkQta1.Tag = "0"
        Me.CkQta1.Text = "1"
        Me.CkQta1.TextColor = System.Drawing.Color.Navy
        '
        'CkInPrenotazione
        '
        '
        '
        '
        Me.CkInPrenotazione.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkInPrenotazione.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CkInPrenotazione.Location = New System.Drawing.Point(9, 98)
        Me.CkInPrenotazione.Name = "CkInPrenotazione"
        Me.CkInPrenotazione.Size = New System.Drawing.Size(142, 15)
        Me.CkInPrenotazione.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkInPrenotazione.TabIndex = 30
        Me.CkInPrenotazione.Text = "Controlla Nei Prenotati"
        Me.CkInPrenotazione.TextColor = System.Drawing.Color.Red
        '
        'lblInPrenotazione
        '
        Me.lblInPrenotazione.BackColor = System.Drawing.Color.Transparent
        Me.lblInPrenotazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblInPrenotazione.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblInPrenotazione.ForeColor = System.Drawing.Color.Navy
        Me.lblInPrenotazione.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInPrenotazione.Location = New System.Drawing.Point(9, 74)
        Me.lblInPrenotazione.Name = "lblInPrenotazione"
        Me.lblInPrenotazione.Size = New System.Drawing.Size(171, 21)
        Me.lblInPrenotazione.TabIndex = 140
        Me.lblInPrenotazione.Text = "in  Prenotazione o Ordinato"
        Me.lblInPrenotazione.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Dprezzo
        '
        Me.Dprezzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.Dprezzo.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.Dprezzo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Dprezzo.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.Dprezzo.Increment = 1.0R
        Me.Dprezzo.Location = New System.Drawing.Point(150, 178)
        Me.Dprezzo.Name = "Dprezzo"
        Me.Dprezzo.Size = New System.Drawing.Size(71, 22)
        Me.Dprezzo.TabIndex = 2
        '
        'LabelX13
        '
        Me.LabelX13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelX13.ForeColor = System.Drawing.Color.Navy
        Me.LabelX13.Location = New System.Drawing.Point(87, 178)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(57, 20)
        Me.LabelX13.TabIndex = 9
        Me.LabelX13.Text = "P.zzo (€)"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Txt_Mag_GF_Incorso_tot
        '
        Me.Txt_Mag_GF_Incorso_tot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_tot.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_tot.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_tot.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GF_Incorso_tot.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_tot.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_tot.HideSelection = False
        Me.Txt_Mag_GF_Incorso_tot.Location = New System.Drawing.Point(190, 44)
        Me.Txt_Mag_GF_Incorso_tot.Name = "Txt_Mag_GF_Incorso_tot"
        Me.Txt_Mag_GF_Incorso_tot.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_tot.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_tot.TabIndex = 139
        Me.Txt_Mag_GF_Incorso_tot.TabStop = False
        Me.Txt_Mag_GF_Incorso_tot.Text = "0"
        Me.Txt_Mag_GF_Incorso_tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_tot.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_tot.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_saggio
        '
        Me.Txt_Mag_GF_Incorso_saggio.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_saggio.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_saggio.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_saggio.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GF_Incorso_saggio.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_saggio.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_saggio.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_saggio.HideSelection = False
        Me.Txt_Mag_GF_Incorso_saggio.Location = New System.Drawing.Point(164, 44)
        Me.Txt_Mag_GF_Incorso_saggio.Name = "Txt_Mag_GF_Incorso_saggio"
        Me.Txt_Mag_GF_Incorso_saggio.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_saggio.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_saggio.TabIndex = 138
        Me.Txt_Mag_GF_Incorso_saggio.TabStop = False
        Me.Txt_Mag_GF_Incorso_saggio.Text = "0"
        Me.Txt_Mag_GF_Incorso_saggio.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_saggio.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_saggio.WatermarkText = " "
        '
        'iQta
        '
        Me.iQta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.iQta.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.iQta.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.iQta.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.iQta.Location = New System.Drawing.Point(150, 150)
        Me.iQta.MinValue = 0
        Me.iQta.Name = "iQta"
        Me.iQta.Size = New System.Drawing.Size(70, 22)
        Me.iQta.TabIndex = 1
        '
        'LabelX12
        '
        Me.LabelX12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LabelX12.ForeColor = System.Drawing.Color.Navy
        Me.LabelX12.Location = New System.Drawing.Point(112, 152)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(30, 20)
        Me.LabelX12.TabIndex = 11
        Me.LabelX12.Text = "Q.ta"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'Txt_Mag_GF_Incorso_usato
        '
        Me.Txt_Mag_GF_Incorso_usato.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_usato.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_usato.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_usato.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GF_Incorso_usato.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_usato.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_usato.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_usato.HideSelection = False
        Me.Txt_Mag_GF_Incorso_usato.Location = New System.Drawing.Point(138, 44)
        Me.Txt_Mag_GF_Incorso_usato.Name = "Txt_Mag_GF_Incorso_usato"
        Me.Txt_Mag_GF_Incorso_usato.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_usato.Size = New System.Drawing.Size(26, 18)
        Me.Txt_Mag_GF_Incorso_usato.TabIndex = 136
        Me.Txt_Mag_GF_Incorso_usato.TabStop = False
        Me.Txt_Mag_GF_Incorso_usato.Text = "0"
        Me.Txt_Mag_GF_Incorso_usato.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_usato.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_usato.WatermarkText = " "
        '
        'Txt_Mag_GF_Incorso_Nuovo
        '
        Me.Txt_Mag_GF_Incorso_Nuovo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.Txt_Mag_GF_Incorso_Nuovo.Border.Class = "TextBoxBorder"
        Me.Txt_Mag_GF_Incorso_Nuovo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Txt_Mag_GF_Incorso_Nuovo.DisabledBackColor = System.Drawing.Color.White
        Me.Txt_Mag_GF_Incorso_Nuovo.FocusHighlightEnabled = True
        Me.Txt_Mag_GF_Incorso_Nuovo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Mag_GF_Incorso_Nuovo.ForeColor = System.Drawing.Color.Navy
        Me.Txt_Mag_GF_Incorso_Nuovo.HideSelection = False
        Me.Txt_Mag_GF_Incorso_Nuovo.Location = New System.Drawing.Point(111, 44)
        Me.Txt_Mag_GF_Incorso_Nuovo.Name = "Txt_Mag_GF_Incorso_Nuovo"
        Me.Txt_Mag_GF_Incorso_Nuovo.ReadOnly = True
        Me.Txt_Mag_GF_Incorso_Nuovo.Size = New System.Drawing.Size(27, 18)
        Me.Txt_Mag_GF_Incorso_Nuovo.TabIndex = 137
        Me.Txt_Mag_GF_Incorso_Nuovo.TabStop = False
        Me.Txt_Mag_GF_Incorso_Nuovo.Text = "0"
        Me.Txt_Mag_GF_Incorso_Nuovo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt_Mag_GF_Incorso_Nuovo.WatermarkColor = System.Drawing.Color.Gray
        Me.Txt_Mag_GF_Incorso_Nuovo.WatermarkText = " "
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label3.Location = New System.Drawing.Point(190, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 135
        Me.Label3.Text = "T"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label24.Location = New System.Drawing.Point(164, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 16)
        Me.Label24.TabIndex = 134
        Me.Label24.Text = "3"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label23.Location = New System.Drawing.Point(138, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 16)
        Me.Label23.TabIndex = 133
        Me.Label23.Text = "2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label22.Location = New System.Drawing.Point(112, 25)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(26, 16)
        Me.Label22.TabIndex = 132
        Me.Label22.Text = "1"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Times New Roman", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label11.Location = New System.Drawing.Point(9, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 18)
        Me.Label11.TabIndex = 131
        Me.Label11.Text = "Giacenza Fin."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.DprezzoLeggi)
        Me.GroupBox1.Controls.Add(Me.LabelX3)
        Me.GroupBox1.Controls.Add(Me.TextEdt)
        Me.GroupBox1.Controls.Add(Me.TextAutore)
        Me.GroupBox1.Controls.Add(Me.TextIsbn)
        Me.GroupBox1.Controls.Add(Me.TextTitolo)
        Me.GroupBox1.Controls.Add(Me.LabelX1)
        Me.GroupBox1.Controls.Add(Me.LabelX14)
        Me.GroupBox1.Controls.Add(Me.LabelX15)
        Me.GroupBox1.Controls.Add(Me.LabelX16)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox1.Location = New System.Drawing.Point(2, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(841, 76)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dati Del Libro"
        '
        'DprezzoLeggi
        '
        Me.DprezzoLeggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.DprezzoLeggi.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.DprezzoLeggi.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.DprezzoLeggi.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.DprezzoLeggi.DisabledBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DprezzoLeggi.DisabledForeColor = System.Drawing.Color.Blue
        Me.DprezzoLeggi.Increment = 1.0R
        Me.DprezzoLeggi.Location = New System.Drawing.Point(767, 46)
        Me.DprezzoLeggi.Name = "DprezzoLeggi"
        Me.DprezzoLeggi.Size = New System.Drawing.Size(60, 22)
        Me.DprezzoLeggi.TabIndex = 26
        '
        'LabelX3
        '
        Me.LabelX3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Navy
        Me.LabelX3.Location = New System.Drawing.Point(711, 46)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(54, 20)
        Me.LabelX3.TabIndex = 25
        Me.LabelX3.Text = "P.zzo (€)"
        '
        'TextEdt
        '
        Me.TextEdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextEdt.Border.Class = "TextBoxBorder"
        Me.TextEdt.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextEdt.DisabledBackColor = System.Drawing.Color.White
        Me.TextEdt.ForeColor = System.Drawing.Color.Blue
        Me.TextEdt.Location = New System.Drawing.Point(563, 21)
        Me.TextEdt.MaxLength = 50
        Me.TextEdt.Name = "TextEdt"
        Me.TextEdt.ReadOnly = True
        Me.TextEdt.Size = New System.Drawing.Size(265, 22)
        Me.TextEdt.TabIndex = 24
        Me.TextEdt.TabStop = False
        '
        'TextAutore
        '
        Me.TextAutore.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextAutore.Border.Class = "TextBoxBorder"
        Me.TextAutore.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextAutore.DisabledBackColor = System.Drawing.Color.White
        Me.TextAutore.ForeColor = System.Drawing.Color.Blue
        Me.TextAutore.Location = New System.Drawing.Point(275, 20)
        Me.TextAutore.MaxLength = 50
        Me.TextAutore.Name = "TextAutore"
        Me.TextAutore.ReadOnly = True
        Me.TextAutore.Size = New System.Drawing.Size(231, 22)
        Me.TextAutore.TabIndex = 23
        Me.TextAutore.TabStop = False
        '
        'TextIsbn
        '
        Me.TextIsbn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextIsbn.Border.Class = "TextBoxBorder"
        Me.TextIsbn.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextIsbn.DisabledBackColor = System.Drawing.Color.White
        Me.TextIsbn.ForeColor = System.Drawing.Color.Blue
        Me.TextIsbn.Location = New System.Drawing.Point(74, 21)
        Me.TextIsbn.MaxLength = 50
        Me.TextIsbn.Name = "TextIsbn"
        Me.TextIsbn.ReadOnly = True
        Me.TextIsbn.Size = New System.Drawing.Size(152, 22)
        Me.TextIsbn.TabIndex = 22
        Me.TextIsbn.TabStop = False
        '
        'TextTitolo
        '
        Me.TextTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        '
        '
        Me.TextTitolo.Border.Class = "TextBoxBorder"
        Me.TextTitolo.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextTitolo.DisabledBackColor = System.Drawing.Color.White
        Me.TextTitolo.ForeColor = System.Drawing.Color.Blue
        Me.TextTitolo.Location = New System.Drawing.Point(74, 46)
        Me.TextTitolo.MaxLength = 50
        Me.TextTitolo.Name = "TextTitolo"
        Me.TextTitolo.ReadOnly = True
        Me.TextTitolo.Size = New System.Drawing.Size(631, 22)
        Me.TextTitolo.TabIndex = 21
        Me.TextTitolo.TabStop = False
        '
        'LabelX1
        '
        Me.LabelX1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(515, 23)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(46, 17)
        Me.LabelX1.TabIndex = 19
        Me.LabelX1.Text = "Editore"
        '
        'LabelX14
        '
        '
        '
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX14.ForeColor = System.Drawing.Color.Navy
        Me.LabelX14.Location = New System.Drawing.Point(9, 46)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(37, 20)
        Me.LabelX14.TabIndex = 7
        Me.LabelX14.Text = "Titolo"
        '
        'LabelX15
        '
        '
        '
        '
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX15.ForeColor = System.Drawing.Color.Navy
        Me.LabelX15.Location = New System.Drawing.Point(232, 21)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(37, 20)
        Me.LabelX15.TabIndex = 5
        Me.LabelX15.Text = "Autore"
        '
        'LabelX16
        '
        '
        '
        '
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX16.ForeColor = System.Drawing.Color.Navy
        Me.LabelX16.Location = New System.Drawing.Point(9, 21)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(37, 19)
        Me.LabelX16.TabIndex = 0
        Me.LabelX16.Text = "ISBN"
        '
        'CmdEsci
        '
        Me.CmdEsci.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdEsci.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.CmdEsci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdEsci.HoverImage = CType(resources.GetObject("CmdEsci.HoverImage"), System.Drawing.Image)
        Me.CmdEsci.Image = CType(resources.GetObject("CmdEsci.Image"), System.Drawing.Image)
        Me.CmdEsci.Location = New System.Drawing.Point(616, 303)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(105, 50)
        Me.CmdEsci.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.CmdEsci.TabIndex = 214
        Me.CmdEsci.Text = "ESCI"
        Me.CmdEsci.TextColor = System.Drawing.Color.Red
        '
        'cmdSalva
        '
        Me.cmdSalva.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSalva.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.cmdSalva.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.HoverImage = CType(resources.GetObject("cmdSalva.HoverImage"), System.Drawing.Image)
        Me.cmdSalva.Image = CType(resources.GetObject("cmdSalva.Image"), System.Drawing.Image)
        Me.cmdSalva.Location = New System.Drawing.Point(738, 303)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(105, 50)
        Me.cmdSalva.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmdSalva.TabIndex = 215
        Me.cmdSalva.Text = "VENDI"
        Me.cmdSalva.TextColor = System.Drawing.Color.Navy
        '
        'FrmVendita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(848, 362)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GrINPrenotazioni)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVendita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vendita Banco "
        Me.GrINPrenotazioni.ResumeLayout(False)
        CType(Me.IGridPrenotazioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Dprezzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iQta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.DprezzoLeggi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextTitolo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iQta As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Dprezzo As DevComponents.Editors.DoubleInput
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Txt_Mag_GF_Incorso_tot As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Txt_Mag_GF_Incorso_saggio As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Txt_Mag_GF_Incorso_usato As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Txt_Mag_GF_Incorso_Nuovo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblInPrenotazione As System.Windows.Forms.Label
    Friend WithEvents CkInPrenotazione As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GrINPrenotazioni As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents CkQta1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkQta3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ckQta2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents IGridPrenotazioni As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents TxtInPrenotazione_InCorso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextAutore As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextIsbn As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TxtCli As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TextEdt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbSconti As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DprezzoLeggi As DevComponents.Editors.DoubleInput
    Friend WithEvents CmdEsci As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSalva As DevComponents.DotNetBar.ButtonX
End Class
