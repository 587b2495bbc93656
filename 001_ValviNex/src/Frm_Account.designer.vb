<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Account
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Account))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Drfp = New System.Windows.Forms.ToolStripButton()
        Me.Btn_readacc = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Clear = New System.Windows.Forms.ToolStripButton()
        Me.Btn_lic = New System.Windows.Forms.ToolStripButton()
        Me.Btn_delete = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Close = New System.Windows.Forms.ToolStripButton()
        Me.DbGrid = New System.Windows.Forms.DataGridView()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DbGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Drfp, Me.Btn_readacc, Me.Btn_Clear, Me.Btn_lic, Me.Btn_delete, Me.Btn_Close})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip1.Size = New System.Drawing.Size(838, 47)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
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
        Me.Btn_Drfp.Text = "新建账套"
        Me.Btn_Drfp.ToolTipText = "将税务系统导出的Excle格式的全量进项发票数据加载到表格！"
        '
        'Btn_readacc
        '
        Me.Btn_readacc.AutoSize = False
        Me.Btn_readacc.BackColor = System.Drawing.Color.White
        Me.Btn_readacc.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_readacc.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_readacc.Image = CType(resources.GetObject("Btn_readacc.Image"), System.Drawing.Image)
        Me.Btn_readacc.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_readacc.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_readacc.Name = "Btn_readacc"
        Me.Btn_readacc.Size = New System.Drawing.Size(100, 40)
        Me.Btn_readacc.Text = "加载账套"
        Me.Btn_readacc.ToolTipText = "将加载进来的进项发票保存到数据库。"
        '
        'Btn_Clear
        '
        Me.Btn_Clear.AutoSize = False
        Me.Btn_Clear.BackColor = System.Drawing.Color.White
        Me.Btn_Clear.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_Clear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_Clear.Image = CType(resources.GetObject("Btn_Clear.Image"), System.Drawing.Image)
        Me.Btn_Clear.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_Clear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_Clear.Name = "Btn_Clear"
        Me.Btn_Clear.Size = New System.Drawing.Size(100, 40)
        Me.Btn_Clear.Text = "移除账套"
        Me.Btn_Clear.ToolTipText = "仅清空表格里的数据。"
        '
        'Btn_lic
        '
        Me.Btn_lic.AutoSize = False
        Me.Btn_lic.BackColor = System.Drawing.Color.White
        Me.Btn_lic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Btn_lic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Btn_lic.Image = CType(resources.GetObject("Btn_lic.Image"), System.Drawing.Image)
        Me.Btn_lic.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_lic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_lic.Name = "Btn_lic"
        Me.Btn_lic.Size = New System.Drawing.Size(100, 40)
        Me.Btn_lic.Text = "软件注册"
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
        Me.Btn_delete.Size = New System.Drawing.Size(120, 40)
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
        'DbGrid
        '
        Me.DbGrid.AllowUserToAddRows = False
        Me.DbGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AliceBlue
        Me.DbGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DbGrid.BackgroundColor = System.Drawing.Color.White
        Me.DbGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DbGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DbGrid.ColumnHeadersHeight = 30
        Me.DbGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DbGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.DbGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbGrid.GridColor = System.Drawing.Color.Lavender
        Me.DbGrid.Location = New System.Drawing.Point(0, 47)
        Me.DbGrid.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DbGrid.Name = "DbGrid"
        Me.DbGrid.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DbGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DbGrid.RowHeadersWidth = 20
        Me.DbGrid.RowTemplate.Height = 30
        Me.DbGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DbGrid.Size = New System.Drawing.Size(838, 393)
        Me.DbGrid.TabIndex = 127
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Column1
        '
        Me.Column1.HeaderText = "账套编码"
        Me.Column1.MinimumWidth = 6
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 135
        '
        'Column2
        '
        Me.Column2.HeaderText = "账套名称"
        Me.Column2.MinimumWidth = 6
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 200
        '
        'Column3
        '
        Me.Column3.HeaderText = "账套路径"
        Me.Column3.MinimumWidth = 6
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 300
        '
        'Frm_Account
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(838, 440)
        Me.Controls.Add(Me.DbGrid)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_Account"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "账套管理"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DbGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Drfp As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_readacc As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Clear As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_lic As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_delete As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents DbGrid As System.Windows.Forms.DataGridView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
