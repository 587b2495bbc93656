''' <summary>
''' A menu form whose link labels either open other forms as tabs in the main window's tab control
''' or run report routines. On load, counts of sales invoices are queried on a background task and
''' written to four labels, with UpdateLabel moving each label change back to the UI thread. The
''' last link builds a new invoice form by hand, gives it a date-based code, and hosts it in a fresh
''' tab.
''' </summary>
Public Class Frm_M_XX
    Private Sub LkLb_Cgls_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LkLb_Cgls.LinkClicked
        xtcsh.Frm_Show(New Frm_XXFP, Frm_XXFP.Text, Frm_Main.TabControl, "")
    End Sub

    Private Sub LinkLabel45_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel45.LinkClicked
        xtcsh.Frm_Show(New Frm_FPMX, "销项发票查询", Frm_Main.TabControl, "销项发票")
    End Sub

    Private Sub LinkLabel21_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel21.LinkClicked
        Mod_Report.xsmxb()
    End Sub

    Private Sub LinkLabel24_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel24.LinkClicked
        Mod_Report.spxshzb()
    End Sub

    Private Sub LinkLabel25_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel25.LinkClicked
        Mod_Report.dwxshzb()
    End Sub

    Private Sub Frm_M_XX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs the queries off the UI thread so that the database calls do not hold up the form
        ' while it loads.
        Task.Run(New Action(Sub()
                                lbxx()
                            End Sub))
    End Sub

    Sub lbxx()
        Try
            DbHelper.conOpen()
            ' Only numbers longer than two characters are counted, so empty or very short values
            ' are left out. Paper and digital numbers are counted from separate columns, first in
            ' Invoices and then in da_jxc_daysum.
            Dim zp As Integer = DbHelper.ExecuteScalar("select COUNT(invoicenumber) from Invoices where JXCodeName='销项发票' and LENGTH(invoicenumber)>2")
            UpdateLabel(LBXX_xxfpzp, "取得的纸质销项发票数量：(" & zp & ")张")
            Dim dp As Integer = DbHelper.ExecuteScalar("select COUNT(DigitalInvoiceNumber) from Invoices where JXCodeName='销项发票' and LENGTH(DigitalInvoiceNumber)>2")
            UpdateLabel(LBXX_xxfpdp, "取得的数电销项发票数量：(" & dp & ")张")

            zp = DbHelper.ExecuteScalar("select COUNT(invoicenumber) from da_jxc_daysum where JXCodeName='销项发票' and LENGTH(invoicenumber)>2")
            UpdateLabel(LBXX_xxfprkzp, "入库的纸质销项发票数量：(" & zp & ")张")
            dp = DbHelper.ExecuteScalar("select COUNT(DigitalInvoiceNumber) from da_jxc_daysum where JXCodeName='销项发票' and LENGTH(DigitalInvoiceNumber)>2")
            UpdateLabel(LBXX_xxfprkdp, "入库的数电销项发票数量：(" & dp & ")张")
            DbHelper.conClose()
        Catch ex As Exception
            ' The connection is closed on failure as well. The message box is raised from the
            ' background task.
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub UpdateLabel(label As Label, text As String)
        ' Setting Text from the background task would cross threads, so the assignment is invoked
        ' on the thread that owns the label.
        If label.InvokeRequired Then
            label.Invoke(New Action(Sub()
                                        label.Text = text
                                    End Sub))
        Else
            label.Text = text
        End If
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Dim ptcode = ""
        ' Month and day are zero-padded, so no two dates give the same code.
        Dim sdcode = "X" & Now.Year.ToString & Now.Month.ToString("00") & Now.Day.ToString("00") & "000001"
        Dim fptabpage As New TabPage
        fptabpage.Text = " 发票"
        Dim FPpage As New Frm_faPiao
        FPpage.Tag = 2
        ' TopLevel must be False before the form can be added as a child control of the tab page.
        FPpage.TopLevel = False
        FPpage.fp_ptcode = ptcode
        FPpage.fp_sdcode = sdcode
        FPpage.Cmb_jxfplx.SelectedIndex = 1
        fptabpage.Controls.Add(FPpage)
        FPpage.Dock = System.Windows.Forms.DockStyle.Fill
        FPpage.WindowState = FormWindowState.Maximized
        Frm_Main.TabControl.TabPages.Add(fptabpage)
        Frm_Main.TabControl.Dock = DockStyle.Fill
        Frm_Main.TabControl.SelectTab(fptabpage)
        FPpage.Show()
        ' The form is shown maximized, then set back to Normal with Dock Fill so that it ends up
        ' filling the tab.
        FPpage.WindowState = FormWindowState.Normal
        FPpage.Dock = DockStyle.Fill
    End Sub
End Class
