<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AthInputFile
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
        Me.LabFileName = New System.Windows.Forms.Label
        Me.TxtFileName = New System.Windows.Forms.TextBox
        Me.BT浏览 = New System.Windows.Forms.Button
        Me.BT导入 = New System.Windows.Forms.Button
        Me.BT退出 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'LabFileName
        '
        Me.LabFileName.AutoSize = True
        Me.LabFileName.Location = New System.Drawing.Point(12, 18)
        Me.LabFileName.Name = "LabFileName"
        Me.LabFileName.TabIndex = 0
        Me.LabFileName.Text = "导入的数据库文件："
        '
        'TxtFileName
        '
        Me.TxtFileName.Location = New System.Drawing.Point(14, 37)
        Me.TxtFileName.Name = "TxtFileName"
        Me.TxtFileName.ReadOnly = True
        Me.TxtFileName.Size = New System.Drawing.Size(351, 21)
        Me.TxtFileName.TabIndex = 1
        '
        'BT浏览
        '
        Me.BT浏览.Location = New System.Drawing.Point(380, 35)
        Me.BT浏览.Name = "BT浏览"
        Me.BT浏览.Size = New System.Drawing.Size(75, 23)
        Me.BT浏览.TabIndex = 2
        Me.BT浏览.Text = "浏览..."
        Me.BT浏览.UseVisualStyleBackColor = True
        '
        'BT导入
        '
        Me.BT导入.Location = New System.Drawing.Point(209, 75)
        Me.BT导入.Name = "BT导入"
        Me.BT导入.Size = New System.Drawing.Size(75, 23)
        Me.BT导入.TabIndex = 3
        Me.BT导入.Text = "导入"
        Me.BT导入.UseVisualStyleBackColor = True
        '
        'BT退出
        '
        Me.BT退出.Location = New System.Drawing.Point(290, 75)
        Me.BT退出.Name = "BT退出"
        Me.BT退出.Size = New System.Drawing.Size(75, 23)
        Me.BT退出.TabIndex = 4
        Me.BT退出.Text = "退出"
        Me.BT退出.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "ACCESS文件|*.MDB"
        '
        'AthInputFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(470, 112)
        Me.Controls.Add(Me.BT退出)
        Me.Controls.Add(Me.BT导入)
        Me.Controls.Add(Me.BT浏览)
        Me.Controls.Add(Me.TxtFileName)
        Me.Controls.Add(Me.LabFileName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AthInputFile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "批量导入"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabFileName As System.Windows.Forms.Label
    Friend WithEvents TxtFileName As System.Windows.Forms.TextBox
    Friend WithEvents BT浏览 As System.Windows.Forms.Button
    Friend WithEvents BT导入 As System.Windows.Forms.Button
    Friend WithEvents BT退出 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
