<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_JX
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_M_JX))
        Me.Pal_ZT_02 = New System.Windows.Forms.Panel()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.LKLb_Cgfkgl = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.LinkLabel45 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.LkLb_Cgls = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.LBXX_jxfprksd = New System.Windows.Forms.Label()
        Me.LBXX_jxfprk = New System.Windows.Forms.Label()
        Me.LBXX_jxfpsd = New System.Windows.Forms.Label()
        Me.LBXX_jxfpz = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FLPD2000 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel233 = New System.Windows.Forms.Panel()
        Me.LinkLabel21 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.LinkLabel24 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.Panel113 = New System.Windows.Forms.Panel()
        Me.LinkLabel25 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox49 = New System.Windows.Forms.PictureBox()
        Me.Panel244 = New System.Windows.Forms.Panel()
        Me.Panel245 = New System.Windows.Forms.Panel()
        Me.Panel246 = New System.Windows.Forms.Panel()
        Me.Panel247 = New System.Windows.Forms.Panel()
        Me.Panel248 = New System.Windows.Forms.Panel()
        Me.Panel249 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Pal_ZT_02.SuspendLayout()
        Me.Panel47.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel48.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel37.SuspendLayout()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel38.SuspendLayout()
        Me.Panel32.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FLPD2000.SuspendLayout()
        Me.Panel233.SuspendLayout()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel112.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel113.SuspendLayout()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel246.SuspendLayout()
        Me.Panel247.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pal_ZT_02
        '
        Me.Pal_ZT_02.AutoScroll = True
        Me.Pal_ZT_02.Controls.Add(Me.Panel47)
        Me.Pal_ZT_02.Controls.Add(Me.Panel37)
        Me.Pal_ZT_02.Controls.Add(Me.Panel32)
        Me.Pal_ZT_02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pal_ZT_02.Location = New System.Drawing.Point(0, 92)
        Me.Pal_ZT_02.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Pal_ZT_02.Name = "Pal_ZT_02"
        Me.Pal_ZT_02.Size = New System.Drawing.Size(1138, 350)
        Me.Pal_ZT_02.TabIndex = 35
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.LinkLabel1)
        Me.Panel47.Controls.Add(Me.PictureBox5)
        Me.Panel47.Controls.Add(Me.Panel48)
        Me.Panel47.Controls.Add(Me.LKLb_Cgfkgl)
        Me.Panel47.Controls.Add(Me.PictureBox4)
        Me.Panel47.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel47.Location = New System.Drawing.Point(0, 134)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(1138, 67)
        Me.Panel47.TabIndex = 9
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel1.Location = New System.Drawing.Point(333, 27)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 20)
        Me.LinkLabel1.TabIndex = 15
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "采购退货单"
        Me.LinkLabel1.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(279, 24)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 14
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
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
        Me.Panel48.Size = New System.Drawing.Size(1138, 2)
        Me.Panel48.TabIndex = 13
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.White
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel49.Location = New System.Drawing.Point(1120, 0)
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
        'LKLb_Cgfkgl
        '
        Me.LKLb_Cgfkgl.AutoSize = True
        Me.LKLb_Cgfkgl.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LKLb_Cgfkgl.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LKLb_Cgfkgl.LinkColor = System.Drawing.Color.DimGray
        Me.LKLb_Cgfkgl.Location = New System.Drawing.Point(105, 27)
        Me.LKLb_Cgfkgl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LKLb_Cgfkgl.Name = "LKLb_Cgfkgl"
        Me.LKLb_Cgfkgl.Size = New System.Drawing.Size(93, 20)
        Me.LKLb_Cgfkgl.TabIndex = 12
        Me.LKLb_Cgfkgl.TabStop = True
        Me.LKLb_Cgfkgl.Text = "入库开单"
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
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.LinkLabel45)
        Me.Panel37.Controls.Add(Me.PictureBox40)
        Me.Panel37.Controls.Add(Me.Panel38)
        Me.Panel37.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel37.Location = New System.Drawing.Point(0, 67)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(1138, 67)
        Me.Panel37.TabIndex = 8
        '
        'LinkLabel45
        '
        Me.LinkLabel45.AutoSize = True
        Me.LinkLabel45.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel45.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel45.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel45.Location = New System.Drawing.Point(105, 25)
        Me.LinkLabel45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel45.Name = "LinkLabel45"
        Me.LinkLabel45.Size = New System.Drawing.Size(135, 20)
        Me.LinkLabel45.TabIndex = 18
        Me.LinkLabel45.TabStop = True
        Me.LinkLabel45.Text = "进项发票管理"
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
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.LightGray
        Me.Panel38.Controls.Add(Me.Panel45)
        Me.Panel38.Controls.Add(Me.Panel46)
        Me.Panel38.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel38.Location = New System.Drawing.Point(0, 65)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(1138, 2)
        Me.Panel38.TabIndex = 13
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.White
        Me.Panel45.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel45.Location = New System.Drawing.Point(1120, 0)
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
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.LkLb_Cgls)
        Me.Panel32.Controls.Add(Me.PictureBox3)
        Me.Panel32.Controls.Add(Me.Panel34)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(0, 0)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(1138, 67)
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
        Me.LkLb_Cgls.Size = New System.Drawing.Size(135, 20)
        Me.LkLb_Cgls.TabIndex = 16
        Me.LkLb_Cgls.TabStop = True
        Me.LkLb_Cgls.Text = "进项发票导入"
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
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.LightGray
        Me.Panel34.Controls.Add(Me.Panel41)
        Me.Panel34.Controls.Add(Me.Panel42)
        Me.Panel34.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel34.Location = New System.Drawing.Point(0, 65)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(1138, 2)
        Me.Panel34.TabIndex = 10
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.White
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel41.Location = New System.Drawing.Point(1120, 0)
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
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.LBXX_jxfprksd)
        Me.Panel22.Controls.Add(Me.LBXX_jxfprk)
        Me.Panel22.Controls.Add(Me.LBXX_jxfpsd)
        Me.Panel22.Controls.Add(Me.LBXX_jxfpz)
        Me.Panel22.Controls.Add(Me.Panel33)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(0, 0)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1138, 92)
        Me.Panel22.TabIndex = 36
        '
        'LBXX_jxfprksd
        '
        Me.LBXX_jxfprksd.AutoSize = True
        Me.LBXX_jxfprksd.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_jxfprksd.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_jxfprksd.Location = New System.Drawing.Point(400, 52)
        Me.LBXX_jxfprksd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_jxfprksd.Name = "LBXX_jxfprksd"
        Me.LBXX_jxfprksd.Size = New System.Drawing.Size(211, 15)
        Me.LBXX_jxfprksd.TabIndex = 18
        Me.LBXX_jxfprksd.Text = "入库的数电进项发票数量：(0)"
        '
        'LBXX_jxfprk
        '
        Me.LBXX_jxfprk.AutoSize = True
        Me.LBXX_jxfprk.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_jxfprk.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_jxfprk.Location = New System.Drawing.Point(39, 52)
        Me.LBXX_jxfprk.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_jxfprk.Name = "LBXX_jxfprk"
        Me.LBXX_jxfprk.Size = New System.Drawing.Size(211, 15)
        Me.LBXX_jxfprk.TabIndex = 17
        Me.LBXX_jxfprk.Text = "入库的纸质进项发票数量：(0)"
        '
        'LBXX_jxfpsd
        '
        Me.LBXX_jxfpsd.AutoSize = True
        Me.LBXX_jxfpsd.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_jxfpsd.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_jxfpsd.Location = New System.Drawing.Point(400, 27)
        Me.LBXX_jxfpsd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_jxfpsd.Name = "LBXX_jxfpsd"
        Me.LBXX_jxfpsd.Size = New System.Drawing.Size(211, 15)
        Me.LBXX_jxfpsd.TabIndex = 16
        Me.LBXX_jxfpsd.Text = "取得的数电进项发票数量：(0)"
        '
        'LBXX_jxfpz
        '
        Me.LBXX_jxfpz.AutoSize = True
        Me.LBXX_jxfpz.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_jxfpz.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_jxfpz.Location = New System.Drawing.Point(40, 27)
        Me.LBXX_jxfpz.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_jxfpz.Name = "LBXX_jxfpz"
        Me.LBXX_jxfpz.Size = New System.Drawing.Size(211, 15)
        Me.LBXX_jxfpz.TabIndex = 15
        Me.LBXX_jxfpz.Text = "取得的纸质进项发票数量：(0)"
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
        Me.Panel33.Size = New System.Drawing.Size(1138, 2)
        Me.Panel33.TabIndex = 5
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.White
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel40.Location = New System.Drawing.Point(1120, 0)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(18, 2)
        Me.Panel40.TabIndex = 7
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FLPD2000)
        Me.Panel1.Controls.Add(Me.Panel244)
        Me.Panel1.Controls.Add(Me.Panel245)
        Me.Panel1.Controls.Add(Me.Panel246)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 442)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1138, 163)
        Me.Panel1.TabIndex = 37
        '
        'FLPD2000
        '
        Me.FLPD2000.AutoScroll = True
        Me.FLPD2000.Controls.Add(Me.Panel233)
        Me.FLPD2000.Controls.Add(Me.Panel112)
        Me.FLPD2000.Controls.Add(Me.Panel113)
        Me.FLPD2000.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FLPD2000.Location = New System.Drawing.Point(45, 22)
        Me.FLPD2000.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FLPD2000.Name = "FLPD2000"
        Me.FLPD2000.Size = New System.Drawing.Size(1084, 141)
        Me.FLPD2000.TabIndex = 23
        '
        'Panel233
        '
        Me.Panel233.Controls.Add(Me.LinkLabel21)
        Me.Panel233.Controls.Add(Me.PictureBox46)
        Me.Panel233.Location = New System.Drawing.Point(3, 2)
        Me.Panel233.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel233.Name = "Panel233"
        Me.Panel233.Size = New System.Drawing.Size(222, 28)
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
        Me.LinkLabel21.Text = "进项票明细表"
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
        Me.Panel112.Location = New System.Drawing.Point(231, 2)
        Me.Panel112.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(222, 28)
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
        Me.LinkLabel24.Size = New System.Drawing.Size(142, 15)
        Me.LinkLabel24.TabIndex = 12
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "进项汇总（按商品）"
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
        'Panel113
        '
        Me.Panel113.Controls.Add(Me.LinkLabel25)
        Me.Panel113.Controls.Add(Me.PictureBox49)
        Me.Panel113.Location = New System.Drawing.Point(459, 2)
        Me.Panel113.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(222, 28)
        Me.Panel113.TabIndex = 33
        '
        'LinkLabel25
        '
        Me.LinkLabel25.AutoSize = True
        Me.LinkLabel25.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.LinkLabel25.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel25.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel25.Location = New System.Drawing.Point(34, 8)
        Me.LinkLabel25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel25.Name = "LinkLabel25"
        Me.LinkLabel25.Size = New System.Drawing.Size(157, 15)
        Me.LinkLabel25.TabIndex = 12
        Me.LinkLabel25.TabStop = True
        Me.LinkLabel25.Text = "进项汇总（按供应商）"
        '
        'PictureBox49
        '
        Me.PictureBox49.Image = My.Resources.Resources.accbook
        Me.PictureBox49.Location = New System.Drawing.Point(7, 7)
        Me.PictureBox49.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(20, 18)
        Me.PictureBox49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox49.TabIndex = 11
        Me.PictureBox49.TabStop = False
        '
        'Panel244
        '
        Me.Panel244.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel244.Location = New System.Drawing.Point(1129, 22)
        Me.Panel244.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel244.Name = "Panel244"
        Me.Panel244.Size = New System.Drawing.Size(9, 141)
        Me.Panel244.TabIndex = 22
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
        Me.Panel246.Size = New System.Drawing.Size(1138, 22)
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
        Me.Panel247.Size = New System.Drawing.Size(1138, 2)
        Me.Panel247.TabIndex = 15
        '
        'Panel248
        '
        Me.Panel248.BackColor = System.Drawing.Color.White
        Me.Panel248.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel248.Location = New System.Drawing.Point(1120, 0)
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
        'Frm_M_JX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1138, 605)
        Me.Controls.Add(Me.Pal_ZT_02)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel22)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_M_JX"
        Me.Text = "Frm_M_JX"
        Me.Pal_ZT_02.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel48.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel38.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel34.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.FLPD2000.ResumeLayout(False)
        Me.Panel233.ResumeLayout(False)
        Me.Panel233.PerformLayout()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel113.ResumeLayout(False)
        Me.Panel113.PerformLayout()
        CType(Me.PictureBox49, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel246.ResumeLayout(False)
        Me.Panel246.PerformLayout()
        Me.Panel247.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Pal_ZT_02 As Panel
    Friend WithEvents Panel47 As Panel
    Friend WithEvents Panel48 As Panel
    Friend WithEvents Panel49 As Panel
    Friend WithEvents Panel50 As Panel
    Friend WithEvents LKLb_Cgfkgl As LinkLabel
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Panel37 As Panel
    Friend WithEvents LinkLabel45 As LinkLabel
    Friend WithEvents PictureBox40 As PictureBox
    Friend WithEvents Panel38 As Panel
    Friend WithEvents Panel45 As Panel
    Friend WithEvents Panel46 As Panel
    Friend WithEvents Panel32 As Panel
    Friend WithEvents LkLb_Cgls As LinkLabel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Panel34 As Panel
    Friend WithEvents Panel41 As Panel
    Friend WithEvents Panel42 As Panel
    Friend WithEvents Panel22 As Panel
    Friend WithEvents LBXX_jxfprksd As Label
    Friend WithEvents LBXX_jxfprk As Label
    Friend WithEvents LBXX_jxfpsd As Label
    Friend WithEvents LBXX_jxfpz As Label
    Friend WithEvents Panel33 As Panel
    Friend WithEvents Panel40 As Panel
    Friend WithEvents Panel39 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents FLPD2000 As FlowLayoutPanel
    Friend WithEvents Panel233 As Panel
    Friend WithEvents LinkLabel21 As LinkLabel
    Friend WithEvents PictureBox46 As PictureBox
    Friend WithEvents Panel112 As Panel
    Friend WithEvents LinkLabel24 As LinkLabel
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents Panel113 As Panel
    Friend WithEvents LinkLabel25 As LinkLabel
    Friend WithEvents PictureBox49 As PictureBox
    Friend WithEvents Panel244 As Panel
    Friend WithEvents Panel245 As Panel
    Friend WithEvents Panel246 As Panel
    Friend WithEvents Panel247 As Panel
    Friend WithEvents Panel248 As Panel
    Friend WithEvents Panel249 As Panel
    Friend WithEvents Label70 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents PictureBox5 As PictureBox
End Class
