''' <summary>
''' Serves as a hub of links that open inventory and purchase forms in the main window's tab control
''' or run Mod_Report routines, and shows stock figures when it loads. Loading starts lbxx on a
''' background task. lbxx opens the DbHelper connection, reads totals through xtcsh.rd, and passes
''' each label text to UpdateLabel so the write happens on the UI thread. Both queries share one
''' reader and one connection, so each reader is closed before the next query runs, and the
''' connection is closed on success and on error.
''' </summary>
Public Class Frm_M_KC

    ''' <summary>
    ''' Hands xtcsh.Frm_Show a new form, the caption of that form's default instance, the main
    ''' form's tab control and an empty string.
    ''' </summary>
    Private Sub LkLb_Cgls_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LkLb_Cgls.LinkClicked
        '采购
        xtcsh.Frm_Show(New Frm_yljxc, Frm_yljxc.Text, Frm_Main.TabControl, "")
    End Sub

    Private Sub LKLb_Cgrkd_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LKLb_Cgrkd.LinkClicked
        '入库单
        xtcsh.Frm_Show(New Frm_JXCKC, Frm_JXCKC.Text, Frm_Main.TabControl, "")
    End Sub

    '库存查询
    Private Sub LinkLabel21_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel21.LinkClicked
        ' Report links call their Mod_Report routine directly on the UI thread, unlike the summary
        ' figures loaded at startup.
        Mod_Report.kccx()
    End Sub
    Private Sub LinkLabel24_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel24.LinkClicked
        Mod_Report.Jxcls()
    End Sub

    Private Sub Frm_M_KC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The queries run off the UI thread so loading isn't held up, and the labels keep their
        ' designer text until UpdateLabel replaces it.
        System.Threading.Tasks.Task.Run(Sub() lbxx())
    End Sub

    Sub lbxx()
        ' A failure closes the shared connection and is shown; the labels keep their text.
        Try
            '库存数量：(0)         LBXX_kcsl
            '库存金额（不含税）：(0)    LBXX_kcje
            DbHelper.conOpen()
            ' Each row carries a running balance per item, so only the row with the highest
            ' flow_id for each TItem_name is summed. For example, if item A has rows 3 (qty 10)
            ' and 7 (qty 4), it adds 4, not 14.
            xtcsh.rd = DbHelper.GetReader("SELECT  sum(a.K_Quantity) 库存数量,sum(a.K_Amount) 库存金额  From da_jxc_daysum a INNER JOIN (     Select MAX(flow_id) As max_flow_id, TItem_name     FROM da_jxc_daysum     GROUP BY TItem_name ) b ON a.flow_id = b.max_flow_id AND a.TItem_name = b.TItem_name")
            xtcsh.rd.Read()
            ' SUM over no rows returns NULL, and DBNull's ToString gives an empty string, so an
            ' empty table shows "()".
            UpdateLabel(LBXX_kcsl, "库存数量：(" & xtcsh.rd(0).ToString() & ")")
            UpdateLabel(LBXX_kcje, "库存金额（不含税）：(" & xtcsh.rd(1).ToString() & ")")
            xtcsh.rd.Close()

            ' LBXX_Fprksj       发票已入库至：
            xtcsh.rd = DbHelper.GetReader("SELECT max(date(a.InvoiceDate)) 最后日期 
                From da_jxc_daysum a 
                INNER JOIN ( 
                    Select MAX(flow_id) As max_flow_id, TItem_name 
                    FROM da_jxc_daysum 
                    GROUP BY TItem_name 
                ) b ON a.flow_id = b.max_flow_id AND a.TItem_name = b.TItem_name")
            ' Like the totals, this reads only each item's latest row and takes the latest invoice
            ' date among those rows, so a later date on an item's older row is ignored.
            xtcsh.rd.Read()
            UpdateLabel(LBXX_Fprksj, "发票已入库至：(" & xtcsh.rd(0).ToString() & ")")
            xtcsh.rd.Close()
            ' Both readers ran on this one connection, so it closes only after the second reader
            ' is done.
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub UpdateLabel(ByVal label As Label, ByVal text As String)
        ' Invoke runs on the UI thread and blocks, so the worker waits until the text is set
        ' before it continues.
        If label.InvokeRequired Then
            ' 如果跨线程调用，将该操作封装到Invoke方法中
            label.Invoke(New Action(Sub() label.Text = text))
        Else
            label.Text = text
        End If
    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Like the other report links, this only calls one Mod_Report routine and passes it
        ' nothing from this form.
        Mod_Report.qjjqkc()
    End Sub
    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Mod_Report.qjjqkcwrk()
    End Sub
    '3采购明细表
    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Mod_Report.cgmxbrk()
    End Sub
    '4采购汇总表（按商品）
    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Mod_Report.spcghzbrk()
    End Sub
    '5采购汇总表（按往来单位）
    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        Mod_Report.dwcghzbrk()
    End Sub
    '6销售明细表
    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Mod_Report.xsmxbrk()
    End Sub
    '7销售汇总表（按商品）
    Private Sub LinkLabel7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        Mod_Report.spxshzbrk()
    End Sub
    '8销售汇总表（按往来单位）
    Private Sub LinkLabel8_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        Mod_Report.dwxshzbrk()
    End Sub
    '9原始未入库进销存
    Private Sub LinkLabel9_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        Mod_Report.qjjqkcwrkys() '原始未入库进销存
    End Sub
End Class
