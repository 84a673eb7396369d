' MainForm is the registration form for student athletes. It moves one record between the
' on-screen controls and the shared Pub variables, and conn reads and writes those variables. Load
' fills the lookup combos, then calls conn.Get注册信息 to load a record and ShowInfo to display it.
' Saving runs in a fixed order: CheckSaveItem, SaveInterfaceTOMemory, then a new-or-overwrite
' write. After saving, the Pub variables and the grid are reloaded. Each stored code is the
' leading characters of the text of a selected combo item.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each lookup list is filled before its SelectedIndex is set. Cob学校 comes last because
        ' GetSchoolList reads the selected items of Cob区县 and Cob选手类型.
        conn.ChangeUIDFromADMID()
        Call RefLVWList()
        Me.Text = "天津市学生运动员注册管理系统V1.18.11.01"
        STBUserName.Text = PubCurUser
        TimerCLOCK.Enabled = True
        conn.Get区县列表(Cob区县)
        Cob区县.SelectedIndex = 0
        conn.Get选手类型(Cob选手类型)
        Cob选手类型.SelectedIndex = 0
        conn.Get注册项目(Cob注册项目)
        Cob注册项目.SelectedIndex = 0
        conn.GetSchoolList(Cob学校, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
        Cob学校.SelectedIndex = 0
        ' PubSchoolFlag is set only after both combos have a selection. The change handler reads
        ' both SelectedItems before it rebuilds the school list.
        PubSchoolFlag = True
        Cob性别.SelectedIndex = 0
        Cob有效期.SelectedIndex = 0
        conn.Get民族(Cob民族)
        Cob民族.SelectedIndex = 0
        conn.Get政治面貌(Cob政治面貌)
        Cob政治面貌.SelectedIndex = 2
        Cob血型.SelectedIndex = 0
        ' Get注册信息 fills the Pub variables and record counters, and ShowInfo then copies them into
        ' the controls.
        conn.Get注册信息()
        Call ShowInfo()
        STB用户级别.Text = "【区县/学校版】"
        STBRecord.Text = "记录：" + PubCurRecord.ToString.Trim + "/" + PubRecordNumber.ToString.Trim
    End Sub
    Private Sub TimerCLOCK_Tick(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles TimerCLOCK.Tick
        STBTimer.Text = Now()
    End Sub
    ''' <summary>
    ''' This one handler serves two combos. A change of 区县 or 选手类型 refreshes Cob学校 for that pair and
    ''' selects its first school.
    ''' </summary>
    Private Sub Cob区县_SelectedIndexChanged(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Cob区县.SelectedIndexChanged _
            , Cob选手类型.SelectedIndexChanged
        If PubSchoolFlag = True Then
            conn.GetSchoolList(Cob学校, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
            Cob学校.SelectedIndex = 0
        End If
    End Sub
    Private Sub BT新建_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles BT新建.Click
        ' These lines clear the shared Pub fields as well as the boxes, so a later ShowInfo cannot
        ' bring back the old values. They also reset PubSFZCheckResult and load the placeholder
        ' images from the image folder.
        Pub身份证号 = "" : Pub姓名 = "" : Pub学号 = "" : Pub联系电话 = "" : Pub电子邮箱 = "" : Pub最好成绩 = ""
        Txt身份证号.Text = Pub身份证号 : Txt姓名.Text = Pub姓名 : Txt学号.Text = Pub学号
        Txt联系电话.Text = Pub联系电话 : Txt电子邮箱.Text = Pub电子邮箱 : Txt最好成绩.Text = Pub最好成绩
        LabAthInfo.Text = "" : Lab注册证号.Text = "" : Txt注册证号.Text = "" : PubSFZCheckResult = False
        PICPhoto.Image = Image.FromFile(RealPath(PubAppPath & "\" & "image" & "\" & "nophoto.png"))
        PIC身份证.Image = Image.FromFile(RealPath(PubAppPath & "\" & "image" & "\" & "NoID.PNG"))
    End Sub
    Private Sub ShowInfo()
        ' Each lookup combo shows the list text returned for the stored code. The school lookup
        ' needs the school, player-type and district codes together.
        Cob区县.Text = conn.Get区县列表项(Pub区县代码)
        Cob选手类型.Text = conn.Get选手类型列表项(Pub选手类型)
        Cob学校.Text = conn.Get学校列表项(Pub学校代码, Pub选手类型, Pub区县代码)
        Cob注册项目.Text = conn.Get注册项目列表项(Pub项目代码)
        Cob有效期.Text = Pub年限 & "年"

        Txt身份证号.Text = Pub身份证号.Trim
        Chb其它证件.Checked = Pub其它证件
        Txt姓名.Text = Pub姓名.Trim
        Cob性别.Text = Pub性别
        Txt学号.Text = Pub学号
        DateTimePicker入学日期.Value = Pub入学日期
        ' An unreviewed record gets 【待审核】 after its number. LabAthInfo is set only to 审核结果 once
        ' 审核状态 is True.
        Lab注册证号.Text = IIf(Pub审核状态 = True, Pub注册证号, Pub注册证号 & "【待审核】")
        Txt注册证号.Text = Pub注册证号
        LabAthInfo.Text = IIf(Pub审核状态 = True, IIf(Pub审核结果 = True, "【审核通过】", "【未通过】"), "【待审核】")

        Txt身高.Text = Pub身高
        Txt体重.Text = Pub体重
        Txt肺活量.Text = Pub肺活量
        Cob血型.Text = Pub血型.Trim
        Cob民族.Text = conn.Get民族列表项(Pub民族代码)
        Cob政治面貌.Text = conn.Get政治面貌列表项(Pub政治面貌代码)
        Txt最好成绩.Text = Pub最好成绩
        Txt联系电话.Text = Pub联系电话
        Txt电子邮箱.Text = Pub电子邮箱

        Call ShowPhotoAndScan()

        STBRecord.Text = "记录：" + PubCurRecord.ToString.Trim + "/" + PubRecordNumber.ToString.Trim
    End Sub
    Public Sub RefLVWList()
        ' The adapter is pointed at conn's connection string before each Fill.
        Me.注册信息TableAdapter.Connection.ConnectionString = conn.CONN.ConnectionString
        If Me.运动员注册DataSet1 IsNot Nothing Then
            Me.运动员注册DataSet1.Clear()
        End If
        Me.注册信息TableAdapter.Fill(Me.运动员注册DataSet1.注册信息)
        ' When rows exist, the first grid row is selected as record 1, and 0 means an empty table.
        If 运动员注册DataSet1.注册信息.Rows.Count >= 1 Then
            PubCurRecord = 1
        Else
            PubCurRecord = 0
        End If
        If PubCurRecord >= 1 Then
            Me.DGV注册信息.Rows(PubCurRecord - 1).Selected = True
        End If
        STBRecord.Text = "记录：" + PubCurRecord.ToString.Trim + "/" & Me.DGV注册信息.Rows.Count
    End Sub
    Private Sub SaveInterfaceTOMemory()
        Pub身份证号 = Txt身份证号.Text.Trim
        Pub其它证件 = Chb其它证件.Checked
        ' A code is the prefix of the item text. For example, an item "0123-..." has no "-" at
        ' position 3, so the school code is "0123", while "01-..." gives "01".
        Pub区县代码 = Mid(Cob区县.SelectedItem.ToString.Trim, 1, 2)
        If Mid(Cob学校.SelectedItem.ToString.Trim, 3, 1) = "-" Then
            Pub学校代码 = Mid(Cob学校.SelectedItem.ToString.Trim, 1, 2)
        Else
            Pub学校代码 = Mid(Cob学校.SelectedItem.ToString.Trim, 1, 4)
        End If
        Pub姓名 = Txt姓名.Text.Trim
        Pub性别 = Cob性别.SelectedItem.ToString.Trim
        Pub学号 = Txt学号.Text.Trim
        Pub入学日期 = DateTimePicker入学日期.Value
        Pub项目代码 = Mid(Cob注册项目.SelectedItem.ToString.Trim, 1, 2)
        Pub选手类型 = Mid(Cob选手类型.SelectedItem.ToString.Trim, 1, 2)
        ' The generated number ends in "-XXXX". It is built from the 注册项目编码, characters 4–5 of the
        ' player-type item, the first two characters of the school item, and the current year.
        Pub注册证号 = conn.Get注册项目编码(Pub项目代码) & "-" & Mid(Cob选手类型.SelectedItem.ToString.Trim, 4, 2) & "-" & Mid(Cob学校.SelectedItem.ToString.Trim, 1, 2) & "-" & Year(Now()) & "-XXXX"
        ' Only the first 10 characters are compared. A typed number that matches this prefix is
        ' kept without asking. If it does not match, OK keeps the generated number and Cancel
        ' keeps the typed one.
        If Mid(Pub注册证号, 1, 10) = Mid(Txt注册证号.Text.Trim, 1, 10) And Txt注册证号.Text.Trim <> "" Then
            Pub注册证号 = Txt注册证号.Text.Trim
        ElseIf Txt注册证号.Text.Trim <> "" Then
            If MsgBox("您输入的注册证号与所选内容不一致，确定以选定内容自动生成，取消以输入内容为准！", MsgBoxStyle.OkCancel + MsgBoxStyle.Information) = MsgBoxResult.Cancel Then
                Pub注册证号 = Txt注册证号.Text.Trim
            End If
        End If

        If Pub注册证号.Trim.EndsWith("XXXX") Then
            Lab注册证号.Text = Pub注册证号.Trim & "【临时】"
        Else
            Lab注册证号.Text = Pub注册证号.Trim
        End If
        Pub申请人ID = PubUserID
        Pub申请日期 = Now()
        ' Only the first character of the 有效期 item is read, so the 年 text that ShowInfo writes is
        ' not part of the value.
        Pub年限 = CInt(Mid(Cob有效期.SelectedItem.ToString.Trim, 1, 1))
        ' Val turns empty or non-numeric text into 0, and the "0" prefix keeps the string
        ' parseable. For example, "" gives "00" and then 0, and "1.5" gives "01.5" and then 1.5.
        Pub身高 = CSng(0 & Val(Txt身高.Text.Trim))
        Pub体重 = CSng(0 & Val(Txt体重.Text.Trim))
        Pub肺活量 = CSng(0 & Val(Txt肺活量.Text.Trim))
        Pub民族代码 = Mid(Cob民族.SelectedItem.ToString.Trim, 1, 2)
        Pub政治面貌代码 = Mid(Cob政治面貌.SelectedItem.ToString.Trim, 1, 2)
        Pub血型 = Cob血型.SelectedItem.ToString.Trim
        Pub最好成绩 = Txt最好成绩.Text.Trim
        Pub联系电话 = Txt联系电话.Text.Trim
        Pub电子邮箱 = Txt电子邮箱.Text.Trim
    End Sub
    Private Sub BTSaveAthReg_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles BTSaveAthReg.Click
        Dim SaveINFO As String
        SaveINFO = ""
        Call CheckSaveItem()
        STBErrorInfo.Text = PubErrorInfo
        ' Nothing is saved unless CheckSaveItem cleared PubErrorInfo.
        If PubErrorInfo.Trim = "" Then
            Call SaveInterfaceTOMemory()

            ' A record with the same 身份证号, 项目代码 and 选手类型 is overwritten only if the user confirms.
            ' Otherwise a new record is inserted.
            If conn.CheckCurRecord(Pub身份证号, Pub项目代码, Pub选手类型) Then
                If MsgBox("此选手注册信息已经存在，要覆盖吗？", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    conn.SaveAthRegInfo()
                    SaveINFO = "已经成功覆盖原有记录！"
                Else
                    SaveINFO = "本记录信息还没有保存！"
                End If
            Else
                conn.SaveNewAthRegInfo()
                SaveINFO = "新记录保存成功！"
            End If
            ' Both the Pub variables and the grid are reloaded after every branch, even when the
            ' overwrite is declined.
            conn.Get注册信息()
            STBRecord.Text = "记录：" + PubCurRecord.ToString.Trim + "/" + PubRecordNumber.ToString.Trim
            Call RefLVWList()
            STBErrorInfo.Text = ""
            STBOptionInfo.Text = SaveINFO
        End If
    End Sub
    Private Sub CheckSaveItem()
        ' The fields are checked in a fixed order, and the first empty one sets the message and
        ' takes focus. Only one error is reported per attempt.
        If Txt学号.Text.Trim = "" Then
            PubErrorInfo = "学号不能为空！"
            Txt学号.Focus()
            Exit Sub
        End If
        If Txt身份证号.Text.Trim = "" Then
            PubErrorInfo = "身份证号不能为空！"
            Txt身份证号.Focus()
            Exit Sub
        End If
        If Txt姓名.Text.Trim = "" Then
            PubErrorInfo = "姓名不能为空！"
            Txt姓名.Focus()
            Exit Sub
        End If
        PubErrorInfo = ""
    End Sub
End Class
