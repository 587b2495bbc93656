<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_M_XT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_M_XT))
        Me.Panel95 = New System.Windows.Forms.Panel()
        Me.LBXX_gyssl = New System.Windows.Forms.Label()
        Me.LBXX_khsl = New System.Windows.Forms.Label()
        Me.LBXX_Spsl = New System.Windows.Forms.Label()
        Me.Panel96 = New System.Windows.Forms.Panel()
        Me.Panel97 = New System.Windows.Forms.Panel()
        Me.Panel98 = New System.Windows.Forms.Panel()
        Me.Panel91 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel5 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel110 = New System.Windows.Forms.Panel()
        Me.LkLb_supcate = New System.Windows.Forms.LinkLabel()
        Me.Panel265 = New System.Windows.Forms.Panel()
        Me.LKLB_Supgl = New System.Windows.Forms.LinkLabel()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Panel92 = New System.Windows.Forms.Panel()
        Me.Panel93 = New System.Windows.Forms.Panel()
        Me.Panel94 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel95.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.FlowLayoutPanel5.SuspendLayout()
        Me.Panel110.SuspendLayout()
        Me.Panel265.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel92.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel95
        '
        Me.Panel95.Controls.Add(Me.LBXX_gyssl)
        Me.Panel95.Controls.Add(Me.LBXX_khsl)
        Me.Panel95.Controls.Add(Me.LBXX_Spsl)
        Me.Panel95.Controls.Add(Me.Panel96)
        Me.Panel95.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel95.Location = New System.Drawing.Point(0, 0)
        Me.Panel95.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(1140, 92)
        Me.Panel95.TabIndex = 17
        '
        'LBXX_gyssl
        '
        Me.LBXX_gyssl.AutoSize = True
        Me.LBXX_gyssl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_gyssl.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_gyssl.Location = New System.Drawing.Point(244, 27)
        Me.LBXX_gyssl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_gyssl.Name = "LBXX_gyssl"
        Me.LBXX_gyssl.Size = New System.Drawing.Size(98, 15)
        Me.LBXX_gyssl.TabIndex = 19
        Me.LBXX_gyssl.Text = "供应商数：()"
        '
        'LBXX_khsl
        '
        Me.LBXX_khsl.AutoSize = True
        Me.LBXX_khsl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_khsl.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_khsl.Location = New System.Drawing.Point(40, 27)
        Me.LBXX_khsl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_khsl.Name = "LBXX_khsl"
        Me.LBXX_khsl.Size = New System.Drawing.Size(98, 15)
        Me.LBXX_khsl.TabIndex = 17
        Me.LBXX_khsl.Text = "顾客数量：()"
        '
        'LBXX_Spsl
        '
        Me.LBXX_Spsl.AutoSize = True
        Me.LBXX_Spsl.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LBXX_Spsl.ForeColor = System.Drawing.Color.DimGray
        Me.LBXX_Spsl.Location = New System.Drawing.Point(40, 52)
        Me.LBXX_Spsl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LBXX_Spsl.Name = "LBXX_Spsl"
        Me.LBXX_Spsl.Size = New System.Drawing.Size(98, 15)
        Me.LBXX_Spsl.TabIndex = 16
        Me.LBXX_Spsl.Text = "产品数量：()"
        '
        'Panel96
        '
        Me.Panel96.BackColor = System.Drawing.Color.LightGray
        Me.Panel96.Controls.Add(Me.Panel97)
        Me.Panel96.Controls.Add(Me.Panel98)
        Me.Panel96.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel96.Location = New System.Drawing.Point(0, 90)
        Me.Panel96.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(1140, 2)
        Me.Panel96.TabIndex = 5
        '
        'Panel97
        '
        Me.Panel97.BackColor = System.Drawing.Color.White
        Me.Panel97.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel97.Location = New System.Drawing.Point(1122, 0)
        Me.Panel97.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(18, 2)
        Me.Panel97.TabIndex = 7
        '
        'Panel98
        '
        Me.Panel98.BackColor = System.Drawing.Color.White
        Me.Panel98.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel98.Location = New System.Drawing.Point(0, 0)
        Me.Panel98.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(45, 2)
        Me.Panel98.TabIndex = 6
        '
        'Panel91
        '
        Me.Panel91.Controls.Add(Me.FlowLayoutPanel5)
        Me.Panel91.Controls.Add(Me.Panel265)
        Me.Panel91.Controls.Add(Me.Panel92)
        Me.Panel91.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel91.Location = New System.Drawing.Point(0, 92)
        Me.Panel91.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(1140, 75)
        Me.Panel91.TabIndex = 18
        '
        'FlowLayoutPanel5
        '
        Me.FlowLayoutPanel5.AutoScroll = True
        Me.FlowLayoutPanel5.Controls.Add(Me.Panel110)
        Me.FlowLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel5.Location = New System.Drawing.Point(373, 0)
        Me.FlowLayoutPanel5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FlowLayoutPanel5.Name = "FlowLayoutPanel5"
        Me.FlowLayoutPanel5.Size = New System.Drawing.Size(767, 73)
        Me.FlowLayoutPanel5.TabIndex = 23
        '
        'Panel110
        '
        Me.Panel110.BackColor = System.Drawing.Color.Transparent
        Me.Panel110.Controls.Add(Me.LkLb_supcate)
        Me.Panel110.Location = New System.Drawing.Point(4, 3)
        Me.Panel110.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(121, 63)
        Me.Panel110.TabIndex = 21
        Me.Panel110.Visible = False
        '
        'LkLb_supcate
        '
        Me.LkLb_supcate.AutoSize = True
        Me.LkLb_supcate.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LkLb_supcate.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LkLb_supcate.LinkColor = System.Drawing.Color.DimGray
        Me.LkLb_supcate.Location = New System.Drawing.Point(19, 27)
        Me.LkLb_supcate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LkLb_supcate.Name = "LkLb_supcate"
        Me.LkLb_supcate.Size = New System.Drawing.Size(80, 18)
        Me.LkLb_supcate.TabIndex = 18
        Me.LkLb_supcate.TabStop = True
        Me.LkLb_supcate.Text = "客户分类"
        '
        'Panel265
        '
        Me.Panel265.Controls.Add(Me.LKLB_Supgl)
        Me.Panel265.Controls.Add(Me.PictureBox14)
        Me.Panel265.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel265.Location = New System.Drawing.Point(0, 0)
        Me.Panel265.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel265.Name = "Panel265"
        Me.Panel265.Size = New System.Drawing.Size(373, 73)
        Me.Panel265.TabIndex = 22
        '
        'LKLB_Supgl
        '
        Me.LKLB_Supgl.AutoSize = True
        Me.LKLB_Supgl.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LKLB_Supgl.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LKLB_Supgl.LinkColor = System.Drawing.Color.DimGray
        Me.LKLB_Supgl.Location = New System.Drawing.Point(105, 27)
        Me.LKLB_Supgl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LKLB_Supgl.Name = "LKLB_Supgl"
        Me.LKLB_Supgl.Size = New System.Drawing.Size(219, 20)
        Me.LKLB_Supgl.TabIndex = 16
        Me.LKLB_Supgl.TabStop = True
        Me.LKLB_Supgl.Text = "产品管理（应税货物）"
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(51, 17)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(40, 37)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox14.TabIndex = 15
        Me.PictureBox14.TabStop = False
        '
        'Panel92
        '
        Me.Panel92.BackColor = System.Drawing.Color.LightGray
        Me.Panel92.Controls.Add(Me.Panel93)
        Me.Panel92.Controls.Add(Me.Panel94)
        Me.Panel92.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel92.Location = New System.Drawing.Point(0, 73)
        Me.Panel92.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(1140, 2)
        Me.Panel92.TabIndex = 10
        '
        'Panel93
        '
        Me.Panel93.BackColor = System.Drawing.Color.White
        Me.Panel93.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel93.Location = New System.Drawing.Point(1122, 0)
        Me.Panel93.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(18, 2)
        Me.Panel93.TabIndex = 7
        '
        'Panel94
        '
        Me.Panel94.BackColor = System.Drawing.Color.White
        Me.Panel94.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel94.Location = New System.Drawing.Point(0, 0)
        Me.Panel94.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(45, 2)
        Me.Panel94.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.FlowLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 167)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1140, 75)
        Me.Panel1.TabIndex = 19
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(373, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(767, 73)
        Me.FlowLayoutPanel1.TabIndex = 23
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.LinkLabel1)
        Me.Panel2.Location = New System.Drawing.Point(4, 3)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(121, 63)
        Me.Panel2.TabIndex = 21
        Me.Panel2.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel1.Location = New System.Drawing.Point(19, 27)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(80, 18)
        Me.LinkLabel1.TabIndex = 18
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "客户分类"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.LinkLabel2)
        Me.Panel3.Controls.Add(Me.PictureBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(373, 73)
        Me.Panel3.TabIndex = 22
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel2.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel2.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel2.Location = New System.Drawing.Point(105, 27)
        Me.LinkLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(135, 20)
        Me.LinkLabel2.TabIndex = 16
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "往来单位档案"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(51, 17)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 37)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 73)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1140, 2)
        Me.Panel5.TabIndex = 10
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.White
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(1122, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(18, 2)
        Me.Panel6.TabIndex = 7
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(45, 2)
        Me.Panel7.TabIndex = 6
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.FlowLayoutPanel2)
        Me.Panel8.Controls.Add(Me.Panel10)
        Me.Panel8.Controls.Add(Me.Panel12)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 242)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1140, 75)
        Me.Panel8.TabIndex = 20
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoScroll = True
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel9)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(373, 0)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(718, 73)
        Me.FlowLayoutPanel2.TabIndex = 23
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.LinkLabel3)
        Me.Panel9.Location = New System.Drawing.Point(4, 3)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(121, 63)
        Me.Panel9.TabIndex = 21
        Me.Panel9.Visible = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel3.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel3.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel3.Location = New System.Drawing.Point(19, 27)
        Me.LinkLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(80, 18)
        Me.LinkLabel3.TabIndex = 18
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "客户分类"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.LinkLabel4)
        Me.Panel10.Controls.Add(Me.PictureBox2)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(373, 73)
        Me.Panel10.TabIndex = 22
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel4.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel4.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel4.Location = New System.Drawing.Point(105, 27)
        Me.LinkLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(177, 20)
        Me.LinkLabel4.TabIndex = 16
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "批量产品档案归类"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(51, 17)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 37)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.LightGray
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Controls.Add(Me.Panel14)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel12.Location = New System.Drawing.Point(0, 73)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1140, 2)
        Me.Panel12.TabIndex = 10
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.White
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel13.Location = New System.Drawing.Point(1122, 0)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(18, 2)
        Me.Panel13.TabIndex = 7
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.White
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(45, 2)
        Me.Panel14.TabIndex = 6
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.Panel4)
        Me.Panel15.Controls.Add(Me.Panel17)
        Me.Panel15.Controls.Add(Me.Panel19)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 317)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1140, 75)
        Me.Panel15.TabIndex = 21
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.LinkLabel5)
        Me.Panel4.Controls.Add(Me.PictureBox4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(373, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(373, 73)
        Me.Panel4.TabIndex = 23
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel5.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel5.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel5.Location = New System.Drawing.Point(105, 27)
        Me.LinkLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(135, 20)
        Me.LinkLabel5.TabIndex = 16
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "取消发票入库"
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(51, 17)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 37)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 15
        Me.PictureBox4.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.LinkLabel6)
        Me.Panel17.Controls.Add(Me.PictureBox3)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(373, 73)
        Me.Panel17.TabIndex = 22
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel6.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.LinkLabel6.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel6.Location = New System.Drawing.Point(105, 27)
        Me.LinkLabel6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(93, 20)
        Me.LinkLabel6.TabIndex = 16
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "重置系统"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(51, 17)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 37)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 15
        Me.PictureBox3.TabStop = False
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.LightGray
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Controls.Add(Me.Panel21)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel19.Location = New System.Drawing.Point(0, 73)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(1140, 2)
        Me.Panel19.TabIndex = 10
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.White
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel20.Location = New System.Drawing.Point(1122, 0)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(18, 2)
        Me.Panel20.TabIndex = 7
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.White
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel21.Location = New System.Drawing.Point(0, 0)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(45, 2)
        Me.Panel21.TabIndex = 6
        '
        'Frm_M_XT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1140, 599)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel91)
        Me.Controls.Add(Me.Panel95)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_M_XT"
        Me.Text = "Frm_M_XT"
        Me.Panel95.ResumeLayout(False)
        Me.Panel95.PerformLayout()
        Me.Panel96.ResumeLayout(False)
        Me.Panel91.ResumeLayout(False)
        Me.FlowLayoutPanel5.ResumeLayout(False)
        Me.Panel110.ResumeLayout(False)
        Me.Panel110.PerformLayout()
        Me.Panel265.ResumeLayout(False)
        Me.Panel265.PerformLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel92.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel95 As Panel
    Friend WithEvents LBXX_gyssl As Label
    Friend WithEvents LBXX_khsl As Label
    Friend WithEvents LBXX_Spsl As Label
    Friend WithEvents Panel96 As Panel
    Friend WithEvents Panel97 As Panel
    Friend WithEvents Panel98 As Panel
    Friend WithEvents Panel91 As Panel
    Friend WithEvents FlowLayoutPanel5 As FlowLayoutPanel
    Friend WithEvents Panel110 As Panel
    Friend WithEvents LkLb_supcate As LinkLabel
    Friend WithEvents Panel265 As Panel
    Friend WithEvents LKLB_Supgl As LinkLabel
    Friend WithEvents PictureBox14 As PictureBox
    Friend WithEvents Panel92 As Panel
    Friend WithEvents Panel93 As Panel
    Friend WithEvents Panel94 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents LinkLabel3 As LinkLabel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents LinkLabel4 As LinkLabel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Panel17 As Panel
    Friend WithEvents LinkLabel6 As LinkLabel
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Panel19 As Panel
    Friend WithEvents Panel20 As Panel
    Friend WithEvents Panel21 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents LinkLabel5 As LinkLabel
    Friend WithEvents PictureBox4 As PictureBox
End Class
