<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Login
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Login))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Btn_OK = New System.Windows.Forms.Button()
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.LB_Account = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Lb_softname = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Cmb_Acc = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tbox_UserName = New System.Windows.Forms.TextBox()
        Me.Tbox_Password = New System.Windows.Forms.TextBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel_Top.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Tomato
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("宋体", 16.0!)
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(860, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 60)
        Me.Button1.TabIndex = 135
        Me.Button1.TabStop = False
        Me.Button1.Text = "×"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Btn_OK
        '
        Me.Btn_OK.BackColor = System.Drawing.Color.Tomato
        Me.Btn_OK.FlatAppearance.BorderSize = 0
        Me.Btn_OK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_OK.Font = New System.Drawing.Font("微软雅黑", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_OK.ForeColor = System.Drawing.Color.White
        Me.Btn_OK.Location = New System.Drawing.Point(483, 326)
        Me.Btn_OK.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Btn_OK.Name = "Btn_OK"
        Me.Btn_OK.Size = New System.Drawing.Size(371, 46)
        Me.Btn_OK.TabIndex = 134
        Me.Btn_OK.TabStop = False
        Me.Btn_OK.Text = "登录[Enter]"
        Me.Btn_OK.UseVisualStyleBackColor = False
        '
        'Panel_Top
        '
        Me.Panel_Top.Controls.Add(Me.LinkLabel1)
        Me.Panel_Top.Controls.Add(Me.LB_Account)
        Me.Panel_Top.Controls.Add(Me.Button1)
        Me.Panel_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Top.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(923, 60)
        Me.Panel_Top.TabIndex = 136
        '
        'LB_Account
        '
        Me.LB_Account.ActiveLinkColor = System.Drawing.Color.Gainsboro
        Me.LB_Account.Dock = System.Windows.Forms.DockStyle.Right
        Me.LB_Account.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LB_Account.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LB_Account.LinkColor = System.Drawing.Color.White
        Me.LB_Account.Location = New System.Drawing.Point(753, 0)
        Me.LB_Account.Name = "LB_Account"
        Me.LB_Account.Size = New System.Drawing.Size(107, 60)
        Me.LB_Account.TabIndex = 145
        Me.LB_Account.TabStop = True
        Me.LB_Account.Text = "账套管理"
        Me.LB_Account.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.LOGO白
        Me.PictureBox1.Location = New System.Drawing.Point(79, 156)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(207, 66)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 137
        Me.PictureBox1.TabStop = False
        '
        'Lb_softname
        '
        Me.Lb_softname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_softname.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Lb_softname.ForeColor = System.Drawing.Color.White
        Me.Lb_softname.Location = New System.Drawing.Point(20, 268)
        Me.Lb_softname.Name = "Lb_softname"
        Me.Lb_softname.Size = New System.Drawing.Size(323, 23)
        Me.Lb_softname.TabIndex = 138
        Me.Lb_softname.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label1.Font = New System.Drawing.Font("微软雅黑", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(391, 167)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 23)
        Me.Label1.TabIndex = 139
        Me.Label1.Text = "账   套："
        '
        'Cmb_Acc
        '
        Me.Cmb_Acc.BackColor = System.Drawing.Color.White
        Me.Cmb_Acc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb_Acc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Cmb_Acc.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.Cmb_Acc.FormattingEnabled = True
        Me.Cmb_Acc.Location = New System.Drawing.Point(483, 158)
        Me.Cmb_Acc.Name = "Cmb_Acc"
        Me.Cmb_Acc.Size = New System.Drawing.Size(371, 28)
        Me.Cmb_Acc.TabIndex = 140
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(391, 221)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 23)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "用户名："
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label3.Font = New System.Drawing.Font("微软雅黑", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(391, 271)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 23)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "密   码："
        '
        'Tbox_UserName
        '
        Me.Tbox_UserName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tbox_UserName.Font = New System.Drawing.Font("宋体", 17.0!)
        Me.Tbox_UserName.Location = New System.Drawing.Point(483, 216)
        Me.Tbox_UserName.Name = "Tbox_UserName"
        Me.Tbox_UserName.Size = New System.Drawing.Size(371, 33)
        Me.Tbox_UserName.TabIndex = 141
        Me.Tbox_UserName.Text = "admin"
        '
        'Tbox_Password
        '
        Me.Tbox_Password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tbox_Password.Font = New System.Drawing.Font("宋体", 17.0!)
        Me.Tbox_Password.Location = New System.Drawing.Point(483, 265)
        Me.Tbox_Password.Name = "Tbox_Password"
        Me.Tbox_Password.Size = New System.Drawing.Size(371, 33)
        Me.Tbox_Password.TabIndex = 142
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Gainsboro
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LinkLabel1.Font = New System.Drawing.Font("微软雅黑", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(0, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(96, 60)
        Me.LinkLabel1.TabIndex = 146
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "联系我"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LinkLabel1.Visible = False
        '
        'Frm_Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(97, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(923, 468)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tbox_Password)
        Me.Controls.Add(Me.Tbox_UserName)
        Me.Controls.Add(Me.Cmb_Acc)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Lb_softname)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel_Top)
        Me.Controls.Add(Me.Btn_OK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel_Top.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Btn_OK As Button
    Friend WithEvents Panel_Top As Panel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Lb_softname As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Cmb_Acc As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Tbox_UserName As TextBox
    Friend WithEvents Tbox_Password As TextBox
    Friend WithEvents LB_Account As LinkLabel
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
