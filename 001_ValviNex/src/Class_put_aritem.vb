' Imports the rows of an invoice grid into the SQLite database, one row at a time. For each row,
' ProcessItems checks whether the goods name in column 11 exists in ar_item_info and adds it with
' the next item number if it does not. It then inserts the whole row into Invoices, tagged with
' the JXcodeName given to the constructor. Progress goes to the ProgressBar through Invoke, so the
' loop can run off the UI thread. Success or failure is left in the rtf property for the caller to
' read after ProcessItems returns.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports OfficeOpenXml
Imports OfficeOpenXml.Style

Public Class Class_put_aritem
    Dim DbGrid As DataGridView
    Dim ToolSta_jdt As ProgressBar
    ''' <summary>
    ''' Written to the JXCodeName column of every invoice row this instance inserts, alongside a
    ''' JXCrkType that is always 0.
    ''' </summary>
    Dim JXcodeName As String
    Public Sub New(grid As DataGridView, jdt As ProgressBar, JXcode As String)
        DbGrid = grid
        ToolSta_jdt = jdt
        JXcodeName = JXcode
    End Sub
    ''' <summary>
    ''' Backing field for rtf. It stays False until ProcessItems finishes the loop, is set True only
    ''' after every row is processed, and is set False when any exception is caught.
    ''' </summary>
    Private DelRtf As Boolean
    Property rtf As Boolean
        Get
            Return DelRtf
        End Get
        Set(value As Boolean)
            DelRtf = value
        End Set
    End Property
    Sub ProcessItems()
        Try
            Dim zhs As Integer = DbGrid.Rows.Count
            Dim jds As Integer = 0
            Dim asql As String = ""
            Dim itemname As String = ""
            Dim itemno As String = ""
            DbHelper.conOpen()
            ' Each row gets its own BeginTran/ExecuTran pair, so the grid is not written as one
            ' single transaction.
            For i = 0 To DbGrid.Rows.Count - 1
                ' The trimmed name is used for the ar_item_info lookup and insert. The Invoices
                ' row below stores the cell value as it stands, in both GoodsOrTaxableService and
                ' TItem_name.
                itemname = DbGrid.Rows(i).Cells(11).Value.ToString.Trim
                asql = "SELECT item_name FROM ar_item_info WHERE item_name =@itemname "
                Dim adpx As SQLiteParameter() = {
            New SQLiteParameter("@itemname", itemname)
          }
                rd = DbHelper.GetReader(asql, adpx)
                ' Only whether a row exists matters here; the returned name is never read.
                rd.Read()
                If Not rd.HasRows Then
                    rd.Close()
                    ' New item numbers come from the current maximum. On an empty table MAX
                    ' returns NULL, which reads back as an empty string, so numbering starts at
                    ' the 13-digit 0000000000001. Otherwise AutoIDer derives the next number from
                    ' the maximum with the "+" option.
                    asql = "select max(item_no) from ar_item_info "
                    rd = DbHelper.GetReader(asql)
                    rd.Read()
                    If rd(0).ToString = "" Then
                        itemno = "0000000000001"
                    Else
                        itemno = AutoIDer(rd(0).ToString, "+")
                    End If
                    ' rd is closed on every path before the next command runs, because the next
                    ' lookup reassigns it.
                    rd.Close()
                    asql = "INSERT INTO ar_item_info (item_no,item_name) VALUES (@item_no,@itemname)"
                    Dim adps As SQLiteParameter() = {
               New SQLiteParameter("@item_no", itemno.Trim),
               New SQLiteParameter("@itemname", itemname.Trim)
              }
                    DbHelper.BeginTran()
                    DbHelper.ExecuteCommand(asql, adps)
                    DbHelper.ExecuTran()
                Else
                    rd.Close()
                End If
                ' Blank numeric cells become 0 instead of reaching Convert.ToDecimal. Any other
                ' non-numeric text makes ToDecimal throw, which ends the whole import through the
                ' Catch.
                Dim quantity As Decimal = If(DbGrid.Rows(i).Cells(14).Value = "", 0, Convert.ToDecimal(DbGrid.Rows(i).Cells(14).Value))
                Dim unitprice As Decimal = If(DbGrid.Rows(i).Cells(15).Value = "", 0, Convert.ToDecimal(DbGrid.Rows(i).Cells(15).Value))
                Dim amount As Decimal = If(DbGrid.Rows(i).Cells(16).Value = "", 0, Convert.ToDecimal(DbGrid.Rows(i).Cells(16).Value))
                Dim taxamount As Decimal = If(DbGrid.Rows(i).Cells(18).Value = "", 0, Convert.ToDecimal(DbGrid.Rows(i).Cells(18).Value))
                Dim totalamount As Decimal = If(DbGrid.Rows(i).Cells(19).Value = "", 0, Convert.ToDecimal(DbGrid.Rows(i).Cells(19).Value))
                asql = "INSERT INTO [Invoices] (InvoiceCode, InvoiceNumber, DigitalInvoiceNumber, SellerTaxID, SellerName, BuyerTaxID, BuyerName, InvoiceDate, TaxClassificationCode, SpecificBusinessType, GoodsOrTaxableService, SpecificationModel, Unit, Quantity, UnitPrice, Amount, TaxRate, TaxAmount, TotalAmount, InvoiceSource, InvoiceType, InvoiceStatus, IsPositiveInvoice, InvoiceRiskLevel, Issuer, Remark, TItem_name, JXCodeName, JXCrkType) VALUES (@InvoiceCode, @InvoiceNumber, @DigitalInvoiceNumber, @SellerTaxID, @SellerName, @BuyerTaxID, @BuyerName, @InvoiceDate, @TaxClassificationCode, @SpecificBusinessType, @GoodsOrTaxableService, @SpecificationModel, @Unit, @Quantity, @UnitPrice, @Amount, @TaxRate, @TaxAmount, @TotalAmount, @InvoiceSource, @InvoiceType, @InvoiceStatus, @IsPositiveInvoice, @InvoiceRiskLevel, @Issuer, @Remark, @TItem_name, @JXCodeName, @JXCrkType) "
                Dim ps As SQLiteParameter() = {
                  New SQLiteParameter("@InvoiceCode", DbGrid.Rows(i).Cells(1).Value),
                  New SQLiteParameter("@InvoiceNumber", DbGrid.Rows(i).Cells(2).Value),
                  New SQLiteParameter("@DigitalInvoiceNumber", DbGrid.Rows(i).Cells(3).Value),
                  New SQLiteParameter("@SellerTaxID", DbGrid.Rows(i).Cells(4).Value),
                  New SQLiteParameter("@SellerName", DbGrid.Rows(i).Cells(5).Value),
                  New SQLiteParameter("@BuyerTaxID", DbGrid.Rows(i).Cells(6).Value),
                  New SQLiteParameter("@BuyerName", DbGrid.Rows(i).Cells(7).Value),
                  New SQLiteParameter("@InvoiceDate", DbGrid.Rows(i).Cells(8).Value),
                  New SQLiteParameter("@TaxClassificationCode", DbGrid.Rows(i).Cells(9).Value),
                  New SQLiteParameter("@SpecificBusinessType", DbGrid.Rows(i).Cells(10).Value),
                  New SQLiteParameter("@GoodsOrTaxableService", DbGrid.Rows(i).Cells(11).Value),
                  New SQLiteParameter("@SpecificationModel", DbGrid.Rows(i).Cells(12).Value),
                  New SQLiteParameter("@Unit", DbGrid.Rows(i).Cells(13).Value),
                  New SQLiteParameter("@Quantity", quantity),
                  New SQLiteParameter("@UnitPrice", unitprice),
                  New SQLiteParameter("@Amount", amount),
                  New SQLiteParameter("@TaxRate", DbGrid.Rows(i).Cells(17).Value),
                  New SQLiteParameter("@TaxAmount", taxamount),
                  New SQLiteParameter("@TotalAmount", totalamount),
                  New SQLiteParameter("@InvoiceSource", DbGrid.Rows(i).Cells(20).Value),
                  New SQLiteParameter("@InvoiceType", DbGrid.Rows(i).Cells(21).Value),
                  New SQLiteParameter("@InvoiceStatus", DbGrid.Rows(i).Cells(22).Value),
                  New SQLiteParameter("@IsPositiveInvoice", DbGrid.Rows(i).Cells(23).Value),
                  New SQLiteParameter("@InvoiceRiskLevel", DbGrid.Rows(i).Cells(24).Value),
                  New SQLiteParameter("@Issuer", DbGrid.Rows(i).Cells(25).Value),
                  New SQLiteParameter("@Remark", DbGrid.Rows(i).Cells(26).Value),
                  New SQLiteParameter("@TItem_name", DbGrid.Rows(i).Cells(11).Value),
                  New SQLiteParameter("@JXCodeName", JXcodeName),
                  New SQLiteParameter("@JXCrkType", 0)
                }
                DbHelper.BeginTran()
                DbHelper.TranCmd(asql, ps)
                DbHelper.ExecuTran()
                jds = jds + 1
                ' The / operator divides as Double and the result is rounded into the Integer.
                ' With 3 rows the bar shows 33, 67, then 100. With 0 rows the loop never runs.
                Dim x As Integer = jds / zhs * 100
                With ToolSta_jdt
                    ' Invoke runs the assignment on the thread that owns the ProgressBar, which a
                    ' caller on a background thread needs for the control update.
                    .Invoke(New MethodInvoker(Sub() .Value = x))
                End With
            Next
            DelRtf = True
            DbHelper.conClose()
        Catch ex As Exception
            ' Rows handled before the exception are not undone here; the caller learns of the
            ' failure only through rtf and the message box.
            DelRtf = False
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

  End Class
