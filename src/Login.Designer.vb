<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.CobUserNameList = New System.Windows.Forms.ComboBox
        Me.TxtPassWord = New System.Windows.Forms.TextBox
        Me.BTNewUser = New System.Windows.Forms.Button
        Me.BTLocaPwd = New System.Windows.Forms.Button
        Me.Chb记住密码 = New System.Windows.Forms.CheckBox
        Me.BTLogin = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.ToolTipLogin = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Name = "Label4"
        '
        'CobUserNameList
        '
        Me.CobUserNameList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CobUserNameList.FormattingEnabled = True
        resources.ApplyResources(Me.CobUserNameList, "CobUserNameList")
        Me.CobUserNameList.Name = "CobUserNameList"
        '
        'TxtPassWord
        '
        resources.ApplyResources(Me.TxtPassWord, "TxtPassWord")
        Me.TxtPassWord.Name = "TxtPassWord"
        Me.ToolTipLogin.SetToolTip(Me.TxtPassWord, resources.GetString("TxtPassWord.ToolTip"))
        '
        'BTNewUser
        '
        resources.ApplyResources(Me.BTNewUser, "BTNewUser")
        Me.BTNewUser.Name = "BTNewUser"
        Me.ToolTipLogin.SetToolTip(Me.BTNewUser, resources.GetString("BTNewUser.ToolTip"))
        Me.BTNewUser.UseVisualStyleBackColor = True
        '
        'BTLocaPwd
        '
        resources.ApplyResources(Me.BTLocaPwd, "BTLocaPwd")
        Me.BTLocaPwd.Name = "BTLocaPwd"
        Me.ToolTipLogin.SetToolTip(Me.BTLocaPwd, resources.GetString("BTLocaPwd.ToolTip"))
        Me.BTLocaPwd.UseVisualStyleBackColor = True
        '
        'Chb记住密码
        '
        resources.ApplyResources(Me.Chb记住密码, "Chb记住密码")
        Me.Chb记住密码.BackColor = System.Drawing.Color.Transparent
        Me.Chb记住密码.Name = "Chb记住密码"
        Me.ToolTipLogin.SetToolTip(Me.Chb记住密码, resources.GetString("Chb记住密码.ToolTip"))
        Me.Chb记住密码.UseVisualStyleBackColor = False
        '
        'BTLogin
        '
        resources.ApplyResources(Me.BTLogin, "BTLogin")
        Me.BTLogin.Name = "BTLogin"
        Me.BTLogin.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Name = "Label5"
        '
        'ToolTipLogin
        '
        Me.ToolTipLogin.AutomaticDelay = 200
        Me.ToolTipLogin.AutoPopDelay = 2000
        Me.ToolTipLogin.InitialDelay = 200
        Me.ToolTipLogin.IsBalloon = True
        Me.ToolTipLogin.ReshowDelay = 40
        Me.ToolTipLogin.StripAmpersands = True
        Me.ToolTipLogin.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipLogin.ToolTipTitle = "提示："
        '
        'Login
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.BTLogin)
        Me.Controls.Add(Me.Chb记住密码)
        Me.Controls.Add(Me.BTLocaPwd)
        Me.Controls.Add(Me.BTNewUser)
        Me.Controls.Add(Me.TxtPassWord)
        Me.Controls.Add(Me.CobUserNameList)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CobUserNameList As System.Windows.Forms.ComboBox
    Friend WithEvents TxtPassWord As System.Windows.Forms.TextBox
    Friend WithEvents BTNewUser As System.Windows.Forms.Button
    Friend WithEvents BTLocaPwd As System.Windows.Forms.Button
    Friend WithEvents Chb记住密码 As System.Windows.Forms.CheckBox
    Friend WithEvents BTLogin As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTipLogin As System.Windows.Forms.ToolTip
End Class
