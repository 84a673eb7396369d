<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintAthReg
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintAthReg))
        Me.ChlPringList = New System.Windows.Forms.CheckedListBox()
        Me.BT预览 = New System.Windows.Forms.Button()
        Me.BT打印 = New System.Windows.Forms.Button()
        Me.Cob注册项目 = New System.Windows.Forms.ComboBox()
        Me.RadioAllData = New System.Windows.Forms.RadioButton()
        Me.RadioNoPrint = New System.Windows.Forms.RadioButton()
        Me.RadioOverPrint = New System.Windows.Forms.RadioButton()
        Me.Radio注册项目 = New System.Windows.Forms.RadioButton()
        Me.Radio选手类型 = New System.Windows.Forms.RadioButton()
        Me.Cob选手类型 = New System.Windows.Forms.ComboBox()
        Me.BT制证人 = New System.Windows.Forms.Button()
        Me.Cob用户列表 = New System.Windows.Forms.ComboBox()
        Me.Txt密码 = New System.Windows.Forms.TextBox()
        Me.ToolTipPrintAthReg = New System.Windows.Forms.ToolTip(Me.components)
        Me.ImageListYear = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'ChlPringList
        '
        Me.ChlPringList.FormattingEnabled = True
        Me.ChlPringList.Location = New System.Drawing.Point(12, 44)
        Me.ChlPringList.Name = "ChlPringList"
        Me.ChlPringList.Size = New System.Drawing.Size(390, 308)
        Me.ChlPringList.TabIndex = 0
        '
        'BT预览
        '
        Me.BT预览.Location = New System.Drawing.Point(418, 331)
        Me.BT预览.Name = "BT预览"
        Me.BT预览.Size = New System.Drawing.Size(75, 23)
        Me.BT预览.TabIndex = 1
        Me.BT预览.Text = "预览"
        Me.BT预览.UseVisualStyleBackColor = True
        '
        'BT打印
        '
        Me.BT打印.Location = New System.Drawing.Point(501, 331)
        Me.BT打印.Name = "BT打印"
        Me.BT打印.Size = New System.Drawing.Size(75, 23)
        Me.BT打印.TabIndex = 2
        Me.BT打印.Text = "打印"
        Me.BT打印.UseVisualStyleBackColor = True
        '
        'Cob注册项目
        '
        Me.Cob注册项目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob注册项目.Enabled = False
        Me.Cob注册项目.FormattingEnabled = True
        Me.Cob注册项目.Location = New System.Drawing.Point(434, 100)
        Me.Cob注册项目.Name = "Cob注册项目"
        Me.Cob注册项目.Size = New System.Drawing.Size(142, 20)
        Me.Cob注册项目.TabIndex = 3
        '
        'RadioAllData
        '
        Me.RadioAllData.AutoSize = True
        Me.RadioAllData.Location = New System.Drawing.Point(418, 12)
        Me.RadioAllData.Name = "RadioAllData"
        Me.RadioAllData.Size = New System.Drawing.Size(143, 16)
        Me.RadioAllData.TabIndex = 4
        Me.RadioAllData.TabStop = True
        Me.RadioAllData.Text = "显示所有注册人员信息"
        Me.RadioAllData.UseVisualStyleBackColor = True
        '
        'RadioNoPrint
        '
        Me.RadioNoPrint.AutoSize = True
        Me.RadioNoPrint.Location = New System.Drawing.Point(418, 34)
        Me.RadioNoPrint.Name = "RadioNoPrint"
        Me.RadioNoPrint.Size = New System.Drawing.Size(131, 16)
        Me.RadioNoPrint.TabIndex = 5
        Me.RadioNoPrint.TabStop = True
        Me.RadioNoPrint.Text = "未打印注册证的信息"
        Me.RadioNoPrint.UseVisualStyleBackColor = True
        '
        'RadioOverPrint
        '
        Me.RadioOverPrint.AutoSize = True
        Me.RadioOverPrint.Location = New System.Drawing.Point(418, 56)
        Me.RadioOverPrint.Name = "RadioOverPrint"
        Me.RadioOverPrint.Size = New System.Drawing.Size(131, 16)
        Me.RadioOverPrint.TabIndex = 6
        Me.RadioOverPrint.TabStop = True
        Me.RadioOverPrint.Text = "已打印注册证的信息"
        Me.RadioOverPrint.UseVisualStyleBackColor = True
        '
        'Radio注册项目
        '
        Me.Radio注册项目.AutoSize = True
        Me.Radio注册项目.Location = New System.Drawing.Point(418, 78)
        Me.Radio注册项目.Name = "Radio注册项目"
        Me.Radio注册项目.Size = New System.Drawing.Size(107, 16)
        Me.Radio注册项目.TabIndex = 7
        Me.Radio注册项目.TabStop = True
        Me.Radio注册项目.Text = "按运动项目显示"
        Me.Radio注册项目.UseVisualStyleBackColor = True
        '
        'Radio选手类型
        '
        Me.Radio选手类型.AutoSize = True
        Me.Radio选手类型.Location = New System.Drawing.Point(418, 128)
        Me.Radio选手类型.Name = "Radio选手类型"
        Me.Radio选手类型.Size = New System.Drawing.Size(119, 16)
        Me.Radio选手类型.TabIndex = 8
        Me.Radio选手类型.TabStop = True
        Me.Radio选手类型.Text = "按运动员类型显示"
        Me.Radio选手类型.UseVisualStyleBackColor = True
        '
        'Cob选手类型
        '
        Me.Cob选手类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob选手类型.Enabled = False
        Me.Cob选手类型.FormattingEnabled = True
        Me.Cob选手类型.Location = New System.Drawing.Point(434, 150)
        Me.Cob选手类型.Name = "Cob选手类型"
        Me.Cob选手类型.Size = New System.Drawing.Size(142, 20)
        Me.Cob选手类型.TabIndex = 9
        '
        'BT制证人
        '
        Me.BT制证人.Location = New System.Drawing.Point(12, 9)
        Me.BT制证人.Name = "BT制证人"
        Me.BT制证人.Size = New System.Drawing.Size(110, 23)
        Me.BT制证人.TabIndex = 10
        Me.BT制证人.Text = "点击修改制证人"
        Me.ToolTipPrintAthReg.SetToolTip(Me.BT制证人, "点击此按钮修改制证人")
        Me.BT制证人.UseVisualStyleBackColor = True
        '
        'Cob用户列表
        '
        Me.Cob用户列表.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob用户列表.FormattingEnabled = True
        Me.Cob用户列表.Location = New System.Drawing.Point(130, 11)
        Me.Cob用户列表.Name = "Cob用户列表"
        Me.Cob用户列表.Size = New System.Drawing.Size(127, 20)
        Me.Cob用户列表.TabIndex = 11
        Me.Cob用户列表.Visible = False
        '
        'Txt密码
        '
        Me.Txt密码.Location = New System.Drawing.Point(265, 11)
        Me.Txt密码.MaxLength = 16
        Me.Txt密码.Name = "Txt密码"
        Me.Txt密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt密码.Size = New System.Drawing.Size(137, 21)
        Me.Txt密码.TabIndex = 12
        Me.Txt密码.Visible = False
        '
        'ToolTipPrintAthReg
        '
        Me.ToolTipPrintAthReg.AutomaticDelay = 200
        Me.ToolTipPrintAthReg.AutoPopDelay = 8000
        Me.ToolTipPrintAthReg.InitialDelay = 200
        Me.ToolTipPrintAthReg.IsBalloon = True
        Me.ToolTipPrintAthReg.ReshowDelay = 40
        Me.ToolTipPrintAthReg.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipPrintAthReg.ToolTipTitle = "提示信息："
        '
        'ImageListYear
        '
        Me.ImageListYear.ImageStream = CType(resources.GetObject("ImageListYear.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListYear.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListYear.Images.SetKeyName(0, "2009.png")
        Me.ImageListYear.Images.SetKeyName(1, "2010.png")
        Me.ImageListYear.Images.SetKeyName(2, "2011.png")
        Me.ImageListYear.Images.SetKeyName(3, "2012.png")
        Me.ImageListYear.Images.SetKeyName(4, "2013.png")
        '
        'PrintAthReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(588, 366)
        Me.Controls.Add(Me.Txt密码)
        Me.Controls.Add(Me.Cob用户列表)
        Me.Controls.Add(Me.BT制证人)
        Me.Controls.Add(Me.Cob选手类型)
        Me.Controls.Add(Me.Radio选手类型)
        Me.Controls.Add(Me.Radio注册项目)
        Me.Controls.Add(Me.RadioOverPrint)
        Me.Controls.Add(Me.RadioNoPrint)
        Me.Controls.Add(Me.RadioAllData)
        Me.Controls.Add(Me.Cob注册项目)
        Me.Controls.Add(Me.BT打印)
        Me.Controls.Add(Me.BT预览)
        Me.Controls.Add(Me.ChlPringList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrintAthReg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "打印运动员注册证"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChlPringList As System.Windows.Forms.CheckedListBox
    Friend WithEvents BT预览 As System.Windows.Forms.Button
    Friend WithEvents BT打印 As System.Windows.Forms.Button
    Friend WithEvents Cob注册项目 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioAllData As System.Windows.Forms.RadioButton
    Friend WithEvents RadioNoPrint As System.Windows.Forms.RadioButton
    Friend WithEvents RadioOverPrint As System.Windows.Forms.RadioButton
    Friend WithEvents Radio注册项目 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio选手类型 As System.Windows.Forms.RadioButton
    Friend WithEvents Cob选手类型 As System.Windows.Forms.ComboBox
    Friend WithEvents BT制证人 As System.Windows.Forms.Button
    Friend WithEvents Cob用户列表 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt密码 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTipPrintAthReg As System.Windows.Forms.ToolTip
    Friend WithEvents ImageListYear As System.Windows.Forms.ImageList
End Class
