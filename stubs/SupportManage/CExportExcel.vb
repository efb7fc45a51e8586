' Stand-in for the in-house SupportManage library's SupportManage.Excel.Export.CExportExcel, which
' the customers' export (FrmAnagraficaCli2's TEsportaExcel_Click) uses: Sorgente takes a DataTable and SaveToExcel
' writes it, a header row of column captions and a row per data row, to an .xlsx file (ClosedXML) in
' the program's temp folder, Path.GetTempPath()/<program name>/, and returns the file name.

Imports System.IO
Imports ClosedXML.Excel

Namespace SupportManage.Excel.Export

    Public Class CExportExcel
        Public Property Sorgente As DataTable

        Public Function SaveToExcel() As String
            Dim a As Reflection.Assembly = Reflection.Assembly.GetEntryAssembly()
            Dim folder As String = Path.Combine(Path.GetTempPath(), If(a Is Nothing, "SupportManage", a.GetName().Name))
            Directory.CreateDirectory(folder)
            Dim name As String = If(String.IsNullOrEmpty(Sorgente.TableName), "Esportazione", Sorgente.TableName)
            For Each c As Char In Path.GetInvalidFileNameChars()
                name = name.Replace(c, "_"c)
            Next
            Dim file As String = Path.Combine(folder, name & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff") & ".xlsx")
            Using wb As New XLWorkbook()
                Dim ws As IXLWorksheet = wb.Worksheets.Add("Foglio1")
                For c As Integer = 0 To Sorgente.Columns.Count - 1
                    ws.Cell(1, c + 1).Value = Sorgente.Columns(c).Caption
                Next
                Dim r As Integer = 1
                For Each dr As DataRow In Sorgente.Rows
                    If dr.RowState = DataRowState.Deleted Then Continue For
                    r += 1
                    For c As Integer = 0 To Sorgente.Columns.Count - 1
                        Dim v As Object = dr(c)
                        If Not TypeOf v Is DBNull Then ws.Cell(r, c + 1).Value = XLCellValue.FromObject(v)
                    Next
                Next
                wb.SaveAs(file)
            End Using
            Return file
        End Function
    End Class

End Namespace
