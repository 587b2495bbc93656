Public Class Frm_M_XT
    Private Sub LKLB_Supgl_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LKLB_Supgl.LinkClicked
        Frm_Show(New Frm_HPPP, Frm_HPPP.Text, Frm_Main.TabControl, "")
    End Sub

    Private Sub LinkLabel6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        Frm_XTCZ.ShowDialog()
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Frm_Show(New Frm_SupCust, Frm_SupCust.Text, Frm_Main.TabControl, "")
    End Sub

    Private Sub Frm_M_XT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The counts are loaded on a background task so the form appears without waiting on the
        ' database, which is why every label write in lbxx goes through UpdateLabel.
        Task.Run(Sub()
                     lbxx()
                 End Sub)
    End Sub
    Public Sub lbxx()
        Try
            ' A single connection serves all three counts and is closed on both the success path
            ' and the error path.
            Call conOpen()
            ' Only names longer than one character are counted. Customers and suppliers are told
            ' apart by cust_code.
            Dim khsl As Integer = ExecuteScalar("select COUNT(custvip_id) from ar_supcustvip where cust_code='CUST' and LENGTH(sup_name)>1")
            UpdateLabel(LBXX_khsl, "客户数量：(" & khsl & ")")
            khsl = ExecuteScalar("select COUNT(custvip_id) from ar_supcustvip where cust_code='SUP' and LENGTH(sup_name)>1")
            UpdateLabel(LBXX_gyssl, "供应商数量：(" & khsl & ")")
            ' This count is not split by cust_code, and the khsl variable is reused for all three
            ' results.
            khsl = ExecuteScalar("select COUNT(item_name) from ar_item_info where  LENGTH(item_name)>1")
            UpdateLabel(LBXX_Spsl, "应税货物及商品数量：(" & khsl & ")")
            Call conClose()
        Catch ex As Exception
            Call conClose()
            ' An exception in any query skips the remaining counts, so the later labels keep their
            ' designer text.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub UpdateLabel(label As Label, text As String)

        ' This is true when called from the background task in lbxx; Invoke runs the assignment on
        ' the UI thread and waits for it.
        If label.InvokeRequired Then
            label.Invoke(New Action(Sub()
                                        label.Text = text
                                    End Sub))
        Else
            label.Text = text
        End If
    End Sub
    Private Sub LinkLabel5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        ' Unlike LinkLabel6, each click creates a new dialog, so nothing carries over between
        ' openings.
        Dim fm As Frm_qxrk = New Frm_qxrk
        fm.ShowDialog()
    End Sub

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Frm_Show(New Frm_ItemGL, Frm_ItemGL.Text, Frm_Main.TabControl, "")
    End Sub
End Class
