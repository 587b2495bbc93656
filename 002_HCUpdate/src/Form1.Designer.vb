<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Panel_Max = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LB_Caption = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel_Close = New System.Windows.Forms.Panel()
        Me.Button_Close = New System.Windows.Forms.Button()
        Me.Lb_zt = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Lb_msg = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button_Update = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panel_Bottom = New System.Windows.Forms.Panel()
        Me.Panel_Right = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PN_OC = New System.Windows.Forms.Panel()
        Me.Panel_Top = New System.Windows.Forms.Panel()
        Me.Panel_Left = New System.Windows.Forms.Panel()
        Me.Panel_Close.SuspendLayout()
        Me.PN_OC.SuspendLayout()
        Me.Panel_Top.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel_Max
        '
        Me.Panel_Max.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Max.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Max.Location = New System.Drawing.Point(701, 0)
        Me.Panel_Max.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel_Max.Name = "Panel_Max"
        Me.Panel_Max.Size = New System.Drawing.Size(1, 47)
        Me.Panel_Max.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("微软雅黑", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label4.Location = New System.Drawing.Point(263, 87)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 36)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "点开始升级......"
        Me.Label4.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 260)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(764, 10)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 90
        '
        'LB_Caption
        '
        Me.LB_Caption.AutoSize = True
        Me.LB_Caption.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LB_Caption.Location = New System.Drawing.Point(12, 17)
        Me.LB_Caption.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_Caption.Name = "LB_Caption"
        Me.LB_Caption.Size = New System.Drawing.Size(80, 18)
        Me.LB_Caption.TabIndex = 1
        Me.LB_Caption.Text = "在线升级"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label3.Location = New System.Drawing.Point(638, 232)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label3.Size = New System.Drawing.Size(104, 17)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "0%"
        '
        'Panel_Close
        '
        Me.Panel_Close.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Close.Controls.Add(Me.Button_Close)
        Me.Panel_Close.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Close.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel_Close.Location = New System.Drawing.Point(702, 0)
        Me.Panel_Close.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel_Close.Name = "Panel_Close"
        Me.Panel_Close.Size = New System.Drawing.Size(62, 47)
        Me.Panel_Close.TabIndex = 0
        '
        'Button_Close
        '
        Me.Button_Close.BackColor = System.Drawing.Color.Transparent
        Me.Button_Close.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button_Close.FlatAppearance.BorderSize = 0
        Me.Button_Close.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gainsboro
        Me.Button_Close.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Close.Font = New System.Drawing.Font("宋体", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Close.ForeColor = System.Drawing.Color.Black
        Me.Button_Close.Location = New System.Drawing.Point(0, 0)
        Me.Button_Close.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button_Close.Name = "Button_Close"
        Me.Button_Close.Size = New System.Drawing.Size(62, 47)
        Me.Button_Close.TabIndex = 35
        Me.Button_Close.TabStop = False
        Me.Button_Close.Text = "×"
        Me.Button_Close.UseVisualStyleBackColor = False
        '
        'Lb_zt
        '
        Me.Lb_zt.AutoSize = True
        Me.Lb_zt.Location = New System.Drawing.Point(20, 147)
        Me.Lb_zt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_zt.Name = "Lb_zt"
        Me.Lb_zt.Size = New System.Drawing.Size(45, 15)
        Me.Lb_zt.TabIndex = 75
        Me.Lb_zt.Text = "状态:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(764, 2)
        Me.Panel1.TabIndex = 76
        '
        'Lb_msg
        '
        Me.Lb_msg.AutoSize = True
        Me.Lb_msg.ForeColor = System.Drawing.Color.Coral
        Me.Lb_msg.Location = New System.Drawing.Point(8, 7)
        Me.Lb_msg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lb_msg.Name = "Lb_msg"
        Me.Lb_msg.Size = New System.Drawing.Size(0, 15)
        Me.Lb_msg.TabIndex = 77
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(770, 2)
        Me.Panel3.TabIndex = 99
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label1.Location = New System.Drawing.Point(11, 234)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(97, 15)
        Me.Label1.TabIndex = 91
        Me.Label1.Text = "当前版本号："
        '
        'Button_Update
        '
        Me.Button_Update.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button_Update.FlatAppearance.BorderSize = 0
        Me.Button_Update.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Update.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_Update.ForeColor = System.Drawing.Color.White
        Me.Button_Update.Location = New System.Drawing.Point(276, 12)
        Me.Button_Update.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button_Update.Name = "Button_Update"
        Me.Button_Update.Size = New System.Drawing.Size(236, 47)
        Me.Button_Update.TabIndex = 62
        Me.Button_Update.TabStop = False
        Me.Button_Update.Text = "开始升级"
        Me.Button_Update.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("微软雅黑", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label2.Location = New System.Drawing.Point(261, 132)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 36)
        Me.Label2.TabIndex = 92
        Me.Label2.Text = "新版本号："
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 49)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(764, 2)
        Me.Panel2.TabIndex = 98
        '
        'Panel_Bottom
        '
        Me.Panel_Bottom.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel_Bottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Bottom.Location = New System.Drawing.Point(0, 342)
        Me.Panel_Bottom.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel_Bottom.Name = "Panel_Bottom"
        Me.Panel_Bottom.Size = New System.Drawing.Size(767, 2)
        Me.Panel_Bottom.TabIndex = 96
        '
        'Panel_Right
        '
        Me.Panel_Right.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel_Right.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_Right.Location = New System.Drawing.Point(767, 2)
        Me.Panel_Right.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel_Right.Name = "Panel_Right"
        Me.Panel_Right.Size = New System.Drawing.Size(3, 342)
        Me.Panel_Right.TabIndex = 95
        '
        'Timer1
        '
        Me.Timer1.Interval = 10
        '
        'PN_OC
        '
        Me.PN_OC.BackColor = System.Drawing.Color.White
        Me.PN_OC.Controls.Add(Me.Lb_msg)
        Me.PN_OC.Controls.Add(Me.Panel1)
        Me.PN_OC.Controls.Add(Me.Lb_zt)
        Me.PN_OC.Controls.Add(Me.Button_Update)
        Me.PN_OC.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PN_OC.Location = New System.Drawing.Point(3, 270)
        Me.PN_OC.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PN_OC.Name = "PN_OC"
        Me.PN_OC.Size = New System.Drawing.Size(764, 72)
        Me.PN_OC.TabIndex = 97
        '
        'Panel_Top
        '
        Me.Panel_Top.BackColor = System.Drawing.Color.Transparent
        Me.Panel_Top.Controls.Add(Me.Panel_Max)
        Me.Panel_Top.Controls.Add(Me.LB_Caption)
        Me.Panel_Top.Controls.Add(Me.Panel_Close)
        Me.Panel_Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel_Top.Location = New System.Drawing.Point(3, 2)
        Me.Panel_Top.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel_Top.Name = "Panel_Top"
        Me.Panel_Top.Size = New System.Drawing.Size(764, 47)
        Me.Panel_Top.TabIndex = 93
        '
        'Panel_Left
        '
        Me.Panel_Left.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel_Left.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_Left.Location = New System.Drawing.Point(0, 2)
        Me.Panel_Left.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel_Left.Name = "Panel_Left"
        Me.Panel_Left.Size = New System.Drawing.Size(3, 340)
        Me.Panel_Left.TabIndex = 94
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(770, 344)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel_Top)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PN_OC)
        Me.Controls.Add(Me.Panel_Left)
        Me.Controls.Add(Me.Panel_Bottom)
        Me.Controls.Add(Me.Panel_Right)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "在线升级"
        Me.Panel_Close.ResumeLayout(False)
        Me.PN_OC.ResumeLayout(False)
        Me.PN_OC.PerformLayout()
        Me.Panel_Top.ResumeLayout(False)
        Me.Panel_Top.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel_Max As Panel
    Public WithEvents Label4 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Public WithEvents LB_Caption As Label
    Public WithEvents Label3 As Label
    Friend WithEvents Panel_Close As Panel
    Public WithEvents Button_Close As Button
    Public WithEvents Lb_zt As Label
    Friend WithEvents Panel1 As Panel
    Public WithEvents Lb_msg As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Button_Update As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Panel_Bottom As Panel
    Friend WithEvents Panel_Right As Panel
    Friend WithEvents Timer1 As Timer
    Public WithEvents PN_OC As Panel
    Friend WithEvents Panel_Top As Panel
    Friend WithEvents Panel_Left As Panel

End Class
