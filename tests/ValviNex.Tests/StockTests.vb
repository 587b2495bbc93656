''' <summary>The stock page: counts, links, posting invoices to stock and the posted invoices.</summary>
Public Class StockTests

    ''' <summary>
    ''' OpenPage returns only once every LBXX_ label has left its designed text, so the counts below
    ''' are read after they have been filled.
    ''' </summary>
    <Fact>
    Public Sub Stock_page_counts_the_book_and_opens_its_screens()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Seed.Book()
                   Dim kc = OpenPage(Of Frm_M_KC)(main, main.Button3)
                   ' These values come from Seed.Book: 11 units in stock worth 160 before tax,
                   ' with invoices posted through 2024-03-05.
                   Assert.Equal("库存数量：(11)", kc.LBXX_kcsl.Text)
                   Assert.Equal("库存金额（不含税）：(160)", kc.LBXX_kcje.Text)
                   Assert.Equal("发票已入库至：(2024-03-05)", kc.LBXX_Fprksj.Text)

                   ' OpenLink returns the form in the newly selected tab, so each type check
                   ' proves which screen the link opens.
                   Assert.IsType(Of Frm_yljxc)(OpenLink(main, kc.LkLb_Cgls))
                   Assert.IsType(Of Frm_JXCKC)(OpenLink(main, kc.LKLb_Cgrkd))
                   Assert.IsType(Of Frm_jxccxwrk)(OpenLink(main, kc.LinkLabel2))
                   ' The ten remaining links all open the shared report form; the tab titles
                   ' checked below tell them apart.
                   For Each link In {kc.LinkLabel21, kc.LinkLabel24, kc.LinkLabel1, kc.LinkLabel9, kc.LinkLabel3, kc.LinkLabel4, kc.LinkLabel5, kc.LinkLabel6, kc.LinkLabel7, kc.LinkLabel8}
                       Assert.IsType(Of Frm_Report)(OpenLink(main, link))
                   Next
                   ' Skip(1) drops the page the login opened; the other 13 titles follow the order
                   ' of the clicks, 3 screens then 10 reports, trimmed before comparing.
                   Assert.Equal({"发票入库", "入库发票管理", "未入库库存余额表", "库存余额表", "进销存流水", "库存加权余额表", "原始未入库库存余额表",
                                 "采购明细表", "采购汇总表（商品）", "采购汇总表（单位）", "销售明细表", "销售汇总表（商品）", "销售汇总表（单位）"},
                                main.TabControl.TabPages.Cast(Of TabPage).Skip(1).Select(Function(t) t.Text.Trim()))
               End Sub)
    End Sub

    <Fact>
    Public Sub Posting_keeps_running_balances_and_posts_each_invoice_once()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   ' FP-9 is voided and FP-3 falls after the cutoff set below, so neither may be
                   ' listed or posted.
                   Import(Purchase, Line(Purchase, "FP-1", "2024-01-10", "供应商甲", "商品A", 10, 10),
                          Line(Purchase, "FP-2", "2024-01-20", "供应商甲", "商品A", 5, 12),
                          Line(Purchase, "FP-9", "2024-01-21", "供应商甲", "商品A", 1, 10, "已作废"),
                          Line(Purchase, "FP-3", "2024-03-01", "供应商甲", "商品A", 1, 10))
                   Import(Sale, Line(Sale, "FP-4", "2024-01-25", "客户丙", "商品A", 5, 16))
                   Dim posting = CType(OpenLink(main, OpenPage(Of Frm_M_KC)(main, main.Button3).LkLb_Cgls), Frm_yljxc)
                   posting.DTP_Date1.Value = #1/31/2024#
                   Assert.Equal({"FP-1", "FP-2", "FP-4"}, posting.DbGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("数电票号码").Value))

                   posting.Btn_rk.PerformClick()
                   Assert.Equal(0, posting.DbGrid.Rows.Count)
                   ' One day-sum row per posted invoice, at weighted average cost: FP-1 gives 10
                   ' at 10 = 100; FP-2 adds 5 at 12, so 15 worth 160 and 160/15 = 10.67; FP-4
                   ' sells 5 at that cost, leaving 10 worth 106.67, profit 5×16 − 53.33 = 26.67.
                   Assert.Equal("10.00 10.00 100.00 0.00|15.00 10.67 160.00 0.00|10.00 10.67 106.67 26.67",
                                Scalar("select group_concat(printf('%.2f %.2f %.2f %.2f', K_Quantity, K_UnitPrice, K_Amount, K_GrossProfit), '|') from (select * from da_jxc_daysum order by flow_id)"))
                   ' JXCrkType = 1 marks the invoices that were posted.
                   Assert.Equal("FP-1,FP-2,FP-4", Scalar("select group_concat(DigitalInvoiceNumber) from Invoices where JXCrkType = 1"))

                   posting.Btn_rk.PerformClick()
                   ' A second post finds nothing unposted, so the day sums still hold the same 3
                   ' rows.
                   Assert.Equal(3L, Scalar("select count(*) from da_jxc_daysum"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Posted_invoices_narrow_by_period_and_search()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Seed.Book()
                   Dim posted = CType(OpenLink(main, OpenPage(Of Frm_M_KC)(main, main.Button3).LKLb_Cgrkd), Frm_JXCKC)
                   ' Across all of 2024 the seeded book lists 3 posted invoices; ending the range
                   ' at 29 February leaves 2.
                   posted.DTP_Date1.Value = #1/1/2024#
                   posted.DTP_Date2.Value = #12/31/2024#
                   posted.Button_quer.PerformClick()
                   Assert.Equal(3, posted.DbGrid.Rows.Count)
                   posted.DTP_Date2.Value = #2/29/2024#
                   posted.Button_quer.PerformClick()
                   Assert.Equal(2, posted.DbGrid.Rows.Count)
                   ' The search narrows within the current date range, which still ends on 29
                   ' February.
                   posted.TextBox_quer.Text = "供应商乙"
                   posted.Button_quer.PerformClick()
                   Assert.Equal({"FP-P2"}, posted.DbGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("数电票号码").Value))
               End Sub)
    End Sub
End Class
