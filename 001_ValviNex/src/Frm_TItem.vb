' A dialog that moves invoices from one taxable goods name (Fct_Cd_Key) to another chosen name.
' Load fills DbGridY with the invoices carrying the current name, and ListBox1 with the names in
' ar_item_info. Typing in TB_Combox refilters the list from Invoices, and picking an entry
' previews that name's invoices in dbgridB. Btn_BG refuses names already in da_jxc_daysum, adds
' the target to ar_item_info if missing, then renames every row left in DbGridY. Each handler
' opens and closes the shared connection itself and reads through the shared reader rd.
Imports System.Data.SQLite


Public Class Frm_TItem
    Dim frms As Frm_HPPP
    ''' <summary>
    ''' The caller must set this before the form loads: Load queries with it and copies it into
    ''' Tbox_itemname.
    ''' </summary>
    Public Fct_Cd_Key As String
    ''' <summary>
    ''' Set True only after the invoice updates finish, and False by the Close button, so the caller
    ''' can tell whether anything changed.
    ''' </summary>
    Public Rtn As Boolean
    Dim DGhelper As New DataGridHelper
    Private interacting As Boolean = False


    Function Instance(ByVal frm As Frm_HPPP)
        frms = frm
    End Function

    Private Sub Frm_TItem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            conOpen()
            ' The counterparty column shows the seller for rows whose JXCodeName is 进项发票 and the
            ' buyer otherwise. Column 0 is the invoice id, which Btn_BG reads back to target its
            ' updates, so it must stay first.
            Dim ssSql As String = "  select id as '序号' , case when JXCodeName='进项发票' then  SellerName else BuyerName end as '往来单位', goodsortaxableservice '应税货物名称',quantity '数量',unitprice '单价',InvoiceDate '日期',JXCodeName '发票类型'  from Invoices where TItem_name=@ITname"
            Dim prm() = {New SQLiteParameter("@ITname", Fct_Cd_Key)}
            Dim data1 As DataTable = GetDataTable(ssSql, prm)
            DGhelper.FormatGrid(DbGridY, data1)
            ' The widths are set by position and assume FormatGrid keeps the query's column order.
            DbGridY.Columns(0).Width = 50
            DbGridY.Columns(1).Width = 160
            DbGridY.Columns(2).Width = 180
            DbGridY.Columns(3).Width = 80
            DbGridY.Columns(4).Width = 100
            Tbox_itemname.Text = Fct_Cd_Key

            '取货物名称（产品）列表
            ListBox1.Items.Clear()
            ' Only this first fill comes from ar_item_info; typing later refills the list from
            ' distinct names in Invoices.
            ssSql = "SELECT   [item_name] as 应税货物名称  FROM [ar_item_info] "
            rd = GetReader(ssSql)
            Do While rd.Read
                ListBox1.Items.Add(rd(0))
            Loop
            rd.Close()
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_BG_Click(sender As Object, e As EventArgs) Handles Btn_BG.Click
        Try
            ' An empty target is ignored without a message.
            If TB_Combox.Text.Trim = "" Then

                Exit Sub
            End If
            If Tbox_itemname.Text.Trim = TB_Combox.Text.Trim Then
                MsgBox("更新应税货物的名称是相同的，请重新选择.", vbExclamation + vbOKOnly, "提示")
                Exit Sub
            End If

            conOpen()
            '是否已经出库
            Dim ssSql As String = "select TItem_name from da_jxc_daysum where TItem_name=@Itemname"
            Dim prm() = {New SQLiteParameter("@Itemname", Tbox_itemname.Text.Trim)}
            rd = GetReader(ssSql, prm)
            rd.Read()
            If rd.HasRows Then
                MessageBox.Show("该商品已经入库，不能再归类到其他商品去！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                rd.Close()
                DbHelper.conClose()
                Exit Sub
            End If
            rd.Close()


            '不存在就添加，存在就变
            ssSql = "select item_name from ar_item_info where item_name =@itemname "
            Dim prms() = {New SQLiteParameter("@itemname", TB_Combox.Text.Trim)}
            rd = GetReader(ssSql, prms)
            rd.Read()

            If Not rd.HasRows Then
                rd.Close()
                ' On an empty table max returns NULL, whose ToString is "", so numbering starts at
                ' 0000000000001. Otherwise AutoIDer derives the next number from the current
                ' maximum.
                ssSql = "select max(item_no) from ar_item_info "
                rd = GetReader(ssSql)
                rd.Read()
                Dim itemno As String
                If rd(0).ToString = "" Then
                    itemno = "0000000000001"
                Else
                    itemno = AutoIDer(rd(0).ToString, "+")
                End If
                rd.Close()
                ssSql = "INSERT INTO ar_item_info (item_no,item_name) VALUES (@itemno,@itemnameN)"
                Dim prmIns() = {New SQLiteParameter("@itemno", itemno), New SQLiteParameter("@itemnameN", TB_Combox.Text.Trim)}
                ' This insert runs in its own transaction, separate from the renames below, so it
                ' is kept even if a later update fails.
                BeginTran()
                TranCmd(ssSql, prmIns)
                ExecuTran()
            Else
                rd.Close()
            End If

            '修改invoices列表的应税名称
            BeginTran()
            ' Only rows still in the grid are renamed. For example, if ids 5, 7 and 9 were loaded
            ' and 7 was removed through the context menu, only 5 and 9 get the new name.
            For Each row As DataGridViewRow In DbGridY.Rows()
                Dim cellValue As String = DbGridY.Rows(row.Index).Cells(0).Value.ToString()

                ssSql = "UPDATE [Invoices] SET [TItem_name] = @itemnameT WHERE [id] =@cellValue "
                prm = {New SQLiteParameter("@itemnameT", Trim(TB_Combox.Text)), New SQLiteParameter("@cellValue", cellValue)}
                TranCmd(ssSql, prm)
            Next
            ExecuTran()
            DbHelper.conClose()
            ' Rtn becomes True only after the rename transaction has run.
            Rtn = True
            Me.Close()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Rtn = False
        Me.Close()
    End Sub


    ''' <summary>
    ''' Each text change runs a substring LIKE query. Empty text gives '%%', which matches every
    ''' non-null name, and GROUP BY removes duplicates.
    ''' </summary>
    Private Sub TB_Combox_TextChanged(sender As Object, e As EventArgs) Handles TB_Combox.TextChanged
        Try
            conOpen()
            ListBox1.Items.Clear()
            '取货物名称（产品）列表
            Dim ssSql As String
            ssSql = "SELECT   [TItem_name] as 应税货物名称 
                          FROM [Invoices] where TItem_name like '%'|| @itemname || '%'
                          group by TItem_name "
            Dim prm() = {New SQLiteParameter("@itemname", TB_Combox.Text)}
            rd = GetReader(ssSql, prm)

            Do While rd.Read
                ListBox1.Items.Add(rd(0))
            Loop
            rd.Close()
            DbHelper.conClose()
            ListBox1.Visible = True

        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Setting the text below refills the list, which raises this event again with nothing
        ' selected: that call has nothing to show.
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        Try
            DbHelper.conOpen()
            ' This preview has no id column, so dbgridB is only for display and is never used for
            ' updates.
            Dim ssSql As String = "  select case when JXCodeName='进项发票' then  SellerName else BuyerName end as '往来单位', TItem_name '应税货物名称',quantity '数量',unitprice '单价',InvoiceDate '日期',JXCodeName '发票类型' from Invoices where TItem_name=@ITname"
            Dim prm() = {New SQLiteParameter("@ITname", ListBox1.SelectedItem.ToString.Trim)}
            Dim data1 As DataTable = GetDataTable(ssSql, prm)
            DGhelper.FormatGrid(dbgridB, data1)

            TB_Combox.Text = ListBox1.SelectedItem.ToString
            ListBox1.Visible = False
            ' The list is realigned to Pan_List because it floats over the panel rather than
            ' living inside it.
            ListBox1.Left = Pan_List.Left
            ListBox1.Width = Pan_List.Width
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub




    ''' <summary>
    ''' This keeps the floating list aligned with Pan_List when the splitter changes the panel's
    ''' position or width.
    ''' </summary>
    Private Sub SplitContainer1_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ListBox1.Left = Pan_List.Left
        ListBox1.Width = Pan_List.Width
    End Sub

    ''' <summary>
    ''' Toggles the list. GotFocus also calls this with Nothing arguments, so it must not use sender
    ''' or e.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not ListBox1.Visible Then
            ListBox1.Visible = True
            ListBox1.Left = Pan_List.Left
            ListBox1.Width = Pan_List.Width
        Else
            ListBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Hiding is delayed by 100 ms through Timer1, so a click on ListBox1 that takes focus away can
    ''' still select an item before the list disappears.
    ''' </summary>
    Private Sub TB_Combox_LostFocus(sender As Object, e As EventArgs) Handles Button1.LostFocus, TB_Combox.LostFocus
        ToggleListBoxVisibility()
    End Sub
    Private Sub TB_Combox_GotFocus(sender As Object, e As EventArgs) Handles TB_Combox.GotFocus
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub ToggleListBoxVisibility()
        interacting = True

        Timer1.Interval = 100
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The timer stops on its first tick, making each delay a single shot.
    ''' </summary>
    Private Sub delayTimer_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        ListBox1.Visible = False
    End Sub

    ''' <summary>
    ''' Clearing the text raises TextChanged, which refills the list with all names.
    ''' </summary>
    Private Sub TB_Combox_DoubleClick(sender As Object, e As EventArgs) Handles TB_Combox.DoubleClick
        TB_Combox.Text = ""
    End Sub

    ''' <summary>
    ''' Moving focus away from TB_Combox avoids a GotFocus toggle of the list during resizing.
    ''' </summary>
    Private Sub Frm_TItem_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        Tbox_itemname.Focus()
    End Sub

    ''' <summary>
    ''' Selecting the row and making its cell current ensures Menu_delrow acts on the row that was
    ''' right-clicked.
    ''' </summary>
    Private Sub DbGridY_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DbGridY.CellMouseDown
        If e.Button = MouseButtons.Right Then
            If (e.RowIndex >= 0 And e.ColumnIndex >= 0) Then
                DbGridY.ClearSelection()
                DbGridY.Rows(e.RowIndex).Selected = True
                DbGridY.CurrentCell = DbGridY.Rows(e.RowIndex).Cells(e.ColumnIndex)
                rMenu.Show(MousePosition.X, MousePosition.Y)
            End If
        End If
    End Sub

    ''' <summary>
    ''' This removes the row only from the grid, which leaves that invoice out of the rename in
    ''' Btn_BG. The database is not changed.
    ''' </summary>
    Private Sub Menu_delrow_Click(sender As Object, e As EventArgs) Handles Menu_delrow.Click
        If DbGridY.CurrentCell.RowIndex >= 0 And DbGridY.CurrentCell.ColumnIndex >= 0 Then
            DbGridY.Rows.RemoveAt(DbGridY.CurrentCell.RowIndex)
        End If
    End Sub
End Class
