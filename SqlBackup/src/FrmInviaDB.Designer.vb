Imports DevComponents.DotNetBar
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInviaDB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInviaDB))
        Me.ReflectionImage1 = New DevComponents.DotNetBar.Controls.ReflectionImage()
        Me.BackgroundWorkerMain = New System.ComponentModel.BackgroundWorker()
        Me.ProgressBarXMain = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.labelXWait = New DevComponents.DotNetBar.LabelX()
        Me.SuspendLayout()
        '
        'ReflectionImage1
        '
        '
        '
        '
        Me.ReflectionImage1.BackgroundStyle.Class = ""
        Me.ReflectionImage1.BackgroundStyle.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.ReflectionImage1.Image = CType(resources.GetObject("ReflectionImage1.Image"), System.Drawing.Image)
        Me.ReflectionImage1.Location = New System.Drawing.Point(12, 12)
        Me.ReflectionImage1.Name = "ReflectionImage1"
        Me.ReflectionImage1.Size = New System.Drawing.Size(333, 66)
        Me.ReflectionImage1.TabIndex = 102
        '
        'BackgroundWorkerMain
        '
        Me.BackgroundWorkerMain.WorkerReportsProgress = True
        Me.BackgroundWorkerMain.WorkerSupportsCancellation = True
        '
        'ProgressBarXMain
        '
        Me.ProgressBarXMain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.ProgressBarXMain.BackgroundStyle.Class = ""
        Me.ProgressBarXMain.Location = New System.Drawing.Point(12, 84)
        Me.ProgressBarXMain.Name = "ProgressBarXMain"
        Me.ProgressBarXMain.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        Me.ProgressBarXMain.Size = New System.Drawing.Size(333, 23)
        Me.ProgressBarXMain.TabIndex = 103
        '
        'labelXWait
        '
        Me.labelXWait.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.labelXWait.BackgroundStyle.Class = ""
        Me.labelXWait.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labelXWait.ForeColor = System.Drawing.Color.Black
        Me.labelXWait.Location = New System.Drawing.Point(12, 110)
        Me.labelXWait.Margin = New System.Windows.Forms.Padding(0)
        Me.labelXWait.Name = "labelXWait"
        Me.labelXWait.PaddingBottom = 3
        Me.labelXWait.Size = New System.Drawing.Size(333, 33)
        Me.labelXWait.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.labelXWait.TabIndex = 104
        Me.labelXWait.Text = "Caricamento in corso..."
        Me.labelXWait.TextLineAlignment = System.Drawing.StringAlignment.Far
        '
        'FrmInviaDB
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(357, 157)
        Me.ControlBox = False
        Me.Controls.Add(Me.labelXWait)
        Me.Controls.Add(Me.ProgressBarXMain)
        Me.Controls.Add(Me.ReflectionImage1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmInviaDB"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invia Archivi  Alla Centrale Master"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReflectionImage1 As DevComponents.DotNetBar.Controls.ReflectionImage
    Friend WithEvents BackgroundWorkerMain As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressBarXMain As DevComponents.DotNetBar.Controls.ProgressBarX
    Private WithEvents labelXWait As DevComponents.DotNetBar.LabelX
End Class
