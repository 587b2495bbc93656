''' <summary>
''' Lists the invoice lines already posted to stock (JXCrkType 1) in a period, narrowed by the
''' search text.
''' </summary>
Public Class Frm_JXCKC
    Inherits Frm_Report

    Public Sub New()
        MyBase.New()
        Text = "入库发票管理"
    End Sub

    Protected Overrides Function ReportSql() As String
        Return "SELECT id 系统序号, InvoiceDate 开票日期, InvoiceCode 发票代码, InvoiceNumber 发票号码, DigitalInvoiceNumber 数电票号码, SellerName 销方名称, BuyerName 购买方名称, TItem_name 归类名称, Unit 单位, Quantity 数量, UnitPrice 单价, Amount 金额, TaxAmount 税额, TotalAmount 价税合计, JXCodeName 发票类型 
                FROM Invoices 
                WHERE JXCrkType = 1 
                  AND date(InvoiceDate) >= date(@NowDate) 
                  AND date(InvoiceDate) <= date(@EndDate) 
                  AND InvoiceNumber || DigitalInvoiceNumber || SellerName || BuyerName || TItem_name LIKE '%' || @quer || '%' 
                ORDER BY date(InvoiceDate)"
    End Function
End Class
