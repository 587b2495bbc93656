Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Runs every test body on one thread, as the program runs on its one UI thread; answers the
''' modal dialogs that the code shows (keeping the text of each message box) and hands other
''' modal forms to the handlers a test registers.
''' </summary>
Friend Module Ui
    Public ReadOnly Folder As String = Application.StartupPath
    Public Const ServerUrl As String = "http://updates.example/down/LORDETECManege/"

    ''' <summary>The texts of the message boxes shown during the test, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for Yes/No boxes, taken in order; a box with none left gets No.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)

    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly handled As New HashSet(Of Form)
    Private ReadOnly seen As New HashSet(Of Form)
    Private failure As Exception
    Private ReadOnly uiThread As Thread = StartThread()

    Private Function StartThread() As Thread
        Dim t As New Thread(Sub()
                                Dim timer As New Windows.Forms.Timer With {.Interval = 100}
                                AddHandler timer.Tick, AddressOf Tick
                                timer.Start()
                                For Each action In work.GetConsumingEnumerable()
                                    action()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs a test body on the UI thread; afterwards every form is disposed.</summary>
    Public Sub Run(body As Action)
        Dim done As New ManualResetEventSlim
        Dim err As Exception = Nothing
        work.Add(Sub()
                     Messages.Clear()
                     Answers.Clear()
                     handlers.Clear()
                     failure = Nothing
                     Try
                         body()
                         If failure IsNot Nothing Then err = failure
                     Catch ex As Exception
                         err = If(failure, ex)
                     Finally
                         For Each f In Application.OpenForms.Cast(Of Form).Concat(seen).ToList()
                             Discard(f)
                         Next
                         seen.Clear()
                         handled.Clear()
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If err IsNot Nothing Then ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>
    ''' Disposes a form with the dialogs it owned: under Mono a closed dialog left to its finalizer
    ''' lays out its disposed owner and ends the process. Every form seen goes this way after a test.
    ''' </summary>
    Public Sub Discard(form As Form)
        For Each owned In form.OwnedForms
            owned.Dispose()
        Next
        form.Dispose()
    End Sub

    ''' <summary>The next modal form of type T is handed to the handler once it shows.</summary>
    Public Sub [When](Of T As Form)(handler As Action(Of T))
        handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) handler(CType(f, T))))
    End Sub

    ''' <summary>The next file dialog picks this file.</summary>
    Public Sub PickFile(path As String)
        Dim dialogForm = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)
        handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(dialogForm, Sub(f)
            Dim dialog = dialogForm.GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
            Dim nameBox As ComboBox = GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
            nameBox.Text = path
            Fire(dialog, "OnClickOpenSaveButton", Nothing, EventArgs.Empty)
        End Sub))
    End Sub

    ''' <summary>
    ''' Answers the open message boxes; when there are none, hands the topmost modal form to its
    ''' handler (its Load has finished by then).
    ''' </summary>
    Private Sub Tick(sender As Object, e As EventArgs)
        seen.UnionWith(Application.OpenForms.Cast(Of Form))
        Dim boxes = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.GetType().Name = "MessageBoxForm").ToList()
        For Each f In boxes.Where(Function(b) Not handled.Contains(b))
            Dim type = f.GetType()
            handled.Add(f)
            Messages.Add(type.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            Dim buttons As MessageBoxButtons = type.GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
            Dim answer = DialogResult.OK
            If buttons = MessageBoxButtons.YesNo Then answer = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.No)
            f.BeginInvoke(Sub() f.DialogResult = answer)
        Next
        If boxes.Count > 0 Then Return
        Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
        If top Is Nothing OrElse handled.Contains(top) Then Return
        Dim handler = handlers.FirstOrDefault(Function(h) h.Key Is top.GetType())
        If handler.Value Is Nothing Then Return
        handlers.Remove(handler)
        handled.Add(top)
        ' A dialog that the code shows again (the same instance) is handed over again.
        AddHandler top.FormClosed, Sub() handled.Remove(top)
        top.BeginInvoke(Sub()
                            Try
                                handler.Value.Invoke(top)
                            Catch ex As Exception
                                If failure Is Nothing Then failure = ex
                                top.Close()
                            End Try
                        End Sub)
    End Sub

    ''' <summary>Pumps messages until the condition holds; fails after the timeout.</summary>
    Public Sub WaitFor(condition As Func(Of Boolean), Optional what As String = "condition", Optional seconds As Integer = 30)
        Dim deadline = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > deadline Then Throw New TimeoutException("waited for " & what)
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Pumps messages for a while, so that timers and invokes of the code run.</summary>
    Public Sub Pump(Optional milliseconds As Integer = 300)
        Dim deadline = Date.Now.AddMilliseconds(milliseconds)
        Do While Date.Now < deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Raises an event as a user's action would, through the control's On... method.</summary>
    Public Sub Fire(target As Object, method As String, ParamArray args() As Object)
        Dim type = target.GetType()
        Dim m As MethodInfo = Nothing
        Do While m Is Nothing
            m = type.GetMethods(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly).
                FirstOrDefault(Function(x) x.Name = method AndAlso x.GetParameters().Length = args.Length)
            type = type.BaseType
        Loop
        Try
            m.Invoke(target, args)
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    Public Sub ClickLink(link As LinkLabel)
        Fire(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
    End Sub

    Public Sub DoubleClickCell(grid As DataGridView, row As Integer, Optional column As Integer = 0)
        Fire(grid, "OnCellDoubleClick", New DataGridViewCellEventArgs(column, row))
    End Sub

    ''' <summary>
    ''' A first start in this folder: no account list, no books, and the server's HCupFile.xml as
    ''' the local one, so that the login finds no new version.
    ''' </summary>
    Public Sub Fresh()
        File.Delete(Path.Combine(Folder, "LORDETECMaccount"))
        If Directory.Exists(Path.Combine(Folder, "data")) Then Directory.Delete(Path.Combine(Folder, "data"), True)
        Using client As New WebClient
            client.DownloadFile(ServerUrl & "HCupFile.xml", Path.Combine(Folder, "HCupFile.xml"))
        End Using
    End Sub

    ''' <summary>The program's own instance of the login window (My.Forms), made anew once disposed.</summary>
    Public Function LoginForm() As Frm_Login
        Return ValviNex.My.MyProject.Forms.Frm_Login
    End Function

    ''' <summary>The program's own instance of the main window.</summary>
    Public Function MainForm() As Frm_Main
        Return ValviNex.My.MyProject.Forms.Frm_Main
    End Function

    ''' <summary>Shows the login window, as the program starts it.</summary>
    Public Function ShowLogin() As Frm_Login
        LoginForm().Show()
        Pump()
        Return LoginForm()
    End Function

    ''' <summary>Makes a new book through Frm_Config, as the account manager does.</summary>
    Public Sub NewBook(name As String, Optional code As String = Nothing)
        Dim config As New Frm_Config
        config.Show()
        If code IsNot Nothing Then config.Tbox_acccode.Text = code
        config.Tbox_accname.Text = name
        config.Btn_save.PerformClick()
    End Sub

    ''' <summary>Opens a module page from its button in the main window, once its counts show.</summary>
    Public Function OpenPage(Of T As Form)(main As Frm_Main, button As Button) As T
        Fire(button, "OnClick", EventArgs.Empty)
        Dim page As T = main.TabPage1.Controls(0)
        WaitForCounts(page)
        Return page
    End Function

    ''' <summary>Clicks a link of a page; returns the screen that it opened in a new tab.</summary>
    Public Function OpenLink(main As Frm_Main, link As LinkLabel) As Form
        ClickLink(link)
        Pump(100)
        Return main.TabControl.SelectedTab.Controls(0)
    End Function

    ''' <summary>
    ''' Waits until a page shows the counts (labels LBXX_) that it reads on a pool thread: they
    ''' share the program's one connection, which the page closes after the last one.
    ''' </summary>
    Public Sub WaitForCounts(page As Form)
        Dim labels = Descendants(page).OfType(Of Label).Where(Function(l) l.Name.StartsWith("LBXX_")).ToList()
        Dim before As New Dictionary(Of String, String)
        Using designed = CType(Activator.CreateInstance(page.GetType()), Form)
            For Each l In labels
                before(l.Name) = designed.Controls.Find(l.Name, True).Single().Text
            Next
        End Using
        WaitFor(Function() labels.All(Function(l) l.Text <> before(l.Name)), "the counts of " & page.Name)
        Pump(100)
    End Sub

    Private Function Descendants(control As Control) As IEnumerable(Of Control)
        Return control.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

    ''' <summary>Logs in to the book as the operator; returns the main window.</summary>
    Public Function Login(book As String, Optional user As String = "admin", Optional password As String = "") As Frm_Main
        Dim form = ShowLogin()
        form.Cmb_Acc.SelectedItem = book
        form.Tbox_UserName.Text = user
        form.Tbox_Password.Text = password
        form.Btn_OK.PerformClick()
        If MainForm().Visible Then WaitForCounts(MainForm().TabPage1.Controls(0))
        Return MainForm()
    End Function

    ''' <summary>A fresh start with one new book, logged in as admin.</summary>
    Public Function LoginNewBook(Optional book As String = "测试账套") As Frm_Main
        Fresh()
        ShowLogin()
        NewBook(book)
        Discard(LoginForm())
        Dim main = Login(book)
        Assert.True(main.Visible, "main window after login")
        Return main
    End Function
End Module
