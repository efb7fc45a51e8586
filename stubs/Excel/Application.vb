' Stand-in for Microsoft Excel's automation object "Excel.Application", which the program makes with
' CreateObject("Excel.Application") and drives late bound (FrmManutenzioneOrdini's trasfomaInExcel). Only the
' members it calls: a new workbook, cells of the first sheet with value and number format, and
' SaveAs, which writes the workbook (as an .xlsx package, through ClosedXML) to the file name given.

Imports System.IO
Imports System.Runtime.InteropServices
Imports ClosedXML.Excel

Namespace Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Private mBook As XLWorkbook

        Public Property SheetsInNewWorkbook As Integer = 1
        Public Property DisplayAlerts As Boolean = True

        Public ReadOnly Property Workbooks As New Workbooks(Me)

        Friend Sub NewBook()
            mBook = New XLWorkbook()
            For i As Integer = 1 To Math.Max(1, SheetsInNewWorkbook)
                mBook.Worksheets.Add("Foglio" & i)
            Next
            ActiveSheet = New Worksheet(Me, mBook.Worksheet(1))
        End Sub

        Friend ReadOnly Property Book As XLWorkbook
            Get
                If mBook Is Nothing Then NewBook()
                Return mBook
            End Get
        End Property

        Friend Property ActiveSheet As Worksheet

        Public ReadOnly Property Worksheets(ByVal index As Object) As Worksheet
            Get
                Return New Worksheet(Me, Book.Worksheet(CInt(index)))
            End Get
        End Property

        ' Cells of the active sheet, counted from 1.
        Public ReadOnly Property Cells(ByVal row As Integer, ByVal column As Integer) As Range
            Get
                If ActiveSheet Is Nothing Then NewBook()
                Return New Range(ActiveSheet, ActiveSheet.Sheet.Cell(row, column))
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Range
            Get
                Return Cells(1, 1)
            End Get
        End Property
    End Class

    Public Class Workbooks
        Private ReadOnly mApp As Application

        Friend Sub New(ByVal app As Application)
            mApp = app
        End Sub

        Public Sub Add()
            mApp.NewBook()
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly mApp As Application
        Friend ReadOnly Sheet As IXLWorksheet

        Friend Sub New(ByVal app As Application, ByVal sheet As IXLWorksheet)
            mApp = app
            Me.Sheet = sheet
        End Sub

        Public Sub [Select]()
            mApp.ActiveSheet = Me
        End Sub

        ' Saves the whole workbook. The format number (56 is the Excel 97-2003 one) is accepted,
        ' but the file is an .xlsx package under the name given.
        Public Sub SaveAs(ByVal Filename As String, Optional ByVal FileFormat As Object = Nothing)
            Using ms As New MemoryStream()
                mApp.Book.SaveAs(ms)
                File.WriteAllBytes(Filename, ms.ToArray())
            End Using
        End Sub
    End Class

    Public Class Range
        Private ReadOnly mCell As IXLCell

        Friend Sub New(ByVal sheet As Worksheet, ByVal cell As IXLCell)
            Me.Worksheet = sheet
            mCell = cell
        End Sub

        Public ReadOnly Property Worksheet As Worksheet

        Public Property Value As Object
            Get
                Return mCell.Value.ToString()
            End Get
            Set(value As Object)
                mCell.Value = XLCellValue.FromObject(value)
            End Set
        End Property

        ' The cell's own number format.
        Public Property NumberFormat As String
            Get
                Return mCell.Style.NumberFormat.Format
            End Get
            Set(value As String)
                mCell.Style.NumberFormat.Format = value
            End Set
        End Property
    End Class

End Namespace
