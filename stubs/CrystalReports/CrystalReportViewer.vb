' Stand-in for Crystal Reports' CrystalDecisions.Windows.Forms.CrystalReportViewer.
' Written from the program's calls: ReportSource takes a ReportDocument and the viewer shows its
' data in a grid; the Stampa button prints it the stand-in's way (a text file, see ReportDocument).

Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly mBar As New ToolStrip()
        Private ReadOnly mPrint As New ToolStripButton("Stampa")
        Private ReadOnly mInfo As New ToolStripLabel()
        Private ReadOnly mGrid As New DataGridView()
        Private mSource As Object

        Public Sub New()
            mGrid.Dock = DockStyle.Fill
            mGrid.ReadOnly = True
            mGrid.AllowUserToAddRows = False
            mGrid.AllowUserToDeleteRows = False
            mBar.Dock = DockStyle.Top
            mBar.Items.Add(mPrint)
            mBar.Items.Add(mInfo)
            Controls.Add(mGrid)
            Controls.Add(mBar)
            AddHandler mPrint.Click, AddressOf Print_Click
        End Sub

        Public Property ReportSource As Object
            Get
                Return mSource
            End Get
            Set(value As Object)
                mSource = value
                Dim rep As ReportDocument = TryCast(value, ReportDocument)
                mGrid.DataSource = Nothing
                If rep Is Nothing Then Return
                Dim t As List(Of DataTable) = rep.Tables()
                ' Only the first table shows, as a plain grid, whereas the real viewer renders the
                ' loaded report's layout.
                If t.Count > 0 Then mGrid.DataSource = t(0)
                mInfo.Text = rep.ReportName
            End Set
        End Property

        Public Property ActiveViewIndex As Integer
        Public Property DisplayGroupTree As Boolean
        ''' <summary>
        ''' These are only stored; unlike Crystal Reports, no formula filters the rows shown.
        ''' </summary>
        Public Property SelectionFormula As String
        Public Property ViewTimeSelectionFormula As String

        Private Sub Print_Click(sender As Object, e As EventArgs)
            Dim rep As ReportDocument = TryCast(mSource, ReportDocument)
            If rep Is Nothing Then Return
            mInfo.Text = rep.PrintToPrinter(1, False, 0, 0)
        End Sub
    End Class

End Namespace
