''' <summary>The reports of Mod_Report in Frm_Report, on the book of Seed.Book.</summary>
Public Class ReportTests

    ''' <summary>Runs a report sub and shows the whole of 2024 with the given search text.</summary>
    Private Shared Function Show(report As Action, Optional search As String = "", Optional first As Date = #1/1/2024#, Optional last As Date = #12/31/2024#) As Frm_Report
        report()
        ' The report form is taken as the first control of the main window's selected tab, so the
        ' report sub must leave its new page selected; assigning any other control to a Frm_Report
        ' fails at run time.
        Dim form As Frm_Report = MainForm().TabControl.SelectedTab.Controls(0)
        form.DTP_Date1.Value = first
        form.DTP_Date2.Value = last
        form.TextBox_quer.Text = search
        ' The dates and search text are set before the query click, which is what reads them. The
        ' defaults give the whole of 2024 with no search.
        form.Button_quer.PerformClick()
        Return form
    End Function

    Private Shared Function Rows(form As Frm_Report) As List(Of DataGridViewRow)
        Return form.DbGrid.Rows.Cast(Of DataGridViewRow).ToList()
    End Function

    Private Shared Function IsTotal(row As DataGridViewRow) As Boolean
        ' String.Equals(Object) is false for Nothing, DBNull and any non-string value. So a row
        ' counts as a total only when some cell holds exactly one of the two labels.
        Return row.Cells.Cast(Of DataGridViewCell).Any(Function(c) "合计".Equals(c.Value) OrElse "汇总".Equals(c.Value))
    End Function

    ''' <summary>The total row's value in the column, after checking that it is the sum of the rows above.</summary>
    Private Shared Function Total(form As Frm_Report, column As String) As Decimal
        Dim all = Rows(form)
        ' Single throws when the grid has no total row or more than one, so a report that loses or
        ' repeats its total fails before any sum is read.
        Dim totalRow = all.Single(AddressOf IsTotal)
        ' Empty cells are skipped rather than counted as zero, and every other row is added. For
        ' cgmxb over 2024, the 入库数量 rows 10, 5 and 5 give 20.
        Dim sum = all.Where(Function(r) Not IsTotal(r) AndAlso Not IsDBNull(r.Cells(column).Value)).Sum(Function(r) Convert.ToDecimal(r.Cells(column).Value))
        Dim value = Convert.ToDecimal(totalRow.Cells(column).Value)
        ' A difference under one cent is accepted, so per-row rounding to two places cannot fail
        ' the check.
        Assert.True(Math.Abs(sum - value) < 0.01D, $"{column}: rows add up to {sum}, total says {value}")
        ' Rounding lets callers compare with written decimals such as 350.3, which is 113 + 113 +
        ' 124.3.
        Return Math.Round(value, 2)
    End Function

    <Fact>
    Public Sub Every_report_totals_its_rows()
        Ui.Run(Sub()
                   LoginNewBook()
                   Seed.Book()
                   ' These figures follow from Seed.Book. Stock of 11 is 商品A's 10 bought less 4
                   ' sold, plus 商品B's 5, worth 6 × 10 + 100 = 160. The figures 16, 270 and 310
                   ' also count the unposted paper invoice (5 pieces, 110). The 15 and 26 of
                   ' cgmxbrk count only the two posted purchases. No figure counts the voided
                   ' line.
                   Dim expected = New(Report As Action, Column As String, Value As Decimal)() {
                       (AddressOf Mod_Report.kccx, "库存数量", 11), (AddressOf Mod_Report.kccx, "库存金额", 160),
                       (AddressOf Mod_Report.qjjqkc, "本期入库金额", 200), (AddressOf Mod_Report.qjjqkc, "本期出库数量", 4),
                       (AddressOf Mod_Report.qjjqkc, "期末库存数量", 11), (AddressOf Mod_Report.qjjqkc, "期末库存金额", 160),
                       (AddressOf Mod_Report.qjjqkcwrk, "库存数量", 16), (AddressOf Mod_Report.qjjqkcwrk, "出库毛利", 20),
                       (AddressOf Mod_Report.qjjqkcwrk, "库存金额", 270),
                       (AddressOf Mod_Report.qjjqkcwrkys, "入库金额", 310), (AddressOf Mod_Report.qjjqkcwrkys, "出库成本", 40),
                       (AddressOf Mod_Report.cgmxb, "入库数量", 20), (AddressOf Mod_Report.cgmxb, "入库价税金额", 350.3D),
                       (AddressOf Mod_Report.cgmxbrk, "入库数量", 15), (AddressOf Mod_Report.cgmxbrk, "入库税额", 26),
                       (AddressOf Mod_Report.spcghzb, "入库金额", 310), (AddressOf Mod_Report.spcghzbrk, "入库金额", 200),
                       (AddressOf Mod_Report.dwcghzb, "入库金额", 310), (AddressOf Mod_Report.dwcghzbrk, "入库金额", 200),
                       (AddressOf Mod_Report.xsmxb, "出库价税金额", 67.8D), (AddressOf Mod_Report.xsmxbrk, "不含税销售毛利额", 20),
                       (AddressOf Mod_Report.spxshzb, "出库金额", 60), (AddressOf Mod_Report.spxshzbrk, "出库数量", 4),
                       (AddressOf Mod_Report.dwxshzb, "出库金额", 60), (AddressOf Mod_Report.dwxshzbrk, "出库金额", 60)}
                   ' Each report is opened afresh over 2024, and the failure message names the
                   ' report method and column.
                   For Each e In expected
                       Assert.True(e.Value = Total(Show(e.Report), e.Column), $"{e.Report.Method.Name} {e.Column}: {e.Value} expected")
                   Next
                   Dim ledger = Show(AddressOf Mod_Report.Jxcls)
                   ' FP-P1, FP-P2, FP-S1 is also the order of their dates. The voided line and the
                   ' unposted paper invoice are absent.
                   Assert.Equal({"FP-P1", "FP-P2", "FP-S1"}, Rows(ledger).Select(Function(r) r.Cells("数电票号码").Value))
                   ' The third row shows 6, 商品A's 10 bought less 4 sold, not the book's 11. So
                   ' 库存数量 here runs per item.
                   Assert.Equal(6D, Convert.ToDecimal(Rows(ledger)(2).Cells("库存数量").Value))
               End Sub)
    End Sub

    Private Shared Function Cell(form As Frm_Report, item As String, column As String) As Decimal
        ' Single fails when no row, or more than one, has the item name in its first cell.
        Return Math.Round(Convert.ToDecimal(Rows(form).Single(Function(r) item.Equals(r.Cells(0).Value)).Cells(column).Value), 2)
    End Function

    ''' <summary>Whole sums in the first row must not round later rows, nor whole sums divide as integers.</summary>
    <Fact>
    Public Sub Reports_keep_decimals_after_a_whole_first_row()
        Ui.Run(Sub()
                   LoginNewBook()
                   ' The first two amounts are whole (100 and 60) and the third is 3 × 1.5 = 4.5.
                   ' A total of 164.5 therefore shows the half was kept.
                   Import(Purchase, Line(Purchase, "FP-W1", "2024-01-10", "供应商甲", "商品A", 10, 10),
                          Line(Purchase, "FP-W2", "2024-01-11", "供应商甲", "商品A", 5, 12),
                          Line(Purchase, "FP-W3", "2024-01-12", "供应商乙", "商品B", 3, 1.5D))
                   Import(Sale, Line(Sale, "FP-W4", "2024-01-20", "客户丙", "商品A", 5, 16))
                   Post(#3/31/2024#)
                   Assert.Equal(164.5D, Total(Show(AddressOf Mod_Report.spcghzb), "入库金额"))
                   ' 商品A's bought average is 160 / 15 = 10.666…, shown as 10.67. The 5 sold cost
                   ' 53.33 against 80 of sales, a margin of 26.67, and the 10 left are worth
                   ' 106.67.
                   Dim unposted = Show(AddressOf Mod_Report.qjjqkcwrk)
                   Assert.Equal({10.67D, 53.33D, 26.67D, 106.67D}, {"入库均价", "出库成本", "出库毛利", "库存金额"}.Select(Function(c) Cell(unposted, "商品A", c)))
                   ' Nothing else of 商品A came in, so the bought average and the closing average
                   ' must agree.
                   Dim weighted = Show(AddressOf Mod_Report.qjjqkc)
                   Assert.Equal({10.67D, 10.67D}, {"入库单位均价", "期末库存均价"}.Select(Function(c) Cell(weighted, "商品A", c)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Period_and_search_narrow_a_report()
        Ui.Run(Sub()
                   LoginNewBook()
                   Seed.Book()
                   ' February holds only FP-P2 (5 of 商品B), so the grid shows that line and the
                   ' total row.
                   Dim february = Show(AddressOf Mod_Report.cgmxb, "", #2/1/2024#, #2/29/2024#)
                   Assert.Equal(5D, Total(february, "入库数量"))
                   Assert.Equal(2, february.DbGrid.Rows.Count)

                   ' The supplier search finds FP-P2 and the unposted paper invoice, 5 each.
                   Dim form = Show(AddressOf Mod_Report.cgmxb, "供应商乙")
                   Assert.Equal(10D, Total(form, "入库数量"))
                   form.TextBox_quer.Text = "供应商甲"
                   ' Enter in the search box must requery like the button. 供应商甲 has FP-P1 (10) and
                   ' the voided FP-V1, which is left out.
                   Fire(form.TextBox_quer, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
                   Assert.Equal(10D, Total(form, "入库数量"))
                   Assert.Equal(2, form.DbGrid.Rows.Count)

                   ' A text found only in a line's spec lists no line, so no total may count it.
                   Dim bought = Line(Purchase, "FP-M1", "2024-04-01", "供应商甲", "商品A", 1, 10)
                   Dim sold = Line(Sale, "FP-M2", "2024-04-02", "客户丙", "商品A", 1, 15)
                   ' Index 12 of an export line is 规格型号, so M8 appears only in the spec of the two
                   ' new lines.
                   bought(12) = "M8" : sold(12) = "M8"
                   Import(Purchase, bought)
                   Import(Sale, sold)
                   Post(#4/30/2024#)
                   For Each report In New Action() {AddressOf Mod_Report.spcghzb, AddressOf Mod_Report.spcghzbrk, AddressOf Mod_Report.dwcghzb, AddressOf Mod_Report.dwcghzbrk,
                                                    AddressOf Mod_Report.xsmxb, AddressOf Mod_Report.spxshzbrk, AddressOf Mod_Report.dwxshzb, AddressOf Mod_Report.dwxshzbrk}
                       ' All is also true on an empty grid. What fails is any line row, or any
                       ' numeric cell in a total row.
                       Assert.True(Rows(Show(report, "M8")).All(Function(r) IsTotal(r) AndAlso r.Cells.Cast(Of DataGridViewCell).All(Function(c) IsDBNull(c.Value) OrElse TypeOf c.Value Is String)), report.Method.Name)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub A_header_click_filters_the_rows()
        Ui.Run(Sub()
                   LoginNewBook()
                   Seed.Book()
                   Dim form = Show(AddressOf Mod_Report.cgmxb)
                   Dim grid = form.DbGrid
                   ' Row index -1 is what a click on a column header carries.
                   Dim column = grid.Columns("单位名称").Index
                   Fire(grid, "OnColumnHeaderMouseClick", New DataGridViewCellMouseEventArgs(column, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
                   Dim combo = grid.Controls.OfType(Of ComboBox).Single()
                   Assert.Equal("All", combo.Items(0))
                   ' The choices after "All" are the column's values, compared sorted. The empty
                   ' one can only come from the total row, since the three lines name 甲, 乙 and 乙.
                   Assert.Equal({"", "供应商乙", "供应商甲"}.OrderBy(Function(x) x), combo.Items.Cast(Of String).Skip(1).OrderBy(Function(x) x))
                   combo.SelectedItem = "供应商乙"
                   Assert.Equal({"供应商乙", "供应商乙"}, Rows(form).Where(Function(r) r.Visible).Select(Function(r) r.Cells(column).Value))
                   combo.SelectedItem = "All"
                   ' "All" shows the three lines and the total row again.
                   Assert.Equal(4, Rows(form).Where(Function(r) r.Visible).Count())
               End Sub)
    End Sub
End Class
