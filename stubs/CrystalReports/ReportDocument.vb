' Stand-in for Crystal Reports' CrystalDecisions.CrystalReports.Engine.ReportDocument.
' Written from the program's calls (Load, SetDataSource, PrintToPrinter, Close). No .rpt is read: the
' report keeps its name and data, and printing writes them as plain text, a line per data row,
' to a file in the program's temp folder (Path.GetTempPath()/<program name>/).

Imports System.IO
Imports System.Text

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Private mFileName As String = ""
        Private mData As Object

        ' The file need not exist nor be a real report.
        Public Sub Load(ByVal filename As String)
            mFileName = If(filename, "")
        End Sub

        Public Sub SetDataSource(ByVal dataSet As Object)
            mData = dataSet
        End Sub

        ' Lets go of the loaded report and its data.
        Public Sub Close()
            mFileName = ""
            mData = Nothing
        End Sub

        Friend ReadOnly Property FileName As String
            Get
                Return mFileName
            End Get
        End Property

        ' The report's tables: a DataTable, every table of a DataSet, or the table of a DataView.
        Friend Function Tables() As List(Of DataTable)
            Dim l As New List(Of DataTable)
            If TypeOf mData Is DataTable Then
                l.Add(DirectCast(mData, DataTable))
            ElseIf TypeOf mData Is DataSet Then
                For Each t As DataTable In DirectCast(mData, DataSet).Tables
                    l.Add(t)
                Next
            ElseIf TypeOf mData Is DataView Then
                l.Add(DirectCast(mData, DataView).ToTable())
            End If
            Return l
        End Function

        ' The report's name without folder and extension; the caller's path may use \ or /.
        Friend ReadOnly Property ReportName As String
            Get
                Dim n As String = mFileName.Split("\"c, "/"c).Last()
                If n.EndsWith(".rpt", StringComparison.OrdinalIgnoreCase) Then n = n.Substring(0, n.Length - 4)
                Return If(n = "", "report", n)
            End Get
        End Property

        ' Writes the report as text instead of printing it and returns the file written.
        Public Function PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer) As String
            Dim folder As String = Path.Combine(Path.GetTempPath(), ProgramName())
            Directory.CreateDirectory(folder)
            Dim file As String = Path.Combine(folder, ReportName & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".txt")
            Dim sb As New StringBuilder()
            sb.AppendLine("Report: " & mFileName)
            sb.AppendLine("Copies: " & nCopies & ", collated: " & collated & ", pages: " & startPageN & "-" & endPageN)
            For Each t As DataTable In Tables()
                sb.AppendLine("Table: " & t.TableName & " (" & t.Rows.Count & " rows)")
                sb.AppendLine(String.Join(vbTab, t.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each r As DataRow In t.Rows
                    If r.RowState = DataRowState.Deleted Then Continue For
                    sb.AppendLine(String.Join(vbTab, r.ItemArray.Select(Function(v) If(v Is Nothing OrElse TypeOf v Is DBNull, "", Convert.ToString(v).Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ")))))
                Next
            Next
            IO.File.WriteAllText(file, sb.ToString(), Encoding.UTF8)
            Return file
        End Function

        Private Shared Function ProgramName() As String
            Dim a As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            Return If(a Is Nothing, "CrystalReports", a.GetName().Name)
        End Function
    End Class

End Namespace
