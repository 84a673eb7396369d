Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts reviewer sign-in: fills the reviewer list, shows the password box and disables the
    ''' review buttons until Txt审核人密码_KeyPress accepts a password and calls Act审核界面激活(True).
    ''' </summary>
    Private Sub BT审核人_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT审核人.Click
        '控制当前已注册的用户密码，审核用户列表和制证用户列表；
        Cob审核人列表.Visible = True

        conn.GetUserList(Cob审核人列表)
        ' Index 1 skips the first list item; Math.Min falls back when the list is short, e.g. 3
        ' items give 1, 1 item gives 0, and an empty list gives -1, which clears the selection.
        Cob审核人列表.SelectedIndex = Math.Min(1, Cob审核人列表.Items.Count - 1) '用户列表默认选项为1，不显示【Administrator】；只有它一个用户时选它

        Txt审核人密码.Visible = True

        '按钮全部无效，只有完成身份验证，才能继续审核
        BT手动修改注册证号.Enabled = False '手动修改注册证号
        BT全部正确.Enabled = False  '全部正确
        BT未通过.Enabled = False '未通过
        BT通过.Enabled = False  '通过
    End Sub

    ''' <summary>
    ''' Administrator is refused before any password is looked up, so PubCHKPWD is only loaded for
    ''' other users.
    ''' </summary>
    Private Sub Cob审核人列表_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cob审核人列表.SelectedIndexChanged
        '获取当前选择用户的密码
        If Cob审核人列表.SelectedItem.ToString().Trim = "Administrator" Then
            MsgBox("管理员【Administrator】不能做为审核人员或制证人员！请重新选择！！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        PubCHKPWD = conn.GetCHKPWD(Cob审核人列表.SelectedItem.ToString().Trim)
    End Sub

    ''' <summary>
    ''' The button caption carries the toggle state, so each click ticks or clears all five items
    ''' that BT通过 requires.
    ''' </summary>
    Private Sub BT全部正确_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT全部正确.Click
        If BT全部正确.Text = "全部正确" Then
            BT全部正确.Text = "全部不正确"
            CHK身份证.Checked = True
            Chk学籍.Checked = True
            Chk骨龄.Checked = True
            Chk照片.Checked = True
            Chk身份证扫描.Checked = True
        Else
            BT全部正确.Text = "全部正确"
            CHK身份证.Checked = False
            Chk学籍.Checked = False
            Chk骨龄.Checked = False
            Chk照片.Checked = False
            Chk身份证扫描.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Asc of the key is compared with Keys.Enter (13), so only Enter submits; the typed password
    ''' is trimmed before comparing with PubCHKPWD.
    ''' </summary>
    Private Sub Txt审核人密码_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt审核人密码.KeyPress
        '审核用户登陆界面
        '用户输入密码后  回车  进行密码确认输入
        If Asc(e.KeyChar) = Keys.Enter Then
            '如果密码确认正确，则切换“审核人审核按钮”及隐藏用户列表
            If Txt审核人密码.Text.Trim = PubCHKPWD Then
                BT审核人.Text = PubCHKName.Trim  '将当前审核人的姓名赋值给按钮标题
                Cob审核人列表.Visible = False
                Txt审核人密码.Text = ""
                Txt审核人密码.Visible = False
                '按钮全部有效，可以继续进行审核
                Act审核界面激活(True)
            Else
                MsgBox("密码错误，请检查后重新输入！", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' The new registration number is editable only until focus leaves the box, when
    ''' TxtNew注册证号_Leave makes it read-only again.
    ''' </summary>
    Private Sub BT手动修改注册证号_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT手动修改注册证号.Click
        BT手动修改注册证号.Enabled = False
        TxtNew注册证号.ReadOnly = False
        TxtNew注册证号.Focus()
    End Sub

    Private Sub TxtNew注册证号_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNew注册证号.Leave
        BT手动修改注册证号.Enabled = True
        TxtNew注册证号.ReadOnly = True
    End Sub

    Private Sub BT手动修改有效期_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT手动修改有效期.Click
        BT手动修改有效期.Enabled = False
        DateTimePickerBegin.Enabled = True
        DateTimePickerEnd.Enabled = True
    End Sub

    ''' <summary>
    ''' The pickers are locked only when the begin picker is not focused, so moving between the two
    ''' pickers need not end the edit.
    ''' </summary>
    Private Sub DateTimePickerEnd_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePickerEnd.Leave
        If DateTimePickerBegin.Focused = False Then
            DateTimePickerBegin.Enabled = False
            DateTimePickerEnd.Enabled = False
            BT手动修改有效期.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Closes the review panel without writing any result.
    ''' </summary>
    Private Sub BTExitCHK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTExitCHK.Click
        Grp审核.Visible = False
        BT审核.Enabled = True
    End Sub
End Class
