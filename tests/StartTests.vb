''' <summary>
''' Tests for starting the program and logging in, each run in a fresh run folder set up by
''' RunFolder's constructor. With the database file deleted, Main must show a message and return
''' without opening a connection or leaving a window open. A correct Administrator login closes the
''' login window, sets the user type, records the login in 登录标记 and adds the athlete columns. A
''' wrong password shows a message and leaves the window open.
''' </summary>
Public Class StartTests
    Inherits RunFolder

    <Fact>
    Public Sub 没有数据库文件时提示并结束()
        IO.File.Delete(Folder & "/运动员注册.mdb")
        ' Start has already opened conn, so it is cleared here; otherwise the Assert.Null below
        ' could not tell whether Main opened one.
        conn = Nothing
        Using Boxes As New Dialogs
            Main.main()
            Assert.Contains("数据库文件不存在", Boxes.Texts.Single)
        End Using
        Assert.Null(conn)
        Assert.Empty(Application.OpenForms)
    End Sub

    <Fact>
    Public Sub 管理员用正确密码登录()
        Dim Window As New Login
        Window.Show()
        Assert.Equal({"Administrator", "操作员"}, Window.CobUserNameList.Items.Cast(Of String))
        Window.CobUserNameList.SelectedItem = "Administrator"
        Window.TxtPassWord.Text = "admin"
        Window.BTLogin.PerformClick()
        Assert.True(PubLoginOK)
        ' A successful login disposes the login window, as Main expects before it opens the main
        ' window.
        Assert.True(Window.IsDisposed)
        Assert.Equal("管理员", PubCurUserType)
        ' The login is kept, and AddField has added the columns that an athlete's record needs.
        Assert.Equal(PubUserID, Rows("Select 用户ID from 登录标记")(0)(0))
        Assert.Equal(2, Rows("Select * from pragma_table_info('注册信息') where name in ('学号','入学日期')").Count)
    End Sub

    <Fact>
    Public Sub 密码错误不能登录()
        Dim Window As New Login
        Window.Show()
        Window.CobUserNameList.SelectedItem = "操作员"
        Window.TxtPassWord.Text = "admin"
        Using Boxes As New Dialogs
            Window.BTLogin.PerformClick()
            Assert.Contains("密码错误", Boxes.Texts.Single)
        End Using
        Assert.False(PubLoginOK)
        Assert.False(Window.IsDisposed)
    End Sub
End Class
