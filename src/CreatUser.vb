' Lets the user create an account: the form starts compact, and ticking the password-protection
' box enlarges it and fills three question lists. Leaving the username box checks whether the name
' is taken, and leaving the confirm box compares the two passwords. Only a matching, non-empty
' confirmation enables saving. Saving hands every field to Conn.SaveUser, and closing refreshes
' the user list on the Login form.
#Region " Imports "

Imports System.Data.SqlClient

#End Region

Public Class CreatUser
#Region "密码保护是否启用"
    Private Sub CHB密码保护_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHB密码保护.Click
        If CHB密码保护.Checked = True Then
            Me.Height = 347
            CBQuestion1.Enabled = True
            ' Each combo gets its own list, and indices 0, 1 and 2 give three different default
            ' questions; the list must hold at least three items, or setting SelectedIndex throws.
            Conn.GetQuestionList(CBQuestion1)
            CBQuestion1.SelectedIndex = 0
            CBQuestion2.Enabled = True
            Conn.GetQuestionList(CBQuestion2)
            CBQuestion2.SelectedIndex = 1
            CBQuestion3.Enabled = True
            Conn.GetQuestionList(CBQuestion3)
            CBQuestion3.SelectedIndex = 2
            TxtAnswer1.Enabled = True
            TxtAnswer2.Enabled = True
            TxtAnswer3.Enabled = True
        Else

            ' Collapsing the form and disabling the inputs does not clear them, so any earlier
            ' question and answer text stays in the controls.
            Me.Height = 170
            CBQuestion1.Enabled = False
            CBQuestion2.Enabled = False
            CBQuestion3.Enabled = False
            TxtAnswer1.Enabled = False
            TxtAnswer2.Enabled = False
            TxtAnswer3.Enabled = False
        End If
    End Sub
#End Region

    Private Sub CreatUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '默认不使用密码保护
        '并且调小尺寸
        CHB密码保护.Checked = False
        Me.Height = 170
        Me.StartPosition = FormStartPosition.CenterParent
    End Sub

    Private Sub BT退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT退出.Click
        ' The Login user list is refreshed so that a newly saved user appears there.
        Me.Close()
        '退出刷新下登陆界面用户列表
        Conn.GetUserList(Login.CobUserNameList)
    End Sub

    '检查用户名
    Private Sub TxtUserName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtUserName.Validating
        If Conn.CheckUserName(TxtUserName.Text.Trim) = True Then
            LabUserNameError.Text = "用户名已经存在在！"
            ' PictureBox must already hold an image, since Dispose is called on it before the
            ' replacement is loaded.
            PBUserName.Image.Dispose()
            PBUserName.Image = Image.FromFile(RealPath(PubAppPath & "\image\err.png"))
            TxtUserName.Focus()
        Else
            LabUserNameError.Text = ""
            PBUserName.Image.Dispose()
            PBUserName.Image = Image.FromFile(RealPath(PubAppPath & "\image\ok.png"))
        End If
    End Sub
    '检查密码
    Private Sub TxtPassWord2_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtPassWord2.Validating
        ' Both sides are trimmed before comparing, and an empty password counts as a mismatch;
        ' this is the only place that enables BT保存.
        If TxtPassWord1.Text.Trim = TxtPassWord2.Text.Trim And TxtPassWord1.Text.Trim <> "" Then
            LabPassWordError.Text = ""
            PBPassword.Image.Dispose()
            PBPassword.Image = Image.FromFile(RealPath(PubAppPath & "\image\ok.png"))
            BT保存.Enabled = True
        Else
            LabPassWordError.Text = "密码不一致！"
            PBPassword.Image.Dispose()
            PBPassword.Image = Image.FromFile(RealPath(PubAppPath & "\image\err.png"))
            TxtPassWord1.Focus()
            BT保存.Enabled = False
        End If
    End Sub
#Region "清除提示语句"
    Private Sub TxtPassWord1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPassWord1.Enter
        ' The box holds hint text until first entered; entering it clears the hint and switches on
        ' password masking.
        If TxtPassWord1.Text.Trim = "密码最长为16个字符" Then
            TxtPassWord1.Text = ""
            TxtPassWord1.UseSystemPasswordChar = True
        End If
    End Sub
    Private Sub TxtPassWord2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPassWord2.Enter
        If TxtPassWord2.Text.Trim = "请确认密码" Then
            TxtPassWord2.Text = ""
            TxtPassWord2.UseSystemPasswordChar = True
        End If
    End Sub
#End Region

    Private Sub BT保存_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT保存.Click
        ' The question and answer text is sent even when protection is unchecked.
        Conn.SaveUser(TxtUserName.Text.Trim, TxtPassWord1.Text.Trim, CHB密码保护.Checked, CBQuestion1.Text.Trim, CBQuestion2.Text.Trim, CBQuestion3.Text.Trim, TxtAnswer1.Text.Trim, TxtAnswer2.Text.Trim, TxtAnswer3.Text.Trim)
        MsgBox("保存成功!", MsgBoxStyle.Information)
        PubNewUserOK = True
        ' Disabling save blocks a duplicate save until the confirm box validates again.
        BT保存.Enabled = False
        TxtUserName.Focus()
    End Sub
End Class
