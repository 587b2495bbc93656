Imports System.Data.SQLite

''' <summary>
''' Lists the invoice lines that posting up to the cut-off date would take, and posts them into
''' da_jxc_daysum through Frm_Msage ("JXC", Class_JXCTable).
''' </summary>
Public Class Frm_yljxc
    Dim DGhelper As New DataGridHelper

    Private Sub Frm_yljxc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loaditem()
    End Sub

    ''' <summary>
    ''' The same selection as Class_JXCTable.JXCJS: not posted, not voided, dated up to the cut-off,
    ''' in date order.
    ''' </summary>
    Private Sub loaditem()
        Try
            conOpen()
            Dim sql As String = "SELECT id 系统序号, InvoiceDate 开票日期, InvoiceNumber 发票号码, DigitalInvoiceNumber 数电票号码, SellerName 销方名称, BuyerName 购买方名称, TItem_name 归类名称, Unit 单位, Quantity 数量, UnitPrice 单价, Amount 金额, TaxAmount 税额, JXCodeName 发票类型 
                FROM Invoices 
                WHERE date(InvoiceDate) <= date(@EndDate) and InvoiceStatus<>'已作废' and jxcrktype<>1 
                ORDER BY date(InvoiceDate)"
            Dim prm() As SQLiteParameter = {New SQLiteParameter("@EndDate", DTP_Date1.Value.ToString("yyyy-MM-dd"))}
            DGhelper.FormatGrid(DbGrid, GetDataTable(sql, prm))
            conClose()
        Catch ex As Exception
            conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_rk_Click(sender As Object, e As EventArgs) Handles Btn_rk.Click
        Dim frm As New Frm_Msage(DbGrid, "", "", "JXC", DTP_Date1.Value)
        frm.ShowDialog()
        loaditem()
    End Sub

    Private Sub Btn_ref_Click(sender As Object, e As EventArgs) Handles Btn_ref.Click, DTP_Date1.ValueChanged
        loaditem()
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
        Try
            Frm_Main.TabControl.TabPages.Remove(Frm_Main.TabControl.SelectedTab)
            If Frm_Main.TabControl.TabCount <= P_TabSelindex Then
                P_TabSelindex = Frm_Main.TabControl.TabCount - 1
            End If
            Frm_Main.TabControl.SelectTab(P_TabSelindex)
        Catch ex As Exception
        End Try
    End Sub
End Class
