<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNuovoAnno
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormNuovoAnno))
        Me.ProgressBarXMain = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.BackgroundWorkerMain = New System.ComponentModel.BackgroundWorker()
        Me.ReflectionLabel1 = New DevComponents.DotNetBar.Controls.ReflectionLabel()
        Me.labelXWait = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'ProgressBarXMain
        '
        Me.ProgressBarXMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.ProgressBarXMain.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ProgressBarXMain.Location = New System.Drawing.Point(9, 127)
        Me.ProgressBarXMain.Name = "ProgressBarXMain"
        Me.ProgressBarXMain.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        Me.ProgressBarXMain.Size = New System.Drawing.Size(368, 23)
        Me.ProgressBarXMain.TabIndex = 100
        '
        'BackgroundWorkerMain
        '
        Me.BackgroundWorkerMain.WorkerReportsProgress = True
        Me.BackgroundWorkerMain.WorkerSupportsCancellation = True
        '
        'ReflectionLabel1
        '
        '
        '
        '
        Me.ReflectionLabel1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ReflectionLabel1.Location = New System.Drawing.Point(9, 12)
        Me.ReflectionLabel1.Name = "ReflectionLabel1"
        Me.ReflectionLabel1.Size = New System.Drawing.Size(368, 56)
        Me.ReflectionLabel1.TabIndex = 104
        Me.ReflectionLabel1.Text = "<b><font size=""+5"" color=""#0000FF""><i>Contoso </i><font color=""#0000FF"">Media</font></font></b>"
        '
        'labelXWait
        '
        Me.labelXWait.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.labelXWait.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.labelXWait.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelXWait.ForeColor = System.Drawing.Color.Navy
        Me.labelXWait.Image = CType(resources.GetObject("labelXWait.Image"), System.Drawing.Image)
        Me.labelXWait.Location = New System.Drawing.Point(9, 90)
        Me.labelXWait.Margin = New System.Windows.Forms.Padding(0)
        Me.labelXWait.Name = "labelXWait"
        Me.labelXWait.PaddingBottom = 3
        Me.labelXWait.Size = New System.Drawing.Size(368, 34)
        Me.labelXWait.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.labelXWait.TabIndex = 105
        Me.labelXWait.Text = "...Operazione in corso..."
        Me.labelXWait.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'FormNuovoAnno
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(386, 162)
        Me.ControlBox = False
        Me.Controls.Add(Me.labelXWait)
        Me.Controls.Add(Me.ReflectionLabel1)
        Me.Controls.Add(Me.ProgressBarXMain)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Navy
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormNuovoAnno"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Passaggio a Nuovo Anno"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBarXMain As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents BackgroundWorkerMain As System.ComponentModel.BackgroundWorker
    Friend WithEvents ReflectionLabel1 As DevComponents.DotNetBar.Controls.ReflectionLabel
    Private WithEvents labelXWait As DevComponents.DotNetBar.LabelX
End Class
