' Shows suppliers and customers from the SQLite table ar_supcustvip in a searchable grid. Loading
' the form, the query button, pressing Enter and the refresh button each rerun loaditem with the
' current search text. The connection is opened before the query and closed on both success and
' error. Closing the form also removes the selected tab from Frm_Main and reselects a tab.
Imports System.Data.SQLite
Imports ValviNex.DbHelper

Public Class Frm_SupCust
    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
        Try
            Frm_Main.TabControl.TabPages.Remove(Frm_Main.TabControl.SelectedTab)
            ' Clamps the saved index after removal. For example, with 3 tabs left and
            ' P_TabSelindex 3, it becomes 2. Any exception here is swallowed.
            If (Frm_Main.TabControl.TabCount <= P_TabSelindex) Then
                P_TabSelindex = Frm_Main.TabControl.TabCount - 1
            End If
            Frm_Main.TabControl.SelectTab(P_TabSelindex)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Frm_SupCust_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loaditem()
    End Sub

    Private Sub loaditem()
        Try

            Dim DbGrid_dap As DataTable
            ' Joining sub_no and sup_name with || lets one term match either field. A cust_code of
            ' 'SUP' is labelled supplier, and any other value is labelled customer.
            Dim DbGrid_qz As String = "SELECT [sub_no] as 纳税识别号  ,[sup_name] as 单位名称 ,case [cust_code] when 'SUP'  then '供应商' else '客户' end as 类型  FROM [ar_supcustvip]  Where  sub_no||sup_name like '%' || @name || '%' "
            conOpen()
            Dim DbGrid_param() As SQLiteParameter = {
                New SQLiteParameter("@name", Trim(TextBox_quer.Text))}
            DbGrid_dap = GetDataTable(DbGrid_qz, DbGrid_param)

            With DbGrid
                ' Widths are set by position, so they depend on the query's column order.
                .Columns.Clear()
                .DataSource = DbGrid_dap
                .Columns(0).Width = 130
                .Columns(1).Width = 500
                .DefaultCellStyle.SelectionBackColor = PF_Color
            End With
            conClose()
        Catch ex As Exception
            conClose()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button_quer_Click(sender As Object, e As EventArgs) Handles Button_quer.Click
        loaditem()
    End Sub

    Private Sub Btn_ref_Click(sender As Object, e As EventArgs) Handles Btn_ref.Click
        ' An empty term makes the pattern '%%', which lists every row.
        TextBox_quer.Text = ""
        loaditem()
    End Sub

    Private Sub TextBox_quer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_quer.KeyPress
        If e.KeyChar = ChrW(13) Then
            loaditem()
        End If
    End Sub

    Private Sub DbGrid_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles DbGrid.RowPostPaint
        Dim dgv_Current As DataGridView = TryCast(sender, DataGridView)
        If dgv_Current IsNot Nothing Then
            ' Draws the 1-based row number centred in the row header, so RowIndex 0 shows "1".
            Dim ss As String = (e.RowIndex + 1).ToString()
            Dim sf As StringFormat = New StringFormat()
            sf.Alignment = StringAlignment.Center
            sf.LineAlignment = StringAlignment.Center
            Dim rect = New Rectangle(e.RowBounds.Left, e.RowBounds.Top, dgv_Current.RowHeadersWidth, e.RowBounds.Height)
            e.Graphics.DrawString(ss, dgv_Current.Font, SystemBrushes.ControlText, rect, sf)
            sf.Dispose()
        End If
    End Sub

End Class
