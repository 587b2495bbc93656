<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ItemGL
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ItemGL))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_BG = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Close = New System.Windows.Forms.ToolStripButton()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DbGridY = New System.Windows.Forms.DataGridView()
        Me.Panel_L_Grid = New System.Windows.Forms.Panel()
        Me.Btn_rTol = New System.Windows.Forms.Button()
        Me.Btn_lTOr = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Btn_screen = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tbox_itemname = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.dbgridB = New System.Windows.Forms.DataGridView()
        Me.Panel_R_Grid = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Pan_List = New System.Windows.Forms.Panel()
        Me.TB_Combox = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DbGridY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_L_Grid.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.dbgridB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Pan_List.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_BG, Me.Btn_Close})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip1.Size = New System.Drawing.Size(1162, 47)
        Me.ToolStrip1.TabIndex = 136
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Btn_BG
        '
        Me.Btn_BG.AutoSize = False
        Me.Btn_BG.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Btn_BG.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_BG.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_BG.ForeColor = System.Drawing.Color.White
        Me.Btn_BG.Image = CType(resources.GetObject("Btn_BG.Image"), System.Drawing.Image)
        Me.Btn_BG.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_BG.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BG.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Btn_BG.Name = "Btn_BG"
        Me.Btn_BG.Size = New System.Drawing.Size(150, 40)
        Me.Btn_BG.Text = "名称变更"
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
        Me.Btn_Close.Margin = New System.Windows.Forms.Padding(3, 1, 0, 2)
        Me.Btn_Close.Name = "Btn_Close"
        Me.Btn_Close.Size = New System.Drawing.Size(150, 40)
        Me.Btn_Close.Text = "退出"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 47)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DbGridY)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel_L_Grid)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dbgridB)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel_R_Grid)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1162, 462)
        Me.SplitContainer1.SplitterDistance = 608
        Me.SplitContainer1.TabIndex = 137
        '
        'DbGridY
        '
        Me.DbGridY.AllowUserToAddRows = False
        Me.DbGridY.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.AliceBlue
        Me.DbGridY.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.DbGridY.BackgroundColor = System.Drawing.Color.White
        Me.DbGridY.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DbGridY.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DbGridY.ColumnHeadersHeight = 30
        Me.DbGridY.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DbGridY.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1})
        Me.DbGridY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbGridY.GridColor = System.Drawing.Color.Lavender
        Me.DbGridY.Location = New System.Drawing.Point(0, 121)
        Me.DbGridY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DbGridY.Name = "DbGridY"
        Me.DbGridY.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DbGridY.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DbGridY.RowHeadersVisible = False
        Me.DbGridY.RowHeadersWidth = 20
        Me.DbGridY.RowTemplate.Height = 30
        Me.DbGridY.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DbGridY.Size = New System.Drawing.Size(563, 341)
        Me.DbGridY.TabIndex = 128
        '
        'Panel_L_Grid
        '
        Me.Panel_L_Grid.Controls.Add(Me.Btn_rTol)
        Me.Panel_L_Grid.Controls.Add(Me.Btn_lTOr)
        Me.Panel_L_Grid.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel_L_Grid.Location = New System.Drawing.Point(563, 121)
        Me.Panel_L_Grid.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_L_Grid.Name = "Panel_L_Grid"
        Me.Panel_L_Grid.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel_L_Grid.Size = New System.Drawing.Size(45, 341)
        Me.Panel_L_Grid.TabIndex = 0
        '
        'Btn_rTol
        '
        Me.Btn_rTol.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Btn_rTol.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Btn_rTol.FlatAppearance.BorderSize = 0
        Me.Btn_rTol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_rTol.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_rTol.ForeColor = System.Drawing.Color.White
        Me.Btn_rTol.Location = New System.Drawing.Point(0, 173)
        Me.Btn_rTol.Margin = New System.Windows.Forms.Padding(0, 9, 0, 0)
        Me.Btn_rTol.Name = "Btn_rTol"
        Me.Btn_rTol.Size = New System.Drawing.Size(45, 163)
        Me.Btn_rTol.TabIndex = 123
        Me.Btn_rTol.TabStop = False
        Me.Btn_rTol.Text = "<<"
        Me.Btn_rTol.UseVisualStyleBackColor = False
        '
        'Btn_lTOr
        '
        Me.Btn_lTOr.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Btn_lTOr.Dock = System.Windows.Forms.DockStyle.Top
        Me.Btn_lTOr.FlatAppearance.BorderSize = 0
        Me.Btn_lTOr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_lTOr.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_lTOr.ForeColor = System.Drawing.Color.White
        Me.Btn_lTOr.Location = New System.Drawing.Point(0, 5)
        Me.Btn_lTOr.Margin = New System.Windows.Forms.Padding(0, 9, 0, 9)
        Me.Btn_lTOr.Name = "Btn_lTOr"
        Me.Btn_lTOr.Size = New System.Drawing.Size(45, 147)
        Me.Btn_lTOr.TabIndex = 121
        Me.Btn_lTOr.TabStop = False
        Me.Btn_lTOr.Text = ">>"
        Me.Btn_lTOr.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(608, 121)
        Me.Panel2.TabIndex = 129
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Btn_screen)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Tbox_itemname)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(608, 117)
        Me.Panel5.TabIndex = 1
        '
        'Btn_screen
        '
        Me.Btn_screen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_screen.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Btn_screen.FlatAppearance.BorderSize = 0
        Me.Btn_screen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Btn_screen.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Btn_screen.ForeColor = System.Drawing.Color.White
        Me.Btn_screen.Location = New System.Drawing.Point(489, 28)
        Me.Btn_screen.Margin = New System.Windows.Forms.Padding(0, 9, 0, 9)
        Me.Btn_screen.Name = "Btn_screen"
        Me.Btn_screen.Size = New System.Drawing.Size(119, 32)
        Me.Btn_screen.TabIndex = 131
        Me.Btn_screen.TabStop = False
        Me.Btn_screen.Text = "查询"
        Me.Btn_screen.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(551, 53)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "将以下需要统一归类的产品加载到右边列表，即可批量归类产品档案。只有当右边列表里有的产品才能统一按既定的名称归类。"
        '
        'Tbox_itemname
        '
        Me.Tbox_itemname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tbox_itemname.BackColor = System.Drawing.Color.White
        Me.Tbox_itemname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tbox_itemname.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Tbox_itemname.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tbox_itemname.Location = New System.Drawing.Point(81, 30)
        Me.Tbox_itemname.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Tbox_itemname.Name = "Tbox_itemname"
        Me.Tbox_itemname.Size = New System.Drawing.Size(404, 30)
        Me.Tbox_itemname.TabIndex = 126
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 15)
        Me.Label1.TabIndex = 129
        Me.Label1.Text = "查询条件"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 17
        Me.ListBox1.Location = New System.Drawing.Point(4, 62)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(503, 378)
        Me.ListBox1.TabIndex = 138
        Me.ListBox1.Visible = False
        '
        'dbgridB
        '
        Me.dbgridB.AllowUserToAddRows = False
        Me.dbgridB.AllowUserToResizeRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.AliceBlue
        Me.dbgridB.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dbgridB.BackgroundColor = System.Drawing.Color.White
        Me.dbgridB.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dbgridB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dbgridB.ColumnHeadersHeight = 30
        Me.dbgridB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dbgridB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column2})
        Me.dbgridB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbgridB.GridColor = System.Drawing.Color.Lavender
        Me.dbgridB.Location = New System.Drawing.Point(1, 120)
        Me.dbgridB.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dbgridB.Name = "dbgridB"
        Me.dbgridB.ReadOnly = True
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgridB.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dbgridB.RowHeadersVisible = False
        Me.dbgridB.RowHeadersWidth = 20
        Me.dbgridB.RowTemplate.Height = 30
        Me.dbgridB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbgridB.Size = New System.Drawing.Size(549, 342)
        Me.dbgridB.TabIndex = 131
        '
        'Panel_R_Grid
        '
        Me.Panel_R_Grid.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel_R_Grid.Location = New System.Drawing.Point(0, 120)
        Me.Panel_R_Grid.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel_R_Grid.Name = "Panel_R_Grid"
        Me.Panel_R_Grid.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel_R_Grid.Size = New System.Drawing.Size(1, 342)
        Me.Panel_R_Grid.TabIndex = 132
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(550, 120)
        Me.Panel3.TabIndex = 130
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Pan_List)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(550, 124)
        Me.Panel4.TabIndex = 2
        '
        'Pan_List
        '
        Me.Pan_List.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_List.Controls.Add(Me.TB_Combox)
        Me.Pan_List.Controls.Add(Me.Button2)
        Me.Pan_List.Location = New System.Drawing.Point(3, 28)
        Me.Pan_List.Name = "Pan_List"
        Me.Pan_List.Size = New System.Drawing.Size(535, 36)
        Me.Pan_List.TabIndex = 133
        '
        'TB_Combox
        '
        Me.TB_Combox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TB_Combox.BackColor = System.Drawing.Color.White
        Me.TB_Combox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TB_Combox.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.TB_Combox.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TB_Combox.Location = New System.Drawing.Point(1, 2)
        Me.TB_Combox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TB_Combox.Name = "TB_Combox"
        Me.TB_Combox.Size = New System.Drawing.Size(503, 30)
        Me.TB_Combox.TabIndex = 131
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button2.Font = New System.Drawing.Font("宋体", 7.0!)
        Me.Button2.Location = New System.Drawing.Point(501, 0)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(34, 36)
        Me.Button2.TabIndex = 132
        Me.Button2.Text = "∨"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(502, 15)
        Me.Label2.TabIndex = 130
        Me.Label2.Text = "更新为应税货物名称（产品）【在下框中输入内容可模糊过虑，双击清除】"
        '
        'Timer1
        '
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "应税货物名称"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column2.HeaderText = "应税货物名称"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Frm_ItemGL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1162, 509)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_ItemGL"
        Me.Text = "产品档案批量归类"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DbGridY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_L_Grid.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dbgridB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Pan_List.ResumeLayout(False)
        Me.Pan_List.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents Btn_BG As ToolStripButton
    Friend WithEvents Btn_Close As ToolStripButton
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Panel_L_Grid As Panel
    Friend WithEvents Btn_lTOr As Button
    Friend WithEvents DbGridY As DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dbgridB As DataGridView
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Pan_List As Panel
    Friend WithEvents TB_Combox As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label3 As Label
    Friend WithEvents Tbox_itemname As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel_R_Grid As Panel
    Friend WithEvents Btn_rTol As Button
    Friend WithEvents Btn_screen As Button
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
End Class
