<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_faPiao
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_faPiao))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Cmb_jxfplx = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lb_hcbz = New System.Windows.Forms.Label()
        Me.Lb_fpName = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.dtb = New System.Windows.Forms.DateTimePicker()
        Me.Tbox_kprq = New System.Windows.Forms.TextBox()
        Me.Tbox_fphm = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tbox_ptfphm = New System.Windows.Forms.TextBox()
        Me.Tbox_fpdm = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.labfphm = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Tbox_fpMemo = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.DbGrid = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Tbox_TotalXx = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Tbox_TotalDX = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Tbox_gfmc = New System.Windows.Forms.ComboBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tbox_gfsbh = New System.Windows.Forms.TextBox()
        Me.Lb_gfsbh = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Tbox_xfmc = New System.Windows.Forms.ComboBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Tbox_xfsbh = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Lb_kpr = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_add = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Save = New System.Windows.Forms.ToolStripButton()
        Me.Btn_item = New System.Windows.Forms.ToolStripButton()
        Me.Btn_delete = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Close = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Print = New System.Windows.Forms.ToolStripButton()
        Me.rMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_Add = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_delrow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.DbGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.rMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Cmb_jxfplx)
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
        Me.Panel1.Location = New System.Drawing.Point(12, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1090, 117)
        Me.Panel1.TabIndex = 0
        '
        'Cmb_jxfplx
        '
        Me.Cmb_jxfplx.FormattingEnabled = True
        Me.Cmb_jxfplx.Items.AddRange(New Object() {"进项发票", "销项发票"})
        Me.Cmb_jxfplx.Location = New System.Drawing.Point(97, 8)
        Me.Cmb_jxfplx.Name = "Cmb_jxfplx"
        Me.Cmb_jxfplx.Size = New System.Drawing.Size(225, 23)
        Me.Cmb_jxfplx.TabIndex = 11
        Me.Cmb_jxfplx.Visible = False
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
        Me.Lb_fpName.Size = New System.Drawing.Size(415, 39)
        Me.Lb_fpName.TabIndex = 2
        Me.Lb_fpName.Text = "电子发票（增值税专用发票）"
        Me.Lb_fpName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.dtb)
        Me.Panel6.Controls.Add(Me.Tbox_kprq)
        Me.Panel6.Controls.Add(Me.Tbox_fphm)
        Me.Panel6.Controls.Add(Me.Label3)
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(720, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(370, 116)
        Me.Panel6.TabIndex = 1
        '
        'dtb
        '
        Me.dtb.Location = New System.Drawing.Point(326, 78)
        Me.dtb.Name = "dtb"
        Me.dtb.Size = New System.Drawing.Size(25, 25)
        Me.dtb.TabIndex = 4
        Me.dtb.Visible = False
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
        Me.Panel9.Size = New System.Drawing.Size(1090, 1)
        Me.Panel9.TabIndex = 8
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel13)
        Me.Panel2.Controls.Add(Me.Tbox_fpMemo)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 256)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1088, 92)
        Me.Panel2.TabIndex = 1
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Gray
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel13.Location = New System.Drawing.Point(27, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(1, 92)
        Me.Panel13.TabIndex = 9
        '
        'Tbox_fpMemo
        '
        Me.Tbox_fpMemo.BackColor = System.Drawing.Color.White
        Me.Tbox_fpMemo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Tbox_fpMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tbox_fpMemo.Location = New System.Drawing.Point(27, 0)
        Me.Tbox_fpMemo.Multiline = True
        Me.Tbox_fpMemo.Name = "Tbox_fpMemo"
        Me.Tbox_fpMemo.Size = New System.Drawing.Size(1061, 92)
        Me.Tbox_fpMemo.TabIndex = 7
        '
        'Label12
        '
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.IndianRed
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label12.Size = New System.Drawing.Size(27, 92)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "备注"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.DbGrid)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Controls.Add(Me.Panel16)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(12, 164)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1090, 410)
        Me.Panel3.TabIndex = 2
        '
        'DbGrid
        '
        Me.DbGrid.AllowUserToAddRows = False
        Me.DbGrid.BackgroundColor = System.Drawing.Color.White
        Me.DbGrid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DbGrid.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.DbGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DbGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DbGrid.ColumnHeadersHeight = 30
        Me.DbGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DbGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10})
        Me.DbGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbGrid.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DbGrid.GridColor = System.Drawing.Color.DarkGray
        Me.DbGrid.Location = New System.Drawing.Point(0, 107)
        Me.DbGrid.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DbGrid.Name = "DbGrid"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DbGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DbGrid.RowHeadersWidth = 40
        Me.DbGrid.RowTemplate.Height = 30
        Me.DbGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DbGrid.Size = New System.Drawing.Size(1088, 89)
        Me.DbGrid.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.Column1.HeaderText = "项目名称"
        Me.Column1.MinimumWidth = 230
        Me.Column1.Name = "Column1"
        Me.Column1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column2.HeaderText = "规格型号"
        Me.Column2.MinimumWidth = 80
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column3.HeaderText = "单 位"
        Me.Column3.MinimumWidth = 60
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column3.Width = 60
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column4.HeaderText = "数 量"
        Me.Column4.MinimumWidth = 80
        Me.Column4.Name = "Column4"
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column4.Width = 80
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column5.HeaderText = "单 价"
        Me.Column5.MinimumWidth = 120
        Me.Column5.Name = "Column5"
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column5.Width = 120
        '
        'Column6
        '
        Me.Column6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column6.HeaderText = "金额(不含税)"
        Me.Column6.MinimumWidth = 120
        Me.Column6.Name = "Column6"
        Me.Column6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column6.Width = 120
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column7.HeaderText = "税率/征收率"
        Me.Column7.MinimumWidth = 60
        Me.Column7.Name = "Column7"
        Me.Column7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column7.Width = 96
        '
        'Column8
        '
        Me.Column8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.Column8.HeaderText = "税 额"
        Me.Column8.MinimumWidth = 100
        Me.Column8.Name = "Column8"
        Me.Column8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Column9
        '
        Me.Column9.HeaderText = "id"
        Me.Column9.MinimumWidth = 6
        Me.Column9.Name = "Column9"
        Me.Column9.Visible = False
        Me.Column9.Width = 125
        '
        'Column10
        '
        Me.Column10.HeaderText = "JXCrkType"
        Me.Column10.MinimumWidth = 6
        Me.Column10.Name = "Column10"
        Me.Column10.Visible = False
        Me.Column10.Width = 125
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Panel15)
        Me.Panel5.Controls.Add(Me.Panel14)
        Me.Panel5.Controls.Add(Me.Tbox_TotalXx)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Tbox_TotalDX)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 196)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1088, 60)
        Me.Panel5.TabIndex = 2
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Gray
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel15.Location = New System.Drawing.Point(0, 59)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1088, 1)
        Me.Panel15.TabIndex = 12
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Gray
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1088, 1)
        Me.Panel14.TabIndex = 11
        '
        'Tbox_TotalXx
        '
        Me.Tbox_TotalXx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tbox_TotalXx.BackColor = System.Drawing.Color.White
        Me.Tbox_TotalXx.Location = New System.Drawing.Point(731, 16)
        Me.Tbox_TotalXx.Name = "Tbox_TotalXx"
        Me.Tbox_TotalXx.Size = New System.Drawing.Size(320, 25)
        Me.Tbox_TotalXx.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.IndianRed
        Me.Label11.Location = New System.Drawing.Point(643, 21)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 15)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "（小写）："
        '
        'Tbox_TotalDX
        '
        Me.Tbox_TotalDX.BackColor = System.Drawing.Color.White
        Me.Tbox_TotalDX.Location = New System.Drawing.Point(162, 16)
        Me.Tbox_TotalDX.Name = "Tbox_TotalDX"
        Me.Tbox_TotalDX.Size = New System.Drawing.Size(482, 25)
        Me.Tbox_TotalDX.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.IndianRed
        Me.Label10.Location = New System.Drawing.Point(14, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(142, 15)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "价税合计（大写）："
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1088, 107)
        Me.Panel4.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.64222!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.35778!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1088, 107)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Tbox_gfmc)
        Me.Panel7.Controls.Add(Me.Panel10)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.Tbox_gfsbh)
        Me.Panel7.Controls.Add(Me.Lb_gfsbh)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(540, 107)
        Me.Panel7.TabIndex = 1
        '
        'Tbox_gfmc
        '
        Me.Tbox_gfmc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tbox_gfmc.FormattingEnabled = True
        Me.Tbox_gfmc.Location = New System.Drawing.Point(93, 20)
        Me.Tbox_gfmc.Name = "Tbox_gfmc"
        Me.Tbox_gfmc.Size = New System.Drawing.Size(432, 23)
        Me.Tbox_gfmc.TabIndex = 12
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Gray
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(27, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(1, 107)
        Me.Panel10.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.IndianRed
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label4.Size = New System.Drawing.Size(27, 107)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "购买方信息"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Tbox_gfsbh
        '
        Me.Tbox_gfsbh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tbox_gfsbh.BackColor = System.Drawing.Color.White
        Me.Tbox_gfsbh.Location = New System.Drawing.Point(281, 62)
        Me.Tbox_gfsbh.Name = "Tbox_gfsbh"
        Me.Tbox_gfsbh.Size = New System.Drawing.Size(244, 25)
        Me.Tbox_gfsbh.TabIndex = 7
        '
        'Lb_gfsbh
        '
        Me.Lb_gfsbh.AutoSize = True
        Me.Lb_gfsbh.ForeColor = System.Drawing.Color.IndianRed
        Me.Lb_gfsbh.Location = New System.Drawing.Point(35, 67)
        Me.Lb_gfsbh.Name = "Lb_gfsbh"
        Me.Lb_gfsbh.Size = New System.Drawing.Size(240, 15)
        Me.Lb_gfsbh.TabIndex = 5
        Me.Lb_gfsbh.Text = "统一社会信用代码/纳税人识别号："
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.IndianRed
        Me.Label7.Location = New System.Drawing.Point(35, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 15)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "名称："
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Tbox_xfmc)
        Me.Panel8.Controls.Add(Me.Panel11)
        Me.Panel8.Controls.Add(Me.Tbox_xfsbh)
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Controls.Add(Me.Panel12)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(540, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(548, 107)
        Me.Panel8.TabIndex = 3
        '
        'Tbox_xfmc
        '
        Me.Tbox_xfmc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tbox_xfmc.FormattingEnabled = True
        Me.Tbox_xfmc.Location = New System.Drawing.Point(94, 17)
        Me.Tbox_xfmc.Name = "Tbox_xfmc"
        Me.Tbox_xfmc.Size = New System.Drawing.Size(436, 23)
        Me.Tbox_xfmc.TabIndex = 14
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Gray
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel11.Location = New System.Drawing.Point(29, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(1, 107)
        Me.Panel11.TabIndex = 12
        '
        'Tbox_xfsbh
        '
        Me.Tbox_xfsbh.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tbox_xfsbh.BackColor = System.Drawing.Color.White
        Me.Tbox_xfsbh.Location = New System.Drawing.Point(282, 62)
        Me.Tbox_xfsbh.Name = "Tbox_xfsbh"
        Me.Tbox_xfsbh.Size = New System.Drawing.Size(248, 25)
        Me.Tbox_xfsbh.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.IndianRed
        Me.Label5.Location = New System.Drawing.Point(1, 0)
        Me.Label5.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.Label5.Size = New System.Drawing.Size(28, 107)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "销买方信息"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.IndianRed
        Me.Label8.Location = New System.Drawing.Point(36, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(240, 15)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "统一社会信用代码/纳税人识别号："
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.IndianRed
        Me.Label9.Location = New System.Drawing.Point(36, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 15)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "名称："
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Gray
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel12.Location = New System.Drawing.Point(0, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(1, 107)
        Me.Panel12.TabIndex = 13
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.Panel17)
        Me.Panel16.Controls.Add(Me.Panel18)
        Me.Panel16.Controls.Add(Me.Lb_kpr)
        Me.Panel16.Controls.Add(Me.Label13)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(0, 348)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1088, 60)
        Me.Panel16.TabIndex = 128
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Gray
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel17.Location = New System.Drawing.Point(0, 59)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1088, 1)
        Me.Panel17.TabIndex = 12
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Gray
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(1088, 1)
        Me.Panel18.TabIndex = 11
        '
        'Lb_kpr
        '
        Me.Lb_kpr.AutoSize = True
        Me.Lb_kpr.ForeColor = System.Drawing.Color.IndianRed
        Me.Lb_kpr.Location = New System.Drawing.Point(93, 21)
        Me.Lb_kpr.Name = "Lb_kpr"
        Me.Lb_kpr.Size = New System.Drawing.Size(55, 15)
        Me.Lb_kpr.TabIndex = 9
        Me.Lb_kpr.Text = "Issuer"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.IndianRed
        Me.Label13.Location = New System.Drawing.Point(14, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 15)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "开票人："
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 17
        Me.ListBox1.Location = New System.Drawing.Point(1104, 324)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(395, 225)
        Me.ListBox1.TabIndex = 133
        Me.ListBox1.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Print, Me.Btn_add, Me.Btn_Save, Me.Btn_item, Me.Btn_delete, Me.Btn_Close})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(12, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip1.Size = New System.Drawing.Size(1090, 47)
        Me.ToolStrip1.TabIndex = 126
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Btn_add
        '
        Me.Btn_add.AutoSize = False
        Me.Btn_add.BackColor = System.Drawing.Color.White
        Me.Btn_add.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_add.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_add.Image = CType(resources.GetObject("Btn_add.Image"), System.Drawing.Image)
        Me.Btn_add.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_add.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_add.Name = "Btn_add"
        Me.Btn_add.Size = New System.Drawing.Size(100, 40)
        Me.Btn_add.Text = "开单"
        '
        'Btn_Save
        '
        Me.Btn_Save.AutoSize = False
        Me.Btn_Save.BackColor = System.Drawing.Color.White
        Me.Btn_Save.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Save.Image = CType(resources.GetObject("Btn_Save.Image"), System.Drawing.Image)
        Me.Btn_Save.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Save.Text = "保存"
        '
        'Btn_item
        '
        Me.Btn_item.AutoSize = False
        Me.Btn_item.BackColor = System.Drawing.Color.White
        Me.Btn_item.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_item.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_item.Image = CType(resources.GetObject("Btn_item.Image"), System.Drawing.Image)
        Me.Btn_item.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_item.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_item.Name = "Btn_item"
        Me.Btn_item.Size = New System.Drawing.Size(100, 40)
        Me.Btn_item.Text = "产品"
        Me.Btn_item.Visible = False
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
        'Btn_Print
        '
        Me.Btn_Print.AutoSize = False
        Me.Btn_Print.BackColor = System.Drawing.Color.White
        Me.Btn_Print.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Print.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Print.Image = CType(resources.GetObject("Btn_Print.Image"), System.Drawing.Image)
        Me.Btn_Print.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Print.Name = "Btn_Print"
        Me.Btn_Print.Size = New System.Drawing.Size(120, 40)
        Me.Btn_Print.Text = "打印"
        '
        'rMenu
        '
        Me.rMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.rMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Add, Me.Menu_delrow})
        Me.rMenu.Name = "rMenu"
        Me.rMenu.Size = New System.Drawing.Size(154, 52)
        '
        'Menu_Add
        '
        Me.Menu_Add.Name = "Menu_Add"
        Me.Menu_Add.Size = New System.Drawing.Size(153, 24)
        Me.Menu_Add.Text = "添加行"
        '
        'Menu_delrow
        '
        Me.Menu_delrow.Name = "Menu_delrow"
        Me.Menu_delrow.Size = New System.Drawing.Size(153, 24)
        Me.Menu_delrow.Text = "删除当前行"
        '
        'Timer1
        '
        '
        'Frm_faPiao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1114, 586)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_faPiao"
        Me.Padding = New System.Windows.Forms.Padding(12, 0, 12, 12)
        Me.Text = "发票查询 "
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.DbGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.rMenu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Lb_fpName As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Tbox_kprq As TextBox
    Friend WithEvents Tbox_fphm As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Tbox_fpMemo As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents DbGrid As DataGridView
    Friend WithEvents Tbox_TotalXx As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Tbox_TotalDX As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Tbox_xfsbh As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Tbox_gfsbh As TextBox
    Friend WithEvents Lb_gfsbh As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents Btn_Save As ToolStripButton
    Friend WithEvents Btn_add As ToolStripButton
    Friend WithEvents Btn_item As ToolStripButton
    Friend WithEvents Btn_delete As ToolStripButton
    Friend WithEvents Btn_Close As ToolStripButton
    Friend WithEvents Btn_Print As ToolStripButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Tbox_ptfphm As TextBox
    Friend WithEvents Tbox_fpdm As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents labfphm As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel13 As Panel
    Friend WithEvents Panel14 As Panel
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents Panel12 As Panel
    Friend WithEvents Panel15 As Panel
    Friend WithEvents Panel16 As Panel
    Friend WithEvents Panel17 As Panel
    Friend WithEvents Panel18 As Panel
    Friend WithEvents Lb_kpr As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Lb_hcbz As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents rMenu As ContextMenuStrip
    Friend WithEvents Menu_delrow As ToolStripMenuItem
    Friend WithEvents Menu_Add As ToolStripMenuItem
    Friend WithEvents Cmb_jxfplx As ComboBox
    Friend WithEvents dtb As DateTimePicker
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Tbox_gfmc As ComboBox
    Friend WithEvents Tbox_xfmc As ComboBox
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
End Class
