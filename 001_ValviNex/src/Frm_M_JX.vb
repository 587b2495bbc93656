''' <summary>
''' Holds link handlers that open other forms as tabs of the main window's tab control, and fills
''' four count labels when the form loads. Load starts lbxx on a thread-pool thread; it runs four
''' COUNT queries on one connection and writes each result through UpdateLabel, which passes the
''' write to the UI thread when needed. The invoice link builds a Frm_faPiao by hand and embeds it
''' in a new tab, giving it a digital code made from "J", today's date and "000001".
''' </summary>
Public Class Frm_M_JX
    Private Sub LkLb_Cgls_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LkLb_Cgls.LinkClicked
        Frm_Show(New Frm_JXFP, Frm_JXFP.Text, Frm_Main.TabControl, "")

    End Sub
    Private Sub LinkLabel45_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel45.LinkClicked
        ' The fourth argument is "进项发票", the same JXCodeName value the lbxx queries filter on.
        Frm_Show(New Frm_FPMX, "进项发票查询", Frm_Main.TabControl, "进项发票")
    End Sub
    Private Sub LinkLabel21_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel21.LinkClicked
        cgmxb()
    End Sub

    Private Sub LinkLabel24_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel24.LinkClicked
        spcghzb()
    End Sub

    Private Sub LinkLabel25_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel25.LinkClicked
        dwcghzb()

    End Sub

    Private Sub Frm_M_JX_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The queries run off the UI thread so loading is not held up, which is why every label
        ' write goes through UpdateLabel.
        Task.Run(Sub()
                     lbxx()
                 End Sub)
    End Sub

    ''' <summary>
    ''' If any query throws, the error is shown and the remaining labels keep their designer text
    ''' "(0)".
    ''' </summary>
    Sub lbxx()
        Try
            conOpen()
            Dim zs As Integer
            ' The LENGTH > 2 filter leaves out empty and one- or two-character numbers; paper
            ' invoices are counted by invoicenumber, digital ones by DigitalInvoiceNumber.
            zs = ExecuteScalar("select COUNT(invoicenumber) from Invoices where JXCodeName='进项发票' and LENGTH(invoicenumber)>2")
            UpdateLabel(LBXX_jxfpz, "取得的纸质进项发票数量：(" & zs & ")张")
            zs = ExecuteScalar("select COUNT(DigitalInvoiceNumber) from Invoices where JXCodeName='进项发票' and LENGTH(DigitalInvoiceNumber)>2")
            UpdateLabel(LBXX_jxfpsd, "取得的数电进项发票数量：(" & zs & ")张")
            ' The same two counts against da_jxc_daysum give the stocked-in totals beside the
            ' obtained ones.
            zs = ExecuteScalar("select COUNT(invoicenumber) from da_jxc_daysum where JXCodeName='进项发票' and LENGTH(invoicenumber)>2")
            UpdateLabel(LBXX_jxfprk, "入库的纸质进项发票数量：(" & zs & ")张")
            zs = ExecuteScalar("select COUNT(DigitalInvoiceNumber) from da_jxc_daysum where JXCodeName='进项发票' and LENGTH(DigitalInvoiceNumber)>2")
            UpdateLabel(LBXX_jxfprksd, "入库的数电进项发票数量：(" & zs & ")张")
            conClose()
        Catch ex As Exception
            conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UpdateLabel(label As Label, text As String)
        ' This is true when called from the Task.Run thread, and Invoke waits until the UI thread
        ' has set the text.
        If label.InvokeRequired Then
            label.Invoke(New Action(Sub() label.Text = text))
        Else
            label.Text = text
        End If
    End Sub


    Private Sub LKLb_Cgfkgl_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LKLb_Cgfkgl.LinkClicked
        Try
            Dim fp_ptcode As String = ""

            ' Month and day are zero-padded, so month 3 day 5 adds "0305" and no two dates give the
            ' same code.
            Dim fp_sddcode As String = "J" & Now.Year.ToString & Now.Month.ToString("00") & Now.Day.ToString("00") & "000001"
            Dim newtb As New TabPage
            newtb.Text = " 发票"
            Dim yyxgch As New Frm_faPiao
            ' These are set before Show so they are already in place when the form loads.
            yyxgch.Tag = 2
            ' A form must stop being top-level before it can be added as a child control of the
            ' tab page.
            yyxgch.TopLevel = False
            yyxgch.fp_ptcode = fp_ptcode
            yyxgch.fp_sdcode = fp_sddcode
            yyxgch.Cmb_jxfplx.SelectedIndex = 0
            newtb.Controls.Add(yyxgch)
            yyxgch.Dock = DockStyle.Fill
            yyxgch.WindowState = FormWindowState.Maximized
            Frm_Main.TabControl.TabPages.Add(newtb)
            Frm_Main.TabControl.Dock = DockStyle.Fill
            Frm_Main.TabControl.SelectTab(newtb)
            yyxgch.Show()
            ' After Show the state is set back to Normal, and Dock is applied again so the form
            ' still fills the tab.
            yyxgch.WindowState = FormWindowState.Normal
            yyxgch.Dock = DockStyle.Fill
        Catch ex As Exception

        End Try
    End Sub

End Class
