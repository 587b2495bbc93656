' Fills the Invoices.xlsx template in the application's base directory with every stored line of
' one invoice, then opens Excel's print preview. The invoice is selected by both the InvoiceNumber
' and DigitalInvoiceNumber given to the constructor. Excel is driven through late-bound COM
' automation, so the calls on appl, wbk and sht are resolved at run time. When no rows match, a
' message is shown and Excel is never started.
Imports OfficeOpenXml
Imports System.Data.SQLite
Imports System.IO

Public Class InvoiceExporter
    Private _inumber As String
    Private _dnumber As String
    
    Public Sub New(inumber As String, dnumber As String)
        _inumber = inumber
        _dnumber = dnumber
    End Sub
    
    Public Sub ExportInvoicesToExcel()
        Try
            DbHelper.conOpen()
            Dim sql As String = "SELECT InvoiceCode, InvoiceNumber, DigitalInvoiceNumber, SellerTaxID, SellerName, BuyerTaxID, BuyerName, InvoiceDate, GoodsOrTaxableService, SpecificationModel, Unit, Quantity, UnitPrice, Amount, TaxRate, TaxAmount, TotalAmount, InvoiceSource, InvoiceType, InvoiceStatus, Remark, TItem_name, JXCodeName FROM Invoices 
                                  where InvoiceNumber=@inumber and DigitalInvoiceNumber=@dnumber"
            Dim parameters As SQLiteParameter() = {
                New SQLiteParameter("@inumber", _inumber),
                New SQLiteParameter("@dnumber", _dnumber)
            }
            Dim dta As DataTable = DbHelper.GetDataTable(sql, parameters)
            If dta.Rows.Count < 1 Then
                MsgBox("无数据，不能打印！", MsgBoxStyle.Information + MsgBoxStyle.DefaultButton1, Title:="提示")
                DbHelper.conClose()
                Exit Sub
            End If
            Dim filepath As String = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "Invoices.xlsx")
            Dim appl As Object = CreateObject("Excel.Application")
            appl.Visible = True

            Dim wbk As Object = appl.Workbooks.Open(filepath)

            Dim sht As Object = wbk.Worksheets(1)
            ' 获取工作表的最后一行
            Dim lastRow As Integer = sht.Cells(sht.Rows.Count, 1).End(-4162).Row ' xlUp
            ' Old lines are cleared by deleting row 10 repeatedly, since each deletion shifts the
            ' next row up. lastRow minus 9 deletions empty rows 10 through lastRow, and none run
            ' when lastRow is below 10.
            For row As Integer = 10 To lastRow
                ' 删除行
                sht.Rows(10).Delete()
            Next
            ' 添加标题和表头
            sht.Cells(1, 1).Value = dta.Rows(0)(22)
            ' Header fields come from the first row only, indexed by SELECT position. Index 22
            ' (JXCodeName) goes to A1, indexes 0 to 2 (InvoiceCode, InvoiceNumber,
            ' DigitalInvoiceNumber) to B3 to B5, 7 (InvoiceDate) to H3, 6 (BuyerName) to E7 and 4
            ' (SellerName) to A7.
            sht.Cells(3, 2).Value = dta.Rows(0)(0)
            sht.Cells(4, 2).Value = dta.Rows(0)(1)
            sht.Cells(5, 2).Value = dta.Rows(0)(2)
            sht.Cells(3, 8).Value = dta.Rows(0)(7)
            sht.Cells(7, 5).Value = dta.Rows(0)(6)
            sht.Cells(7, 1).Value = dta.Rows(0)(4)
            ' 添加发票数据
            Dim t_quantity As Double = 0
            Dim t_Amount As Double = 0
            Dim t_TaxAmount As Double = 0
            Dim t_TotalAmount As Double = 0
            ' Each line goes to row 10 plus its index, copying SELECT columns 8 through 16 (goods
            ' name to total amount) into columns A to I. Quantity, amount, tax and total are
            ' summed as Double along the way.
            For row As Integer = 0 To dta.Rows.Count - 1
                sht.Cells(10 + row, 1).Value = dta.Rows(row)(8)
                sht.Cells(10 + row, 2).Value = dta.Rows(row)(9)
                sht.Cells(10 + row, 3).Value = dta.Rows(row)(10)
                sht.Cells(10 + row, 4).Value = dta.Rows(row)(11)
                sht.Cells(10 + row, 5).Value = dta.Rows(row)(12)
                sht.Cells(10 + row, 6).Value = dta.Rows(row)(13)
                sht.Cells(10 + row, 7).Value = dta.Rows(row)(14)
                sht.Cells(10 + row, 8).Value = dta.Rows(row)(15)
                sht.Cells(10 + row, 9).Value = dta.Rows(row)(16)
                t_quantity += dta.Rows(row)(11)
                t_Amount += dta.Rows(row)(13)
                t_TaxAmount += dta.Rows(row)(15)
                t_TotalAmount += dta.Rows(row)(16)
            Next
            ' The totals row sits right after the last line. With 3 lines, they fill rows 10 to 12
            ' and 合计 lands in row 13.
            Dim ia As Integer = dta.Rows.Count
            sht.Cells(10 + ia, 1).Value = "合计"
            sht.Cells(10 + ia, 4).Value = t_quantity
            sht.Cells(10 + ia, 6).Value = t_Amount
            sht.Cells(10 + ia, 8).Value = t_TaxAmount
            sht.Cells(10 + ia, 9).Value = t_TotalAmount
            wbk.PrintPreview()
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
