<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LocaPWD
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
        Me.LabUserName = New System.Windows.Forms.Label
        Me.LabQuestion1 = New System.Windows.Forms.Label
        Me.TxtAnswer1 = New System.Windows.Forms.TextBox
        Me.LabQuestion2 = New System.Windows.Forms.Label
        Me.TxtAnswer2 = New System.Windows.Forms.TextBox
        Me.LabQuestion3 = New System.Windows.Forms.Label
        Me.TxtAnswer3 = New System.Windows.Forms.TextBox
        Me.BT找回密码 = New System.Windows.Forms.Button
        Me.BT退出 = New System.Windows.Forms.Button
        Me.LabResult = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'LabUserName
        '
        Me.LabUserName.AutoSize = True
        Me.LabUserName.Location = New System.Drawing.Point(24, 15)
        Me.LabUserName.Name = "LabUserName"
        Me.LabUserName.TabIndex = 0
        '
        'LabQuestion1
        '
        Me.LabQuestion1.AutoSize = True
        Me.LabQuestion1.Location = New System.Drawing.Point(24, 45)
        Me.LabQuestion1.Name = "LabQuestion1"
        Me.LabQuestion1.TabIndex = 1
        '
        'TxtAnswer1
        '
        Me.TxtAnswer1.Location = New System.Drawing.Point(26, 63)
        Me.TxtAnswer1.Name = "TxtAnswer1"
        Me.TxtAnswer1.Size = New System.Drawing.Size(351, 21)
        Me.TxtAnswer1.TabIndex = 2
        '
        'LabQuestion2
        '
        Me.LabQuestion2.AutoSize = True
        Me.LabQuestion2.Location = New System.Drawing.Point(24, 94)
        Me.LabQuestion2.Name = "LabQuestion2"
        Me.LabQuestion2.TabIndex = 3
        '
        'TxtAnswer2
        '
        Me.TxtAnswer2.Location = New System.Drawing.Point(26, 112)
        Me.TxtAnswer2.Name = "TxtAnswer2"
        Me.TxtAnswer2.Size = New System.Drawing.Size(351, 21)
        Me.TxtAnswer2.TabIndex = 4
        '
        'LabQuestion3
        '
        Me.LabQuestion3.AutoSize = True
        Me.LabQuestion3.Location = New System.Drawing.Point(24, 143)
        Me.LabQuestion3.Name = "LabQuestion3"
        Me.LabQuestion3.TabIndex = 5
        '
        'TxtAnswer3
        '
        Me.TxtAnswer3.Location = New System.Drawing.Point(26, 161)
        Me.TxtAnswer3.Name = "TxtAnswer3"
        Me.TxtAnswer3.Size = New System.Drawing.Size(351, 21)
        Me.TxtAnswer3.TabIndex = 6
        '
        'BT找回密码
        '
        Me.BT找回密码.Location = New System.Drawing.Point(400, 61)
        Me.BT找回密码.Name = "BT找回密码"
        Me.BT找回密码.Size = New System.Drawing.Size(75, 23)
        Me.BT找回密码.TabIndex = 7
        Me.BT找回密码.Text = "找回密码"
        Me.BT找回密码.UseVisualStyleBackColor = True
        '
        'BT退出
        '
        Me.BT退出.Location = New System.Drawing.Point(400, 100)
        Me.BT退出.Name = "BT退出"
        Me.BT退出.Size = New System.Drawing.Size(75, 23)
        Me.BT退出.TabIndex = 8
        Me.BT退出.Text = "退出"
        Me.BT退出.UseVisualStyleBackColor = True
        '
        'LabResult
        '
        Me.LabResult.AutoSize = True
        Me.LabResult.ForeColor = System.Drawing.Color.Red
        Me.LabResult.Location = New System.Drawing.Point(24, 195)
        Me.LabResult.Name = "LabResult"
        Me.LabResult.TabIndex = 9
        '
        'LocaPWD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 225)
        Me.Controls.Add(Me.LabResult)
        Me.Controls.Add(Me.BT退出)
        Me.Controls.Add(Me.BT找回密码)
        Me.Controls.Add(Me.TxtAnswer3)
        Me.Controls.Add(Me.LabQuestion3)
        Me.Controls.Add(Me.TxtAnswer2)
        Me.Controls.Add(Me.LabQuestion2)
        Me.Controls.Add(Me.TxtAnswer1)
        Me.Controls.Add(Me.LabQuestion1)
        Me.Controls.Add(Me.LabUserName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LocaPWD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "找回密码"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabUserName As System.Windows.Forms.Label
    Friend WithEvents LabQuestion1 As System.Windows.Forms.Label
    Friend WithEvents TxtAnswer1 As System.Windows.Forms.TextBox
    Friend WithEvents LabQuestion2 As System.Windows.Forms.Label
    Friend WithEvents TxtAnswer2 As System.Windows.Forms.TextBox
    Friend WithEvents LabQuestion3 As System.Windows.Forms.Label
    Friend WithEvents TxtAnswer3 As System.Windows.Forms.TextBox
    Friend WithEvents BT找回密码 As System.Windows.Forms.Button
    Friend WithEvents BT退出 As System.Windows.Forms.Button
    Friend WithEvents LabResult As System.Windows.Forms.Label
End Class
