<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_UserPassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_UserPassword))
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Tbox_OperPass = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tbox_OperName = New System.Windows.Forms.TextBox()
        Me.Btn_save = New System.Windows.Forms.Button()
        Me.Btn_exit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(97, 109)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 15)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "登录密码称："
        '
        'Tbox_OperPass
        '
        Me.Tbox_OperPass.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Tbox_OperPass.Location = New System.Drawing.Point(202, 102)
        Me.Tbox_OperPass.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Tbox_OperPass.Name = "Tbox_OperPass"
        Me.Tbox_OperPass.Size = New System.Drawing.Size(351, 30)
        Me.Tbox_OperPass.TabIndex = 59
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(97, 61)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 15)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "操作员名称："
        '
        'Tbox_OperName
        '
        Me.Tbox_OperName.BackColor = System.Drawing.Color.White
        Me.Tbox_OperName.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Tbox_OperName.Location = New System.Drawing.Point(202, 54)
        Me.Tbox_OperName.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Tbox_OperName.Name = "Tbox_OperName"
        Me.Tbox_OperName.ReadOnly = True
        Me.Tbox_OperName.Size = New System.Drawing.Size(351, 30)
        Me.Tbox_OperName.TabIndex = 57
        '
        'Btn_save
        '
        Me.Btn_save.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Btn_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_save.FlatAppearance.BorderSize = 0
        Me.Btn_save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_save.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_save.ForeColor = System.Drawing.Color.White
        Me.Btn_save.Location = New System.Drawing.Point(125, 158)
        Me.Btn_save.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Btn_save.Name = "Btn_save"
        Me.Btn_save.Size = New System.Drawing.Size(200, 47)
        Me.Btn_save.TabIndex = 55
        Me.Btn_save.Text = "保存"
        Me.Btn_save.UseVisualStyleBackColor = False
        '
        'Btn_exit
        '
        Me.Btn_exit.BackColor = System.Drawing.Color.OrangeRed
        Me.Btn_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Btn_exit.FlatAppearance.BorderSize = 0
        Me.Btn_exit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_exit.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_exit.ForeColor = System.Drawing.Color.White
        Me.Btn_exit.Location = New System.Drawing.Point(345, 158)
        Me.Btn_exit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Btn_exit.Name = "Btn_exit"
        Me.Btn_exit.Size = New System.Drawing.Size(208, 47)
        Me.Btn_exit.TabIndex = 56
        Me.Btn_exit.Text = "退出"
        Me.Btn_exit.UseVisualStyleBackColor = False
        '
        'Frm_UserPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 252)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Tbox_OperPass)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Tbox_OperName)
        Me.Controls.Add(Me.Btn_save)
        Me.Controls.Add(Me.Btn_exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_UserPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "修改操作员密码"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tbox_OperPass As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tbox_OperName As System.Windows.Forms.TextBox
    Friend WithEvents Btn_save As System.Windows.Forms.Button
    Friend WithEvents Btn_exit As System.Windows.Forms.Button
End Class
