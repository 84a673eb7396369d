Public Class LocaPWD
    ''' <summary>
    ''' Shows the user picked on the login screen and, when that user has password protection, the
    ''' three questions that CreatUser saved; GetUserInfo has loaded them into the Pub fields.
    ''' </summary>
    Private Sub LocaPWD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabUserName.Text = "用户名：" & PubCurUser
        LabResult.Text = ""
        TxtAnswer1.Text = "" : TxtAnswer2.Text = "" : TxtAnswer3.Text = ""
        If PubPwdLOCK Then
            LabQuestion1.Text = conn.GetQuestion(PubQues1)
            LabQuestion2.Text = conn.GetQuestion(PubQues2)
            LabQuestion3.Text = conn.GetQuestion(PubQues3)
        Else
            LabQuestion1.Text = "" : LabQuestion2.Text = "" : LabQuestion3.Text = ""
            LabResult.Text = "该用户没有设置密码保护，无法找回密码！"
        End If
        TxtAnswer1.Enabled = PubPwdLOCK
        TxtAnswer2.Enabled = PubPwdLOCK
        TxtAnswer3.Enabled = PubPwdLOCK
        BT找回密码.Enabled = PubPwdLOCK
    End Sub

    Private Sub BT找回密码_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT找回密码.Click
        ' The answers were saved trimmed, so they are compared trimmed.
        If TxtAnswer1.Text.Trim = PubAns1.Trim And TxtAnswer2.Text.Trim = PubAns2.Trim And TxtAnswer3.Text.Trim = PubAns3.Trim Then
            LabResult.Text = "您的密码是：" & PubPassWord
        Else
            LabResult.Text = "答案不正确，无法找回密码！"
        End If
    End Sub

    Private Sub BT退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT退出.Click
        Me.Close()
    End Sub
End Class
