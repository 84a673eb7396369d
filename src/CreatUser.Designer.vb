<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CreatUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CreatUser))
        Me.LabUserName = New System.Windows.Forms.Label
        Me.TxtUserName = New System.Windows.Forms.TextBox
        Me.TxtPassWord1 = New System.Windows.Forms.TextBox
        Me.LabPassWord = New System.Windows.Forms.Label
        Me.TxtPassWord2 = New System.Windows.Forms.TextBox
        Me.BT保存 = New System.Windows.Forms.Button
        Me.BT退出 = New System.Windows.Forms.Button
        Me.CHB密码保护 = New System.Windows.Forms.CheckBox
        Me.CBQuestion1 = New System.Windows.Forms.ComboBox
        Me.CBQuestion3 = New System.Windows.Forms.ComboBox
        Me.CBQuestion2 = New System.Windows.Forms.ComboBox
        Me.TxtAnswer1 = New System.Windows.Forms.TextBox
        Me.TxtAnswer2 = New System.Windows.Forms.TextBox
        Me.TxtAnswer3 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabUserNameError = New System.Windows.Forms.Label
        Me.PBPassword = New System.Windows.Forms.PictureBox
        Me.PBUserName = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabPassWordError = New System.Windows.Forms.Label
        CType(Me.PBPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabUserName
        '
        Me.LabUserName.AutoSize = True
        Me.LabUserName.Location = New System.Drawing.Point(139, 12)
        Me.LabUserName.Name = "LabUserName"
        Me.LabUserName.Size = New System.Drawing.Size(65, 12)
        Me.LabUserName.TabIndex = 1
        Me.LabUserName.Text = "新用户名："
        '
        'TxtUserName
        '
        Me.TxtUserName.Location = New System.Drawing.Point(141, 31)
        Me.TxtUserName.MaxLength = 16
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(246, 21)
        Me.TxtUserName.TabIndex = 2
        Me.TxtUserName.Text = "用户名最长为16个字符"
        '
        'TxtPassWord1
        '
        Me.TxtPassWord1.Location = New System.Drawing.Point(141, 76)
        Me.TxtPassWord1.MaxLength = 16
        Me.TxtPassWord1.Name = "TxtPassWord1"
        Me.TxtPassWord1.Size = New System.Drawing.Size(246, 21)
        Me.TxtPassWord1.TabIndex = 4
        Me.TxtPassWord1.Text = "密码最长为16个字符"
        '
        'LabPassWord
        '
        Me.LabPassWord.AutoSize = True
        Me.LabPassWord.Location = New System.Drawing.Point(139, 57)
        Me.LabPassWord.Name = "LabPassWord"
        Me.LabPassWord.Size = New System.Drawing.Size(41, 12)
        Me.LabPassWord.TabIndex = 3
        Me.LabPassWord.Text = "密码："
        '
        'TxtPassWord2
        '
        Me.TxtPassWord2.Location = New System.Drawing.Point(141, 103)
        Me.TxtPassWord2.MaxLength = 16
        Me.TxtPassWord2.Name = "TxtPassWord2"
        Me.TxtPassWord2.Size = New System.Drawing.Size(246, 21)
        Me.TxtPassWord2.TabIndex = 5
        Me.TxtPassWord2.Text = "请确认密码"
        '
        'BT保存
        '
        Me.BT保存.Enabled = False
        Me.BT保存.Location = New System.Drawing.Point(455, 57)
        Me.BT保存.Name = "BT保存"
        Me.BT保存.Size = New System.Drawing.Size(75, 23)
        Me.BT保存.TabIndex = 8
        Me.BT保存.Text = "保存用户"
        Me.BT保存.UseVisualStyleBackColor = True
        '
        'BT退出
        '
        Me.BT退出.Location = New System.Drawing.Point(455, 95)
        Me.BT退出.Name = "BT退出"
        Me.BT退出.Size = New System.Drawing.Size(75, 23)
        Me.BT退出.TabIndex = 9
        Me.BT退出.Text = "退出"
        Me.BT退出.UseVisualStyleBackColor = True
        '
        'CHB密码保护
        '
        Me.CHB密码保护.AutoSize = True
        Me.CHB密码保护.Location = New System.Drawing.Point(455, 18)
        Me.CHB密码保护.Name = "CHB密码保护"
        Me.CHB密码保护.Size = New System.Drawing.Size(72, 16)
        Me.CHB密码保护.TabIndex = 10
        Me.CHB密码保护.Text = "密码保护"
        Me.CHB密码保护.UseVisualStyleBackColor = True
        '
        'CBQuestion1
        '
        Me.CBQuestion1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBQuestion1.Enabled = False
        Me.CBQuestion1.FormattingEnabled = True
        Me.CBQuestion1.Location = New System.Drawing.Point(138, 159)
        Me.CBQuestion1.Name = "CBQuestion1"
        Me.CBQuestion1.Size = New System.Drawing.Size(351, 20)
        Me.CBQuestion1.TabIndex = 11
        '
        'CBQuestion3
        '
        Me.CBQuestion3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBQuestion3.Enabled = False
        Me.CBQuestion3.FormattingEnabled = True
        Me.CBQuestion3.Location = New System.Drawing.Point(138, 257)
        Me.CBQuestion3.Name = "CBQuestion3"
        Me.CBQuestion3.Size = New System.Drawing.Size(351, 20)
        Me.CBQuestion3.TabIndex = 12
        '
        'CBQuestion2
        '
        Me.CBQuestion2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBQuestion2.Enabled = False
        Me.CBQuestion2.FormattingEnabled = True
        Me.CBQuestion2.Location = New System.Drawing.Point(138, 208)
        Me.CBQuestion2.Name = "CBQuestion2"
        Me.CBQuestion2.Size = New System.Drawing.Size(351, 20)
        Me.CBQuestion2.TabIndex = 13
        '
        'TxtAnswer1
        '
        Me.TxtAnswer1.Enabled = False
        Me.TxtAnswer1.Location = New System.Drawing.Point(138, 183)
        Me.TxtAnswer1.Name = "TxtAnswer1"
        Me.TxtAnswer1.Size = New System.Drawing.Size(351, 21)
        Me.TxtAnswer1.TabIndex = 14
        '
        'TxtAnswer2
        '
        Me.TxtAnswer2.Enabled = False
        Me.TxtAnswer2.Location = New System.Drawing.Point(138, 232)
        Me.TxtAnswer2.Name = "TxtAnswer2"
        Me.TxtAnswer2.Size = New System.Drawing.Size(351, 21)
        Me.TxtAnswer2.TabIndex = 15
        '
        'TxtAnswer3
        '
        Me.TxtAnswer3.Enabled = False
        Me.TxtAnswer3.Location = New System.Drawing.Point(138, 281)
        Me.TxtAnswer3.Name = "TxtAnswer3"
        Me.TxtAnswer3.Size = New System.Drawing.Size(351, 21)
        Me.TxtAnswer3.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(49, 162)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 12)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "密码保护问题1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(49, 211)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 12)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "密码保护问题2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(49, 260)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 12)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "密码保护问题3"
        '
        'LabUserNameError
        '
        Me.LabUserNameError.AutoSize = True
        Me.LabUserNameError.ForeColor = System.Drawing.Color.Red
        Me.LabUserNameError.Location = New System.Drawing.Point(218, 13)
        Me.LabUserNameError.Name = "LabUserNameError"
        Me.LabUserNameError.Size = New System.Drawing.Size(0, 12)
        Me.LabUserNameError.TabIndex = 20
        '
        'PBPassword
        '
        Me.PBPassword.Image = CType(resources.GetObject("PBPassword.Image"), System.Drawing.Image)
        Me.PBPassword.Location = New System.Drawing.Point(393, 81)
        Me.PBPassword.Name = "PBPassword"
        Me.PBPassword.Size = New System.Drawing.Size(33, 35)
        Me.PBPassword.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBPassword.TabIndex = 7
        Me.PBPassword.TabStop = False
        '
        'PBUserName
        '
        Me.PBUserName.Image = CType(resources.GetObject("PBUserName.Image"), System.Drawing.Image)
        Me.PBUserName.Location = New System.Drawing.Point(393, 18)
        Me.PBUserName.Name = "PBUserName"
        Me.PBUserName.Size = New System.Drawing.Size(33, 35)
        Me.PBUserName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PBUserName.TabIndex = 6
        Me.PBUserName.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(22, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 122)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'LabPassWordError
        '
        Me.LabPassWordError.AutoSize = True
        Me.LabPassWordError.ForeColor = System.Drawing.Color.Red
        Me.LabPassWordError.Location = New System.Drawing.Point(186, 57)
        Me.LabPassWordError.Name = "LabPassWordError"
        Me.LabPassWordError.Size = New System.Drawing.Size(0, 12)
        Me.LabPassWordError.TabIndex = 21
        '
        'CreatUser
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(547, 319)
        Me.Controls.Add(Me.LabPassWordError)
        Me.Controls.Add(Me.LabUserNameError)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtAnswer3)
        Me.Controls.Add(Me.TxtAnswer2)
        Me.Controls.Add(Me.TxtAnswer1)
        Me.Controls.Add(Me.CBQuestion2)
        Me.Controls.Add(Me.CBQuestion3)
        Me.Controls.Add(Me.CBQuestion1)
        Me.Controls.Add(Me.CHB密码保护)
        Me.Controls.Add(Me.BT退出)
        Me.Controls.Add(Me.BT保存)
        Me.Controls.Add(Me.PBPassword)
        Me.Controls.Add(Me.PBUserName)
        Me.Controls.Add(Me.TxtPassWord2)
        Me.Controls.Add(Me.TxtPassWord1)
        Me.Controls.Add(Me.LabPassWord)
        Me.Controls.Add(Me.TxtUserName)
        Me.Controls.Add(Me.LabUserName)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CreatUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "创建新用户"
        CType(Me.PBPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBUserName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabUserName As System.Windows.Forms.Label
    Friend WithEvents TxtUserName As System.Windows.Forms.TextBox
    Friend WithEvents TxtPassWord1 As System.Windows.Forms.TextBox
    Friend WithEvents LabPassWord As System.Windows.Forms.Label
    Friend WithEvents TxtPassWord2 As System.Windows.Forms.TextBox
    Friend WithEvents PBUserName As System.Windows.Forms.PictureBox
    Friend WithEvents PBPassword As System.Windows.Forms.PictureBox
    Friend WithEvents BT保存 As System.Windows.Forms.Button
    Friend WithEvents BT退出 As System.Windows.Forms.Button
    Friend WithEvents CHB密码保护 As System.Windows.Forms.CheckBox
    Friend WithEvents CBQuestion1 As System.Windows.Forms.ComboBox
    Friend WithEvents CBQuestion3 As System.Windows.Forms.ComboBox
    Friend WithEvents CBQuestion2 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtAnswer1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnswer2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnswer3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LabUserNameError As System.Windows.Forms.Label
    Friend WithEvents LabPassWordError As System.Windows.Forms.Label
End Class
