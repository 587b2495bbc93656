Imports System.IO
Public Class Form1
    ''' <summary>
    ''' AppPath ends with a backslash, so file names can be appended to it directly.
    ''' </summary>
    Dim AppPath As String = Application.StartupPath + "\"
    Dim upFileXml As String = AppPath + "HCupFile.xml"
    ''' <summary>
    ''' One document is reused throughout: Form1_Load loads the local manifest and then the server
    ''' manifest into it, and Button_Update_Click reloads the server manifest before building the
    ''' download list.
    ''' </summary>
    Dim UpDateXml As New Xml.XmlDocument
    Dim Url As String = "http://download.example/down/LORDETECManege/"
    Dim TempPath As String = ""
    ''' <summary>
    ''' Holds the index of the last manifest entry (count minus one), so loops run 0 To Item_cont;
    ''' with no entries it is -1 and the loops do nothing.
    ''' </summary>
    Dim Item_cont As Int32
    ''' <summary>
    ''' One DownFile per manifest entry; Timer1_Tick reads their progress fields while the download
    ''' threads are still writing them.
    ''' </summary>
    Dim DownFile() As DownFile
    Dim update_Ver As String = "1.0.0"
#Region "拖动窗体"
    Private oOriginalRegion As Region = Nothing
    Private bFormDragging As Boolean = False
    Private oPointClicked As Point                                  ' 鼠标单击位置

    Private Sub Panel_Top_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseDown
        bFormDragging = True
        ' Keeps the cursor's offset inside the panel so the window holds the same grab point while
        ' it moves.
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub Panel_Top_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point = Me.PointToScreen(New Point(e.X, e.Y))

            ' 根据鼠标点击的位置计算窗体移动到的位置
            oPointMoveTo.Offset(oPointClicked.X * -1, oPointClicked.Y * -1)
            ' The form's corner is placed at the pointer minus the click offset, e.g. pointer at
            ' (300,200) with offset (10,5) puts the form at (290,195).
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub Panel_Top_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseUp
        bFormDragging = False
    End Sub
#End Region

    Private Sub Button_Close_Click(sender As Object, e As EventArgs) Handles Button_Close.Click
        ' The button is disabled from the start of a download until Timer1_Tick sees the totals
        ' reach 100%, so closing is confirmed only during that span.
        If Me.Button_Update.Enabled = False Then
            If MsgBox("升级未完成，确定要退出吗？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                Me.Close()
            End If
        Else
            Me.Close()
        End If

    End Sub


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Show()
        Me.LB_Caption.Text = "在线升级" + update_Ver
        Me.Text = "在线升级" + update_Ver
        Try
            If System.IO.File.Exists(upFileXml) Then
                UpDateXml.Load(upFileXml)
                ' If /Xml/HCVer is absent, Item(0) is Nothing, and the resulting exception lands
                ' in the Catch below.
                Me.Label1.Text = "本地版本;" + UpDateXml.SelectNodes("/Xml/HCVer").Item(0).InnerText
            End If
            ' This replaces the local manifest in memory; the local version now survives only in
            ' Label1's text.
            UpDateXml.Load(Url + "HCupFile.xml")
            Me.Label2.Text = "服务器版本：" + UpDateXml.SelectNodes("/Xml/HCVer").Item(0).InnerText
            ' 7z.exe and 7z.dll are needed later to unpack the download; each missing one is
            ' fetched through a modal dialog, so loading waits until that dialog closes.
            If Not System.IO.File.Exists(Application.StartupPath + "\7z.exe") Then
                Dim Frm_Update As New Frm_Update_pBar
                Frm_Update.Url = Url
                Frm_Update.DownPath = Application.StartupPath + "\"
                Frm_Update.DownFile = "7z.exe"
                Frm_Update.Msg_txt = "正在下载必要的组件，请稍等......"
                Frm_Update.ShowDialog()
            End If
            If Not System.IO.File.Exists(Application.StartupPath + "\7z.dll") Then
                Dim Frm_Update As New Frm_Update_pBar
                Frm_Update.Url = Url
                Frm_Update.DownPath = Application.StartupPath + "\"
                Frm_Update.DownFile = "7z.dll"
                Frm_Update.Msg_txt = "正在下载必要的组件，请稍等......"
                Frm_Update.ShowDialog()
            End If
            ' Starts the update without a click; Button_Update_Click catches its own errors.
            Call Button_Update_Click(Nothing, Nothing)
        Catch ex As Exception
            Me.Show()
            MsgBox("升级程序遇到未知错误，请尝试点击[开始升级]或请联系管理员！", MsgBoxStyle.OkOnly, "提示")
        End Try

    End Sub
    Private Sub Button_Update_Click(sender As Object, e As EventArgs) Handles Button_Update.Click
        ' After a successful update the button reads "退出", so the same button closes the window.
        If Me.Button_Update.Text = "退出" Then
            Me.Close()
        Else
            Try
                Me.Button_Update.Enabled = False

                UpDateXml.Load(Url + "HCupFile.xml")

                ' Example: three Itme nodes give Item_cont = 2 and arrays of three elements.
                Item_cont = UpDateXml.SelectNodes("/Xml/Files/Itme").Count - 1
                ReDim DownFile(Item_cont)
                Dim Threads(Item_cont) As System.Threading.Thread
                For i = 0 To Item_cont
                    DownFile(i) = New DownFile
                    ' The Name attribute serves both as the path appended to Url and as the local
                    ' file name.
                    DownFile(i).Url = Url + UpDateXml.SelectNodes("/Xml/Files/Itme")(i).Attributes("Name").Value
                    DownFile(i).File = UpDateXml.SelectNodes("/Xml/Files/Itme")(i).Attributes("Name").Value
                    ' Background threads: closing the window during a download ends the process.
                    Threads(i) = New System.Threading.Thread(AddressOf DownFile(i).Down) With {.IsBackground = True}
                    Threads(i).Start()
                Next
                Me.Button_Update.Text = "请等待..."
                ' From here Timer1 polls the threads' progress, and the button stays disabled.
                Me.Timer1.Enabled = True
            Catch ex As Exception
                MsgBox("程序错误：" & ex.Message, MsgBoxStyle.OkOnly, "提示")
            End Try
        End If

    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            ' Zkb sums total sizes, xzkb sums downloaded amounts, and xzl sums per-file
            ' percentages.
            Dim Zkb As Int64 = 0, xzkb As Int64 = 0, xzl As Int64 = 0
            For i = 0 To Item_cont
                Zkb = Zkb + DownFile(i).xc_zkb
                xzkb = xzkb + DownFile(i).xc_xzkb
                xzl = xzl + Val(DownFile(i).xc_xzl)
            Next
            Me.Label1.Text = "正在下载,请稍等..."
            ' Shows the average percentage, e.g. two files at 100 and 50 give Int(150/2) = 75%.
            Me.Label3.Text = "已下载:" & Int(xzl / (Item_cont + 1)) & "% "
            ' IIf avoids dividing by zero before any sizes are known; e.g. 512 of 1024 gives 50.
            Me.ProgressBar1.Value = (xzkb / IIf(Zkb = 0, 1, Zkb)) * 100
            ' The byte totals decide when downloading is over; the averaged percentage then
            ' separates success from failure.
            If (xzkb / IIf(Zkb = 0, 1, Zkb) * 100) >= 100 Then
                Me.Timer1.Enabled = False

                Me.Button_Update.Enabled = True
                ' An average below 100 counts as failure, and the re-enabled button allows another
                ' attempt.
                If Int(xzl / (Item_cont + 1)) < 100 Then
                    MsgBox("程序升级失败，请继续点开始升级!", MsgBoxStyle.OkOnly, "提示")
                    Me.Button_Update.Text = "开始升级"

                Else
                    ' Waits until 7z.exe has unpacked the archive, however long that takes, before
                    ' the update is reported complete and the main program may start.
                    Shell("""" & Application.StartupPath & "/7z.exe"" x -y -aoa  " & """" & Replace(DownFile(0).File, """", "") & """", AppWinStyle.Hide, True)
                    ' Only DownFile(0) is extracted; -y answers every prompt with yes and -aoa
                    ' overwrites existing files.
                    Threading.Thread.Sleep(1000)
                    Application.DoEvents()
                    Me.Label1.Text = "下载完成"

                    Me.Button_Update.Text = "退出"
                    ' Yes hands over to updateNow, which ends the process; any other answer falls
                    ' through to Close.
                    If MsgBox("程序升级已完成，是否要启动主程序！", MsgBoxStyle.OkOnly + MsgBoxStyle.YesNo + MsgBoxStyle.Information, "提示") = MsgBoxResult.Yes Then
                        updateNow()
                        Me.Close()
                    End If
                    Me.Close()


                End If
            End If
        Catch ex As Exception
            MsgBox("程序升级失败!" + ex.Message, MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub
    Private Sub updateNow()
        Try
            ' Starts the main program from the startup folder; End then terminates the updater at
            ' once, background threads included.
            System.Diagnostics.Process.Start(Application.StartupPath + "/ValviNex.exe")
            Me.Dispose()
            End
        Catch ex As Exception
            ' If the launch fails, control returns to Timer1_Tick, which then closes the form.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

End Class
