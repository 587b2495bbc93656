Imports System.Net

Public Class Frm_Update_pBar
    Public DownPath As String = ""
    Public Url As String = ""
    Public DownFile As String = ""
    Public Msg_txt As String = ""
    Private WithEvents myWebclient As WebClient
    Private i As Integer = 0
    Private xc1_xzl As Double     '数据下载的量

    ''' <summary>
    ''' Showing again on every activation keeps the form visible while the download is running.
    ''' </summary>
    Private Sub Frm_Update_pBar_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Show()
    End Sub


    Private Sub Frm_Update_pBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Label1.Text = Msg_txt
        ' The timer checks every 50 ms whether the progress bar has reached 100 and closes the
        ' form when it has.
        Me.Timer1.Interval = 50
        Me.Timer1.Enabled = True
        Try
            ' The two paths are joined with no separator, so Url must end with "/" and DownPath
            ' with a path separator; for example, a Url ending in "/" plus "a.zip" gives the full
            ' address. Progress then comes back through the DownloadProgressChanged handler.
            myWebclient = New WebClient()
            '异步到网上下载指定的文件到项目执行文件同目录       以上方法放到try catch中，用于网络中断，文件找不到等情况的处理
            myWebclient.DownloadFileAsync(New Uri(Url + DownFile), DownPath + DownFile)
        Catch ex As Exception  '如果有异常
            ' The timer is stopped before closing so that Tick cannot fire on a form that is
            ' closing.
            Timer1.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "提示")
            Me.Close()
        End Try
    End Sub


    Private Sub myWebclient_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles myWebclient.DownloadProgressChanged
        ' ProgressPercentage runs from 0 to 100, so CInt gives a value inside the bar's range.
        xc1_xzl = e.ProgressPercentage
        Me.Label1.Text = Msg_txt
        Me.ProgressBar1.Value = CInt(xc1_xzl)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' The bar reaches 100 only when a progress event reports 100 percent, so this check is
            ' the only way the form closes after a successful download.
            If Me.ProgressBar1.Value >= 100 Then
                Me.Timer1.Enabled = False
                Me.Close()
            End If
        Catch ex As Exception
            Timer1.Enabled = False
            MsgBox("下载过程出现错误，将退出！" + ex.Message, MsgBoxStyle.OkOnly, "提示")
            Me.Close()
        End Try

    End Sub

End Class
