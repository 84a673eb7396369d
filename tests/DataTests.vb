''' <summary>
''' Exercises the statistics window, the clearing of all data and the export and import of the
''' database. Each test builds athletes through MainForm or TwoAthletes and drives the forms by
''' clicks and property changes. It then checks labels, the message-box texts captured by Dialogs,
''' and rows read back with Rows. The import test uses Start to open a second run folder and brings
''' the file exported from the first folder into it.
''' </summary>
Public Class DataTests
    Inherits RunFolder

    <Fact>
    Public Sub 数据统计按审核结果和条件计数()
        Dim Window As MainForm = TwoAthletes()
        Show(Window, "张三")
        ' With 张三 passed, the two athletes split into one pending and one registered, and none
        ' awaits verification.
        ConfirmReviewer(Window)
        Window.BT全部正确.PerformClick()
        Window.BT通过.PerformClick()
        Dim Stats As New DataCal
        Stats.Show()
        Assert.Equal("当前数据库中所有记录数：2人", Stats.Lab所有记录数.Text)
        Assert.Equal("当前数据库中待审核记录数：1人", Stats.Lab待审核记录数.Text)
        Assert.Equal("当前数据库中已经注册记录数：1人", Stats.Lab已经注册记录数.Text)
        Assert.Equal("当前数据库中已注册待核实记录数：0人", Stats.Lab待核实记录数.Text)
        ' The result label follows the check boxes and lists at once, with no button pressed;
        ' index 1 matches neither athlete in either filter.
        Stats.ChbQuXian.Checked = True
        Assert.Contains("总记录数：2人", Stats.LabTJResult.Text)
        Stats.Cob区县.SelectedIndex = 1
        Assert.Contains("总记录数：0人", Stats.LabTJResult.Text)
        Stats.ChbQuXian.Checked = False
        Stats.ChbAthItem.Checked = True
        Assert.Contains("总记录数：2人", Stats.LabTJResult.Text)
        Stats.Cob注册项目.SelectedIndex = 1
        Assert.Contains("总记录数：0人", Stats.LabTJResult.Text)
    End Sub

    <Fact>
    Public Sub 按学校统计列出所选区县和类型的学校()
        Dim Window As MainForm = OpenMainForm()
        ' 区县 index 2 is chosen before saving, so the saved athlete counts under the same 区县 chosen
        ' again in the statistics.
        Window.Cob区县.SelectedIndex = 2
        Enter(Window, "2026001", "120101900101123", "张三")
        Window.BTSaveAthReg.PerformClick()
        ' The checks run in the callback, while the window that the menu opened is up.
        OpenFromMenu(Of DataCal)(Window.数据统计ToolStripMenuItem,
                                 Sub(Stats)
                                     Stats.Cob区县.SelectedIndex = 2
                                     Stats.ChbSchool.Checked = True
                                     Assert.Equal({"0301-实验小学"}, Stats.Cob学校.Items.Cast(Of String))
                                     Assert.Contains("总记录数：1人", Stats.LabTJResult.Text)
                                 End Sub)
    End Sub

    <Fact>
    Public Sub 清空所有数据要管理员密码()
        Dim Window As MainForm = TwoAthletes()
        Dim Base As New BaseDataSet
        Base.Show()
        Base.BTDelAllData.PerformClick()
        ' 123456 is 操作员's password and is refused, deleting nothing; only the administrator's
        ' admin clears the data.
        Base.TxtPassWord.Text = "123456"
        Using Boxes As New Dialogs
            Base.BTCheckPWD.PerformClick()
            Assert.Contains("密码不正确", Boxes.Texts.Last)
        End Using
        Assert.Equal(2, Rows("Select * from 注册信息").Count)
        Base.TxtPassWord.Text = "admin"
        Using Boxes As New Dialogs
            Base.BTCheckPWD.PerformClick()
            Assert.Equal("数据清空完毕！", Boxes.Texts.Last)
        End Using
        Assert.Equal(0, Rows("Select * from 注册信息").Count)
        Assert.Equal(0, Rows("Select * from 运动员其它信息").Count)
        Assert.Equal(0, Window.DGV注册信息.Rows.Count)
    End Sub

    <Fact>
    Public Sub 导出的数据库导入另一个运行目录()
        Dim Window As MainForm = OpenMainForm()
        Enter(Window, "2026001", "120101900101123", "张三")
        Window.BTSaveAthReg.PerformClick()
        Enter(Window, "2026002", "11010519491231002X", "李四")
        Window.Txt身高.Text = "165"
        Window.Cob民族.SelectedIndex = 2
        Window.Txt联系电话.Text = "13800000000"
        Window.BTSaveAthReg.PerformClick()
        Dim Exported As String = Folder & "/导出.MDB"
        Window.SaveFileDialog1.InitialDirectory = Folder
        Using Boxes As New Dialogs(Exported, "OK")
            Window.批量导出ToolStripMenuItem.PerformClick()
            Assert.Equal("文件导出成功！", Boxes.Texts.Single)
        End Using
        ' The first window is disposed before Start moves to the other run folder.
        Window.Dispose()

        Start(Folder & "/另一个运行目录")
        Window = OpenMainForm()
        Enter(Window, "2026003", "120102200505150015", "王五")
        Window.BTSaveAthReg.PerformClick()
        ' Importing the same file twice still gives three athletes and three other-info rows, so
        ' the second import adds no duplicates.
        For Each Time As Integer In {1, 2}
            ' 批量导入 shows the import window, then refreshes the list.
            Dim Import As New AthInputFile
            Import.Show()
            Import.OpenFileDialog1.InitialDirectory = Folder
            Using Boxes As New Dialogs(Exported)
                Import.BT浏览.PerformClick()
            End Using
            Using Boxes As New Dialogs
                Import.BT导入.PerformClick()
                Assert.Equal("数据导入完成！", Boxes.Texts.Single)
            End Using
            Window.RefLVWList()
            Assert.Equal(3, Window.DGV注册信息.Rows.Count)
            Assert.Equal(3, Rows("Select * from 运动员其它信息").Count)
        Next
        Dim Other As DataRow = Rows("Select o.* from 运动员其它信息 o join 注册信息 r on r.注册ID = o.注册ID where r.姓名='李四'")(0)
        ' 民族 index 2 arrives as code 03, and 身高 and 联系电话 survive the export and the import.
        Assert.Equal({"165", "03", "13800000000"}, {Other("身高").ToString, Other("民族代码"), Other("联系电话")})
    End Sub

    <Fact>
    Public Sub 没有选择文件时不导入()
        Dim Import As New AthInputFile
        Import.Show()
        Using Boxes As New Dialogs
            Import.BT导入.PerformClick()
            Assert.Contains("请先选择", Boxes.Texts.Single)
        End Using
        ' With no file chosen, the import warns and its window stays open.
        Assert.False(Import.IsDisposed)
    End Sub
End Class
