Imports System.Data.SQLite
Imports System.IO
Imports OfficeOpenXml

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
    ''' party is the seller of a purchase and the buyer of a sale. The number is a digital
    ''' invoice's, or a paper invoice's (with code 044001).
    ''' </summary>
    Public Function Line(kind As String, number As String, day As String, party As String, item As String,
                         quantity As Decimal, price As Decimal, Optional status As String = "正常", Optional paper As Boolean = False) As String()
        Dim amount = quantity * price
        Dim tax = amount * 0.13D
        Dim seller = If(kind = Purchase, party, Us)
        Dim buyer = If(kind = Purchase, Us, party)
        Return {"1", If(paper, "044001", ""), If(paper, number, ""), If(paper, "", number), "TAX-" & seller, seller, "TAX-" & buyer, buyer, day, "", "", item, "", "个",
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
    ''' of 2024, a voided purchase, and a paper purchase invoice after the cut-off that stays
    ''' unposted.
    ''' </summary>
    Public Sub Book()
        Import(Purchase,
               Line(Purchase, "FP-P1", "2024-01-10", "供应商甲", "商品A", 10, 10),
               Line(Purchase, "FP-P2", "2024-02-10", "供应商乙", "商品B", 5, 20),
               Line(Purchase, "FP-V1", "2024-03-06", "供应商甲", "商品A", 2, 10, "已作废"),
               Line(Purchase, "00012345", "2024-04-10", "供应商乙", "商品B", 5, 22, paper:=True))
        Import(Sale, Line(Sale, "FP-S1", "2024-03-05", "客户丙", "商品A", 4, 15))
        Post(#3/31/2024#)
    End Sub
    ''' <summary>The export as the tax bureau gives it: a header row and the lines as a sheet.</summary>
    Public Function Sheet(name As String, ParamArray lines()() As String) As String
        Dim headers = {"序号", "发票代码", "发票号码", "数电票号码", "销方识别号", "销方名称", "购方识别号", "购买方名称", "开票日期",
                       "税收分类编码", "特定业务类型", "货物或应税劳务名称", "规格型号", "单位", "数量", "单价", "金额", "税率", "税额",
                       "价税合计", "发票来源", "发票票种", "发票状态", "是否正数发票", "发票风险等级", "开票人", "备注"}
        Dim file = Path.Combine(Path.GetTempPath(), name & ".xlsx")
        Using package As New ExcelPackage()
            Dim ws = package.Workbook.Worksheets.Add("发票")
            For c = 0 To 26
                ws.Cells(1, c + 1).Value = headers(c)
                For r = 0 To lines.Length - 1
                    Dim number As Double
                    ws.Cells(r + 2, c + 1).Value = If(c >= 14 AndAlso Double.TryParse(lines(r)(c), number), CObj(number), lines(r)(c))
                Next
            Next
            package.SaveAs(New FileInfo(file))
        End Using
        Return file
    End Function

    ''' <summary>Reads one value from the logged-in book, beside the program's own connection.</summary>
    Public Function Scalar(sql As String, Optional book As String = "测试账套") As Object
        Using con As New SQLiteConnection("Data Source=" & Path.Combine(Folder, "data", book))
            con.Open()
            Return New SQLiteCommand(sql, con).ExecuteScalar()
        End Using
    End Function
End Module
