' Posts pending invoices into the running stock ledger table da_jxc_daysum. JXCJS loads every
' invoice that is not voided, is dated on or before the cutoff given to the constructor and is not
' yet marked JXCrkType = 1, oldest first. For each invoice it reads the item's latest ledger row,
' computes the new balance, inserts a ledger row and marks the invoice as posted. Each balance
' builds on the previous row for the same item, so rows are processed one at a time in date order.
' Progress goes to the ProgressBar passed in, and any error ends the run with a message box.
Imports System.Data.SQLite

Public Class Class_JXCTable
    ''' <summary>
    ''' Holds the SQL for whichever step of JXCJS runs next; the lookup, insert and update
    ''' statements all reuse it, each paired with the current contents of param.
    ''' </summary>
    Private strsql As String
    ''' <summary>
    ''' Pending invoices loaded at the start of JXCJS; the loop walks it by index and reads its
    ''' columns for every calculation and insert.
    ''' </summary>
    Private dtb As DataTable
    ''' <summary>
    ''' Cutoff date: only invoices whose date(InvoiceDate) is on or before this value are selected
    ''' for posting.
    ''' </summary>
    Private Dnowdate As DateTime
    Private param() As SQLiteParameter
    Private dbgrid As DataGridView
    ''' <summary>
    ''' Updated only through Invoke in JXCJS, so that method can run off the UI thread.
    ''' </summary>
    Private ToolSta_jdt As ProgressBar

    ''' <summary>
    ''' Only stores the grid, progress bar and cutoff; no database work happens until JXCJS is
    ''' called.
    ''' </summary>
    Public Sub New(grid As DataGridView, jdt As ProgressBar, ddate As DateTime)
        dbgrid = grid
        ToolSta_jdt = jdt
        Dnowdate = ddate
    End Sub

    ''' <summary>
    ''' Invoices already marked JXCrkType = 1 are skipped, so a second call only posts invoices that
    ''' are still unmarked.
    ''' </summary>
    Public Sub JXCJS()
        Try
            DbHelper.conOpen()
            ' Voided invoices (InvoiceStatus '已作废') are excluded, and ordering by
            ' date(InvoiceDate) makes earlier invoices update an item's balance before later ones
            ' do.
            strsql = " SELECT [ID] " &
                " ,[InvoiceCode] " &
                " ,[InvoiceNumber] " &
                " ,[DigitalInvoiceNumber] " &
                " ,[SellerTaxID] " &
                " ,[SellerName] " &
                " ,[BuyerTaxID] " &
                " ,[BuyerName] " &
                " ,[InvoiceDate] " &
                " ,[TaxClassificationCode] " &
                " ,[SpecificBusinessType] " &
                " ,[GoodsOrTaxableService] " &
                " ,[SpecificationModel] " &
                " ,[Unit] " &
                " ,[Quantity] " &
                " ,[UnitPrice] " &
                " ,[Amount] " &
                " ,[TaxRate] " &
                " ,[TaxAmount] " &
                " ,[TotalAmount] " &
                " ,[InvoiceSource] " &
                " ,[InvoiceType] " &
                " ,[InvoiceStatus] " &
                " ,[IsPositiveInvoice] " &
                " ,[InvoiceRiskLevel] " &
                " ,[Issuer] " &
                " ,[Remark] " &
                " ,[TItem_name] " &
                " ,[JXCodeName] " &
                " ,JXCrkType=0 " &
                "FROM Invoices WHERE date(InvoiceDate) <= @nowdate and InvoiceStatus<>'已作废' and jxcrktype<>1 ORDER BY date(InvoiceDate)"
            param = New SQLiteParameter() {
                New SQLiteParameter("@nowdate", Dnowdate)
            }
            dtb = DbHelper.GetDataTable(strsql, param)
            Dim i As Integer = 0
            ' m is the total behind the progress percentage; when it is zero the loop body never
            ' runs, so the division below never sees a zero count.
            Dim m As Integer = dtb.Rows.Count
            Dim goodsname As String
            For n As Integer = 0 To dtb.Rows.Count - 1
                DbHelper.conOpen()
                goodsname = dtb.Rows(n)("TItem_name").ToString
                ' Finds the item's most recent ledger row: the subquery takes MAX(flow_id) per
                ' TItem_name and the join keeps the row with that id, whose K_ columns hold the
                ' current balance. This depends on the row inserted last for an item having the
                ' highest flow_id.
                strsql = "select a.K_Quantity as K_Quantity ,a.K_UnitPrice as K_UnitPrice,a.K_Amount as K_Amount,a.K_TaxRate as K_TaxRate,a.K_TaxAmount as K_TaxAmount,a.K_TotalAmount as K_TotalAmount " &
                    "From da_jxc_daysum a, (Select MAX(flow_id) As flow_id,TItem_name from da_jxc_daysum group by TItem_name) b   where a.TItem_name = b.TItem_name   And a.flow_id=b.flow_id   and a.TItem_name=@itemname "
                param = New SQLiteParameter() {
                    New SQLiteParameter("@itemname", goodsname)
                }
                xtcsh.rd = DbHelper.GetReader(strsql, param)
                ' Read moves to the first row if there is one; HasRows below then decides whether
                ' the item already has a balance.
                xtcsh.rd.Read()
                Dim k_qua As Decimal
                Dim k_unitp As Decimal
                Dim k_je As Decimal
                Dim k_tax As Decimal
                Dim k_total As Decimal
                Dim k_GrossProfit As Decimal
                If xtcsh.rd.HasRows Then
                    ' Purchase invoices ('进项发票') add to the balance and sales invoices ('销项发票')
                    ' subtract from it; any other JXCodeName matches no case here.
                    Select Case dtb.Rows(n)("JXCodeName").ToString.Trim
                        Case "进项发票"
                            ' Quantity, amount, tax and total accumulate, and the unit price is
                            ' re-derived as a weighted average. Example: a balance of 10 units
                            ' worth 100 plus a purchase of 5 units for 60 gives 15 units worth
                            ' 160, so the unit price is 160 / 15 ≈ 10.67.
                            k_qua = CDec(xtcsh.rd("K_Quantity") + dtb.Rows(n)("Quantity"))
                            k_je = CDec(xtcsh.rd("K_Amount") + dtb.Rows(n)("Amount"))
                            ' When the new quantity is zero the divisor becomes 1, so the unit
                            ' price equals the amount instead of raising a division error.
                            k_unitp = k_je / If(k_qua = 0, 1, k_qua)
                            k_tax = CDec(xtcsh.rd("K_TaxAmount") + dtb.Rows(n)("TaxAmount"))
                            k_total = CDec(xtcsh.rd("K_TotalAmount") + dtb.Rows(n)("TotalAmount"))
                            k_GrossProfit = 0.00
                        Case "销项发票"
                            ' A sale reduces stock at the current average cost. The remaining
                            ' amount is the remaining quantity times the old unit price, so the
                            ' unit price carries over unchanged unless the quantity reaches zero,
                            ' when it becomes 0. Continuing the example, selling 4 units leaves 11
                            ' units worth 11 × 10.67 ≈ 117.33.
                            k_qua = xtcsh.rd("K_Quantity") - dtb.Rows(n)("Quantity")
                            k_je = k_qua * xtcsh.rd("K_UnitPrice")
                            k_unitp = k_je / If(k_qua = 0, 1, k_qua)
                            k_tax = CDec(xtcsh.rd("K_TaxAmount") - dtb.Rows(n)("TaxAmount"))
                            k_total = xtcsh.rd("K_TotalAmount") - dtb.Rows(n)("TotalAmount")
                            ' Gross profit is the sale's net amount minus its cost at the old
                            ' average price: selling 4 units for 60 at 10.67 gives 60 − 42.67 ≈
                            ' 17.33.
                            k_GrossProfit = dtb.Rows(n)("Amount") - (xtcsh.rd("K_UnitPrice") * dtb.Rows(n)("Quantity"))
                    End Select
                Else
                    ' First ledger row for the item. A purchase opens the balance with the
                    ' invoice's own figures. A sale opens a negative balance with the invoice unit
                    ' price and no gross profit, because there is no earlier cost to compare
                    ' against. For example, selling 3 units for 30 gives −3 units and −30.
                    Select Case dtb.Rows(n)("JXCodeName").ToString.Trim
                        Case "进项发票"
                            k_qua = dtb.Rows(n)("Quantity")
                            k_unitp = CDec(dtb.Rows(n)("UnitPrice"))
                            k_je = CDec(dtb.Rows(n)("Amount"))
                            k_tax = CDec(dtb.Rows(n)("TaxAmount"))
                            k_total = CDec(dtb.Rows(n)("TotalAmount"))
                            k_GrossProfit = 0.00
                        Case "销项发票"
                            k_qua = -dtb.Rows(n)("Quantity")
                            k_unitp = CDec(dtb.Rows(n)("UnitPrice"))
                            k_je = -dtb.Rows(n)("Amount")
                            k_tax = CDec(-dtb.Rows(n)("TaxAmount"))
                            k_total = CDec(-dtb.Rows(n)("TotalAmount"))
                            k_GrossProfit = 0.00
                    End Select
                End If
                ' The shared reader is closed here, before the insert and update, so it does not
                ' stay open on the connection during the writes.
                xtcsh.rd.Close()
                Select Case dtb.Rows(n)("JXCodeName").ToString.Trim
                    Case "进项发票"
                        ' The purchase row fills the R_ columns from the invoice, zeroes the C_
                        ' columns, and records the seller as the counterparty in WldwTaxID and
                        ' WldwName.
                        strsql = "INSERT INTO [da_jxc_daysum] " &
                            "([InvoiceCode], [InvoiceNumber], [DigitalInvoiceNumber], [WldwTaxID], [WldwName] ," &
                            " [InvoiceDate], [TaxClassificationCode], [SpecificBusinessType] ," &
                            " [GoodsOrTaxableService], [SpecificationModel], [Unit] ," &
                            " [R_Quantity], [R_UnitPrice], [R_Amount], [R_TaxRate], [R_TaxAmount], [R_TotalAmount] ," &
                            " [C_Quantity], [C_UnitPrice], [C_Amount], [C_TaxRate], [C_TaxAmount], [C_TotalAmount] ," &
                            " [K_Quantity], [K_UnitPrice], [K_Amount], [K_TaxRate], [K_TaxAmount], [K_TotalAmount] ," &
                            " [InvoiceSource], [InvoiceType], [InvoiceStatus], [IsPositiveInvoice] ," &
                            " [InvoiceRiskLevel], [Issuer], [Remark] ," &
                            " [TItem_name], [JXCodeName],[K_GrossProfit])" &
                            " VALUES" &
                            " (@InvoiceCode, @InvoiceNumber, @DigitalInvoiceNumber, @WldwTaxID, @WldwName ," &
                            " @InvoiceDate, @TaxClassificationCode, @SpecificBusinessType ," &
                            " @GoodsOrTaxableService, @SpecificationModel, @Unit ," &
                            " @R_Quantity, @R_UnitPrice, @R_Amount, @R_TaxRate, @R_TaxAmount, @R_TotalAmount ," &
                            " @C_Quantity, @C_UnitPrice, @C_Amount, @C_TaxRate, @C_TaxAmount, @C_TotalAmount ," &
                            " @K_Quantity, @K_UnitPrice, @K_Amount, @K_TaxRate, @K_TaxAmount, @K_TotalAmount ," &
                            " @InvoiceSource, @InvoiceType, @InvoiceStatus, @IsPositiveInvoice ," &
                            " @InvoiceRiskLevel, @Issuer, @Remark ," &
                            " @TItem_name, @JXCodeName,@K_GrossProfit)"
                        param = New SQLiteParameter() {
                            New SQLiteParameter("@InvoiceCode", dtb.Rows(n)("InvoiceCode").ToString()),
                            New SQLiteParameter("@InvoiceNumber", dtb.Rows(n)("InvoiceNumber").ToString()),
                            New SQLiteParameter("@DigitalInvoiceNumber", dtb.Rows(n)("DigitalInvoiceNumber").ToString()),
                            New SQLiteParameter("@WldwTaxID", dtb.Rows(n)("SellerTaxID").ToString()),
                            New SQLiteParameter("@WldwName", dtb.Rows(n)("SellerName").ToString()),
                            New SQLiteParameter("@InvoiceDate", dtb.Rows(n)("InvoiceDate").ToString()),
                            New SQLiteParameter("@TaxClassificationCode", dtb.Rows(n)("TaxClassificationCode").ToString()),
                            New SQLiteParameter("@SpecificBusinessType", dtb.Rows(n)("SpecificBusinessType").ToString()),
                            New SQLiteParameter("@GoodsOrTaxableService", dtb.Rows(n)("GoodsOrTaxableService").ToString()),
                            New SQLiteParameter("@SpecificationModel", dtb.Rows(n)("SpecificationModel").ToString()),
                            New SQLiteParameter("@Unit", dtb.Rows(n)("Unit").ToString()),
                            New SQLiteParameter("@R_Quantity", dtb.Rows(n)("Quantity")),
                            New SQLiteParameter("@R_UnitPrice", dtb.Rows(n)("UnitPrice")),
                            New SQLiteParameter("@R_Amount", dtb.Rows(n)("Amount")),
                            New SQLiteParameter("@R_TaxRate", dtb.Rows(n)("TaxRate").ToString()),
                            New SQLiteParameter("@R_TaxAmount", dtb.Rows(n)("TaxAmount")),
                            New SQLiteParameter("@R_TotalAmount", dtb.Rows(n)("TotalAmount")),
                            New SQLiteParameter("@C_Quantity", 0),
                            New SQLiteParameter("@C_UnitPrice", 0),
                            New SQLiteParameter("@C_Amount", 0),
                            New SQLiteParameter("@C_TaxRate", 0),
                            New SQLiteParameter("@C_TaxAmount", 0),
                            New SQLiteParameter("@C_TotalAmount", 0),
                            New SQLiteParameter("@K_Quantity", k_qua),
                            New SQLiteParameter("@K_UnitPrice", k_unitp),
                            New SQLiteParameter("@K_Amount", k_je),
                            New SQLiteParameter("@K_TaxRate", 0),
                            New SQLiteParameter("@K_TaxAmount", k_tax),
                            New SQLiteParameter("@K_TotalAmount", k_total),
                            New SQLiteParameter("@InvoiceSource", dtb.Rows(n)("InvoiceSource").ToString()),
                            New SQLiteParameter("@InvoiceType", dtb.Rows(n)("InvoiceType").ToString()),
                            New SQLiteParameter("@InvoiceStatus", dtb.Rows(n)("InvoiceStatus").ToString()),
                            New SQLiteParameter("@IsPositiveInvoice", dtb.Rows(n)("IsPositiveInvoice").ToString()),
                            New SQLiteParameter("@InvoiceRiskLevel", dtb.Rows(n)("InvoiceRiskLevel").ToString()),
                            New SQLiteParameter("@Issuer", dtb.Rows(n)("Issuer").ToString()),
                            New SQLiteParameter("@Remark", dtb.Rows(n)("Remark").ToString()),
                            New SQLiteParameter("@TItem_name", goodsname),
                            New SQLiteParameter("@JXCodeName", dtb.Rows(n)("JXCodeName").ToString()),
                            New SQLiteParameter("@K_GrossProfit", k_GrossProfit)
                        }
                    Case "销项发票"
                        ' The sale row mirrors the purchase row: the C_ columns hold the invoice
                        ' figures, the R_ columns are zero, and the buyer is the counterparty.
                        strsql = "INSERT INTO [da_jxc_daysum] " &
                            "([InvoiceCode], [InvoiceNumber], [DigitalInvoiceNumber], [WldwTaxID], [WldwName] ," &
                            " [InvoiceDate], [TaxClassificationCode], [SpecificBusinessType] ," &
                            " [GoodsOrTaxableService], [SpecificationModel], [Unit] ," &
                            " [R_Quantity], [R_UnitPrice], [R_Amount], [R_TaxRate], [R_TaxAmount], [R_TotalAmount] ," &
                            " [C_Quantity], [C_UnitPrice], [C_Amount], [C_TaxRate], [C_TaxAmount], [C_TotalAmount] ," &
                            " [K_Quantity], [K_UnitPrice], [K_Amount], [K_TaxRate], [K_TaxAmount], [K_TotalAmount] ," &
                            " [InvoiceSource], [InvoiceType], [InvoiceStatus], [IsPositiveInvoice] ," &
                            " [InvoiceRiskLevel], [Issuer], [Remark] ," &
                            " [TItem_name], [JXCodeName],[K_GrossProfit])" &
                            " VALUES" &
                            " (@InvoiceCode, @InvoiceNumber, @DigitalInvoiceNumber, @WldwTaxID, @WldwName ," &
                            " @InvoiceDate, @TaxClassificationCode, @SpecificBusinessType ," &
                            " @GoodsOrTaxableService, @SpecificationModel, @Unit ," &
                            " @R_Quantity, @R_UnitPrice, @R_Amount, @R_TaxRate, @R_TaxAmount, @R_TotalAmount ," &
                            " @C_Quantity, @C_UnitPrice, @C_Amount, @C_TaxRate, @C_TaxAmount, @C_TotalAmount ," &
                            " @K_Quantity, @K_UnitPrice, @K_Amount, @K_TaxRate, @K_TaxAmount, @K_TotalAmount ," &
                            " @InvoiceSource, @InvoiceType, @InvoiceStatus, @IsPositiveInvoice ," &
                            " @InvoiceRiskLevel, @Issuer, @Remark ," &
                            " @TItem_name, @JXCodeName,@K_GrossProfit)"
                        param = New SQLiteParameter() {
                            New SQLiteParameter("@InvoiceCode", dtb.Rows(n)("InvoiceCode").ToString()),
                            New SQLiteParameter("@InvoiceNumber", dtb.Rows(n)("InvoiceNumber").ToString()),
                            New SQLiteParameter("@DigitalInvoiceNumber", dtb.Rows(n)("DigitalInvoiceNumber").ToString()),
                            New SQLiteParameter("@WldwTaxID", dtb.Rows(n)("BuyerTaxID").ToString()),
                            New SQLiteParameter("@WldwName", dtb.Rows(n)("BuyerName").ToString()),
                            New SQLiteParameter("@InvoiceDate", dtb.Rows(n)("InvoiceDate").ToString()),
                            New SQLiteParameter("@TaxClassificationCode", dtb.Rows(n)("TaxClassificationCode").ToString()),
                            New SQLiteParameter("@SpecificBusinessType", dtb.Rows(n)("SpecificBusinessType").ToString()),
                            New SQLiteParameter("@GoodsOrTaxableService", dtb.Rows(n)("GoodsOrTaxableService").ToString()),
                            New SQLiteParameter("@SpecificationModel", dtb.Rows(n)("SpecificationModel").ToString()),
                            New SQLiteParameter("@Unit", dtb.Rows(n)("Unit").ToString()),
                            New SQLiteParameter("@R_Quantity", 0),
                            New SQLiteParameter("@R_UnitPrice", 0),
                            New SQLiteParameter("@R_Amount", 0),
                            New SQLiteParameter("@R_TaxRate", ""),
                            New SQLiteParameter("@R_TaxAmount", 0),
                            New SQLiteParameter("@R_TotalAmount", 0),
                            New SQLiteParameter("@C_Quantity", dtb.Rows(n)("Quantity")),
                            New SQLiteParameter("@C_UnitPrice", dtb.Rows(n)("UnitPrice")),
                            New SQLiteParameter("@C_Amount", dtb.Rows(n)("Amount")),
                            New SQLiteParameter("@C_TaxRate", dtb.Rows(n)("TaxRate").ToString()),
                            New SQLiteParameter("@C_TaxAmount", dtb.Rows(n)("TaxAmount")),
                            New SQLiteParameter("@C_TotalAmount", dtb.Rows(n)("TotalAmount")),
                            New SQLiteParameter("@K_Quantity", k_qua),
                            New SQLiteParameter("@K_UnitPrice", k_unitp),
                            New SQLiteParameter("@K_Amount", k_je),
                            New SQLiteParameter("@K_TaxRate", 0),
                            New SQLiteParameter("@K_TaxAmount", k_tax),
                            New SQLiteParameter("@K_TotalAmount", k_total),
                            New SQLiteParameter("@InvoiceSource", dtb.Rows(n)("InvoiceSource").ToString()),
                            New SQLiteParameter("@InvoiceType", dtb.Rows(n)("InvoiceType").ToString()),
                            New SQLiteParameter("@InvoiceStatus", dtb.Rows(n)("InvoiceStatus").ToString()),
                            New SQLiteParameter("@IsPositiveInvoice", dtb.Rows(n)("IsPositiveInvoice").ToString()),
                            New SQLiteParameter("@InvoiceRiskLevel", dtb.Rows(n)("InvoiceRiskLevel").ToString()),
                            New SQLiteParameter("@Issuer", dtb.Rows(n)("Issuer").ToString()),
                            New SQLiteParameter("@Remark", dtb.Rows(n)("Remark").ToString()),
                            New SQLiteParameter("@TItem_name", goodsname),
                            New SQLiteParameter("@JXCodeName", dtb.Rows(n)("JXCodeName").ToString()),
                            New SQLiteParameter("@K_GrossProfit", k_GrossProfit)
                        }
                End Select
                ' The ledger row is inserted before the invoice is marked, so if the insert
                ' throws, the invoice stays unmarked and is selected again on the next call.
                DbHelper.conOpen()
                DbHelper.ExecuteCommand(strsql, param)

                DbHelper.conOpen()
                '已处理的发票进行标记jxcrktype=1
                Dim invoiceId As Integer = dtb.Rows(n)("ID")
                strsql = "UPDATE  Invoices  SET  JXCrkType = 1 WHERE id = @ID "
                param = New SQLiteParameter() {
                    New SQLiteParameter("@ID", invoiceId)
                }
                DbHelper.ExecuteCommand(strsql, param)

                i += 1
                ' In VB, / divides as floating point before CInt rounds, so with m = 3 the bar
                ' shows 33, 67 and 100.
                Dim jd As Integer = CInt(i / m * 100)
                ' Invoke runs the assignment on the thread that owns the progress bar, which the
                ' control requires when JXCJS runs on a worker thread.
                ToolSta_jdt.Invoke(New Action(Sub() ToolSta_jdt.Value = jd))
            Next
            DbHelper.conClose()
        Catch ex As Exception
            ' Invoices posted before the failure keep their ledger rows and marks, while invoices
            ' not yet reached stay pending for a later call.
            DbHelper.conClose()
            MsgBox(ex.Message)
            Return
        End Try

    End Sub

End Class
