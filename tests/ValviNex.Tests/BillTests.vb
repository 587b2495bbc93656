Imports System.IO
Imports OfficeOpenXml

''' <summary>Bills in Frm_faPiao: new purchase and sales bills, viewing and editing, printing.</summary>
Public Class BillTests

    ''' <summary>
    ''' Opens the page behind the button, finds the link by name anywhere in its controls (Single
    ''' throws unless exactly one matches) and returns the bill that link opens.
    ''' </summary>
    Private Shared Function NewBill(main As Frm_Main, page As Button, link As String) As Frm_faPiao
        Return OpenLink(main, OpenPage(Of Form)(main, page).Controls.Find(link, True).Single())
    End Function

    ''' <summary>
    ''' Opens a stored invoice as Frm_FPMX's double-click does: the digital number comes first and
    ''' the paper number is optional, so Open(main, "FP-7") finds by digital number and Open(main,
    ''' "", "00012345") by paper number.
    ''' </summary>
    Private Shared Function Open(main As Frm_Main, number As String, Optional paper As String = "") As Frm_faPiao
        Dim bill As New Frm_faPiao With {.AddEdit = "E", .fp_ptcode = paper, .fp_sdcode = number}
        Frm_Show(bill, "发票", main.TabControl)
        Return bill
    End Function

    ''' <summary>Types into a cell and leaves it, as a user does (the grid edits on enter).</summary>
    Private Shared Sub Edit(grid As DataGridView, row As Integer, column As Integer, text As String)
        ' The cell is made current before BeginEdit so the edit box opens on it; EndEdit commits
        ' the text and runs the grid's end-edit handling.
        grid.CurrentCell = grid.Rows(row).Cells(column)
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        grid.EndEdit()
    End Sub

    ''' <summary>Types a line: name, unit, quantity, price and rate.</summary>
    Private Shared Sub Type(bill As Frm_faPiao, row As Integer, ParamArray cells() As String)
        ' Texts go to columns 0, 2, 3, 4 and 6 by position, leaving column 1 blank and columns 5
        ' and 7 for the bill to compute; fewer than five texts throws.
        For Each c In {0, 2, 3, 4, 6}.Select(Function(column, i) (column, cells(i)))
            Edit(bill.DbGrid, row, c.column, c.Item2)
        Next
    End Sub

    <Fact>
    Public Sub New_purchase_bill_computes_checks_saves_and_locks()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   ' The seller names overlap, "供应商甲乙" containing "供应商甲", so picking the shorter
                   ' name must still give its own tax ID.
                   Import(Purchase, Line(Purchase, "FP-1", "2024-05-01", "供应商甲乙", "商品X", 1, 1), Line(Purchase, "FP-2", "2024-05-01", "供应商甲", "商品X", 1, 1))
                   Dim bill = NewBill(main, main.Button1, "LKLb_Cgfkgl")
                   Assert.Equal("进项发票", bill.Cmb_jxfplx.Text)
                   Assert.StartsWith("J", bill.Tbox_fphm.Text)

                   ' Save checks the buyer, then the seller, then the lines, showing one message
                   ' at each step, so each assertion below fills in one more part.
                   bill.Btn_Save.PerformClick()
                   Assert.Contains("请输入购货方名称和识别号！", Messages)
                   bill.Tbox_gfmc.Text = "本公司" : bill.Tbox_gfsbh.Text = "TAX-本公司"
                   bill.Btn_Save.PerformClick()
                   Assert.Contains("请输入销货方名称和识别号！", Messages)
                   ' The seller's own tax ID, not that of a party whose name holds his.
                   bill.Tbox_xfmc.SelectedItem = "供应商甲"
                   Assert.Equal("TAX-供应商甲", bill.Tbox_xfsbh.Text)
                   bill.Btn_Save.PerformClick()
                   Assert.Contains("表格信息不完善！", Messages)

                   Type(bill, 0, "商品A", "个", "2", "100", "13")
                   ' With row 0 current, Menu_Add puts a new line at row 1 and the totals row
                   ' moves to row 2.
                   bill.DbGrid.CurrentCell = bill.DbGrid.Rows(0).Cells(0)
                   bill.Menu_Add.PerformClick()
                   Type(bill, 1, "商品B", "个", "1", "50", "13")
                   ' Row 0: 2 × 100 gives amount 200, the rate shows as 13%, and tax is 200 × 13%
                   ' = 26.
                   Assert.Equal({"200", "13%", "26"}, {5, 6, 7}.Select(Function(c) bill.DbGrid.Rows(0).Cells(c).Value.ToString()))
                   ' Totals row: quantity 2 + 1 = 3, amount 200 + 50 = 250, tax 26 + 6.5 = 32.5,
                   ' and 250 + 32.5 = 282.5 in figures and in capitals.
                   Assert.Equal({"3", "250", "32.5"}, {3, 5, 7}.Select(Function(c) bill.DbGrid.Rows(2).Cells(c).Value.ToString()))
                   Assert.Equal("282.5", bill.Tbox_TotalXx.Text)
                   Assert.Equal("貳佰捌拾貳元伍角", bill.Tbox_TotalDX.Text)
                   ' An amount typed in gives the price and the tax.
                   Edit(bill.DbGrid, 1, 5, "60")
                   ' Amount 60 on quantity 1 gives price 60 and tax 60 × 13% = 7.8; the total
                   ' becomes 200 + 26 + 60 + 7.8 = 293.8.
                   Assert.Equal({"60", "7.8"}, {4, 7}.Select(Function(c) bill.DbGrid.Rows(1).Cells(c).Value.ToString()))
                   Assert.Equal("293.8", bill.Tbox_TotalXx.Text)

                   Dim number = bill.Tbox_fphm.Text
                   bill.Tbox_fphm.Text = ""
                   bill.Btn_Save.PerformClick()
                   Assert.Contains("请输入发票号！", Messages)
                   bill.Tbox_fphm.Text = number
                   ' A tax that is not a number stores no line at all, and the bill can be saved again.
                   ' (Set directly: Mono's grid refuses typed text in a cell that holds a number.)
                   bill.DbGrid.Rows(1).Cells(7).Value = "x"
                   bill.Btn_Save.PerformClick()
                   ' A count of 0 shows that neither line was written, not just the one with the
                   ' bad tax.
                   Assert.Equal(0L, Scalar("select count(*) from Invoices where DigitalInvoiceNumber = '" & number & "'"))
                   bill.DbGrid.Rows(1).Cells(7).Value = 7.8
                   bill.Btn_Save.PerformClick()
                   ' Each stored TotalAmount is amount plus tax: 200 + 26 = 226 and 60 + 7.8 =
                   ' 67.8.
                   Assert.Equal("进项发票 商品A 2 200 226|进项发票 商品B 1 60 67.8",
                                Scalar("select group_concat(JXCodeName || ' ' || TItem_name || ' ' || Quantity || ' ' || Amount || ' ' || TotalAmount, '|') from Invoices where DigitalInvoiceNumber = '" & number & "'"))
                   ' A successful save locks the bill: no second save and no more edits in the
                   ' grid.
                   Assert.False(bill.Btn_Save.Enabled)
                   Assert.True(bill.DbGrid.ReadOnly)

                   Dim empty = NewBill(main, main.Button1, "LKLb_Cgfkgl")
                   empty.DbGrid.CurrentCell = empty.DbGrid.Rows(0).Cells(0)
                   ' Deleting the only line while buyer and seller are filled leaves the missing
                   ' goods as the one check to fail.
                   empty.Menu_delrow.PerformClick()
                   empty.Tbox_gfmc.Text = "本公司" : empty.Tbox_gfsbh.Text = "1" : empty.Tbox_xfmc.Text = "供应商甲" : empty.Tbox_xfsbh.Text = "2"
                   empty.Btn_Save.PerformClick()
                   Assert.Contains("没有添加应税货物！", Messages)
               End Sub)
    End Sub

    ''' <summary>A spec left blank is listed by invoice management, and the bill reopens as stored.</summary>
    <Fact>
    Public Sub A_bill_with_a_blank_spec_is_listed_and_reopens_with_every_name()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Dim bill = NewBill(main, main.Button1, "LKLb_Cgfkgl")
                   bill.Tbox_gfmc.Text = "本公司" : bill.Tbox_gfsbh.Text = "TAX-本公司"
                   bill.Tbox_xfmc.Text = "供应商甲" : bill.Tbox_xfsbh.Text = "TAX-供应商甲"
                   Type(bill, 0, "Pipe Clamp", "个", "2", "100", "13")
                   bill.Btn_Save.PerformClick()

                   ' The invoice list, opened by LinkLabel45 and refreshed, must show the line
                   ' even though its spec column was never filled.
                   Dim list = CType(OpenLink(main, OpenPage(Of Frm_M_JX)(main, main.Button1).LinkLabel45), Frm_FPMX)
                   list.Btn_ref.PerformClick()
                   Assert.Equal({"Pipe Clamp"}, list.DbGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("货物或应税劳务名称").Value))
                   DoubleClickCell(list.DbGrid, 0)
                   Dim shown = CType(main.TabControl.SelectedTab.Controls(0), Frm_faPiao)
                   ' Pump lets pending window messages run, so an edit box opened after the
                   ' double-click would be in place before the check.
                   Pump()
                   Assert.False(shown.DbGrid.IsCurrentCellInEditMode, "an edit box covers a line")
                   Assert.Equal({"Pipe Clamp", "合计"}, shown.DbGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).FormattedValue))
               End Sub)
    End Sub

    <Fact>
    Public Sub New_sales_bill_from_the_sales_page_is_saved_as_a_sale()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Import(Sale, Line(Sale, "FP-1", "2024-05-01", "客户丙乙", "商品X", 1, 1), Line(Sale, "FP-2", "2024-05-01", "客户丙", "商品X", 1, 1))
                   ' LinkLabel2 on the sales page opens a new bill preset to sales, numbered from
                   ' "X".
                   Dim bill = NewBill(main, main.Button2, "LinkLabel2")
                   Assert.Equal("销项发票", bill.Cmb_jxfplx.Text)
                   Assert.StartsWith("X", bill.Tbox_fphm.Text)
                   ' The buyer's own tax ID, not that of a party whose name holds his.
                   bill.Tbox_gfmc.SelectedItem = "客户丙"
                   Assert.Equal("TAX-客户丙", bill.Tbox_gfsbh.Text)
                   bill.Tbox_xfmc.Text = "本公司" : bill.Tbox_xfsbh.Text = "TAX-本公司"
                   Type(bill, 0, "商品A", "个", "3", "20", "13")
                   bill.Btn_Save.PerformClick()
                   ' Amount 3 × 20 = 60 is stored with the buyer's name and tax ID.
                   Assert.Equal("销项发票 客户丙 TAX-客户丙 60", Scalar("select JXCodeName || ' ' || BuyerName || ' ' || BuyerTaxID || ' ' || Amount from Invoices where TItem_name = '商品A'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Edit_mode_shows_an_invoice_and_writes_changes_unless_posted()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Seed.Book()
                   Dim bill = Open(main, "", "00012345")
                   ' The seeded paper invoice: 5 × 22 = 110, tax 110 × 13% = 14.3, total 124.3.
                   Assert.Equal({"商品B", "个", "5", "22", "110", "13%", "14.3"}, {0, 2, 3, 4, 5, 6, 7}.Select(Function(c) bill.DbGrid.Rows(0).Cells(c).Value.ToString()))
                   Assert.Equal("124.3", bill.Tbox_TotalXx.Text)
                   Assert.Equal("供应商乙", bill.Tbox_xfmc.Text)

                   Edit(bill.DbGrid, 0, 2, "箱")
                   Edit(bill.DbGrid, 0, 3, "4")
                   ' Edits go straight to Invoices: the amount 110 stays and the price is worked
                   ' back as 110 / 4 = 27.5.
                   Assert.Equal("箱 4 27.5", Scalar("select Unit || ' ' || Quantity || ' ' || UnitPrice from Invoices where InvoiceNumber = '00012345'"))
                   Assert.Equal("4", bill.DbGrid.Rows(1).Cells(3).Value.ToString())
                   Edit(bill.DbGrid, 0, 3, "0")
                   ' Quantity 0 is stored, but the price keeps 27.5 rather than being worked from
                   ' a zero divisor.
                   Assert.Equal("0 27.5", Scalar("select Quantity || ' ' || UnitPrice from Invoices where InvoiceNumber = '00012345'"))

                   ' Leaves the cell for the next (which starts editing) and closes the tab: the tab strip stays whole.
                   bill.DbGrid.CurrentCell = bill.DbGrid.Rows(0).Cells(4)
                   bill.Btn_Close.PerformClick()
                   ' Selecting every remaining tab and drawing the tab control checks that
                   ' painting works after the removal; the test fails here only by an exception.
                   For i = main.TabControl.TabCount - 1 To 0 Step -1
                       main.TabControl.SelectTab(i)
                   Next
                   Using picture As New Bitmap(main.TabControl.Width, main.TabControl.Height)
                       main.TabControl.DrawToBitmap(picture, New Rectangle(Point.Empty, picture.Size))
                   End Using

                   Dim posted = Open(main, "FP-P1")
                   ' FP-P1 is posted, so unit, quantity and price are read-only.
                   Assert.True({2, 3, 4}.All(Function(c) posted.DbGrid.Columns(c).ReadOnly))
                   posted.DbGrid.CurrentCell = posted.DbGrid.Rows(0).Cells(2)
                   ' The end-edit event is raised directly, as read-only columns take no typing;
                   ' the refusal message appears and the stored unit stays "个".
                   Fire(posted.DbGrid, "OnCellEndEdit", New DataGridViewCellEventArgs(2, 0))
                   Assert.Contains("该发票已入库，不能无效！", Messages)
                   Assert.Equal("个", Scalar("select Unit from Invoices where DigitalInvoiceNumber = 'FP-P1'"))
               End Sub)
    End Sub

    <Fact>
    Public Sub Print_fills_the_template_in_the_Excel_stand_in()
        Ui.Run(Sub()
                   Dim main = LoginNewBook()
                   Import(Purchase, Line(Purchase, "FP-7", "2024-06-01", "供应商甲", "商品A", 2, 100),
                          Line(Purchase, "FP-7", "2024-06-01", "供应商甲", "商品B", 1, 50))
                   ' The preview is the template's name with ".preview.xlsx" in place of ".xlsx",
                   ' saved beside it; deleting it first keeps an old file from passing the test.
                   Dim preview = Path.Combine(Folder, "Invoices.preview.xlsx")
                   File.Delete(preview)
                   Open(main, "FP-7").Btn_Print.PerformClick()
                   Assert.Contains("打印预览已保存：" & preview, Messages)
                   Using package As New ExcelPackage(New FileInfo(preview))
                       Dim sheet = package.Workbook.Worksheets(1)
                       Dim text = Function(r As Integer, c As Integer) Convert.ToString(sheet.Cells(r, c).Value)
                       ' Header cells: type at A1, number at B5, date at H3, seller at A7 and
                       ' buyer at E7.
                       Assert.Equal({"进项发票", "FP-7", "2024-06-01", "供应商甲", "本公司"}, {text(1, 1), text(5, 2), text(3, 8), text(7, 1), text(7, 5)})
                       ' Lines start at row 10, one row each: 2 × 100 = 200, tax 26, total 226.
                       Assert.Equal({"商品A", "2", "200", "26", "226"}, {text(10, 1), text(10, 4), text(10, 6), text(10, 8), text(10, 9)})
                       Assert.Equal({"商品B", "1", "50", "6.5", "56.5"}, {text(11, 1), text(11, 4), text(11, 6), text(11, 8), text(11, 9)})
                       ' The totals row follows the last line: 2 + 1 = 3, 200 + 50 = 250, 26 + 6.5
                       ' = 32.5, 250 + 32.5 = 282.5.
                       Assert.Equal({"合计", "3", "250", "32.5", "282.5"}, {text(12, 1), text(12, 4), text(12, 6), text(12, 8), text(12, 9)})
                   End Using

                   Dim unsaved = NewBill(main, main.Button1, "LKLb_Cgfkgl")
                   unsaved.Btn_Print.PerformClick()
                   Assert.Contains("无数据，不能打印！", Messages)

                   ' Without its template the print shows why it failed.
                   Dim template = Path.Combine(Folder, "Invoices.xlsx")
                   File.Move(template, template & ".away")
                   Try
                       Dim shown = Messages.Count
                       Open(main, "FP-7").Btn_Print.PerformClick()
                       Assert.Equal(shown + 1, Messages.Count)
                   Finally
                       ' The template is moved back in Finally so later tests still find it even
                       ' when the assertion fails.
                       File.Move(template & ".away", template)
                   End Try
               End Sub)
    End Sub
End Class
