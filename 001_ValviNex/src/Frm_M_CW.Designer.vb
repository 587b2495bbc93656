<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_M_CW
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_M_CW))
        Me.LKLb_Cgfkgl = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.LinkLabel45 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox40 = New System.Windows.Forms.PictureBox()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.LKLb_Cgthd = New System.Windows.Forms.LinkLabel()
        Me.LKLb_Cgrkd = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CGXX_cgfkwsd = New System.Windows.Forms.Label()
        Me.LBXX_cgthwsd = New System.Windows.Forms.Label()
        Me.LBXX_Cgwsd = New System.Windows.Forms.Label()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.PictureBox46 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.LkLb_Cgls = New System.Windows.Forms.LinkLabel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.FLPD2000 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel233 = New System.Windows.Forms.Panel()
        Me.LinkLabel21 = New System.Windows.Forms.LinkLabel()
        Me.Panel112 = New System.Windows.Forms.Panel()
        Me.LinkLabel24 = New System.Windows.Forms.LinkLabel()
        Me.Panel244 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel245 = New System.Windows.Forms.Panel()
        Me.Panel246 = New System.Windows.Forms.Panel()
        Me.Panel247 = New System.Windows.Forms.Panel()
        Me.Panel248 = New System.Windows.Forms.Panel()
        Me.Panel249 = New System.Windows.Forms.Panel()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Pal_ZT_02 = New System.Windows.Forms.Panel()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Panel48 = New System.Windows.Forms.Panel()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel37.SuspendLayout()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel38.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel22.SuspendLayout()
        Me.Panel33.SuspendLayout()
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel32.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.FLPD2000.SuspendLayout()
        Me.Panel233.SuspendLayout()
        Me.Panel112.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel246.SuspendLayout()
        Me.Panel247.SuspendLayout()
        Me.Pal_ZT_02.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.SuspendLayout()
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
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(279, 22)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(27, 25)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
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
        Me.Panel37.Size = New System.Drawing.Size(1129, 67)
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
        Me.Panel38.Size = New System.Drawing.Size(1129, 2)
        Me.Panel38.TabIndex = 13
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.White
        Me.Panel45.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel45.Location = New System.Drawing.Point(1111, 0)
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
        Me.Panel35.Controls.Add(Me.LKLb_Cgthd)
        Me.Panel35.Controls.Add(Me.PictureBox2)
        Me.Panel35.Controls.Add(Me.LKLb_Cgrkd)
        Me.Panel35.Controls.Add(Me.PictureBox1)
        Me.Panel35.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel35.Location = New System.Drawing.Point(0, 67)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(1129, 67)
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
        Me.Panel36.Size = New System.Drawing.Size(1129, 2)
        Me.Panel36.TabIndex = 12
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.White
        Me.Panel43.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel43.Location = New System.Drawing.Point(1111, 0)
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
        'LKLb_Cgthd
        '
        Me.LKLb_Cgthd.AutoSize = True
        Me.LKLb_Cgthd.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LKLb_Cgthd.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LKLb_Cgthd.LinkColor = System.Drawing.Color.DimGray
        Me.LKLb_Cgthd.Location = New System.Drawing.Point(333, 25)
        Me.LKLb_Cgthd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LKLb_Cgthd.Name = "LKLb_Cgthd"
        Me.LKLb_Cgthd.Size = New System.Drawing.Size(114, 20)
        Me.LKLb_Cgthd.TabIndex = 10
        Me.LKLb_Cgthd.TabStop = True
        Me.LKLb_Cgthd.Text = "采购退货单"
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
        Me.LKLb_Cgrkd.Size = New System.Drawing.Size(114, 20)
        Me.LKLb_Cgrkd.TabIndex = 8
        Me.LKLb_Cgrkd.TabStop = True
        Me.LKLb_Cgrkd.Text = "采购入库单"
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
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.Label14)
        Me.Panel22.Controls.Add(Me.CGXX_cgfkwsd)
        Me.Panel22.Controls.Add(Me.LBXX_cgthwsd)
        Me.Panel22.Controls.Add(Me.LBXX_Cgwsd)
        Me.Panel22.Controls.Add(Me.Panel33)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel22.Location = New System.Drawing.Point(0, 0)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(1129, 92)
        Me.Panel22.TabIndex = 42
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(400, 52)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(195, 15)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "采购应付款金额为：（ 元）"
        Me.Label14.Visible = False
        '
        'CGXX_cgfkwsd
        '
        Me.CGXX_cgfkwsd.AutoSize = True
        Me.CGXX_cgfkwsd.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CGXX_cgfkwsd.ForeColor = System.Drawing.Color.DimGray
        Me.CGXX_cgfkwsd.Location = New System.Drawing.Point(39, 52)
        Me.CGXX_cgfkwsd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.CGXX_cgfkwsd.Name = "CGXX_cgfkwsd"
        Me.CGXX_cgfkwsd.Size = New System.Drawing.Size(106, 15)
        Me.CGXX_cgfkwsd.TabIndex = 17
        Me.CGXX_cgfkwsd.Text = "库存余额：(0)"
        '
        'LBXX_cgthwsd
        '
        Me.LBXX_cgthwsd.AutoSize = True
        Me.LBXX_cgthwsd.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_cgthwsd.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_cgthwsd.Location = New System.Drawing.Point(400, 27)
        Me.LBXX_cgthwsd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_cgthwsd.Name = "LBXX_cgthwsd"
        Me.LBXX_cgthwsd.Size = New System.Drawing.Size(196, 15)
        Me.LBXX_cgthwsd.TabIndex = 16
        Me.LBXX_cgthwsd.Text = "采购退货单未审核的有：(0)"
        Me.LBXX_cgthwsd.Visible = False
        '
        'LBXX_Cgwsd
        '
        Me.LBXX_Cgwsd.AutoSize = True
        Me.LBXX_Cgwsd.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_Cgwsd.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_Cgwsd.Location = New System.Drawing.Point(40, 27)
        Me.LBXX_Cgwsd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_Cgwsd.Name = "LBXX_Cgwsd"
        Me.LBXX_Cgwsd.Size = New System.Drawing.Size(106, 15)
        Me.LBXX_Cgwsd.TabIndex = 15
        Me.LBXX_Cgwsd.Text = "库存数量：(0)"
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
        Me.Panel33.Size = New System.Drawing.Size(1129, 2)
        Me.Panel33.TabIndex = 5
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.White
        Me.Panel40.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel40.Location = New System.Drawing.Point(1111, 0)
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
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.White
        Me.Panel49.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel49.Location = New System.Drawing.Point(1111, 0)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(18, 2)
        Me.Panel49.TabIndex = 7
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
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.LkLb_Cgls)
        Me.Panel32.Controls.Add(Me.PictureBox3)
        Me.Panel32.Controls.Add(Me.Panel34)
        Me.Panel32.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel32.Location = New System.Drawing.Point(0, 0)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(1129, 67)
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
        Me.LkLb_Cgls.Text = "财务管理"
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
        Me.Panel34.Size = New System.Drawing.Size(1129, 2)
        Me.Panel34.TabIndex = 10
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.White
        Me.Panel41.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel41.Location = New System.Drawing.Point(1111, 0)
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
        'FLPD2000
        '
        Me.FLPD2000.AutoScroll = True
        Me.FLPD2000.Controls.Add(Me.Panel233)
        Me.FLPD2000.Controls.Add(Me.Panel112)
        Me.FLPD2000.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FLPD2000.Location = New System.Drawing.Point(45, 22)
        Me.FLPD2000.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FLPD2000.Name = "FLPD2000"
        Me.FLPD2000.Size = New System.Drawing.Size(1075, 141)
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
        Me.LinkLabel21.Text = "商品库存查询"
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
        Me.LinkLabel24.Size = New System.Drawing.Size(127, 15)
        Me.LinkLabel24.TabIndex = 12
        Me.LinkLabel24.TabStop = True
        Me.LinkLabel24.Text = "商品进销存明细账"
        '
        'Panel244
        '
        Me.Panel244.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel244.Location = New System.Drawing.Point(1120, 22)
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
        Me.Panel1.Location = New System.Drawing.Point(0, 453)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1129, 163)
        Me.Panel1.TabIndex = 43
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
        Me.Panel246.Size = New System.Drawing.Size(1129, 22)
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
        Me.Panel247.Size = New System.Drawing.Size(1129, 2)
        Me.Panel247.TabIndex = 15
        '
        'Panel248
        '
        Me.Panel248.BackColor = System.Drawing.Color.White
        Me.Panel248.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel248.Location = New System.Drawing.Point(1111, 0)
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
        Me.Pal_ZT_02.Size = New System.Drawing.Size(1129, 524)
        Me.Pal_ZT_02.TabIndex = 41
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.Panel48)
        Me.Panel47.Controls.Add(Me.LKLb_Cgfkgl)
        Me.Panel47.Controls.Add(Me.PictureBox4)
        Me.Panel47.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel47.Location = New System.Drawing.Point(0, 201)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(1129, 67)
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
        Me.Panel48.Size = New System.Drawing.Size(1129, 2)
        Me.Panel48.TabIndex = 13
        '
        'Frm_M_CW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1129, 616)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Pal_ZT_02)
        Me.Controls.Add(Me.Panel22)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_M_CW"
        Me.Text = "Frm_M_CW"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        CType(Me.PictureBox40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel38.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        CType(Me.PictureBox46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.FLPD2000.ResumeLayout(False)
        Me.Panel233.ResumeLayout(False)
        Me.Panel233.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel246.ResumeLayout(False)
        Me.Panel246.PerformLayout()
        Me.Panel247.ResumeLayout(False)
        Me.Pal_ZT_02.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LKLb_Cgfkgl As LinkLabel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Panel37 As Panel
    Friend WithEvents LinkLabel45 As LinkLabel
    Friend WithEvents PictureBox40 As PictureBox
    Friend WithEvents Panel38 As Panel
    Friend WithEvents Panel45 As Panel
    Friend WithEvents Panel46 As Panel
    Friend WithEvents Panel35 As Panel
    Friend WithEvents Panel36 As Panel
    Friend WithEvents Panel43 As Panel
    Friend WithEvents Panel44 As Panel
    Friend WithEvents LKLb_Cgthd As LinkLabel
    Friend WithEvents LKLb_Cgrkd As LinkLabel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel22 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents CGXX_cgfkwsd As Label
    Friend WithEvents LBXX_cgthwsd As Label
    Friend WithEvents LBXX_Cgwsd As Label
    Friend WithEvents Panel33 As Panel
    Friend WithEvents Panel40 As Panel
    Friend WithEvents Panel39 As Panel
    Friend WithEvents PictureBox46 As PictureBox
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Panel49 As Panel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Panel50 As Panel
    Friend WithEvents Panel32 As Panel
    Friend WithEvents LkLb_Cgls As LinkLabel
    Friend WithEvents Panel34 As Panel
    Friend WithEvents Panel41 As Panel
    Friend WithEvents Panel42 As Panel
    Friend WithEvents FLPD2000 As FlowLayoutPanel
    Friend WithEvents Panel233 As Panel
    Friend WithEvents LinkLabel21 As LinkLabel
    Friend WithEvents Panel112 As Panel
    Friend WithEvents LinkLabel24 As LinkLabel
    Friend WithEvents Panel244 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel245 As Panel
    Friend WithEvents Panel246 As Panel
    Friend WithEvents Panel247 As Panel
    Friend WithEvents Panel248 As Panel
    Friend WithEvents Panel249 As Panel
    Friend WithEvents Label70 As Label
    Friend WithEvents Pal_ZT_02 As Panel
    Friend WithEvents Panel47 As Panel
    Friend WithEvents Panel48 As Panel
End Class
