Imports System.Data.OleDb

''' <summary>
''' Wraps one password-protected Jet (Access) database for the registration program. It covers user
''' accounts, lookup lists for combo boxes, athlete registrations with their companion 运动员其它信息 rows,
''' review and card-making stamps, and import from a second database file. Most methods open CONN if
''' it is closed, run a reader or a DataAdapter, and close CONN again. Results come back through
''' return values, through the controls handed in, or through the Pub-prefixed variables, which this
''' class reads and writes as shared state.
''' </summary>
Public Class ConnAC
    ''' <summary>
    ''' Connection to the main database, set up once in the constructor. The DataAdapters here build
    ''' their own connections from its connection string, so they do not depend on whether this
    ''' object is open.
    ''' </summary>
    Public CONN As OleDbConnection = New OleDbConnection
    ''' <summary>
    ''' Connection to the database being imported. Input注册信息 and Input其它信息 set its connection string
    ''' every time they run.
    ''' </summary>
    Public ConnInput As OleDbConnection = New OleDbConnection
    ''' <summary>
    ''' Dataset shared by every DataAdapter method on the main database. Filled tables stay in it,
    ''' so methods call DSAC.Clear before a Fill or after an Update to keep rows from one call out
    ''' of the next.
    ''' </summary>
    Private DSAC As DataSet = New DataSet
    ''' <summary>
    ''' Holds the tables read from the import database. It is kept apart from DSAC so that the
    ''' DSAC.Clear calls made while saving imported rows do not empty the table being looped over.
    ''' </summary>
    Private DSACInput As DataSet = New DataSet

    ''' <summary>
    ''' Builds the Jet 4.0 connection string from the file path and the database password, which is
    ''' wrapped in single quotes. It then opens and closes CONN once as a check. If the open fails,
    ''' a critical message box is shown and End stops the whole application.
    ''' </summary>
    Sub New(ByVal DBName As String, ByVal PassWord As String)
        MyBase.New()

        CONN.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
         "Data Source=" & DBName & ";User ID=admin;" & _
         "Password=;" & "Jet OLEDB:Database Password='" & PassWord & "'"

        Try
            CONN.Open()
        Catch Ex As Exception
            MsgBox("数据库连接失败，请检查数据库是否被破坏或修改，并重新启动系统！", MsgBoxStyle.Critical, "严重错误")
            End
        End Try

        ' Closed right away, because each later method reopens CONN when it finds it closed.
        CONN.Close()

    End Sub

    ''' <summary>
    ''' Adds the 学号 and 入学日期 columns to 注册信息 when the database lacks them, so the fields written by
    ''' SaveNewAthRegInfo and read by GetCurRecord are present.
    ''' </summary>
    Public Sub AddField()
        Dim Sql As String
        Dim XhAdd As Boolean = False
        Dim RxDateADD As Boolean = False

        ''''''''''''''''''''''''启载连接
        If CONN.State = ConnectionState.Closed Then
            CONN.Open()
        End If

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        ' No row has this 注册ID, so Fill loads the table's columns with no data, which is all the
        ' column check below needs.
        Sql = "Select * from 注册信息 where 注册ID='{none}'"

        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DATAADR.Fill(DSAC, "注册信息")


        Dim TABLEX As DataTable
        TABLEX = DSAC.Tables("注册信息")

        Dim I As Integer = 0
        ' Column names are trimmed before they are compared. Finding either name sets its flag, so
        ' the matching ALTER TABLE is skipped.
        For I = 0 To TABLEX.Columns.Count - 1
            Select Case TABLEX.Columns.Item(I).ColumnName.Trim
                Case "学号"
                    XhAdd = True
                Case "入学日期"
                    RxDateADD = True
            End Select
        Next

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN

        ' The ALTER TABLE statements run on CONN itself, which was opened above, not on the
        ' adapter's separate connection.
        If XhAdd = False Then
            CMD.CommandText = "Alter table 注册信息 add 学号 varchar(18) null"
            CMD.ExecuteNonQuery()
        End If

        If RxDateADD = False Then
            CMD.CommandText = "Alter table 注册信息 add 入学日期 date"
            CMD.ExecuteNonQuery()
        End If


        CMD = Nothing
        TABLEX = Nothing
        '''''''''''''''''关闭连接
        CONN.Close()
    End Sub

    ''' <summary>
    ''' Fills the combo box with every user name from 用户表. For any row whose 登录标记 is true, it copies
    ''' the name, the remember-password flag and the password into PubCurUser, PubShowPWD and
    ''' PubPassWord. If several rows are flagged, the last one read wins. If none is, those
    ''' variables keep their earlier values.
    ''' </summary>
    Public Sub GetUserList(ByRef CobUserNameList As ComboBox)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 用户表"

        Dim Conn_USERID As OleDbDataReader = CMD.ExecuteReader()

        ' Cleared first so that repeated calls do not duplicate entries.
        CobUserNameList.Items.Clear()

        Do While Conn_USERID.Read()
            Dim 用户名 As String = ""
            用户名 = Conn_USERID.Item("用户名").ToString.Trim
            CobUserNameList.Items.Add(用户名)

            If Conn_USERID.Item("登录标记") Then
                PubCurUser = Conn_USERID.Item("用户名")
                PubShowPWD = Conn_USERID.Item("记住密码")
                PubPassWord = Conn_USERID.Item("密码")
            End If

        Loop

        Conn_USERID.Close()
        CONN.Close()

    End Sub

    ''' <summary>
    ''' Loads the first user whose name equals the trimmed UserName into the Pub user variables,
    ''' including PubUserID, which later queries filter by. With no match nothing is assigned, so
    ''' the variables keep the values of any earlier user.
    ''' </summary>
    Public Sub GetUserInfo(ByRef UserName As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 用户表 where 用户名=?"
        CMD.Parameters.AddWithValue("?", UserName.Trim)

        Dim Conn_USERID As OleDbDataReader = CMD.ExecuteReader()


        Do While Conn_USERID.Read()
            PubUserID = Conn_USERID.Item("用户ID").ToString
            PubCurUser = Conn_USERID.Item("用户名")
            PubShowPWD = Conn_USERID.Item("记住密码")
            PubPassWord = Conn_USERID.Item("密码")
            PubPwdLOCK = Conn_USERID.Item("密码保护")
            ' Concatenating with an empty string turns a DBNull question code or answer into an
            ' empty string.
            PubQues1 = "" & Conn_USERID.Item("问题1代码")
            PubQues2 = "" & Conn_USERID.Item("问题2代码")
            PubQues3 = "" & Conn_USERID.Item("问题3代码")
            PubAns1 = "" & Conn_USERID.Item("问题1答案")
            PubAns2 = "" & Conn_USERID.Item("问题2答案")
            PubAns3 = "" & Conn_USERID.Item("问题3答案")
            ' Exit Do stops after the first row, so a duplicated name resolves to the first row
            ' returned.
            Exit Do
        Loop

        Conn_USERID.Close()
        CONN.Close()
    End Sub

    ''' <summary>
    ''' Returns True when at least one user has the trimmed name. The reader and CONN are closed on
    ''' both paths before the method returns.
    ''' </summary>
    Public Function CheckUserName(ByRef UserName As String) As Boolean
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 用户表 where 用户名=?"
        CMD.Parameters.AddWithValue("?", UserName.Trim)


        Dim ReadRecord As OleDbDataReader = CMD.ExecuteReader()

        Do While ReadRecord.Read()
            CheckUserName = True
            ReadRecord.Close()
            CONN.Close()
            Exit Function
        Loop
        ReadRecord.Close()
        CONN.Close()

        CheckUserName = False
    End Function

    ''' <summary>
    ''' Lists every security question as "code-text", so code 01 gives "01-" followed by the
    ''' question. SaveUser later keeps only the first two characters of such an entry as the code.
    ''' </summary>
    Public Sub GetQuestionList(ByRef CobQuestion As ComboBox)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 密码保护"

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        CobQuestion.Items.Clear()

        Do While Conn_URD.Read()
            Dim 问题 As String = ""
            问题 = Conn_URD.Item("问题代码").ToString.Trim & "-" & Conn_URD.Item("问题").ToString.Trim
            CobQuestion.Items.Add(问题)
        Loop

        Conn_URD.Close()
        CONN.Close()

    End Sub

    ''' <summary>
    ''' Returns the "code-text" entry for one question code, in the same form GetQuestionList uses,
    ''' so a caller can match it to a list item. The result is empty when no row matches, and the
    ''' last row wins when several do.
    ''' </summary>
    Public Function GetQuestion(ByRef QuesCode As String) As String
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        GetQuestion = ""

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 密码保护 where 问题代码=?"
        CMD.Parameters.AddWithValue("?", QuesCode)

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        Do While Conn_URD.Read()
            GetQuestion = Conn_URD.Item("问题代码").ToString.Trim & "-" & Conn_URD.Item("问题").ToString.Trim
        Loop

        Conn_URD.Close()
        CONN.Close()
    End Function

    ''' <summary>
    ''' Inserts a new 用户表 row with level 操作员, creation time Now, and both the login and
    ''' remember-password flags off. The whole 用户表 is filled into DSAC first so NewRow gets the
    ''' table's columns. The command builder turns the added row into an INSERT during Update, and
    ''' DSAC.Clear then drops the loaded rows.
    ''' </summary>
    Public Sub SaveUser(ByVal 用户名 As String, ByVal 密码 As String, ByVal 密码保护 As Boolean, ByVal 问题1 As String, ByVal 问题2 As String, ByVal 问题3 As String, ByVal 答案1 As String, ByVal 答案2 As String, ByVal 答案3 As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim Sql As String
        Dim Conn_User As DataTable
        Dim Rows As DataRow = Nothing

        Dim CMDBuilder As OleDbCommandBuilder
        Dim DataAdapter As OleDbDataAdapter

        Sql = "Select * from 用户表"

        CMDBuilder = New OleDbCommandBuilder
        DataAdapter = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DataAdapter.Fill(DSAC, "用户表")

        Conn_User = DSAC.Tables("用户表")

        Rows = Conn_User.NewRow
        Rows.Item("用户名") = 用户名
        Rows.Item("密码") = 密码
        Rows.Item("用户级别") = "操作员"
        Rows.Item("创建时间") = Now()
        Rows.Item("登录标记") = False
        Rows.Item("记住密码") = False
        Rows.Item("密码保护") = 密码保护

        ' With protection off, the six question fields are not set in the new row. Codes are cut
        ' to their first two characters, so a list entry such as "02-..." stores "02".
        If 密码保护 = True Then
            Rows.Item("问题1代码") = Mid(问题1, 1, 2)
            Rows.Item("问题1答案") = 答案1.Trim
            Rows.Item("问题2代码") = Mid(问题2, 1, 2)
            Rows.Item("问题2答案") = 答案2.Trim
            Rows.Item("问题3代码") = Mid(问题3, 1, 2)
            Rows.Item("问题3答案") = 答案3.Trim
        End If
        Conn_User.Rows.Add(Rows)
        ' Creating the builder on the adapter registers it to generate the INSERT that Update
        ' needs for the added row.
        Dim cmd As New OleDbCommandBuilder(DataAdapter)

        DataAdapter.Update(DSAC, "用户表")
        DataAdapter.Dispose()
        DSAC.Clear()
    End Sub

    ''' <summary>
    ''' Walks every user row. The row named Administrator supplies PubAdmID and PubAdminPWD. The row
    ''' whose 用户ID text equals PubUserID gets the remember-password flag, has 登录标记 set True, and
    ''' sets PubCurUserType. Every other row has 登录标记 cleared, which is the flag GetUserList reads.
    ''' PubUserID must already be set, for example by GetUserInfo, or no row is marked.
    ''' </summary>
    Public Sub Save记住密码状态(ByVal PWDFlag As Boolean)

        Dim Conn_USER As DataTable
        Dim Rows As DataRow

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DataAdapter As OleDbDataAdapter
        Dim sql As String

        CMDBUILDER = New OleDbCommandBuilder

        sql = "Select * from 用户表"
        DataAdapter = New OleDbDataAdapter(sql, CONN.ConnectionString)
        DataAdapter.Fill(DSAC, "用户表")
        Conn_USER = DSAC.Tables("用户表")

        Dim I As Integer
        For I = 0 To Conn_USER.Rows.Count - 1
            Rows = Conn_USER.Rows(I)

            ' The administrator ID read here is what SaveNewAthRegInfo and SaveAthRegInfo store as
            ' 管理员ID.
            If Rows.Item("用户名").ToString.Trim = "Administrator" Then
                PubAdmID = Rows.Item("用户ID").ToString.Trim
                PubAdminPWD = Rows.Item("密码").ToString.Trim
            End If

            If Rows.Item("用户ID").ToString.Trim = PubUserID Then
                Rows.Item("记住密码") = PWDFlag
                Rows.Item("登录标记") = True
                PubCurUserType = Rows.Item("用户级别")
            Else
                Rows.Item("登录标记") = False
            End If
        Next

        Conn_USER.GetChanges()
        Dim cmd As New OleDbCommandBuilder(DataAdapter)
        DataAdapter.Update(DSAC, "用户表")
        DataAdapter.Dispose()
        DSAC.Clear()

    End Sub

    ''' <summary>
    ''' Stores USERID in the first row of 登录标记. The table must already hold a row, because Rows(0)
    ''' on an empty table raises an exception.
    ''' </summary>
    Public Sub Save登录用户ID(ByVal USERID As String)
        Dim Sql As String
        Dim Conn_LoginUser As DataTable

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMDBuilder As OleDbCommandBuilder
        Dim DataAdapter As OleDbDataAdapter

        Sql = "Select * from 登录标记"

        CMDBuilder = New OleDbCommandBuilder
        DataAdapter = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DataAdapter.Fill(DSAC, "登录标记")

        Conn_LoginUser = DSAC.Tables("登录标记")

        Conn_LoginUser.Rows(0).Item("用户ID") = USERID

        Conn_LoginUser.GetChanges()
        Dim cmd As New OleDbCommandBuilder(DataAdapter)
        DataAdapter.Update(DSAC, "登录标记")
        DataAdapter.Dispose()
        DSAC.Clear()
    End Sub

    ''' <summary>
    ''' Rewrites 申请人ID on every registration row. It becomes 管理员ID when the current user type is
    ''' 管理员, and 创建人ID otherwise. Get注册信息, GetCurRecord, DataCal, DataTJCal and GetPrintRecord
    ''' filter non-administrators by 申请人ID, so this decides which rows those methods return.
    ''' </summary>
    Public Sub ChangeUIDFromADMID()
        Dim Sql As String
        Dim Conn_chang As DataTable
        Dim Row As DataRow = Nothing

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        ' Emptied first so that rows left from an earlier Fill are not merged into this update.
        If Not DSAC Is Nothing Then DSAC.Clear()

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DataAdapter As OleDbDataAdapter

        Sql = "Select * from 注册信息"

        CMDBUILDER = New OleDbCommandBuilder
        DataAdapter = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DataAdapter.Fill(DSAC, "注册信息")

        Conn_chang = DSAC.Tables("注册信息")
        Dim I As Integer
        For I = 0 To Conn_chang.Rows.Count - 1
            Row = Conn_chang.Rows(I)
            If PubCurUserType = "管理员" Then
                Row.Item("申请人ID") = Row.Item("管理员ID")
            Else
                Row.Item("申请人ID") = Row.Item("创建人ID")

            End If
        Next

        Conn_chang.GetChanges()
        Dim cmd As New OleDbCommandBuilder(DataAdapter)

        DataAdapter.Update(DSAC, "注册信息")
        DataAdapter.Dispose()
        DSAC.Clear()

    End Sub

    ''' <summary>
    ''' Loads all districts as "code-name" items. GetSchoolList later uses the first two characters
    ''' of the chosen item as the district code.
    ''' </summary>
    Public Sub Get区县列表(ByRef QuXian As ComboBox)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 区县"

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        QuXian.Items.Clear()

        Do While Conn_URD.Read()
            Dim 区县 As String = ""
            区县 = Conn_URD.Item("区县代码").ToString.Trim & "-" & Conn_URD.Item("区县").ToString.Trim
            QuXian.Items.Add(区县)
        Loop

        Conn_URD.Close()
        CONN.Close()
    End Sub

    ''' <summary>
    ''' Loads player types as "ID-name" items. GetSchoolList picks its school table from the first
    ''' two characters of the selected item.
    ''' </summary>
    Public Sub Get选手类型(ByRef XuanShouLX As ComboBox)
        If CONN.State = ConnectionState.Closed Then CONN.Open()


        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 选手类型"

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        XuanShouLX.Items.Clear()

        Do While Conn_URD.Read()
            Dim 选手类型 As String = ""
            选手类型 = Conn_URD.Item("选手类型ID").ToString.Trim & "-" & Conn_URD.Item("选手类型").ToString.Trim
            XuanShouLX.Items.Add(选手类型)
        Loop

        Conn_URD.Close()
        CONN.Close()

    End Sub

    ''' <summary>
    ''' Loads registration projects as "ID-name" items, the same form that Get注册项目列表项 returns for a
    ''' single ID.
    ''' </summary>
    Public Sub Get注册项目(ByRef ZCXM As ComboBox)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 注册项目"

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        ZCXM.Items.Clear()

        Do While Conn_URD.Read()
            Dim 注册项目 As String = ""
            注册项目 = Conn_URD.Item("注册项目ID").ToString.Trim & "-" & Conn_URD.Item("注册项目").ToString.Trim
            ZCXM.Items.Add(注册项目)
        Loop

        Conn_URD.Close()
        CONN.Close()


    End Sub

    ''' <summary>
    ''' Returns the 注册项目编码 of the first project whose ID equals the trimmed XMCODE, or an empty
    ''' string when none does.
    ''' </summary>
    Public Function Get注册项目编码(ByRef XMCODE As String) As String
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Get注册项目编码 = ""

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 注册项目 where 注册项目ID=?"
        CMD.Parameters.AddWithValue("?", XMCODE.Trim)

        Dim ReadTable As OleDbDataReader = CMD.ExecuteReader()

        Do While ReadTable.Read()
            Get注册项目编码 = ReadTable.Item("注册项目编码").ToString.Trim
            Exit Do
        Loop

        ReadTable.Close()
        CONN.Close()

    End Function

    ''' <summary>
    ''' Picks the school table from the first two characters of XSLX. Types 01 and 02 are filtered
    ''' by the first two characters of QUXIAN, while 03, 04 and 05 list their whole table. Items are
    ''' "code-name". For any other prefix, CommandText stays empty and ExecuteReader raises an
    ''' exception before the list is cleared.
    ''' </summary>
    Public Sub GetSchoolList(ByRef School As ComboBox, ByVal QUXIAN As String, ByVal XSLX As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim SchoolTable As OleDbDataReader
        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN

        ' For example, XSLX "02-..." with QUXIAN "07-..." reads 中学 rows whose 区县代码 is "07".
        Select Case Mid(XSLX, 1, 2)
            Case "01"
                CMD.CommandText = "Select * from 小学 where 区县代码=?"
                CMD.Parameters.AddWithValue("?", Mid(QUXIAN, 1, 2))
            Case "02"
                CMD.CommandText = "Select * from 中学 where 区县代码=?"
                CMD.Parameters.AddWithValue("?", Mid(QUXIAN, 1, 2))
            Case "03"
                CMD.CommandText = "Select * from 大学"
            Case "04"
                CMD.CommandText = "Select * from 高职"
            Case "05"
                CMD.CommandText = "Select * from 独立"
        End Select

        SchoolTable = CMD.ExecuteReader()

        School.Items.Clear()

        Do While SchoolTable.Read()
            Dim 学校 As String = ""
            学校 = SchoolTable.Item("学校代码").ToString.Trim & "-" & SchoolTable.Item("学校名称").ToString.Trim
            School.Items.Add(学校)
        Loop

        SchoolTable.Close()
        CMD = Nothing
        CONN.Close()

    End Sub

    ''' <summary>
    ''' Loads nations as "code-name" items, the form that Get民族列表项 returns for one code.
    ''' </summary>
    Public Sub Get民族(ByRef MinZU As ComboBox)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 民族"

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        MinZU.Items.Clear()

        Do While Conn_URD.Read()
            Dim 民族 As String = ""
            民族 = Conn_URD.Item("民族代码").ToString.Trim & "-" & Conn_URD.Item("民族").ToString.Trim
            MinZU.Items.Add(民族)
        Loop

        Conn_URD.Close()
        CONN.Close()
    End Sub

    ''' <summary>
    ''' Loads political statuses as "ID-name" items, the form that Get政治面貌列表项 returns for one ID.
    ''' </summary>
    Public Sub Get政治面貌(ByRef ZZMM As ComboBox)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 政治面貌"

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        ZZMM.Items.Clear()

        Do While Conn_URD.Read()
            Dim 政治面貌 As String = ""
            政治面貌 = Conn_URD.Item("政治面貌ID").ToString.Trim & "-" & Conn_URD.Item("政治面貌").ToString.Trim
            ZZMM.Items.Add(政治面貌)
        Loop

        Conn_URD.Close()
        CONN.Close()
    End Sub

    ''' <summary>
    ''' Counts the registration rows visible to the current user into PubRecordNumber: all rows for
    ''' 管理员, otherwise those whose 申请人ID is PubUserID. It then sets PubCurRecord to the 1-based
    ''' position of PubAthGUID among them. With no rows, PubCurRecord is 0. Otherwise GetCurRecord
    ''' also loads the current record's fields into the Pub variables.
    ''' </summary>
    Public Sub Get注册信息()
        Dim Sql As String
        Dim Conn_ATH As DataTable

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        If Not DSAC Is Nothing Then DSAC.Clear()

        If PubCurUserType = "管理员" Then
            Sql = "Select * from 注册信息"
        Else
            Sql = "Select * from 注册信息 where 申请人ID=?"
        End If

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        ' OleDb binds ? markers by position, so the single parameter is added only when the SQL
        ' text above contains the marker.
        If PubCurUserType <> "管理员" Then DATAADR.SelectCommand.Parameters.AddWithValue("?", PubUserID)
        DATAADR.Fill(DSAC, "注册信息")

        Conn_ATH = DSAC.Tables("注册信息")
        PubRecordNumber = Conn_ATH.Rows.Count

        If PubRecordNumber = 0 Then
            PubCurRecord = 0
        Else
            ' When no current ID is set, the first row's first column becomes the current ID. For
            ' example, with five rows and PubAthGUID matching the third, GetCurRecord returns 3.
            If PubAthGUID = "" Then PubAthGUID = Conn_ATH.Rows(0).Item(0).ToString.Trim
            PubCurRecord = GetCurRecord(PubAthGUID)
        End If
        DATAADR.Dispose()

        ' GetCurRecord may already have closed CONN through GetOtherInfo, and Close on a closed
        ' connection has no effect.
        CONN.Close()

    End Sub

    ''' <summary>
    ''' Inserts a new registration built from the Pub athlete variables, then its 运动员其它信息 row, both
    ''' keyed by one freshly generated GUID. PubAthGUID is set to that GUID's text so later calls
    ''' such as GetCurRecord and SaveAthRegInfo find the new record. 申请人ID and 创建人ID both get
    ''' PubUserID, 管理员ID gets PubAdmID, and the review fields are not set.
    ''' </summary>
    Public Sub SaveNewAthRegInfo()

        Dim Sql As String
        Dim conn_ath As DataTable
        Dim rows As DataRow

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        ' Matches no row, so only the column layout is loaded for NewRow.
        Sql = "Select * from 注册信息 where 注册ID='{none}'"
        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DATAADR.Fill(DSAC, "注册信息")

        conn_ath = DSAC.Tables("注册信息")

        rows = conn_ath.NewRow
        ' 注册ID holds a Guid object here. Its text form is what goes into 运动员其它信息.注册ID below.
        rows.Item("注册ID") = System.Guid.NewGuid
        PubAthGUID = rows.Item("注册ID").ToString.Trim
        rows.Item("身份证号") = Pub身份证号
        rows.Item("其它证件") = Pub其它证件
        rows.Item("区县代码") = Pub区县代码
        rows.Item("姓名") = Pub姓名
        rows.Item("性别") = Pub性别
        rows.Item("学号") = Pub学号
        rows.Item("入学日期") = Pub入学日期
        rows.Item("注册证号") = Pub注册证号
        rows.Item("项目代码") = Pub项目代码
        rows.Item("选手类型") = Pub选手类型
        rows.Item("学校代码") = Pub学校代码
        rows.Item("申请人ID") = PubUserID.Trim
        rows.Item("管理员ID") = PubAdmID.Trim
        rows.Item("创建人ID") = PubUserID.Trim
        rows.Item("申请日期") = Pub申请日期
        rows.Item("申请年限") = Pub年限
        conn_ath.Rows.Add(rows)
        Dim cmd As New OleDbCommandBuilder(DATAADR)
        DATAADR.Update(DSAC, "注册信息")
        DATAADR.Dispose()
        ' Emptied so that DSAC holds no registration rows when the next table is filled into it.
        DSAC.Clear()

        Dim Sql2 As String
        Dim conn_oth As DataTable
        Dim rows2 As DataRow

        ' Loads the whole 运动员其它信息 table to get its columns for NewRow. Its existing rows are
        ' unchanged, so Update sends only the new row.
        Sql2 = "Select * from 运动员其它信息"
        Dim CMDBUILDER2 As OleDbCommandBuilder
        Dim DATAADR2 As OleDbDataAdapter
        CMDBUILDER2 = New OleDbCommandBuilder
        DATAADR2 = New OleDbDataAdapter(Sql2, CONN.ConnectionString)
        DATAADR2.Fill(DSAC, "运动员其它信息")

        conn_oth = DSAC.Tables("运动员其它信息")
        rows2 = conn_oth.NewRow

        rows2.Item("注册ID") = PubAthGUID
        rows2.Item("身高") = Pub身高
        rows2.Item("体重") = Pub体重
        rows2.Item("肺活量") = Pub肺活量
        rows2.Item("民族代码") = Pub民族代码
        rows2.Item("政治面貌代码") = Pub政治面貌代码
        rows2.Item("血型") = Pub血型
        rows2.Item("最好成绩") = Pub最好成绩
        rows2.Item("联系电话") = Pub联系电话
        rows2.Item("电子邮箱") = Pub电子邮箱
        conn_oth.Rows.Add(rows2)
        Dim cmd2 As New OleDbCommandBuilder(DATAADR2)
        DATAADR2.Update(DSAC, "运动员其它信息")
        DATAADR2.Dispose()
        DSAC.Clear()

    End Sub

    ''' <summary>
    ''' Overwrites the registration identified by PubAthGUID, then its 运动员其它信息 row, with the current
    ''' Pub athlete values. Unlike SaveNewAthRegInfo, it leaves 创建人ID alone. Both records must
    ''' exist, because Rows(0) raises an exception when a Fill returns nothing.
    ''' </summary>
    Public Sub SaveAthRegInfo()
        Dim Sql As String
        Dim conn_ath As DataTable
        Dim rows As DataRow

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        If Not DSAC Is Nothing Then DSAC.Clear()

        Sql = "Select * from 注册信息 where 注册ID=?"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter
        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        ' 注册信息 is queried with a Guid value and 运动员其它信息 below with the GUID text. DelAthInfo,
        ' CheckAthID and CheckAthOthID use the same split.
        DATAADR.SelectCommand.Parameters.AddWithValue("?", New Guid(UCase(PubAthGUID)))
        DATAADR.Fill(DSAC, "注册信息")

        conn_ath = DSAC.Tables("注册信息")
        rows = conn_ath.Rows(0)
        rows.Item("身份证号") = Pub身份证号
        rows.Item("其它证件") = Pub其它证件
        rows.Item("区县代码") = Pub区县代码
        rows.Item("姓名") = Pub姓名
        rows.Item("性别") = Pub性别
        rows.Item("学号") = Pub学号
        rows.Item("入学日期") = Pub入学日期
        rows.Item("注册证号") = Pub注册证号
        rows.Item("项目代码") = Pub项目代码
        rows.Item("选手类型") = Pub选手类型
        rows.Item("学校代码") = Pub学校代码
        rows.Item("申请人ID") = PubUserID.Trim
        rows.Item("管理员ID") = PubAdmID.Trim
        rows.Item("申请日期") = Pub申请日期
        rows.Item("申请年限") = Pub年限

        conn_ath.GetChanges()
        ' The builder produces the UPDATE for the modified row and needs the table's primary key
        ' to form its WHERE clause.
        Dim cmd As New OleDbCommandBuilder(DATAADR)
        DATAADR.Update(DSAC, "注册信息")
        DATAADR.Dispose()
        DSAC.Clear()


        Sql = "Select * from 运动员其它信息 where 注册ID=?"
        Dim CMDBUILDER2 As OleDbCommandBuilder
        Dim DATAADR2 As OleDbDataAdapter

        CMDBUILDER2 = New OleDbCommandBuilder
        DATAADR2 = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DATAADR2.SelectCommand.Parameters.AddWithValue("?", UCase(PubAthGUID))
        DATAADR2.Fill(DSAC, "运动员其它信息")

        Dim conn_oth As DataTable
        Dim rows2 As DataRow

        conn_oth = DSAC.Tables("运动员其它信息")
        rows2 = conn_oth.Rows(0)
        rows2.Item("身高") = Pub身高
        rows2.Item("体重") = Pub体重
        rows2.Item("肺活量") = Pub肺活量
        rows2.Item("民族代码") = Pub民族代码
        rows2.Item("政治面貌代码") = Pub政治面貌代码
        rows2.Item("血型") = Pub血型
        rows2.Item("最好成绩") = Pub最好成绩
        rows2.Item("联系电话") = Pub联系电话
        rows2.Item("电子邮箱") = Pub电子邮箱
        conn_oth.GetChanges()
        Dim cmd2 As New OleDbCommandBuilder(DATAADR2)
        DATAADR2.Update(DSAC, "运动员其它信息")
        DATAADR2.Dispose()
        DSAC.Clear()

    End Sub

    ''' <summary>
    ''' Returns the 1-based position of the record whose 注册ID text equals GUID among the rows the
    ''' current user can see. It also loads that record and its 运动员其它信息 row into the Pub athlete
    ''' variables. An empty GUID returns 1 with no query and no loading. No match returns 0 and
    ''' leaves the variables unchanged.
    ''' </summary>
    Public Function GetCurRecord(ByVal GUID As String) As Integer
        If GUID = "" Then
            GetCurRecord = 1
            Exit Function
        End If
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN

        If PubCurUserType = "管理员" Then
            CMD.CommandText = "Select * from 注册信息"
        Else
            CMD.CommandText = "Select * from 注册信息 where 申请人ID=?"
            CMD.Parameters.AddWithValue("?", PubUserID)
        End If

        Dim Conn_ATH As OleDbDataReader = CMD.ExecuteReader()

        ' Counting starts at 1 and advances once per row read, so a match on the fourth row
        ' returns 4.
        Dim I As Integer = 1
        Do While Conn_ATH.Read()
            If Conn_ATH.Item("注册ID").ToString.Trim = GUID.Trim Then
                Pub运动员ID = "" & Conn_ATH.Item("注册ID").ToString.Trim
                Pub身份证号 = "" & Conn_ATH.Item("身份证号")
                Pub其它证件 = "" & Conn_ATH.Item("其它证件")
                Pub区县代码 = "" & Conn_ATH.Item("区县代码")
                Pub学校代码 = "" & Conn_ATH.Item("学校代码")
                Pub姓名 = "" & Conn_ATH.Item("姓名")
                Pub性别 = "" & Conn_ATH.Item("性别")
                Pub学号 = "" & Conn_ATH.Item("学号")
                ' A missing enrolment date is replaced by the current date and time.
                If Conn_ATH.Item("入学日期") Is System.DBNull.Value Then
                    Pub入学日期 = Now()
                Else
                    Pub入学日期 = Conn_ATH.Item("入学日期")
                End If
                Pub注册证号 = "" & Conn_ATH.Item("注册证号")
                Pub项目代码 = "" & Conn_ATH.Item("项目代码")
                Pub选手类型 = "" & Conn_ATH.Item("选手类型")
                Pub申请人ID = "" & Conn_ATH.Item("申请人ID")
                Pub申请日期 = Conn_ATH.Item("申请日期")
                ' Prefixing "0" makes a null 申请年限 read as "0", while a stored 3 becomes "03".
                Pub年限 = 0 & Conn_ATH.Item("申请年限")
                Pub审核状态 = Conn_ATH.Item("审核状态")
                Pub审核结果 = Conn_ATH.Item("审核结果")
                ' The reader is closed before GetOtherInfo runs its own reader on CONN.
                ' GetOtherInfo also closes CONN, so this path returns without closing it here.
                Conn_ATH.Close()
                Call GetOtherInfo(Pub运动员ID)
                GetCurRecord = I
                Exit Function
            End If
            I = I + 1
        Loop

        Conn_ATH.Close()
        CMD = Nothing

        CONN.Close()
    End Function

    ''' <summary>
    ''' Loads one athlete's height, weight, lung capacity, nation, political status, blood type,
    ''' best result, phone and e-mail into the Pub variables. The query uses Pub运动员ID rather than
    ''' the ID argument; GetCurRecord passes that same value. Without a matching row, the variables
    ''' keep the previous athlete's values. With several matching rows, the last one wins.
    ''' </summary>
    Public Sub GetOtherInfo(ByVal ID As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 运动员其它信息 where 注册ID=?"
        CMD.Parameters.AddWithValue("?", Pub运动员ID)

        Dim Conn_ATH As OleDbDataReader = CMD.ExecuteReader()

        Do While Conn_ATH.Read()
            ' Prefixing 0 turns a null number into "0".
            Pub身高 = 0 & Conn_ATH.Item("身高")
            Pub体重 = 0 & Conn_ATH.Item("体重")
            Pub肺活量 = 0 & Conn_ATH.Item("肺活量")
            Pub民族代码 = "" & Conn_ATH.Item("民族代码")
            Pub政治面貌代码 = "" & Conn_ATH.Item("政治面貌代码")
            Pub血型 = "" & Conn_ATH.Item("血型")
            Pub最好成绩 = "" & Conn_ATH.Item("最好成绩")
            Pub联系电话 = "" & Conn_ATH.Item("联系电话")
            Pub电子邮箱 = "" & Conn_ATH.Item("电子邮箱")
        Loop
        Conn_ATH.Close()
        CMD.Dispose()
        CMD = Nothing

        CONN.Close()

    End Sub

    ''' <summary>
    ''' Scans all registrations, for any user, for one with the same ID-card number, project code
    ''' and player type, comparing trimmed text. On a hit it sets PubAthGUID to that record's ID and
    ''' returns True. Otherwise it returns False and leaves PubAthGUID as it was.
    ''' </summary>
    Public Function CheckCurRecord(ByVal SFZH As String, ByVal ZCXM As String, ByVal XSLX As String) As Boolean
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 注册信息"

        Dim CheckRecord As OleDbDataReader = CMD.ExecuteReader()
        Do While CheckRecord.Read()
            If CheckRecord.Item("身份证号").ToString.Trim = SFZH.Trim And CheckRecord.Item("项目代码").ToString.Trim = ZCXM.Trim And CheckRecord.Item("选手类型").ToString.Trim = XSLX.Trim Then
                PubAthGUID = CheckRecord.Item("注册ID").ToString.Trim
                CheckCurRecord = True
                CheckRecord.Close()
                CONN.Close()
                Exit Function
            End If
        Loop

        CheckRecord.Close()
        CONN.Close()
        CheckCurRecord = False
    End Function

    ''' <summary>
    ''' Deletes a registration, then its 运动员其它信息 row. GUID must be GUID text, because New Guid
    ''' raises a FormatException for anything else, and that happens before either delete runs.
    ''' </summary>
    Public Sub DelAthInfo(ByVal GUID As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Delete from 注册信息 where 注册ID=?"
        CMD.Parameters.AddWithValue("?", New Guid(GUID))
        CMD.ExecuteNonQuery()

        CONN.Close()

        ' If this second delete fails, the registration delete above has already taken effect.
        If CONN.State = ConnectionState.Closed Then CONN.Open()
        CMD = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Delete from 运动员其它信息 where 注册ID=?"
        CMD.Parameters.AddWithValue("?", GUID)
        CMD.ExecuteNonQuery()

        CONN.Close()

    End Sub

    ''' <summary>
    ''' Returns one district in the "code-name" form that Get区县列表 adds to its combo box, or an empty
    ''' string when the code is unknown.
    ''' </summary>
    Public Function Get区县列表项(ByVal 区县代码 As String) As String
        Get区县列表项 = ""

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "select * from 区县 where 区县代码=?"
        CMD.Parameters.AddWithValue("?", 区县代码)

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        Do While Conn_URD.Read()
            Get区县列表项 = Conn_URD.Item("区县代码").ToString.Trim & "-" & Conn_URD.Item("区县").ToString.Trim
        Loop

        Conn_URD.Close()
        CMD.Dispose()
        CMD = Nothing
        CONN.Close()
    End Function

    ''' <summary>
    ''' Returns one player type in the "ID-name" form used by Get选手类型, or an empty string when the
    ''' ID is unknown.
    ''' </summary>
    Public Function Get选手类型列表项(ByVal 选手类型 As String) As String
        Get选手类型列表项 = ""

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "select * from 选手类型 where 选手类型ID=?"
        CMD.Parameters.AddWithValue("?", 选手类型)

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        Do While Conn_URD.Read()
            Get选手类型列表项 = Conn_URD.Item("选手类型ID").ToString.Trim & "-" & Conn_URD.Item("选手类型").ToString.Trim
        Loop

        Conn_URD.Close()
        CMD.Dispose()
        CMD = Nothing
        CONN.Close()

    End Function

    ''' <summary>
    ''' Looks up one school in the table chosen by 选手类型. The type is compared whole here, not by its
    ''' first two characters as in GetSchoolList. For 01 and 02, both district and school code must
    ''' match, and the district is bound first to follow the order of the ? markers. Any other type
    ''' leaves CommandText empty, and ExecuteReader raises an exception.
    ''' </summary>
    Public Function Get学校列表项(ByVal 学校代码 As String, ByVal 选手类型 As String, ByVal 区县代码 As String) As String
        Get学校列表项 = ""

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN

        Dim SchoolRead As OleDbDataReader
        Select Case 选手类型
            Case "01"
                CMD.CommandText = "Select * from 小学 where 区县代码=? and 学校代码=?"
                CMD.Parameters.AddWithValue("?", 区县代码)
                CMD.Parameters.AddWithValue("?", 学校代码)
            Case "02"
                CMD.CommandText = "Select * from 中学 where 区县代码=? and 学校代码=?"
                CMD.Parameters.AddWithValue("?", 区县代码)
                CMD.Parameters.AddWithValue("?", 学校代码)
            Case "03"
                CMD.CommandText = "Select * from 大学 where 学校代码=?"
                CMD.Parameters.AddWithValue("?", 学校代码)
            Case "04"
                CMD.CommandText = "Select * from 高职 where 学校代码=?"
                CMD.Parameters.AddWithValue("?", 学校代码)
            Case "05"
                CMD.CommandText = "Select * from 独立 where 学校代码=?"
                CMD.Parameters.AddWithValue("?", 学校代码)
        End Select

        SchoolRead = CMD.ExecuteReader()

        Do While SchoolRead.Read()
            Get学校列表项 = SchoolRead.Item("学校代码").ToString.Trim & "-" & SchoolRead.Item("学校名称").ToString.Trim
        Loop

        SchoolRead.Close()
        CMD.Dispose()
        CMD = Nothing
        CONN.Close()
    End Function

    ''' <summary>
    ''' Returns one project in the "ID-name" form used by Get注册项目, or an empty string when the ID is
    ''' unknown.
    ''' </summary>
    Public Function Get注册项目列表项(ByVal 项目代码 As String) As String
        Get注册项目列表项 = ""

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "select * from 注册项目 where 注册项目ID=?"
        CMD.Parameters.AddWithValue("?", 项目代码)

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        Do While Conn_URD.Read()
            Get注册项目列表项 = Conn_URD.Item("注册项目ID").ToString.Trim & "-" & Conn_URD.Item("注册项目").ToString.Trim
        Loop

        Conn_URD.Close()
        CMD.Dispose()
        CMD = Nothing
        CONN.Close()
    End Function

    ''' <summary>
    ''' Same "code-name" form as the items Get民族 adds, except the fields are joined untrimmed, so
    ''' leading or trailing spaces in the columns stay in the result.
    ''' </summary>
    Public Function Get民族列表项(ByVal 民族代码 As String) As String
        Get民族列表项 = ""

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "select * from 民族 where 民族代码=?"
        CMD.Parameters.AddWithValue("?", 民族代码)

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        Do While Conn_URD.Read()
            Get民族列表项 = Conn_URD.Item("民族代码") & "-" & Conn_URD.Item("民族")
        Loop

        Conn_URD.Close()
        CMD.Dispose()
        CMD = Nothing
        CONN.Close()
    End Function

    ''' <summary>
    ''' Same "ID-name" form as the items Get政治面貌 adds, except the fields are joined untrimmed.
    ''' </summary>
    Public Function Get政治面貌列表项(ByVal 政治面貌 As String) As String
        Get政治面貌列表项 = ""

        If CONN.State = ConnectionState.Closed Then CONN.Open()


        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "select * from 政治面貌 where 政治面貌ID=?"
        CMD.Parameters.AddWithValue("?", 政治面貌)

        Dim Conn_URD As OleDbDataReader = CMD.ExecuteReader()

        Do While Conn_URD.Read()
            Get政治面貌列表项 = Conn_URD.Item("政治面貌ID") & "-" & Conn_URD.Item("政治面貌")
        Loop

        Conn_URD.Close()
        CMD.Dispose()
        CMD = Nothing
        CONN.Close()
    End Function

    ''' <summary>
    ''' Replaces UserList with a new list holding one "ID,name,password,level" string per user, and
    ''' returns that same list. The caller's variable and the return value therefore refer to one
    ''' object.
    ''' </summary>
    Public Function GetUserListAllInfo(ByRef UserList As ArrayList) As ArrayList
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 用户表"

        Dim Conn_USERID As OleDbDataReader = CMD.ExecuteReader()

        UserList = New ArrayList

        Do While Conn_USERID.Read()

            Dim 用户信息 As String = ""
            用户信息 = Conn_USERID.Item("用户ID").ToString.Trim & "," & Conn_USERID.Item("用户名").ToString.Trim & "," & Conn_USERID.Item("密码").ToString.Trim & "," & Conn_USERID.Item("用户级别").ToString.Trim
            UserList.Add(用户信息)

        Loop

        Conn_USERID.Close()
        CONN.Close()

        Return UserList

    End Function

    ''' <summary>
    ''' Returns the password of the user with the given ID, or an empty string when there is none.
    ''' UserID must be GUID text, or New Guid raises an exception.
    ''' </summary>
    Public Function GetUserPWD(ByVal UserID As String) As String
        GetUserPWD = ""
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 用户表 where 用户ID=?"
        CMD.Parameters.AddWithValue("?", New Guid(UserID))

        Dim Conn_USERID As OleDbDataReader = CMD.ExecuteReader()


        Do While Conn_USERID.Read()
            GetUserPWD = Conn_USERID.Item("密码")
            Exit Do

        Loop
        Conn_USERID.Close()
        CONN.Close()

    End Function

    ''' <summary>
    ''' For every registration created by UserID, sets 创建人ID to that row's own 管理员ID. UserID is
    ''' passed as a string here, while DelUser passes a Guid.
    ''' </summary>
    Public Sub ChangeUserID(ByVal UserID As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Update 注册信息 SET 创建人ID =管理员ID where 创建人ID =?"
        CMD.Parameters.AddWithValue("?", UserID)
        CMD.ExecuteNonQuery()

        CONN.Close()

    End Sub

    ''' <summary>
    ''' Deletes one user by ID. Registration rows that refer to the user are not changed by this
    ''' method.
    ''' </summary>
    Public Sub DelUser(ByVal UserID As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Delete from 用户表 where 用户ID =?"
        CMD.Parameters.AddWithValue("?", New Guid(UserID))
        CMD.ExecuteNonQuery()

        CONN.Close()
    End Sub

    ''' <summary>
    ''' Sets the password of the user in PubUserID. OleDb ignores the "?" names and binds parameters
    ''' in the order they are added, so NewPWD must come before the ID to match the statement.
    ''' </summary>
    Public Sub ChangeUserPWD(ByVal NewPWD As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()
        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Update 用户表 SET 密码=? Where 用户ID=?"
        CMD.Parameters.AddWithValue("?", NewPWD)
        CMD.Parameters.AddWithValue("?", New Guid(PubUserID))
        CMD.ExecuteNonQuery()
        CMD = Nothing
        CONN.Close()

    End Sub

    ''' <summary>
    ''' Counts the current user's visible registrations by review state and returns
    ''' "checked,unchecked,passed,failed". For example, rows (reviewed, passed), (reviewed, failed)
    ''' and (not reviewed) give "2,1,1,1". It also sets PubRecordNumber to the row count.
    ''' </summary>
    Public Function DataCal() As String
        Dim AllCheckedNumber As Integer
        Dim AllNotCheckNUmber As Integer
        Dim AllPassNumber As Integer
        Dim AllNoPassNumber As Integer

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim Sql As String
        Dim conn_cal As DataTable
        If Not DSAC Is Nothing Then DSAC.Clear()

        If PubCurUserType = "管理员" Then
            Sql = "Select * from 注册信息"
        Else
            Sql = "Select * from 注册信息 where 申请人ID=?"
        End If

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        If PubCurUserType <> "管理员" Then DATAADR.SelectCommand.Parameters.AddWithValue("?", PubUserID)
        DATAADR.Fill(DSAC, "注册信息")

        conn_cal = DSAC.Tables("注册信息")
        PubRecordNumber = conn_cal.Rows.Count
        Dim I As Integer
        For I = 0 To conn_cal.Rows.Count - 1
            ' 审核结果 is read only for reviewed rows, so an unreviewed row counts as unchecked
            ' whatever its result field holds.
            If conn_cal.Rows(I).Item("审核状态") Then
                If conn_cal.Rows(I).Item("审核结果") Then
                    AllPassNumber = AllPassNumber + 1
                Else
                    AllNoPassNumber = AllNoPassNumber + 1
                End If
                AllCheckedNumber = AllCheckedNumber + 1
            Else
                AllNotCheckNUmber = AllNotCheckNUmber + 1
            End If
        Next
        DataCal = AllCheckedNumber & "," & AllNotCheckNUmber & "," & AllPassNumber & "," & AllNoPassNumber
        DATAADR.Dispose()

        CONN.Close()

    End Function

    ''' <summary>
    ''' Counts the same way as DataCal over rows further restricted by TJSQL, but puts the total
    ''' first: "total,checked,unchecked,passed,failed". The three rows in the DataCal example give
    ''' "3,2,1,1,1". This method does not set PubRecordNumber.
    ''' </summary>
    Public Function DataTJCal(ByVal TJSQL As String) As String
        Dim AllCheckedNumber As Integer
        Dim AllNotCheckNUmber As Integer
        Dim AllPassNumber As Integer
        Dim AllNoPassNumber As Integer

        If CONN.State = ConnectionState.Closed Then CONN.Open()


        Dim Sql As String
        Dim conn_cal As DataTable
        If Not DSAC Is Nothing Then DSAC.Clear()

        If PubCurUserType = "管理员" Then
            If TJSQL = "" Then
                Sql = "Select * from 注册信息"
            Else
                ' TJSQL is appended as SQL text, so it must be a complete condition. Only one ?
                ' parameter is ever added, and it belongs to the 申请人ID test.
                Sql = "Select * from 注册信息 where " & TJSQL
            End If
        Else
            If TJSQL = "" Then
                Sql = "Select * from 注册信息 where 申请人ID=?"
            Else
                Sql = "Select * from 注册信息 where 申请人ID=? and " & TJSQL
            End If
        End If

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        If PubCurUserType <> "管理员" Then DATAADR.SelectCommand.Parameters.AddWithValue("?", PubUserID)
        DATAADR.Fill(DSAC, "注册信息")

        conn_cal = DSAC.Tables("注册信息")

        Dim I As Integer
        For I = 0 To conn_cal.Rows.Count - 1
            If conn_cal.Rows(I).Item("审核状态") Then
                If conn_cal.Rows(I).Item("审核结果") Then
                    AllPassNumber = AllPassNumber + 1
                Else
                    AllNoPassNumber = AllNoPassNumber + 1
                End If
                AllCheckedNumber = AllCheckedNumber + 1
            Else
                AllNotCheckNUmber = AllNotCheckNUmber + 1
            End If
        Next
        DataTJCal = conn_cal.Rows.Count & "," & AllCheckedNumber & "," & AllNotCheckNUmber & "," & AllPassNumber & "," & AllNoPassNumber
        DATAADR.Dispose()

        CONN.Close()

    End Function

    ''' <summary>
    ''' Returns the current user's registrations, further restricted by SQL when it is not blank, as
    ''' comma-joined strings. The 申请人ID filter applies even for 管理员. Each string's field order is ID
    ''' card, name, sex, district, project, player type, school, card number, which differs from the
    ''' SELECT column order.
    ''' </summary>
    Public Function GetPrintRecord(ByVal SQL As String) As ArrayList
        Dim Conn_PrintRec As OleDbDataReader

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN

        If SQL.Trim = "" Then
            CMD.CommandText = "Select 身份证号,区县代码,姓名,性别,注册证号,项目代码,选手类型,学校代码 from 注册信息 where 申请人ID=?"
        Else
            ' SQL is appended as text after the 申请人ID test, and the single parameter added below
            ' belongs to that test.
            CMD.CommandText = "Select 身份证号,区县代码,姓名,性别,注册证号,项目代码,选手类型,学校代码 from 注册信息 where 申请人ID=? and " & SQL
        End If
        CMD.Parameters.AddWithValue("?", PubUserID)

        Conn_PrintRec = CMD.ExecuteReader()
        Dim PrArray As New ArrayList

        Do While Conn_PrintRec.Read
            Dim 单条记录 As String = ""
            单条记录 = Conn_PrintRec.Item("身份证号").ToString.Trim & "," & Conn_PrintRec.Item("姓名").ToString.Trim & "," & Conn_PrintRec.Item("性别").ToString.Trim & "," & Conn_PrintRec.Item("区县代码").ToString.Trim & "," & Conn_PrintRec.Item("项目代码").ToString.Trim & "," & Conn_PrintRec.Item("选手类型").ToString.Trim & "," & Conn_PrintRec.Item("学校代码").ToString.Trim & "," & Conn_PrintRec.Item("注册证号").ToString.Trim
            PrArray.Add(单条记录)
        Loop
        Conn_PrintRec.Close()
        CONN.Close()

        Return PrArray
    End Function

    ''' <summary>
    ''' Empties 注册信息, then 运动员其它信息, with no condition on either delete.
    ''' </summary>
    Public Sub DelAllAthInfo()
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Delete from 注册信息"
        CMD.ExecuteNonQuery()

        CONN.Close()

        If CONN.State = ConnectionState.Closed Then CONN.Open()
        CMD = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Delete from 运动员其它信息"
        CMD.ExecuteNonQuery()

        CONN.Close()

    End Sub

    ''' <summary>
    ''' Imports registrations from another database file. It reads the file's whole 注册信息 table into
    ''' DSACInput, then for each row inserts it locally when its ID is new or overwrites the local
    ''' row when the ID exists. Each row goes through its own helper calls that open and close CONN,
    ''' so a failure part way through leaves the earlier rows imported.
    ''' </summary>
    Public Sub Input注册信息(ByVal DBName As String)
        ConnInput.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
         "Data Source=" & DBName & ";User ID=admin;" & _
         "Password=;" & "Jet OLEDB:Database Password='YOUR_IMPORT_DB_PASSWORD'"

        ConnInput.Open()

        ' GetAllAthInfo closes the connection itself, so the Close below has no further effect.
        Dim TableX As DataTable = GetAllAthInfo(ConnInput)
        ConnInput.Close()

        Dim I As Integer
        For I = 0 To TableX.Rows.Count - 1
            ' Item(0), the first column, is used as the ID and must be GUID text, or CheckAthID
            ' raises an exception.
            If CheckAthID(TableX.Rows(I).Item(0).ToString.Trim) = False Then
                '不存在该ID的记录，添加此记录
                SaveNewInputRec(TableX.Rows(I))
            Else
                '存在该ID的记录，替换原来的记录
                UpdataInputRec(TableX.Rows(I))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads every 注册信息 row of the database behind Conn2 into DSACInput and returns that table. The
    ''' adapter opens its own connection from Conn2's connection string, and Conn2 is closed before
    ''' the method returns.
    ''' </summary>
    Public Function GetAllAthInfo(ByVal Conn2 As OleDbConnection) As DataTable
        If Conn2.State = ConnectionState.Closed Then Conn2.Open()

        Dim Conn_Input As DataTable

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        Dim SQL As String = "Select * from 注册信息"

        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(SQL, Conn2.ConnectionString)
        DATAADR.Fill(DSACInput, "注册信息")

        Conn_Input = DSACInput.Tables("注册信息")

        CMDBUILDER.Dispose()
        DATAADR.Dispose()

        Conn2.Close()
        Return Conn_Input

    End Function

    ''' <summary>
    ''' Inserts a copy of one imported registration row, keeping its 注册ID and all the review and
    ''' card-making fields exactly as stored in the source. The query matches no row, so only the
    ''' local column layout is loaded for NewRow.
    ''' </summary>
    Public Sub SaveNewInputRec(ByVal Input As DataRow)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim Sql As String
        Dim conn_ath As DataTable
        Dim rows As DataRow

        Sql = "Select * from 注册信息 where 注册ID='{none}'"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DATAADR.Fill(DSAC, "注册信息")

        conn_ath = DSAC.Tables("注册信息")

        rows = conn_ath.NewRow
        rows.Item("注册ID") = Input.Item("注册ID")
        rows.Item("身份证号") = Input.Item("身份证号")
        rows.Item("其它证件") = Input.Item("其它证件")
        rows.Item("区县代码") = Input.Item("区县代码")
        rows.Item("姓名") = Input.Item("姓名")
        rows.Item("性别") = Input.Item("性别")
        rows.Item("学号") = Input.Item("学号")
        rows.Item("入学日期") = Input.Item("入学日期")
        rows.Item("注册证号") = Input.Item("注册证号")
        rows.Item("项目代码") = Input.Item("项目代码")
        rows.Item("选手类型") = Input.Item("选手类型")
        rows.Item("学校代码") = Input.Item("学校代码")
        rows.Item("骨龄检测") = Input.Item("骨龄检测")
        rows.Item("申请人ID") = Input.Item("申请人ID")
        rows.Item("管理员ID") = Input.Item("管理员ID")
        rows.Item("创建人ID") = Input.Item("创建人ID")
        rows.Item("申请日期") = Input.Item("申请日期")
        rows.Item("申请年限") = Input.Item("申请年限")
        rows.Item("审核状态") = Input.Item("审核状态")
        rows.Item("审批人ID") = Input.Item("审批人ID")
        rows.Item("审核日期") = Input.Item("审核日期")
        rows.Item("审核结果") = Input.Item("审核结果")
        rows.Item("有效日期") = Input.Item("有效日期")
        rows.Item("制证人ID") = Input.Item("制证人ID")
        rows.Item("制证日期") = Input.Item("制证日期")
        rows.Item("变更记录") = Input.Item("变更记录")
        conn_ath.Rows.Add(rows)
        Dim cmd As New OleDbCommandBuilder(DATAADR)
        DATAADR.Update(DSAC, "注册信息")
        DATAADR.Dispose()
        DSAC.Clear()
    End Sub

    ''' <summary>
    ''' Loads the local registration that has the imported row's ID and overwrites all its listed
    ''' columns from the imported row, including 注册ID with the same value. The record must exist,
    ''' which Input注册信息 checks first with CheckAthID; otherwise Rows(0) raises an exception.
    ''' </summary>
    Public Sub UpdataInputRec(ByVal Input As DataRow)
        Dim Sql As String
        Dim rows As DataRow

        If CONN.State = ConnectionState.Closed Then CONN.Open()
        If Not DSAC Is Nothing Then DSAC.Clear()

        Sql = "Select * from 注册信息 where 注册ID=?"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter
        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DATAADR.SelectCommand.Parameters.AddWithValue("?", New Guid(Input.Item(0).ToString.Trim))
        DATAADR.Fill(DSAC, "注册信息")

        rows = DSAC.Tables("注册信息").Rows(0)

        rows.Item("注册ID") = Input.Item("注册ID")
        rows.Item("身份证号") = Input.Item("身份证号")
        rows.Item("其它证件") = Input.Item("其它证件")
        rows.Item("区县代码") = Input.Item("区县代码")
        rows.Item("姓名") = Input.Item("姓名")
        rows.Item("性别") = Input.Item("性别")
        rows.Item("学号") = Input.Item("学号")
        rows.Item("入学日期") = Input.Item("入学日期")
        rows.Item("注册证号") = Input.Item("注册证号")
        rows.Item("项目代码") = Input.Item("项目代码")
        rows.Item("选手类型") = Input.Item("选手类型")
        rows.Item("学校代码") = Input.Item("学校代码")
        rows.Item("骨龄检测") = Input.Item("骨龄检测")
        rows.Item("申请人ID") = Input.Item("申请人ID")
        rows.Item("管理员ID") = Input.Item("管理员ID")
        rows.Item("创建人ID") = Input.Item("创建人ID")
        rows.Item("申请日期") = Input.Item("申请日期")
        rows.Item("申请年限") = Input.Item("申请年限")
        rows.Item("审核状态") = Input.Item("审核状态")
        rows.Item("审批人ID") = Input.Item("审批人ID")
        rows.Item("审核日期") = Input.Item("审核日期")
        rows.Item("审核结果") = Input.Item("审核结果")
        rows.Item("有效日期") = Input.Item("有效日期")
        rows.Item("制证人ID") = Input.Item("制证人ID")
        rows.Item("制证日期") = Input.Item("制证日期")
        rows.Item("变更记录") = Input.Item("变更记录")

        Dim cmd As New OleDbCommandBuilder(DATAADR)
        DATAADR.Update(DSAC, "注册信息")
        DATAADR.Dispose()
        DSAC.Clear()

    End Sub

    ''' <summary>
    ''' Returns True when a 注册信息 row has this ID. AthID is trimmed and parsed as a Guid, so text
    ''' that is not a GUID raises a FormatException.
    ''' </summary>
    Public Function CheckAthID(ByVal AthID As String) As Boolean
        CheckAthID = False

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 注册信息 where 注册ID=?"
        CMD.Parameters.AddWithValue("?", New Guid(AthID.Trim))

        Dim ReadRecord As OleDbDataReader = CMD.ExecuteReader()
        Do While ReadRecord.Read()
            CheckAthID = True
            Exit Do
        Loop
        ReadRecord.Close()
        CONN.Close()

    End Function

    ''' <summary>
    ''' Imports 运动员其它信息 rows with the same flow as Input注册信息, using GetAllOthInfo, CheckAthOthID,
    ''' SaveNewInputRecOth and UpdataInputRecOth. It does not check whether the matching
    ''' registration exists.
    ''' </summary>
    Public Sub Input其它信息(ByVal DBName As String)
        ConnInput.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
             "Data Source=" & DBName & ";User ID=admin;" & _
             "Password=;" & "Jet OLEDB:Database Password='YOUR_IMPORT_DB_PASSWORD'"

        ConnInput.Open()

        Dim TableOth As DataTable = GetAllOthInfo(ConnInput)
        ConnInput.Close()

        Dim I As Integer
        For I = 0 To TableOth.Rows.Count - 1
            If CheckAthOthID(TableOth.Rows(I).Item(0).ToString.Trim) = False Then
                '不存在该ID的记录，添加此记录
                SaveNewInputRecOth(TableOth.Rows(I))
            Else
                '存在该ID的记录，替换原来的记录
                UpdataInputRecOth(TableOth.Rows(I))
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reads every 运动员其它信息 row of the import database into DSACInput and returns that table. Conn2
    ''' is closed before the method returns.
    ''' </summary>
    Public Function GetAllOthInfo(ByVal Conn2 As OleDbConnection) As DataTable
        If Conn2.State = ConnectionState.Closed Then Conn2.Open()

        Dim Conn_InputOth As DataTable = Nothing

        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        Dim SQL As String = "Select * from 运动员其它信息"

        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(SQL, Conn2.ConnectionString)
        DATAADR.Fill(DSACInput, "运动员其它信息")

        Conn_InputOth = DSACInput.Tables("运动员其它信息")

        CMDBUILDER.Dispose()
        DATAADR.Dispose()

        Conn2.Close()

        Return Conn_InputOth

    End Function

    ''' <summary>
    ''' Returns True when a local 运动员其它信息 row has this ID, compared as trimmed text rather than as a
    ''' Guid.
    ''' </summary>
    Public Function CheckAthOthID(ByVal AthID As String) As Boolean
        CheckAthOthID = False

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 运动员其它信息 where 注册ID=?"
        CMD.Parameters.AddWithValue("?", AthID.Trim)

        Dim ReadRecord As OleDbDataReader = CMD.ExecuteReader()
        Do While ReadRecord.Read()
            CheckAthOthID = True
            Exit Do
        Loop
        ReadRecord.Close()
        CONN.Close()
    End Function

    ''' <summary>
    ''' Inserts a copy of one imported 运动员其它信息 row, keeping its 注册ID. The query matches no row, so
    ''' it loads only the column layout.
    ''' </summary>
    Public Sub SaveNewInputRecOth(ByVal Input As DataRow)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim Sql2 As String
        Dim conn_oth As DataTable
        Dim rows2 As DataRow

        Sql2 = "Select * from 运动员其它信息 where 注册ID='{none}'"
        Dim CMDBUILDER2 As OleDbCommandBuilder
        Dim DATAADR2 As OleDbDataAdapter

        CMDBUILDER2 = New OleDbCommandBuilder
        DATAADR2 = New OleDbDataAdapter(Sql2, CONN.ConnectionString)
        DATAADR2.Fill(DSAC, "运动员其它信息")

        conn_oth = DSAC.Tables("运动员其它信息")

        rows2 = conn_oth.NewRow

        rows2.Item("注册ID") = Input.Item("注册ID")
        rows2.Item("身高") = Input.Item("身高")
        rows2.Item("体重") = Input.Item("体重")
        rows2.Item("肺活量") = Input.Item("肺活量")
        rows2.Item("民族代码") = Input.Item("民族代码")
        rows2.Item("政治面貌代码") = Input.Item("政治面貌代码")
        rows2.Item("血型") = Input.Item("血型")
        rows2.Item("最好成绩") = Input.Item("最好成绩")
        rows2.Item("联系电话") = Input.Item("联系电话")
        rows2.Item("电子邮箱") = Input.Item("电子邮箱")

        conn_oth.Rows.Add(rows2)
        Dim cmd2 As New OleDbCommandBuilder(DATAADR2)
        DATAADR2.Update(DSAC, "运动员其它信息")
        DATAADR2.Dispose()
        DSAC.Clear()
    End Sub

    ''' <summary>
    ''' Overwrites the local 运动员其它信息 row that has the imported row's ID, leaving 注册ID as it is. The
    ''' row must exist, because Rows(0) raises an exception on an empty result.
    ''' </summary>
    Public Sub UpdataInputRecOth(ByVal Input As DataRow)
        Dim Sql2 As String
        Dim rows2 As DataRow

        If CONN.State = ConnectionState.Closed Then CONN.Open()
        If Not DSAC Is Nothing Then DSAC.Clear()
        Sql2 = "Select * from 运动员其它信息 where 注册ID=?"
        Dim CMDBUILDER2 As OleDbCommandBuilder
        Dim DATAADR2 As OleDbDataAdapter

        CMDBUILDER2 = New OleDbCommandBuilder
        DATAADR2 = New OleDbDataAdapter(Sql2, CONN.ConnectionString)
        DATAADR2.SelectCommand.Parameters.AddWithValue("?", Input.Item(0).ToString.Trim)
        DATAADR2.Fill(DSAC, "运动员其它信息")

        rows2 = DSAC.Tables("运动员其它信息").Rows(0)
        rows2.Item("身高") = Input.Item("身高")
        rows2.Item("体重") = Input.Item("体重")
        rows2.Item("肺活量") = Input.Item("肺活量")
        rows2.Item("民族代码") = Input.Item("民族代码")
        rows2.Item("政治面貌代码") = Input.Item("政治面貌代码")
        rows2.Item("血型") = Input.Item("血型")
        rows2.Item("最好成绩") = Input.Item("最好成绩")
        rows2.Item("联系电话") = Input.Item("联系电话")
        rows2.Item("电子邮箱") = Input.Item("电子邮箱")

        Dim cmd2 As New OleDbCommandBuilder(DATAADR2)
        DATAADR2.Update(DSAC, "运动员其它信息")
        DATAADR2.Dispose()
        DSAC.Clear()
    End Sub

    ''' <summary>
    ''' Looks up a user by trimmed name and stores the ID and name in PubCHKID and PubCHKName and
    ''' the remember flag in PubShowPWD, then returns the password. PubCHKID is the value that
    ''' WriteNoPass, WriteOkPass and Write制证信息 stamp on records. When no user matches, it returns an
    ''' empty string and leaves those variables unchanged.
    ''' </summary>
    Public Function GetCHKPWD(ByRef UserName As String) As String
        GetCHKPWD = ""

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        Dim CMD As OleDbCommand = New OleDbCommand
        CMD.Connection = CONN
        CMD.CommandText = "Select * from 用户表 where 用户名=?"
        CMD.Parameters.AddWithValue("?", UserName.Trim)

        Dim Conn_USERID As OleDbDataReader = CMD.ExecuteReader()

        Do While Conn_USERID.Read()
            PubCHKID = Conn_USERID.Item("用户ID").ToString
            PubCHKName = Conn_USERID.Item("用户名")
            PubShowPWD = Conn_USERID.Item("记住密码")
            GetCHKPWD = Conn_USERID.Item("密码")
            Exit Do
        Loop

        Conn_USERID.Close()
        CONN.Close()


    End Function

    ''' <summary>
    ''' Keeps all but the last four characters of OldAthRegID and tries the suffixes 0001 to 9999
    ''' until 检查注册证号是否存在 returns True. For example, "AB120057" yields "AB120001" if that number is
    ''' free, otherwise "AB120002", and so on. If none passes, the result is the 9999 candidate. An
    ''' ID shorter than four characters gives Mid a negative length, which raises an exception.
    ''' </summary>
    Public Function CreatNew注册证号(ByVal OldAthRegID As String) As String
        Dim New注册证号 As String = ""
        Dim I As Integer

        For I = 1 To 9999
            ' Mid("000" & I, length - 3) keeps the last four digits. I = 57 gives "00057", which
            ' starts at position 2, so "0057"; I = 1234 gives "0001234", which starts at position
            ' 4, so "1234".
            New注册证号 = Mid(OldAthRegID.Trim, 1, OldAthRegID.Trim.Length - 4) & Mid("000" & I, ("000" & I).Trim.Length - 3)
            If 检查注册证号是否存在(New注册证号) = True Then Exit For
        Next

        Return New注册证号

    End Function

    ''' <summary>
    ''' Returns True when no registration holds the trimmed number ZCZID, and False when one does.
    ''' CreatNew注册证号 stops at the first number for which this returns True.
    ''' </summary>
    Public Function 检查注册证号是否存在(ByVal ZCZID As String) As Boolean

        检查注册证号是否存在 = False

        If CONN.State = ConnectionState.Closed Then CONN.Open()
        If Not DSAC Is Nothing Then DSAC.Clear()

        Dim Sql As String
        Dim TempTable As DataTable

        Sql = "Select * from 注册信息 where 注册证号=?"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter

        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DATAADR.SelectCommand.Parameters.AddWithValue("?", ZCZID.Trim)
        DATAADR.Fill(DSAC, "注册信息")

        TempTable = DSAC.Tables("注册信息")

        If TempTable.Rows.Count = 0 Then
            检查注册证号是否存在 = True
        Else
            检查注册证号是否存在 = False
        End If

        TempTable.Clear()
        DATAADR.Dispose()
        DSAC.Clear()
    End Function

    ''' <summary>
    ''' Marks one registration as reviewed and failed, recording PubCHKID as the reviewer and the
    ''' current date and time as the review date. The ID must be GUID text and the record must
    ''' exist, or the Guid parse or Rows(0) raises an exception.
    ''' </summary>
    Public Sub WriteNoPass(ByVal AthID As String)
        If CONN.State = ConnectionState.Closed Then CONN.Open()

        If Not DSAC Is Nothing Then DSAC.Clear()

        Dim Sql As String = "Select * from 注册信息 where 注册ID=?"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter
        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DATAADR.SelectCommand.Parameters.AddWithValue("?", New Guid(AthID.Trim))
        DATAADR.Fill(DSAC, "注册信息")

        Dim ATHTABLE As DataTable = DSAC.Tables("注册信息")

        Dim Row As DataRow = ATHTABLE.Rows(0)

        Row.Item("审核状态") = True
        Row.Item("审批人ID") = PubCHKID
        Row.Item("审核日期") = Now
        Row.Item("审核结果") = False

        Dim cmd As New OleDbCommandBuilder(DATAADR)

        DATAADR.Update(DSAC, "注册信息")

        ATHTABLE.Clear()
        DATAADR.Dispose()
        DSAC.Clear()
    End Sub

    ''' <summary>
    ''' Marks a registration as reviewed and passed, with PubCHKID as the reviewer and Now as the
    ''' review time. It also writes PubNewID as the card number and PubEndDate as the expiry, so
    ''' both must be set before the call.
    ''' </summary>
    Public Sub WriteOkPass(ByVal AthID As String)
        Dim Sql As String

        If CONN.State = ConnectionState.Closed Then CONN.Open()

        If Not DSAC Is Nothing Then DSAC.Clear()

        Sql = "Select * from 注册信息 where 注册ID=?"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter
        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(Sql, CONN.ConnectionString)
        DATAADR.SelectCommand.Parameters.AddWithValue("?", New Guid(AthID.Trim))
        DATAADR.Fill(DSAC, "注册信息")

        Dim ATHTABLE As DataTable = DSAC.Tables("注册信息")

        Dim Row As DataRow = ATHTABLE.Rows(0)

        Row.Item("审核状态") = True
        Row.Item("审批人ID") = PubCHKID
        Row.Item("审核日期") = Now
        Row.Item("审核结果") = True
        Row.Item("注册证号") = PubNewID
        Row.Item("有效日期") = PubEndDate

        Dim cmd As New OleDbCommandBuilder(DATAADR)
        DATAADR.Update(DSAC, "注册信息")
        ATHTABLE.Clear()
        DATAADR.Dispose()
        DSAC.Clear()

    End Sub

    ''' <summary>
    ''' Fills the list with passed registrations as unchecked "card number , name , ID card" items
    ''' and returns the same control. Filter All lists every passed record, NoPrint lists those with
    ''' an empty 制证人ID, and Printed lists those with one. Any other value leaves the list empty.
    ''' </summary>
    Public Function Get所有已经注册运动员信息(ByVal CLB As CheckedListBox, ByVal Filter As String) As CheckedListBox
        If CONN.State = ConnectionState.Closed Then CONN.Open()
        If Not DSAC Is Nothing Then DSAC.Clear()
        CLB.Items.Clear()

        Dim AthTable As DataTable = Nothing

        ' A Yes/No column alone in the WHERE clause acts as the whole condition, so only rows with
        ' 审核结果 true are read.
        Dim SQL As String = "Select * from 注册信息 where 审核结果"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter
        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(SQL, CONN.ConnectionString)
        DATAADR.Fill(DSAC, "注册信息")

        AthTable = DSAC.Tables("注册信息")


        Dim I As Integer
        For I = 0 To AthTable.Rows.Count - 1
            Select Case Filter
                Case "All"
                    ' GetPrintAthReg and Write制证信息 split this text on commas into three parts, so
                    ' none of the three fields may contain a comma.
                    CLB.Items.Add(AthTable.Rows(I).Item("注册证号").ToString.Trim & " , " & AthTable.Rows(I).Item("姓名").ToString.Trim & " , " & AthTable.Rows(I).Item("身份证号").ToString.Trim, False)
                Case "NoPrint"
                    If AthTable.Rows(I).Item("制证人ID").ToString.Trim = "" Then
                        CLB.Items.Add(AthTable.Rows(I).Item("注册证号").ToString.Trim & " , " & AthTable.Rows(I).Item("姓名").ToString.Trim & " , " & AthTable.Rows(I).Item("身份证号").ToString.Trim, False)
                    End If
                Case "Printed"
                    If AthTable.Rows(I).Item("制证人ID").ToString.Trim <> "" Then
                        CLB.Items.Add(AthTable.Rows(I).Item("注册证号").ToString.Trim & " , " & AthTable.Rows(I).Item("姓名").ToString.Trim & " , " & AthTable.Rows(I).Item("身份证号").ToString.Trim, False)
                    End If
            End Select

        Next

        DATAADR.Dispose()
        AthTable.Clear()

        CONN.Close()

        Return CLB

    End Function

    ''' <summary>
    ''' Lists the passed registrations of one project code, in the same item form as Get所有已经注册运动员信息.
    ''' </summary>
    Public Function Get项目代码制证(ByVal CLB As CheckedListBox, ByVal 项目代码 As String) As CheckedListBox
        If CONN.State = ConnectionState.Closed Then CONN.Open()
        If Not DSAC Is Nothing Then DSAC.Clear()
        CLB.Items.Clear()

        Dim AthTable As DataTable = Nothing

        Dim SQL As String = "Select * from 注册信息 where 审核结果 and 项目代码=?"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter
        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(SQL, CONN.ConnectionString)
        DATAADR.SelectCommand.Parameters.AddWithValue("?", 项目代码)
        DATAADR.Fill(DSAC, "注册信息")

        AthTable = DSAC.Tables("注册信息")


        Dim I As Integer
        For I = 0 To AthTable.Rows.Count - 1
            CLB.Items.Add(AthTable.Rows(I).Item("注册证号").ToString.Trim & " , " & AthTable.Rows(I).Item("姓名").ToString.Trim & " , " & AthTable.Rows(I).Item("身份证号").ToString.Trim, False)
        Next
        DATAADR.Dispose()
        AthTable.Clear()

        CONN.Close()

        Return CLB

    End Function

    ''' <summary>
    ''' Lists the passed registrations of one player type, in the same item form as Get所有已经注册运动员信息.
    ''' </summary>
    Public Function Get选手类型制证(ByVal CLB As CheckedListBox, ByVal 选手类型 As String) As CheckedListBox
        If CONN.State = ConnectionState.Closed Then CONN.Open()
        If Not DSAC Is Nothing Then DSAC.Clear()
        CLB.Items.Clear()

        Dim AthTable As DataTable = Nothing

        Dim SQL As String = "Select * from 注册信息 where 审核结果 and 选手类型=?"
        Dim CMDBUILDER As OleDbCommandBuilder
        Dim DATAADR As OleDbDataAdapter
        CMDBUILDER = New OleDbCommandBuilder
        DATAADR = New OleDbDataAdapter(SQL, CONN.ConnectionString)
        DATAADR.SelectCommand.Parameters.AddWithValue("?", 选手类型)
        DATAADR.Fill(DSAC, "注册信息")

        AthTable = DSAC.Tables("注册信息")

        Dim I As Integer
        For I = 0 To AthTable.Rows.Count - 1
            CLB.Items.Add(AthTable.Rows(I).Item("注册证号").ToString.Trim & " , " & AthTable.Rows(I).Item("姓名").ToString.Trim & " , " & AthTable.Rows(I).Item("身份证号").ToString.Trim, False)
        Next
        Return CLB

    End Function

    ''' <summary>
    ''' For each checked item, splits the text back into card number, name and ID card, then
    ''' re-reads the matching passed registration. It adds one eight-field comma-joined string per
    ''' matching row, in the order the inner comment lists. Unchecked items are skipped.
    ''' </summary>
    Public Function GetPrintAthReg(ByVal List As CheckedListBox) As ArrayList
        Dim AthArray As New ArrayList
        Dim I As Integer
        For I = 0 To List.Items.Count - 1
            If List.GetItemCheckState(I) = CheckState.Checked Then
                Dim TempArr() As String = List.Items(I).ToString.Split(","c)
                If CONN.State = ConnectionState.Closed Then CONN.Open()

                ' Cleared on every pass because each item fills the same DSAC table. Without this,
                ' the rows of earlier items would be read again.
                If Not DSAC Is Nothing Then DSAC.Clear()

                Dim AthTable As DataTable = Nothing

                Dim SQL As String = "Select * from 注册信息 where 审核结果 and 注册证号=? and 姓名=? and 身份证号=?"
                Dim CMDBUILDER As OleDbCommandBuilder
                Dim DATAADR As OleDbDataAdapter
                CMDBUILDER = New OleDbCommandBuilder
                DATAADR = New OleDbDataAdapter(SQL, CONN.ConnectionString)
                DATAADR.SelectCommand.Parameters.AddWithValue("?", TempArr(0).Trim)
                DATAADR.SelectCommand.Parameters.AddWithValue("?", TempArr(1).Trim)
                DATAADR.SelectCommand.Parameters.AddWithValue("?", TempArr(2).Trim)
                DATAADR.Fill(DSAC, "注册信息")

                AthTable = DSAC.Tables("注册信息")

                Dim J As Integer
                For J = 0 To AthTable.Rows.Count - 1
                    Dim AthInfo As String = ""
                    '项目代码,区县代码,学校代码,学号,入学日期,注册证号,身份证号,选手类型
                    AthInfo = AthTable.Rows(J).Item("项目代码").ToString.Trim & "," & AthTable.Rows(J).Item("区县代码").ToString.Trim & "," & AthTable.Rows(J).Item("学校代码").ToString.Trim & "," & AthTable.Rows(J).Item("学号").ToString.Trim & "," & AthTable.Rows(J).Item("入学日期").ToString.Trim & "," & AthTable.Rows(J).Item("注册证号").ToString.Trim & "," & AthTable.Rows(J).Item("身份证号").ToString.Trim & "," & AthTable.Rows(J).Item("选手类型").ToString.Trim
                    AthArray.Add(AthInfo)
                Next
            End If

        Next

        Return AthArray
    End Function

    ''' <summary>
    ''' Stamps each checked, passed registration with PubCHKID as the card maker and today's date,
    ''' finding the row by the three parts of its list item. Parameters are added in the order of
    ''' the ? markers: maker, date, card number, name, ID card.
    ''' </summary>
    Public Sub Write制证信息(ByVal List As CheckedListBox)
        If CONN.State = ConnectionState.Closed Then CONN.Open()
        Dim I As Integer
        For I = 0 To List.Items.Count - 1
            If List.GetItemCheckState(I) = CheckState.Checked Then
                Dim TempArr() As String = List.Items(I).ToString.Split(","c)
                Dim CMD As OleDbCommand = New OleDbCommand
                CMD.Connection = CONN
                CMD.CommandText = "Update 注册信息 SET 制证人ID=?, 制证日期=? where 审核结果 and 注册证号=? and 姓名=? and 身份证号=?"
                CMD.Parameters.AddWithValue("?", PubCHKID)
                ' Today carries no time of day, unlike the Now used for review dates.
                CMD.Parameters.AddWithValue("?", Today)
                CMD.Parameters.AddWithValue("?", TempArr(0).Trim)
                CMD.Parameters.AddWithValue("?", TempArr(1).Trim)
                CMD.Parameters.AddWithValue("?", TempArr(2).Trim)
                CMD.ExecuteNonQuery()
            End If
        Next
        CONN.Close()
    End Sub


End Class
