''' <summary>The purchase and sales pages: counts, links, Excel import and invoice management.</summary>
Public Class PurchaseSalesTests

    <Fact>
    Public Sub Purchase_page_counts_the_book_and_opens_its_screens()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Seed.Book()
                   Dim jx = OpenPage(Of Frm_M_JX)(main, main.Button1)
                   ' The counts come from Seed.Book: two posted digital, one paper, three digital
                   ' and no posted paper purchase invoices.
                   Assert.Equal("入库的数电进项发票数量：(2)张", jx.LBXX_jxfprksd.Text)
                   Assert.Equal("取得的纸质进项发票数量：(1)张", jx.LBXX_jxfpz.Text)
                   Assert.Equal("取得的数电进项发票数量：(3)张", jx.LBXX_jxfpsd.Text)
                   Assert.Equal("入库的纸质进项发票数量：(0)张", jx.LBXX_jxfprk.Text)

                   ' Assert.IsType checks the exact type, so this link must open Frm_JXFP itself,
                   ' not Frm_XXFP.
                   Assert.IsType(Of Frm_JXFP)(OpenLink(main, jx.LkLb_Cgls))
                   Assert.Equal("进项发票", OpenLink(main, jx.LinkLabel45).Tag)
                   Assert.Equal("进项发票", CType(OpenLink(main, jx.LKLb_Cgfkgl), Frm_faPiao).Cmb_jxfplx.Text)
                   For Each link In {jx.LinkLabel21, jx.LinkLabel24, jx.LinkLabel25}
                       Assert.IsType(Of Frm_Report)(OpenLink(main, link))
                   Next
                   ' Tab titles appear in the order the links were opened; Skip(1) leaves out the
                   ' first tab page and Trim ignores padding around the titles.
                   Assert.Equal({"进项发票导入", "进项发票查询", "发票", "采购明细表", "采购汇总表（商品）", "采购汇总表（单位）"},
                                main.TabControl.TabPages.Cast(Of TabPage).Skip(1).Select(Function(t) t.Text.Trim()))
               End Sub)
    End Sub

    <Fact>
    Public Sub Sales_page_counts_the_book_and_opens_its_screens()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Seed.Book()
                   Dim xx = OpenPage(Of Frm_M_XX)(main, main.Button2)
                   ' Seed.Book holds one posted digital sales invoice and no paper ones.
                   Assert.Equal("入库的数电销项发票数量：(1)张", xx.LBXX_xxfprkdp.Text)
                   Assert.Equal("取得的纸质销项发票数量：(0)张", xx.LBXX_xxfpzp.Text)
                   Assert.Equal("取得的数电销项发票数量：(1)张", xx.LBXX_xxfpdp.Text)
                   Assert.Equal("入库的纸质销项发票数量：(0)张", xx.LBXX_xxfprkzp.Text)

                   ' The sales import link must give the Frm_XXFP subclass, which saves as sales
                   ' invoices with buyers.
                   Assert.IsType(Of Frm_XXFP)(OpenLink(main, xx.LkLb_Cgls))
                   Assert.Equal("销项发票", OpenLink(main, xx.LinkLabel45).Tag)
                   Assert.Equal("销项发票", CType(OpenLink(main, xx.LinkLabel2), Frm_faPiao).Cmb_jxfplx.Text)
                   For Each link In {xx.LinkLabel21, xx.LinkLabel24, xx.LinkLabel25}
                       Assert.IsType(Of Frm_Report)(OpenLink(main, link))
                   Next
                   Assert.Equal({"销项发票导入", "销项发票查询", "发票", "销售明细表", "销售汇总表（商品）", "销售汇总表（单位）"},
                                main.TabControl.TabPages.Cast(Of TabPage).Skip(1).Select(Function(t) t.Text.Trim()))
               End Sub)
    End Sub

    <Fact>
    Public Sub Purchase_import_stores_lines_items_and_sellers()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Dim import = CType(OpenLink(main, OpenPage(Of Frm_M_JX)(main, main.Button1).LkLb_Cgls), Frm_JXFP)
                   ' Three lines on two invoices, with 商品A bought twice from different sellers.
                   PickFile(Sheet("进项", Line(Purchase, "FP-1", "2024-05-01", "供应商甲", "商品A", 3, 10),
                                  Line(Purchase, "FP-1", "2024-05-01", "供应商甲", "商品B", 1, 50),
                                  Line(Purchase, "FP-2", "2024-05-02", "供应商乙", "商品A", 2, 11)))
                   import.Btn_Drfp.PerformClick()
                   Assert.Equal(3, import.DbGrid.Rows.Count)
                   ' The message for unregistered use names a 500-row limit; the three rows still
                   ' all load.
                   Assert.Contains(Messages, Function(m) m.StartsWith("该软件还没有注册,只能导入500条数据"))
                   import.Btn_Save.PerformClick()

                   Assert.Equal("进项发票:商品A,进项发票:商品B,进项发票:商品A", Scalar("select group_concat(JXCodeName || ':' || TItem_name) from Invoices"))
                   ' Quantities 3 + 1 + 2 = 6 show every line was saved.
                   Assert.Equal(6D, Convert.ToDecimal(Scalar("select sum(Quantity) from Invoices")))
                   ' 商品A appears on two lines but is stored once as an item.
                   Assert.Equal("商品A,商品B", Scalar("select group_concat(item_name) from ar_item_info"))
                   ' Each seller is stored once, with its tax ID as sub_no and "SUP" as cust_code.
                   Assert.Equal("TAX-供应商甲:供应商甲:SUP,TAX-供应商乙:供应商乙:SUP", Scalar("select group_concat(sub_no || ':' || sup_name || ':' || cust_code) from ar_supcustvip"))

                   Dim bad = Line(Purchase, "FP-3", "2024-05-03", "供应商丙", "商品C", 1, 1)
                   ' Column 14 of the line gets text that is not a number, which makes the whole
                   ' save fail.
                   bad(14) = "一"
                   import.Btn_Clear.PerformClick()
                   PickFile(Sheet("进项错误", bad))
                   import.Btn_Drfp.PerformClick()
                   import.Btn_Save.PerformClick()
                   Assert.Contains("导入进项发票错误，请检查原始数据是否符合导入条件。", Messages)
                   ' The counts stay at 3 lines and 2 sellers, so neither the bad line nor its
                   ' seller 供应商丙 was stored.
                   Assert.Equal(3L, Scalar("select count(*) from Invoices"))
                   Assert.Equal(2L, Scalar("select count(*) from ar_supcustvip"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Sales_import_stores_lines_and_buyers()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Dim import = CType(OpenLink(main, OpenPage(Of Frm_M_XX)(main, main.Button2).LkLb_Cgls), Frm_XXFP)
                   PickFile(Sheet("销项", Line(Sale, "FP-S1", "2024-05-01", "客户丙", "商品A", 3, 15),
                                  Line(Sale, "FP-S2", "2024-05-02", "客户丁", "商品A", 1, 15)))
                   import.Btn_Drfp.PerformClick()
                   import.Btn_Save.PerformClick()

                   Assert.Equal("销项发票:商品A,销项发票:商品A", Scalar("select group_concat(JXCodeName || ':' || TItem_name) from Invoices"))
                   ' Buyers are stored as parties with "CUST", the value Frm_XXFP passes.
                   Assert.Equal("TAX-客户丙:客户丙:CUST,TAX-客户丁:客户丁:CUST", Scalar("select group_concat(sub_no || ':' || sup_name || ':' || cust_code) from ar_supcustvip"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Invoice_management_lists_searches_opens_and_filters_each_kind()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Seed.Book()
                   ' Each tuple holds the page button, the kind, the lines in 2024, a search text,
                   ' the lines it matches and a digital number to filter on.
                   For Each kind In {(main.Button1, Purchase, 4, "供应商乙", 2, "FP-P1"), (main.Button2, Sale, 1, "客户丙", 1, "FP-S1")}
                       Dim link = If(kind.Item2 = Purchase, OpenPage(Of Frm_M_JX)(main, kind.Item1).LinkLabel45, OpenPage(Of Frm_M_XX)(main, kind.Item1).LinkLabel45)
                       Dim list = CType(OpenLink(main, link), Frm_FPMX)
                       ' The dates are set explicitly so the 2024 seed lines fall in range
                       ' whatever day the test runs.
                       list.DTP_Date1.Value = #1/1/2024#
                       list.DTP_Date2.Value = #12/31/2024#
                       list.Button_quer.PerformClick()
                       Assert.Equal(kind.Item3, list.DbGrid.Rows.Count)
                       list.DTP_Date2.Value = #1/31/2024#
                       list.Button_quer.PerformClick()
                       ' Ending the range on 31 January must drop at least one line, proving the
                       ' end date reaches the query.
                       Assert.True(list.DbGrid.Rows.Count < kind.Item3, kind.Item2 & " in January")
                       list.DTP_Date2.Value = #12/31/2024#
                       list.TextBox_quer.Text = kind.Item4
                       ' Enter in the search box runs the same query as the button.
                       Fire(list.TextBox_quer, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                       Assert.Equal(kind.Item5, list.DbGrid.Rows.Count)
                       ' Refresh clears the search, so all lines are back before the column
                       ' filter.
                       list.Btn_ref.PerformClick()

                       Dim grid = list.DbGrid
                       Dim column = grid.Columns("数电票号码").Index
                       ' A left click on the 数电票号码 header brings up the one combo box on the grid;
                       ' choosing a number hides every row with another number.
                       Fire(grid, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(column, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                       grid.Controls.OfType(Of ComboBox).Single().SelectedItem = kind.Item6
                       Dim shown = grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).ToList()
                       Assert.Equal({kind.Item6}, shown.Select(Function(r) r.Cells(column).Value))

                       DoubleClickCell(grid, shown(0).Index)
                       Dim bill = CType(main.TabControl.SelectedTab.Controls(0), Frm_faPiao)
                       Assert.Equal(kind.Item6, bill.Tbox_fphm.Text)
                       ' The bill holds one line plus the 合计 row, and its total equals the list's
                       ' 价税合计 for that line.
                       Assert.Equal(2, bill.DbGrid.Rows.Count)
                       Assert.Equal("合计", bill.DbGrid.Rows(1).Cells(0).Value)
                       Assert.Equal(Convert.ToDecimal(shown(0).Cells("价税合计").Value), Convert.ToDecimal(bill.Tbox_TotalXx.Text))
                   Next
               End Sub)
    End Sub
End Class
