''' <summary>
''' Puts invoice lines into the logged-in book the way the program does: through the import
''' grid of Frm_JXFP / Frm_XXFP and its save (Frm_Msage, Class_put_aritem, Class_put_supcust),
''' and posts them through Frm_Msage "JXC" (Class_JXCTable).
''' </summary>
Friend Module Seed
    Public Const Purchase As String = "进项发票"
    Public Const Sale As String = "销项发票"
    Public Const Us As String = "本公司"

    ''' <summary>
    ''' One line of the tax bureau's export (27 columns). Amount is quantity × price, tax 13%; the
    ''' party is the seller of a purchase and the buyer of a sale.
    ''' </summary>
    Public Function Line(kind As String, number As String, day As String, party As String, item As String,
                         quantity As Decimal, price As Decimal, Optional status As String = "正常") As String()
        Dim amount = quantity * price
        Dim tax = amount * 0.13D
        Dim seller = If(kind = Purchase, party, Us)
        Dim buyer = If(kind = Purchase, Us, party)
        Return {"1", "", "", number, "TAX-" & seller, seller, "TAX-" & buyer, buyer, day, "", "", item, "", "个",
                quantity.ToString(), price.ToString(), amount.ToString(), "13%", tax.ToString(), (amount + tax).ToString(),
                "电子发票服务平台", "数电发票（增值税专用发票）", status, "是", "正常", "开票员", ""}
    End Function

    ''' <summary>Saves the lines of one kind as the import page does.</summary>
    Public Sub Import(kind As String, ParamArray lines()() As String)
        Dim page As Frm_JXFP = If(kind = Purchase, New Frm_JXFP, New Frm_XXFP)
        page.Show()
        For Each l In lines
            page.DbGrid.Rows.Add(l)
        Next
        page.Btn_Save.PerformClick()
        page.Dispose()
    End Sub

    ''' <summary>Posts every invoice dated up to the cut-off, as the posting page does.</summary>
    Public Sub Post(cutOff As Date)
        Using grid As New DataGridView
            Dim frm As New Frm_Msage(grid, "", "", "JXC", cutOff)
            frm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' The book that the report tests read: two purchases and a sale posted in the first quarter
    ''' of 2024, a voided purchase, and a purchase after the cut-off that stays unposted.
    ''' </summary>
    Public Sub Book()
        Import(Purchase,
               Line(Purchase, "P1", "2024-01-10", "供应商甲", "商品A", 10, 10),
               Line(Purchase, "P2", "2024-02-10", "供应商乙", "商品B", 5, 20),
               Line(Purchase, "V1", "2024-03-06", "供应商甲", "商品A", 2, 10, "已作废"),
               Line(Purchase, "P3", "2024-04-10", "供应商乙", "商品B", 5, 22))
        Import(Sale, Line(Sale, "S1", "2024-03-05", "客户丙", "商品A", 4, 15))
        Post(#3/31/2024#)
    End Sub
End Module
