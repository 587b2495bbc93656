' Lists the account sets registered in a SQLite catalogue file beside the executable, and lets the
' user import, delete and configure them. Frm_Account_Load is the single refresh path: it
' reconnects, rebinds the grid and closes the connection. Each handler that changes the catalogue
' or configuration calls it again afterwards. Every handler sets the shared DbHelper connection
' before querying.
Imports System.Data.SQLite
Public Class Frm_Account

    Private Sub Frm_Account_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lig As New LicenseGenerator
        Dim lik As String = lig.GetLiKey
        Dim enc As New Class_Encrypted
        Dim mlik As String = enc.EncryptDes(lik)
        ' The register button is hidden only when the encrypted local key equals Pub_LiKey.
        If mlik <> Pub_LiKey Then
            Btn_lic.Visible = True
        Else
            Btn_lic.Visible = False
        End If
        Dim myslnName As String = "\LORDETECMaccount"
        Dim dbpath As String = Application.StartupPath & myslnName
        Try
            DbHelper.SetConnection("System.Data.SQLite", String.Format("Data Source={0};Version=3;", dbpath)) '连接
            ' The aliases fix the column order as code, name, path, and the width settings below
            ' index columns by that order, so changing the SELECT list means updating them too.
            Dim accdt As DataTable = DbHelper.GetDataTable("SELECT ACCCode 账套编码, ACCName 账套名称,Conntion 账套路径  FROM Accountset")
            ' Columns are cleared before rebinding so each reload regenerates them from the new
            ' table.
            DbGrid.Columns.Clear()
            DbGrid.DataSource = accdt
            DbGrid.Columns(0).Width = 80
            DbGrid.Columns(1).Width = 240
            DbGrid.Columns(2).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill '行
            DbHelper.conClose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click

        Me.Close()

    End Sub

    Private Sub Btn_Drfp_Click(sender As Object, e As EventArgs) Handles Btn_Drfp.Click
        Dim child As New Frm_Config
        child.ShowDialog()
        ' Disposed here: under Mono a closed dialog left to the finalizer lays out its owner, and
        ' the process dies when that owner is a closed dialog too.
        child.Dispose()
        ' Calling the load handler with Nothing arguments refreshes the grid and the button state
        ' after the configuration dialog closes.
        Call Frm_Account_Load(Nothing, Nothing)
    End Sub

    Private Sub Btn_Clear_Click(sender As Object, e As EventArgs) Handles Btn_Clear.Click
        ' With no current cell, as on an empty grid, there is no row to take a code from, so
        ' nothing happens.
        If DbGrid.CurrentCell Is Nothing Then Exit Sub
        Dim result As DialogResult
        result = MessageBox.Show(String.Format("确定要删除账套号：{0}！", DbGrid.Rows(DbGrid.CurrentCell.RowIndex).Cells(0).Value), "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If result = DialogResult.No Then Exit Sub
        Dim myslnName As String = "\LORDETECMaccount"
        Dim dbpath As String = Application.StartupPath & myslnName
        DbHelper.SetConnection("System.Data.SQLite", String.Format("Data Source={0};Version=3;", dbpath)) '连接
        DbHelper.conOpen()
        Dim strsql As String = "delete   FROM Accountset where ACCCode=@code"
        ' The code comes from column 0 of the current cell's row, the same value shown in the
        ' prompt, and is bound as a parameter.
        Dim oParam = {New SQLiteParameter("@code", DbGrid.Rows(DbGrid.CurrentCell.RowIndex).Cells(0).Value)}
        DbHelper.BeginTran() '事务开始
        DbHelper.TranCmd(strsql, oParam) '事务命令集

        DbHelper.ExecuTran() '执行事务
        DbHelper.conClose()
        Call Frm_Account_Load(Nothing, Nothing)
    End Sub

    Private Sub DbGrid_RowPostPaint(sender As Object, e As DataGridViewRowPostPaintEventArgs) Handles DbGrid.RowPostPaint
        Dim dgv As DataGridView = TryCast(sender, DataGridView)
        If dgv IsNot Nothing Then
            ' RowIndex is zero-based, so row index 0 shows "1" in its header.
            Dim rowStr As String = (e.RowIndex + 1).ToString()
            Dim centerFormat As New StringFormat()
            centerFormat.Alignment = StringAlignment.Center
            centerFormat.LineAlignment = StringAlignment.Center
            ' The rectangle spans only the row header width, so the number is centred in the
            ' header rather than across the data cells.
            Dim headerBounds As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, dgv.RowHeadersWidth, e.RowBounds.Height)
            e.Graphics.DrawString(rowStr, dgv.Font, SystemBrushes.ControlText, headerBounds, centerFormat)
            centerFormat.Dispose()
        End If
    End Sub

    '账套加载，选择一个账套数据集数据库至账套管理
    Private Sub Btn_readacc_Click(sender As Object, e As EventArgs) Handles Btn_readacc.Click
        Try

            Dim openFD As New OpenFileDialog
            openFD.Filter = "账套 (*.*)|*.*|所有文件 (*.*)|*.*"
            If openFD.ShowDialog = DialogResult.Cancel Then
                Exit Sub
            End If
            Dim path As String = openFD.FileName   '原始数据库路径
            ' Only the file name becomes the account name, so same-named files in different
            ' folders count as duplicates; the full path is stored as Conntion.
            Dim dbname As String = System.IO.Path.GetFileName(path) '从数据库路径中获取账套名称
            Dim myslnName As String = "\LORDETECMaccount"

            Dim dbpath As String = Application.StartupPath & myslnName
            DbHelper.SetConnection("System.Data.SQLite", String.Format("Data Source={0};Version=3;", dbpath)) '连接
            DbHelper.conOpen()
            Dim strc As String = "select * from Accountset where ACCName=@name"
            Dim oParam = {New SQLiteParameter("@name", dbname)}
            iterd = DbHelper.GetReader(strc, oParam) '查询
            iterd.Read()
            If iterd.HasRows = True Then
                MessageBox.Show("已有该账套名称存在，账套名称不能有重复.", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                iterd.Close()
                DbHelper.conClose()
                Exit Sub
            End If

            ' The reader is closed before iterd is reused for the next query on the same
            ' connection.
            iterd.Close()
            strc = "select max(ACCCode) from Accountset"
            iterd = DbHelper.GetReader(strc) '查询最大ID
            iterd.Read()
            Dim acccode As String
            ' On an empty table max returns NULL, which gives an empty string, so numbering starts
            ' at 0001; otherwise AutoIDer derives the new code from the current maximum.
            If iterd(0).ToString.Trim = "" Then
                acccode = "0001"
            Else

                acccode = AutoIDer(iterd(0).ToString, "+")  '生成新的账套号，自动递增
            End If

            '向账套数据库插入账套信息
            iterd.Close()
            ' State is always inserted as 1.
            strc = "INSERT INTO Accountset (ACCCode, ACCName,State,Conntion) VALUES (@ACCCode, @ACCName,1, @Conntion)"
            oParam = {
                New SQLiteParameter("@ACCCode", acccode),
                New SQLiteParameter("@ACCName", dbname),
                New SQLiteParameter("@Conntion", path)
            }
            DbHelper.BeginTran() '事务开始
            DbHelper.TranCmd(strc, oParam) '事务命令集
            DbHelper.ExecuTran() '执行事务
            DbHelper.conClose()
            Call Frm_Account_Load(Nothing, Nothing)
        Catch ex As Exception
            ' Closing here too keeps a failed import from leaving the catalogue connection open.
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub
    '软件注册
    Private Sub Btn_lic_Click(sender As Object, e As EventArgs) Handles Btn_lic.Click
        Dim child As New Frm_license
        child.ShowDialog()
        child.Dispose()
    End Sub
End Class
