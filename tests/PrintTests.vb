''' <summary>
''' Checks the summary report and the registration cards, both printed through the Excel automation
''' classes, which write each sheet as text on the console. Approved puts passed athletes straight
''' into the database through conn. Pages captures what one click prints and splits it into sheets
''' by their heading. The assertions then look for cell lines such as R4C4 and for picture lines
''' that give a file, a position and a size.
''' </summary>
Public Class PrintTests
    Inherits RunFolder

    ''' <summary>
    ''' Athletes saved and passed through ConnAC as the main window and its review save them, the
    ''' first applied for today, each next one a day earlier. Their IDs are 12010120100101000 plus
    ''' a check digit of 0 to 9 (not a valid one: ConnAC takes any).
    ''' </summary>
    Private Shared Function Approved(ByVal Count As Integer) As String()
        LogIn("Administrator", "admin")
        Dim IDs As New List(Of String)
        For I As Integer = 1 To Count
            ' For I = 1 this gives the ID 120101201001010001, the name 运动员1 and the 学号 S1.
            Pub身份证号 = "12010120100101" & Format(I, "0000") : Pub姓名 = "运动员" & I : Pub学号 = "S" & I
            Pub区县代码 = "01" : Pub选手类型 = "01" : Pub学校代码 = "0101" : Pub项目代码 = "01"
            ' 申请日期 steps back one day per athlete: 运动员1 today, 运动员3 two days ago, which the date
            ' filter test relies on.
            Pub注册证号 = "TJ-小学-01-2026-XXXX" : Pub申请日期 = Now.AddDays(1 - I) : Pub入学日期 = #9/1/2020#
            conn.SaveNewAthRegInfo()
            PubCHKID = "审核员" : PubNewID = "TJ-小学-01-2026-" & Format(I, "0000") : PubEndDate = Now.AddYears(1)
            conn.WriteOkPass(PubAthGUID)
            IDs.Add(Pub身份证号)
        Next
        Return IDs.ToArray
    End Function

    ''' <summary>The pages that a click prints, as the Excel stand-in writes them.</summary>
    Private Shared Function Pages(ByVal Click As Button, ByVal Kind As String) As String()
        Dim Printed As New IO.StringWriter
        Dim Before As IO.TextWriter = Console.Out
        ' Finally restores the console even when the click throws, so later output is not
        ' captured.
        Console.SetOut(Printed)
        Try
            Click.PerformClick()
        Finally
            Console.SetOut(Before)
        End Try
        ' Text before the first heading is empty and is dropped, so each element is one sheet;
        ' when nothing is printed the array is empty.
        Return Printed.ToString.Split({"==== " & Kind & "："}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub 汇总表每页至多25行并按条件筛选()
        ' 26 athletes at 25 per page make two pages.
        Approved(26)
        Dim Base As New BaseDataSet
        Base.Show()
        Base.Radio学校.Checked = True
        Dim Window As New Print
        Window.Show()
        Dim Preview As String() = Pages(Window.BT预览, "打印预览")
        Assert.Equal(2, Preview.Length)
        Assert.Contains("R2C3: 实验小学", Preview(0))
        ' Data starts in row 4, so the 25th athlete is in row 28 and row 29 carries the page
        ' count; vbCr is removed so that line endings don't matter.
        Assert.Contains("R4C1: 田径" & vbLf & "R4C2: 小学" & vbLf & "R4C3: 和平区实验小学" & vbLf & "R4C4: 运动员1" & vbLf & "R4C5: 男" & vbLf & "R4C6: 120101201001010001" & vbLf & "R4C7: TJ-小学-01-2026-0001", Preview(0).Replace(vbCr, ""))
        Assert.Contains("R28C4: 运动员25", Preview(0))
        Assert.Contains("R29C4: 第1页，共2页", Preview(0))
        Assert.Contains("R4C4: 运动员26", Preview(1))
        Assert.DoesNotContain("R5C", Preview(1))
        Assert.Contains("R29C4: 第2页，共2页", Preview(1))
        Assert.Equal(2, Pages(Window.BT打印, "打印").Length)

        ' Whole days, whatever time of day the pickers hold.
        Window.Chb申请时间.Checked = True
        ' The begin picker holds a later time of day than 运动员3's 申请日期, yet 运动员3 is listed; 运动员4,
        ' three days back, is not.
        Window.DTPBegin.Value = Now.AddDays(-2)
        Window.DTPEnd.Value = Today
        Preview = Pages(Window.BT预览, "打印预览")
        Assert.Equal({"运动员1", "运动员2", "运动员3"}, Preview.Single.Split({vbCrLf, vbLf}, StringSplitOptions.None).Where(Function(L) L Like "R*C4: 运动员*").Select(Function(L) L.Split(" "c)(1)))
        Window.Chb学生类型.Checked = True
        Assert.Single(Pages(Window.BT预览, "打印预览"))
        Window.Chb分项设置.Checked = True
        Window.Cob注册项目.SelectedIndex = 1
        Using Boxes As New Dialogs
            ' 项目 index 1 matches no athlete, so nothing prints and one message says so.
            Assert.Empty(Pages(Window.BT预览, "打印预览"))
            Assert.Contains("没有符合", Boxes.Texts.Single)
        End Using
    End Sub

    <Fact>
    Public Sub 打印汇总菜单打开报表打印()
        Dim Window As MainForm = OpenMainForm()
        Assert.True(Window.打印汇总ToolStripMenuItem.Visible)
        OpenFromMenu(Of Print)(Window.报表打印ToolStripMenuItem, Sub(Report) Assert.Equal("01-田径", Report.Cob注册项目.SelectedItem))
    End Sub

    <Fact>
    Public Sub 打印的注册证记下制证人和日期而预览不记()
        Approved(3)
        Dim Window As MainForm = OpenMainForm()
        ' The card maker confirmed earlier in this run, as the review or 打印注册证 confirms one.
        conn.GetCHKPWD("操作员")
        OpenFromMenu(Of PrintAthReg)(Window.打印注册证ToolStripMenuItem,
                                     Sub(Cards)
                                         Cards.RadioNoPrint.Checked = True
                                         Cards.ChlPringList.SetItemChecked(0, True)
                                         Cards.ChlPringList.SetItemChecked(1, True)
                                         Assert.Single(Pages(Cards.BT打印, "打印"))
                                         ' Printing 运动员1 and 运动员2 records them: RadioOverPrint now
                                         ' lists two and RadioNoPrint one.
                                         Cards.RadioOverPrint.Checked = True
                                         Assert.Equal(2, Cards.ChlPringList.Items.Count)
                                         Cards.RadioNoPrint.Checked = True
                                         Assert.Equal(1, Cards.ChlPringList.Items.Count)
                                         Cards.ChlPringList.SetItemChecked(0, True)
                                         Assert.Single(Pages(Cards.BT预览, "打印预览"))
                                     End Sub)
        ' 运动员3 was only previewed, so only the two printed cards carry a card maker and a date.
        Dim Printed As DataRowCollection = Rows("Select 姓名, 制证人ID, 制证日期 from 注册信息 where 制证人ID is not null order by 姓名")
        Assert.Equal({"运动员1", "运动员2"}, Printed.Cast(Of DataRow).Select(Function(R) R(0)))
        Assert.All(Printed.Cast(Of DataRow), Sub(R) Assert.Equal({PubCHKID, Today}, {R(1), CDate(R(2))}))
    End Sub

    <Fact>
    Public Sub 注册证每张四人并带身份证扫描件()
        Dim IDs As String() = Approved(6)
        Dim Scan As String = PubAppPath & "/Picture/Scan/01/0101/ID" & IDs(4) & ".JPG"
        ' The scan belongs to 运动员5, in the 01/0101 folders that match the codes Approved gives
        ' every athlete.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Scan))
        Using Picture As New Bitmap(40, 25)
            Picture.Save(Scan, Imaging.ImageFormat.Jpeg)
        End Using
        Dim Window As New PrintAthReg
        Using Boxes As New Dialogs
            Window.Show()
            Assert.Contains("没有设置制证人", Boxes.Texts.Single)
        End Using
        Assert.Equal("操作员", Window.Cob用户列表.SelectedItem)
        ' admin is Administrator's password, not 操作员's, so it is refused and preview stays
        ' disabled until 123456.
        Window.Txt密码.Text = "admin"
        Using Boxes As New Dialogs
            Raise(Window, "Txt密码_KeyPress", Window.Txt密码, New KeyPressEventArgs(Chr(13)))
            Assert.Contains("密码错误", Boxes.Texts.Single)
        End Using
        Assert.False(Window.BT预览.Enabled)
        Window.Txt密码.Text = "123456"
        Raise(Window, "Txt密码_KeyPress", Window.Txt密码, New KeyPressEventArgs(Chr(13)))
        Assert.True(Window.BT预览.Enabled)

        For Each Radio As RadioButton In {Window.RadioNoPrint, Window.Radio注册项目, Window.Radio选手类型, Window.RadioAllData}
            Radio.Checked = True
            Assert.Equal(6, Window.ChlPringList.Items.Count)
        Next
        Assert.Equal("TJ-小学-01-2026-0001 , 运动员1 , 120101201001010001", Window.ChlPringList.Items(0))
        Using Boxes As New Dialogs
            Window.BT预览.PerformClick()
            Assert.Contains("没有选择", Boxes.Texts.Single)
        End Using
        For I As Integer = 0 To 4
            Window.ChlPringList.SetItemChecked(I, True)
        Next
        Dim Sheets As String() = Pages(Window.BT预览, "打印预览")
        ' Five cards at four per sheet make two sheets; the first has four pictures, with noId.png
        ' where no scan exists.
        Assert.Equal(2, Sheets.Length)
        Assert.Equal(4, Sheets(0).Split({"Picture "}, StringSplitOptions.None).Length - 1)
        Assert.Contains("R8C5: TJ-小学-01-2026-0002", Sheets(0))
        Assert.Contains("R7C2: 2020年09月01日", Sheets(0))
        ' The fourth place is at top 411, left 301; each picture is set to 148 by 234 whatever its
        ' own size, as the 40 by 25 scan shows.
        Assert.Contains("Picture 4: " & RealPath(PubAppPath & "\image\noId.png") & " top=411 left=301 height=148 width=234", Sheets(0))
        Assert.Contains("R3C2: 田径", Sheets(1))
        Assert.Contains("Picture 1: " & Scan & " top=0 left=0 height=148 width=234", Sheets(1))
        Assert.DoesNotContain("Picture 2", Sheets(1))
        ' A sixth card goes to the second place of the second sheet.
        Window.ChlPringList.SetItemChecked(5, True)
        Sheets = Pages(Window.BT预览, "打印预览")
        Assert.Contains(" top=0 left=301 height=148 width=234", Sheets(1).Split({"Picture 2: "}, StringSplitOptions.None)(1))
    End Sub
End Class
