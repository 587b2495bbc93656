<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_license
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_license))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tbox_Jqkey = New System.Windows.Forms.TextBox()
        Me.Tbox_LiKey = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Btn_save = New System.Windows.Forms.Button()
        Me.Btn_exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(59, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "机器码："
        '
        'Tbox_Jqkey
        '
        Me.Tbox_Jqkey.BackColor = System.Drawing.Color.White
        Me.Tbox_Jqkey.Location = New System.Drawing.Point(132, 41)
        Me.Tbox_Jqkey.Multiline = True
        Me.Tbox_Jqkey.Name = "Tbox_Jqkey"
        Me.Tbox_Jqkey.ReadOnly = True
        Me.Tbox_Jqkey.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Tbox_Jqkey.Size = New System.Drawing.Size(459, 52)
        Me.Tbox_Jqkey.TabIndex = 1
        '
        'Tbox_LiKey
        '
        Me.Tbox_LiKey.BackColor = System.Drawing.Color.White
        Me.Tbox_LiKey.Location = New System.Drawing.Point(132, 144)
        Me.Tbox_LiKey.Multiline = True
        Me.Tbox_LiKey.Name = "Tbox_LiKey"
        Me.Tbox_LiKey.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Tbox_LiKey.Size = New System.Drawing.Size(459, 59)
        Me.Tbox_LiKey.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(59, 147)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "注册码："
        '
        'Btn_save
        '
        Me.Btn_save.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Btn_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_save.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_save.ForeColor = System.Drawing.Color.White
        Me.Btn_save.Location = New System.Drawing.Point(132, 243)
        Me.Btn_save.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Btn_save.Name = "Btn_save"
        Me.Btn_save.Size = New System.Drawing.Size(231, 47)
        Me.Btn_save.TabIndex = 48
        Me.Btn_save.Text = "注册"
        Me.Btn_save.UseVisualStyleBackColor = False
        '
        'Btn_exit
        '
        Me.Btn_exit.BackColor = System.Drawing.Color.OrangeRed
        Me.Btn_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_exit.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_exit.ForeColor = System.Drawing.Color.White
        Me.Btn_exit.Location = New System.Drawing.Point(383, 243)
        Me.Btn_exit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Btn_exit.Name = "Btn_exit"
        Me.Btn_exit.Size = New System.Drawing.Size(208, 47)
        Me.Btn_exit.TabIndex = 49
        Me.Btn_exit.Text = "退出"
        Me.Btn_exit.UseVisualStyleBackColor = False
        '
        'Frm_license
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(650, 320)
        Me.Controls.Add(Me.Btn_save)
        Me.Controls.Add(Me.Btn_exit)
        Me.Controls.Add(Me.Tbox_LiKey)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tbox_Jqkey)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_license"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "注册..."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Tbox_Jqkey As TextBox
    Friend WithEvents Tbox_LiKey As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Btn_save As Button
    Friend WithEvents Btn_exit As Button
End Class
