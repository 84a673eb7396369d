Imports System.ComponentModel

''' <summary>
''' The shipped database holds two users, Administrator with password admin and 操作员 with password
''' 123456, and these tests count on both.
''' </summary>
Public Class UserTests
    Inherits RunFolder

    ''' <summary>Fills the new-user window up to its save button.</summary>
    Private Shared Function NewUser(ByVal Name As String, ByVal Password As String, ByVal Confirm As String) As CreatUser
        ' Setting Text does not raise Validating without a change of focus, so the handlers are
        ' run directly; their CancelEventArgs are ignored, and their results are read from the
        ' error labels and the save button.
        Dim Window As New CreatUser
        Window.Show()
        Window.TxtUserName.Text = Name
        Raise(Window, "TxtUserName_Validating", Window.TxtUserName, New CancelEventArgs)
        Window.TxtPassWord1.Text = Password
        Window.TxtPassWord2.Text = Confirm
        Raise(Window, "TxtPassWord2_Validating", Window.TxtPassWord2, New CancelEventArgs)
        Return Window
    End Function

    <Fact>
    Public Sub 新建有密码保护的用户并以其登录()
        Dim Window As CreatUser = NewUser("王老师", "pw1", "pw1")
        Window.CHB密码保护.Checked = True
        ' Setting Checked from code raises no Click, so the handler that reacts to the box is run
        ' by hand.
        Raise(Window, "CHB密码保护_Click", Window.CHB密码保护, EventArgs.Empty)
        ' The spaces around the answer are typed on purpose: the saved row must hold "天津" with
        ' them trimmed.
        Window.TxtAnswer1.Text = " 天津 "
        Window.TxtAnswer2.Text = "王芳"
        Window.TxtAnswer3.Text = "实验小学"
        Using Boxes As New Dialogs
            Window.BT保存.PerformClick()
            Assert.Equal("保存成功!", Boxes.Texts.Single)
        End Using
        Dim Saved As DataRow = Rows("Select * from 用户表 where 用户名='王老师'")(0)
        Assert.Equal("操作员", Saved("用户级别"))
        Assert.True(Saved("密码保护"))
        ' With no question chosen, the first three questions, coded 01, 02 and 03, are saved.
        Assert.Equal({"01", "天津", "02", "王芳", "03", "实验小学"}, {Saved("问题1代码"), Saved("问题1答案"), Saved("问题2代码"), Saved("问题2答案"), Saved("问题3代码"), Saved("问题3答案")})
        LogIn("王老师", "pw1")
        Assert.Equal("操作员", PubCurUserType)
        ' The new user's ID from 用户表 becomes PubUserID once they log in.
        Assert.Equal(Saved("用户ID").ToString, PubUserID)
    End Sub

    <Fact>
    Public Sub 用户名已存在或密码不一致时不能保存()
        Dim Window As CreatUser = NewUser("操作员", "pw1", "pw2")
        Assert.Equal("用户名已经存在在！", Window.LabUserNameError.Text)
        Assert.Equal("密码不一致！", Window.LabPassWordError.Text)
        Assert.False(Window.BT保存.Enabled)
        ' The validation queries must leave no reader open: OthersCanSave takes an exclusive lock
        ' with a one-second timeout and fails while one is held.
        OthersCanSave()
        Window = NewUser("赵老师", "pw1", "pw1")
        Assert.Equal("", Window.LabUserNameError.Text)
        Using Boxes As New Dialogs
            Window.BT保存.PerformClick()
        End Using
        ' Three users: the two shipped ones and 赵老师; the duplicate 操作员 was never saved.
        Assert.Equal(3, Rows("Select * from 用户表").Count)
    End Sub

    <Fact>
    Public Sub 回答密码保护问题找回密码()
        ' The arguments are the name, the password, the protection flag, three questions with
        ' their codes, and three answers.
        conn.SaveUser("王老师", "pw1", True, "01-您的出生地是？", "02-您母亲的姓名是？", "04-您最喜欢的运动是？", "天津", "王芳", "篮球")
        Dim Login As New Login
        Login.Show()
        Login.CobUserNameList.SelectedItem = "王老师"
        ' LocaPWD is given no user; it reads the one chosen in the open Login window, so that
        ' choice must come first.
        Dim Window As New LocaPWD
        Window.Show()
        Assert.Equal({"01-您的出生地是？", "02-您母亲的姓名是？", "04-您最喜欢的运动是？"}, {Window.LabQuestion1.Text, Window.LabQuestion2.Text, Window.LabQuestion3.Text})
        ' The trailing space still matches on the second try, so answers are compared trimmed.
        Window.TxtAnswer1.Text = "天津 "
        Window.TxtAnswer2.Text = "王芳"
        Window.TxtAnswer3.Text = "足球"
        Window.BT找回密码.PerformClick()
        Assert.DoesNotContain("pw1", Window.LabResult.Text)
        Window.TxtAnswer3.Text = "篮球"
        Window.BT找回密码.PerformClick()
        Assert.Equal("您的密码是：pw1", Window.LabResult.Text)

        ' 操作员 was saved without password protection, so a new window reports that and disables the
        ' button.
        Login.CobUserNameList.SelectedItem = "操作员"
        Window = New LocaPWD
        Window.Show()
        Assert.Contains("没有设置密码保护", Window.LabResult.Text)
        Assert.False(Window.BT找回密码.Enabled)
    End Sub

    ''' <summary>Types the three passwords; True when the save button is enabled at the timer's next tick.</summary>
    Private Shared Function CanSave(ByVal Window As ChangePWD, ByVal Old As String, ByVal NewOne As String, ByVal NewTwo As String) As Boolean
        Window.TxtOldPWD.Text = Old
        Window.TxtNewPWDOne.Text = NewOne
        Window.TxtNewPWDTwo.Text = NewTwo
        ' The tick handler is run directly rather than waiting for the timer, so the button's
        ' state is known at once.
        Raise(Window, "Timer修改_Tick", Window.Timer修改, EventArgs.Empty)
        Return Window.BT保存密码.Enabled
    End Function

    <Fact>
    Public Sub 修改密码()
        LogIn("操作员", "123456")
        Dim Window As New ChangePWD
        Window.Show()
        Assert.False(CanSave(Window, "12345", "abc", "abc"))
        ' A wrong old password shows the PicOLDPWD mark.
        Assert.True(Window.PicOLDPWD.Visible)
        Assert.False(CanSave(Window, "123456", "abc", "abd"))
        Assert.True(CanSave(Window, "123456", "abc", "abc"))
        Using Boxes As New Dialogs
            Window.BT保存密码.PerformClick()
            Assert.Equal("密码修改成功！", Boxes.Texts.Single)
        End Using
        ' Changed again in the same run: the password just saved is the old one now.
        Window = New ChangePWD
        Window.Show()
        Assert.False(CanSave(Window, "123456", "xyz", "xyz"))
        Assert.True(CanSave(Window, "abc", "xyz", "xyz"))
        Using Boxes As New Dialogs
            Window.BT保存密码.PerformClick()
        End Using
        ' LogIn asserts that the login succeeds, so this proves that "xyz" is stored.
        LogIn("操作员", "xyz")
    End Sub

    <Fact>
    Public Sub 删除当前用户后程序结束且该用户已不在()
        ' Deleting the user who is logged in ends the whole process, so this test runs itself in a
        ' child process that has RUN_FOLDER set.
        If Environment.GetEnvironmentVariable("RUN_FOLDER") IsNot Nothing Then
            ' In a process of its own: 钱老师 logs in and deletes himself, and the program ends.
            conn.SaveUser("钱老师", "pw1", False, "", "", "", "", "", "")
            LogIn("钱老师", "pw1")
            Dim Window As New DelUser
            Window.Show()
            Window.LvwUserList.Items.Cast(Of ListViewItem).First(Function(I) I.SubItems(1).Text = "钱老师").Selected = True
            Raise(Window, "LvwUserList_DoubleClick", Window.LvwUserList, EventArgs.Empty)
            Window.TxtDelUserPWD.Text = "pw1"
            Using Boxes As New Dialogs
                Window.BT删除用户.PerformClick()
            End Using
            ' Reached only if the program did not end; the runner then prints its "Total:"
            ' summary, and the parent test fails.
            Return
        End If
        Dim Child As String = Folder & "/child"
        ' The test runner that started this process is run again under mono, on this one method
        ' only.
        Dim Run As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}/Tests.dll"" -method Tests.UserTests.删除当前用户后程序结束且该用户已不在", Environment.GetCommandLineArgs()(0), AppDomain.CurrentDomain.BaseDirectory)) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        ' The child folder sits inside this test's folder, so Dispose deletes it too.
        Run.EnvironmentVariables("RUN_FOLDER") = Child
        Using Ended As Process = Process.Start(Run)
            Dim Output As String = Ended.StandardOutput.ReadToEnd()
            Ended.WaitForExit()
            Assert.True(Ended.ExitCode = 0 And Not Output.Contains("Total:"), Output)
        End Using
        ' The next start, in that run folder.
        PubAppPath = Child
        ' Rows reads through PubAppPath, so this reads the child's database.
        Assert.Empty(Rows("Select * from 用户表 where 用户名='钱老师'"))
        conn = New ConnAC(PubAppPath & "\运动员注册.MDB", PubACPassWord)
        Dim NextStart As New Login
        NextStart.Show()
        Assert.Equal({"Administrator", "操作员"}, NextStart.CobUserNameList.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub 删除用户要其密码且其运动员归管理员()
        LogIn("操作员", "123456")
        ' The athlete saved here is made while 操作员 is logged in.
        conn.SaveNewAthRegInfo()
        ' Administrator chosen with a single click, its password typed: the button is enabled, but it is not deleted.
        Dim Window As New DelUser
        Window.Show()
        Window.LvwUserList.Items.Cast(Of ListViewItem).First(Function(I) I.SubItems(1).Text = "Administrator").Selected = True
        Window.TxtDelUserPWD.Text = "admin"
        Using Boxes As New Dialogs
            Window.BT删除用户.PerformClick()
            Assert.Contains("不能删除", Boxes.Texts.Single)
        End Using
        Assert.Single(Rows("Select * from 用户表 where 用户名='Administrator'"))

        LogIn("Administrator", "admin")
        Window = New DelUser
        Window.Show()
        Dim Reviewer As ListViewItem = Window.LvwUserList.Items.Cast(Of ListViewItem).First(Function(I) I.SubItems(1).Text = "操作员")
        Reviewer.Selected = True
        ' The double-click chooses the user to delete; "admin" is the logged-in Administrator's
        ' password, not 操作员's, so it is refused.
        Raise(Window, "LvwUserList_DoubleClick", Window.LvwUserList, EventArgs.Empty)
        Window.TxtDelUserPWD.Text = "admin"
        Using Boxes As New Dialogs
            Window.BT删除用户.PerformClick()
            Assert.Equal("密码不正确！", Boxes.Texts.Single)
        End Using
        ' The failed delete must leave no lock on the database file.
        OthersCanSave()
        Window.TxtDelUserPWD.Text = "123456"
        Using Boxes As New Dialogs
            Window.BT删除用户.PerformClick()
        End Using
        Assert.Equal({"Administrator"}, Window.LvwUserList.Items.Cast(Of ListViewItem).Select(Function(I) I.SubItems(1).Text))
        Dim Athlete As DataRow = Rows("Select * from 注册信息")(0)
        ' After 操作员 is deleted, the athlete's 创建人ID equals its 管理员ID.
        Assert.Equal(Athlete("管理员ID"), Athlete("创建人ID"))

        Window.LvwUserList.Items(0).Selected = True
        Using Boxes As New Dialogs
            Raise(Window, "LvwUserList_DoubleClick", Window.LvwUserList, EventArgs.Empty)
            Assert.Contains("不能删除", Boxes.Texts.Single)
        End Using
        ' Choosing Administrator reports that it cannot be deleted and disables the delete button.
        Assert.False(Window.BT删除用户.Enabled)
    End Sub
End Class
