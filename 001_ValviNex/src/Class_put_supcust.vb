' Adds the suppliers or customers named in an invoice grid to ar_supcustvip, skipping names
' already present. The SCcode passed to the constructor picks which pair of columns is read for
' each row. It is also stored as cust_code on each new record. Progress is pushed to the
' ProgressBar through Invoke as rows are processed.
Imports System.Data.OleDb
Imports System.Data.SQLite
Imports OfficeOpenXml
Imports OfficeOpenXml.Style

Public Class Class_put_supcust
    Dim DbGrid As DataGridView
    Dim ToolSta_jdt As ProgressBar
    Dim SupCust As String
    Public Sub New(grid As DataGridView, jdt As ProgressBar, SCcode As String)
        DbGrid = grid
        ToolSta_jdt = jdt
        SupCust = SCcode
    End Sub
    Sub ProcessItems()
        Try
            Dim zhs As Integer = DbGrid.Rows.Count
            Dim jds As Integer = 0
            Dim asql As String = ""
            Dim sup_name As String = ""
            Dim sub_no As String = ""
            DbHelper.conOpen()
            For i = 0 To DbGrid.Rows.Count - 1
                ' SUP reads columns 4 and 5, and CUST reads columns 6 and 7, the positions
                ' Class_put_aritem stores as the seller's and buyer's tax ID and name. Any other
                ' code matches neither case, so the previous row's values are reused, and they are
                ' empty for the first row.
                Select Case SupCust
                    Case "SUP"
                        sub_no = DbGrid.Rows(i).Cells(4).Value
                        sup_name = DbGrid.Rows(i).Cells(5).Value
                    Case "CUST"
                        sub_no = DbGrid.Rows(i).Cells(6).Value
                        sup_name = DbGrid.Rows(i).Cells(7).Value
                End Select
                ' The name is looked up and stored trimmed, and an empty cell counts as "".
                Dim sps As SQLiteParameter() = {
                    New SQLiteParameter("@sup_name", If(sup_name, "").Trim)
                }
                ' Existence is checked by name alone, not by cust_code, so a name already stored
                ' as a supplier is not added again as a customer.
                rd = DbHelper.GetReader("select sup_name from ar_supcustvip where sup_name = @sup_name", sps)
                rd.Read()
                If Not rd.HasRows Then
                    rd.Close()
                    Dim sql As String = "INSERT INTO ar_supcustvip (sub_no,sup_name,cust_code) VALUES (@sub_no,@sup_name,@cust_code)"
                    Dim ips As SQLiteParameter() = {
                        New SQLiteParameter("@sub_no", If(sub_no, "")),
                        New SQLiteParameter("@sup_name", If(sup_name, "").Trim),
                        New SQLiteParameter("@cust_code", If(SupCust, ""))
                    }
                    DbHelper.BeginTran()
                    DbHelper.TranCmd(sql, ips)
                    DbHelper.ExecuTran()
                Else
                    rd.Close()
                End If
                jds = jds + 1
                ' The Double quotient is rounded into the Integer, so 1 of 4 rows gives 25 and the
                ' last row gives 100.
                Dim x As Integer = jds / zhs * 100
                With ToolSta_jdt
                    .Invoke(New MethodInvoker(Sub() .Value = x))
                End With
            Next
            DbHelper.conClose()
        Catch ex As Exception
            DbHelper.conClose()
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
