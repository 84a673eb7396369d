<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangePWD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ChangePWD))
        Me.PicChangePWD = New System.Windows.Forms.PictureBox()
        Me.LabOldPWD = New System.Windows.Forms.Label()
        Me.LabNewPWD = New System.Windows.Forms.Label()
        Me.LabCHECKPWD = New System.Windows.Forms.Label()
        Me.BT保存密码 = New System.Windows.Forms.Button()
        Me.TxtOldPWD = New System.Windows.Forms.TextBox()
        Me.TxtNewPWDOne = New System.Windows.Forms.TextBox()
        Me.TxtNewPWDTwo = New System.Windows.Forms.TextBox()
        Me.Chb显示密码 = New System.Windows.Forms.CheckBox()
        Me.LabCurUser = New System.Windows.Forms.Label()
        Me.PicOLDPWD = New System.Windows.Forms.PictureBox()
        Me.PicChechPWD = New System.Windows.Forms.PictureBox()
        Me.ToolTipChangePWD = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer修改 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PicChangePWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicOLDPWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicChechPWD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PicChangePWD
        '
        Me.PicChangePWD.Image = CType(resources.GetObject("PicChangePWD.Image"), System.Drawing.Image)
        Me.PicChangePWD.Location = New System.Drawing.Point(12, 12)
        Me.PicChangePWD.Name = "PicChangePWD"
        Me.PicChangePWD.Size = New System.Drawing.Size(124, 135)
        Me.PicChangePWD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicChangePWD.TabIndex = 0
        Me.PicChangePWD.TabStop = False
        '
        'LabOldPWD
        '
        Me.LabOldPWD.AutoSize = True
        Me.LabOldPWD.Location = New System.Drawing.Point(172, 62)
        Me.LabOldPWD.Name = "LabOldPWD"
        Me.LabOldPWD.Size = New System.Drawing.Size(53, 12)
        Me.LabOldPWD.TabIndex = 1
        Me.LabOldPWD.Text = "原密码："
        '
        'LabNewPWD
        '
        Me.LabNewPWD.AutoSize = True
        Me.LabNewPWD.Location = New System.Drawing.Point(172, 93)
        Me.LabNewPWD.Name = "LabNewPWD"
        Me.LabNewPWD.Size = New System.Drawing.Size(53, 12)
        Me.LabNewPWD.TabIndex = 2
        Me.LabNewPWD.Text = "新密码："
        '
        'LabCHECKPWD
        '
        Me.LabCHECKPWD.AutoSize = True
        Me.LabCHECKPWD.Location = New System.Drawing.Point(160, 124)
        Me.LabCHECKPWD.Name = "LabCHECKPWD"
        Me.LabCHECKPWD.Size = New System.Drawing.Size(65, 12)
        Me.LabCHECKPWD.TabIndex = 3
        Me.LabCHECKPWD.Text = "确认密码："
        '
        'BT保存密码
        '
        Me.BT保存密码.Enabled = False
        Me.BT保存密码.Location = New System.Drawing.Point(335, 159)
        Me.BT保存密码.Name = "BT保存密码"
        Me.BT保存密码.Size = New System.Drawing.Size(75, 23)
        Me.BT保存密码.TabIndex = 4
        Me.BT保存密码.Text = "修改"
        Me.BT保存密码.UseVisualStyleBackColor = True
        '
        'TxtOldPWD
        '
        Me.TxtOldPWD.Location = New System.Drawing.Point(233, 57)
        Me.TxtOldPWD.MaxLength = 16
        Me.TxtOldPWD.Name = "TxtOldPWD"
        Me.TxtOldPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtOldPWD.Size = New System.Drawing.Size(143, 21)
        Me.TxtOldPWD.TabIndex = 6
        Me.ToolTipChangePWD.SetToolTip(Me.TxtOldPWD, "在此处输入原来的密码")
        '
        'TxtNewPWDOne
        '
        Me.TxtNewPWDOne.Location = New System.Drawing.Point(233, 88)
        Me.TxtNewPWDOne.MaxLength = 16
        Me.TxtNewPWDOne.Name = "TxtNewPWDOne"
        Me.TxtNewPWDOne.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNewPWDOne.Size = New System.Drawing.Size(143, 21)
        Me.TxtNewPWDOne.TabIndex = 7
        Me.ToolTipChangePWD.SetToolTip(Me.TxtNewPWDOne, "输入新密码，最长为16位，不能为空！")
        '
        'TxtNewPWDTwo
        '
        Me.TxtNewPWDTwo.Location = New System.Drawing.Point(233, 119)
        Me.TxtNewPWDTwo.MaxLength = 16
        Me.TxtNewPWDTwo.Name = "TxtNewPWDTwo"
        Me.TxtNewPWDTwo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtNewPWDTwo.Size = New System.Drawing.Size(143, 21)
        Me.TxtNewPWDTwo.TabIndex = 8
        Me.ToolTipChangePWD.SetToolTip(Me.TxtNewPWDTwo, "请再次输入新密码")
        '
        'Chb显示密码
        '
        Me.Chb显示密码.AutoSize = True
        Me.Chb显示密码.Location = New System.Drawing.Point(233, 162)
        Me.Chb显示密码.Name = "Chb显示密码"
        Me.Chb显示密码.Size = New System.Drawing.Size(72, 16)
        Me.Chb显示密码.TabIndex = 9
        Me.Chb显示密码.Text = "显示密码"
        Me.ToolTipChangePWD.SetToolTip(Me.Chb显示密码, "显示/不显示密码内容")
        Me.Chb显示密码.UseVisualStyleBackColor = True
        '
        'LabCurUser
        '
        Me.LabCurUser.AutoSize = True
        Me.LabCurUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabCurUser.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabCurUser.Location = New System.Drawing.Point(141, 23)
        Me.LabCurUser.Name = "LabCurUser"
        Me.LabCurUser.Size = New System.Drawing.Size(0, 20)
        Me.LabCurUser.TabIndex = 10
        '
        'PicOLDPWD
        '
        Me.PicOLDPWD.Image = CType(resources.GetObject("PicOLDPWD.Image"), System.Drawing.Image)
        Me.PicOLDPWD.Location = New System.Drawing.Point(382, 56)
        Me.PicOLDPWD.Name = "PicOLDPWD"
        Me.PicOLDPWD.Size = New System.Drawing.Size(19, 22)
        Me.PicOLDPWD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicOLDPWD.TabIndex = 11
        Me.PicOLDPWD.TabStop = False
        Me.PicOLDPWD.Visible = False
        '
        'PicChechPWD
        '
        Me.PicChechPWD.Image = CType(resources.GetObject("PicChechPWD.Image"), System.Drawing.Image)
        Me.PicChechPWD.Location = New System.Drawing.Point(382, 118)
        Me.PicChechPWD.Name = "PicChechPWD"
        Me.PicChechPWD.Size = New System.Drawing.Size(19, 22)
        Me.PicChechPWD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicChechPWD.TabIndex = 12
        Me.PicChechPWD.TabStop = False
        Me.PicChechPWD.Visible = False
        '
        'ToolTipChangePWD
        '
        Me.ToolTipChangePWD.AutomaticDelay = 200
        Me.ToolTipChangePWD.AutoPopDelay = 8000
        Me.ToolTipChangePWD.InitialDelay = 200
        Me.ToolTipChangePWD.IsBalloon = True
        Me.ToolTipChangePWD.ReshowDelay = 40
        Me.ToolTipChangePWD.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipChangePWD.ToolTipTitle = "操作提示："
        '
        'Timer修改
        '
        '
        'ChangePWD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(429, 201)
        Me.Controls.Add(Me.PicChechPWD)
        Me.Controls.Add(Me.PicOLDPWD)
        Me.Controls.Add(Me.LabCurUser)
        Me.Controls.Add(Me.Chb显示密码)
        Me.Controls.Add(Me.TxtNewPWDTwo)
        Me.Controls.Add(Me.TxtNewPWDOne)
        Me.Controls.Add(Me.TxtOldPWD)
        Me.Controls.Add(Me.BT保存密码)
        Me.Controls.Add(Me.LabCHECKPWD)
        Me.Controls.Add(Me.LabNewPWD)
        Me.Controls.Add(Me.LabOldPWD)
        Me.Controls.Add(Me.PicChangePWD)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ChangePWD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ChangePWD"
        CType(Me.PicChangePWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicOLDPWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicChechPWD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PicChangePWD As System.Windows.Forms.PictureBox
    Friend WithEvents LabOldPWD As System.Windows.Forms.Label
    Friend WithEvents LabNewPWD As System.Windows.Forms.Label
    Friend WithEvents LabCHECKPWD As System.Windows.Forms.Label
    Friend WithEvents BT保存密码 As System.Windows.Forms.Button
    Friend WithEvents TxtOldPWD As System.Windows.Forms.TextBox
    Friend WithEvents TxtNewPWDOne As System.Windows.Forms.TextBox
    Friend WithEvents TxtNewPWDTwo As System.Windows.Forms.TextBox
    Friend WithEvents Chb显示密码 As System.Windows.Forms.CheckBox
    Friend WithEvents LabCurUser As System.Windows.Forms.Label
    Friend WithEvents PicOLDPWD As System.Windows.Forms.PictureBox
    Friend WithEvents PicChechPWD As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTipChangePWD As System.Windows.Forms.ToolTip
    Friend WithEvents Timer修改 As Timer
End Class
