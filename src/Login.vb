''' <summary>
''' Lets a user pick an account from a list that conn fills, shows the stored password when
''' PubShowPWD is set, and checks the typed password against PubPassWord. CreatUser and LocaPWD open
''' modally from its buttons.
''' </summary>
Public Class Login
    Private Sub Login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        conn.GetUserList(CobUserNameList)
        ShowUserInfo()
    End Sub
    Private Sub ShowUserInfo()
        CobUserNameList.Text = PubCurUser
        If PubShowPWD = True Then
            Chb记住密码.Checked = True
            TxtPassWord.Text = PubPassWord
        Else
            Chb记住密码.Checked = False
            TxtPassWord.Text = ""
        End If
        TxtPassWord.Focus()
    End Sub
    Private Sub CobUserNameList_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CobUserNameList.SelectedValueChanged
        conn.GetUserInfo(CobUserNameList.SelectedItem.ToString)
        ShowUserInfo()
    End Sub
    Private Sub BtNewUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTNewUser.Click
        CreatUser.ShowDialog()
    End Sub
    Private Sub BTLocaPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTLocaPwd.Click
        LocaPWD.ShowDialog()
    End Sub
    Private Sub BTLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTLogin.Click
        ' Only leading and trailing spaces are dropped before the match. On failure the form stays
        ' open for another try.
        If TxtPassWord.Text.Trim = PubPassWord Then
            conn.Save记住密码状态(Chb记住密码.Checked)
            conn.Save登录用户ID(PubUserID)
            PubLoginOK = True
            conn.AddField()
            ' Closing hands control back to main, which opens MainForm because PubLoginOK is now
            ' True.
            Me.Close()
        Else
            MsgBox("密码错误，请重新输入！", MsgBoxStyle.Exclamation)
            TxtPassWord.Focus()
        End If
    End Sub
End Class
