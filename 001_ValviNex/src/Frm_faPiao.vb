''' <summary>
''' Shows one invoice's lines from the Invoices table in DbGrid, or builds a new bill and inserts
''' its lines, all through DbHelper. With AddEdit "A", Load runs Btn_add_Click, which gives one
''' empty line plus a total row and recalculates amount, rate and tax as cells change. With any
''' other value, query() loads the lines of fp_ptcode and fp_sdcode; for "E", edit() then locks all
''' but unit, quantity and price, and CellEndEdit writes those back to each line by its ID. The grey
''' total row is kept last by Rnt_Total, js_Total and Menu_Add_Click, so line loops stop at Count -
''' 2 and deletes never reach it. The loaders and CellValueChanged share the writing flag, so the
''' form's own writes run no recalculation and start no edit. Name cells get a drop-down ListBox1 of
''' earlier item names, and Btn_Save inserts every line in one transaction and then locks the form.
''' </summary>
Public Class Frm_faPiao
    ''' <summary>
    ''' Invoice number the edit view loads. query() matches it together with fp_sdcode against
    ''' InvoiceNumber and DigitalInvoiceNumber, so both must be set before the form loads with
    ''' AddEdit other than "A".
    ''' </summary>
    Public fp_ptcode As String
    Public fp_sdcode As String
    ''' <summary>
    ''' Stock-in state of the loaded bill, taken from JXCrkType of the last line read. A value of 1
    ''' keeps unit, quantity and price read-only in edit(), and Btn_add_Click resets it to 0.
    ''' </summary>
    Public fp_rkzt As Integer
    ''' <summary>
    ''' "A" builds a new bill on load; any other value loads an existing one. Only "E" turns on the
    ''' edit-time recalculation and the locks in edit(), and "E" also blocks the right-click menu.
    ''' </summary>
    Public AddEdit As String = "A"
    ''' <summary>
    ''' Row of the cell last entered. ListBox1_SelectedIndexChanged writes the chosen name into
    ''' column 0 of this row.
    ''' </summary>
    Private jdrow As Integer = 0
    Private interacting As Boolean = False
    ''' <summary>
    ''' True while the form itself writes grid cells. Mono raises CellValueChanged for those writes
    ''' too (rows being added, equal values written again), where .NET raises none; they are left
    ''' out, or the handler would answer itself without end.
    ''' </summary>
    Private writing As Boolean = False
    ''' <summary>
    ''' Closes the form first, as every page does: under Mono, removing a tab that still holds the
    ''' focus (the grid's edit box) enters the TabControl with its old index, which breaks its tabs.
    ''' Then removes the current tab and selects P_TabSelindex, clamped to the last remaining tab.
    ''' Any error while closing is ignored.
    ''' </summary>
    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
        Try
            Frm_Main.TabControl.TabPages.Remove(Frm_Main.TabControl.SelectedTab)
            ' Keeps the index in range after the removal: with three tabs left and P_TabSelindex
            ' 3, it becomes 2.
            If Frm_Main.TabControl.TabCount <= P_TabSelindex Then
                P_TabSelindex = Frm_Main.TabControl.TabCount - 1
            End If
            Frm_Main.TabControl.SelectTab(P_TabSelindex)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads every Invoices line carrying both numbers, one grid row each, and sums quantity,
    ''' amount and tax as it goes, then appends the total row. The header boxes are overwritten on
    ''' each line, so they end with the values of the last line read. Example: lines with quantities
    ''' 2 and 3, amounts 100 and 60 and tax 13 and 7.8 give a total row of 5, 160 and 20.8.
    ''' </summary>
    Private Sub query()
        '金额合计，税额合计
        Dim zhisql As String
        Dim totalamount As Double = 0
        Dim totaltotal As Double = 0
        Dim totaltax As Double = 0
        DbHelper.conOpen()
        zhisql = "select * from Invoices where InvoiceNumber=@InvoiceNumber and DigitalInvoiceNumber=@DigitalInvoiceNumber"
        Dim itmsp() As SQLite.SQLiteParameter = {New SQLite.SQLiteParameter("@InvoiceNumber", fp_ptcode),
                                             New SQLite.SQLiteParameter("@DigitalInvoiceNumber", fp_sdcode)}
        rd = DbHelper.GetReader(zhisql, itmsp)
        ' Set for the whole fill, so CellValueChanged ignores the added rows and CellBeginEdit
        ' cancels any edit the grid would start meanwhile.
        writing = True
        While rd.Read()
            Lb_hcbz.Text = rd.Item("InvoiceStatus").ToString()
            Tbox_fpdm.Text = rd.Item("InvoiceCode").ToString()
            Tbox_ptfphm.Text = rd.Item("InvoiceNumber").ToString()
            Tbox_fphm.Text = rd.Item("DigitalInvoiceNumber").ToString()
            Tbox_kprq.Text = rd.Item("InvoiceDate").ToString()
            ' Values go in by position, so the order must match the grid: 0 name, 1 spec, 2 unit,
            ' 3 quantity, 4 unit price, 5 amount, 6 tax rate, 7 tax, 8 the line's ID and 9 its
            ' JXCrkType. CellEndEdit reads 8 and 9 back to update the right line and to refuse
            ' stocked-in lines.
            Dim Item() As String = {
                             rd.Item("goodsOrTaxableService").ToString(),
                             rd.Item("specificationModel").ToString(),
                             rd.Item("unit").ToString(),
                             rd.Item("quantity").ToString(),
                             rd.Item("unitPrice").ToString(),
                             rd.Item("amount").ToString(),
                             rd.Item("TaxRate").ToString(),
                             rd.Item("TaxAmount").ToString(),
                             CStr(rd.Item("ID")),
                             CStr(rd.Item("JXCrkType"))
                             }
            Me.DbGrid.Rows.Add(Item)
            '数量金额 税额合计
            totalamount = totalamount + rd.Item("quantity")
            totaltotal = totaltotal + rd.Item("amount")
            totaltax = totaltax + rd.Item("TaxAmount")

            Tbox_gfmc.Text = rd.Item("BuyerName").ToString()
            Tbox_gfsbh.Text = rd.Item("BuyerTaxID").ToString()
            Tbox_xfmc.Text = rd.Item("SellerName").ToString()
            Tbox_xfsbh.Text = rd.Item("SellerTaxID").ToString()
            Lb_fpName.Text = rd.Item("InvoiceType").ToString()

            Tbox_fpMemo.Text = rd.Item("Remark").ToString()

            Lb_kpr.Text = rd.Item("Issuer").ToString()
            ' Keeps the last line's value, and edit() uses it to decide whether any grid column
            ' becomes editable.
            fp_rkzt = rd.Item("JXCrkType")
        End While
        writing = False
        rd.Close()
        DbHelper.conClose()

        Rnt_Total(totalamount, totaltotal, totaltax)
    End Sub
    ''' <summary>
    ''' Appends the read-only grey total row, with "合计" in column 0 and the given sums in columns 3,
    ''' 5 and 7. It then shows amount plus tax in Tbox_TotalXx and RMBChinese's text for that sum in
    ''' Tbox_TotalDX. The parameters are untyped, so the sum is late-bound: Rnt_Total(0, 0, 0) shows
    ''' 0, and totals 160 and 20.8 show 180.8.
    ''' </summary>
    Private Sub Rnt_Total(ByVal qty, ByVal total, ByVal tax)
        '新增行
        Dim cell() As String = {"合计", "", "", qty, "", total, "", tax, "", ""}
        ' Guarded so that the added row's values don't run the recalculation in CellValueChanged.
        writing = True
        Me.DbGrid.Rows.Add(cell)
        writing = False
        ' 获取新添加行的索引
        If DbGrid.Rows.Count > 0 Then
            Dim newRowIndex As Integer = DbGrid.Rows.Count - 1
            ' 设置合计行为不可编辑
            DbGrid.Rows(newRowIndex).ReadOnly = True
            ' 设置整行的背景颜色为灰色
            DbGrid.Rows(newRowIndex).DefaultCellStyle.BackColor = Color.LightGray
        End If
        Tbox_TotalXx.Text = total + tax
        ' The text is read back through Decimal before RMBChinese, so the words come from the same
        ' number the box shows.
        Dim Ftotal As Decimal = Tbox_TotalXx.Text
        Tbox_TotalDX.Text = RMBChinese(Convert.ToDouble(Ftotal))
    End Sub
    ''' <summary>
    ''' Recomputes the total row from every row above it; it is called after a line changes or is
    ''' deleted. Val reads the leading number of each cell and gives 0 for blank or text, so a
    ''' half-filled row adds 0. Example: amounts 100 and 50 with tax 13 and 6.5 put 150 and 19.5 in
    ''' the total row and 169.5 in Tbox_TotalXx.
    ''' </summary>
    Private Sub js_Total() ' 金额计算，包含合计和折扣，行增删改均要更新 
        ' The handler is detached while the three total cells are written, so those writes don't
        ' re-enter CellValueChanged. It is attached again at the end.
        RemoveHandler DbGrid.CellValueChanged, AddressOf DbGrid_CellValueChanged
        Dim Sqty As Double = 0
        Dim Stoal As Double = 0
        Dim Stax As Double = 0
        ' Stops at Count - 2 because the last row is the total row itself.
        For i As Integer = 0 To DbGrid.Rows.Count - 2
            Sqty = Sqty + Val(Me.DbGrid.Rows(i).Cells(3).Value)
            Stoal = Stoal + Val(Me.DbGrid.Rows(i).Cells(5).Value)
            Stax = Stax + Val(Me.DbGrid.Rows(i).Cells(7).Value)
        Next
        DbGrid.Rows(DbGrid.Rows.Count - 1).Cells(3).Value = Sqty
        DbGrid.Rows(DbGrid.Rows.Count - 1).Cells(5).Value = Stoal
        DbGrid.Rows(DbGrid.Rows.Count - 1).Cells(7).Value = Stax

        Tbox_TotalXx.Text = Stoal + Stax
        Tbox_TotalDX.Text = RMBChinese(CDbl(Tbox_TotalXx.Text))
        AddHandler DbGrid.CellValueChanged, AddressOf DbGrid_CellValueChanged
    End Sub
    ''' <summary>
    ''' Acts only for AddEdit "E". It locks every header box and both totals, and opens just columns
    ''' 2 to 4 (unit, quantity, price) with a cyan tint, unless fp_rkzt is 1, which leaves every
    ''' column read-only. The total row is then set read-only on its own.
    ''' </summary>
    Private Sub edit()
        If AddEdit = "E" Then
            Tbox_fpdm.ReadOnly = True
            Tbox_ptfphm.ReadOnly = True
            Tbox_fphm.ReadOnly = True
            Tbox_kprq.ReadOnly = True

            ' The name combos are disabled, not made read-only, because a ComboBox has no ReadOnly
            ' property.
            Tbox_gfmc.Enabled = False
            Tbox_gfsbh.ReadOnly = True
            Tbox_xfmc.Enabled = False
            Tbox_xfsbh.ReadOnly = True

            Tbox_fpMemo.ReadOnly = True
            Tbox_TotalXx.ReadOnly = True
            Tbox_TotalDX.ReadOnly = True

            For j = 0 To DbGrid.Columns.Count - 1
                If j >= 2 And j <= 4 Then
                    If fp_rkzt = 1 Then
                        DbGrid.Columns(j).ReadOnly = True
                    Else
                        DbGrid.Columns(j).ReadOnly = False
                        DbGrid.Columns(j).DefaultCellStyle.BackColor = Color.LightCyan
                    End If
                Else
                    DbGrid.Columns(j).ReadOnly = True
                End If
            Next
            ' 合计行不可编辑
            DbGrid.Rows(DbGrid.Rows.Count - 1).ReadOnly = True
        End If
    End Sub
    ''' <summary>
    ''' "A" starts an empty bill through Btn_add_Click. Otherwise the save button is hidden and the
    ''' lines are loaded and then locked, in that order, because edit() works on the total row that
    ''' query() appends.
    ''' </summary>
    Private Sub Frm_faPiao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If AddEdit = "A" Then
            Btn_add_Click(Nothing, Nothing)
        Else
            Btn_Save.Visible = False
            query()
            edit()
        End If

    End Sub
    ''' <summary>
    ''' Under Mono the grid (EditOnEnter) starts editing cell (0,0) while query() still adds rows,
    ''' before edit() locks the columns, and shows the first name as a blank edit box: no edit starts
    ''' while the form itself writes.
    ''' </summary>
    Private Sub DbGrid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles DbGrid.CellBeginEdit
        e.Cancel = writing
    End Sub
    ''' <summary>
    ''' Writes a finished edit straight to its Invoices line, found by the ID in column 8, and skips
    ''' the total row, which is the last row. A line whose column 9 holds 1 only gets the message,
    ''' and nothing is written for it. Any error while converting or writing is shown as a message.
    ''' </summary>
    Private Sub DbGrid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DbGrid.CellEndEdit
        If DbGrid.CurrentCell.RowIndex = DbGrid.Rows.Count - 1 Then
            Exit Sub
        Else
            Try
                Select Case e.ColumnIndex
                    Case 2
                        If DbGrid.Rows(DbGrid.CurrentCell.RowIndex).Cells(9).Value = 1 Then
                            MessageBox.Show("该发票已入库，不能无效！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Exit Sub
                        Else
                            Dim rowIndex = e.RowIndex
                            ' A unit cell left empty is sent as an empty text.
                            Dim unitValue = If(DbGrid.Rows(rowIndex).Cells(2).Value IsNot Nothing, DbGrid.Rows(rowIndex).Cells(2).Value.ToString(), "")
                            Dim rowid = Convert.ToInt32(DbGrid.Rows(rowIndex).Cells(8).Value)
                            UpdateInvoiceUnit(rowid, unitValue)
                        End If
                    ' Quantity and price are both written, whichever of them was edited, because
                    ' in edit mode CellValueChanged recalculates the other one from the fixed
                    ' amount.
                    Case 3, 4
                        If DbGrid.Rows(DbGrid.CurrentCell.RowIndex).Cells(9).Value = 1 Then
                            MessageBox.Show("该发票已入库，不能无效！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Dim rowIndex = e.RowIndex
                            Dim cellValue = If(DbGrid.Rows(rowIndex).Cells(3).Value IsNot Nothing, DbGrid.Rows(rowIndex).Cells(3).Value.ToString(), "")
                            Dim rowid = Convert.ToInt32(DbGrid.Rows(rowIndex).Cells(8).Value)
                            UpdateInvoiceQuantity(rowid, cellValue)

                            rowIndex = e.RowIndex
                            cellValue = If(DbGrid.Rows(rowIndex).Cells(4).Value IsNot Nothing, DbGrid.Rows(rowIndex).Cells(4).Value.ToString(), "")
                            rowid = Convert.ToInt32(DbGrid.Rows(rowIndex).Cells(8).Value)
                            UpdateInvoicePrice(rowid, cellValue)
                        End If
                End Select
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Each update opens the connection, runs its one statement inside DbHelper's transaction calls
    ''' and closes again, so every edited cell goes to the database as soon as its edit ends. The
    ''' value is passed as the grid's text.
    ''' </summary>
    Private Sub UpdateInvoiceUnit(ByVal invoiceId As Integer, ByVal unitValue As String)
        Dim sql As String = "UPDATE Invoices SET Unit = @Unit WHERE Id = @Id"
        Dim itmsp() As SQLite.SQLiteParameter = {
        New SQLite.SQLiteParameter("@Unit", unitValue),
        New SQLite.SQLiteParameter("@Id", invoiceId)
        }

        DbHelper.conOpen()
        DbHelper.BeginTran()
        DbHelper.TranCmd(sql, itmsp)
        DbHelper.ExecuTran()
        DbHelper.conClose()
    End Sub
    ''' <summary>
    ''' Same pattern as UpdateInvoiceUnit, for the Quantity column, with the value as typed or as
    ''' recalculated.
    ''' </summary>
    Private Sub UpdateInvoiceQuantity(ByVal invoiceId As Integer, ByVal quantityValue As String)
        Dim sql As String = "UPDATE Invoices SET Quantity = @Quantity WHERE Id = @Id"
        Dim itmsp() As SQLite.SQLiteParameter = {
        New SQLite.SQLiteParameter("@Quantity", quantityValue),
        New SQLite.SQLiteParameter("@Id", invoiceId)
        }

        DbHelper.conOpen()
        DbHelper.BeginTran()
        DbHelper.TranCmd(sql, itmsp)
        DbHelper.ExecuTran()
        DbHelper.conClose()
    End Sub
    ''' <summary>
    ''' Same pattern again, for the UnitPrice column.
    ''' </summary>
    Private Sub UpdateInvoicePrice(ByVal invoiceId As Integer, ByVal priceValue As String)
        Dim sql As String = "UPDATE Invoices SET UnitPrice = @UnitPrice WHERE Id = @Id"
        Dim itmsp() As SQLite.SQLiteParameter = {
        New SQLite.SQLiteParameter("@UnitPrice", priceValue),
        New SQLite.SQLiteParameter("@Id", invoiceId)
        }

        DbHelper.conOpen()
        DbHelper.BeginTran()
        DbHelper.TranCmd(sql, itmsp)
        DbHelper.ExecuTran()
        DbHelper.conClose()
    End Sub
    ''' <summary>
    ''' Draws each row's 1-based number centred in its row header, so the first line shows 1 and the
    ''' total row shows the line count plus one.
    ''' </summary>
    Private Sub DbGrid_RowPostPaint(ByVal sender As Object, ByVal e As DataGridViewRowPostPaintEventArgs) Handles DbGrid.RowPostPaint
        Dim dataGridView As DataGridView = TryCast(sender, DataGridView)
        If dataGridView IsNot Nothing Then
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
    ''' <summary>
    ''' Resets the form to a new, empty bill; Load also runs it for AddEdit "A". The grid ends with
    ''' one blank line and the total row, which are the two rows Btn_Save needs at least.
    ''' </summary>
    Private Sub Btn_add_Click(sender As Object, e As EventArgs) Handles Btn_add.Click
        AddEdit = "A"
        Btn_Save.Visible = True
        Btn_Save.Enabled = True
        Label1.Text = "发票类型"
        Lb_hcbz.Text = "开单"
        Tbox_fpdm.Text = ""
        Tbox_ptfphm.Text = ""
        ' An empty combo takes the first type, and a numeric text is used as the index to select.
        If String.IsNullOrEmpty(Cmb_jxfplx.Text) Then
            Cmb_jxfplx.SelectedIndex = 0
        Else
            Dim selectedIndex As Integer
            ' Non-numeric combo text keeps the type already chosen, such as 销项发票 from 出库开单.
            If Integer.TryParse(Cmb_jxfplx.Text, selectedIndex) Then
                Cmb_jxfplx.SelectedIndex = selectedIndex
            End If

        End If


        ' Setting the date raises dtb_ValueChanged when the value changes, which also fills
        ' Tbox_kprq. The number is then set again here from the date and the prefix J or X, chosen
        ' by type.
        dtb.Value = Now
        ' The type decides which party is blanked: the seller for 进项发票 and the buyer for 销项发票.
        If Cmb_jxfplx.Text = "进项发票" Then
            Tbox_fphm.Text = GetOrderNumber(dtb.Value, "J")
            Tbox_xfmc.Text = ""
            Tbox_xfsbh.Text = ""
        End If
        If Cmb_jxfplx.Text = "销项发票" Then
            Tbox_fphm.Text = GetOrderNumber(dtb.Value, "X")
            Tbox_gfmc.Text = ""
            Tbox_gfsbh.Text = ""
        End If

        Lb_fpName.Text = "无票开单"
        Tbox_fpMemo.Text = ""

        Lb_kpr.Text = "无"
        ' Set to 0 before the column loop, so columns 2 to 6 always get the cyan tint here.
        fp_rkzt = 0

        Tbox_TotalXx.Text = ""
        Tbox_TotalDX.Text = ""

        Cmb_jxfplx.Visible = True
        Cmb_jxfplx.Enabled = True

        dtb.Visible = True
        dtb.Enabled = True

        DbGrid.Rows.Clear()
        DbGrid.ReadOnly = False

        ' The blank line is added before Rnt_Total, so the total row lands last.
        DbGrid.Rows.Add()

        Tbox_fpdm.ReadOnly = False
        Tbox_ptfphm.ReadOnly = False
        Tbox_fphm.ReadOnly = False
        Tbox_kprq.ReadOnly = False
        Tbox_gfmc.Enabled = True
        Tbox_gfsbh.ReadOnly = False
        Tbox_xfmc.Enabled = True
        Tbox_xfsbh.ReadOnly = False
        Tbox_fpMemo.ReadOnly = False
        Tbox_TotalXx.ReadOnly = False
        Tbox_TotalDX.ReadOnly = False

        For j = 0 To DbGrid.Columns.Count - 1
            If j >= 2 And j <= 6 Then
                If fp_rkzt = 1 Then
                    DbGrid.Columns(j).ReadOnly = False
                Else
                    DbGrid.Columns(j).ReadOnly = False
                    DbGrid.Columns(j).DefaultCellStyle.BackColor = Color.LightCyan
                End If
            Else
                DbGrid.Columns(j).ReadOnly = False
            End If
        Next

        ' Both name lists are filled with every name in ar_supcustvip.
        xfmc()
        gfmc()

        ' Appends a zero total row after the blank line, and both total boxes show 0.
        Rnt_Total(0, 0, 0)
    End Sub
    ''' <summary>
    ''' Locks the whole form after a successful save: the grid as a whole, every box and the date
    ''' picker. The column tint stays.
    ''' </summary>
    Private Sub savectrol()
        Cmb_jxfplx.Enabled = False
        DbGrid.ReadOnly = True


        dtb.Enabled = False

        Tbox_fpdm.ReadOnly = True
        Tbox_ptfphm.ReadOnly = True
        Tbox_fphm.ReadOnly = True
        Tbox_kprq.ReadOnly = True

        Tbox_gfmc.Enabled = False
        Tbox_gfsbh.ReadOnly = True
        Tbox_xfmc.Enabled = False
        Tbox_xfsbh.ReadOnly = True

        Tbox_fpMemo.ReadOnly = True
        Tbox_TotalXx.ReadOnly = True
        Tbox_TotalDX.ReadOnly = True

        For j = 0 To DbGrid.Columns.Count - 1
            If j >= 2 And j <= 6 Then
                If fp_rkzt = 1 Then
                    DbGrid.Columns(j).ReadOnly = True
                Else
                    DbGrid.Columns(j).ReadOnly = True
                    DbGrid.Columns(j).DefaultCellStyle.BackColor = Color.LightCyan
                End If
            Else
                DbGrid.Columns(j).ReadOnly = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' The right-click menu is offered only while a new bill can still be edited. Right-clicking
    ''' selects the row and makes the clicked cell current, so the menu commands act on that row.
    ''' </summary>
    Private Sub DbGrid_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DbGrid.CellMouseDown
        If DbGrid.ReadOnly = True Or AddEdit = "E" Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right And e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            '全部取消选中
            Me.DbGrid.ClearSelection()
            '选中要操作的行
            Me.DbGrid.Rows(e.RowIndex).Selected = True
            Me.DbGrid.CurrentCell = Me.DbGrid.Rows(e.RowIndex).Cells(e.ColumnIndex)

            rMenu.Show(MousePosition.X, MousePosition.Y)
        End If
    End Sub
    Private Sub Menu_delrow_Click(sender As Object, e As EventArgs) Handles Menu_delrow.Click
        ' The index must be below Count - 1, so the total row is never deleted.
        If Me.DbGrid.CurrentCell.RowIndex >= 0 And Me.DbGrid.CurrentCell.ColumnIndex >= 0 And Me.DbGrid.CurrentCell.RowIndex < Me.DbGrid.Rows.Count - 1 Then
            Me.DbGrid.Rows.RemoveAt(Me.DbGrid.CurrentCell.RowIndex)
            js_Total()
        End If
    End Sub
    ''' <summary>
    ''' Inserts a blank line above the total row. It removes the total row, adds an empty row and
    ''' appends a new total row with the sums read from the old one. The new line is empty, so the
    ''' sums stay the same: 160 and 20.8 stay 160 and 20.8.
    ''' </summary>
    Private Sub Menu_Add_Click(sender As Object, e As EventArgs) Handles Menu_Add.Click
        Dim Sqty As Double = 0
        Dim Stoal As Double = 0
        Dim Stax As Double = 0
        Sqty = Val(Me.DbGrid.Rows(Me.DbGrid.Rows.Count - 1).Cells(3).Value)
        Stoal = Val(Me.DbGrid.Rows(Me.DbGrid.Rows.Count - 1).Cells(5).Value)
        Stax = Val(Me.DbGrid.Rows(Me.DbGrid.Rows.Count - 1).Cells(7).Value)
        DbGrid.Rows.RemoveAt(DbGrid.Rows.Count - 1)
        ' 新增行
        DbGrid.Rows.Add()

        Rnt_Total(Sqty, Stoal, Stax)
    End Sub
    ''' <summary>
    ''' Checks the header fields and then every line, and inserts each line as its own Invoices row
    ''' carrying the shared header values.
    ''' </summary>
    Private Sub Btn_Save_Click(sender As Object, e As EventArgs) Handles Btn_Save.Click
        Dim zhisql As String
        Dim itmsp() As SQLite.SQLiteParameter
        If Cmb_jxfplx.Text.Trim = "" Then MsgBox("请选择发票类型", MsgBoxStyle.Information, "提示") : Exit Sub
        If Tbox_fphm.Text = "" Then MsgBox("请输入发票号！", MsgBoxStyle.Information, "提示") : Tbox_fphm.Focus() : Exit Sub

        If Tbox_gfmc.Text = "" Or Tbox_gfsbh.Text = "" Then MsgBox("请输入购货方名称和识别号！", MsgBoxStyle.Information, "提示") : Tbox_gfsbh.Focus() : Exit Sub
        If Tbox_xfmc.Text = "" Or Tbox_xfsbh.Text = "" Then MsgBox("请输入销货方名称和识别号！", MsgBoxStyle.Information, "提示") : Tbox_xfsbh.Focus() : Exit Sub
        If Tbox_kprq.Text = "" Then MsgBox("请选择开单日期！", MsgBoxStyle.Information, "提示") : Tbox_kprq.Focus() : Exit Sub
        ' Fewer than two rows means only the total row is there.
        If DbGrid.Rows.Count < 2 Then MsgBox("没有添加应税货物！", MsgBoxStyle.Information, "提示") : Exit Sub
        ' 检测商品表格信息，空白不允许保存，除了最后一行合计行
        For i As Integer = 0 To DbGrid.Rows.Count - 2
            If i < DbGrid.Rows.Count Then ' 确保行索引小于总行数
                For j As Integer = 0 To 7
                    If j <> 1 Then ' 跳过第2列（规格型号），可以是空白的
                        If DbGrid.Rows(i).Cells(j).Value Is Nothing OrElse String.IsNullOrWhiteSpace(DbGrid.Rows(i).Cells(j).Value.ToString()) Then
                            MsgBox("表格信息不完善！", MsgBoxStyle.Information, "提示")
                            Exit Sub
                        End If
                    End If
                Next
            End If
        Next
        ' All lines go in one transaction: a failure partway, such as an amount that is not a
        ' number, stores none of them and leaves the bill open to be saved again.
        DbHelper.conOpen()
        DbHelper.BeginTran()
        Try
            For i As Integer = 0 To DbGrid.Rows.Count - 2
                ' Both types insert the same columns and values; only the combo text stored in
                ' JXCodeName tells them apart.
                Select Case Cmb_jxfplx.Text
                    Case "进项发票"
                        zhisql = "INSERT INTO Invoices ( InvoiceCode, InvoiceNumber,DigitalInvoiceNumber,SellerTaxID, SellerName,BuyerTaxID, BuyerName,InvoiceDate,
                                TaxClassificationCode,SpecificBusinessType, GoodsOrTaxableService,SpecificationModel,
                                Unit, Quantity, UnitPrice, Amount,TaxRate,TaxAmount,TotalAmount,
                                 InvoiceSource,InvoiceType,InvoiceStatus,IsPositiveInvoice, InvoiceRiskLevel,Issuer,
                                Remark,TItem_name,JXCodeName,JXCrkType
                                )
                                 VALUES (@InvoiceCode,@InvoiceNumber,@DigitalInvoiceNumber,@SellerTaxID,@SellerName,@BuyerTaxID,@BuyerName,@InvoiceDate,
                                @TaxClassificationCode,@SpecificBusinessType,@GoodsOrTaxableService,@SpecificationModel,
                                @Unit,@Quantity,@UnitPrice,@Amount,@TaxRate,@TaxAmount,@TotalAmount,
                                @InvoiceSource,@InvoiceType,@InvoiceStatus,@IsPositiveInvoice,@InvoiceRiskLevel,@Issuer,
                                @Remark,@TItem_name,@JXCodeName,@JXCrkType
                                ) "
                        ' CDbl of an amount or tax that is not numeric throws here, and the earlier
                        ' rows are rolled back.
                        ' A spec never typed is stored as an empty text, as the import stores it: the
                        ' invoice search joins it with ||, and NULL would hide the line.
                        Dim Samount As Double = CDbl(DbGrid.Rows(i).Cells(5).Value)
                        Dim Stax As Double = CDbl(DbGrid.Rows(i).Cells(7).Value)
                        ' The tax rate goes in as the cell text, such as "13%" as CellValueChanged
                        ' formats it, and TotalAmount is amount plus tax, so 100 and 13 give 113.
                        ' JXCrkType starts at 0, which keeps the line's columns editable in
                        ' edit().
                        itmsp = New SQLite.SQLiteParameter() {
                        New SQLite.SQLiteParameter("@InvoiceCode", Tbox_fpdm.Text.Trim),
                        New SQLite.SQLiteParameter("@InvoiceNumber", Tbox_ptfphm.Text.Trim),
                        New SQLite.SQLiteParameter("@DigitalInvoiceNumber", Tbox_fphm.Text.Trim),
                        New SQLite.SQLiteParameter("@SellerTaxID", Tbox_xfsbh.Text.Trim),
                        New SQLite.SQLiteParameter("@SellerName", Tbox_xfmc.Text.Trim),
                        New SQLite.SQLiteParameter("@BuyerTaxID", Tbox_gfsbh.Text.Trim),
                        New SQLite.SQLiteParameter("@BuyerName", Tbox_gfmc.Text.Trim),
                        New SQLite.SQLiteParameter("@InvoiceDate", Tbox_kprq.Text.Trim),
                        New SQLite.SQLiteParameter("@TaxClassificationCode", ""),
                        New SQLite.SQLiteParameter("@SpecificBusinessType", ""),
                        New SQLite.SQLiteParameter("@GoodsOrTaxableService", DbGrid.Rows(i).Cells(0).Value),
                        New SQLite.SQLiteParameter("@SpecificationModel", If(DbGrid.Rows(i).Cells(1).Value, "")),
                        New SQLite.SQLiteParameter("@Unit", DbGrid.Rows(i).Cells(2).Value),
                        New SQLite.SQLiteParameter("@Quantity", DbGrid.Rows(i).Cells(3).Value),
                        New SQLite.SQLiteParameter("@UnitPrice", DbGrid.Rows(i).Cells(4).Value),
                        New SQLite.SQLiteParameter("@Amount", DbGrid.Rows(i).Cells(5).Value),
                        New SQLite.SQLiteParameter("@TaxRate", DbGrid.Rows(i).Cells(6).Value),
                        New SQLite.SQLiteParameter("@TaxAmount", DbGrid.Rows(i).Cells(7).Value),
                        New SQLite.SQLiteParameter("@TotalAmount", Samount + Stax),
                        New SQLite.SQLiteParameter("@InvoiceSource", "无票开票"),
                        New SQLite.SQLiteParameter("@InvoiceType", "无票开票"),
                        New SQLite.SQLiteParameter("@InvoiceStatus", "正常"),
                        New SQLite.SQLiteParameter("@IsPositiveInvoice", "是"),
                        New SQLite.SQLiteParameter("@InvoiceRiskLevel", "正常"),
                        New SQLite.SQLiteParameter("@Issuer", "管理员"),
                        New SQLite.SQLiteParameter("@Remark", Tbox_fpMemo.Text.Trim),
                        New SQLite.SQLiteParameter("@TItem_name", DbGrid.Rows(i).Cells(0).Value),
                        New SQLite.SQLiteParameter("@JXCodeName", Cmb_jxfplx.Text),
                        New SQLite.SQLiteParameter("@JXCrkType", 0)
                        }

                    Case "销项发票"
                        zhisql = "INSERT INTO Invoices ( InvoiceCode, InvoiceNumber,DigitalInvoiceNumber,SellerTaxID, SellerName,BuyerTaxID, BuyerName,InvoiceDate,
                                TaxClassificationCode,SpecificBusinessType, GoodsOrTaxableService,SpecificationModel,
                                Unit, Quantity, UnitPrice, Amount,TaxRate,TaxAmount,TotalAmount,
                                 InvoiceSource,InvoiceType,InvoiceStatus,IsPositiveInvoice, InvoiceRiskLevel,Issuer,
                                Remark,TItem_name,JXCodeName,JXCrkType
                                )
                                 VALUES (@InvoiceCode,@InvoiceNumber,@DigitalInvoiceNumber,@SellerTaxID,@SellerName,@BuyerTaxID,@BuyerName,@InvoiceDate,
                                @TaxClassificationCode,@SpecificBusinessType,@GoodsOrTaxableService,@SpecificationModel,
                                @Unit,@Quantity,@UnitPrice,@Amount,@TaxRate,@TaxAmount,@TotalAmount,
                                @InvoiceSource,@InvoiceType,@InvoiceStatus,@IsPositiveInvoice,@InvoiceRiskLevel,@Issuer,
                                @Remark,@TItem_name,@JXCodeName,@JXCrkType
                                ) "
                        ' Same conversion as for the other type: a non-numeric amount or tax
                        ' throws, and every line is rolled back.
                        Dim Samount As Double = CDbl(DbGrid.Rows(i).Cells(5).Value)
                        Dim Stax As Double = CDbl(DbGrid.Rows(i).Cells(7).Value)
                        itmsp = New SQLite.SQLiteParameter() {
                        New SQLite.SQLiteParameter("@InvoiceCode", Tbox_fpdm.Text.Trim),
                        New SQLite.SQLiteParameter("@InvoiceNumber", Tbox_ptfphm.Text.Trim),
                        New SQLite.SQLiteParameter("@DigitalInvoiceNumber", Tbox_fphm.Text.Trim),
                        New SQLite.SQLiteParameter("@SellerTaxID", Tbox_xfsbh.Text.Trim),
                        New SQLite.SQLiteParameter("@SellerName", Tbox_xfmc.Text.Trim),
                        New SQLite.SQLiteParameter("@BuyerTaxID", Tbox_gfsbh.Text.Trim),
                        New SQLite.SQLiteParameter("@BuyerName", Tbox_gfmc.Text.Trim),
                        New SQLite.SQLiteParameter("@InvoiceDate", Tbox_kprq.Text.Trim),
                        New SQLite.SQLiteParameter("@TaxClassificationCode", ""),
                        New SQLite.SQLiteParameter("@SpecificBusinessType", ""),
                        New SQLite.SQLiteParameter("@GoodsOrTaxableService", DbGrid.Rows(i).Cells(0).Value),
                        New SQLite.SQLiteParameter("@SpecificationModel", If(DbGrid.Rows(i).Cells(1).Value, "")),
                        New SQLite.SQLiteParameter("@Unit", DbGrid.Rows(i).Cells(2).Value),
                        New SQLite.SQLiteParameter("@Quantity", DbGrid.Rows(i).Cells(3).Value),
                        New SQLite.SQLiteParameter("@UnitPrice", DbGrid.Rows(i).Cells(4).Value),
                        New SQLite.SQLiteParameter("@Amount", DbGrid.Rows(i).Cells(5).Value),
                        New SQLite.SQLiteParameter("@TaxRate", DbGrid.Rows(i).Cells(6).Value),
                        New SQLite.SQLiteParameter("@TaxAmount", DbGrid.Rows(i).Cells(7).Value),
                        New SQLite.SQLiteParameter("@TotalAmount", Samount + Stax),
                        New SQLite.SQLiteParameter("@InvoiceSource", "无票开票"),
                        New SQLite.SQLiteParameter("@InvoiceType", "无票开票"),
                        New SQLite.SQLiteParameter("@InvoiceStatus", "正常"),
                        New SQLite.SQLiteParameter("@IsPositiveInvoice", "是"),
                        New SQLite.SQLiteParameter("@InvoiceRiskLevel", "正常"),
                        New SQLite.SQLiteParameter("@Issuer", "管理员"),
                        New SQLite.SQLiteParameter("@Remark", Tbox_fpMemo.Text.Trim),
                        New SQLite.SQLiteParameter("@TItem_name", DbGrid.Rows(i).Cells(0).Value),
                        New SQLite.SQLiteParameter("@JXCodeName", Cmb_jxfplx.Text),
                        New SQLite.SQLiteParameter("@JXCrkType", 0)
                        }
                End Select

                ' Each insert runs inside the transaction begun above, and ExecuTran is called
                ' once, after the last line.
                DbHelper.TranCmd(zhisql, itmsp)
            Next
            DbHelper.ExecuTran()
        Catch ex As Exception
            DbHelper.RollTran()
            DbHelper.conClose()
            MsgBox(ex.Message)
            Exit Sub
        End Try
        DbHelper.conClose()

        ' Reached only after ExecuTran succeeds. The form is locked and Save disabled, so the same
        ' bill is not inserted a second time.
        savectrol()
        Btn_Save.Enabled = False
    End Sub
    ''' <summary>
    ''' Handles several picker events, so the number and Tbox_kprq follow the picker however it is
    ''' touched. The date goes into Tbox_kprq in the "yyyy-MM-dd HH:mm:ss" pattern, which Btn_Save
    ''' stores as InvoiceDate.
    ''' </summary>
    Private Sub dtb_ValueChanged(sender As Object, e As EventArgs) Handles dtb.ValueChanged, dtb.Click, dtb.TextChanged, dtb.MouseDown
        If Cmb_jxfplx.Text = "进项发票" Then
            Tbox_fphm.Text = GetOrderNumber(dtb.Value, "J")
        End If
        If Cmb_jxfplx.Text = "销项发票" Then
            Tbox_fphm.Text = GetOrderNumber(dtb.Value, "X")
        End If
        Tbox_kprq.Text = dtb.Value.ToString("yyyy-MM-dd HH:mm:ss")
    End Sub
    ''' <summary>
    ''' Keeps a line consistent while a cell changes. Changes the form makes while writing is set
    ''' are ignored, and the handler sets writing itself so that its own writes don't call it again.
    ''' </summary>
    Private Sub DbGrid_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DbGrid.CellValueChanged
        If DbGrid.Rows.Count < 1 Or writing Then Exit Sub
        writing = True
        '单元格内容已更改，包括自动填充
        '完全可编辑状态时
        If AddEdit = "E" Then
            Select Case e.ColumnIndex
                Case 3
                    '数量 <> 0 其他变化联动
                    If Val(DbGrid.Rows(e.RowIndex).Cells(3).Value) <> 0 Then
                        DbGrid.Rows(e.RowIndex).Cells(4).Value = Val(DbGrid.Rows(e.RowIndex).Cells(5).Value) / Val(DbGrid.Rows(e.RowIndex).Cells(3).Value)
                    End If
                Case 4
                    '售价 <> 0 其他变化联动
                    If Val(DbGrid.Rows(e.RowIndex).Cells(4).Value) <> 0 Then
                        DbGrid.Rows(e.RowIndex).Cells(3).Value = Val(DbGrid.Rows(e.RowIndex).Cells(5).Value) / Val(DbGrid.Rows(e.RowIndex).Cells(4).Value)
                    End If
            End Select
            js_Total()
            writing = False
            Exit Sub
        End If
        '商品名称，设置ListBox，显示表网关存档
        ' 如果点击的单元格是商品名称列
        If e.ColumnIndex = 0 AndAlso e.RowIndex >= 0 Then
            Dim inputText = DbGrid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value?.ToString()
            If Not String.IsNullOrEmpty(inputText) Then
                ShowListBox(inputText, e.RowIndex)
            Else
                ' 如果单元格为空，可以隐藏 ListBox
                ListBox1.Visible = False
            End If
        End If
        Try
            Select Case e.ColumnIndex
                ' In add mode, any change in quantity, price, amount or rate reformats the rate
                ' cell with a trailing "%". It then recomputes amount or price and sets tax =
                ' amount × rate / 100. Example: quantity 2 and price 50 give amount 100, and rate
                ' 13 becomes "13%" with tax 13.
                Case 3, 4, 5, 6
                    ' Step 1: 设置单元格的值为百分比字符串格式
                    DbGrid.Rows(e.RowIndex).Cells(6).Value = Val(DbGrid.Rows(e.RowIndex).Cells(6).Value) & "%"

                    '任何改变都会影响税额
                    If e.ColumnIndex = 3 Or e.ColumnIndex = 4 Then
                        Dim quantity As Double = Val(DbGrid.Rows(e.RowIndex).Cells(3).Value)
                        Dim unitPrice As Double = Val(DbGrid.Rows(e.RowIndex).Cells(4).Value)
                        DbGrid.Rows(e.RowIndex).Cells(5).Value = quantity * unitPrice
                    End If
                    '金额变化
                    If e.ColumnIndex = 5 Then
                        Dim amount As Double = Val(DbGrid.Rows(e.RowIndex).Cells(5).Value)
                        Dim quantity As Double = Val(DbGrid.Rows(e.RowIndex).Cells(3).Value)
                        If quantity <> 0 Then
                            DbGrid.Rows(e.RowIndex).Cells(4).Value = amount / quantity
                        End If
                    End If

                    ' Step 2: 从单元格中获取值并转换为数值格式
                    Dim valueString As String = DbGrid.Rows(e.RowIndex).Cells(6).Value?.ToString() ' 获取单元格值并转换为字符串

                    ' Step 2.1: 判断字符串是否以百分号结尾
                    Dim numericValue As Double = 0.0 ' 默认数值为0.0

                    ' Removing the "%" and dividing by 100 turns "13%" into 0.13. Text that
                    ' doesn't parse keeps 0.0, so the tax becomes 0.
                    If Not String.IsNullOrEmpty(valueString) Then
                        If valueString.EndsWith("%") Then
                            ' Step 2.2: 移除百分号
                            valueString = valueString.TrimEnd("%"c)
                        End If

                        ' Step 2.3: 将字符串转换为数值格式
                        If Decimal.TryParse(valueString, numericValue) Then
                            ' Step 2.4: 将转换后的数值除以100
                            numericValue /= 100.0
                        End If
                    End If

                    ' Step 2.5: 设置单元格值为数值
                    DbGrid.Rows(e.RowIndex).Cells(7).Value = Val(DbGrid.Rows(e.RowIndex).Cells(5).Value) * numericValue


                    js_Total()
            End Select
        Catch ex As Exception
        End Try
        ' Errors in the recalculation are swallowed, and writing is cleared after the Try either
        ' way.
        writing = False
    End Sub
    ''' <summary>
    ''' Fills the buyer combo with every sup_name in ar_supcustvip. The pattern is built from an
    ''' empty text, so the LIKE matches any non-null name; xfmc does the same for the seller combo.
    ''' </summary>
    Private Sub gfmc()
        Try
            DbHelper.conOpen()
            Tbox_gfmc.Items.Clear()
            Dim _Str As String = "SELECT sup_name, sub_no, cust_code  FROM ar_supcustvip where sup_name like '%' || @itemname || '%'"
            Dim itmsp() As SQLite.SQLiteParameter = {New SQLite.SQLiteParameter("@itemname", "")}
            rd = DbHelper.GetReader(_Str, itmsp)
            While rd.Read()
                Tbox_gfmc.Items.Add(rd(0))
            End While
            rd.Close()
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub xfmc()
        Try
            DbHelper.conOpen()
            Tbox_xfmc.Items.Clear()
            Dim _Str As String = "SELECT sup_name, sub_no, cust_code  FROM ar_supcustvip where sup_name like '%' || @itemname || '%'"
            Dim itmsp() As SQLite.SQLiteParameter = {New SQLite.SQLiteParameter("@itemname", "")}
            rd = DbHelper.GetReader(_Str, itmsp)
            While rd.Read()
                Tbox_xfmc.Items.Add(rd(0))
            End While
            rd.Close()
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Takes the row whose name is the chosen one and copies its sub_no into the tax ID box. If
    ''' there is no match, rd(1) throws and the message is shown.
    ''' </summary>
    Private Sub Tbox_gfmc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tbox_gfmc.SelectedIndexChanged
        Try
            DbHelper.conOpen()
            Dim _Str As String = "SELECT sup_name, sub_no, cust_code  FROM ar_supcustvip where sup_name = @itemname"
            Dim itmsp() As SQLite.SQLiteParameter = {New SQLite.SQLiteParameter("@itemname", Tbox_gfmc.Text)}
            rd = DbHelper.GetReader(_Str, itmsp)
            rd.Read()

            Tbox_gfsbh.Text = rd(1).ToString().Trim
            rd.Close()
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Seller-side twin of Tbox_gfmc_SelectedIndexChanged: the sub_no of the name just chosen fills
    ''' Tbox_xfsbh.
    ''' </summary>
    Private Sub Tbox_xfmc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tbox_xfmc.SelectedIndexChanged
        Try
            DbHelper.conOpen()
            Dim _Str As String = "SELECT sup_name, sub_no, cust_code  FROM ar_supcustvip where sup_name = @itemname"
            Dim itmsp() As SQLite.SQLiteParameter = {New SQLite.SQLiteParameter("@itemname", Tbox_xfmc.Text)}
            rd = DbHelper.GetReader(_Str, itmsp)
            rd.Read()

            Tbox_xfsbh.Text = rd(1).ToString().Trim
            rd.Close()
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hooks the search handler onto the grid's editing TextBox whenever a column-0 cell starts
    ''' editing. The grid reuses its editing control, so the handler is removed before it is added,
    ''' which keeps one attachment instead of one per edit.
    ''' </summary>
    Private Sub DbGrid_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles DbGrid.EditingControlShowing
        '只有在第一列中显示TextBox，其他位置不允许编辑
        If DbGrid.CurrentCell.ColumnIndex = 0 Then
            Dim txtSearch As TextBox = CType(e.Control, TextBox)
            RemoveHandler txtSearch.TextChanged, AddressOf Me.txtSearch_TextChanged
            AddHandler txtSearch.TextChanged, AddressOf Me.txtSearch_TextChanged
        End If
    End Sub
    ''' <summary>
    ''' Runs on each keystroke in the name cell, before the value is committed, so the list narrows
    ''' as the user types. An empty text, or any other column, hides it.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim searchText As TextBox = CType(sender, TextBox)
        Dim currentCell = DbGrid.CurrentCell
        ' 确保只为第一列的单元格显示 ListBox
        If currentCell IsNot Nothing AndAlso currentCell.ColumnIndex = 0 Then
            If Not String.IsNullOrEmpty(searchText.Text) Then
                ShowListBox(searchText.Text, currentCell.RowIndex)
            Else
                ' 如果文本框为空，则隐藏 ListBox
                ListBox1.Visible = False
            End If
        Else
            ' 在其他列隐藏 ListBox
            ListBox1.Visible = False
        End If
    End Sub


    Private Sub DbGrid_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DbGrid.CellEnter
        jdrow = e.RowIndex
    End Sub
    ''' <summary>
    ''' Only an editable name cell gets the list, shown once AddListItem has refilled it and only
    ''' when it holds a match.
    ''' </summary>
    Private Sub ShowListBox(ByVal inputText As String, ByVal rowIndex As Integer)
        If Me.DbGrid.Rows(rowIndex).Cells(0).ReadOnly = False Then
            Dim cellRect As Rectangle = Me.DbGrid.GetCellDisplayRectangle(0, rowIndex, True)
            ' The list sits one list-height below the cell top, and its x is grid left + cell left
            ' + 10. Example: grid top 80, cell top 22 and list height 100 put it at y 202.
            ListBox1.Location = New Point(Me.DbGrid.Location.X + cellRect.Left + 10, Me.DbGrid.Location.Y + cellRect.Top + ListBox1.Height)
            ListBox1.Width = Me.DbGrid.Columns(0).Width
            AddListItem(inputText) ' 添加模糊搜索的项
            ListBox1.Visible = ListBox1.Items.Count > 0
        End If

    End Sub
    Private Sub DbGrid_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DbGrid.CellLeave
        ToggleListBoxVisibility()
    End Sub
    ''' <summary>
    ''' A click on an editable name cell lists every stored name, because the empty text matches all
    ''' of them.
    ''' </summary>
    Private Sub DbGrid_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DbGrid.CellClick

        ' 只在第一列单元格中显示 ListBox
        If e.RowIndex >= 0 AndAlso Not Me.DbGrid.Columns(e.ColumnIndex).ReadOnly AndAlso e.ColumnIndex = 0 Then ShowListBox("", e.RowIndex) '默认为空显示全部

    End Sub
    ''' <summary>
    ''' The chosen name goes into column 0 of jdrow. That write raises CellValueChanged, which in
    ''' add mode shows the list again for the new name, so the list is hidden afterwards.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        Try
            DbGrid.Rows(jdrow).Cells(0).Value = ListBox1.SelectedItem
            ListBox1.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Hiding waits for Timer1's tick 100 ms later, so a click on the list that made the grid leave
    ''' its cell can still select an item before the list disappears.
    ''' </summary>
    Private Sub ToggleListBoxVisibility()
        '标记正在交互
        interacting = True
        '开始计时器，设置一个短暂的延迟
        Timer1.Interval = 100
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' One-shot: the timer is stopped on its first tick.
    ''' </summary>
    Private Sub delayTimer_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        '跳转到非交互单元格时隐藏 ListBox
        Timer1.Stop()
        ' 跳转到非第一列时隐藏 ListBox
        ListBox1.Visible = False
    End Sub
    ''' <summary>
    ''' Refills ListBox1 with each distinct TItem_name in Invoices that contains the trimmed text.
    ''' The GROUP BY gives one entry per name, and an empty text lists every name.
    ''' </summary>
    Private Sub AddListItem(ByVal qryitm As String)
        Try
            DbHelper.conOpen()
            ListBox1.Items.Clear()
            Dim qrysql As String = "SELECT [TItem_name] as 应税货物名称 
                       FROM [Invoices] 
                   Where TItem_name like '%' || @name || '%' 
                   Group by TItem_name "
            DbHelper.conOpen()
            Dim itmsp() As SQLite.SQLiteParameter = {New SQLite.SQLiteParameter("@name", Trim(qryitm))}
            rd = DbHelper.GetReader(qrysql, itmsp)
            While rd.Read()
                ListBox1.Items.Add(rd(0))
            End While
            rd.Close()
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Changing the type resets the date, which raises dtb_ValueChanged and refreshes Tbox_kprq. It
    ''' then issues a new number for the type and blanks the other party: the seller for 进项发票, where
    ''' both name lists are also reloaded, and the buyer for 销项发票.
    ''' </summary>
    Private Sub Cmb_jxfplx_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_jxfplx.SelectedIndexChanged
        dtb.Value = Now
        If Cmb_jxfplx.Text = "进项发票" Then
            Tbox_fphm.Text = GetOrderNumber(dtb.Value, "J")
            Tbox_xfmc.Text = ""
            Tbox_xfsbh.Text = ""
            gfmc()
            xfmc()
        End If
        If Cmb_jxfplx.Text = "销项发票" Then
            Tbox_fphm.Text = GetOrderNumber(dtb.Value, "X")
            Tbox_gfmc.Text = ""
            Tbox_gfsbh.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The export takes the two numbers from the boxes, trimmed, not fp_ptcode and fp_sdcode, so it
    ''' follows whatever the boxes show.
    ''' </summary>
    Private Sub Btn_Print_Click(sender As Object, e As EventArgs) Handles Btn_Print.Click
        Dim ptcode As String = Tbox_ptfphm.Text.Trim
        Dim sdcode As String = Tbox_fphm.Text.Trim
        Dim exporter As New InvoiceExporter(ptcode, sdcode)
        exporter.ExportInvoicesToExcel()
    End Sub
End Class
