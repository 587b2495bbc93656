' Runs a long import or calculation off the UI thread while this form is shown, then closes the
' form. The constructor stores the grid, type, customer and mode code. Load starts the worker,
' DoWork picks the job by mode code, and RunWorkerCompleted closes the form.
Option Explicit On
Public Class Frm_Msage
    Private DbGrid As DataGridView
    Private fplx As String
    Private subcust As String
    Private daima As String
    Private cxrq As Date
    Private WithEvents bgWorker As New System.ComponentModel.BackgroundWorker()
    Sub New(ByVal grid As DataGridView, ByVal fp As String, ByVal cust As String, ByVal dm As String, Optional ByVal rq As Date = Nothing)
        ' 此调用是设计器所必需的。
        InitializeComponent()
        ' 在 InitializeComponent() 调用之后添加任何初始化。
        DoubleBuffered = True
        DbGrid = grid
        fplx = fp
        subcust = cust
        daima = dm
        ' An omitted date arrives as Date's default (the minimum date), so omitting it or passing
        ' that minimum value both make the query date the current time.
        If rq = Nothing Then cxrq = Now() Else cxrq = rq
    End Sub


    Private Sub Frm_Msage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not bgWorker.IsBusy Then
            bgWorker.RunWorkerAsync()
        Else
            MessageBox.Show("后台任务正在运行，请稍后再试。")
        End If
    End Sub

    Private Sub bgWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgWorker.DoWork
        ' Any code other than "FPDR" or "JXC" does no work, and the form still closes once the
        ' worker completes.
        Select Case daima
            Case "FPDR"
                Dim rdy As New Class_put_aritem(DbGrid, ProgressBar1, fplx)
                rdy.ProcessItems()
                ' 检查是否导入成功
                If rdy.rtf = False Then
                    MessageBox.Show("导入进项发票错误，请检查原始数据是否符合导入条件。", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' A failed invoice import stops here, so Class_put_supcust runs only after
                    ' Class_put_aritem reports success through rtf.
                    Exit Sub
                End If
                Dim ydy As New Class_put_supcust(DbGrid, ProgressBar1, subcust)
                ydy.ProcessItems()
            Case "JXC"
                Dim cc As New Class_JXCTable(DbGrid, ProgressBar1, cxrq)
                cc.JXCJS()
        End Select
    End Sub


    Private Sub bgWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgWorker.RunWorkerCompleted
        ' This also runs after an early Exit Sub or an exception in DoWork, so the form always
        ' closes; an exception is shown first.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message)
        Me.Close()
    End Sub
End Class
