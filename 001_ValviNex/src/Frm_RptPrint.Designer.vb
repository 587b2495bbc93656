<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_RptPrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_RptPrint))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Drxxfp = New System.Windows.Forms.ToolStripButton()
        Me.Btn_ref = New System.Windows.Forms.ToolStripButton()
        Me.Btn_del = New System.Windows.Forms.ToolStripButton()
        Me.Btn_delete = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Close = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Drfp = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lb_hcbz = New System.Windows.Forms.Label()
        Me.Lb_fpName = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Tbox_kprq = New System.Windows.Forms.TextBox()
        Me.Tbox_fphm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tbox_ptfphm = New System.Windows.Forms.TextBox()
        Me.Tbox_fpdm = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.labfphm = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Drxxfp, Me.Btn_ref, Me.Btn_del, Me.Btn_delete, Me.Btn_Close, Me.Btn_Drfp})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip1.Size = New System.Drawing.Size(1174, 47)
        Me.ToolStrip1.TabIndex = 127
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Btn_Drxxfp
        '
        Me.Btn_Drxxfp.AutoSize = False
        Me.Btn_Drxxfp.BackColor = System.Drawing.Color.White
        Me.Btn_Drxxfp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Drxxfp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Drxxfp.Image = CType(resources.GetObject("Btn_Drxxfp.Image"), System.Drawing.Image)
        Me.Btn_Drxxfp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_Drxxfp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Drxxfp.Name = "Btn_Drxxfp"
        Me.Btn_Drxxfp.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Drxxfp.Text = "保存"
        Me.Btn_Drxxfp.Visible = False
        '
        'Btn_ref
        '
        Me.Btn_ref.AutoSize = False
        Me.Btn_ref.BackColor = System.Drawing.Color.White
        Me.Btn_ref.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_ref.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_ref.Image = CType(resources.GetObject("Btn_ref.Image"), System.Drawing.Image)
        Me.Btn_ref.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_ref.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_ref.Name = "Btn_ref"
        Me.Btn_ref.Size = New System.Drawing.Size(100, 40)
        Me.Btn_ref.Text = "刷新"
        Me.Btn_ref.Visible = False
        '
        'Btn_del
        '
        Me.Btn_del.AutoSize = False
        Me.Btn_del.BackColor = System.Drawing.Color.White
        Me.Btn_del.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_del.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_del.Image = CType(resources.GetObject("Btn_del.Image"), System.Drawing.Image)
        Me.Btn_del.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_del.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_del.Name = "Btn_del"
        Me.Btn_del.Size = New System.Drawing.Size(100, 40)
        Me.Btn_del.Text = "删除"
        Me.Btn_del.Visible = False
        '
        'Btn_delete
        '
        Me.Btn_delete.AutoSize = False
        Me.Btn_delete.BackColor = System.Drawing.Color.White
        Me.Btn_delete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_delete.Image = CType(resources.GetObject("Btn_delete.Image"), System.Drawing.Image)
        Me.Btn_delete.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_delete.Name = "Btn_delete"
        Me.Btn_delete.Size = New System.Drawing.Size(130, 40)
        Me.Btn_delete.Text = "清空未入库发票"
        Me.Btn_delete.Visible = False
        '
        'Btn_Close
        '
        Me.Btn_Close.AutoSize = False
        Me.Btn_Close.BackColor = System.Drawing.Color.Tomato
        Me.Btn_Close.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Close.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Close.ForeColor = System.Drawing.Color.White
        Me.Btn_Close.Image = CType(resources.GetObject("Btn_Close.Image"), System.Drawing.Image)
        Me.Btn_Close.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_Close.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(100, 40)
        Me.Btn_Close.Text = "退出"
        '
        'Btn_Drfp
        '
        Me.Btn_Drfp.AutoSize = False
        Me.Btn_Drfp.BackColor = System.Drawing.Color.White
        Me.Btn_Drfp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Drfp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Drfp.Image = CType(resources.GetObject("Btn_Drfp.Image"), System.Drawing.Image)
        Me.Btn_Drfp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_Drfp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Drfp.Name = "Btn_Drfp"
        Me.Btn_Drfp.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Drfp.Text = "导出"
        Me.Btn_Drfp.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Lb_hcbz)
        Me.Panel1.Controls.Add(Me.Lb_fpName)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Controls.Add(Me.Tbox_ptfphm)
        Me.Panel1.Controls.Add(Me.Tbox_fpdm)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.labfphm)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1174, 117)
        Me.Panel1.TabIndex = 128
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(17, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 15)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "发票状态："
        '
        'Lb_hcbz
        '
        Me.Lb_hcbz.AutoSize = True
        Me.Lb_hcbz.ForeColor = System.Drawing.Color.Blue
        Me.Lb_hcbz.Location = New System.Drawing.Point(105, 11)
        Me.Lb_hcbz.Name = "Lb_hcbz"
        Me.Lb_hcbz.Size = New System.Drawing.Size(0, 15)
        Me.Lb_hcbz.TabIndex = 9
        '
        'Lb_fpName
        '
        Me.Lb_fpName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lb_fpName.Font = New System.Drawing.Font("宋体", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lb_fpName.ForeColor = System.Drawing.Color.IndianRed
        Me.Lb_fpName.Location = New System.Drawing.Point(328, 31)
        Me.Lb_fpName.Name = "Lb_fpName"
        Me.Lb_fpName.Size = New System.Drawing.Size(499, 39)
        Me.Lb_fpName.TabIndex = 2
        Me.Lb_fpName.Text = "发票查询与打印"
        Me.Lb_fpName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Tbox_kprq)
        Me.Panel6.Controls.Add(Me.Tbox_fphm)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(804, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(370, 116)
        Me.Panel6.TabIndex = 1
        '
        'Tbox_kprq
        '
        Me.Tbox_kprq.BackColor = System.Drawing.Color.White
        Me.Tbox_kprq.Location = New System.Drawing.Point(118, 78)
        Me.Tbox_kprq.Name = "Tbox_kprq"
        Me.Tbox_kprq.Size = New System.Drawing.Size(233, 25)
        Me.Tbox_kprq.TabIndex = 3
        '
        'Tbox_fphm
        '
        Me.Tbox_fphm.BackColor = System.Drawing.Color.White
        Me.Tbox_fphm.Location = New System.Drawing.Point(118, 45)
        Me.Tbox_fphm.Name = "Tbox_fphm"
        Me.Tbox_fphm.Size = New System.Drawing.Size(233, 25)
        Me.Tbox_fphm.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.IndianRed
        Me.Label3.Location = New System.Drawing.Point(6, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 15)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "数电发票号码："
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.IndianRed
        Me.Label2.Location = New System.Drawing.Point(36, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 15)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "开票日期："
        '
        'Tbox_ptfphm
        '
        Me.Tbox_ptfphm.BackColor = System.Drawing.Color.White
        Me.Tbox_ptfphm.Location = New System.Drawing.Point(97, 78)
        Me.Tbox_ptfphm.Name = "Tbox_ptfphm"
        Me.Tbox_ptfphm.Size = New System.Drawing.Size(225, 25)
        Me.Tbox_ptfphm.TabIndex = 7
        '
        'Tbox_fpdm
        '
        Me.Tbox_fpdm.BackColor = System.Drawing.Color.White
        Me.Tbox_fpdm.Location = New System.Drawing.Point(97, 45)
        Me.Tbox_fpdm.Name = "Tbox_fpdm"
        Me.Tbox_fpdm.Size = New System.Drawing.Size(225, 25)
        Me.Tbox_fpdm.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.IndianRed
        Me.Label6.Location = New System.Drawing.Point(20, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 15)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "发票代码："
        '
        'labfphm
        '
        Me.labfphm.AutoSize = True
        Me.labfphm.ForeColor = System.Drawing.Color.IndianRed
        Me.labfphm.Location = New System.Drawing.Point(17, 83)
        Me.labfphm.Name = "labfphm"
        Me.labfphm.Size = New System.Drawing.Size(82, 15)
        Me.labfphm.TabIndex = 4
        Me.labfphm.Text = "发票号码："
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Gray
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1174, 1)
        Me.Panel9.TabIndex = 8
        '
        'Frm_RptPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(1174, 557)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_RptPrint"
        Me.Text = "打印"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Drxxfp As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_ref As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_del As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Drfp As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lb_hcbz As System.Windows.Forms.Label
    Friend WithEvents Lb_fpName As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Tbox_kprq As System.Windows.Forms.TextBox
    Friend WithEvents Tbox_fphm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tbox_ptfphm As System.Windows.Forms.TextBox
    Friend WithEvents Tbox_fpdm As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents labfphm As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
End Class
