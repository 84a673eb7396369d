''' <summary>
''' Manages an admin-gated "clear all data" action and a cascading set of combo boxes that choose a
''' district or a school. The delete button's caption serves as its state: clicking it toggles
''' between a locked mode and a password-entry mode. The password check confirms, compares against
''' PubAdminPWD, calls conn.DelAllAthInfo, then clicks the toggle again to relock. The radio buttons
''' and the type and district combos each refill CobQuXianORSchool through conn, and its selection
''' sets PubQXSCHOOL.
''' </summary>
Public Class BaseDataSet

    Private Sub BTDelAllData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTDelAllData.Click
        ' The caption text is the only state kept, so the comparison strings must match the
        ' captions set below exactly.
        If BTDelAllData.Text = "清空所有数据" Then
            BTDelAllData.Text = "请输入管理员密码/取消"
            TxtPassWord.Enabled = True
            BTCheckPWD.Enabled = True
            TxtPassWord.Focus()
            TxtPassWord.SelectAll()
        Else
            BTDelAllData.Text = "清空所有数据"
            TxtPassWord.Enabled = False
            BTCheckPWD.Enabled = False
            BTDelAllData.Focus()
        End If

    End Sub

    Private Sub TxtPassWord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPassWord.TextChanged
        If TxtPassWord.Text.Trim = "" Then
            TxtPassWord.PasswordChar = Nothing
            ' Setting Text here raises TextChanged again, and that second pass lands in the ElseIf
            ' branch, so the placeholder stays unmasked.
            TxtPassWord.Text = "请输入管理员密码"
            TxtPassWord.SelectAll()
        ElseIf TxtPassWord.Text.Trim = "请输入管理员密码" Then
            TxtPassWord.PasswordChar = Nothing
        Else
            TxtPassWord.PasswordChar = "*"
        End If

    End Sub

    Private Sub BTCheckPWD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTCheckPWD.Click
        If MsgBox("删除所有记录，数据无法恢复！确认清空所有记录吗？", MsgBoxStyle.OkCancel + MsgBoxStyle.Information) = MsgBoxResult.Ok Then
            ' The password is checked only after the user confirms, and surrounding spaces are
            ' trimmed first.
            If TxtPassWord.Text.Trim = PubAdminPWD Then
                conn.DelAllAthInfo()
                MsgBox("数据清空完毕！", vbInformation)
                ' Reusing the toggle handler relocks the controls, because the caption is no
                ' longer the initial one.
                BTDelAllData_Click(sender, e)
            Else
                MsgBox("密码不正确，请重新设置或取消！", MsgBoxStyle.Information)
                TxtPassWord.Focus()
                TxtPassWord.SelectAll()
            End If
        End If
        ' Runs on every path, including cancel and a wrong password.
        MainForm.RefLVWList()
    End Sub

    Private Sub Radio区县_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio区县.CheckedChanged
        If Radio区县.Checked Then
            conn.Get区县列表(CobQuXianORSchool)
            CobQuXianORSchool.SelectedIndex = 0
        End If
    End Sub

    Private Sub Radio学校_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio学校.CheckedChanged
        If Radio学校.Checked Then
            Me.Cob选手类型.Visible = True
            conn.Get选手类型(Cob选手类型)
            Cob选手类型.SelectedIndex = 0
            Me.Cob区县.Visible = True
            conn.Get区县列表(Cob区县)
            Cob区县.SelectedIndex = 0
            ' Needs both combos filled and at index 0, so that SelectedItem is not Nothing.
            conn.GetSchoolList(CobQuXianORSchool, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
            CobQuXianORSchool.SelectedIndex = 0
        Else
            Me.Cob选手类型.Visible = False
            Me.Cob区县.Visible = False
        End If
    End Sub

    Private Sub Cob选手类型_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cob选手类型.SelectedIndexChanged
        ' The first two characters pick the mode. For example, "03..." hides Cob区县, and any other
        ' prefix leaves its visibility unchanged.
        Select Case Mid(Cob选手类型.SelectedItem.ToString, 1, 2)
            Case "01", "02"
                Cob区县.Visible = True
            Case "03", "04", "05"
                Cob区县.Visible = False
        End Select
        conn.Get区县列表(Cob区县)
        Cob区县.SelectedIndex = 0
        conn.GetSchoolList(CobQuXianORSchool, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
        CobQuXianORSchool.SelectedIndex = 0
    End Sub

    Private Sub Cob区县_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cob区县.SelectedIndexChanged

        conn.GetSchoolList(CobQuXianORSchool, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
        CobQuXianORSchool.SelectedIndex = 0

    End Sub

    Private Sub CobQuXianORSchool_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CobQuXianORSchool.SelectedIndexChanged
        ' Keeps the segment after the first hyphen. For example, "12-Name" stores "Name".
        PubQXSCHOOL = CobQuXianORSchool.SelectedItem.ToString.Split("-")(1)
    End Sub
End Class
