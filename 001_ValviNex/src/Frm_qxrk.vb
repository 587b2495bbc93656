' After a Yes/No confirmation, resets jxcrktype to 0 on Invoices and deletes da_jxc_daysum rows
' whose InvoiceDate lies in the chosen date range, both through one DbHelper transaction.
Imports System.Data.SQLite

Public Class Frm_qxrk
    Private Sub Button_quer_Click(sender As Object, e As EventArgs) Handles Button_quer.Click
        ' Answering No returns before any database call, so nothing changes.
        If DialogResult.No = MessageBox.Show("确定是否取消入库！", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) Then
            Return
        End If
        Try
            DbHelper.conOpen()
            ' yyyy-MM-dd text works with SQLite date(), and both bounds are inclusive, so equal
            ' pickers select a single day.
            Dim NowDate As String = DTP_Date1.Value.ToString("yyyy-MM-dd")
            Dim EndDate As String = DTP_Date2.Value.ToString("yyyy-MM-dd")

            Dim cmdText As String = "update  Invoices set jxcrktype=0 where date(InvoiceDate) >= date(@NowDate) And Date(InvoiceDate) <= Date(@EndDate) "
            Dim cmpa() As SQLiteParameter = {
                New SQLiteParameter("@NowDate", NowDate),
                New SQLiteParameter("@EndDate", EndDate)
            }



            DbHelper.BeginTran()
            DbHelper.TranCmd(cmdText, cmpa)

            ' Queued in the same transaction, so ExecuTran applies it together with the flag
            ' reset.
            cmdText = "delete from da_jxc_daysum where date(InvoiceDate) >= date(@NowDate) And Date(InvoiceDate) <= Date(@EndDate) "
            cmpa = {
                New SQLiteParameter("@NowDate", NowDate),
                New SQLiteParameter("@EndDate", EndDate)
            }
            DbHelper.TranCmd(cmdText, cmpa)

            DbHelper.ExecuTran()
            DbHelper.conClose()
            MessageBox.Show("取消入库成功！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Catch ex As Exception
            ' On any exception the message is shown and the form stays open.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
