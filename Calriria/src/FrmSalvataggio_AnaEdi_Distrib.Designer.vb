<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSalvataggio_AnaEdi_Distrib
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
        Me.components = New System.ComponentModel.Container
        Me.CP_Caricamento = New DevComponents.DotNetBar.Controls.CircularProgress
        Me.Timer_Avanzamento = New System.Windows.Forms.Timer(Me.components)
        Me.lblAlarm = New DevComponents.DotNetBar.LabelX
        Me.SuspendLayout()
        '
        'CP_Caricamento
        '
        Me.CP_Caricamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CP_Caricamento.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CP_Caricamento.Location = New System.Drawing.Point(12, 12)
        Me.CP_Caricamento.Name = "CP_Caricamento"
        Me.CP_Caricamento.ProgressColor = System.Drawing.Color.Navy
        Me.CP_Caricamento.ProgressTextFormat = ""
        Me.CP_Caricamento.ProgressTextVisible = True
        Me.CP_Caricamento.Size = New System.Drawing.Size(424, 160)
        Me.CP_Caricamento.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.CP_Caricamento.TabIndex = 86
        Me.CP_Caricamento.Visible = False
        '
        'lblAlarm
        '
        Me.lblAlarm.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblAlarm.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarm.ForeColor = System.Drawing.Color.Navy
        Me.lblAlarm.Location = New System.Drawing.Point(13, 191)
        Me.lblAlarm.Name = "lblAlarm"
        Me.lblAlarm.Size = New System.Drawing.Size(423, 33)
        Me.lblAlarm.TabIndex = 87
        Me.lblAlarm.Text = "Inizio sincronizzazione in corso ....."
        Me.lblAlarm.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'FrmSalvataggio_AnaEdi_Distrib
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 250)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblAlarm)
        Me.Controls.Add(Me.CP_Caricamento)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmSalvataggio_AnaEdi_Distrib"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmSalvataggio_AnaEdi_Distrib"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CP_Caricamento As DevComponents.DotNetBar.Controls.CircularProgress
    Friend WithEvents Timer_Avanzamento As System.Windows.Forms.Timer
    Friend WithEvents lblAlarm As DevComponents.DotNetBar.LabelX
End Class
