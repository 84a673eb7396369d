''' <summary>
''' Holds state shared across the forms as public module fields and starts the program from main.
''' main stops if the database file is absent, creates conn, shows Login modally, and opens MainForm
''' only when login set PubLoginOK. RealPath resolves a path one part at a time with
''' case-insensitive matching. Check身份证号 validates a 15- or 18-character identity number and returns
''' an empty string on success or a message naming the first failed check.
''' </summary>
Module Main
    ''' <summary>
    ''' main creates this before Login opens, and Login's load and button handlers call it.
    ''' </summary>
    Public conn As ConnAC
    ''' <summary>
    ''' Taken from the current directory at module start, so the database is looked for wherever the
    ''' program was started from.
    ''' </summary>
    Public PubAppPath As String = CurDir()
    Public PubACDBName As String = PubAppPath & "\运动员注册.MDB"
    Public PubACPassWord As String = "YOUR_DB_PASSWORD"
    Public PubDBOK As Boolean = False

    Public PubPhotoPath As String = ""
    Public PubScanPath As String = ""
    Public PubSFZCheckResult As Boolean = False

    Public PubQXSCHOOL As String = "和平区"

    Public PubAdmID As String = ""
    Public PubUserID As String = ""
    ''' <summary>
    ''' Login reads PubCurUser, PubShowPWD and PubPassWord to fill the name box, decide whether to
    ''' fill the password box, and get the value the typed password must equal.
    ''' </summary>
    Public PubCurUser As String = "Administrator"
    Public PubCurUserType As String = "管理员"
    Public PubAdminPWD As String = ""
    Public PubShowPWD As Boolean = False
    Public PubPassWord As String = ""
    Public PubPwdLOCK As Boolean = False

    ''' <summary>
    ''' Only a successful password check in Login sets this to True.
    ''' </summary>
    Public PubLoginOK As Boolean = False
    Public PubQues1 As String = ""
    Public PubQues2 As String = ""
    Public PubQues3 As String = ""
    Public PubAns1 As String = ""
    Public PubAns2 As String = ""
    Public PubAns3 As String = ""
    Public PubNewUserOK As Boolean = False
    Public PubSchoolFlag As Boolean = False
    Public PubCHKID As String = ""
    Public PubCHKName As String = ""
    Public PubCHKPWD As String = ""
    Public ActCHKInfo As Boolean = False
    Public PubNewID As String = ""

    Public PubEndDate As Date = Now

    Public PubAthGUID As String = ""
    Public Pub运动员ID As String = ""
    Public Pub身份证号 As String = ""
    Public Pub其它证件 As Boolean = False
    Public Pub区县代码 As String = "01"
    Public Pub学校代码 As String = ""
    Public Pub姓名 As String = ""
    Public Pub性别 As String = "男"
    Public Pub学号 As String = ""
    Public Pub入学日期 As Date = Now
    Public Pub注册证号 As String = ""
    Public Pub项目代码 As String = "01"
    Public Pub选手类型 As String = "01"
    Public Pub骨龄检测 As String = ""
    Public Pub申请人ID As String = ""
    Public Pub创建人ID As String = ""
    Public Pub申请日期 As Date = Now
    Public Pub年限 As Integer = 1
    Public Pub审核状态 As Boolean = False
    Public Pub审核结果 As Boolean = False
    Public Pub民族代码 As String = "01"
    Public Pub政治面貌代码 As String = "03"
    Public Pub血型 As String = "O型"
    Public Pub身高 As Single
    Public Pub体重 As Single
    Public Pub肺活量 As Single
    Public Pub最好成绩 As String = ""
    Public Pub联系电话 As String = ""
    Public Pub电子邮箱 As String = ""

    Public PubRecordNumber As Integer = 0
    Public PubCurRecord As Integer = 0
    Public PubErrorInfo As String = ""

    Sub main()
        If Not My.Computer.FileSystem.FileExists(PubAppPath & "\运动员注册.mdb") Then
            MsgBox("【运动员注册.MDB】数据库文件不存在，请查检后重新启动程序！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        conn = New ConnAC(PubACDBName, PubACPassWord)


        Login.ShowDialog()
        If PubLoginOK = True Then
            MainForm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' The path of the file that a Windows-style name names here: backslashes become slashes, and
    ''' each part is matched without letter case, as Windows matches it. A part that is not found
    ''' stays as written.
    ''' </summary>
    Public Function RealPath(ByVal Name As String) As String
        ' Both separator kinds are normalised first, and Parts(0) is kept as given, so C:\Data
        ' becomes a start of C: followed by the part Data.
        Dim Parts() As String = Name.Replace("\", "/").Split("/"c)
        Dim Path As String = Parts(0)
        For I As Integer = 1 To Parts.Length - 1
            Dim Part As String = Parts(I)
            Dim Found As String = Nothing
            ' The search runs only when the exact name is missing and the parent exists. Once one
            ' part is not found, every later part is appended as written, because its parent no
            ' longer exists.
            If Not IO.File.Exists(Path & "/" & Part) And Not IO.Directory.Exists(Path & "/" & Part) And IO.Directory.Exists(Path & "/") Then
                Found = IO.Directory.GetFileSystemEntries(Path & "/").FirstOrDefault(Function(Entry) String.Equals(IO.Path.GetFileName(Entry), Part, StringComparison.OrdinalIgnoreCase))
            End If
            ' Found carries the on-disk spelling. For example, the part x.mdb inside a folder that
            ' holds X.MDB becomes .../X.MDB.
            Path = If(Found, Path & "/" & Part)
        Next
        Return Path
    End Function
    '-----------------------------------------------------------------------------
    '***********************身份证合法性检验*************************************
    '-----------------------------------------------------------------------------
    Public Function Check身份证号(ByVal SFZHID As String) As String
        Dim I As Integer = 0
        Dim strResult As String = ""
        If SFZHID.Trim.Length <> 18 And SFZHID.Trim.Length <> 15 Then
            strResult = "身份证号位数不正确！"
            Return strResult
        End If
        For I = 1 To SFZHID.Trim.Length
            ' Positions 1 to 17 must be digits, and only position 18 may also be X or x, so a
            ' 15-character number must be all digits.
            If I < 18 Then
                If InStr("01234567890", Mid(SFZHID.Trim, I, 1)) <= 0 Then
                    strResult = "前17位中有非数值数据！"
                    Return strResult
                End If
            Else
                If InStr("01234567890Xx", Mid(SFZHID.Trim, I, 1)) <= 0 Then
                    strResult = "第18位数据不合法！"
                    Return strResult
                End If
            End If
        Next
        '************检查月份和日期*****************
        If SFZHID.Trim.Length = 15 Then
            ' A 15-character number has a two-digit year at positions 7-8, the month at 9-10 and
            ' the day at 11-12.
            If Val(Mid(SFZHID.Trim, 9, 2)) < 1 Or Val(Mid(SFZHID.Trim, 9, 2)) > 12 Then
                strResult = "月份输入有误，请检查！"
                Return strResult
            End If

            Select Case Val(Mid(SFZHID.Trim, 9, 2))
                Case 1, 3, 5, 7, 8, 10, 12
                    If Val(Mid(SFZHID.Trim, 11, 2)) < 1 Or Val(Mid(SFZHID.Trim, 11, 2)) > 31 Then
                        strResult = "日期输入有误，请检查！"
                        Return strResult
                    End If
                Case 4, 6, 9, 11
                    If Val(Mid(SFZHID.Trim, 11, 2)) < 1 Or Val(Mid(SFZHID.Trim, 11, 2)) > 30 Then
                        strResult = "日期输入有误，请检查！"
                        Return strResult
                    End If
                Case 2
                    ' The year is 19 plus positions 7-8, checked with the Gregorian leap rule. For
                    ' example, 00 gives 1900, which is divisible by 100 but not by 400, so
                    ' February allows 28 days.
                    If (Val("19" & Mid(SFZHID.Trim, 7, 2)) Mod 4 = 0 And Val("19" & Mid(SFZHID.Trim, 7, 2)) Mod 100 <> 0) Or Val("19" & Mid(SFZHID.Trim, 7, 2)) Mod 400 = 0 Then
                        If Val(Mid(SFZHID.Trim, 11, 2)) < 1 Or Val(Mid(SFZHID.Trim, 11, 2)) > 29 Then
                            strResult = "日期输入有误，请检查！"
                            Return strResult
                        End If
                    Else
                        If Val(Mid(SFZHID.Trim, 11, 2)) < 1 Or Val(Mid(SFZHID.Trim, 11, 2)) > 28 Then
                            strResult = "日期输入有误，请检查！"
                            Return strResult
                        End If
                    End If
            End Select
            ' A 15-character number ends here with an empty result, because it has no check
            ' character.
            Return strResult
        End If
        '************检查第18位数据是否正确*****************
        Dim LastChr As String = UCase(Mid(SFZHID.Trim, 18, 1))
        Dim J As Integer = 1
        Dim ChkNum As Integer = 0
        Dim ChkCHR As String = ""
        For J = 1 To 17
            ' Position 18-J gets weight 2^J mod 11, so position 17 weighs 2, position 16 weighs 4,
            ' and position 1 weighs 2^17 mod 11 = 7.
            ChkNum = ChkNum + Val(Mid(SFZHID.Trim, 18 - J, 1)) * ((2 ^ J) Mod 11)
        Next
        ' A remainder of 2 maps to X. Any other remainder r maps to (12 - r) mod 11, so r = 0
        ' gives 1, r = 1 gives 0 and r = 5 gives 7.
        If ChkNum Mod 11 = 2 Then
            ChkCHR = "X"
        Else
            ' Str puts a leading space before a non-negative number, and Trim removes it before
            ' the comparison.
            ChkCHR = Str((12 - ChkNum Mod 11) Mod 11).Trim
        End If
        If LastChr <> ChkCHR Then
            strResult = "身份证号输入有误，请检查！"
            Return strResult
        End If
        Return strResult
    End Function

End Module
