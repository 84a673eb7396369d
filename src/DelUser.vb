Public Class DelUser

    ''' <summary>
    ''' Shows the logged-in user and user type, then fills the list.
    ''' </summary>
    Private Sub DelUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Lab当前用户.Text = "当前用户：" & PubCurUser & "【" & PubCurUserType & "】"
        ShowUserList()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from conn.GetUserListAllInfo, which fills UsersInfor with one
    ''' comma-separated string per user.
    ''' </summary>
    Private Sub ShowUserList()
        Dim UsersInfor As Collections.ArrayList = Nothing

        conn.GetUserListAllInfo(UsersInfor)
        LvwUserList.Clear() '清除列表

        LvwUserList.Columns.Clear() '清除表头
        LvwUserList.Columns.Add("类型", 70, HorizontalAlignment.Center)
        LvwUserList.Columns.Add("用户名", 130, HorizontalAlignment.Center)
        ' A width of zero hides the ID column but keeps it as SubItems(2), which both delete
        ' handlers read.
        LvwUserList.Columns.Add("用户ID", 0, HorizontalAlignment.Center)

        LvwUserList.Items.Clear() '清除数据
        Dim ListView_ListItem As ListViewItem
        Dim i As Integer = 0
        For i = 0 To UsersInfor.Count - 1
            Dim Rows As Array = Nothing
            Rows = UsersInfor(i).ToString.Split(",")
            ListView_ListItem = New ListViewItem

            ' Field 3 becomes the type column, field 1 the user name and field 0 the hidden ID;
            ' for example, "7,Tom,x,Admin" shows Admin and Tom and stores ID 7.
            ListView_ListItem.SubItems(0).Text = Rows(3)
            ListView_ListItem.SubItems.Add(Rows(1))
            ListView_ListItem.SubItems.Add(Rows(0))
            Me.LvwUserList.Items.Add(ListView_ListItem) '列表控件中添加项目
        Next
    End Sub

    ''' <summary>
    ''' A double-click picks the user to delete. The name "Administrator" disables the password box
    ''' and the button.
    ''' </summary>
    Private Sub LvwUserList_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LvwUserList.DoubleClick

        If LvwUserList.SelectedItems.Count > 0 Then

            Dim UserID As String = LvwUserList.SelectedItems(0).SubItems(2).Text.Trim

            LabDelUser.Text = "删除用户：" & LvwUserList.SelectedItems(0).SubItems(1).Text.Trim
            If LvwUserList.SelectedItems(0).SubItems(1).Text.Trim = "Administrator" Then
                TxtDelUserPWD.Enabled = False
                BT删除用户.Enabled = False
                MsgBox("超级管理员Administrator不能删除！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Else
                TxtDelUserPWD.Enabled = True
                BT删除用户.Enabled = True
                TxtDelUserPWD.Focus()
            End If
        End If

    End Sub

    Private Sub BT删除用户_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT删除用户.Click
        If LvwUserList.SelectedItems.Count = 0 Then Exit Sub
        ' The check is repeated because a single click changes the selection without running the
        ' double-click handler, so the button may still be enabled from an earlier choice.
        If LvwUserList.SelectedItems(0).SubItems(1).Text.Trim = "Administrator" Then
            MsgBox("超级管理员Administrator不能删除！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' The typed password must match the stored password of the selected user, looked up by the
        ' hidden ID, not the password of the logged-in user.
        If TxtDelUserPWD.Text.Trim = conn.GetUserPWD(LvwUserList.SelectedItems(0).SubItems(2).Text.Trim) Then
            If MsgBox("您确实要删除该用户吗？删除后将无法恢复，该用户登录的运动员信息将自动转换到超级管理员名下。", MsgBoxStyle.Information + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                ' ChangeUserID runs before DelUser so that, as the confirmation message says, the
                ' user's athlete records move to the super administrator before the account is
                ' removed.
                conn.ChangeUserID(LvwUserList.SelectedItems(0).SubItems(2).Text.Trim)
                conn.DelUser(LvwUserList.SelectedItems(0).SubItems(2).Text.Trim)
                ' If the logged-in user deletes their own account, the program ends immediately.
                If LvwUserList.SelectedItems(0).SubItems(2).Text.Trim = PubUserID Then
                    MsgBox("当前用户已经删除，程序将自动关闭，请重新启动程序！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)

                    End
                End If

                ' After a deletion, the list is reloaded and the form is cleared for the next
                ' selection.
                ShowUserList()
                LabDelUser.Text = ""
                TxtDelUserPWD.Text = ""
            End If


        Else
            MsgBox("密码不正确！", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If

    End Sub

End Class
