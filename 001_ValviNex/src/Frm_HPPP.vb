' Lists the distinct taxable item names from the Invoices table that contain the search text, and
' shows in red each name that has no invoice row with JXCrkType equal to 1. Every reload goes
' through loaditem, and its rebinding of the grid fires DataBindingComplete, which applies the red
' marking. Double-clicking a row or pressing the open button passes the current row's name to the
' Frm_TItem dialog held in Frm2, then reloads if that dialog reports Rtn as True. Closing also
' removes the host tab from frm_Main's tab control.
Imports System.Data.SQLite
Public Class Frm_HPPP
    ''' <summary>
    ''' Frm2 starts as a new Frm_TItem and is replaced when Instance2 is called, so the caller can
    ''' supply the dialog that Btn_Drfp shows.
    ''' </summary>
    Dim Frm2 As New Frm_TItem
    Public Function Instance2(frm As Frm_TItem)
        Frm2 = frm
    End Function
    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
        Try
            frm_Main.TabControl.TabPages.Remove(frm_Main.TabControl.SelectedTab)
            ' After the removal, the stored tab index may point past the end; with 3 tabs left and
            ' P_TabSelindex at 3, it is clamped to 2 before selecting.
            If frm_Main.TabControl.TabCount <= P_TabSelindex Then P_TabSelindex = frm_Main.TabControl.TabCount - 1
            frm_Main.TabControl.SelectTab(P_TabSelindex)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub Frm_HPPP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call loaditem()
    End Sub
    Private Sub loaditem()
        Try
            Dim sql As String
            ' Group by lists each name once, and the trimmed search text is passed as a parameter
            ' and matched anywhere in the name.
            sql = "SELECT [TItem_name] as 应税货物名称 
                       FROM [Invoices] 
                   Where TItem_name like '%' || @name || '%' 
                   Group by TItem_name "
            conOpen()
            Dim P(0) As SQLiteParameter
            P(0) = New SQLiteParameter("@name", Trim(TextBox_quer.Text))
            Dim dt = GetDataTable(sql, P)
            With DbGrid
                .Columns.Clear()
                .DataSource = dt
                .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .DefaultCellStyle.SelectionBackColor = PF_Color
            End With
            conClose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DbGrid_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles DbGrid.DataBindingComplete
        Try
            Dim existingProducts As New HashSet(Of String)()

            ' 加载数据到HashSet  
            conOpen()
            rd = GetReader("SELECT TItem_name as 应税货物名称   
                            FROM [Invoices]   
                            WHERE JXCrkType=1   
                            GROUP BY TItem_name")
            ' Names are trimmed here and in the grid loop, so padding in stored values does not
            ' cause a red mark on its own.
            While rd.Read()
                existingProducts.Add(rd(0).ToString().Trim())
            End While

            ' 使用判断方法检查DataGridView中的每一行  
            For iRow As Integer = 0 To DbGrid.Rows.Count - 1
                Dim currentProduct As String = DbGrid.Rows(iRow).Cells(0).Value.ToString().Trim()

                ' 检查条件：字段[0]的值在HashSet中是否存在  
                If Not existingProducts.Contains(currentProduct) Then
                    ' 如果不存在，则将该行的前景色设置为红色  
                    DbGrid.Rows(iRow).DefaultCellStyle.ForeColor = Color.Red
                End If
            Next
            conClose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Button_quer_Click(sender As Object, e As EventArgs) Handles Button_quer.Click
        Call loaditem()
    End Sub
    Private Sub DbGrid_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DbGrid.CellDoubleClick
        Btn_Drfp_Click(Nothing, Nothing)
    End Sub
    Private Sub Btn_Drfp_Click(sender As Object, e As EventArgs) Handles Btn_Drfp.Click
        If (DbGrid.RowCount = 0) Or (DbGrid.SelectedRows.Count <= 0) Then Exit Sub
        With Frm2
            ' The key comes from the current cell's row, which can differ from the selected rows
            ' checked above.
            .Fct_Cd_Key = DbGrid.Rows(DbGrid.CurrentCell.RowIndex).Cells(0).Value
            .Instance(Me)
            .ShowDialog()
            If Frm2.Rtn = True Then
                Call loaditem()
            End If
        End With
    End Sub
    Private Sub Btn_ref_Click(sender As Object, e As EventArgs) Handles Btn_ref.Click
        Me.TextBox_quer.Text = ""
        Call loaditem()
    End Sub
    Private Sub TextBox_quer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_quer.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter in the search box reruns the query.
        If e.KeyChar = Chr(13) Then
            Call loaditem()
        End If
    End Sub
    Private Sub DbGrid_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DbGrid.RowPostPaint
        Dim dataGridView = TryCast(sender, DataGridView)
        If dataGridView IsNot Nothing Then
            ' Row numbers are 1-based and drawn centred in the row header area.
            Dim rowIdx As String = (e.RowIndex + 1).ToString()
            Dim centerFormat As New StringFormat() With {
        .Alignment = StringAlignment.Center,
        .LineAlignment = StringAlignment.Center
    }
            Dim headerBounds As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, dataGridView.RowHeadersWidth, e.RowBounds.Height)
            e.Graphics.DrawString(rowIdx, dataGridView.Font, SystemBrushes.ControlText, headerBounds, centerFormat)
            centerFormat.Dispose()
        End If
    End Sub
End Class
