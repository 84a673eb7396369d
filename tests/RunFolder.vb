Imports System.ComponentModel
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a run folder of its own, as the program is started from one: the image folder,
''' the print template and a fresh copy of the shipped database, with ConnAC opened on it as Main
''' opens it.
''' </summary>
Public MustInherit Class RunFolder
    Implements IDisposable

    ' A test that runs part of itself in a process of its own names the run folder there.
    Protected ReadOnly Folder As String = If(Environment.GetEnvironmentVariable("RUN_FOLDER"), IO.Path.Combine(IO.Path.GetTempPath(), "运动员注册-" & Guid.NewGuid.ToString("N")))

    Protected Sub New()
        Start(Folder)
    End Sub

    ''' <summary>Makes a run folder and starts the program's state there as Main does.</summary>
    Protected Shared Sub Start(ByVal RunFolder As String)
        Dim Shipped As String = AppDomain.CurrentDomain.BaseDirectory
        IO.Directory.CreateDirectory(RunFolder & "/image")
        For Each File As String In IO.Directory.GetFiles(Shipped & "/image")
            IO.File.Copy(File, RunFolder & "/image/" & IO.Path.GetFileName(File))
        Next
        IO.File.Copy(Shipped & "/打印模板.xls", RunFolder & "/打印模板.xls")
        IO.File.Copy(Shipped & "/运动员注册.mdb", RunFolder & "/运动员注册.mdb")
        ' What one start of the program begins with.
        PubAppPath = RunFolder
        PubACDBName = PubAppPath & "\运动员注册.MDB"
        PubLoginOK = False : PubSchoolFlag = False : PubAthGUID = "" : PubUserID = "" : PubAdmID = ""
        PubCHKName = "" : PubCHKID = "" : PubCHKPWD = "" : PubQXSCHOOL = "和平区"
        Pub身份证号 = "" : Pub注册证号 = "" : Pub审核状态 = False : Pub审核结果 = False : Pub区县代码 = "01" : Pub学校代码 = ""
        conn = New ConnAC(PubACDBName, PubACPassWord)
    End Sub

    ''' <summary>Logs in through the login window, as Main does before it opens the main window.</summary>
    Protected Shared Sub LogIn(ByVal User As String, ByVal Password As String)
        Dim Window As New Login
        Window.Show()
        Window.CobUserNameList.SelectedItem = User
        Window.TxtPassWord.Text = Password
        Window.BTLogin.PerformClick()
        Assert.True(PubLoginOK, "登录失败：" & User)
    End Sub

    ''' <summary>Logs in and opens the main window, as Main does.</summary>
    Protected Shared Function OpenMainForm(Optional ByVal User As String = "Administrator", Optional ByVal Password As String = "admin") As MainForm
        LogIn(User, Password)
        Dim Window As MainForm = 运动员注册.My.MyProject.Forms.MainForm
        Window.Show()
        Return Window
    End Function

    ''' <summary>
    ''' Clicks a menu item of the main window that shows a window modally, runs Check on that window
    ''' while it is shown, then closes it.
    ''' </summary>
    Protected Shared Sub OpenFromMenu(Of T As Form)(ByVal Item As ToolStripMenuItem, ByVal Check As Action(Of T))
        Assert.True(Item.OwnerItem.Visible And Item.Enabled, Item.Text)
        Dim Shown As T = Nothing
        Dim Failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Using Clock As New Timer With {.Interval = 20, .Enabled = True}
            AddHandler Clock.Tick, Sub()
                                       Shown = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(F) F.Modal And F.Visible)
                                       If Shown Is Nothing Then Return
                                       Clock.Enabled = False
                                       Try
                                           Check(Shown)
                                       Catch Ex As Exception
                                           Failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Ex)
                                       End Try
                                       Shown.Close()
                                   End Sub
            Item.PerformClick()
        End Using
        Assert.NotNull(Shown)
        Shown.Dispose()
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    ''' <summary>Types an athlete into the main window; leaving the ID box validates it.</summary>
    Protected Shared Sub Enter(ByVal Window As MainForm, ByVal 学号 As String, ByVal 身份证号 As String, ByVal 姓名 As String)
        Window.Txt学号.Text = 学号
        Window.Txt身份证号.Text = 身份证号
        Dim Leave As New CancelEventArgs
        Raise(Window, "Txt身份证号_Validating", Window.Txt身份证号, Leave)
        Assert.False(Leave.Cancel)
        Raise(Window, "Txt身份证号_Validated", Window.Txt身份证号, EventArgs.Empty)
        Window.Txt姓名.Text = 姓名
    End Sub

    ''' <summary>The main window with two saved athletes: a boy with a 15-digit ID and a girl with an 18-digit one.</summary>
    Protected Shared Function TwoAthletes() As MainForm
        Dim Window As MainForm = OpenMainForm()
        Enter(Window, "2026001", "120101900101123", "张三")
        Window.BTSaveAthReg.PerformClick()
        Enter(Window, "2026002", "11010519491231002X", "李四")
        Window.BTSaveAthReg.PerformClick()
        Return Window
    End Function

    ''' <summary>Shows the athlete of a row of the grid, as a double-click on it does.</summary>
    Protected Shared Sub Show(ByVal Window As MainForm, ByVal 姓名 As String)
        Window.DGV注册信息.ClearSelection()
        Window.DGV注册信息.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(4).Value = 姓名).Selected = True
        Raise(Window, "DGV注册信息_DoubleClick", Window.DGV注册信息, EventArgs.Empty)
    End Sub

    ''' <summary>Opens the review of the athlete shown and confirms 操作员 as the reviewer.</summary>
    Protected Shared Sub ConfirmReviewer(ByVal Window As MainForm)
        Using Boxes As New Dialogs
            Window.BT审核.PerformClick()
        End Using
        Window.BT审核人.PerformClick()
        Window.Txt审核人密码.Text = "123456"
        Raise(Window, "Txt审核人密码_KeyPress", Window.Txt审核人密码, New KeyPressEventArgs(Chr(13)))
    End Sub

    ''' <summary>Runs a private event handler of a form, as its event would.</summary>
    Protected Shared Sub Raise(ByVal Target As Object, ByVal Handler As String, ByVal Sender As Object, ByVal Args As EventArgs)
        Target.GetType.GetMethod(Handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Target, {Sender, Args})
    End Sub

    ''' <summary>What the test's database holds, read apart from the program.</summary>
    Protected Function Rows(ByVal Sql As String) As DataRowCollection
        Dim Table As New DataTable
        Using Database As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & PubAppPath & "/运动员注册.mdb;BinaryGUID=False")
            Call New Mono.Data.Sqlite.SqliteDataAdapter(Sql, Database).Fill(Table)
        End Using
        Return Table.Rows
    End Function

    ''' <summary>Another copy of the program saves to the database file: not while this one holds a reader open on it.</summary>
    Protected Shared Sub OthersCanSave()
        Using Database As New Mono.Data.Sqlite.SqliteConnection("Data Source=" & PubAppPath & "/运动员注册.mdb;Default Timeout=1")
            Database.Open()
            Using Lock As New Mono.Data.Sqlite.SqliteCommand("BEGIN EXCLUSIVE; ROLLBACK", Database)
                Lock.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Open As Form In Application.OpenForms.Cast(Of Form).ToList
            Open.Dispose()
        Next
        IO.Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' Answers the dialogs shown while it is in use, the first with the first answer given and so on,
''' the last answer for all the rest, and keeps the texts of the message boxes. A message box is
''' answered with the text of a button (one with a single button by that button), a file dialog with
''' the name of a file or with Cancel.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private WithEvents Clock As New Timer With {.Interval = 20, .Enabled = True}
    ' A file dialog is answered after it has listed its folder: Mono's dialog makes thumbnails of
    ' pictures on a thread of its own, and closing it before that is done never returns.
    Private Ticks As Integer

    Public Sub New(ByVal ParamArray Answers() As String)
        For Each Answer As String In If(Answers.Length = 0, {"OK"}, Answers)
            Me.Answers.Enqueue(Answer)
        Next
    End Sub

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        For Each Shown As Form In Application.OpenForms.Cast(Of Form).Where(Function(F) F.Modal).ToList
            Dim IsMessage As Boolean = Shown.GetType.Name = "MessageBoxForm"
            If Not IsMessage And Ticks < 25 Then
                Ticks += 1
                Continue For
            End If
            Ticks = 0
            Dim Answer As String = If(Answers.Count > 1, Answers.Dequeue, Answers.Peek)
            Dim Buttons As IEnumerable(Of Button) = Shown.Controls.OfType(Of Button)()
            If IsMessage Then
                Texts.Add(CStr(Shown.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Shown)))
                Shown.BeginInvoke(New Action(AddressOf Buttons.First(Function(B) B.Text = Answer Or Buttons.Count = 1).PerformClick))
            Else
                Shown.Controls.OfType(Of ComboBox).First(Function(C) C.DropDownStyle = ComboBoxStyle.DropDown).Text = Answer
                Shown.BeginInvoke(New Action(AddressOf If(Buttons.FirstOrDefault(Function(B) B.Text = Answer), Buttons.First(Function(B) B.Text = "Save" Or B.Text = "Open")).PerformClick))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Clock.Dispose()
    End Sub
End Class
