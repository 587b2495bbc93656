''' <summary>
''' Lists the purchase or sales invoice lines of a period; Tag holds the JXCodeName, "进项发票" or
''' "销项发票". A double-click opens the invoice in Frm_faPiao for viewing and editing.
''' </summary>
Public Class Frm_FPMX
    Private Sub Frm_FPMX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DTP_Date1.Value = New Date(Now.Year, 1, 1)
        Dim filter As New Class_DataGridViewFilter(DbGrid)
        loaditem()
    End Sub

    Private Sub loaditem()
        Dim frm As New Frm_Wait(DTP_Date1, DTP_Date2, TextBox_quer, DbGrid, Tag)
        frm.ShowDialog()
    End Sub

    Private Sub Button_quer_Click(sender As Object, e As EventArgs) Handles Button_quer.Click
        loaditem()
    End Sub

    Private Sub Btn_ref_Click(sender As Object, e As EventArgs) Handles Btn_ref.Click
        TextBox_quer.Text = ""
        loaditem()
    End Sub

    Private Sub TextBox_quer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_quer.KeyPress
        If e.KeyChar = ChrW(13) Then
            loaditem()
        End If
    End Sub

    Private Sub DbGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DbGrid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim frm As New Frm_faPiao
        frm.AddEdit = "E"
        frm.fp_ptcode = DbGrid.Rows(e.RowIndex).Cells("发票号码").Value.ToString
        frm.fp_sdcode = DbGrid.Rows(e.RowIndex).Cells("数电票号码").Value.ToString
        Frm_Show(frm, "发票", Frm_Main.TabControl)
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
