''' <summary>
''' Deletes every row of selected tables after a Yes/No confirmation. Each checked box (Chk_SP,
''' Chk_JX, Chk_KC, Chk_wldw) has its own DbHelper sequence: BeginTran, TranCmd with that table's
''' delete, then ExecuTran. The boxes are handled one after another. The connection opens only after
''' the user answers Yes. Result is set by any checked box and gates the success message, so with no
''' box checked nothing is deleted and nothing is shown. Any exception calls RollTran and conClose,
''' then shows the exception's message. Button1 only closes the window.
''' </summary>
Public Class Frm_XTCZ
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button_quer_Click(sender As Object, e As EventArgs) Handles Button_quer.Click
        Try
            If MessageBox.Show("系统重置将删除勾选的数据，且不能恢复，请确认！", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
                Exit Sub
            End If
            DbHelper.conOpen()
            Dim Result As Boolean = False
            If Chk_SP.Checked Then
                Dim sp As String = "delete from ar_item_info"
                DbHelper.BeginTran()
                DbHelper.TranCmd(sp)
                DbHelper.ExecuTran()
                Result = True
            End If

            If Chk_JX.Checked Then
                Dim jx As String = "delete from Invoices"
                DbHelper.BeginTran()
                DbHelper.TranCmd(jx)
                DbHelper.ExecuTran()
                Result = True
            End If

            If Chk_KC.Checked Then
                Dim kc As String = "delete from da_jxc_daysum"
                DbHelper.BeginTran()
                DbHelper.TranCmd(kc)
                DbHelper.ExecuTran()
                Result = True
            End If

            If Chk_wldw.Checked Then
                Dim wl As String = "delete from ar_supcustvip"
                DbHelper.BeginTran()
                DbHelper.TranCmd(wl)
                DbHelper.ExecuTran()
                Result = True
            End If

            If Result Then
                MessageBox.Show("系统已重置数据！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception
            DbHelper.RollTran()
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
