''' <summary>
''' Lists the purchase or sales invoice lines of a period; Tag holds the JXCodeName, "进项发票" or
''' "销项发票". A double-click opens the invoice in Frm_faPiao for viewing and editing.
''' </summary>
Public Class Frm_FPMX
    Inherits Frm_Report

    ''' <summary>Frm_Wait fills the grid through Class_report.</summary>
    Protected Overrides Sub loaditem()
        Dim frm As New Frm_Wait(DTP_Date1, DTP_Date2, TextBox_quer, DbGrid, Tag)
        frm.ShowDialog()
    End Sub

    Private Sub DbGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DbGrid.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim frm As New Frm_faPiao
        frm.AddEdit = "E"
        frm.fp_ptcode = DbGrid.Rows(e.RowIndex).Cells("发票号码").Value.ToString
        frm.fp_sdcode = DbGrid.Rows(e.RowIndex).Cells("数电票号码").Value.ToString
        Frm_Show(frm, "发票", Frm_Main.TabControl)
    End Sub
End Class
