' Shows a wait window while a BackgroundWorker runs an invoice retrieval, then closes itself. The
' constructor keeps two date pickers, a text box, a grid and an optional tag. Load starts the
' worker, and its DoWork builds a Class_report from those values on the worker thread and calls
' RetrieveInvoice. On completion the form shows any error and then closes.
Imports System.ComponentModel
Public Class Frm_Wait
    Private WithEvents bgWorker As New BackgroundWorker()
    Private DbGrid As DataGridView
    Private tg As String
    Dim d1, d2 As DateTimePicker
    Private tb As TextBox
    Sub New(ByVal da As DateTimePicker, ByVal db As DateTimePicker, ByVal tab As TextBox, ByVal grid As DataGridView, Optional tag As String = Nothing)
        ' 此调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        '启动双缓冲，减少不必要的闪烁
        Me.DoubleBuffered = True
        DbGrid = grid
        tg = tag
        tb = tab
        d1 = da
        d2 = db
    End Sub

    Private Sub Frm_Wait_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not bgWorker.IsBusy Then
            ' 启动后台任务
            bgWorker.RunWorkerAsync()
        Else
            MessageBox.Show("后台任务正在运行，请稍后再试。")
        End If
    End Sub
    Private Sub bgWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgWorker.DoWork
        Dim cReport As New Class_report(d1, d2, tb, DbGrid, tg)
        cReport.RetrieveInvoice()
    End Sub
    Private dotCount As Integer = 0

    ''' <summary>
    ''' Raised also when DoWork threw, so the window closes either way, after showing the error.
    ''' </summary>
    Private Sub bgWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message)
        ' The close goes through Invoke so it runs on the form's own thread, whichever thread
        ' raised the completion event.
        Me.Invoke(New Action(Sub()
                                 Me.Close()
                             End Sub))
    End Sub
End Class
