<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_TItem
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_TItem))
        Me.Tbox_itemname = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.DbGridY = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.dbgridB = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Pan_List = New System.Windows.Forms.Panel()
        Me.TB_Combox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Menu_delrow = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Btn_BG = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Close = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Label3 = New System.Windows.Forms.Label()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.DbGridY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dbgridB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Pan_List.SuspendLayout()
        Me.rMenu.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tbox_itemname
        '
        Me.Tbox_itemname.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tbox_itemname.BackColor = System.Drawing.Color.White
        Me.Tbox_itemname.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Tbox_itemname.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Tbox_itemname.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Tbox_itemname.Location = New System.Drawing.Point(13, 30)
        Me.Tbox_itemname.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Tbox_itemname.Name = "Tbox_itemname"
        Me.Tbox_itemname.ReadOnly = True
        Me.Tbox_itemname.Size = New System.Drawing.Size(577, 30)
        Me.Tbox_itemname.TabIndex = 126
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 15)
        Me.Label1.TabIndex = 129
        Me.Label1.Text = "应税货物名称（产品）"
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
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 47)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DbGridY)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListBox1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.dbgridB)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(1210, 553)
        Me.SplitContainer1.SplitterDistance = 609
        Me.SplitContainer1.TabIndex = 132
        '
        'DbGridY
        '
        Me.DbGridY.AllowUserToAddRows = False
        Me.DbGridY.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        Me.DbGridY.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DbGridY.BackgroundColor = System.Drawing.Color.White
        Me.DbGridY.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DbGridY.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DbGridY.ColumnHeadersHeight = 30
        Me.DbGridY.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DbGridY.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbGridY.GridColor = System.Drawing.Color.Lavender
        Me.DbGridY.Location = New System.Drawing.Point(0, 120)
        Me.DbGridY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DbGridY.Name = "DbGridY"
        Me.DbGridY.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DbGridY.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DbGridY.RowHeadersVisible = False
        Me.DbGridY.RowHeadersWidth = 20
        Me.DbGridY.RowTemplate.Height = 30
        Me.DbGridY.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DbGridY.Size = New System.Drawing.Size(609, 433)
        Me.DbGridY.TabIndex = 127
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Tbox_itemname)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(609, 120)
        Me.Panel1.TabIndex = 0
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 17
        Me.ListBox1.Location = New System.Drawing.Point(21, 60)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(564, 378)
        Me.ListBox1.TabIndex = 132
        Me.ListBox1.Visible = False
        '
        'dbgridB
        '
        Me.dbgridB.AllowUserToAddRows = False
        Me.dbgridB.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.AliceBlue
        Me.dbgridB.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dbgridB.BackgroundColor = System.Drawing.Color.White
        Me.dbgridB.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dbgridB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dbgridB.ColumnHeadersHeight = 30
        Me.dbgridB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dbgridB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dbgridB.GridColor = System.Drawing.Color.Lavender
        Me.dbgridB.Location = New System.Drawing.Point(0, 120)
        Me.dbgridB.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.dbgridB.Name = "dbgridB"
        Me.dbgridB.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dbgridB.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dbgridB.RowHeadersVisible = False
        Me.dbgridB.RowHeadersWidth = 20
        Me.dbgridB.RowTemplate.Height = 30
        Me.dbgridB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dbgridB.Size = New System.Drawing.Size(597, 433)
        Me.dbgridB.TabIndex = 127
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Pan_List)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(597, 120)
        Me.Panel2.TabIndex = 1
        '
        'Pan_List
        '
        Me.Pan_List.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Pan_List.Controls.Add(Me.TB_Combox)
        Me.Pan_List.Controls.Add(Me.Button1)
        Me.Pan_List.Location = New System.Drawing.Point(21, 28)
        Me.Pan_List.Name = "Pan_List"
        Me.Pan_List.Size = New System.Drawing.Size(564, 36)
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
        Me.TB_Combox.Location = New System.Drawing.Point(0, 2)
        Me.TB_Combox.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TB_Combox.Name = "TB_Combox"
        Me.TB_Combox.Size = New System.Drawing.Size(533, 30)
        Me.TB_Combox.TabIndex = 131
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button1.Font = New System.Drawing.Font("宋体", 7.0!)
        Me.Button1.Location = New System.Drawing.Point(530, 0)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(34, 36)
        Me.Button1.TabIndex = 132
        Me.Button1.Text = "∨"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 600)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1210, 1)
        Me.Panel3.TabIndex = 133
        '
        'rMenu
        '
        Me.rMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.rMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_delrow})
        Me.rMenu.Name = "rMenu"
        Me.rMenu.Size = New System.Drawing.Size(154, 28)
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
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_BG, Me.Btn_Close})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip1.Size = New System.Drawing.Size(1210, 47)
        Me.ToolStrip1.TabIndex = 135
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(595, 53)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "应税货物名称变更是为了将混乱的名称进行统一，以便在进销存统计时能够准确归类同类产品。该名称变更将涉及以下表格中的内容，若无需变更的项目，可通过点击鼠" &
    "标右键进行删除。请根据需要修改表格内容。"
        '
        'Frm_TItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1210, 601)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_TItem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "应税货物名称（产品）配对变更"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.DbGridY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbgridB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Pan_List.ResumeLayout(False)
        Me.Pan_List.PerformLayout()
        Me.rMenu.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Tbox_itemname As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents DbGridY As DataGridView
    Friend WithEvents dbgridB As DataGridView
    Friend WithEvents TB_Combox As TextBox
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Pan_List As Panel
    Friend WithEvents rMenu As ContextMenuStrip
    Friend WithEvents Menu_delrow As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Btn_BG As ToolStripButton
    Friend WithEvents Btn_Close As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents Label3 As Label
End Class
