''' <summary>
''' Main window that hosts one module screen at a time inside TabPage1 and shows the account and
''' operator in two labels. Each navigation button builds its screen, swaps it into the tab page and
''' highlights itself. Load fills the title and labels and opens the first button's screen. Clicking
''' the operator label opens a password dialog and reruns Load. Clicking the account label closes
''' this window without the exit prompt and shows the login form.
''' </summary>
Public Class Frm_Main
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Frm As New Frm_M_JX
        ' A Form must stop being top-level before it can be added to another control's Controls
        ' collection; adding it while still top-level throws.
        Frm.TopLevel = False
        Frm.Dock = DockStyle.Fill
        ' Only one screen is hosted in TabPage1 at a time; the previous one is disposed, which
        ' also removes it.
        If TabPage1.Controls.Count > 0 Then TabPage1.Controls(0).Dispose()
        ' Clear detaches any controls left after the dispose without disposing them.
        TabPage1.Controls.Clear()
        TabPage1.Controls.Add(Frm)
        Frm.Show()
        TabControl.SelectTab(TabPage1)
        ' Every button in FlowLayoutPanel1 is reset first, so only the clicked one ends up
        ' highlighted; other kinds of control there are skipped.
        For Each Btn As Control In FlowLayoutPanel1.Controls
            If TypeOf Btn Is Button Then
                CType(Btn, Button).BackColor = Color.Transparent
            End If
        Next
        Button1.BackColor = Color.Gainsboro
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Buttons 2 to 5 repeat Button1's steps, each with its own screen type and its own
        ' highlight.
        Dim Frm As New Frm_M_XX
        Frm.TopLevel = False
        Frm.Dock = DockStyle.Fill
        If TabPage1.Controls.Count > 0 Then TabPage1.Controls(0).Dispose()
        TabPage1.Controls.Clear()
        TabPage1.Controls.Add(Frm)
        Frm.Show()
        TabControl.SelectTab(TabPage1)
        For Each Btn As Control In FlowLayoutPanel1.Controls
            If TypeOf Btn Is Button Then
                CType(Btn, Button).BackColor = Color.Transparent
            End If
        Next
        Button2.BackColor = Color.Gainsboro
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Frm As New Frm_M_KC
        Frm.TopLevel = False
        Frm.Dock = DockStyle.Fill
        If TabPage1.Controls.Count > 0 Then TabPage1.Controls(0).Dispose()
        TabPage1.Controls.Clear()
        TabPage1.Controls.Add(Frm)
        Frm.Show()
        TabControl.SelectTab(TabPage1)
        For Each Btn As Control In FlowLayoutPanel1.Controls
            If TypeOf Btn Is Button Then
                CType(Btn, Button).BackColor = Color.Transparent
            End If
        Next
        Button3.BackColor = Color.Gainsboro
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim Frm As New Frm_M_CW
        Frm.TopLevel = False
        Frm.Dock = DockStyle.Fill
        If TabPage1.Controls.Count > 0 Then TabPage1.Controls(0).Dispose()
        TabPage1.Controls.Clear()
        TabPage1.Controls.Add(Frm)
        Frm.Show()
        TabControl.SelectTab(TabPage1)
        For Each Btn As Control In FlowLayoutPanel1.Controls
            If TypeOf Btn Is Button Then
                CType(Btn, Button).BackColor = Color.Transparent
            End If
        Next
        Button4.BackColor = Color.Gainsboro
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Frm As New Frm_M_XT
        Frm.TopLevel = False
        Frm.Dock = DockStyle.Fill
        If TabPage1.Controls.Count > 0 Then TabPage1.Controls(0).Dispose()
        TabPage1.Controls.Clear()
        TabPage1.Controls.Add(Frm)
        Frm.Show()
        TabControl.SelectTab(TabPage1)
        For Each Btn As Control In FlowLayoutPanel1.Controls
            If TypeOf Btn Is Button Then
                CType(Btn, Button).BackColor = Color.Transparent
            End If
        Next
        Button5.BackColor = Color.Gainsboro
    End Sub

    Private Sub Frm_Main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Text = SoftName & " " & HcID
        LB_accuser.Text = "账套名称：" & Acc_Name
        Lb_User.Text = "  操作员：" & P_UserName
        ' The handler ignores its arguments, so passing Nothing is enough to open the first screen
        ' on startup.
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub Lb_User_Click(sender As Object, e As EventArgs) Handles Lb_User.Click
        Dim Frm As New Frm_UserPassword
        Frm.ShowDialog()
        ' Rerunning Load refreshes the title and labels, and it also replaces whatever screen was
        ' shown with Button1's screen.
        Frm_Main_Load(Nothing, Nothing)
    End Sub

    Private Sub Frm_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' On Yes, End stops the whole process at once; on No, cancelling keeps the window open.
        If MessageBox.Show("确定要退出系统吗！", "提示", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            End
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub LB_accuser_Click(sender As Object, e As EventArgs) Handles LB_accuser.Click
        ' Without this, Close would raise the exit prompt and, on Yes, End the process before the
        ' login form could appear.
        RemoveHandler FormClosing, AddressOf Frm_Main_FormClosing
        Close()
        Frm_Login.Show()
    End Sub

    Private Sub LB_accuser_MouseLeave(sender As Object, e As EventArgs) Handles LB_accuser.MouseLeave
        ' Restores the regular style that MouseMove switched to bold.
        LB_accuser.Font = New Font(Me.Font, FontStyle.Regular)
    End Sub

    Private Sub LB_accuser_MouseMove(sender As Object, e As MouseEventArgs) Handles LB_accuser.MouseMove
        ' Made once per hover, not on every move: fonts hold native handles.
        If Not LB_accuser.Font.Bold Then LB_accuser.Font = New Font(Me.Font, FontStyle.Bold)
    End Sub

    Private Sub Lb_User_MouseLeave(sender As Object, e As EventArgs) Handles Lb_User.MouseLeave
        Lb_User.Font = New Font(Me.Font, FontStyle.Regular)
    End Sub

    Private Sub Lb_User_MouseMove(sender As Object, e As MouseEventArgs) Handles Lb_User.MouseMove
        ' Made once per hover, not on every move: fonts hold native handles.
        If Not Lb_User.Font.Bold Then Lb_User.Font = New Font(Me.Font, FontStyle.Bold)
    End Sub

    Private Sub TabControl_Click(sender As Object, e As EventArgs) Handles TabControl.Click
        ' Only user clicks on the tab strip update this value; the SelectTab calls in the button
        ' handlers do not raise Click.
        P_TabSelindex = TabControl.SelectedIndex
    End Sub
End Class
