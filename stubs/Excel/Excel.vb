' Stand-in for Microsoft Excel, the host program that InvoiceExporter drives through
' CreateObject("Excel.Application"). It has only the members InvoiceExporter calls and hands the
' workbook work on to EPPlus. PrintPreview saves the filled workbook beside the template (the
' template keeps its layout) and says in a message box where it went.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports OfficeOpenXml

<ProgId("Excel.Application")>
Public Class Application
    Public Property Visible As Boolean
    Public ReadOnly Property Workbooks As New Workbooks
End Class

Public Class Workbooks
    Public Function Open(fileName As String) As Workbook
        Return New Workbook(fileName)
    End Function
End Class

Public Class Workbook
    Private ReadOnly fileName As String
    Private ReadOnly package As ExcelPackage

    Public Sub New(fileName As String)
        Me.fileName = fileName
        package = New ExcelPackage(New FileInfo(fileName))
    End Sub

    ''' <summary>Sheets count from 1, as in Excel and EPPlus 4.</summary>
    Public Function Worksheets(index As Integer) As Worksheet
        Return New Worksheet(package.Workbook.Worksheets(index))
    End Function

    Public Sub PrintPreview()
        Dim preview As String = Path.ChangeExtension(fileName, ".preview.xlsx")
        package.SaveAs(New FileInfo(preview))
        MessageBox.Show("打印预览已保存：" & preview, "打印预览")
    End Sub
End Class

Public Class Worksheet
    Private ReadOnly sheet As ExcelWorksheet

    Public Sub New(sheet As ExcelWorksheet)
        Me.sheet = sheet
        Rows = New Rows(sheet)
    End Sub

    Public ReadOnly Property Rows As Rows

    Public Function Cells(row As Integer, column As Integer) As Range
        Return New Range(sheet, row, column)
    End Function
End Class

Public Class Rows
    Private ReadOnly sheet As ExcelWorksheet

    Public Sub New(sheet As ExcelWorksheet)
        Me.sheet = sheet
    End Sub

    Public ReadOnly Property Count As Integer = ExcelPackage.MaxRows

    Default Public ReadOnly Property Item(row As Integer) As Range
        Get
            Return New Range(sheet, row, 1)
        End Get
    End Property
End Class

Public Class Range
    Private ReadOnly sheet As ExcelWorksheet
    Private ReadOnly column As Integer

    Public Sub New(sheet As ExcelWorksheet, row As Integer, column As Integer)
        Me.sheet = sheet
        Me.Row = row
        Me.column = column
    End Sub

    Public ReadOnly Property Row As Integer

    Public Property Value As Object
        Get
            Return sheet.Cells(Row, column).Value
        End Get
        Set(value As Object)
            sheet.Cells(Row, column).Value = value
        End Set
    End Property

    ''' <summary>
    ''' Only xlUp (-4162), the direction InvoiceExporter asks for: the last filled cell at or
    ''' above this one in its column, else row 1.
    ''' </summary>
    Public Function [End](direction As Integer) As Range
        Dim r As Integer = Math.Min(Row, If(sheet.Dimension Is Nothing, 1, sheet.Dimension.End.Row))
        Do While r > 1 AndAlso sheet.Cells(r, column).Value Is Nothing
            r -= 1
        Loop
        Return New Range(sheet, r, column)
    End Function

    ''' <summary>Deletes the whole row (InvoiceExporter calls it on Rows(n)).</summary>
    Public Sub Delete()
        sheet.DeleteRow(Row)
    End Sub
End Class
