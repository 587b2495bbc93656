Imports System.Data.SQLite
Imports System.IO

''' <summary>Start, login, account books, registration and the main window.</summary>
Public Class StartTests

    <Fact>
    Public Sub Start_downloads_the_components_and_offers_a_newer_version()
        Ui.Run(Sub()
                   Fresh()
                   ' The three components are removed, so the start must fetch them again.
                   For Each name In {"HCUpdate.exe", "7z.exe", "7z.dll"}
                       File.Delete(Path.Combine(Folder, name))
                   Next
                   Dim xml = Path.Combine(Folder, "HCupFile.xml")
                   ' A local version below the server's 1.2.0 makes the start offer an upgrade,
                   ' and the queued No declines it.
                   File.WriteAllText(xml, File.ReadAllText(xml).Replace("<HCVer>1.2.0</HCVer>", "<HCVer>1.1.0</HCVer>"))
                   Answers.Enqueue(DialogResult.No)

                   ShowLogin()

                   For Each name In {"HCUpdate.exe", "7z.exe", "7z.dll"}
                       ' Each component must come back with some content.
                       Assert.True(New FileInfo(Path.Combine(Folder, name)).Length > 0, name)
                   Next
                   Assert.Contains("发现新版本，是否现在升级？", Messages)
                   Assert.Contains(Messages, Function(m) m.StartsWith("该软件还没有注册"))
                   ' After both notices, the login window stays up.
                   Assert.True(LoginForm().Visible)

                   ' Versions compare as numbers: 1.10.0 is newer than the server's 1.2.0.
                   Discard(LoginForm())
                   ' The 1.1.0 written above becomes 1.10.0.
                   File.WriteAllText(xml, File.ReadAllText(xml).Replace("<HCVer>1.1.0</HCVer>", "<HCVer>1.10.0</HCVer>"))
                   ShowLogin()
                   ' Single counts every message so far, so the first start's prompt must be the
                   ' only one. No answer is queued for a second prompt.
                   Assert.Single(Messages, "发现新版本，是否现在升级？")
               End Sub)
    End Sub

    <Fact>
    Public Sub Login_checks_operator_password_and_book_file()
        Ui.Run(Sub()
                   Fresh()
                   ShowLogin()
                   NewBook("账套A")
                   Discard(LoginForm())

                   ' An unknown operator and then a wrong password are each refused, and the main
                   ' window stays hidden.
                   Login("账套A", "nobody")
                   Assert.Contains("登录用户名错误！", Messages)
                   Login("账套A", "admin", "x")
                   Assert.Contains("密码输入错误！", Messages)
                   Assert.False(MainForm().Visible)

                   ' A new book's admin has an empty password, as the Operators row checked in the
                   ' next test also shows.
                   Dim main = Login("账套A", "admin", "")
                   Assert.True(main.Visible)
                   Discard(main)

                   File.Delete(Path.Combine(Folder, "data", "账套A"))
                   Login("账套A")
                   ' With the book file deleted, login is refused with a message about the missing
                   ' data.
                   Assert.Contains("该账套数据不存在，请确定是否删除了账套文件！", Messages)
                   Assert.False(MainForm().Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Account_books_are_listed_made_loaded_and_deleted()
        Ui.Run(Sub()
                   Fresh()
                   ShowLogin()
                   Dim copy = Path.Combine(Path.GetTempPath(), "账套C")
                   Dim listed As New List(Of String)
                   Dim dialogs As New List(Of Form)
                   ' Every dialog the nested handlers see is kept, so the test can check later
                   ' that all were disposed.
                   Ui.When(Of Frm_Account)(
                       Sub(acc)
                           dialogs.Add(acc)
                           Ui.When(Of Frm_Config)(
                               Sub(cfg)
                                   dialogs.Add(cfg)
                                   ' A blank name is refused, and the same dialog then saves 账套B.
                                   cfg.Tbox_accname.Text = " "
                                   cfg.Btn_save.PerformClick()
                                   cfg.Tbox_accname.Text = "账套B"
                                   cfg.Btn_save.PerformClick()
                               End Sub)
                           acc.Btn_Drfp.PerformClick()
                           ' A taken name: the book stays, and no second entry points at it.
                           Ui.When(Of Frm_Config)(
                               Sub(cfg)
                                   dialogs.Add(cfg)
                                   cfg.Tbox_accname.Text = "账套B"
                                   cfg.Btn_save.PerformClick()
                                   cfg.Close()
                               End Sub)
                           acc.Btn_Drfp.PerformClick()
                           Dim book = Path.Combine(Folder, "data", "账套B")
                           ' 账套B's own file is loaded as it stands, and then its copy under the
                           ' temp folder.
                           PickFile(book)
                           acc.Btn_readacc.PerformClick()
                           File.Copy(book, copy, True)
                           PickFile(copy)
                           acc.Btn_readacc.PerformClick()
                           listed.AddRange(acc.DbGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells(0).Value, r.Cells(1).Value, r.Cells(2).Value)))
                           ' The second row, the loaded copy, is deleted with Yes queued. Only 账套B
                           ' is left in the login list.
                           acc.DbGrid.CurrentCell = acc.DbGrid.Rows(1).Cells(0)
                           Answers.Enqueue(DialogResult.Yes)
                           acc.Btn_Clear.PerformClick()
                           acc.Close()
                       End Sub)
                   ClickLink(LoginForm().LB_Account)

                   Assert.Contains("编码或名称不能为空！", Messages)
                   Assert.Contains("已有该账套名称存在，账套名称不能有重复.", Messages)
                   Assert.Contains("该账套已存在，请重新修改账套名称！", Messages)
                   ' Codes run 0001 and 0002 in the order the books were added. The made book sits
                   ' in the program's data folder and the loaded one at its own path.
                   Assert.Equal({"0001|账套B|" & Application.StartupPath & "\data\账套B", "0002|账套C|" & copy}, listed)
                   Assert.Equal({"账套B"}, LoginForm().Cmb_Acc.Items.Cast(Of String))

                   Using con As New SQLiteConnection("Data Source=" & Path.Combine(Folder, "data", "账套B"))
                       con.Open()
                       Dim tables = New SQLiteCommand("select group_concat(name) from (select name from sqlite_master where type='table' and name not like 'sqlite%' order by name)", con).ExecuteScalar()
                       ' A made book holds exactly these five tables and one operator, admin, with
                       ' an empty password.
                       Assert.Equal("Invoices,Operators,ar_item_info,ar_supcustvip,da_jxc_daysum", tables)
                       Assert.Equal("admin|", New SQLiteCommand("select OperatorName || '|' || Password from Operators", con).ExecuteScalar())
                   End Using

                   ' Closed dialogs left to the finalizer would lay out their closed owners and end the process.
                   Assert.All(dialogs, Sub(d) Assert.True(d.IsDisposed, d.Name & " is left to the finalizer"))
                   ' Collecting and waiting here makes any leaked dialog's finalizer run inside
                   ' this test, not later.
                   GC.Collect()
                   GC.WaitForPendingFinalizers()
                   Discard(LoginForm())
                   ' The remaining book can still be logged into.
                   Assert.True(Login("账套B").Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub Registration_saves_the_code_and_the_check_stays_in_force()
        Ui.Run(Sub()
                   Fresh()
                   ShowLogin()
                   Dim machineCode = ""
                   Dim offered = False
                   Dim license As Frm_license = Nothing
                   Ui.When(Of Frm_Account)(
                       Sub(acc)
                           ' Available is read while the copy is unregistered, so the register
                           ' button must be offered then.
                           offered = acc.Btn_lic.Available
                           Ui.When(Of Frm_license)(
                               Sub(lic)
                                   license = lic
                                   ' The machine code is read as the dialog first shows it. Saving
                                   ' with no code is refused before ABCD-1234 is saved.
                                   machineCode = lic.Tbox_Jqkey.Text
                                   lic.Btn_save.PerformClick()
                                   lic.Tbox_LiKey.Text = "ABCD-1234"
                                   lic.Btn_save.PerformClick()
                               End Sub)
                           acc.Btn_lic.PerformClick()
                           acc.Close()
                       End Sub)
                   ClickLink(LoginForm().LB_Account)

                   Assert.True(offered)
                   Assert.Matches("^[0-9A-F]{16}$", machineCode)
                   Assert.Contains("请输入注册码！", Messages)
                   Using con As New SQLiteConnection("Data Source=" & Path.Combine(Folder, "LORDETECMaccount"))
                       con.Open()
                       ' The code is stored once, as entered, in the Regist table of
                       ' LORDETECMaccount in the program folder.
                       Assert.Equal("ABCD-1234", New SQLiteCommand("select group_concat(RegistrationManager) from Regist", con).ExecuteScalar())
                   End Using
                   ' There are two unregistered notices in all, one more than the start alone
                   ' gives in the first test, so saving a code does not end the notice.
                   Assert.Equal(2, Messages.Where(Function(m) m.StartsWith("该软件还没有注册")).Count())
                   Assert.True(license.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub Main_window_modules_password_change_and_leaving()
        Ui.Run(Sub()
                   Dim main = LoginNewBook("账套M")
                   Assert.Equal("账套名称：账套M", main.LB_accuser.Text)
                   Assert.Equal("  操作员：admin", main.Lb_User.Text)

                   ' Buttons 1, 2, 3 and 5 each open their own page type.
                   Dim modules = {(main.Button1, GetType(Frm_M_JX)), (main.Button2, GetType(Frm_M_XX)), (main.Button3, GetType(Frm_M_KC)),
                                  (main.Button5, GetType(Frm_M_XT))}
                   For Each m In modules
                       Assert.IsType(m.Item2, OpenPage(Of Form)(main, m.Item1))
                   Next
                   ' The hidden fourth button's page counts nothing.
                   Fire(main.Button4, "OnClick", EventArgs.Empty)
                   Assert.IsType(Of Frm_M_CW)(main.TabPage1.Controls(0))

                   Ui.When(Of Frm_UserPassword)(
                       Sub(p)
                           p.Tbox_OperPass.Text = "secret"
                           p.Btn_save.PerformClick()
                       End Sub)
                   ' The operator label opens the password dialog, where the handler saves
                   ' "secret".
                   Fire(main.Lb_User, "OnClick", EventArgs.Empty)

                   ' Close asks for confirmation, and with no Yes queued the window stays open.
                   main.Close()
                   Assert.Contains("确定要退出系统吗！", Messages)
                   Assert.True(main.Visible)

                   ' The book label takes the user back to the login window.
                   Fire(main.LB_accuser, "OnClick", EventArgs.Empty)
                   Assert.False(main.Visible)
                   Assert.True(LoginForm().Visible)

                   ' The old empty password is now refused and "secret" is accepted.
                   Login("账套M", "admin", "")
                   Assert.Contains("密码输入错误！", Messages)
                   Assert.True(Login("账套M", "admin", "secret").Visible)
               End Sub)
    End Sub
End Class
