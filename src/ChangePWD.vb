''' <summary>
''' Lets the current user change their password on a form. Typing in the old-password box checks its
''' trimmed text against PubPassWord and sets PicOne. Typing in either new-password box checks that
''' both trimmed entries match and sets PicTwo. Each check shows an OK or ERR image. A timer started
''' on load polls both flags and enables the save button only while both are true, and saving writes
''' the new password through conn and closes the form.
''' </summary>
Public Class ChangePWD
    ''' <summary>
    ''' True only while the trimmed old-password entry equals PubPassWord.
    ''' </summary>
    Dim PicOne As Boolean = False
    ''' <summary>
    ''' True only while the first new box is non-blank and both new entries match after trimming.
    ''' </summary>
    Dim PicTwo As Boolean = False

    Private Sub ChangePWD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer修改.Enabled = True
        LabCurUser.Text = "当前用户：" & PubCurUser & "【" & PubCurUserType & "】"
        TxtOldPWD.Focus()
    End Sub

    Private Sub Chb显示密码_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb显示密码.CheckedChanged
        If Chb显示密码.Checked = True Then
            TxtOldPWD.PasswordChar = ""
            TxtNewPWDOne.PasswordChar = ""
            TxtNewPWDTwo.PasswordChar = ""
        Else
            TxtOldPWD.PasswordChar = "*"
            TxtNewPWDOne.PasswordChar = "*"
            TxtNewPWDTwo.PasswordChar = "*"
        End If
    End Sub

    Private Sub TxtNewPWDTwo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNewPWDTwo.TextChanged, TxtNewPWDOne.TextChanged
        ' A blank first box hides the indicator and clears PicTwo, even if the second box has
        ' text.
        If TxtNewPWDOne.Text.Trim = "" Then
            PicChechPWD.Visible = False
            PicTwo = False
            Exit Sub
        End If
        PicChechPWD.Visible = True
        ' The shown image is disposed before FromFile replaces it, so each keystroke frees the
        ' previous bitmap.
        PicChechPWD.Image.Dispose()
        If TxtNewPWDOne.Text.Trim = TxtNewPWDTwo.Text.Trim Then
            PicChechPWD.Image = Image.FromFile(RealPath(PubAppPath & "\image\OK.PNG"))
            PicTwo = True
        Else
            PicChechPWD.Image = Image.FromFile(RealPath(PubAppPath & "\image\ERR.PNG"))
            PicTwo = False
        End If
    End Sub

    Private Sub TxtOldPWD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtOldPWD.TextChanged
        If TxtOldPWD.Text.Trim = "" Then
            PicOLDPWD.Visible = False
            PicOne = False
            Exit Sub
        End If
        PicOLDPWD.Visible = True
        PicOLDPWD.Image.Dispose()
        If TxtOldPWD.Text.Trim = PubPassWord Then
            PicOLDPWD.Image = Image.FromFile(RealPath(PubAppPath & "\image\OK.PNG"))
            PicOne = True
        Else
            PicOLDPWD.Image = Image.FromFile(RealPath(PubAppPath & "\image\ERR.PNG"))
            PicOne = False
        End If
    End Sub

    ''' <summary>
    ''' The button state follows the flags only on each tick, so it can lag a keystroke by up to one
    ''' interval.
    ''' </summary>
    Private Sub Timer修改_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer修改.Tick
        If PicOne And PicTwo Then
            BT保存密码.Enabled = True
        Else
            BT保存密码.Enabled = False
        End If
    End Sub

    Private Sub BT保存密码_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT保存密码.Click
        ' The trimmed text is both saved and kept in PubPassWord, so later old-password checks
        ' compare against the value that was stored.
        conn.ChangeUserPWD(TxtNewPWDOne.Text.Trim)
        PubPassWord = TxtNewPWDOne.Text.Trim
        MsgBox("密码修改成功！", vbInformation)
        Me.Close()
    End Sub
End Class
