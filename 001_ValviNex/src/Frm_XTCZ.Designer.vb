<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_XTCZ
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_XTCZ))
        Me.Chk_JX = New System.Windows.Forms.CheckBox()
        Me.Chk_KC = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button_quer = New System.Windows.Forms.Button()
        Me.Chk_SP = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chk_wldw = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Chk_JX
        '
        Me.Chk_JX.AutoSize = True
        Me.Chk_JX.Location = New System.Drawing.Point(125, 51)
        Me.Chk_JX.Name = "Chk_JX"
        Me.Chk_JX.Size = New System.Drawing.Size(119, 19)
        Me.Chk_JX.TabIndex = 0
        Me.Chk_JX.Text = "发票档案重置"
        Me.Chk_JX.UseVisualStyleBackColor = True
        '
        'Chk_KC
        '
        Me.Chk_KC.AutoSize = True
        Me.Chk_KC.Location = New System.Drawing.Point(125, 93)
        Me.Chk_KC.Name = "Chk_KC"
        Me.Chk_KC.Size = New System.Drawing.Size(119, 19)
        Me.Chk_KC.TabIndex = 2
        Me.Chk_KC.Text = "库存档案重置"
        Me.Chk_KC.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Tomato
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(283, 259)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(466, 48)
        Me.Button1.TabIndex = 133
        Me.Button1.TabStop = False
        Me.Button1.Text = "退出"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button_quer
        '
        Me.Button_quer.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Button_quer.FlatAppearance.BorderSize = 0
        Me.Button_quer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_quer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_quer.ForeColor = System.Drawing.Color.White
        Me.Button_quer.Location = New System.Drawing.Point(94, 259)
        Me.Button_quer.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button_quer.Name = "Button_quer"
        Me.Button_quer.Size = New System.Drawing.Size(181, 48)
        Me.Button_quer.TabIndex = 132
        Me.Button_quer.TabStop = False
        Me.Button_quer.Text = "重置"
        Me.Button_quer.UseVisualStyleBackColor = False
        '
        'Chk_SP
        '
        Me.Chk_SP.AutoSize = True
        Me.Chk_SP.Location = New System.Drawing.Point(125, 133)
        Me.Chk_SP.Name = "Chk_SP"
        Me.Chk_SP.Size = New System.Drawing.Size(119, 19)
        Me.Chk_SP.TabIndex = 134
        Me.Chk_SP.Text = "商品档案重置"
        Me.Chk_SP.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(122, 228)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(337, 15)
        Me.Label1.TabIndex = 135
        Me.Label1.Text = "重置系统将删除勾选项的所有数据，请慎重操作！"
        '
        'Chk_wldw
        '
        Me.Chk_wldw.AutoSize = True
        Me.Chk_wldw.Location = New System.Drawing.Point(125, 173)
        Me.Chk_wldw.Name = "Chk_wldw"
        Me.Chk_wldw.Size = New System.Drawing.Size(149, 19)
        Me.Chk_wldw.TabIndex = 136
        Me.Chk_wldw.Text = "往来单位档案重置"
        Me.Chk_wldw.UseVisualStyleBackColor = True
        '
        'Frm_XTCZ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(836, 418)
        Me.Controls.Add(Me.Chk_wldw)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Chk_SP)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button_quer)
        Me.Controls.Add(Me.Chk_KC)
        Me.Controls.Add(Me.Chk_JX)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_XTCZ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "系统重置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Chk_JX As CheckBox
    Friend WithEvents Chk_KC As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button_quer As Button
    Friend WithEvents Chk_SP As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Chk_wldw As CheckBox
End Class
