''' <summary>
''' Imports the tax bureau's full invoice export (.xlsx) into the grid, then saves it through
''' Frm_Msage as purchase invoices with their sellers.
''' </summary>
Public Class Frm_JXFP
    ''' <summary>
    ''' Both values go to Frm_Msage on save; Frm_XXFP sets them to "销项发票" and "CUST" in its
    ''' constructor, so the same screen stores sales invoices with buyers instead of purchase
    ''' invoices with sellers under "SUP".
    ''' </summary>
    Protected fplx As String = "进项发票"
    Protected subcust As String = "SUP"

    Private Sub Btn_Drfp_Click(sender As Object, e As EventArgs) Handles Btn_Drfp.Click
        Dim openFD As New OpenFileDialog
        openFD.Filter = "Excel 文件 (*.xlsx)|*.xlsx"
        ' Cancelling returns before anything is read, so the grid keeps what it already holds.
        If openFD.ShowDialog = DialogResult.Cancel Then
            Exit Sub
        End If
        Dim readExcel As New Class_ReadExcel
        readExcel.ImportExcelToDataGridView(openFD.FileName, DbGrid)
    End Sub

    Private Sub Btn_Save_Click(sender As Object, e As EventArgs) Handles Btn_Save.Click
        Dim frm As New Frm_Msage(DbGrid, fplx, subcust, "FPDR")
        frm.ShowDialog()
    End Sub

    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click
        DbGrid.Rows.Clear()
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
        Try
            Frm_Main.TabControl.TabPages.Remove(Frm_Main.TabControl.SelectedTab)
            ' The remembered tab index is clamped to the last remaining tab: with two tabs left
            ' and P_TabSelindex 2, it becomes 1 before SelectTab.
            If Frm_Main.TabControl.TabCount <= P_TabSelindex Then
                P_TabSelindex = Frm_Main.TabControl.TabCount - 1
            End If
            Frm_Main.TabControl.SelectTab(P_TabSelindex)
        Catch ex As Exception
        End Try
    End Sub
End Class
