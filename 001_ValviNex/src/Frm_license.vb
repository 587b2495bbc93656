' Shows this machine's key and stores the registration code the user enters. Load fills the
' machine-key box from LicenseGenerator. Saving checks the entered code, opens the SQLite file in
' the startup folder through DbHelper, and writes the code into the Regist table inside a
' transaction before closing.
Option Explicit On
Imports System.Data.SQLite

Public Class Frm_license
    Private Sub Frm_license_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim BH As New LicenseGenerator
        Dim encryptedStr As String
        encryptedStr = BH.GetHardwareKey()
        ' 初始化类
        Dim License As New Class_Encrypted()
        Tbox_Jqkey.Text = BH.GetLiKey()
    End Sub

    Private Sub Btn_exit_Click(sender As Object, e As EventArgs) Handles Btn_exit.Click
        Me.Close()

    End Sub

    Private Sub Btn_save_Click(sender As Object, e As EventArgs) Handles Btn_save.Click
        ' Trimming first means a code of only spaces counts as empty, and nothing is opened or
        ' written.
        If Tbox_LiKey.Text.ToString.Trim.Length < 1 Then
            MessageBox.Show("请输入注册码！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If


        Dim myconPath As String
        Dim myConAddress As String
        '-----获取数据存储路径
        myconPath = "\LORDETECMaccount"
        ' The database file sits in the startup folder, e.g. "C:\Tool" plus "\LORDETECMaccount" gives
        ' "C:\Tool\LORDETECMaccount".
        myConAddress = Application.StartupPath & myconPath
        '连接数据库 需先创建 SQLiteConnection 对象 
        DbHelper.SetConnection("System.Data.SQLite", "Data Source=" & myConAddress)
        DbHelper.conOpen()
        Dim strSQL As String
        '获取Tbox_LiKey.text 复制到剪切板的注册码 Ctrl+V
        Dim RegistrationManager As String = Tbox_LiKey.Text.Trim


        Try
            strSQL = "select count(RegistrationManager) from Regist"
            ' The reader lives in the shared xtcsh.iterd field and is closed right after the count
            ' is read, before the write on the same connection.
            xtcsh.iterd = DbHelper.GetReader(strSQL)
            xtcsh.iterd.Read()
            ' An empty Regist table gets a first row inserted. Otherwise the UPDATE has no WHERE,
            ' so every existing row takes the new code; a single stored row is simply overwritten.
            If xtcsh.iterd(0) = 0 Then strSQL = "insert into Regist(RegistrationManager) values (@Key) " Else strSQL = "UPDATE Regist set RegistrationManager=@Key "
            xtcsh.iterd.Close()
            ' The key is bound as a parameter, so quotes in the pasted text are stored as typed
            ' rather than read as SQL.
            Dim pars() As System.Data.SQLite.SQLiteParameter = {
                                            (New SQLiteParameter("@Key", RegistrationManager))
                                               }
            DbHelper.BeginTran()
            DbHelper.TranCmd(strSQL, pars.ToArray)
            DbHelper.ExecuTran()
            DbHelper.conClose()

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
