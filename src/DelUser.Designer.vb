<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DelUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DelUser))
        Me.LvwUserList = New System.Windows.Forms.ListView()
        Me.ImageListDelUser = New System.Windows.Forms.ImageList(Me.components)
        Me.Lab当前用户 = New System.Windows.Forms.Label()
        Me.TxtDelUserPWD = New System.Windows.Forms.TextBox()
        Me.Lab密码 = New System.Windows.Forms.Label()
        Me.BT删除用户 = New System.Windows.Forms.Button()
        Me.Lab删除提示 = New System.Windows.Forms.Label()
        Me.LabDelUser = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'LvwUserList
        '
        Me.LvwUserList.FullRowSelect = True
        Me.LvwUserList.GridLines = True
        Me.LvwUserList.Location = New System.Drawing.Point(12, 52)
        Me.LvwUserList.MultiSelect = False
        Me.LvwUserList.Name = "LvwUserList"
        Me.LvwUserList.ShowItemToolTips = True
        Me.LvwUserList.Size = New System.Drawing.Size(215, 184)
        Me.LvwUserList.TabIndex = 0
        Me.LvwUserList.UseCompatibleStateImageBehavior = False
        Me.LvwUserList.View = System.Windows.Forms.View.Details
        '
        'ImageListDelUser
        '
        Me.ImageListDelUser.ImageStream = CType(resources.GetObject("ImageListDelUser.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListDelUser.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListDelUser.Images.SetKeyName(0, "Manager")
        Me.ImageListDelUser.Images.SetKeyName(1, "User")
        '
        'Lab当前用户
        '
        Me.Lab当前用户.AutoSize = True
        Me.Lab当前用户.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab当前用户.Location = New System.Drawing.Point(16, 17)
        Me.Lab当前用户.Name = "Lab当前用户"
        Me.Lab当前用户.Size = New System.Drawing.Size(79, 20)
        Me.Lab当前用户.TabIndex = 1
        Me.Lab当前用户.Text = "当前用户："
        '
        'TxtDelUserPWD
        '
        Me.TxtDelUserPWD.Location = New System.Drawing.Point(305, 82)
        Me.TxtDelUserPWD.MaxLength = 16
        Me.TxtDelUserPWD.Name = "TxtDelUserPWD"
        Me.TxtDelUserPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtDelUserPWD.Size = New System.Drawing.Size(124, 21)
        Me.TxtDelUserPWD.TabIndex = 2
        '
        'Lab密码
        '
        Me.Lab密码.AutoSize = True
        Me.Lab密码.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab密码.Location = New System.Drawing.Point(250, 82)
        Me.Lab密码.Name = "Lab密码"
        Me.Lab密码.Size = New System.Drawing.Size(51, 20)
        Me.Lab密码.TabIndex = 3
        Me.Lab密码.Text = "密码："
        '
        'BT删除用户
        '
        Me.BT删除用户.Location = New System.Drawing.Point(367, 211)
        Me.BT删除用户.Name = "BT删除用户"
        Me.BT删除用户.Size = New System.Drawing.Size(75, 23)
        Me.BT删除用户.TabIndex = 4
        Me.BT删除用户.Text = "确认删除"
        Me.BT删除用户.UseVisualStyleBackColor = True
        '
        'Lab删除提示
        '
        Me.Lab删除提示.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab删除提示.Location = New System.Drawing.Point(252, 115)
        Me.Lab删除提示.Name = "Lab删除提示"
        Me.Lab删除提示.Size = New System.Drawing.Size(181, 82)
        Me.Lab删除提示.TabIndex = 5
        Me.Lab删除提示.Text = "    超级用户可以删除其它用户，而普通用户只能删除自己，删除后，它所录入的运动员信息将自动转到管理员用户名下。"
        '
        'LabDelUser
        '
        Me.LabDelUser.AutoSize = True
        Me.LabDelUser.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabDelUser.Location = New System.Drawing.Point(247, 52)
        Me.LabDelUser.Name = "LabDelUser"
        Me.LabDelUser.Size = New System.Drawing.Size(0, 20)
        Me.LabDelUser.TabIndex = 6
        '
        'DelUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(454, 252)
        Me.Controls.Add(Me.LabDelUser)
        Me.Controls.Add(Me.Lab删除提示)
        Me.Controls.Add(Me.BT删除用户)
        Me.Controls.Add(Me.Lab密码)
        Me.Controls.Add(Me.TxtDelUserPWD)
        Me.Controls.Add(Me.Lab当前用户)
        Me.Controls.Add(Me.LvwUserList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DelUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DelUser"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LvwUserList As System.Windows.Forms.ListView
    Friend WithEvents Lab当前用户 As System.Windows.Forms.Label
    Friend WithEvents TxtDelUserPWD As System.Windows.Forms.TextBox
    Friend WithEvents Lab密码 As System.Windows.Forms.Label
    Friend WithEvents BT删除用户 As System.Windows.Forms.Button
    Friend WithEvents Lab删除提示 As System.Windows.Forms.Label
    Friend WithEvents ImageListDelUser As System.Windows.Forms.ImageList
    Friend WithEvents LabDelUser As System.Windows.Forms.Label
End Class
