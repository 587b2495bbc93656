<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_KC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_M_KC))
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.FLPD2000 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel233 = New System.Windows.Forms.Panel()
        Me.LinkLabel21 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.LinkLabel24 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.Panel244 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel245 = New System.Windows.Forms.Panel()
        Me.Panel246 = New System.Windows.Forms.Panel()
        Me.Panel247 = New System.Windows.Forms.Panel()
        Me.Panel248 = New System.Windows.Forms.Panel()
        Me.Panel249 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.LkLb_Cgls = New System.Windows.Forms.LinkLabel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Pal_ZT_02 = New System.Windows.Forms.Panel()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.LKLb_Cgthd = New System.Windows.Forms.LinkLabel()
        Me.LKLb_Cgfkgl = New System.Windows.Forms.LinkLabel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.LinkLabel45 = New System.Windows.Forms.LinkLabel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.LKLb_Cgrkd = New System.Windows.Forms.LinkLabel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LBXX_kcje = New System.Windows.Forms.Label()
        Me.LBXX_Fprksj = New System.Windows.Forms.Label()
        Me.LBXX_kcsl = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.FLPD2000.SuspendLayout()
        Me.Panel233.SuspendLayout()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel112.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel246.SuspendLayout()
        Me.Panel247.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Pal_ZT_02.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.White
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel40.Location = New System.Drawing.Point(1066, 0)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(18, 2)
        Me.Panel40.TabIndex = 7
        '
        'FLPD2000
        '
        Me.FLPD2000.AutoScroll = True
        Me.FLPD2000.Controls.Add(Me.Panel233)
        Me.FLPD2000.Controls.Add(Me.Panel112)
        Me.FLPD2000.Controls.Add(Me.Panel2)
        Me.FLPD2000.Controls.Add(Me.Panel3)
        Me.FLPD2000.Controls.Add(Me.Panel10)
        Me.FLPD2000.Controls.Add(Me.Panel4)
        Me.FLPD2000.Controls.Add(Me.Panel5)
        Me.FLPD2000.Controls.Add(Me.Panel6)
        Me.FLPD2000.Controls.Add(Me.Panel7)
        Me.FLPD2000.Controls.Add(Me.Panel8)
        Me.FLPD2000.Controls.Add(Me.Panel9)
        Me.FLPD2000.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FLPD2000.Location = New System.Drawing.Point(45, 22)
        Me.FLPD2000.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FLPD2000.Name = "FLPD2000"
        Me.FLPD2000.Size = New System.Drawing.Size(1030, 141)
        Me.FLPD2000.TabIndex = 23
        '
        'Panel233
        '
        Me.Panel233.Controls.Add(Me.LinkLabel21)
        Me.Panel233.Controls.Add(Me.PictureBox46)
        Me.Panel233.Location = New System.Drawing.Point(3, 2)
        Me.Panel233.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel233.Name = "Panel233"
        Me.Panel233.Size = New System.Drawing.Size(346, 28)
        Me.Panel233.TabIndex = 31
        '
        'LinkLabel21
        '
        Me.LinkLabel21.AutoSize = True
        Me.LinkLabel21.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel21.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel21.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel21.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel21.Name = "LinkLabel21"
        Me.LinkLabel21.Size = New System.Drawing.Size(97, 15)
        Me.LinkLabel21.TabIndex = 12
        Me.LinkLabel21.TabStop = True
        Me.LinkLabel21.Text = "商品库存查询"
        '
        'PictureBox46
        '
        Me.PictureBox46.Image = My.Resources.Resources.accbook
        Me.PictureBox46.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox46.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox46.TabIndex = 11
        Me.PictureBox46.TabStop = False
        '
        'Panel112
        '
        Me.Panel112.Controls.Add(Me.LinkLabel24)
        Me.Panel112.Controls.Add(Me.PictureBox17)
        Me.Panel112.Location = New System.Drawing.Point(355, 2)
        Me.Panel112.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(346, 28)
        Me.Panel112.TabIndex = 32
        '
        'LinkLabel24
        '
        Me.LinkLabel24.AutoSize = True
        Me.LinkLabel24.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel24.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel24.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel24.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel24.Name = "LinkLabel24"
        Me.LinkLabel24.Size = New System.Drawing.Size(127, 15)
        Me.LinkLabel24.TabIndex = 12
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "商品进销存明细账"
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = My.Resources.Resources.accbook
        Me.PictureBox17.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox17.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox17.TabIndex = 11
        Me.PictureBox17.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LinkLabel1)
        Me.Panel2.Controls.Add(Me.PictureBox5)
        Me.Panel2.Location = New System.Drawing.Point(3, 34)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(346, 28)
        Me.Panel2.TabIndex = 33
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel1.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(247, 15)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "进销存统计表（期间加权平均成本）"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = My.Resources.Resources.accbook
        Me.PictureBox5.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 11
        Me.PictureBox5.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LinkLabel2)
        Me.Panel3.Controls.Add(Me.PictureBox6)
        Me.Panel3.Location = New System.Drawing.Point(355, 34)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(346, 28)
        Me.Panel3.TabIndex = 34
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel2.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel2.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(292, 15)
        Me.LinkLabel2.TabIndex = 12
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "未入库进销存统计表（期间加权平均成本）"
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = My.Resources.Resources.accbook
        Me.PictureBox6.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 11
        Me.PictureBox6.TabStop = False
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.LinkLabel9)
        Me.Panel10.Controls.Add(Me.PictureBox13)
        Me.Panel10.Location = New System.Drawing.Point(3, 66)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(346, 28)
        Me.Panel10.TabIndex = 41
        '
        'LinkLabel9
        '
        Me.LinkLabel9.AutoSize = True
        Me.LinkLabel9.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel9.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel9.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel9.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(277, 15)
        Me.LinkLabel9.TabIndex = 12
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "原始未入库进销存（期间加权平均成本）"
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = My.Resources.Resources.accbook
        Me.PictureBox13.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.TabIndex = 11
        Me.PictureBox13.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LinkLabel3)
        Me.Panel4.Controls.Add(Me.PictureBox7)
        Me.Panel4.Location = New System.Drawing.Point(355, 66)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(346, 28)
        Me.Panel4.TabIndex = 35
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel3.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel3.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(82, 15)
        Me.LinkLabel3.TabIndex = 12
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "采购明细表"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.accbook
        Me.PictureBox7.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.TabIndex = 11
        Me.PictureBox7.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.LinkLabel4)
        Me.Panel5.Controls.Add(Me.PictureBox8)
        Me.Panel5.Location = New System.Drawing.Point(3, 98)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(346, 28)
        Me.Panel5.TabIndex = 36
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel4.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel4.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(157, 15)
        Me.LinkLabel4.TabIndex = 12
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "采购汇总表（按商品）"
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.accbook
        Me.PictureBox8.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.TabIndex = 11
        Me.PictureBox8.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.LinkLabel5)
        Me.Panel6.Controls.Add(Me.PictureBox9)
        Me.Panel6.Location = New System.Drawing.Point(355, 98)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(346, 28)
        Me.Panel6.TabIndex = 37
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel5.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel5.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(187, 15)
        Me.LinkLabel5.TabIndex = 12
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "采购汇总表（按往来单位）"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.accbook
        Me.PictureBox9.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.TabIndex = 11
        Me.PictureBox9.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.LinkLabel6)
        Me.Panel7.Controls.Add(Me.PictureBox10)
        Me.Panel7.Location = New System.Drawing.Point(3, 130)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(346, 28)
        Me.Panel7.TabIndex = 38
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel6.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel6.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel6.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(82, 15)
        Me.LinkLabel6.TabIndex = 12
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "销售明细表"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = My.Resources.Resources.accbook
        Me.PictureBox10.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.TabIndex = 11
        Me.PictureBox10.TabStop = False
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.LinkLabel7)
        Me.Panel8.Controls.Add(Me.PictureBox11)
        Me.Panel8.Location = New System.Drawing.Point(355, 130)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(346, 28)
        Me.Panel8.TabIndex = 39
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel7.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel7.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel7.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(157, 15)
        Me.LinkLabel7.TabIndex = 12
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "销售汇总表（按商品）"
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.accbook
        Me.PictureBox11.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.TabIndex = 11
        Me.PictureBox11.TabStop = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.LinkLabel8)
        Me.Panel9.Controls.Add(Me.PictureBox12)
        Me.Panel9.Location = New System.Drawing.Point(3, 162)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(346, 28)
        Me.Panel9.TabIndex = 40
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel8.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel8.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel8.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(187, 15)
        Me.LinkLabel8.TabIndex = 12
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "销售汇总表（按往来单位）"
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = My.Resources.Resources.accbook
        Me.PictureBox12.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.TabIndex = 11
        Me.PictureBox12.TabStop = False
        '
        'Panel244
        '
        Me.Panel244.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel244.Location = New System.Drawing.Point(1075, 22)
        Me.Panel244.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel244.Name = "Panel244"
        Me.Panel244.Size = New System.Drawing.Size(9, 141)
        Me.Panel244.TabIndex = 22
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FLPD2000)
        Me.Panel1.Controls.Add(Me.Panel244)
        Me.Panel1.Controls.Add(Me.Panel245)
        Me.Panel1.Controls.Add(Me.Panel246)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 377)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1084, 163)
        Me.Panel1.TabIndex = 40
        '
        'Panel245
        '
        Me.Panel245.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel245.Location = New System.Drawing.Point(0, 22)
        Me.Panel245.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel245.Name = "Panel245"
        Me.Panel245.Size = New System.Drawing.Size(45, 141)
        Me.Panel245.TabIndex = 20
        '
        'Panel246
        '
        Me.Panel246.Controls.Add(Me.Panel247)
        Me.Panel246.Controls.Add(Me.Label70)
        Me.Panel246.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel246.Location = New System.Drawing.Point(0, 0)
        Me.Panel246.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel246.Name = "Panel246"
        Me.Panel246.Size = New System.Drawing.Size(1084, 22)
        Me.Panel246.TabIndex = 19
        '
        'Panel247
        '
        Me.Panel247.BackColor = System.Drawing.Color.LightGray
        Me.Panel247.Controls.Add(Me.Panel248)
        Me.Panel247.Controls.Add(Me.Panel249)
        Me.Panel247.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel247.Location = New System.Drawing.Point(0, 0)
        Me.Panel247.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel247.Name = "Panel247"
        Me.Panel247.Size = New System.Drawing.Size(1084, 2)
        Me.Panel247.TabIndex = 15
        '
        'Panel248
        '
        Me.Panel248.BackColor = System.Drawing.Color.White
        Me.Panel248.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel248.Location = New System.Drawing.Point(1066, 0)
        Me.Panel248.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel248.Name = "Panel248"
        Me.Panel248.Size = New System.Drawing.Size(18, 2)
        Me.Panel248.TabIndex = 7
        '
        'Panel249
        '
        Me.Panel249.BackColor = System.Drawing.Color.White
        Me.Panel249.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel249.Location = New System.Drawing.Point(0, 0)
        Me.Panel249.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel249.Name = "Panel249"
        Me.Panel249.Size = New System.Drawing.Size(45, 2)
        Me.Panel249.TabIndex = 6
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label70.ForeColor = System.Drawing.Color.DarkGray
        Me.Label70.Location = New System.Drawing.Point(56, 3)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(61, 15)
        Me.Label70.TabIndex = 14
        Me.Label70.Text = ">> 账表"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(51, 23)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 11
        Me.PictureBox4.TabStop = False
        '
        'PictureBox40
        '
        Me.PictureBox40.Image = CType(resources.GetObject("PictureBox40.Image"), System.Drawing.Image)
        Me.PictureBox40.Location = New System.Drawing.Point(51, 23)
        Me.PictureBox40.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox40.TabIndex = 17
        Me.PictureBox40.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(282, 25)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(51, 23)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(51, 23)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.White
        Me.Panel39.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel39.Location = New System.Drawing.Point(0, 0)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(45, 2)
        Me.Panel39.TabIndex = 6
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.LkLb_Cgls)
        Me.Panel32.Controls.Add(Me.PictureBox3)
        Me.Panel32.Controls.Add(Me.Panel34)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(0, 0)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(1084, 67)
        Me.Panel32.TabIndex = 6
        '
        'LkLb_Cgls
        '
        Me.LkLb_Cgls.AutoSize = True
        Me.LkLb_Cgls.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LkLb_Cgls.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LkLb_Cgls.LinkColor = System.Drawing.Color.DimGray
        Me.LkLb_Cgls.Location = New System.Drawing.Point(105, 27)
        Me.LkLb_Cgls.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LkLb_Cgls.Name = "LkLb_Cgls"
        Me.LkLb_Cgls.Size = New System.Drawing.Size(93, 20)
        Me.LkLb_Cgls.TabIndex = 16
        Me.LkLb_Cgls.TabStop = True
        Me.LkLb_Cgls.Text = "发票入库"
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.LightGray
        Me.Panel34.Controls.Add(Me.Panel41)
        Me.Panel34.Controls.Add(Me.Panel42)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel34.Location = New System.Drawing.Point(0, 65)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(1084, 2)
        Me.Panel34.TabIndex = 10
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.White
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel41.Location = New System.Drawing.Point(1066, 0)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(18, 2)
        Me.Panel41.TabIndex = 7
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.White
        Me.Panel42.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel42.Location = New System.Drawing.Point(0, 0)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(45, 2)
        Me.Panel42.TabIndex = 6
        '
        'Pal_ZT_02
        '
        Me.Pal_ZT_02.AutoScroll = True
        Me.Pal_ZT_02.Controls.Add(Me.Panel47)
        Me.Pal_ZT_02.Controls.Add(Me.Panel37)
        Me.Pal_ZT_02.Controls.Add(Me.Panel35)
        Me.Pal_ZT_02.Controls.Add(Me.Panel32)
        Me.Pal_ZT_02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pal_ZT_02.Location = New System.Drawing.Point(0, 92)
        Me.Pal_ZT_02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Pal_ZT_02.Name = "Pal_ZT_02"
        Me.Pal_ZT_02.Size = New System.Drawing.Size(1084, 448)
        Me.Pal_ZT_02.TabIndex = 38
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.Panel48)
        Me.Panel47.Controls.Add(Me.LKLb_Cgthd)
        Me.Panel47.Controls.Add(Me.PictureBox2)
        Me.Panel47.Controls.Add(Me.LKLb_Cgfkgl)
        Me.Panel47.Controls.Add(Me.PictureBox4)
        Me.Panel47.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel47.Location = New System.Drawing.Point(0, 201)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(1084, 67)
        Me.Panel47.TabIndex = 9
        Me.Panel47.Visible = False
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.LightGray
        Me.Panel48.Controls.Add(Me.Panel49)
        Me.Panel48.Controls.Add(Me.Panel50)
        Me.Panel48.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel48.Location = New System.Drawing.Point(0, 65)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(1084, 2)
        Me.Panel48.TabIndex = 13
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.White
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel49.Location = New System.Drawing.Point(1066, 0)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(18, 2)
        Me.Panel49.TabIndex = 7
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.White
        Me.Panel50.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel50.Location = New System.Drawing.Point(0, 0)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(45, 2)
        Me.Panel50.TabIndex = 6
        '
        'LKLb_Cgthd
        '
        Me.LKLb_Cgthd.AutoSize = True
        Me.LKLb_Cgthd.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LKLb_Cgthd.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LKLb_Cgthd.LinkColor = System.Drawing.Color.DimGray
        Me.LKLb_Cgthd.Location = New System.Drawing.Point(336, 28)
        Me.LKLb_Cgthd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LKLb_Cgthd.Name = "LKLb_Cgthd"
        Me.LKLb_Cgthd.Size = New System.Drawing.Size(114, 20)
        Me.LKLb_Cgthd.TabIndex = 10
        Me.LKLb_Cgthd.TabStop = True
        Me.LKLb_Cgthd.Text = "采购退货单"
        '
        'LKLb_Cgfkgl
        '
        Me.LKLb_Cgfkgl.AutoSize = True
        Me.LKLb_Cgfkgl.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LKLb_Cgfkgl.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LKLb_Cgfkgl.LinkColor = System.Drawing.Color.DimGray
        Me.LKLb_Cgfkgl.Location = New System.Drawing.Point(105, 27)
        Me.LKLb_Cgfkgl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LKLb_Cgfkgl.Name = "LKLb_Cgfkgl"
        Me.LKLb_Cgfkgl.Size = New System.Drawing.Size(114, 20)
        Me.LKLb_Cgfkgl.TabIndex = 12
        Me.LKLb_Cgfkgl.TabStop = True
        Me.LKLb_Cgfkgl.Text = "采购付款单"
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.LinkLabel45)
        Me.Panel37.Controls.Add(Me.PictureBox40)
        Me.Panel37.Controls.Add(Me.Panel38)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel37.Location = New System.Drawing.Point(0, 134)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(1084, 67)
        Me.Panel37.TabIndex = 8
        Me.Panel37.Visible = False
        '
        'LinkLabel45
        '
        Me.LinkLabel45.AutoSize = True
        Me.LinkLabel45.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel45.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel45.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel45.Location = New System.Drawing.Point(105, 25)
        Me.LinkLabel45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel45.Name = "LinkLabel45"
        Me.LinkLabel45.Size = New System.Drawing.Size(169, 20)
        Me.LinkLabel45.TabIndex = 18
        Me.LinkLabel45.TabStop = True
        Me.LinkLabel45.Text = "采购付款单据管理"
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.LightGray
        Me.Panel38.Controls.Add(Me.Panel45)
        Me.Panel38.Controls.Add(Me.Panel46)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel38.Location = New System.Drawing.Point(0, 65)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(1084, 2)
        Me.Panel38.TabIndex = 13
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.White
        Me.Panel45.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel45.Location = New System.Drawing.Point(1066, 0)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(18, 2)
        Me.Panel45.TabIndex = 7
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.White
        Me.Panel46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel46.Location = New System.Drawing.Point(0, 0)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(45, 2)
        Me.Panel46.TabIndex = 6
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.Panel36)
        Me.Panel35.Controls.Add(Me.LKLb_Cgrkd)
        Me.Panel35.Controls.Add(Me.PictureBox1)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(0, 67)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(1084, 67)
        Me.Panel35.TabIndex = 7
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.LightGray
        Me.Panel36.Controls.Add(Me.Panel43)
        Me.Panel36.Controls.Add(Me.Panel44)
        Me.Panel36.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel36.Location = New System.Drawing.Point(0, 65)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(1084, 2)
        Me.Panel36.TabIndex = 12
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.White
        Me.Panel43.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel43.Location = New System.Drawing.Point(1066, 0)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(18, 2)
        Me.Panel43.TabIndex = 7
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.White
        Me.Panel44.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel44.Location = New System.Drawing.Point(0, 0)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(45, 2)
        Me.Panel44.TabIndex = 6
        '
        'LKLb_Cgrkd
        '
        Me.LKLb_Cgrkd.AutoSize = True
        Me.LKLb_Cgrkd.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LKLb_Cgrkd.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LKLb_Cgrkd.LinkColor = System.Drawing.Color.DimGray
        Me.LKLb_Cgrkd.Location = New System.Drawing.Point(105, 25)
        Me.LKLb_Cgrkd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LKLb_Cgrkd.Name = "LKLb_Cgrkd"
        Me.LKLb_Cgrkd.Size = New System.Drawing.Size(135, 20)
        Me.LKLb_Cgrkd.TabIndex = 8
        Me.LKLb_Cgrkd.TabStop = True
        Me.LKLb_Cgrkd.Text = "入库发票管理"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label14)
        Me.Panel22.Controls.Add(Me.LBXX_kcje)
        Me.Panel22.Controls.Add(Me.LBXX_Fprksj)
        Me.Panel22.Controls.Add(Me.LBXX_kcsl)
        Me.Panel22.Controls.Add(Me.Panel33)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(0, 0)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1084, 92)
        Me.Panel22.TabIndex = 39
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(404, 27)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(195, 15)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "采购应付款金额为：（ 元）"
        Me.Label14.Visible = False
        '
        'LBXX_kcje
        '
        Me.LBXX_kcje.AutoSize = True
        Me.LBXX_kcje.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_kcje.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_kcje.Location = New System.Drawing.Point(39, 52)
        Me.LBXX_kcje.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_kcje.Name = "LBXX_kcje"
        Me.LBXX_kcje.Size = New System.Drawing.Size(174, 15)
        Me.LBXX_kcje.TabIndex = 17
        Me.LBXX_kcje.Text = "库存金额（不含税)：(0)"
        '
        'LBXX_Fprksj
        '
        Me.LBXX_Fprksj.AutoSize = True
        Me.LBXX_Fprksj.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.LBXX_Fprksj.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LBXX_Fprksj.Location = New System.Drawing.Point(397, 50)
        Me.LBXX_Fprksj.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_Fprksj.Name = "LBXX_Fprksj"
        Me.LBXX_Fprksj.Size = New System.Drawing.Size(142, 19)
        Me.LBXX_Fprksj.TabIndex = 16
        Me.LBXX_Fprksj.Text = "发票已入库至："
        '
        'LBXX_kcsl
        '
        Me.LBXX_kcsl.AutoSize = True
        Me.LBXX_kcsl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_kcsl.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_kcsl.Location = New System.Drawing.Point(40, 27)
        Me.LBXX_kcsl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_kcsl.Name = "LBXX_kcsl"
        Me.LBXX_kcsl.Size = New System.Drawing.Size(106, 15)
        Me.LBXX_kcsl.TabIndex = 15
        Me.LBXX_kcsl.Text = "库存数量：(0)"
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.LightGray
        Me.Panel33.Controls.Add(Me.Panel40)
        Me.Panel33.Controls.Add(Me.Panel39)
        Me.Panel33.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel33.Location = New System.Drawing.Point(0, 90)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(1084, 2)
        Me.Panel33.TabIndex = 5
        '
        'Frm_M_KC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1084, 540)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Pal_ZT_02)
        Me.Controls.Add(Me.Panel22)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_M_KC"
        Me.Text = "Frm_M_KC"
        Me.FLPD2000.ResumeLayout(False)
        Me.Panel233.ResumeLayout(False)
        Me.Panel233.PerformLayout()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel246.ResumeLayout(False)
        Me.Panel246.PerformLayout()
        Me.Panel247.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Pal_ZT_02.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel38.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents FLPD2000 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel233 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel21 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox46 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel112 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel24 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel244 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel245 As System.Windows.Forms.Panel
    Friend WithEvents Panel246 As System.Windows.Forms.Panel
    Friend WithEvents Panel247 As System.Windows.Forms.Panel
    Friend WithEvents Panel248 As System.Windows.Forms.Panel
    Friend WithEvents Panel249 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox40 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents LkLb_Cgls As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Pal_ZT_02 As System.Windows.Forms.Panel
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents LKLb_Cgfkgl As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel45 As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents LKLb_Cgthd As System.Windows.Forms.LinkLabel
    Friend WithEvents LKLb_Cgrkd As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LBXX_kcje As System.Windows.Forms.Label
    Friend WithEvents LBXX_Fprksj As System.Windows.Forms.Label
    Friend WithEvents LBXX_kcsl As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
End Class
