Imports System.ComponentModel

Public Class AthleteTests
    Inherits RunFolder

    ''' <summary>
    ''' Double-clicks the photo and the ID-scan box, their file dialogs answered with a picture of 30
    ''' by 40 made in the run folder, or cancelled; the texts of the message boxes.
    ''' </summary>
    Private Function ChoosePictures(ByVal Window As MainForm, Optional ByVal Cancel As Boolean = False) As List(Of String)
        ' A 30 by 40 JPEG differs in size from both placeholders (102 by 126 and 160 by 101), so a
        ' 30 by 40 image in a box shows that the chosen file was loaded.
        Dim Chosen As String = Folder & "/选中的.JPG"
        Using Picture As New Bitmap(30, 40)
            Picture.Save(Chosen, Imaging.ImageFormat.Jpeg)
        End Using
        Window.OpenFileDialog1.InitialDirectory = Folder
        ' One Dialogs scope covers both double-clicks, and Texts is read before the scope ends, so
        ' the messages of both handlers come back together.
        Using Boxes As New Dialogs(If(Cancel, "Cancel", Chosen))
            Raise(Window, "PICPhoto_DoubleClick", Window.PICPhoto, EventArgs.Empty)
            Raise(Window, "PIC身份证_DoubleClick", Window.PIC身份证, EventArgs.Empty)
            Return Boxes.Texts
        End Using
    End Function

    <Fact>
    Public Sub 保存两名运动员并覆盖其中一名()
        Dim Window As MainForm = TwoAthletes()
        Assert.Equal("新记录保存成功！", Window.STBOptionInfo.Text)
        OthersCanSave()
        Dim Saved As DataRowCollection = Rows("Select * from 注册信息 order by 学号")
        Assert.Equal(2, Saved.Count)
        ' The 15-digit number was made into 18 digits, and the sex follows from it.
        Assert.Equal("120101199001011239", Saved(0)("身份证号"))
        ' Dropping the inserted 19 and the check digit 9 gives back the 15 digits 120101900101123;
        ' the seventeenth digit, 3, is odd, hence 男.
        Assert.Equal("男", Saved(0)("性别"))
        Assert.Equal("女", Saved(1)("性别"))
        ' XXXX holds the place of the serial until review, which in 审核通过一名未通过另一名 puts 0001 there.
        Assert.Equal("TJ-小学-01-" & Year(Now) & "-XXXX", Saved(0)("注册证号"))
        Assert.Equal(2, Window.DGV注册信息.Rows.Count)

        ' The same 学号 and ID as the first athlete, but another name, make this save meet an
        ' existing record; answering No is reported as not saved.
        Enter(Window, "2026001", "120101199001011239", "张三丰")
        Window.Txt身高.Text = "175.5"
        Using Boxes As New Dialogs("No")
            Window.BTSaveAthReg.PerformClick()
        End Using
        Assert.Equal("本记录信息还没有保存！", Window.STBOptionInfo.Text)
        OthersCanSave()
        ' Yes overwrites, and exactly one message box appears, the one asking whether to
        ' overwrite.
        Using Boxes As New Dialogs("Yes")
            Window.BTSaveAthReg.PerformClick()
            Assert.Contains("要覆盖吗", Boxes.Texts.Single)
        End Using
        Assert.Equal("已经成功覆盖原有记录！", Window.STBOptionInfo.Text)
        Assert.Equal("张三丰", Rows("Select 姓名 from 注册信息 where 学号='2026001'").Cast(Of DataRow).Single()(0))
        Assert.Equal(175.5, Rows("Select 身高 from 运动员其它信息 o join 注册信息 r on r.注册ID = o.注册ID where r.学号='2026001'")(0)(0))
        ' Overwriting reuses the existing other-info row instead of adding a third one.
        Assert.Equal(2, Rows("Select * from 运动员其它信息").Count)
    End Sub

    <Fact>
    Public Sub 双击列表显示那条记录()
        Dim Window As MainForm = TwoAthletes()
        ' After Show the form holds that athlete's saved values, and an unreviewed record is
        ' labelled 【待审核】.
        Show(Window, "张三")
        Assert.Equal("张三", Window.Txt姓名.Text)
        Assert.Equal("2026001", Window.Txt学号.Text)
        Assert.Equal("120101199001011239", Window.Txt身份证号.Text)
        Assert.Equal("【待审核】", Window.LabAthInfo.Text)
        ' A double-click on the pending number opens it for editing without the tag.
        Raise(Window, "Lab注册证号_DoubleClick", Window.Lab注册证号, EventArgs.Empty)
        Assert.Equal("TJ-小学-01-" & Year(Now) & "-XXXX", Window.Txt注册证号.Text)
    End Sub

    <Fact>
    Public Sub 新建的运动员不带上一名的注册证号且通过审核的再保存保留其号()
        Dim Window As MainForm = TwoAthletes()
        Show(Window, "张三")
        Raise(Window, "Lab注册证号_DoubleClick", Window.Lab注册证号, EventArgs.Empty)
        Window.Txt注册证号.Text = "TJ-小学-01-" & Year(Now) & "-0042"
        Raise(Window, "Txt注册证号_Validated", Window.Txt注册证号, EventArgs.Empty)
        ' The 0042 typed for 张三 is only validated, never saved; 新建 must drop it, so 孙强 is saved
        ' with the pending XXXX number.
        Window.BT新建.PerformClick()
        Enter(Window, "2026003", "120102200505150015", "孙强")
        Window.BTSaveAthReg.PerformClick()
        Assert.Equal("TJ-小学-01-" & Year(Now) & "-XXXX", Rows("Select 注册证号 from 注册信息 where 姓名='孙强'")(0)(0))

        Show(Window, "李四")
        ' 李四 is passed directly through conn with serial 0001, then shown again so that the form
        ' reads the approved row.
        PubNewID = "TJ-小学-01-" & Year(Now) & "-0001" : PubEndDate = Now.AddYears(1)
        conn.WriteOkPass(PubAthGUID)
        Show(Window, "李四")
        ' Re-saving the approved record asks to overwrite; after Yes the stored number is still
        ' 0001, not the pending XXXX form.
        Using Boxes As New Dialogs("Yes")
            Window.BTSaveAthReg.PerformClick()
        End Using
        Assert.Equal(PubNewID, Rows("Select 注册证号 from 注册信息 where 姓名='李四'")(0)(0))

        ' A typed number of under four characters, kept with Cancel, then edited again and reviewed.
        Window.BT新建.PerformClick()
        Enter(Window, "2026004", "120102200601010012", "周七")
        Window.Txt注册证号.Text = "A1"
        Using Boxes As New Dialogs("Cancel")
            Window.BTSaveAthReg.PerformClick()
        End Using
        Assert.Equal("A1", Rows("Select 注册证号 from 注册信息 where 姓名='周七'")(0)(0))
        Raise(Window, "Lab注册证号_DoubleClick", Window.Lab注册证号, EventArgs.Empty)
        Assert.Equal("A1", Window.Txt注册证号.Text)
        ' For a pending XXXX number the review proposes the next serial (0001 in 审核通过一名未通过另一名);
        ' for the typed A1 it proposes A1 itself.
        ConfirmReviewer(Window)
        Assert.Equal("A1", Window.TxtNew注册证号.Text)
    End Sub

    <Fact>
    Public Sub 新建后没有身份证号不能添加照片和扫描件()
        Dim Window As MainForm = OpenMainForm()
        Enter(Window, "2026001", "120101900101123", "张三")
        ' 新建 clears the ID just entered, so both double-clicks find it empty and each shows the
        ' same warning.
        Window.BT新建.PerformClick()
        Assert.Equal({"请先输入身份证号后再添加照片！", "请先输入身份证号后再添加照片！"}, ChoosePictures(Window, True))
    End Sub

    <Fact>
    Public Sub 取消文件对话框不动任何文件()
        Dim Window As MainForm = OpenMainForm()
        Enter(Window, "2026001", "120101900101123", "张三")
        ChoosePictures(Window)
        Window.BT新建.PerformClick()
        Enter(Window, "2026002", "11010519491231002X", "李四")
        ' The first athlete gets both pictures; the cancelled dialogs for 李四 must leave no file
        ' whose name holds 李四's ID anywhere under Picture.
        ChoosePictures(Window, True)
        Assert.Empty(IO.Directory.GetFiles(Folder & "/Picture", "*11010519491231002X*", IO.SearchOption.AllDirectories))

        Window.SaveFileDialog1.InitialDirectory = Folder
        Using Boxes As New Dialogs(Folder & "/导出.MDB", "OK")
            Window.批量导出ToolStripMenuItem.PerformClick()
        End Using
        ' After an export answered with a file name and OK, a second export that is cancelled at
        ' the save dialog must show no message box.
        Using Boxes As New Dialogs("Cancel")
            Window.批量导出ToolStripMenuItem.PerformClick()
            Assert.Empty(Boxes.Texts)
        End Using
    End Sub

    <Fact>
    Public Sub 状态栏时钟显示完整的时间()
        Dim Window As MainForm = OpenMainForm()
        Raise(Window, "TimerCLOCK_Tick", Window.TimerCLOCK, EventArgs.Empty)
        ' The measured width must be at least 1, so the clock shows something, and no wider than
        ' the label, so the whole time fits.
        Assert.InRange(TextRenderer.MeasureText(Window.STBTimer.Text, Window.STBTimer.Font).Width, 1, Window.STBTimer.Width)
    End Sub

    <Fact>
    Public Sub 身份证号不合法时不能离开()
        Dim Window As MainForm = OpenMainForm()
        ' In order: 16 digits is neither 15 nor 18; the second number differs from the valid
        ' 11010519491231002X only in its check digit; A sits among the digits; 120101901301123 has
        ' month 13; and 910229 is February 29 of 1991, which is not a leap year.
        For Each Wrong As String() In {({"1101051949123100", "位数不正确"}),
                                        ({"110105194912310021", "身份证号输入有误"}),
                                        ({"11010519491231A02X", "数据格式"}),
                                        ({"120101901301123", "月份输入有误"}),
                                        ({"120101910229123", "日期输入有误"})}
            Window.Txt身份证号.Text = Wrong(0)
            Dim Leave As New CancelEventArgs
            Raise(Window, "Txt身份证号_Validating", Window.Txt身份证号, Leave)
            ' Cancel set means focus can't leave the box; the ID is passed as the failure message
            ' so that a failing case names itself.
            Assert.True(Leave.Cancel, Wrong(0))
            Assert.Contains(Wrong(1), Window.errp.GetError(Window.Txt身份证号))
        Next
    End Sub

    <Fact>
    Public Sub 审核通过一名未通过另一名()
        Dim Window As MainForm = TwoAthletes()
        ' The girl saved last is shown. No reviewer is chosen yet, so one is asked for.
        Using Boxes As New Dialogs
            Window.BT审核.PerformClick()
            Assert.Contains("请选择审核人", Boxes.Texts.Single)
        End Using
        Assert.False(Window.BT通过.Enabled)
        Window.BT审核人.PerformClick()
        Assert.Equal("操作员", Window.Cob审核人列表.SelectedItem)
        Window.Txt审核人密码.Text = "123456"
        ' Chr(13) is the Enter key; 123456 is 操作员's password, and confirming it enables 通过 and
        ' proposes this year's first serial.
        Raise(Window, "Txt审核人密码_KeyPress", Window.Txt审核人密码, New KeyPressEventArgs(Chr(13)))
        Assert.True(Window.BT通过.Enabled)
        Assert.Equal("TJ-小学-01-" & Year(Now) & "-0001", Window.TxtNew注册证号.Text)
        Window.BT全部正确.PerformClick()
        Window.BT通过.PerformClick()
        Dim Passed As DataRow = Rows("Select * from 注册信息 where 姓名='李四'")(0)
        Assert.True(Passed("审核状态") And Passed("审核结果"))
        Assert.Equal("TJ-小学-01-" & Year(Now) & "-0001", Passed("注册证号"))
        ' Validity runs one year less a day from the pass, compared by date only.
        Assert.Equal(Now.AddYears(1).AddDays(-1).Date, CDate(Passed("有效日期")).Date)

        Show(Window, "张三")
        Window.BT审核.PerformClick()
        ' 未通过 still marks the record as reviewed (审核状态 true), but with 审核结果 false.
        Window.BT未通过.PerformClick()
        Dim Failed As DataRow = Rows("Select * from 注册信息 where 姓名='张三'")(0)
        Assert.True(Failed("审核状态"))
        Assert.False(Failed("审核结果"))
        Assert.Equal("【未通过】", Window.LabAthInfo.Text)

        ' With Administrator the only user, it is chosen and refused as reviewer and as card maker.
        conn.DelUser(Rows("Select 用户ID from 用户表 where 用户名='操作员'")(0)(0).ToString)
        Window.BT审核.PerformClick()
        Dim Cards As New PrintAthReg
        Cards.Show()
        Using Boxes As New Dialogs
            Window.BT审核人.PerformClick()
            Cards.BT制证人.PerformClick()
            ' Both the reviewer button and 打印注册证's card-maker button refuse Administrator, so two
            ' matching messages appear.
            Assert.Equal(2, Boxes.Texts.Where(Function(T) T.Contains("不能做为审核人员或制证人员")).Count)
        End Using
    End Sub

    <Fact>
    Public Sub 删除记录连同其它信息()
        Dim Window As MainForm = TwoAthletes()
        Using Boxes As New Dialogs("Yes")
            ' With Yes, 删除 removes the record on show, 李四, together with its other-info row, and
            ' the list drops to one.
            Window.BT删除.PerformClick()
        End Using
        Assert.Equal("张三", Rows("Select 姓名 from 注册信息")(0)(0))
        Assert.Equal(1, Rows("Select * from 运动员其它信息").Count)
        Assert.Equal(1, Window.DGV注册信息.Rows.Count)
    End Sub
    <Fact>
    Public Sub 添加和删除照片与身份证扫描件()
        Dim Window As MainForm = OpenMainForm()
        Window.BT新建.PerformClick()
        Assert.Equal(New Size(102, 126), Window.PICPhoto.Image.Size)
        Assert.Equal(New Size(160, 101), Window.PIC身份证.Image.Size)
        Enter(Window, "2026001", "120101900101123", "张三")
        Assert.Empty(ChoosePictures(Window))
        ' Files are named by the 18-digit ID even though the 15-digit one was typed, and the
        ' scan's name carries an ID prefix.
        Dim Photo As String = Folder & "/Picture/Photo/01/0101/120101199001011239.JPG"
        Dim Scan As String = Folder & "/Picture/Scan/01/0101/ID120101199001011239.JPG"
        Assert.True(IO.File.Exists(Photo) And IO.File.Exists(Scan))
        Assert.Equal(New Size(30, 40), Window.PICPhoto.Image.Size)
        Assert.Equal(New Size(30, 40), Window.PIC身份证.Image.Size)
        Using Boxes As New Dialogs
            Raise(Window, "PicDelPhoto_Click", Window.PicDelPhoto, EventArgs.Empty)
            Raise(Window, "PicDelIDImage_Click", Window.PicDelIDImage, EventArgs.Empty)
        End Using
        Assert.False(IO.File.Exists(Photo) Or IO.File.Exists(Scan))
        Assert.Equal(New Size(102, 126), Window.PICPhoto.Image.Size)
        Assert.Equal(New Size(160, 101), Window.PIC身份证.Image.Size)
    End Sub
End Class
