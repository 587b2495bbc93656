' Merges taxable item names stored in the Invoices table. loaditem fills DbGridY with the distinct
' TItem_name values that match the filter box. The user moves names between DbGridY and dbgridB,
' and picks a target name in TB_Combox from a drop-down ListBox1 filled by the same kind of query.
' Btn_BG then renames each name in dbgridB to the target in Invoices, and adds the target to
' ar_item_info when it is missing. Every database step goes through the shared conOpen/conClose
' connection, the shared reader rd and the transaction helpers.
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports System.Data.Common
Imports System.Data.SQLite
Public Class Frm_ItemGL
    Private interacting As Boolean = False
    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
        Try
            ' Removes whichever tab is selected on the main form. The saved index P_TabSelindex is
            ' then clamped to the last remaining tab, so with 3 tabs left an index of 3 becomes 2.
            Frm_Main.TabControl.TabPages.Remove(Frm_Main.TabControl.SelectedTab)
            If Frm_Main.TabControl.TabCount <= P_TabSelindex Then
                P_TabSelindex = Frm_Main.TabControl.TabCount - 1
            End If
            Frm_Main.TabControl.SelectTab(P_TabSelindex)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Frm_ItemGL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loaditem()
    End Sub
    Private Sub loaditem()
        Try
            Dim itemtb As DataTable
            ' The || operator concatenates, so the parameter is wrapped in wildcards and an empty
            ' filter matches every non-null name. GROUP BY reduces the result to one row per
            ' distinct name.
            Dim sql As String = "SELECT [TItem_name] as 应税货物名称 
                       FROM [Invoices] 
                   Where TItem_name like '%' || @name || '%' 
                   Group by TItem_name "

            conOpen()
            Dim parameters() As SQLiteParameter = {
            New SQLiteParameter("@name", Trim(Tbox_itemname.Text))
            }
            itemtb = GetDataTable(sql, parameters)
            With DbGridY
                ' Clearing first matters because this runs on every keystroke in the filter box,
                ' and without it the results would pile up.
                .Rows.Clear()
                .DefaultCellStyle.SelectionBackColor = PF_Color

                For m = 0 To itemtb.Rows.Count - 1
                    .Rows.Add(itemtb.Rows(m)(0).ToString)
                Next
            End With
            conClose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Tbox_itemname_TextChanged(sender As Object, e As EventArgs) Handles Tbox_itemname.TextChanged
        loaditem()
    End Sub
    Private Sub Btn_lTOr_Click(sender As Object, e As EventArgs) Handles Btn_lTOr.Click
        ' Selected rows are collected first and removed after the loop, so the Rows collection is
        ' not changed while it is being enumerated.
        Dim rowsToRemove As New List(Of DataGridViewRow)()

        For Each row As DataGridViewRow In DbGridY.Rows

            If row.Selected Then
                ' Only the name in column 0 is carried over, so the row in the other grid is
                ' rebuilt from that text alone.
                Dim itemname As String = row.Cells(0).Value.ToString

                ' 将选定行的值添加到 B 面
                dbgridB.Rows.Add(itemname)

                ' 将选定行添加到要删除的行列表中
                rowsToRemove.Add(row)
            End If
        Next

        ' 从 A 面中删除选定行
        For Each rowToRemove As DataGridViewRow In rowsToRemove
            DbGridY.Rows.Remove(rowToRemove)
        Next
    End Sub
    Private Sub Btn_rTol_Click(sender As Object, e As EventArgs) Handles Btn_rTol.Click
        Dim rowsToRemove As New List(Of DataGridViewRow)()

        For Each row As DataGridViewRow In dbgridB.Rows

            If row.Selected Then
                Dim itemname As String = row.Cells(0).Value.ToString

                ' 将选定行的值添加到 A 面
                DbGridY.Rows.Add(itemname)

                ' 将选定行添加到要删除的行列表中
                rowsToRemove.Add(row)
            End If
        Next

        ' 从 B 面中删除选定行
        For Each rowToRemove As DataGridViewRow In rowsToRemove
            dbgridB.Rows.Remove(rowToRemove)
        Next
    End Sub

    Private Sub DbGridY_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DbGridY.CellDoubleClick
        ' A double-click moves every selected row, not just the clicked cell, because it reuses
        ' the button handler.
        Btn_lTOr_Click(Nothing, Nothing)
    End Sub

    Private Sub DbGridB_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbgridB.CellDoubleClick
        Btn_rTol_Click(Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Each edit re-queries Invoices and rebuilds and shows the suggestion list. Unlike loaditem,
    ''' the text is not trimmed before it is matched.
    ''' </summary>
    Private Sub TB_Combox_TextChanged(sender As Object, e As EventArgs) Handles TB_Combox.TextChanged
        Try
            conOpen()
            ListBox1.Items.Clear()
            Dim sql As String = "SELECT   [TItem_name] as 应税货物名称 
                          FROM [Invoices] where TItem_name like '%'|| @itemname || '%'
                          group by TItem_name "

            Dim parameters2() As SQLiteParameter = {
            New SQLiteParameter("@itemname", TB_Combox.Text)
            }
            rd = GetReader(sql, parameters2)

            While rd.Read
                ListBox1.Items.Add(rd(0))
            End While
            rd.Close()
            conClose()
            ListBox1.Visible = True
        Catch ex As Exception
            conClose()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            ' Setting Text raises TB_Combox_TextChanged, which shows the list again, so hiding it
            ' has to come after this assignment.
            TB_Combox.Text = ListBox1.SelectedItem.ToString
            ListBox1.Visible = False
            ' The list is realigned to Pan_List so that it sits under the input area.
            ListBox1.Left = Pan_List.Left
            ListBox1.Width = Pan_List.Width
            conClose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ListBox1.Left = Pan_List.Left
        ListBox1.Width = Pan_List.Width
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Acts as a toggle that shows the list aligned with Pan_List, or hides it if it is already
        ' visible.
        If ListBox1.Visible = False Then
            ListBox1.Visible = True
            ListBox1.Left = Pan_List.Left
            ListBox1.Width = Pan_List.Width
        Else
            ListBox1.Visible = False
        End If

    End Sub
    Private Sub TB_Combox_LostFocus(sender As Object, e As EventArgs) Handles TB_Combox.LostFocus, Button2.LostFocus
        ' Hiding is deferred to a single Timer1 tick instead of happening at once. This keeps the
        ' list visible while focus moves into it, so a click on an entry can still select it.
        ToggleListBoxVisibility()
    End Sub
    Private Sub TB_Combox_GotFocus(sender As Object, e As EventArgs) Handles TB_Combox.GotFocus
        ' Reuses the toggle, so focusing the box opens the list when it is hidden.
        Button2_Click(Nothing, Nothing)
    End Sub
    Private Sub ToggleListBoxVisibility()
        interacting = True
        Timer1.Interval = 100
        Timer1.Start()
    End Sub
    Private Sub delayTimer_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Stopping the timer first makes the delayed hide happen only once for each loss of focus.
        Timer1.Stop()
        ListBox1.Visible = False
    End Sub
    Private Sub TB_Combox_DoubleClick(sender As Object, e As EventArgs) Handles TB_Combox.DoubleClick
        TB_Combox.Text = ""
    End Sub

    Private Sub Frm_ItemGL_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Tbox_itemname.Focus()
    End Sub

    Private Sub Btn_BG_Click(sender As Object, e As EventArgs) Handles Btn_BG.Click
        Try
            ' A blank target name ends the merge before any database work starts.
            If TB_Combox.Text.Trim = "" Then Exit Sub
            conOpen()
            For m As Integer = 0 To dbgridB.Rows.Count - 1
                Dim cellValue As String = dbgridB.Rows(m).Cells(0).Value.ToString.Trim
                ' Rows that already equal the target are skipped, since renaming them would change
                ' nothing.
                If cellValue = TB_Combox.Text.Trim Then Continue For
                Dim sql As String = "select TItem_name from da_jxc_daysum where TItem_name=@Itemname"
                Dim parameters() As SQLiteParameter = {
                    New SQLiteParameter("@Itemname", cellValue)
                }
                rd = GetReader(sql, parameters)
                rd.Read()
                ' A name is renamed only when it has no rows in da_jxc_daysum. Names found there
                ' are left as they are, without any message.
                If Not rd.HasRows Then
                    rd.Close()

                    sql = "select item_name from ar_item_info where item_name =@itemname "
                    parameters = {
                     New SQLiteParameter("@itemname", TB_Combox.Text.Trim)
                  }
                    rd = GetReader(sql, parameters)
                    rd.Read()
                    Dim ItemNo As String
                    ' The target name must exist in ar_item_info, and it is inserted only when
                    ' that lookup finds nothing.
                    If Not rd.HasRows Then
                        rd.Close()
                        sql = "select max(item_no) from ar_item_info "
                        rd = GetReader(sql)
                        rd.Read()
                        ' MAX over an empty table returns NULL, which reads as an empty string, so
                        ' numbering starts at "0000000000001". Otherwise AutoIDer derives the next
                        ' number from the current maximum.
                        If rd.Item(0).ToString = "" Then
                            ItemNo = "0000000000001"
                        Else
                            ItemNo = AutoIDer(rd.Item(0).ToString, "+")
                        End If
                        rd.Close()
                        sql = "INSERT INTO ar_item_info (item_no,item_name) VALUES (@itemno,@itemname)"
                        Dim parameters2() As SQLiteParameter = {
                              New SQLiteParameter("@itemno", ItemNo),
                              New SQLiteParameter("@itemname", TB_Combox.Text.Trim)}

                        ' Each write runs in its own BeginTran, TranCmd and ExecuTran sequence, so
                        ' the insert is committed separately from the rename below.
                        BeginTran()
                        TranCmd(sql, parameters2)
                        ExecuTran()
                    Else
                        rd.Close()
                    End If
                    ' Every invoice row that has the old name gets the target name, which merges
                    ' the two names into one.
                    sql = "UPDATE [Invoices]  
                                 SET [TItem_name] = @itemnameT  
                                 WHERE [TItem_name] =@cellValue "
                    Dim parameters3() As SQLiteParameter = {
                              New SQLiteParameter("@itemnameT", Trim(TB_Combox.Text)),
                              New SQLiteParameter("@cellValue", cellValue)}

                    BeginTran()
                    TranCmd(sql, parameters3)
                    ExecuTran()
                End If
                ' Closes the da_jxc_daysum reader on the path where it found rows. On the other
                ' path the reader was already closed and reassigned.
                rd.Close()
            Next
            conClose()
            MsgBox("更新完成.", Title:="提示")
            ' Reloading drops the merged names from the left grid, and the right grid is emptied
            ' for the next merge.
            loaditem()
            dbgridB.Rows.Clear()

        Catch ex As Exception
            conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_screen_Click(sender As Object, e As EventArgs) Handles Btn_screen.Click
        loaditem()
    End Sub
End Class
