' Provides three helpers for a Windows Forms program. Class_ReadExcel copies the first worksheet
' of an Excel file into a DataGridView, and caps the import at 500 rows unless a key check passes.
' Class_report keeps the form controls it is given and fills a grid with invoices filtered by
' party, date range and search text. DbHelper holds one shared provider factory, connection and
' transaction, so SetConnection must run before any other DbHelper call. Every query and command
' then runs on that single connection, which callers open and close around their work.
Imports System.IO
Imports System.Data.Common
Imports OfficeOpenXml ' 引用 EPPlus 命名空间,需要使用语句 imports EPPlus 包，不要用右键菜单 "管理 NuGet 程序包"，而是在程序包管理器控制台中，输入命令 Install-Package EPPlus

''' <summary>
''' 对Excel进行操作的类
''' </summary>
Public Class Class_ReadExcel

    '导入Excel到datagridview
    Public Sub ImportExcelToDataGridView(ByVal filePath As String, ByVal dbgrid As DataGridView)
        ' Any failure, including a missing file or an empty sheet, is shown in a message box, and
        ' rows already added stay in the grid.
        Try

            Dim li As New LicenseGenerator
            Dim lika As String = li.GetLiKey()

            Dim mm As New Class_Encrypted
            Dim n As Integer '控制导入数量

            Using package As New ExcelPackage(New FileInfo(filePath))
                Dim worksheet As ExcelWorksheet = package.Workbook.Worksheets(1)
                ' The existing row count is taken before any rows are added, so imported rows are
                ' appended after them. A grid that lets users add rows keeps its new-row placeholder
                ' last: Rows.Add puts each row before it, so the placeholder is not counted.
                Dim drows As Integer = dbgrid.Rows.Count - If(dbgrid.AllowUserToAddRows, 1, 0)
                ' The limited import applies when the encrypted key differs from the stored one.
                ' Only the warning and the row cap depend on this check.
                If mm.EncryptDes(lika) <> xtcsh.Pub_LiKey Then
                    MessageBox.Show("该软件还没有注册,只能导入500条数据，请打开账套管理，找到机器码发送给register@vendor.example，并联系微信：wechat_example，申请注册码。", "注册提醒", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' n is the last loop index, and worksheet row 1 is taken as a header. For a
                    ' sheet of 1200 rows, Min(499, 1198) = 499, so indexes 0..499 import 500 rows
                    ' from Excel rows 2 to 501.
                    n = Math.Min(500 - 1, worksheet.Dimension.Rows - 2)
                Else
                    ' With only a header row, n is -1 and the loop body never runs.
                    n = worksheet.Dimension.Rows - 2
                End If

                ' Each pass adds one grid row and then fills it. The row index i + drows points at
                ' the row just added.
                For i As Integer = 0 To n
                    dbgrid.Rows.Add()

                    For column As Integer = 1 To worksheet.Dimension.Columns
                        ' The cell value is turned into a String, so an empty cell gives Nothing.
                        ' The next line stores that as "".
                        Dim value As String = worksheet.Cells(i + 2, column).Value
                        dbgrid.Rows(i + drows).Cells(column - 1).Value = If(value, "")
                    Next
                Next

            End Using

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
Public Class Class_report
    Dim dtb1, dtb2 As DateTimePicker
    Dim TextBox_quer As TextBox
    Dim dbgrid As DataGridView
    Dim SupCust As String
    Public Sub New(ByVal d1 As DateTimePicker, ByVal d2 As DateTimePicker, ByVal tb As TextBox, ByVal dgv As DataGridView, ByVal spc As String)
        dtb1 = d1
        dtb2 = d2
        TextBox_quer = tb
        dbgrid = dgv
        SupCust = spc
    End Sub
    ''' <summary>
    ''' Runs the invoice query with the saved controls and rebinds the grid. It can be called from a
    ''' worker thread, because grid updates are marshalled to the UI thread.
    ''' </summary>
    Public Sub RetrieveInvoice()
        Try
            ' Dates are formatted as yyyy-MM-dd to match the text that SQLite date() returns. This
            ' makes the >= and <= comparisons inclusive day bounds.
            Dim StartDate As String = dtb1.Value.ToString("yyyy-MM-dd")
            Dim EndDate As String = dtb2.Value.ToString("yyyy-MM-dd")

            ' The search text is matched against the joined text of many columns. An empty search
            ' becomes '%%', which places no limit on that text.
            Dim RetrieveSQL As String =
        "SELECT id as '系统序号',InvoiceCode AS '发票代码',InvoiceNumber AS '发票号码',DigitalInvoiceNumber AS '数电票号码',SellerTaxID AS '销方识别号',SellerName AS '销方名称',BuyerTaxID AS '购方识别号',BuyerName AS '购买方名称',InvoiceDate AS '开票日期',TaxClassificationCode AS '税收分类编码',SpecificBusinessType AS '特定业务类型',GoodsOrTaxableService AS '货物或应税劳务名称',TItem_name as '归类名称',SpecificationModel AS '规格型号',Unit AS '单位',Quantity AS '数量',UnitPrice AS '单价',Amount AS '金额',TaxRate AS '税率',TaxAmount AS '税额',TotalAmount AS '价税合计',InvoiceSource AS '发票来源',InvoiceType AS '发票票种',InvoiceStatus AS '发票状态',IsPositiveInvoice AS '是否正数发票',InvoiceRiskLevel AS '发票风险等级',Issuer AS '开票人',Remark AS '备注', case when  jxcrktype=1 then '已入库' else '未入库' end  as '入库状态'" &
        "FROM Invoices WHERE JXCodeName = @SupCust AND  date(InvoiceDate) >= @StartDate AND date(InvoiceDate) <= @EndDate AND (InvoiceNumber||DigitalInvoiceNumber||InvoiceNumber || TaxClassificationCode || SpecificationModel || Unit || SellerTaxID || SellerName || BuyerTaxID || BuyerName || CAST(InvoiceDate AS TEXT) || CAST(GoodsOrTaxableService AS TEXT)||CAST(TItem_name AS TEXT) || CAST(TaxAmount AS TEXT) ||InvoiceType ||InvoiceStatus  LIKE '%' || @quer || '%')"

            ' The shared connection must be open before GetDataTable runs. It is closed again
            ' right after the fill, and also in the Catch block.
            DbHelper.conOpen()
            ' 参数化查询，避免SQL注入
            Dim parameters() As SQLite.SQLiteParameter = {
            New SQLite.SQLiteParameter("@SupCust", SupCust),
            New SQLite.SQLiteParameter("@StartDate", StartDate),
            New SQLite.SQLiteParameter("@EndDate", EndDate),
            New SQLite.SQLiteParameter("@quer", Trim(TextBox_quer.Text))
        }
            Dim dtb As DataTable = DbHelper.GetDataTable(RetrieveSQL, parameters)
            ' Setting 系统序号 as the primary key lets callers find and merge rows by id in the
            ' returned table.
            dtb.PrimaryKey = New DataColumn() {dtb.Columns("系统序号")}
            DbHelper.conClose()
            If dbgrid.InvokeRequired Then
                dbgrid.Invoke(New Action(Sub()
                                             ' Old columns are cleared first, so columns from an
                                             ' earlier binding do not remain beside the new ones.
                                             dbgrid.Columns.Clear()
                                             dbgrid.DataSource = dtb
                                             dbgrid.Columns(0).Width = 60
                                             dbgrid.Columns(1).Width = 60
                                             ' Index 11 is 货物或应税劳务名称 and index 12 is 归类名称 in the
                                             ' SELECT order. Reordering the SELECT list changes
                                             ' which columns get these widths.
                                             dbgrid.Columns(11).Width = 200
                                             dbgrid.Columns(12).Width = 200
                                             dbgrid.DefaultCellStyle.SelectionBackColor = xtcsh.PF_Color
                                         End Sub))
            Else
                dbgrid.Columns.Clear()
                dbgrid.DataSource = dtb
                dbgrid.Columns(0).Width = 60
                dbgrid.Columns(1).Width = 60
                dbgrid.Columns(11).Width = 200
                dbgrid.Columns(12).Width = 200
                dbgrid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
                dbgrid.DefaultCellStyle.SelectionBackColor = xtcsh.PF_Color
            End If

        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
''' <summary>
''' Static wrapper over ADO.NET provider factories. Because every member shares one connection and
''' one transaction, calls that overlap from several threads also share them.
''' </summary>
Public Class DbHelper
    ''' <summary>
    ''' 数据库连接性对象工厂
    ''' </summary>
    Private Shared factory As DbProviderFactory

    ''' <summary>
    ''' 数据库连接对象
    ''' </summary>
    Private Shared connection As DbConnection

    ''' <summary>
    ''' 数据库事务对象
    ''' </summary>
    Private Shared transaction As DbTransaction

    ''' <summary>
    ''' 设置数据库连接对象
    ''' </summary>
    ''' <param name="providerName">数据库类型</param>
    ''' <param name="connString">数据库连接字符串</param>
    Public Shared Sub SetConnection(ByVal providerName As String, ByVal connString As String)
        ' Throws if providerName is not registered with DbProviderFactories. A later call replaces
        ' the factory and connection for all callers.
        factory = DbProviderFactories.GetFactory(providerName)
        connection = factory.CreateConnection()
        connection.ConnectionString = connString
    End Sub
    ''' <summary>
    ''' 打开连接
    ''' </summary>
    Public Shared Sub conOpen()
        ' Opening only when Closed makes repeated conOpen calls harmless.
        If connection.State = ConnectionState.Closed Then
            connection.Open()
        End If
    End Sub
    ''' <summary>
    ''' 关闭连接
    ''' </summary>
    Public Shared Sub conClose()
        If connection.State <> ConnectionState.Closed Then
            connection.Close()
        End If
    End Sub
    ''' <summary>
    ''' 执行事务
    ''' </summary>
    Public Shared Sub BeginTran()
        ' Needs an open connection. The transaction stays in the shared field until ExecuTran or
        ' RollTran clears it.
        transaction = connection.BeginTransaction()
    End Sub
    ''' <summary>
    ''' 执行无参事务sql语句
    ''' </summary>
    ''' <param name="sql"></param>
    ''' <returns></returns>
    Public Shared Function TranCmd(ByVal sql As String) As Integer
        ' Commands are tied to the shared transaction, so a caller can batch several TranCmd calls
        ' and then commit or roll them back together.
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.Transaction = transaction
        cmd.CommandText = sql
        Return cmd.ExecuteNonQuery()
    End Function
    ''' <summary>
    ''' 执行有参事务sql语句
    ''' </summary>
    ''' <param name="sql"></param>
    ''' <param name="parameters"></param>
    ''' <returns></returns>
    Public Shared Function TranCmd(ByVal sql As String, ByVal parameters() As DbParameter) As Integer
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.Transaction = transaction
        cmd.CommandText = sql
        cmd.Parameters.AddRange(parameters)
        Return cmd.ExecuteNonQuery()
    End Function
    ''' <summary>
    ''' 提交事务
    ''' </summary>
    Public Shared Sub ExecuTran()
        ' Clearing the field after the commit means later TranCmd calls run with no transaction
        ' until BeginTran is called again.
        If transaction IsNot Nothing Then
            transaction.Commit()
            transaction = Nothing
        End If
    End Sub
    ''' <summary>
    ''' 还原事务
    ''' </summary>
    Public Shared Sub RollTran()
        ' A rollback when no transaction is pending does nothing.
        If transaction IsNot Nothing Then
            transaction.Rollback()
            transaction = Nothing
        End If
    End Sub

    ''' <summary>
    ''' 执行查询语句 返回查询结果的第一行第一列
    ''' </summary>
    ''' <param name="sql">查询语句 可以是参数化的查询</param>
    ''' <returns>返回查询结果的第一行第一列</returns>
    Public Shared Function ExecuteScalar(ByVal sql As String) As Object
        ' Returns the first column of the first row. It returns Nothing when the query yields no
        ' rows.
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.CommandText = sql
        Return cmd.ExecuteScalar()
    End Function
    Public Shared Function ExecuteScalar(ByVal sql As String, ByVal parameters() As DbParameter) As Object
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.CommandText = sql
        cmd.Parameters.AddRange(parameters)
        Return cmd.ExecuteScalar()
    End Function
    ''' <summary>
    ''' 执行增删改SQL语句
    ''' </summary>
    ''' <param name="sql">增删改SQL语句</param>
    ''' <returns>影响行数</returns>
    Public Shared Function ExecuteCommand(ByVal sql As String) As Integer
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.CommandText = sql
        Return cmd.ExecuteNonQuery()
    End Function
    Public Shared Function ExecuteCommand(ByVal sql As String, ByVal parameters() As DbParameter) As Integer
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.CommandText = sql
        cmd.Parameters.AddRange(parameters)
        Return cmd.ExecuteNonQuery()
    End Function
    ''' <summary>
    ''' 返回查询结果的数据阅读器对象
    ''' </summary>
    ''' <param name="sql">查询语句</param>
    ''' <returns>数据阅读器对象</returns>
    Public Shared Function GetReader(ByVal sql As String) As DbDataReader
        ' The reader stays bound to the shared connection. The caller must close it before running
        ' other commands or closing the connection.
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.CommandText = sql
        Return cmd.ExecuteReader()
    End Function
    Public Shared Function GetReader(ByVal sql As String, ByVal parameters() As DbParameter) As DbDataReader
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.CommandText = sql
        cmd.Parameters.AddRange(parameters)
        Return cmd.ExecuteReader()
    End Function
    ''' <summary>
    ''' 返回查询结果的数据表格对象
    ''' </summary>
    ''' <param name="sql">查询语句</param>
    ''' <returns>数据表格对象</returns>
    Public Shared Function GetDataTable(ByVal sql As String) As DataTable
        ' Fill opens the connection itself if it is closed, and restores it afterward. It leaves
        ' an open connection open.
        Dim apter As DbDataAdapter = factory.CreateDataAdapter()
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.CommandText = sql
        apter.SelectCommand = cmd
        Dim table As DataTable = New DataTable()
        apter.Fill(table)
        Return table
    End Function
    Public Shared Function GetDataTable(ByVal sql As String, ByVal parameters() As DbParameter) As DataTable
        Dim apter As DbDataAdapter = factory.CreateDataAdapter()
        Dim cmd As DbCommand = factory.CreateCommand()
        cmd.Connection = connection
        cmd.CommandText = sql
        cmd.Parameters.AddRange(parameters)
        apter.SelectCommand = cmd
        Dim table As DataTable = New DataTable()
        apter.Fill(table)
        Return table
    End Function
    '更新数据库
    Public Shared Function updata(ByVal dtb As DataTable)
        Dim builder As DbCommandBuilder = factory.CreateCommandBuilder()
        Dim adapter As DbDataAdapter = factory.CreateDataAdapter()
        adapter.SelectCommand = factory.CreateCommand()
        ' The command builder reads the schema of this SELECT to generate the INSERT, UPDATE and
        ' DELETE commands. dtb.TableName must therefore be the database table name, and that table
        ' needs a primary key for updates and deletes.
        adapter.SelectCommand.CommandText = "SELECT * FROM " & dtb.TableName
        adapter.SelectCommand.Connection = connection
        builder.DataAdapter = adapter

        Try
            ' Update applies the row states in dtb. Rows that are saved are accepted, so a second
            ' call does not write them again.
            Return adapter.Update(dtb)
        Catch ex As Exception
            Console.WriteLine("Error: " & ex.Message)
            Return -1
        End Try
    End Function

End Class
