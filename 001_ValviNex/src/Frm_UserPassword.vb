Imports System.Data.SQLite

Public Class Frm_UserPassword

    Private Sub Btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_exit.Click
        Me.Close()
    End Sub

    Private Sub Frm_UserPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DbHelper.conOpen()
        ' Only the first row's OperatorName is read, so the form shows the first operator the
        ' query returns.
        xtcsh.rd = DbHelper.GetReader("select OperatorName from Operators ")
        xtcsh.rd.Read()
        Tbox_OperName.Text = xtcsh.rd(0).ToString.Trim
        xtcsh.rd.Close()
        DbHelper.conClose()
    End Sub

    Private Sub Btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_save.Click
        Try
            DbHelper.conOpen()
            Dim strSql As String
            Dim newPass As String
            ' The password is trimmed before xtcsh.Encrypt, so leading and trailing spaces are
            ' never saved; the encrypted text is stored.
            newPass = xtcsh.Encrypt(Tbox_OperPass.Text.Trim)
            strSql = "UPDATE Operators SET Password=@Password where OperatorName=@poername"
            ' The parameter names must match the @Password and @poername placeholders in strSql.
            Dim cmdParm() As SQLiteParameter = New SQLiteParameter() _
                                                {New SQLiteParameter("@Password", newPass),
                                     New SQLiteParameter("@poername", Tbox_OperName.Text.Trim)}

            ' The update runs through DbHelper's transaction calls in this order: begin, add the
            ' command, then execute. The connection opened above stays open until after ExecuTran.
            DbHelper.BeginTran()
            DbHelper.TranCmd(strSql, cmdParm)
            DbHelper.ExecuTran()
            DbHelper.conClose()
            Me.Close()
        Catch ex As Exception
            ' The connection is closed on failure as well, so a failed save does not leave it
            ' open.
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
