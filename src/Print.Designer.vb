<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Print
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Print))
        Me.PicPrint = New System.Windows.Forms.PictureBox()
        Me.GrpSetPrint = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DTPEnd = New System.Windows.Forms.DateTimePicker()
        Me.DTPBegin = New System.Windows.Forms.DateTimePicker()
        Me.Chb申请时间 = New System.Windows.Forms.CheckBox()
        Me.Cob学生类型 = New System.Windows.Forms.ComboBox()
        Me.Chb学生类型 = New System.Windows.Forms.CheckBox()
        Me.Cob注册项目 = New System.Windows.Forms.ComboBox()
        Me.Chb分项设置 = New System.Windows.Forms.CheckBox()
        Me.Radio汇总表 = New System.Windows.Forms.RadioButton()
        Me.BT预览 = New System.Windows.Forms.Button()
        Me.BT打印 = New System.Windows.Forms.Button()
        Me.ToolTipPrint = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.PicPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpSetPrint.SuspendLayout()
        Me.SuspendLayout()
        '
        'PicPrint
        '
        Me.PicPrint.Image = CType(resources.GetObject("PicPrint.Image"), System.Drawing.Image)
        Me.PicPrint.Location = New System.Drawing.Point(12, 12)
        Me.PicPrint.Name = "PicPrint"
        Me.PicPrint.Size = New System.Drawing.Size(230, 202)
        Me.PicPrint.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicPrint.TabIndex = 0
        Me.PicPrint.TabStop = False
        '
        'GrpSetPrint
        '
        Me.GrpSetPrint.Controls.Add(Me.Label1)
        Me.GrpSetPrint.Controls.Add(Me.DTPEnd)
        Me.GrpSetPrint.Controls.Add(Me.DTPBegin)
        Me.GrpSetPrint.Controls.Add(Me.Chb申请时间)
        Me.GrpSetPrint.Controls.Add(Me.Cob学生类型)
        Me.GrpSetPrint.Controls.Add(Me.Chb学生类型)
        Me.GrpSetPrint.Controls.Add(Me.Cob注册项目)
        Me.GrpSetPrint.Controls.Add(Me.Chb分项设置)
        Me.GrpSetPrint.Controls.Add(Me.Radio汇总表)
        Me.GrpSetPrint.Location = New System.Drawing.Point(248, 12)
        Me.GrpSetPrint.Name = "GrpSetPrint"
        Me.GrpSetPrint.Size = New System.Drawing.Size(315, 202)
        Me.GrpSetPrint.TabIndex = 1
        Me.GrpSetPrint.TabStop = False
        Me.GrpSetPrint.Text = " 打印设置 "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(149, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "至"
        '
        'DTPEnd
        '
        Me.DTPEnd.Enabled = False
        Me.DTPEnd.Location = New System.Drawing.Point(172, 109)
        Me.DTPEnd.Name = "DTPEnd"
        Me.DTPEnd.Size = New System.Drawing.Size(122, 21)
        Me.DTPEnd.TabIndex = 7
        '
        'DTPBegin
        '
        Me.DTPBegin.Enabled = False
        Me.DTPBegin.Location = New System.Drawing.Point(21, 109)
        Me.DTPBegin.Name = "DTPBegin"
        Me.DTPBegin.Size = New System.Drawing.Size(122, 21)
        Me.DTPBegin.TabIndex = 6
        '
        'Chb申请时间
        '
        Me.Chb申请时间.AutoSize = True
        Me.Chb申请时间.Location = New System.Drawing.Point(21, 90)
        Me.Chb申请时间.Name = "Chb申请时间"
        Me.Chb申请时间.Size = New System.Drawing.Size(84, 16)
        Me.Chb申请时间.TabIndex = 5
        Me.Chb申请时间.Text = "按时间打印"
        Me.ToolTipPrint.SetToolTip(Me.Chb申请时间, "勾选此项设定需要打印的日期范围")
        Me.Chb申请时间.UseVisualStyleBackColor = True
        '
        'Cob学生类型
        '
        Me.Cob学生类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob学生类型.Enabled = False
        Me.Cob学生类型.FormattingEnabled = True
        Me.Cob学生类型.Location = New System.Drawing.Point(187, 65)
        Me.Cob学生类型.Name = "Cob学生类型"
        Me.Cob学生类型.Size = New System.Drawing.Size(107, 20)
        Me.Cob学生类型.TabIndex = 4
        '
        'Chb学生类型
        '
        Me.Chb学生类型.AutoSize = True
        Me.Chb学生类型.Location = New System.Drawing.Point(187, 47)
        Me.Chb学生类型.Name = "Chb学生类型"
        Me.Chb学生类型.Size = New System.Drawing.Size(84, 16)
        Me.Chb学生类型.TabIndex = 3
        Me.Chb学生类型.Text = "按类型打印"
        Me.ToolTipPrint.SetToolTip(Me.Chb学生类型, "勾选此项选择要打印选手的类型")
        Me.Chb学生类型.UseVisualStyleBackColor = True
        '
        'Cob注册项目
        '
        Me.Cob注册项目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob注册项目.Enabled = False
        Me.Cob注册项目.FormattingEnabled = True
        Me.Cob注册项目.Location = New System.Drawing.Point(21, 65)
        Me.Cob注册项目.Name = "Cob注册项目"
        Me.Cob注册项目.Size = New System.Drawing.Size(107, 20)
        Me.Cob注册项目.TabIndex = 2
        '
        'Chb分项设置
        '
        Me.Chb分项设置.AutoSize = True
        Me.Chb分项设置.Location = New System.Drawing.Point(21, 47)
        Me.Chb分项设置.Name = "Chb分项设置"
        Me.Chb分项设置.Size = New System.Drawing.Size(84, 16)
        Me.Chb分项设置.TabIndex = 1
        Me.Chb分项设置.Text = "按项目打印"
        Me.ToolTipPrint.SetToolTip(Me.Chb分项设置, "勾选此项指定要打印的项目类型")
        Me.Chb分项设置.UseVisualStyleBackColor = True
        '
        'Radio汇总表
        '
        Me.Radio汇总表.AutoSize = True
        Me.Radio汇总表.Location = New System.Drawing.Point(24, 23)
        Me.Radio汇总表.Name = "Radio汇总表"
        Me.Radio汇总表.Size = New System.Drawing.Size(107, 16)
        Me.Radio汇总表.TabIndex = 0
        Me.Radio汇总表.TabStop = True
        Me.Radio汇总表.Text = "打印上报汇总表"
        Me.Radio汇总表.UseVisualStyleBackColor = True
        '
        'BT预览
        '
        Me.BT预览.Location = New System.Drawing.Point(407, 231)
        Me.BT预览.Name = "BT预览"
        Me.BT预览.Size = New System.Drawing.Size(75, 23)
        Me.BT预览.TabIndex = 2
        Me.BT预览.Text = "打印预览"
        Me.BT预览.UseVisualStyleBackColor = True
        '
        'BT打印
        '
        Me.BT打印.Location = New System.Drawing.Point(488, 231)
        Me.BT打印.Name = "BT打印"
        Me.BT打印.Size = New System.Drawing.Size(75, 23)
        Me.BT打印.TabIndex = 3
        Me.BT打印.Text = "打印"
        Me.BT打印.UseVisualStyleBackColor = True
        '
        'ToolTipPrint
        '
        Me.ToolTipPrint.AutomaticDelay = 200
        Me.ToolTipPrint.AutoPopDelay = 8000
        Me.ToolTipPrint.InitialDelay = 200
        Me.ToolTipPrint.ReshowDelay = 40
        Me.ToolTipPrint.StripAmpersands = True
        Me.ToolTipPrint.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipPrint.ToolTipTitle = "操作提示："
        '
        'Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(575, 268)
        Me.Controls.Add(Me.BT打印)
        Me.Controls.Add(Me.BT预览)
        Me.Controls.Add(Me.GrpSetPrint)
        Me.Controls.Add(Me.PicPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "报表打印"
        CType(Me.PicPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpSetPrint.ResumeLayout(False)
        Me.GrpSetPrint.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PicPrint As System.Windows.Forms.PictureBox
    Friend WithEvents GrpSetPrint As System.Windows.Forms.GroupBox
    Friend WithEvents Radio汇总表 As System.Windows.Forms.RadioButton
    Friend WithEvents BT预览 As System.Windows.Forms.Button
    Friend WithEvents BT打印 As System.Windows.Forms.Button
    Friend WithEvents Cob注册项目 As System.Windows.Forms.ComboBox
    Friend WithEvents Chb分项设置 As System.Windows.Forms.CheckBox
    Friend WithEvents Cob学生类型 As System.Windows.Forms.ComboBox
    Friend WithEvents Chb学生类型 As System.Windows.Forms.CheckBox
    Friend WithEvents DTPBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents Chb申请时间 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DTPEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents ToolTipPrint As System.Windows.Forms.ToolTip
End Class
