Imports System.IO
Imports System.Threading

''' <summary>
''' HCUpdate, and the login's hand-over to it. The runs that end a program (End) go in processes
''' of their own, in a copy of the installed program, and a user's Enter (the default button,
''' Yes) answers their message boxes titled 提示, through xdotool.
''' </summary>
Public Class UpdaterTests

    ''' <summary>A copy of the built ValviNex as installed, with nothing downloaded yet.</summary>
    Private Shared Function Install(ParamArray extra() As String) As String
        ' A new temporary folder for each call keeps runs apart, and its unique name lets pkill -f
        ' end just the processes started from it.
        Dim dir = Path.Combine(Path.GetTempPath(), "ValviNex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' The System.* assemblies, the program, its config, EPPlus and Invoices.xlsx, plus any
        ' extra file the caller names; 7z and the archive are left out, so only a download can
        ' bring them.
        Dim files = Directory.GetFiles(Folder, "System.*").Concat({"ValviNex.exe", "ValviNex.exe.config", "EPPlus.dll", "Invoices.xlsx"}.Concat(extra).Select(Function(f) Path.Combine(Folder, f)))
        For Each f In files
            File.Copy(f, Path.Combine(dir, Path.GetFileName(f)))
        Next
        Return dir
    End Function

    Private Shared Function Run(tool As String, ParamArray args() As String) As String
        ' Starts the tool without a shell and returns its standard output; standard error is read
        ' and dropped.
        Dim p = Process.Start(New ProcessStartInfo(tool, String.Join(" ", args)) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        Dim output = p.StandardOutput.ReadToEnd()
        p.StandardError.ReadToEnd()
        p.WaitForExit()
        Return output
    End Function

    ''' <summary>Presses Enter on each new box titled 提示 until the condition holds; returns how many.</summary>
    Private Shared Function AnswerUntil(condition As Func(Of Boolean), what As String) As Integer
        Dim answered As New HashSet(Of String)
        ' Each wait gives the processes up to 120 seconds before the test fails.
        Dim deadline = Date.Now.AddSeconds(120)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException("waited for " & what)
            ' The pattern "." matches every visible window with a non-empty name; xdotool prints
            ' one window id per line.
            For Each id In Run("xdotool", "search", "--onlyvisible", "--name", ".").Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                ' HashSet.Add is False for an id already answered, so each box gets one Enter and
                ' the returned count is the number of distinct boxes.
                If Run("xdotool", "getwindowname", id).Trim() = "提示" AndAlso answered.Add(id) Then
                    ' Gives the new box a moment before the key press reaches it.
                    Thread.Sleep(300)
                    Run("xdotool", "windowfocus", "--sync", id, "key", "Return")
                End If
            Next
            ' Polls five times a second until the condition holds.
            Thread.Sleep(200)
        Loop
        Return answered.Count
    End Function

    Private Shared Function ServerXml() As String
        ' UTF-8 keeps the Chinese text of the XML intact for the comparison with the file read by
        ' File.ReadAllText.
        Using client As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
            Return client.DownloadString(ServerUrl & "HCupFile.xml")
        End Using
    End Function

    <Fact>
    Public Sub Updater_downloads_unpacks_beside_itself_and_starts_ValviNex()
        Dim dir = Install("HCUpdate.exe")
        Try
            Dim updater = Process.Start(New ProcessStartInfo("mono", Path.Combine(dir, "HCUpdate.exe")) With {.WorkingDirectory = dir, .UseShellExecute = False})
            ' The account list appears once ValviNex has started in the copy; exactly one box, the
            ' updater's last question, must come before it.
            Assert.Equal(1, AnswerUntil(Function() File.Exists(Path.Combine(dir, "LORDETECMaccount")), "ValviNex started by the updater"))
            ' The updater has to exit within 10 seconds of starting ValviNex.
            Assert.True(updater.WaitForExit(10000))
            ' The downloaded tools and the archive stay beside the updater.
            For Each name In {"7z.exe", "7z.dll", "ValviNex.7z"}
                Assert.True(File.Exists(Path.Combine(dir, name)), name)
            Next
            ' The server's HCupFile.xml replaces the local one, so the next start finds no newer
            ' version.
            Assert.Equal(ServerXml(), File.ReadAllText(Path.Combine(dir, "HCupFile.xml")))
        Finally
            ' Ends every process whose command line holds this folder before the folder is
            ' deleted.
            Run("pkill", "-f", dir)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub Updater_starts_ValviNex_only_once_the_archive_is_unpacked()
        Dim dir = Install("HCUpdate.exe")
        Try
            ' A 7z.exe that takes seconds: ValviNex, started too early, finds no HCupFile.xml and
            ' asks for the update once more.
            Dim sevenZip = Path.Combine(dir, "7z.exe")
            ' A shell script named 7z.exe waits 3 seconds and then runs the real 7z with the same
            ' arguments.
            File.WriteAllText(sevenZip, "#!/bin/sh" & vbLf & "sleep 3" & vbLf & "exec 7z ""$@""" & vbLf)
            Run("chmod", "+x", sevenZip)
            Process.Start(New ProcessStartInfo("mono", Path.Combine(dir, "HCUpdate.exe")) With {.WorkingDirectory = dir, .UseShellExecute = False})
            ' A second box would mean ValviNex started before unpacking ended and asked for the
            ' update again.
            Assert.Equal(1, AnswerUntil(Function() File.Exists(Path.Combine(dir, "LORDETECMaccount")), "ValviNex started by the updater"))
        Finally
            Run("pkill", "-f", dir)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub Login_hands_a_new_version_to_the_updater_and_asks_no_more_afterwards()
        Dim dir = Install()
        Try
            ' Lowering the local version from 1.2.0 to 1.1.0 makes the login see the server's
            ' version as new.
            File.WriteAllText(Path.Combine(dir, "HCupFile.xml"), ServerXml().Replace("<HCVer>1.2.0</HCVer>", "<HCVer>1.1.0</HCVer>"))
            Dim login = Process.Start(New ProcessStartInfo("mono", Path.Combine(dir, "ValviNex.exe")) With {.WorkingDirectory = dir, .UseShellExecute = False})
            ' The upgrade question and the updater's last question; the second login asks nothing
            ' before it makes its account list.
            Assert.Equal(2, AnswerUntil(Function() File.Exists(Path.Combine(dir, "LORDETECMaccount")), "ValviNex restarted after the update"))
            ' The first ValviNex process must have ended after handing over to the updater.
            Assert.True(login.HasExited)
            ' After the update, the local file matches the server's again.
            Assert.Equal(ServerXml(), File.ReadAllText(Path.Combine(dir, "HCupFile.xml")))
        Finally
            Run("pkill", "-f", dir)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub Unreachable_server_gives_the_updater_message_without_hanging()
        Ui.Run(Sub()
                   Fresh()
                   ' Stopping the local stub server makes every request to the update URL fail;
                   ' the inner quotes keep the pattern as one argument of pkill.
                   Run("pkill", "-f", """http.server 80 --bind 127.0.0.1""")
                   Try
                       Dim updater As New HCUpdate.Form1
                       updater.Show()
                       Pump()
                       Assert.Contains("升级程序遇到未知错误，请尝试点击[开始升级]或请联系管理员！", Messages)
                       ' Fresh ran before the server was stopped, so the local file still holds
                       ' version 1.2.0.
                       Assert.Equal("本地版本;1.2.0", updater.Label1.Text)
                       ' The error leaves the updater window open.
                       Assert.True(updater.Visible)

                       Dim download As New HCUpdate.DownFile With {.Url = ServerUrl & "ValviNex.7z", .File = Path.Combine(Path.GetTempPath(), "ValviNex.7z")}
                       download.Down()
                       ' With the server down, the download must end with xc_xzkb at or past
                       ' xc_zkb while xc_xzl stays below 100.
                       Assert.True(download.xc_xzkb >= download.xc_zkb AndAlso download.xc_xzl < 100, "a failed download ends the timer's wait as a failure")
                   Finally
                       ' The Finally restarts the stub server, found five folders above the output
                       ' folder, so later tests reach it again.
                       Run(Path.GetFullPath(Path.Combine(Folder, "../../../../../stubs/update-server/serve.sh")))
                   End Try
               End Sub)
    End Sub
End Class
