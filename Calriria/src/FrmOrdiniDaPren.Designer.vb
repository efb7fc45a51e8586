<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOrdiniDaPren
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOrdiniDaPren))
        Me.WizardGenera = New DevComponents.DotNetBar.Wizard
        Me.WizardPageWelcome = New DevComponents.DotNetBar.WizardPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.WizardPagePeriodo = New DevComponents.DotNetBar.WizardPage
        Me.lblMessaggio = New DevComponents.DotNetBar.LabelX
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line
        Me.Panel_Riassortimento = New System.Windows.Forms.Panel
        Me.CkRiassortimento = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Panel_Ordini = New System.Windows.Forms.Panel
        Me.OpzTutteOrd = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.OpzConCaparraOrd = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkOrdini = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Panel_Prenotazioni = New System.Windows.Forms.Panel
        Me.OpzTuttePre = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.OpzCapparraPre = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.CkPrenotazioni = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.lblVisualizzaScelte = New DevComponents.DotNetBar.LabelX
        Me.labelMessaggio = New DevComponents.DotNetBar.LabelX
        Me.CkTutte = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.LabelXPeriodo = New DevComponents.DotNetBar.LabelX
        Me.WizardElabora = New DevComponents.DotNetBar.WizardPage
        Me.panel_Altridati = New DevComponents.DotNetBar.ExpandablePanel
        Me.LabelDettaglio = New DevComponents.DotNetBar.LabelX
        Me.IGridClienti = New TenTec.Windows.iGridLib.iGrid("YOUR-IGRID-LICENSE-KEY")
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress
        Me.labelSalvataggio = New DevComponents.DotNetBar.LabelX
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.CkTuttiIDistributori = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.IGridRisultato = New TenTec.Windows.iGridLib.iGrid("YOUR-IGRID-LICENSE-KEY")
        Me.cmdViewD = New DevComponents.DotNetBar.ButtonX
        Me.cmdSvuotaD = New DevComponents.DotNetBar.ButtonX
        Me.CmdCercaD = New DevComponents.DotNetBar.ButtonX
        Me.SuperTooltip1 = New DevComponents.DotNetBar.SuperTooltip
        Me.WizardGenera.SuspendLayout()
        Me.WizardPageWelcome.SuspendLayout()
        Me.WizardPagePeriodo.SuspendLayout()
        Me.Panel_Riassortimento.SuspendLayout()
        Me.Panel_Ordini.SuspendLayout()
        Me.Panel_Prenotazioni.SuspendLayout()
        Me.WizardElabora.SuspendLayout()
        Me.panel_Altridati.SuspendLayout()
        CType(Me.IGridClienti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardGenera
        '
        Me.WizardGenera.BackButtonText = "< Indietro"
        Me.WizardGenera.BackColor = System.Drawing.Color.Transparent
        Me.WizardGenera.CancelButtonText = "Annulla"
        Me.WizardGenera.Cursor = System.Windows.Forms.Cursors.Default
        Me.WizardGenera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardGenera.FinishButtonCausesValidation = False
        Me.WizardGenera.FinishButtonTabIndex = 2
        Me.WizardGenera.FinishButtonText = "Elabora"
        Me.WizardGenera.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        '
        '
        Me.WizardGenera.FooterStyle.BackColor = System.Drawing.SystemColors.Control
        Me.WizardGenera.FooterStyle.BackColorGradientAngle = 90
        Me.WizardGenera.FooterStyle.BorderBottomWidth = 1
        Me.WizardGenera.FooterStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.WizardGenera.FooterStyle.BorderLeftWidth = 1
        Me.WizardGenera.FooterStyle.BorderRightWidth = 1
        Me.WizardGenera.FooterStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.WizardGenera.FooterStyle.BorderTopColor = System.Drawing.SystemColors.Control
        Me.WizardGenera.FooterStyle.BorderTopWidth = 1
        Me.WizardGenera.FooterStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardGenera.FooterStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.WizardGenera.FooterStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.WizardGenera.ForeColor = System.Drawing.Color.Navy
        Me.WizardGenera.FormAcceptButton = DevComponents.DotNetBar.eWizardFormAcceptButton.Finish
        Me.WizardGenera.HeaderCaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.WizardGenera.HeaderDescriptionFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WizardGenera.HeaderDescriptionIndent = 16
        '
        '
        '
        Me.WizardGenera.HeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WizardGenera.HeaderStyle.BackColorGradientAngle = 90
        Me.WizardGenera.HeaderStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Etched
        Me.WizardGenera.HeaderStyle.BorderBottomWidth = 1
        Me.WizardGenera.HeaderStyle.BorderColor = System.Drawing.SystemColors.Control
        Me.WizardGenera.HeaderStyle.BorderLeftWidth = 1
        Me.WizardGenera.HeaderStyle.BorderRightWidth = 1
        Me.WizardGenera.HeaderStyle.BorderTopWidth = 1
        Me.WizardGenera.HeaderStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardGenera.HeaderStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.WizardGenera.HeaderStyle.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.WizardGenera.HelpButtonText = "Aiuto"
        Me.WizardGenera.HelpButtonVisible = False
        Me.WizardGenera.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.WizardGenera.Location = New System.Drawing.Point(0, 0)
        Me.WizardGenera.Name = "WizardGenera"
        Me.WizardGenera.NextButtonCausesValidation = False
        Me.WizardGenera.NextButtonText = "Avanti >"
        Me.WizardGenera.Size = New System.Drawing.Size(814, 599)
        Me.WizardGenera.TabIndex = 1
        Me.WizardGenera.WizardPages.AddRange(New DevComponents.DotNetBar.WizardPage() {Me.WizardPageWelcome, Me.WizardPagePeriodo, Me.WizardElabora})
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
        Me.WizardPageWelcome.Size = New System.Drawing.Size(814, 553)
        '
        '
        '
        Me.WizardPageWelcome.Style.BackColor = System.Drawing.Color.White
        Me.WizardPageWelcome.Style.BackgroundImage = CType(resources.GetObject("WizardPageWelcome.Style.BackgroundImage"), System.Drawing.Image)
        Me.WizardPageWelcome.Style.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopLeft
        Me.WizardPageWelcome.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPageWelcome.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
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
        Me.Label1.Size = New System.Drawing.Size(590, 66)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Procedura guidata Generazione Ordini " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(210, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(589, 421)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Questa procedura vi guiderà, attraverso una serie di passaggi, alla generazione de" & _
            "gli ordini secondo le Vs. necessità" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(210, 530)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(220, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Per continuare, fare clic su Avanti."
        '
        'WizardPagePeriodo
        '
        Me.WizardPagePeriodo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardPagePeriodo.AntiAlias = False
        Me.WizardPagePeriodo.BackColor = System.Drawing.Color.White
        Me.WizardPagePeriodo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.WizardPagePeriodo.Controls.Add(Me.lblMessaggio)
        Me.WizardPagePeriodo.Controls.Add(Me.Line1)
        Me.WizardPagePeriodo.Controls.Add(Me.Panel_Riassortimento)
        Me.WizardPagePeriodo.Controls.Add(Me.Panel_Ordini)
        Me.WizardPagePeriodo.Controls.Add(Me.Panel_Prenotazioni)
        Me.WizardPagePeriodo.Controls.Add(Me.lblVisualizzaScelte)
        Me.WizardPagePeriodo.Controls.Add(Me.labelMessaggio)
        Me.WizardPagePeriodo.Controls.Add(Me.CkTutte)
        Me.WizardPagePeriodo.Controls.Add(Me.LabelXPeriodo)
        Me.WizardPagePeriodo.FinishButtonEnabled = DevComponents.DotNetBar.eWizardButtonState.[False]
        Me.WizardPagePeriodo.Location = New System.Drawing.Point(7, 72)
        Me.WizardPagePeriodo.Name = "WizardPagePeriodo"
        Me.WizardPagePeriodo.PageDescription = " Selezionare l'opzione desiderata e Cliccare su AVANTI"
        Me.WizardPagePeriodo.PageTitle = "1) SELEZIONA TIPO OPERAZIONE "
        Me.WizardPagePeriodo.Size = New System.Drawing.Size(800, 469)
        '
        '
        '
        Me.WizardPagePeriodo.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPagePeriodo.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardPagePeriodo.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardPagePeriodo.TabIndex = 8
        '
        'lblMessaggio
        '
        Me.lblMessaggio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessaggio.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        Me.lblMessaggio.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.lblMessaggio.BackgroundStyle.BackgroundImage = CType(resources.GetObject("lblMessaggio.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.lblMessaggio.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopRight
        Me.lblMessaggio.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMessaggio.BackgroundStyle.BorderBottomWidth = 1
        Me.lblMessaggio.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.lblMessaggio.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMessaggio.BackgroundStyle.BorderLeftWidth = 1
        Me.lblMessaggio.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMessaggio.BackgroundStyle.BorderRightWidth = 1
        Me.lblMessaggio.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.lblMessaggio.BackgroundStyle.BorderTopWidth = 1
        Me.lblMessaggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblMessaggio.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessaggio.ForeColor = System.Drawing.Color.Red
        Me.lblMessaggio.Image = CType(resources.GetObject("lblMessaggio.Image"), System.Drawing.Image)
        Me.lblMessaggio.Location = New System.Drawing.Point(110, 335)
        Me.lblMessaggio.Name = "lblMessaggio"
        Me.lblMessaggio.Size = New System.Drawing.Size(596, 108)
        Me.lblMessaggio.TabIndex = 202
        Me.lblMessaggio.Text = "... Verifica Coeranza ISBN ..."
        Me.lblMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.lblMessaggio.Visible = False
        '
        'Line1
        '
        Me.Line1.Location = New System.Drawing.Point(7, 140)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(747, 8)
        Me.Line1.TabIndex = 201
        Me.Line1.Text = "Line1"
        '
        'Panel_Riassortimento
        '
        Me.Panel_Riassortimento.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Riassortimento.Controls.Add(Me.CkRiassortimento)
        Me.Panel_Riassortimento.Location = New System.Drawing.Point(5, 347)
        Me.Panel_Riassortimento.Name = "Panel_Riassortimento"
        Me.Panel_Riassortimento.Size = New System.Drawing.Size(433, 33)
        Me.Panel_Riassortimento.TabIndex = 12
        '
        'CkRiassortimento
        '
        '
        '
        '
        Me.CkRiassortimento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkRiassortimento.Checked = True
        Me.CkRiassortimento.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkRiassortimento.CheckValue = "Y"
        Me.CkRiassortimento.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkRiassortimento.Location = New System.Drawing.Point(3, 3)
        Me.CkRiassortimento.Name = "CkRiassortimento"
        Me.CkRiassortimento.Size = New System.Drawing.Size(210, 23)
        Me.CkRiassortimento.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.SuperTooltip1.SetSuperTooltip(Me.CkRiassortimento, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Include nell'Ordine che stai generando anche il Fabbisogno di Libri per la Vendit" & _
                        "a al Banco", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, True, New System.Drawing.Size(200, 67)))
        Me.CkRiassortimento.TabIndex = 4
        Me.CkRiassortimento.Text = "Da Riassortimento per Libreria"
        Me.CkRiassortimento.TextColor = System.Drawing.Color.Maroon
        '
        'Panel_Ordini
        '
        Me.Panel_Ordini.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Ordini.Controls.Add(Me.OpzTutteOrd)
        Me.Panel_Ordini.Controls.Add(Me.OpzConCaparraOrd)
        Me.Panel_Ordini.Controls.Add(Me.CkOrdini)
        Me.Panel_Ordini.Location = New System.Drawing.Point(5, 283)
        Me.Panel_Ordini.Name = "Panel_Ordini"
        Me.Panel_Ordini.Size = New System.Drawing.Size(433, 33)
        Me.Panel_Ordini.TabIndex = 11
        '
        'OpzTutteOrd
        '
        '
        '
        '
        Me.OpzTutteOrd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OpzTutteOrd.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OpzTutteOrd.Checked = True
        Me.OpzTutteOrd.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OpzTutteOrd.CheckValue = "Y"
        Me.OpzTutteOrd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzTutteOrd.Location = New System.Drawing.Point(258, 3)
        Me.OpzTutteOrd.Name = "OpzTutteOrd"
        Me.OpzTutteOrd.Size = New System.Drawing.Size(51, 23)
        Me.OpzTutteOrd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.OpzTutteOrd.TabIndex = 5
        Me.OpzTutteOrd.Text = "Tutte"
        Me.OpzTutteOrd.TextColor = System.Drawing.Color.Navy
        Me.OpzTutteOrd.Visible = False
        '
        'OpzConCaparraOrd
        '
        '
        '
        '
        Me.OpzConCaparraOrd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OpzConCaparraOrd.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OpzConCaparraOrd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzConCaparraOrd.Location = New System.Drawing.Point(315, 3)
        Me.OpzConCaparraOrd.Name = "OpzConCaparraOrd"
        Me.OpzConCaparraOrd.Size = New System.Drawing.Size(115, 23)
        Me.OpzConCaparraOrd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.OpzConCaparraOrd.TabIndex = 4
        Me.OpzConCaparraOrd.Text = "Solo Con Caparra"
        Me.OpzConCaparraOrd.TextColor = System.Drawing.Color.Maroon
        Me.OpzConCaparraOrd.Visible = False
        '
        'CkOrdini
        '
        '
        '
        '
        Me.CkOrdini.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkOrdini.Checked = True
        Me.CkOrdini.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkOrdini.CheckValue = "Y"
        Me.CkOrdini.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkOrdini.Location = New System.Drawing.Point(3, 3)
        Me.CkOrdini.Name = "CkOrdini"
        Me.CkOrdini.Size = New System.Drawing.Size(238, 23)
        Me.CkOrdini.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.SuperTooltip1.SetSuperTooltip(Me.CkOrdini, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Include nell'Ordine anche le Prenotazioni <br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ordinate almeno una volta ma <b>non</b> Ricevute", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, True, New System.Drawing.Size(200, 82)))
        Me.CkOrdini.TabIndex = 2
        Me.CkOrdini.Text = "Da Prenotazione Ordinate e Non Ricevute"
        Me.CkOrdini.TextColor = System.Drawing.Color.Maroon
        '
        'Panel_Prenotazioni
        '
        Me.Panel_Prenotazioni.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Prenotazioni.Controls.Add(Me.OpzTuttePre)
        Me.Panel_Prenotazioni.Controls.Add(Me.OpzCapparraPre)
        Me.Panel_Prenotazioni.Controls.Add(Me.CkPrenotazioni)
        Me.Panel_Prenotazioni.Location = New System.Drawing.Point(5, 219)
        Me.Panel_Prenotazioni.Name = "Panel_Prenotazioni"
        Me.Panel_Prenotazioni.Size = New System.Drawing.Size(433, 33)
        Me.Panel_Prenotazioni.TabIndex = 10
        '
        'OpzTuttePre
        '
        '
        '
        '
        Me.OpzTuttePre.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OpzTuttePre.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OpzTuttePre.Checked = True
        Me.OpzTuttePre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OpzTuttePre.CheckValue = "Y"
        Me.OpzTuttePre.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzTuttePre.Location = New System.Drawing.Point(258, 6)
        Me.OpzTuttePre.Name = "OpzTuttePre"
        Me.OpzTuttePre.Size = New System.Drawing.Size(51, 22)
        Me.OpzTuttePre.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.OpzTuttePre.TabIndex = 3
        Me.OpzTuttePre.Text = "Tutte"
        Me.OpzTuttePre.TextColor = System.Drawing.Color.Navy
        Me.OpzTuttePre.Visible = False
        '
        'OpzCapparraPre
        '
        '
        '
        '
        Me.OpzCapparraPre.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.OpzCapparraPre.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.OpzCapparraPre.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpzCapparraPre.Location = New System.Drawing.Point(315, 5)
        Me.OpzCapparraPre.Name = "OpzCapparraPre"
        Me.OpzCapparraPre.Size = New System.Drawing.Size(115, 23)
        Me.OpzCapparraPre.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.OpzCapparraPre.TabIndex = 2
        Me.OpzCapparraPre.Text = "Solo Con Caparra"
        Me.OpzCapparraPre.TextColor = System.Drawing.Color.Maroon
        Me.OpzCapparraPre.Visible = False
        '
        'CkPrenotazioni
        '
        '
        '
        '
        Me.CkPrenotazioni.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkPrenotazioni.Checked = True
        Me.CkPrenotazioni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkPrenotazioni.CheckValue = "Y"
        Me.CkPrenotazioni.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkPrenotazioni.Location = New System.Drawing.Point(3, 6)
        Me.CkPrenotazioni.Name = "CkPrenotazioni"
        Me.CkPrenotazioni.Size = New System.Drawing.Size(210, 23)
        Me.CkPrenotazioni.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.SuperTooltip1.SetSuperTooltip(Me.CkPrenotazioni, New DevComponents.DotNetBar.SuperTooltipInfo("", "", "Include nell'Ordine che stai generando tutte e solo le prenotazioni che sono in s" & _
                        "tato <b>""Prenotato""</b>", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Lemon, True, True, New System.Drawing.Size(200, 82)))
        Me.CkPrenotazioni.TabIndex = 1
        Me.CkPrenotazioni.Text = "Da Prenotazioni mai Ordinate"
        Me.CkPrenotazioni.TextColor = System.Drawing.Color.Maroon
        '
        'lblVisualizzaScelte
        '
        '
        '
        '
        Me.lblVisualizzaScelte.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblVisualizzaScelte.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVisualizzaScelte.ForeColor = System.Drawing.Color.Blue
        Me.lblVisualizzaScelte.Image = CType(resources.GetObject("lblVisualizzaScelte.Image"), System.Drawing.Image)
        Me.lblVisualizzaScelte.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.lblVisualizzaScelte.Location = New System.Drawing.Point(444, 214)
        Me.lblVisualizzaScelte.Name = "lblVisualizzaScelte"
        Me.lblVisualizzaScelte.PaddingBottom = 2
        Me.lblVisualizzaScelte.Size = New System.Drawing.Size(311, 161)
        Me.lblVisualizzaScelte.TabIndex = 9
        Me.lblVisualizzaScelte.Text = "- Prenotazione - <b>Tutte</b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Ordini - <b>Solo Con Caparra </b><br/>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "- Riassortimento"
        Me.lblVisualizzaScelte.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.lblVisualizzaScelte.WordWrap = True
        '
        'labelMessaggio
        '
        '
        '
        '
        Me.labelMessaggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.labelMessaggio.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelMessaggio.ForeColor = System.Drawing.Color.Blue
        Me.labelMessaggio.Image = CType(resources.GetObject("labelMessaggio.Image"), System.Drawing.Image)
        Me.labelMessaggio.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.labelMessaggio.Location = New System.Drawing.Point(8, 29)
        Me.labelMessaggio.Name = "labelMessaggio"
        Me.labelMessaggio.PaddingBottom = 2
        Me.labelMessaggio.Size = New System.Drawing.Size(747, 105)
        Me.labelMessaggio.TabIndex = 6
        Me.labelMessaggio.Text = "Selezionare una delle Opzioni e poi cliccare su <b> Termina </b>"
        Me.labelMessaggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.labelMessaggio.TextLineAlignment = System.Drawing.StringAlignment.Near
        Me.labelMessaggio.WordWrap = True
        '
        'CkTutte
        '
        '
        '
        '
        Me.CkTutte.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkTutte.Checked = True
        Me.CkTutte.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTutte.CheckValue = "Y"
        Me.CkTutte.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTutte.Location = New System.Drawing.Point(5, 150)
        Me.CkTutte.Name = "CkTutte"
        Me.CkTutte.Size = New System.Drawing.Size(204, 22)
        Me.CkTutte.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CkTutte.TabIndex = 3
        Me.CkTutte.Text = "Seleziona TUTTO"
        Me.CkTutte.TextColor = System.Drawing.Color.Navy
        '
        'LabelXPeriodo
        '
        '
        '
        '
        Me.LabelXPeriodo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelXPeriodo.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelXPeriodo.ForeColor = System.Drawing.Color.Navy
        Me.LabelXPeriodo.Location = New System.Drawing.Point(0, 0)
        Me.LabelXPeriodo.Name = "LabelXPeriodo"
        Me.LabelXPeriodo.PaddingBottom = 2
        Me.LabelXPeriodo.Size = New System.Drawing.Size(755, 23)
        Me.LabelXPeriodo.TabIndex = 0
        Me.LabelXPeriodo.Text = "GENERA ORDINE "
        Me.LabelXPeriodo.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelXPeriodo.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'WizardElabora
        '
        Me.WizardElabora.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WizardElabora.AntiAlias = False
        Me.WizardElabora.BackColor = System.Drawing.Color.White
        Me.WizardElabora.Controls.Add(Me.panel_Altridati)
        Me.WizardElabora.Controls.Add(Me.CP_Caricamento)
        Me.WizardElabora.Controls.Add(Me.labelSalvataggio)
        Me.WizardElabora.Controls.Add(Me.LabelX1)
        Me.WizardElabora.Controls.Add(Me.CkTuttiIDistributori)
        Me.WizardElabora.Controls.Add(Me.IGridRisultato)
        Me.WizardElabora.Controls.Add(Me.cmdViewD)
        Me.WizardElabora.Controls.Add(Me.cmdSvuotaD)
        Me.WizardElabora.Controls.Add(Me.CmdCercaD)
        Me.WizardElabora.Location = New System.Drawing.Point(7, 72)
        Me.WizardElabora.Name = "WizardElabora"
        Me.WizardElabora.PageDescription = "Selezionare i Distributori e cliccare su ELABORA"
        Me.WizardElabora.PageTitle = "SELEZIONA DISTRIBUTORI"
        Me.WizardElabora.Size = New System.Drawing.Size(800, 469)
        '
        '
        '
        Me.WizardElabora.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardElabora.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.WizardElabora.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.WizardElabora.TabIndex = 9
        '
        'panel_Altridati
        '
        Me.panel_Altridati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_Altridati.CanvasColor = System.Drawing.SystemColors.Control
        Me.panel_Altridati.CollapseDirection = DevComponents.DotNetBar.eCollapseDirection.LeftToRight
        Me.panel_Altridati.Controls.Add(Me.LabelDettaglio)
        Me.panel_Altridati.Controls.Add(Me.IGridClienti)
        Me.panel_Altridati.DisabledBackColor = System.Drawing.Color.Empty
        Me.panel_Altridati.ExpandButtonAlignment = DevComponents.DotNetBar.eTitleButtonAlignment.Left
        Me.panel_Altridati.Expanded = False
        Me.panel_Altridati.ExpandedBounds = New System.Drawing.Rectangle(175, 71, 625, 395)
        Me.panel_Altridati.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.panel_Altridati.HideControlsWhenCollapsed = True
        Me.panel_Altridati.Location = New System.Drawing.Point(774, 71)
        Me.panel_Altridati.Name = "panel_Altridati"
        Me.panel_Altridati.Size = New System.Drawing.Size(26, 395)
        Me.panel_Altridati.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.panel_Altridati.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.panel_Altridati.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panel_Altridati.Style.BorderColor.Color = System.Drawing.Color.DarkGreen
        Me.panel_Altridati.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.panel_Altridati.Style.GradientAngle = 90
        Me.panel_Altridati.Style.TextTrimming = System.Drawing.StringTrimming.Word
        Me.panel_Altridati.Style.WordWrap = True
        Me.panel_Altridati.TabIndex = 210
        Me.panel_Altridati.TitleStyle.Alignment = System.Drawing.StringAlignment.Center
        Me.panel_Altridati.TitleStyle.BackColor1.Color = System.Drawing.Color.White
        Me.panel_Altridati.TitleStyle.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.panel_Altridati.TitleStyle.BorderColor.Color = System.Drawing.Color.Green
        Me.panel_Altridati.TitleStyle.Font = New System.Drawing.Font("Tahoma", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panel_Altridati.TitleStyle.ForeColor.Color = System.Drawing.Color.Green
        Me.panel_Altridati.TitleStyle.GradientAngle = 90
        Me.panel_Altridati.TitleStyleMouseDown.BorderColor.Color = System.Drawing.Color.Green
        Me.panel_Altridati.TitleStyleMouseDown.ForeColor.Color = System.Drawing.Color.Green
        Me.panel_Altridati.TitleText = "DETTAGLIO CLIENTI"
        '
        'LabelDettaglio
        '
        '
        '
        '
        Me.LabelDettaglio.BackgroundStyle.BackColor = System.Drawing.Color.White
        Me.LabelDettaglio.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelDettaglio.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelDettaglio.BackgroundStyle.BorderColor = System.Drawing.Color.Navy
        Me.LabelDettaglio.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelDettaglio.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelDettaglio.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelDettaglio.BackgroundStyle.BorderRightWidth = 1
        Me.LabelDettaglio.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelDettaglio.BackgroundStyle.BorderTopWidth = 1
        Me.LabelDettaglio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelDettaglio.Font = New System.Drawing.Font("Tahoma", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDettaglio.Location = New System.Drawing.Point(3, 28)
        Me.LabelDettaglio.Name = "LabelDettaglio"
        Me.LabelDettaglio.Size = New System.Drawing.Size(617, 36)
        Me.LabelDettaglio.TabIndex = 212
        Me.LabelDettaglio.Text = " -- dettaglio --"
        Me.LabelDettaglio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelDettaglio.TextLineAlignment = System.Drawing.StringAlignment.Near
        '
        'IGridClienti
        '
        Me.IGridClienti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IGridClienti.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Standard
        Me.IGridClienti.BackColorEvenRows = System.Drawing.Color.White
        Me.IGridClienti.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridClienti.BorderColor = System.Drawing.Color.Navy
        Me.IGridClienti.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Standard
        Me.IGridClienti.DefaultRow.Height = 24
        Me.IGridClienti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridClienti.Header.Height = 22
        Me.IGridClienti.Location = New System.Drawing.Point(1, 70)
        Me.IGridClienti.Name = "IGridClienti"
        Me.IGridClienti.RowMode = True
        Me.IGridClienti.RowModeHasCurCell = True
        Me.IGridClienti.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.Standard
        Me.IGridClienti.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridClienti.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridClienti.Size = New System.Drawing.Size(21, 322)
        Me.IGridClienti.TabIndex = 211
        Me.IGridClienti.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        '
        'CP_Caricamento
        '
        '
        '
        '
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CP_Caricamento.Location = New System.Drawing.Point(290, 222)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.ProgressTextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(193, 52)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 208
        Me.CP_Caricamento.TabStop = False
        Me.CP_Caricamento.Visible = False
        '
        'labelSalvataggio
        '
        '
        '
        '
        Me.labelSalvataggio.BackgroundStyle.BackgroundImage = CType(resources.GetObject("labelSalvataggio.BackgroundStyle.BackgroundImage"), System.Drawing.Image)
        Me.labelSalvataggio.BackgroundStyle.BackgroundImagePosition = DevComponents.DotNetBar.eStyleBackgroundImage.TopRight
        Me.labelSalvataggio.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.labelSalvataggio.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelSalvataggio.ForeColor = System.Drawing.Color.Green
        Me.labelSalvataggio.Image = CType(resources.GetObject("labelSalvataggio.Image"), System.Drawing.Image)
        Me.labelSalvataggio.Location = New System.Drawing.Point(16, 106)
        Me.labelSalvataggio.Name = "labelSalvataggio"
        Me.labelSalvataggio.Size = New System.Drawing.Size(752, 110)
        Me.labelSalvataggio.TabIndex = 209
        Me.labelSalvataggio.Text = "Elaborazione Ordini in Corso ...  Attendere prego"
        Me.labelSalvataggio.TextAlignment = System.Drawing.StringAlignment.Center
        Me.labelSalvataggio.Visible = False
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Navy
        Me.LabelX1.Location = New System.Drawing.Point(3, -3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.PaddingBottom = 2
        Me.LabelX1.Size = New System.Drawing.Size(755, 23)
        Me.LabelX1.TabIndex = 207
        Me.LabelX1.Text = "GENERA ORDINE "
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        Me.LabelX1.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'CkTuttiIDistributori
        '
        '
        '
        '
        Me.CkTuttiIDistributori.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CkTuttiIDistributori.Checked = True
        Me.CkTuttiIDistributori.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CkTuttiIDistributori.CheckValue = "Y"
        Me.CkTuttiIDistributori.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkTuttiIDistributori.Location = New System.Drawing.Point(14, 24)
        Me.CkTuttiIDistributori.Name = "CkTuttiIDistributori"
        Me.CkTuttiIDistributori.Size = New System.Drawing.Size(526, 23)
        Me.CkTuttiIDistributori.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CkTuttiIDistributori.TabIndex = 201
        Me.CkTuttiIDistributori.Text = "TUTTI  (Seleziona tutti gli elementi della griglia)"
        Me.CkTuttiIDistributori.TextColor = System.Drawing.Color.Navy
        '
        'IGridRisultato
        '
        Me.IGridRisultato.Appearance = TenTec.Windows.iGridLib.iGControlPaintAppearance.Standard
        Me.IGridRisultato.BackColorEvenRows = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.IGridRisultato.BackColorOddRows = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.IGridRisultato.BorderColor = System.Drawing.Color.Silver
        Me.IGridRisultato.BorderStyle = TenTec.Windows.iGridLib.iGBorderStyle.Standard
        Me.IGridRisultato.DefaultRow.Height = 24
        Me.IGridRisultato.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGridRisultato.Header.Height = 22
        Me.IGridRisultato.Location = New System.Drawing.Point(14, 71)
        Me.IGridRisultato.Name = "IGridRisultato"
        Me.IGridRisultato.RowMode = True
        Me.IGridRisultato.RowModeHasCurCell = True
        Me.IGridRisultato.RowSelectionInCellMode = TenTec.Windows.iGridLib.iGRowSelectionInCellModeTypes.Standard
        Me.IGridRisultato.SelRowsBackColor = System.Drawing.Color.SkyBlue
        Me.IGridRisultato.SelRowsForeColor = System.Drawing.Color.Black
        Me.IGridRisultato.Size = New System.Drawing.Size(754, 395)
        Me.IGridRisultato.TabIndex = 206
        Me.IGridRisultato.UIStrings.GroupBoxHintText = "Trascina qui il titolo di una colonna per ottenere un raggruppamento"
        '
        'cmdViewD
        '
        Me.cmdViewD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdViewD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdViewD.BackColor = System.Drawing.Color.Transparent
        Me.cmdViewD.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.cmdViewD.FocusCuesEnabled = False
        Me.cmdViewD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewD.HoverImage = CType(resources.GetObject("cmdViewD.HoverImage"), System.Drawing.Image)
        Me.cmdViewD.Image = CType(resources.GetObject("cmdViewD.Image"), System.Drawing.Image)
        Me.cmdViewD.Location = New System.Drawing.Point(728, 26)
        Me.cmdViewD.Name = "cmdViewD"
        Me.cmdViewD.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.cmdViewD.PressedImage = CType(resources.GetObject("cmdViewD.PressedImage"), System.Drawing.Image)
        Me.cmdViewD.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor
        Me.cmdViewD.Size = New System.Drawing.Size(29, 21)
        Me.cmdViewD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdViewD.TabIndex = 205
        Me.cmdViewD.Tag = "COMUNE"
        Me.cmdViewD.Tooltip = "Clicca per Visualizzare i dettagli di Selezione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.cmdViewD.Visible = False
        '
        'cmdSvuotaD
        '
        Me.cmdSvuotaD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdSvuotaD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdSvuotaD.BackColor = System.Drawing.Color.Transparent
        Me.cmdSvuotaD.ColorTable = DevComponents.DotNetBar.eButtonColor.Orange
        Me.cmdSvuotaD.FocusCuesEnabled = False
        Me.cmdSvuotaD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSvuotaD.HoverImage = CType(resources.GetObject("cmdSvuotaD.HoverImage"), System.Drawing.Image)
        Me.cmdSvuotaD.Image = CType(resources.GetObject("cmdSvuotaD.Image"), System.Drawing.Image)
        Me.cmdSvuotaD.Location = New System.Drawing.Point(693, 26)
        Me.cmdSvuotaD.Name = "cmdSvuotaD"
        Me.cmdSvuotaD.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.cmdSvuotaD.PressedImage = CType(resources.GetObject("cmdSvuotaD.PressedImage"), System.Drawing.Image)
        Me.cmdSvuotaD.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor
        Me.cmdSvuotaD.Size = New System.Drawing.Size(29, 21)
        Me.cmdSvuotaD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.cmdSvuotaD.TabIndex = 204
        Me.cmdSvuotaD.Tag = "COMUNE"
        Me.cmdSvuotaD.Tooltip = "Clicca per Svuotare il campo Comune"
        Me.cmdSvuotaD.Visible = False
        '
        'CmdCercaD
        '
        Me.CmdCercaD.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.CmdCercaD.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CmdCercaD.BackColor = System.Drawing.Color.Transparent
        Me.CmdCercaD.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.CmdCercaD.FocusCuesEnabled = False
        Me.CmdCercaD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdCercaD.HoverImage = CType(resources.GetObject("CmdCercaD.HoverImage"), System.Drawing.Image)
        Me.CmdCercaD.Image = CType(resources.GetObject("CmdCercaD.Image"), System.Drawing.Image)
        Me.CmdCercaD.Location = New System.Drawing.Point(658, 26)
        Me.CmdCercaD.Name = "CmdCercaD"
        Me.CmdCercaD.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.CmdCercaD.PressedImage = CType(resources.GetObject("CmdCercaD.PressedImage"), System.Drawing.Image)
        Me.CmdCercaD.Shape = New DevComponents.DotNetBar.EllipticalShapeDescriptor
        Me.CmdCercaD.Size = New System.Drawing.Size(29, 21)
        Me.CmdCercaD.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.CmdCercaD.TabIndex = 203
        Me.CmdCercaD.Tooltip = "Clicca per ricercare un comune"
        Me.CmdCercaD.Visible = False
        '
        'SuperTooltip1
        '
        Me.SuperTooltip1.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("", "", "", Nothing, Nothing, DevComponents.DotNetBar.eTooltipColor.Office2003)
        Me.SuperTooltip1.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        '
        'FrmOrdiniDaPren
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(814, 599)
        Me.Controls.Add(Me.WizardGenera)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FlattenMDIBorder = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOrdiniDaPren"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generazione guidata ordini prenotazione"
        Me.WizardGenera.ResumeLayout(False)
        Me.WizardPageWelcome.ResumeLayout(False)
        Me.WizardPagePeriodo.ResumeLayout(False)
        Me.Panel_Riassortimento.ResumeLayout(False)
        Me.Panel_Ordini.ResumeLayout(False)
        Me.Panel_Prenotazioni.ResumeLayout(False)
        Me.WizardElabora.ResumeLayout(False)
        Me.panel_Altridati.ResumeLayout(False)
        CType(Me.IGridClienti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGridRisultato, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardGenera As DevComponents.DotNetBar.Wizard
    Friend WithEvents WizardPageWelcome As DevComponents.DotNetBar.WizardPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WizardPagePeriodo As DevComponents.DotNetBar.WizardPage
    Friend WithEvents LabelXPeriodo As DevComponents.DotNetBar.LabelX
    Friend WithEvents CkOrdini As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkPrenotazioni As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkTutte As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CkRiassortimento As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents labelMessaggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblVisualizzaScelte As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel_Riassortimento As System.Windows.Forms.Panel
    Friend WithEvents Panel_Ordini As System.Windows.Forms.Panel
    Friend WithEvents Panel_Prenotazioni As System.Windows.Forms.Panel
    Friend WithEvents OpzTutteOrd As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OpzConCaparraOrd As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OpzTuttePre As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents OpzCapparraPre As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents SuperTooltip1 As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents WizardElabora As DevComponents.DotNetBar.WizardPage
    Friend WithEvents cmdViewD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSvuotaD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CmdCercaD As DevComponents.DotNetBar.ButtonX
    Friend WithEvents CkTuttiIDistributori As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents IGridRisultato As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents labelSalvataggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMessaggio As DevComponents.DotNetBar.LabelX
    Friend WithEvents panel_Altridati As DevComponents.DotNetBar.ExpandablePanel
    Friend WithEvents IGridClienti As TenTec.Windows.iGridLib.iGrid
    Friend WithEvents LabelDettaglio As DevComponents.DotNetBar.LabelX
End Class
