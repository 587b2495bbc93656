Imports System.Data.SQLite
Imports System.IO

''' <summary>The settings page: counts, products, merging, parties, batch rename, cancel posting, reset.</summary>
Public Class SettingsTests

    ''' <summary>Seed.Book, with 商品C on two unposted purchase lines.</summary>
    Private Shared Function BookWithC() As Frm_Main
        ' The 商品C lines are dated May and no posting follows, so 商品C stays unposted while 商品A and
        ' 商品B are posted.
        Dim main = LoginNewBook()
        Seed.Book()
        Import(Purchase, Line(Purchase, "FP-C1", "2024-05-01", "供应商甲", "商品C", 1, 10),
               Line(Purchase, "FP-C2", "2024-05-02", "供应商乙", "商品C", 2, 10))
        Return main
    End Function

    Private Shared Function Names(grid As DataGridView) As IEnumerable(Of String)
        ' ToString fails on an empty first cell, so every listed row must carry a name.
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString())
    End Function

    <Fact>
    Public Sub Settings_page_counts_customers_suppliers_and_items()
        Ui.Run(Sub()
                   Dim main = BookWithC()
                   Dim page = OpenPage(Of Frm_M_XT)(main, main.Button5)
                   ' Seed.Book yields one customer (客户丙) and two suppliers. With 商品C there are
                   ' three items, and the voided purchase adds no new party or item.
                   Assert.Equal("客户数量：(1)", page.LBXX_khsl.Text)
                   Assert.Equal("供应商数量：(2)", page.LBXX_gyssl.Text)
                   Assert.Equal("应税货物及商品数量：(3)", page.LBXX_Spsl.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Products_list_marks_unposted_names_searches_and_opens_the_merge_for_each_name()
        Ui.Run(Sub()
                   Dim main = BookWithC()
                   Dim products = CType(OpenLink(main, OpenPage(Of Frm_M_XT)(main, main.Button5).LKLB_Supgl), Frm_HPPP)
                   Assert.Equal({"商品A", "商品B", "商品C"}, Names(products.DbGrid))
                   ' Only 商品C, the one name without a posted line, is drawn in red.
                   Assert.Equal({False, False, True}, products.DbGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.ForeColor = Color.Red))
                   products.TextBox_quer.Text = "C"
                   products.Button_quer.PerformClick()
                   ' The search matches part of a name: "C" keeps only 商品C.
                   Assert.Equal({"商品C"}, Names(products.DbGrid))

                   ' The handler is set up before the double-click that brings the merge dialog
                   ' up, and it files 商品C's lines under 商品D.
                   Ui.When(Of Frm_TItem)(Sub(merge)
                                             Assert.Equal("商品C", merge.Tbox_itemname.Text)
                                             merge.TB_Combox.Text = "商品D"
                                             merge.Btn_BG.PerformClick()
                                         End Sub)
                   DoubleClickCell(products.DbGrid, 0)
                   ' The grid keeps its search "C", which 商品D does not match, so it stays empty
                   ' until refreshed.
                   Assert.Empty(Names(products.DbGrid))

                   products.Btn_ref.PerformClick()
                   ' The refresh drops the search, and 商品D takes 商品C's place.
                   Assert.Equal({"商品A", "商品B", "商品D"}, Names(products.DbGrid))
                   Dim shown = ""
                   Ui.When(Of Frm_TItem)(Sub(merge)
                                             shown = merge.Tbox_itemname.Text & ":" & merge.DbGridY.Rows.Count
                                             merge.Btn_Close.PerformClick()
                                         End Sub)
                   products.DbGrid.CurrentCell = products.DbGrid.Rows(1).Cells(0)
                   ' The second row is 商品B. Its dialog lists two lines, FP-P2 and the paper
                   ' invoice, and is closed without a change.
                   products.Btn_Drfp.PerformClick()
                   Assert.Equal("商品B:2", shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub Merge_renames_the_listed_invoices_and_refuses_same_or_posted_names()
        Ui.Run(Sub()
                   Dim main = BookWithC()
                   Dim products = CType(OpenLink(main, OpenPage(Of Frm_M_XT)(main, main.Button5).LKLB_Supgl), Frm_HPPP)
                   Ui.When(Of Frm_TItem)(Sub(merge)
                                             merge.TB_Combox.Text = "商品X"
                                             merge.Btn_BG.PerformClick()
                                             merge.Btn_Close.PerformClick()
                                         End Sub)
                   products.DbGrid.CurrentCell = products.DbGrid.Rows(0).Cells(0)
                   products.Btn_Drfp.PerformClick()
                   ' The first row is 商品A, which has posted lines, so moving it to another name is
                   ' refused.
                   Assert.Contains("该商品已经入库，不能再归类到其他商品去！", Messages)

                   ' Naming the same product is refused first. Then the second listed line is
                   ' removed and 商品B is picked from the list box, so only FP-C1 moves.
                   Ui.When(Of Frm_TItem)(Sub(merge)
                                             merge.TB_Combox.Text = "商品C"
                                             merge.Btn_BG.PerformClick()
                                             merge.DbGridY.CurrentCell = merge.DbGridY.Rows(1).Cells(0)
                                             merge.Menu_delrow.PerformClick()
                                             merge.TB_Combox.Text = ""
                                             merge.ListBox1.SelectedItem = "商品B"
                                             merge.Btn_BG.PerformClick()
                                         End Sub)
                   products.DbGrid.CurrentCell = products.DbGrid.Rows(2).Cells(0)
                   products.Btn_Drfp.PerformClick()
                   Assert.Contains("更新应税货物的名称是相同的，请重新选择.", Messages)
                   ' GoodsOrTaxableService keeps the invoice's own name while TItem_name holds the
                   ' product a line is filed under. That is why both 商品C lines are found.
                   Assert.Equal("FP-C1:商品B|FP-C2:商品C", Scalar("select group_concat(DigitalInvoiceNumber || ':' || TItem_name, '|') from Invoices where GoodsOrTaxableService = '商品C'"))
                   ' FP-C2 still carries 商品C, so 商品C stays in the list as the third row.
                   Assert.Equal({"商品A", "商品B", "商品C"}, Names(products.DbGrid))

                   Ui.When(Of Frm_TItem)(Sub(merge)
                                             merge.TB_Combox.Text = "商品E"
                                             merge.Btn_BG.PerformClick()
                                         End Sub)
                   products.DbGrid.CurrentCell = products.DbGrid.Rows(2).Cells(0)
                   products.Btn_Drfp.PerformClick()
                   ' 商品E is added to ar_item_info, and 商品C stays there even though no line is
                   ' filed under it now.
                   Assert.Equal("商品A,商品B,商品C,商品E", Scalar("select group_concat(item_name) from ar_item_info"))
                   Assert.Equal("商品E", Scalar("select TItem_name from Invoices where DigitalInvoiceNumber = 'FP-C2'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Parties_list_by_type_and_search_by_tax_ID_or_name()
        Ui.Run(Sub()
                   Dim main = BookWithC()
                   Dim parties = CType(OpenLink(main, OpenPage(Of Frm_M_XT)(main, main.Button5).LinkLabel2), Frm_SupCust)
                   ' Each row joins the first three cells: tax ID, name and party type. The IDs
                   ' are the "TAX-" plus name that Seed.Line builds.
                   Dim rows = Function() parties.DbGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value))
                   Assert.Equal({"TAX-供应商甲|供应商甲|供应商", "TAX-供应商乙|供应商乙|供应商", "TAX-客户丙|客户丙|客户"}, rows())
                   parties.TextBox_quer.Text = "TAX-客户"
                   ' The search also matches tax IDs: "TAX-客户" keeps the one customer.
                   parties.Button_quer.PerformClick()
                   Assert.Equal({"TAX-客户丙|客户丙|客户"}, rows())
                   parties.TextBox_quer.Text = "乙"
                   ' Enter runs the same search, and "乙" matches 供应商乙 by name.
                   Fire(parties.TextBox_quer, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                   Assert.Equal({"TAX-供应商乙|供应商乙|供应商"}, rows())
               End Sub)
    End Sub

    <Fact>
    Public Sub Batch_rename_moves_names_and_renames_the_unposted_ones()
        Ui.Run(Sub()
                   Dim main = BookWithC()
                   Dim rename = CType(OpenLink(main, OpenPage(Of Frm_M_XT)(main, main.Button5).LinkLabel4), Frm_ItemGL)
                   Assert.Equal({"商品A", "商品B", "商品C"}, Names(rename.DbGridY))
                   rename.DbGridY.ClearSelection()
                   rename.DbGridY.Rows(0).Selected = True
                   rename.DbGridY.Rows(1).Selected = True
                   ' The two selected names move to dbgridB. The double-click then moves 商品C, by
                   ' now the first row left.
                   rename.Btn_lTOr.PerformClick()
                   DoubleClickCell(rename.DbGridY, 0)
                   ' The test does not fix the order in which names arrive in dbgridB, so they are
                   ' compared sorted.
                   Assert.Equal({"商品A", "商品B", "商品C"}, Names(rename.dbgridB).OrderBy(Function(n) n))
                   rename.dbgridB.ClearSelection()
                   rename.dbgridB.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(0).Value = "商品B").Selected = True
                   ' 商品B goes back, leaving 商品A and 商品C in the list to rename.
                   rename.Btn_rTol.PerformClick()
                   Assert.Equal({"商品B"}, Names(rename.DbGridY))

                   rename.TB_Combox.Text = "商品Z"
                   ' Only names in dbgridB are renamed. Afterwards 商品C's lines read 商品Z, while
                   ' 商品A, which has posted lines, keeps its name.
                   rename.Btn_BG.PerformClick()
                   Assert.Contains("更新完成.", Messages)
                   ' The sorted subquery is what the alphabetical expected string relies on.
                   Assert.Equal("商品A,商品B,商品Z", Scalar("select group_concat(distinct TItem_name) from (select TItem_name from Invoices order by TItem_name)"))
                   Assert.Equal({"商品A", "商品B", "商品Z"}, Names(rename.DbGridY))
                   ' The moved list is emptied, and the new name is stored once in ar_item_info.
                   Assert.Equal(0, rename.dbgridB.Rows.Count)
                   Assert.Equal(1L, Scalar("select count(*) from ar_item_info where item_name = '商品Z'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Cancel_posting_removes_the_period_and_lets_it_post_again()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Seed.Book()
                   ' Of the posted lines, only FP-S1 is dated March, so cancelling March must keep
                   ' FP-P1 (January) and FP-P2 (February). Yes is queued before the click for the
                   ' confirmation.
                   Ui.When(Of Frm_qxrk)(Sub(cancel)
                                            cancel.DTP_Date1.Value = #3/1/2024#
                                            cancel.DTP_Date2.Value = #3/31/2024#
                                            Answers.Enqueue(DialogResult.Yes)
                                            cancel.Button_quer.PerformClick()
                                        End Sub)
                   ClickLink(OpenPage(Of Frm_M_XT)(main, main.Button5).LinkLabel5)
                   Assert.Contains("取消入库成功！", Messages)
                   Assert.Equal("FP-P1,FP-P2", Scalar("select group_concat(DigitalInvoiceNumber) from da_jxc_daysum"))
                   ' JXCrkType 0 is what the posting test reads as unposted, and the next Post
                   ' picks FP-S1 up again.
                   Assert.Equal(0L, Scalar("select JXCrkType from Invoices where DigitalInvoiceNumber = 'FP-S1'"))

                   Post(#3/31/2024#)
                   Assert.Equal("FP-P1,FP-P2,FP-S1", Scalar("select group_concat(DigitalInvoiceNumber) from da_jxc_daysum"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Reset_empties_the_ticked_tables_only_after_yes()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Seed.Book()
                   ' Row counts of items, invoices, posted lines and parties, joined in that
                   ' order.
                   Dim counts = Function() String.Join(",", {"ar_item_info", "Invoices", "da_jxc_daysum", "ar_supcustvip"}.Select(Function(t) Scalar("select count(*) from " & t)))
                   Ui.When(Of Frm_XTCZ)(Sub(reset)
                                            reset.Chk_JX.Checked = True
                                            ' No answer is queued for this first click. The
                                            ' invoices still hold all five lines at the end, so
                                            ' nothing was emptied without a Yes.
                                            reset.Button_quer.PerformClick()
                                            reset.Chk_JX.Checked = False
                                            reset.Chk_SP.Checked = True
                                            reset.Chk_wldw.Checked = True
                                            Answers.Enqueue(DialogResult.Yes)
                                            ' With Yes queued and only the item and party boxes
                                            ' ticked, those two tables empty. The five invoice
                                            ' lines and three posted lines stay, giving 0,5,3,0.
                                            reset.Button_quer.PerformClick()
                                            reset.Button1.PerformClick()
                                        End Sub)
                   Dim page = OpenPage(Of Frm_M_XT)(main, main.Button5)
                   ClickLink(page.LinkLabel6)
                   Assert.Contains("系统已重置数据！", Messages)
                   Assert.Equal("0,5,3,0", counts())

                   ' A book that another program holds: the error is shown, and nothing is deleted.
                   Using other As New SQLiteConnection("Data Source=" & Path.Combine(Folder, "data", "测试账套"))
                       other.Open()
                       ' A transaction left open on a second connection keeps the book busy while
                       ' the reset runs.
                       other.BeginTransaction()
                       Ui.When(Of Frm_XTCZ)(Sub(reset)
                                                reset.Chk_KC.Checked = True
                                                Answers.Enqueue(DialogResult.Yes)
                                                reset.Button_quer.PerformClick()
                                                reset.Button1.PerformClick()
                                            End Sub)
                       Dim shown = Messages.Count
                       ClickLink(page.LinkLabel6)
                       ' Exactly two further messages appear for this reset.
                       Assert.Equal(shown + 2, Messages.Count)
                   End Using
                   ' The counts are read after the second connection is disposed, and the three
                   ' rows of da_jxc_daysum are still there.
                   Assert.Equal("0,5,3,0", counts())
               End Sub)
    End Sub
End Class
