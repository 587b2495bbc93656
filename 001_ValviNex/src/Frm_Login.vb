Imports System.Xml
Imports System.Data.SQLite
''' <summary>
''' Runs the login window: it fetches missing helper programs, checks for updates, lists the account
''' books and warns when the registration key does not match. The first part of Load compares local
''' and remote version XML and can start the updater and end the process. The second part opens the
''' account file through the shared connection helpers and fills the book list. Btn_OK reads the
''' chosen book's database path from that same account file, checks the operator name and password
''' there, then hands the names to Frm_Main. Dragging the top panel moves the borderless window.
''' </summary>
Public Class Frm_Login
    Dim oOriginalRegion As Region = Nothing
    ''' <summary>
    ''' Set only while the mouse button is held down on the top panel, so plain mouse moves over the
    ''' panel do nothing.
    ''' </summary>
    Private bFormDragging As Boolean = False
    ''' <summary>
    ''' Where the panel was grabbed, relative to the panel, so the same spot stays under the cursor
    ''' while dragging.
    ''' </summary>
    Private oPointClicked As Point

    Private Sub Panel_Top_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Top.MouseDown
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub Panel_Top_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Top.MouseMove
        If bFormDragging Then
            Dim oPointMoveTo As Point
            ' Worked example: if the grab point was (30,10) and this gives screen point (530,210),
            ' the window moves to (500,200).
            oPointMoveTo = Me.PointToScreen(New Point(e.X, e.Y))
            oPointMoveTo.Offset(oPointClicked.X * -1, oPointClicked.Y * -1)
            Me.Location = oPointMoveTo
        End If
    End Sub

    Private Sub Panel_Top_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Top.MouseUp
        bFormDragging = False
    End Sub

    Private Sub Frm_Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A failure anywhere in this download and version block goes to the empty Catch, and the
        ' login setup below still runs.
        Try
            Dim d As XmlDocument = New XmlDocument()
            Dim url As String = ""
            Dim UPVer As String = "0"
            Dim NUPVer As String = "1"
            Dim VerV As String = "0"
            Dim VerV1 As String = "1"

            '获取更新程序，如不存在则自动下载
            Dim HCupFile As String = Application.StartupPath & "\HCUpdate.exe"
            Dim XmlFile As String = Application.StartupPath & "\HCupFile.xml"
            ' Each missing helper is fetched through its own modal progress dialog, so the
            ' downloads run one after another before any version check.
            If Not System.IO.File.Exists(HCupFile) Then
                Dim frmDownload As New Frm_Update_pBar
                frmDownload.Url = "http://updates.example/down/LORDETECManege/"
                frmDownload.DownPath = Application.StartupPath & "\"
                frmDownload.DownFile = "HCUpdate.exe"
                frmDownload.Msg_txt = "正在下载必要的组件，请稍等......"
                frmDownload.ShowDialog()
            End If

            If Not System.IO.File.Exists(Application.StartupPath & "\7z.exe") Then
                Dim frmDownload As New Frm_Update_pBar
                frmDownload.Url = "http://updates.example/down/LORDETECManege/"
                frmDownload.DownPath = Application.StartupPath & "\"
                frmDownload.DownFile = "7z.exe"
                frmDownload.Msg_txt = "正在下载必要的组件，请稍等......"
                frmDownload.ShowDialog()
            End If
            If Not System.IO.File.Exists(Application.StartupPath & "\7z.dll") Then
                Dim frmDownload As New Frm_Update_pBar
                frmDownload.Url = "http://updates.example/down/LORDETECManege/"
                frmDownload.DownPath = Application.StartupPath & "\"
                frmDownload.DownFile = "7z.dll"
                frmDownload.Msg_txt = "正在下载必要的组件，请稍等......"
                frmDownload.ShowDialog()
            End If



            ' With no local XML, the defaults make the check below fetch the updater again (VerV
            ' is "0") and offer an upgrade (0.0 < 1.0).
            If Not System.IO.File.Exists(XmlFile) Then
                VerV = "0"
                UPVer = "1"
            Else
                d.Load(XmlFile)
                ' Item(0) is Nothing when a node is missing, so reading InnerText throws and skips
                ' the rest of the check.
                url = d.SelectNodes("/Xml/Url").Item(0).InnerText
                UPVer = d.SelectNodes("/Xml/UPVer").Item(0).InnerText
                VerV = d.SelectNodes("/Xml/HCVer").Item(0).InnerText

                ' The remote copy of the same XML sits at the Url stored locally, and it supplies
                ' the newest updater and program versions.
                d.Load(url & "HCupFile.xml")
                NUPVer = d.SelectNodes("/Xml/UPVer").Item(0).InnerText
                VerV1 = d.SelectNodes("/Xml/HCVer").Item(0).InnerText
            End If

            ' Versions compare as numbers (9 before 10), not as text; ".0" lets a one-part
            ' version such as the default "0" parse.
            If New Version(UPVer & ".0") < New Version(NUPVer & ".0") Or VerV = "0" Then
                ' Runs when the remote updater version is higher, or when no program version is
                ' known ("0").
                Dim frmDownload As New Frm_Update_pBar
                frmDownload.Url = "http://updates.example/down/LORDETECManege/"
                frmDownload.DownPath = Application.StartupPath & "\"
                frmDownload.DownFile = "HCUpdate.exe"
                frmDownload.Msg_txt = "正在下载必要的组件，请稍等......"
                frmDownload.ShowDialog()
            End If
            Dim MsgResult As Integer
            ' Example: a local version of 2.9 against a remote 2.10 compares as 2.9.0 < 2.10.0, so
            ' the user is asked to upgrade.
            If New Version(VerV & ".0") < New Version(VerV1 & ".0") Then
                MsgResult = MessageBox.Show("发现新版本，是否现在升级？", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If MsgResult = vbYes Then
                    Process.Start(Application.StartupPath & "/HCUpdate.exe")
                    ' End stops the process right away, so the updater started above runs on its
                    ' own.
                    Me.Dispose()
                    End
                End If
            End If
        Catch ex As Exception

        End Try
        ' Runs even when the update block failed, since it sits outside that Try.
        Me.Text = SoftName & " " & HcID
        Lb_softname.Text = SoftName & " " & HcID

        Try
            If System.IO.Directory.Exists(Application.StartupPath & "\data") = False Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\data")
            End If
            Dim Acc As String = "\LORDETECMaccount"
            Dim Acc_fileName As String = Application.StartupPath & Acc
            ' A new account file gets the Accountset and Regist tables but no rows, so the book
            ' list below stays empty.
            If Not System.IO.File.Exists(Acc_fileName) Then
                createAccount()
            End If

            SetConnection("System.Data.SQLite", String.Format("Data Source={0};Version=3;", Acc_fileName))
            conOpen()
            iterd = GetReader("SELECT ACCName FROM Accountset")
            Cmb_Acc.Items.Clear()
            Do While iterd.Read
                Cmb_Acc.Items.Add(iterd(0).ToString)
                ' Setting the index on each row still leaves the first book selected; with no
                ' rows, the selection is left unchanged.
                Cmb_Acc.SelectedIndex = 0
            Loop
            iterd.Close()

            iterd = GetReader("SELECT RegistrationManager FROM Regist")
            Do While iterd.Read
                ' Only the last row's value is kept; with no rows, Pub_LiKey keeps whatever it
                ' held before.
                Pub_LiKey = iterd(0)
            Loop
            iterd.Close()

            conClose()

            Dim aLicenseGenerator As LicenseGenerator = New LicenseGenerator()
            Dim strlicense As String = aLicenseGenerator.GetLiKey
            Dim d As Class_Encrypted = New Class_Encrypted()
            Dim strPassword_jm As String = d.EncryptDes(strlicense)
            ' The key for this machine, DES-encrypted, must equal the stored registration value.
            ' On a mismatch this only warns, and login stays possible.
            If strPassword_jm <> Pub_LiKey Then
                MessageBox.Show("该软件还没有注册，请打开账套管理，找到机器码发送给support@example.com，并联系微信：13000000000，申请注册码。", "注册提醒", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        ' An empty book name returns without any message.
        If Cmb_Acc.Text = "" Then
            Exit Sub
        End If
        Try
            Dim Acc As String = "\LORDETECMaccount"
            Dim Acc_fileName As String = Application.StartupPath & Acc

            SetConnection("System.Data.SQLite", String.Format("Data Source={0};Version=3;", Acc_fileName))
            conOpen()
            Dim Sqlstring As String = "SELECT Conntion FROM Accountset where ACCName=@name"
            Dim pars() As SQLiteParameter = {New SQLiteParameter("@name", Cmb_Acc.Text.Trim())}

            iterd = GetReader(Sqlstring, pars)
            ' A typed name with no entry leaves the file name empty: the missing-book message.
            Dim fileName As String = ""
            If iterd.Read() Then fileName = iterd(0).ToString
            iterd.Close()
            conClose()
            ' Also covers the empty name set above, since no file exists at an empty path.
            If Not System.IO.File.Exists(fileName) Then
                MessageBox.Show("该账套数据不存在，请确定是否删除了账套文件！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' From here the shared connection points at the chosen book's own database instead of
            ' the account file.
            SetConnection("System.Data.SQLite", String.Format("Data Source={0};Version=3;", fileName))
            conOpen()
            Sqlstring = "SELECT OperatorName, Password FROM Operators where OperatorName=@opername "
            pars = {New SQLiteParameter("@opername", Tbox_UserName.Text.Trim())}

            rd = GetReader(Sqlstring, pars)
            rd.Read()
            ' Read is called first, and HasRows then reports whether the name matched any
            ' operator.
            If rd.HasRows = False Then
                MessageBox.Show("登录用户名错误！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                rd.Close()
                conClose()
                Exit Sub
            End If

            If rd(0).ToString.Trim() <> Tbox_UserName.Text.Trim() Then
                MessageBox.Show("登录用户名输入错误！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                rd.Close()
                conClose()
                Exit Sub
            Else
                ' Passwords are stored in Encrypt's output form, so the trimmed input is encrypted
                ' and compared with the stored text.
                If rd(1).ToString.Trim() <> Encrypt(Tbox_Password.Text.Trim()) Then
                    MessageBox.Show("密码输入错误！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    rd.Close()
                    conClose()
                    Exit Sub
                Else
                    rd.Close()
                End If
            End If

            conClose()
            ' These shared values tell Frm_Main who logged in and which book is open. The login
            ' form is hidden rather than closed, so it stays alive while the main form runs.
            P_UserName = Tbox_UserName.Text.Trim()
            Acc_Name = Cmb_Acc.Text
            Me.Hide()
            Frm_Main.Show()

        Catch ex As Exception
            conClose()
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub LB_Account_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LB_Account.LinkClicked
        Dim frmaccount As New Frm_Account
        frmaccount.ShowDialog()
        ' Disposed here, as in Frm_Account: under Mono a closed dialog left to the finalizer lays
        ' out its owner and can end the process.
        frmaccount.Dispose()
        ' Load runs again to refresh the book list and registration check after accounts change.
        ' That also repeats the download and version check.
        Frm_Login_Load(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Builds the account file's schema. Conntion holds each book's database path, which Btn_OK
    ''' opens, and Regist holds the registration value that Load compares.
    ''' </summary>
    Private Sub createAccount()
        Dim Acc As String = "\LORDETECMaccount"
        Dim Acc_fileName As String = Application.StartupPath & Acc
        SetConnection("System.Data.SQLite", "Data Source=" & Acc_fileName)
        conOpen()
        ExecuteCommand("CREATE TABLE Accountset (
                ID       INTEGER PRIMARY KEY
                                 NOT NULL,
                ACCCode  TEXT    NOT NULL
                                 UNIQUE,
                ACCName  TEXT    NOT NULL,
                State    INTEGER NOT NULL,
                Conntion TEXT    NOT NULL
            )")
        ExecuteCommand("CREATE TABLE Regist ( RegistrationManager Text Not NULL)")      '创建注册数据库
        conClose()
    End Sub
End Class
