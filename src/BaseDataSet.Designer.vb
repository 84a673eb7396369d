<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BaseDataSet
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BaseDataSet))
        Me.PicBaseDataSet = New System.Windows.Forms.PictureBox
        Me.BTDelAllData = New System.Windows.Forms.Button
        Me.ToolTipBaseDataSet = New System.Windows.Forms.ToolTip(Me.components)
        Me.TxtPassWord = New System.Windows.Forms.TextBox
        Me.BTCheckPWD = New System.Windows.Forms.Button
        Me.Lab使用单位 = New System.Windows.Forms.Label
        Me.Radio区县 = New System.Windows.Forms.RadioButton
        Me.Radio学校 = New System.Windows.Forms.RadioButton
        Me.CobQuXianORSchool = New System.Windows.Forms.ComboBox
        Me.Cob选手类型 = New System.Windows.Forms.ComboBox
        Me.Cob区县 = New System.Windows.Forms.ComboBox
        CType(Me.PicBaseDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicBaseDataSet
        '
        Me.PicBaseDataSet.Image = CType(resources.GetObject("PicBaseDataSet.Image"), System.Drawing.Image)
        Me.PicBaseDataSet.Location = New System.Drawing.Point(12, 12)
        Me.PicBaseDataSet.Name = "PicBaseDataSet"
        Me.PicBaseDataSet.Size = New System.Drawing.Size(160, 176)
        Me.PicBaseDataSet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicBaseDataSet.TabIndex = 0
        Me.PicBaseDataSet.TabStop = False
        '
        'BTDelAllData
        '
        Me.BTDelAllData.Location = New System.Drawing.Point(12, 203)
        Me.BTDelAllData.Name = "BTDelAllData"
        Me.BTDelAllData.Size = New System.Drawing.Size(160, 23)
        Me.BTDelAllData.TabIndex = 1
        Me.BTDelAllData.Text = "清空所有数据"
        Me.ToolTipBaseDataSet.SetToolTip(Me.BTDelAllData, "清空所有数据，需要管理员密码！")
        Me.BTDelAllData.UseVisualStyleBackColor = True
        '
        'ToolTipBaseDataSet
        '
        Me.ToolTipBaseDataSet.AutomaticDelay = 200
        Me.ToolTipBaseDataSet.AutoPopDelay = 8000
        Me.ToolTipBaseDataSet.InitialDelay = 200
        Me.ToolTipBaseDataSet.IsBalloon = True
        Me.ToolTipBaseDataSet.ReshowDelay = 40
        Me.ToolTipBaseDataSet.StripAmpersands = True
        Me.ToolTipBaseDataSet.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipBaseDataSet.ToolTipTitle = "操作提示："
        '
        'TxtPassWord
        '
        Me.TxtPassWord.Enabled = False
        Me.TxtPassWord.Location = New System.Drawing.Point(12, 232)
        Me.TxtPassWord.MaxLength = 16
        Me.TxtPassWord.Name = "TxtPassWord"
        Me.TxtPassWord.Size = New System.Drawing.Size(142, 21)
        Me.TxtPassWord.TabIndex = 2
        Me.TxtPassWord.Text = "请输入管理员密码"
        '
        'BTCheckPWD
        '
        Me.BTCheckPWD.Image = CType(resources.GetObject("BTCheckPWD.Image"), System.Drawing.Image)
        Me.BTCheckPWD.Location = New System.Drawing.Point(148, 231)
        Me.BTCheckPWD.Name = "BTCheckPWD"
        Me.BTCheckPWD.Size = New System.Drawing.Size(24, 22)
        Me.BTCheckPWD.TabIndex = 4
        Me.BTCheckPWD.UseVisualStyleBackColor = True
        '
        'Lab使用单位
        '
        Me.Lab使用单位.AutoSize = True
        Me.Lab使用单位.Location = New System.Drawing.Point(188, 12)
        Me.Lab使用单位.Name = "Lab使用单位"
        Me.Lab使用单位.Size = New System.Drawing.Size(65, 12)
        Me.Lab使用单位.TabIndex = 5
        Me.Lab使用单位.Text = "使用单位："
        '
        'Radio区县
        '
        Me.Radio区县.AutoSize = True
        Me.Radio区县.Checked = True
        Me.Radio区县.Location = New System.Drawing.Point(259, 12)
        Me.Radio区县.Name = "Radio区县"
        Me.Radio区县.Size = New System.Drawing.Size(47, 16)
        Me.Radio区县.TabIndex = 6
        Me.Radio区县.TabStop = True
        Me.Radio区县.Text = "区县"
        Me.Radio区县.UseVisualStyleBackColor = True
        '
        'Radio学校
        '
        Me.Radio学校.AutoSize = True
        Me.Radio学校.Location = New System.Drawing.Point(317, 12)
        Me.Radio学校.Name = "Radio学校"
        Me.Radio学校.Size = New System.Drawing.Size(47, 16)
        Me.Radio学校.TabIndex = 7
        Me.Radio学校.Text = "学校"
        Me.Radio学校.UseVisualStyleBackColor = True
        '
        'CobQuXianORSchool
        '
        Me.CobQuXianORSchool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CobQuXianORSchool.FormattingEnabled = True
        Me.CobQuXianORSchool.Location = New System.Drawing.Point(284, 35)
        Me.CobQuXianORSchool.Name = "CobQuXianORSchool"
        Me.CobQuXianORSchool.Size = New System.Drawing.Size(172, 20)
        Me.CobQuXianORSchool.TabIndex = 8
        '
        'Cob选手类型
        '
        Me.Cob选手类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob选手类型.FormattingEnabled = True
        Me.Cob选手类型.Location = New System.Drawing.Point(376, 9)
        Me.Cob选手类型.Name = "Cob选手类型"
        Me.Cob选手类型.Size = New System.Drawing.Size(80, 20)
        Me.Cob选手类型.TabIndex = 9
        Me.Cob选手类型.Visible = False
        '
        'Cob区县
        '
        Me.Cob区县.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob区县.FormattingEnabled = True
        Me.Cob区县.Location = New System.Drawing.Point(190, 35)
        Me.Cob区县.Name = "Cob区县"
        Me.Cob区县.Size = New System.Drawing.Size(84, 20)
        Me.Cob区县.TabIndex = 10
        Me.Cob区县.Visible = False
        '
        'BaseDataSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 292)
        Me.Controls.Add(Me.Cob区县)
        Me.Controls.Add(Me.Cob选手类型)
        Me.Controls.Add(Me.CobQuXianORSchool)
        Me.Controls.Add(Me.Radio学校)
        Me.Controls.Add(Me.Radio区县)
        Me.Controls.Add(Me.Lab使用单位)
        Me.Controls.Add(Me.BTCheckPWD)
        Me.Controls.Add(Me.TxtPassWord)
        Me.Controls.Add(Me.BTDelAllData)
        Me.Controls.Add(Me.PicBaseDataSet)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BaseDataSet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "基本数据维护"
        CType(Me.PicBaseDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicBaseDataSet As System.Windows.Forms.PictureBox
    Friend WithEvents BTDelAllData As System.Windows.Forms.Button
    Friend WithEvents ToolTipBaseDataSet As System.Windows.Forms.ToolTip
    Friend WithEvents TxtPassWord As System.Windows.Forms.TextBox
    Friend WithEvents BTCheckPWD As System.Windows.Forms.Button
    Friend WithEvents Lab使用单位 As System.Windows.Forms.Label
    Friend WithEvents Radio区县 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio学校 As System.Windows.Forms.RadioButton
    Friend WithEvents CobQuXianORSchool As System.Windows.Forms.ComboBox
    Friend WithEvents Cob选手类型 As System.Windows.Forms.ComboBox
    Friend WithEvents Cob区县 As System.Windows.Forms.ComboBox
End Class
