<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataCal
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataCal))
        Me.Pic数据统计 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lab所有记录数 = New System.Windows.Forms.Label
        Me.Lab待审核记录数 = New System.Windows.Forms.Label
        Me.Lab通过审核记录数 = New System.Windows.Forms.Label
        Me.Lab待核实记录数 = New System.Windows.Forms.Label
        Me.Lab已经注册记录数 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Cob区县 = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Cob选手类型 = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Cob学校 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Cob注册项目 = New System.Windows.Forms.ComboBox
        Me.ChbQuXian = New System.Windows.Forms.CheckBox
        Me.ChbAthType = New System.Windows.Forms.CheckBox
        Me.ChbSchool = New System.Windows.Forms.CheckBox
        Me.ChbAthItem = New System.Windows.Forms.CheckBox
        Me.LabTJResult = New System.Windows.Forms.Label
        CType(Me.Pic数据统计, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Pic数据统计
        '
        Me.Pic数据统计.Image = CType(resources.GetObject("Pic数据统计.Image"), System.Drawing.Image)
        Me.Pic数据统计.Location = New System.Drawing.Point(12, 12)
        Me.Pic数据统计.Name = "Pic数据统计"
        Me.Pic数据统计.Size = New System.Drawing.Size(130, 141)
        Me.Pic数据统计.TabIndex = 0
        Me.Pic数据统计.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(165, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "数据统计结果："
        '
        'Lab所有记录数
        '
        Me.Lab所有记录数.AutoSize = True
        Me.Lab所有记录数.Location = New System.Drawing.Point(215, 35)
        Me.Lab所有记录数.Name = "Lab所有记录数"
        Me.Lab所有记录数.Size = New System.Drawing.Size(149, 12)
        Me.Lab所有记录数.TabIndex = 2
        Me.Lab所有记录数.Text = "当前数据库中所有记录数："
        '
        'Lab待审核记录数
        '
        Me.Lab待审核记录数.AutoSize = True
        Me.Lab待审核记录数.Location = New System.Drawing.Point(203, 59)
        Me.Lab待审核记录数.Name = "Lab待审核记录数"
        Me.Lab待审核记录数.Size = New System.Drawing.Size(161, 12)
        Me.Lab待审核记录数.TabIndex = 3
        Me.Lab待审核记录数.Text = "当前数据库中待审核记录数："
        '
        'Lab通过审核记录数
        '
        Me.Lab通过审核记录数.AutoSize = True
        Me.Lab通过审核记录数.Location = New System.Drawing.Point(191, 83)
        Me.Lab通过审核记录数.Name = "Lab通过审核记录数"
        Me.Lab通过审核记录数.Size = New System.Drawing.Size(173, 12)
        Me.Lab通过审核记录数.TabIndex = 4
        Me.Lab通过审核记录数.Text = "当前数据库中通过审核记录数："
        '
        'Lab待核实记录数
        '
        Me.Lab待核实记录数.AutoSize = True
        Me.Lab待核实记录数.Location = New System.Drawing.Point(167, 107)
        Me.Lab待核实记录数.Name = "Lab待核实记录数"
        Me.Lab待核实记录数.Size = New System.Drawing.Size(197, 12)
        Me.Lab待核实记录数.TabIndex = 5
        Me.Lab待核实记录数.Text = "当前数据库中已注册待核实记录数："
        '
        'Lab已经注册记录数
        '
        Me.Lab已经注册记录数.AutoSize = True
        Me.Lab已经注册记录数.Location = New System.Drawing.Point(191, 131)
        Me.Lab已经注册记录数.Name = "Lab已经注册记录数"
        Me.Lab已经注册记录数.Size = New System.Drawing.Size(173, 12)
        Me.Lab已经注册记录数.TabIndex = 6
        Me.Lab已经注册记录数.Text = "当前数据库中已经注册记录数："
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabTJResult)
        Me.GroupBox1.Controls.Add(Me.ChbAthItem)
        Me.GroupBox1.Controls.Add(Me.ChbSchool)
        Me.GroupBox1.Controls.Add(Me.ChbAthType)
        Me.GroupBox1.Controls.Add(Me.ChbQuXian)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Cob注册项目)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Cob学校)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Cob选手类型)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Cob区县)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 159)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(470, 131)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " 分项统计 "
        '
        'Cob区县
        '
        Me.Cob区县.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob区县.Enabled = False
        Me.Cob区县.FormattingEnabled = True
        Me.Cob区县.Location = New System.Drawing.Point(131, 18)
        Me.Cob区县.Name = "Cob区县"
        Me.Cob区县.Size = New System.Drawing.Size(142, 20)
        Me.Cob区县.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(57, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 12)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "按区县统计"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(33, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "按选手类型统计"
        '
        'Cob选手类型
        '
        Me.Cob选手类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob选手类型.Enabled = False
        Me.Cob选手类型.FormattingEnabled = True
        Me.Cob选手类型.Location = New System.Drawing.Point(131, 45)
        Me.Cob选手类型.Name = "Cob选手类型"
        Me.Cob选手类型.Size = New System.Drawing.Size(142, 20)
        Me.Cob选手类型.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(57, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "按学校统计"
        '
        'Cob学校
        '
        Me.Cob学校.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob学校.Enabled = False
        Me.Cob学校.FormattingEnabled = True
        Me.Cob学校.Location = New System.Drawing.Point(131, 72)
        Me.Cob学校.Name = "Cob学校"
        Me.Cob学校.Size = New System.Drawing.Size(142, 20)
        Me.Cob学校.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 102)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(89, 12)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "按注册项目统计"
        '
        'Cob注册项目
        '
        Me.Cob注册项目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob注册项目.Enabled = False
        Me.Cob注册项目.FormattingEnabled = True
        Me.Cob注册项目.Location = New System.Drawing.Point(131, 99)
        Me.Cob注册项目.Name = "Cob注册项目"
        Me.Cob注册项目.Size = New System.Drawing.Size(142, 20)
        Me.Cob注册项目.TabIndex = 6
        '
        'ChbQuXian
        '
        Me.ChbQuXian.AutoSize = True
        Me.ChbQuXian.Location = New System.Drawing.Point(6, 21)
        Me.ChbQuXian.Name = "ChbQuXian"
        Me.ChbQuXian.Size = New System.Drawing.Size(15, 14)
        Me.ChbQuXian.TabIndex = 8
        Me.ChbQuXian.UseVisualStyleBackColor = True
        '
        'ChbAthType
        '
        Me.ChbAthType.AutoSize = True
        Me.ChbAthType.Location = New System.Drawing.Point(6, 48)
        Me.ChbAthType.Name = "ChbAthType"
        Me.ChbAthType.Size = New System.Drawing.Size(15, 14)
        Me.ChbAthType.TabIndex = 9
        Me.ChbAthType.UseVisualStyleBackColor = True
        '
        'ChbSchool
        '
        Me.ChbSchool.AutoSize = True
        Me.ChbSchool.Location = New System.Drawing.Point(6, 75)
        Me.ChbSchool.Name = "ChbSchool"
        Me.ChbSchool.Size = New System.Drawing.Size(15, 14)
        Me.ChbSchool.TabIndex = 10
        Me.ChbSchool.UseVisualStyleBackColor = True
        '
        'ChbAthItem
        '
        Me.ChbAthItem.AutoSize = True
        Me.ChbAthItem.Location = New System.Drawing.Point(6, 102)
        Me.ChbAthItem.Name = "ChbAthItem"
        Me.ChbAthItem.Size = New System.Drawing.Size(15, 14)
        Me.ChbAthItem.TabIndex = 11
        Me.ChbAthItem.UseVisualStyleBackColor = True
        '
        'LabTJResult
        '
        Me.LabTJResult.Location = New System.Drawing.Point(290, 18)
        Me.LabTJResult.Name = "LabTJResult"
        Me.LabTJResult.Size = New System.Drawing.Size(165, 104)
        Me.LabTJResult.TabIndex = 12
        '
        'DataCal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 302)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Lab已经注册记录数)
        Me.Controls.Add(Me.Lab待核实记录数)
        Me.Controls.Add(Me.Lab通过审核记录数)
        Me.Controls.Add(Me.Lab待审核记录数)
        Me.Controls.Add(Me.Lab所有记录数)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Pic数据统计)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DataCal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "数据统计"
        CType(Me.Pic数据统计, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Pic数据统计 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lab所有记录数 As System.Windows.Forms.Label
    Friend WithEvents Lab待审核记录数 As System.Windows.Forms.Label
    Friend WithEvents Lab通过审核记录数 As System.Windows.Forms.Label
    Friend WithEvents Lab待核实记录数 As System.Windows.Forms.Label
    Friend WithEvents Lab已经注册记录数 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Cob区县 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Cob注册项目 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cob学校 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Cob选手类型 As System.Windows.Forms.ComboBox
    Friend WithEvents ChbSchool As System.Windows.Forms.CheckBox
    Friend WithEvents ChbAthType As System.Windows.Forms.CheckBox
    Friend WithEvents ChbQuXian As System.Windows.Forms.CheckBox
    Friend WithEvents ChbAthItem As System.Windows.Forms.CheckBox
    Friend WithEvents LabTJResult As System.Windows.Forms.Label
End Class
