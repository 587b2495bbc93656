<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_HPPP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_HPPP))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_Drfp = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Save = New System.Windows.Forms.ToolStripButton()
        Me.Btn_ref = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Clear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.Btn_Close = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_quer = New System.Windows.Forms.TextBox()
        Me.Button_quer = New System.Windows.Forms.Button()
        Me.DbGrid = New System.Windows.Forms.DataGridView()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DbGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Drfp, Me.Btn_Save, Me.Btn_ref, Me.Btn_Clear, Me.ToolStripButton3, Me.Btn_Close})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(2)
        Me.ToolStrip1.Size = New System.Drawing.Size(975, 47)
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
        Me.Btn_Drfp.Size = New System.Drawing.Size(100, 40)
        Me.Btn_Drfp.Text = "名称配对"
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
        Me.Btn_Save.Size = New System.Drawing.Size(100, 40)
        Me.Btn_Save.Text = "恢复"
        Me.Btn_Save.Visible = False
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
        Me.Btn_Clear.Text = "清空"
        Me.Btn_Clear.Visible = False
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.AutoSize = False
        Me.ToolStripButton3.BackColor = System.Drawing.Color.White
        Me.ToolStripButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(100, 40)
        Me.ToolStripButton3.Visible = False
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
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.TextBox_quer)
        Me.Panel1.Controls.Add(Me.Button_quer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 47)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(975, 65)
        Me.Panel1.TabIndex = 125
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 28)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(232, 15)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "输入模糊内容，可进行模糊搜索："
        '
        'TextBox_quer
        '
        Me.TextBox_quer.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox_quer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TextBox_quer.Location = New System.Drawing.Point(279, 17)
        Me.TextBox_quer.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.TextBox_quer.Name = "TextBox_quer"
        Me.TextBox_quer.Size = New System.Drawing.Size(354, 35)
        Me.TextBox_quer.TabIndex = 125
        '
        'Button_quer
        '
        Me.Button_quer.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.Button_quer.FlatAppearance.BorderSize = 0
        Me.Button_quer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_quer.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button_quer.ForeColor = System.Drawing.Color.White
        Me.Button_quer.Location = New System.Drawing.Point(635, 17)
        Me.Button_quer.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.Button_quer.Name = "Button_quer"
        Me.Button_quer.Size = New System.Drawing.Size(104, 35)
        Me.Button_quer.TabIndex = 126
        Me.Button_quer.TabStop = False
        Me.Button_quer.Text = "搜索"
        Me.Button_quer.UseVisualStyleBackColor = False
        '
        'DbGrid
        '
        Me.DbGrid.AllowUserToAddRows = False
        Me.DbGrid.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.AliceBlue
        Me.DbGrid.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DbGrid.BackgroundColor = System.Drawing.Color.White
        Me.DbGrid.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.MediumSeaGreen
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.DbGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DbGrid.ColumnHeadersHeight = 30
        Me.DbGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DbGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DbGrid.GridColor = System.Drawing.Color.Lavender
        Me.DbGrid.Location = New System.Drawing.Point(0, 112)
        Me.DbGrid.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.DbGrid.Name = "DbGrid"
        Me.DbGrid.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(199, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DbGrid.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DbGrid.RowHeadersWidth = 40
        Me.DbGrid.RowTemplate.Height = 30
        Me.DbGrid.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DbGrid.Size = New System.Drawing.Size(975, 402)
        Me.DbGrid.TabIndex = 126
        '
        'Frm_HPPP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(975, 514)
        Me.Controls.Add(Me.DbGrid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Frm_HPPP"
        Me.Text = "产品管理"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DbGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents Btn_Drfp As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_ref As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Clear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Close As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_quer As System.Windows.Forms.TextBox
    Friend WithEvents Button_quer As System.Windows.Forms.Button
    Friend WithEvents DbGrid As System.Windows.Forms.DataGridView
End Class
