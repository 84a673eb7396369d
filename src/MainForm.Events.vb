' Validates a registration form's ID number, height, weight and lung-capacity boxes and handles
' the photo and ID-scan images, record deletion, the registration-number editor, status-bar hints,
' menu dialogs and the review workflow. Passing ID validation sets PubSFZCheckResult and calls
' ShowPhotoAndScan, which builds PubPhotoPath and PubScanPath; the image handlers then read and
' write files under those paths, named from the trimmed ID number. Review state moves through
' shared fields: BT审核 sets ActCHKInfo from PubCHKName and passes it to Act审核界面激活, and BT通过 fills
' PubNewID and PubEndDate before writing the result for PubAthGUID.
Imports System.IO.File
Imports System.IO.Directory
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "控件事件"
    ''' <summary>
    '''  身份证号验证合法性
    ''' </summary>
    Private Sub Txt身份证号_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt身份证号.Validating
        Dim I As Integer
        ' With the other-document box checked, every format check is skipped and the error is
        ' cleared at the end. Any failed check sets an error on the box and cancels validation,
        ' which keeps focus in it.
        If Chb其它证件.Checked = False Then
            Dim SfzTxt As TextBox
            SfzTxt = DirectCast(sender, TextBox)
            If SfzTxt.Text.Trim <> "000000000000000000" Then
                '长度检查
                If Not (SfzTxt.Text.Length = 18 Or SfzTxt.Text.Length = 15) Then
                    errp.SetError(sender, "身份证号位数不正确，请检查！")
                    e.Cancel = True
                    Exit Sub
                End If
                ' Positions 1 to 17 must be digits; only position 18 may also be X or x. A
                ' 15-character entry never reaches position 18, so it must be all digits.
                For I = 1 To SfzTxt.Text.Length
                    If I < 18 Then
                        '前17位
                        If InStr("01234567890", Mid(SfzTxt.Text, I, 1)) <= 0 Then
                            errp.SetError(sender, "请检查数据格式！")
                            e.Cancel = True
                            Exit Sub
                        End If
                    Else
                        '第18位
                        If InStr("01234567890Xx", Mid(SfzTxt.Text, I, 1)) <= 0 Then
                            errp.SetError(sender, "请检查数据格式！")
                            e.Cancel = True
                            Exit Sub
                        End If
                    End If
                Next
                '15位检查
                If SfzTxt.Text.Trim.Length = 15 Then
                    '月份检测
                    If (Val(Mid(SfzTxt.Text.Trim, 9, 2)) < 1) Or (Val(Mid(SfzTxt.Text.Trim, 9, 2)) > 12) Then
                        errp.SetError(sender, "月份输入有误，请检查！")
                        e.Cancel = True
                        Exit Sub
                    End If
                    '日期检查
                    Dim j, ChkNum As Integer
                    Select Case Val(Mid(SfzTxt.Text.Trim, 9, 2))
                        Case 1, 3, 5, 7, 8, 10, 12
                            If (Val(Mid(SfzTxt.Text.Trim, 11, 2)) < 1) Or (Val(Mid(SfzTxt.Text.Trim, 11, 2)) > 31) Then
                                errp.SetError(sender, "日期输入有误，请检查！")
                                e.Cancel = True
                                Exit Sub
                            End If
                        Case 4, 6, 9, 11
                            If (Val(Mid(SfzTxt.Text.Trim, 11, 2)) < 1) Or (Val(Mid(SfzTxt.Text.Trim, 11, 2)) > 30) Then
                                errp.SetError(sender, "日期输入有误，请检查！")
                                e.Cancel = True
                                Exit Sub
                            End If
                            '2月的情况比较复杂
                        Case 2
                            ' The two-digit year is read as 19xx for the leap-year rule, so "00"
                            ' becomes 1900, which is divisible by 100 but not 400 and so allows at
                            ' most 28 days in February.
                            If (Val("19" & Mid(SfzTxt.Text.Trim, 7, 2)) Mod 4 = 0 And Val("19" & Mid(SfzTxt.Text.Trim, 7, 2)) Mod 100 <> 0) Or Val("19" & Mid(SfzTxt.Text.Trim, 7, 2)) Mod 400 = 0 Then
                                '闰年
                                If (Val(Mid(SfzTxt.Text.Trim, 11, 2)) < 1) Or (Val(Mid(SfzTxt.Text.Trim, 11, 2)) > 29) Then
                                    errp.SetError(sender, "日期输入有误，请检查！")
                                    e.Cancel = True
                                    Exit Sub
                                End If
                            Else
                                '平年
                                If Val(Mid(SfzTxt.Text.Trim, 11, 2)) < 1 Or Val(Mid(SfzTxt.Text.Trim, 11, 2)) > 28 Then
                                    errp.SetError(sender, "日期输入有误，请检查！")
                                    e.Cancel = True
                                    Exit Sub
                                End If
                            End If
                    End Select
                    ' Widens the 15-digit number to 18: the first six characters, then "19", then
                    ' positions 7 to 15 (nine characters), giving 17 characters; the check
                    ' character appended below makes 18. The box now holds the 18-digit form,
                    ' which the Validated handler reads.
                    SfzTxt.Text = Mid(SfzTxt.Text, 1, 6) & "19" & Mid(SfzTxt.Text, 7, 9)
                    '检查位数等都没问题，进行校验位检查
                    j = 1 : ChkNum = 0
                    ' Weights each digit by 2^j Mod 11, where j counts back from position 17.
                    ' Position 17 gets weight 2 and position 1 gets 2^17 Mod 11 = 7, since 2^10
                    ' Mod 11 = 1 and 2^7 = 128 = 11*11 + 7.
                    Do Until j > 17
                        ChkNum += Val(Mid(SfzTxt.Text, 18 - j, 1)) * (2 ^ j Mod 11)
                        j = j + 1
                    Loop
                    ' The check value is (12 - ChkNum Mod 11) Mod 11, with 10 written as X.
                    ' Remainder 2 gives 10, hence "X". Remainder 0 gives 1 and remainder 1 gives 0.
                    If ChkNum Mod 11 = 2 Then
                        SfzTxt.Text = SfzTxt.Text & "X"
                    Else
                        SfzTxt.Text = SfzTxt.Text & CStr((12 - (ChkNum Mod 11)) Mod 11)
                    End If
                Else
                    '18位检查
                    Dim LastChr As String
                    Dim j As Integer
                    Dim ChkNum As Integer
                    Dim ChkCHR As String
                    ' Upper-casing the entered last character lets a lower-case x match the
                    ' computed "X".
                    LastChr = UCase(Mid(SfzTxt.Text.Trim, 18, 1))
                    j = 1 : ChkNum = 0 : ChkCHR = ""
                    ' Same weighted sum as the 15-digit path, over the first 17 characters as
                    ' entered; only this branch compares against a check character the user typed.
                    Do Until j > 17
                        ChkNum += Val(Mid(SfzTxt.Text, 18 - j, 1)) * (2 ^ j Mod 11)
                        j = j + 1
                    Loop
                    If ChkNum Mod 11 = 2 Then
                        ChkCHR = "X"
                    Else
                        ' Str puts a leading space before non-negative numbers, so Trim is needed
                        ' for the comparison. Example: a sum with ChkNum Mod 11 = 5 gives (12 - 5)
                        ' Mod 11 = 7, so the last character must be "7".
                        ChkCHR = Str((12 - ChkNum Mod 11) Mod 11).Trim
                    End If
                    If Not LastChr = ChkCHR Then
                        errp.SetError(sender, "身份证号输入有误，请检查！")
                        e.Cancel = True
                        Exit Sub
                    End If
                End If
            End If
        End If
        
        ' Reached on success or when checks are skipped, so an error left by an earlier failed
        ' attempt is removed.
        errp.SetError(sender, "")
        errp.Clear()
        
    End Sub
    Private Sub Txt身高_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt身高.Validating
        ' IsNumeric must pass before CDbl, or the conversion would throw on text such as "abc".
        ' Accepted range is 50 to 250 inclusive.
        If Not IsNumeric(Txt身高.Text) Then
            errp.SetError(sender, "非数字格式，请检查数据格式！")
            e.Cancel = True
            Exit Sub
        End If

        If CDbl(Txt身高.Text) < 50 Or CDbl(Txt身高.Text) > 250 Then
            errp.SetError(sender, "数值超出范围，请检查！")
            e.Cancel = True
            Exit Sub
        End If

        errp.SetError(sender, "")
        e.Cancel = False
        errp.Clear()
    End Sub
    Private Sub Txt体重_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt体重.Validating
        ' Same two-stage check as height, with an accepted range of 10 to 150 inclusive.
        If Not IsNumeric(Txt体重.Text) Then
            errp.SetError(sender, "非数字格式，请检查数据格式！")
            e.Cancel = True
            Exit Sub
        End If

        If CDbl(Txt体重.Text) < 10 Or CDbl(Txt体重.Text) > 150 Then
            errp.SetError(sender, "数值超出范围，请检查！")
            e.Cancel = True
            Exit Sub
        End If

        errp.SetError(sender, "")
        e.Cancel = False
        errp.Clear()
    End Sub
    Private Sub Txt肺活量_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Txt肺活量.Validating
        ' Same two-stage check, with an accepted range of 0 to 10000 inclusive.
        If Not IsNumeric(Txt肺活量.Text) Then
            errp.SetError(sender, "非数字格式，请检查数据格式！")
            e.Cancel = True
            Exit Sub
        End If

        If CDbl(Txt肺活量.Text) < 0 Or CDbl(Txt肺活量.Text) > 10000 Then
            errp.SetError(sender, "数值超出范围，请检查！")
            e.Cancel = True
            Exit Sub
        End If

        errp.SetError(sender, "")
        e.Cancel = False
        errp.Clear()
    End Sub
    ''' <summary>
    ''' 身份验证后，根据性别自动改变性别选项
    ''' </summary>
    Private Sub Txt身份证号_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt身份证号.Validated
        ' Runs only after Validating was not cancelled. Position 17 is the sex digit: odd selects
        ' index 0, even selects index 1. For an entry that was 15 digits, this is its original
        ' 15th digit, because Validating has already widened it to 18.
        If Chb其它证件.Checked = False Then
            Select Case Mid(Txt身份证号.Text.Trim, 17, 1)
                Case "1", "3", "5", "7", "9"
                    Cob性别.SelectedIndex = 0
                Case "0", "2", "4", "6", "8"
                    Cob性别.SelectedIndex = 1
            End Select
        End If
        ' Marks the ID as checked for the image handlers, then loads any stored images for this
        ' ID.
        PubSFZCheckResult = True
        ShowPhotoAndScan()
    End Sub
    Private Sub PICPhoto_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PICPhoto.DoubleClick
        ' Needs either a validated ID or non-empty ID text, because the stored file is named after
        ' the ID.
        If PubSFZCheckResult Or Txt身份证号.Text.Trim <> "" Then
            Dim FileNameReturn As String
            FileNameReturn = ""
            OpenFileDialog1.Filter = "照片文件(*.JPG)|*.JPG"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.ShowDialog()
            FileNameReturn = OpenFileDialog1.FileName
            ' A cancelled dialog leaves FileName empty, so nothing is copied.
            If FileNameReturn.Trim <> "" Then
                If My.Computer.FileSystem.FileExists(PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".JPG") Then
                    If MsgBox("存在同名文件，是否覆盖？", MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "存在同名文件提示") = MsgBoxResult.Ok Then
                        ' The displayed image must be disposed before the file is deleted, because
                        ' an image from Image.FromFile keeps its file open until disposed.
                        PICPhoto.Image.Dispose()
                        Kill(PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".JPG")
                        My.Computer.FileSystem.CopyFile(FileNameReturn, PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".JPG", True)
                    Else
                        Exit Sub
                    End If
                Else
                    My.Computer.FileSystem.CopyFile(FileNameReturn, PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".JPG", True)
                End If

                PICPhoto.Image = Image.FromFile(RealPath(PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".jpg"))
            End If
        Else
            MsgBox("请先输入身份证号后再添加照片！", MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub PIC身份证_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIC身份证.DoubleClick
        ' Same flow as the photo handler, but the file lives in PubScanPath with an "ID" prefix
        ' before the ID number.
        If PubSFZCheckResult Or Txt身份证号.Text.Trim <> "" Then
            Dim FileNameReturn As String
            FileNameReturn = ""
            OpenFileDialog1.Filter = "图片文件(*.JPG)|*.JPG"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.ShowDialog()
            FileNameReturn = OpenFileDialog1.FileName
            If FileNameReturn.Trim <> "" Then
                If My.Computer.FileSystem.FileExists(PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".JPG") Then
                    If MsgBox("存在同名文件，是否覆盖？", MsgBoxStyle.OkCancel, "存在同名文件提示") = MsgBoxResult.Ok Then
                        PIC身份证.Image.Dispose()
                        Kill(PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".JPG")
                        My.Computer.FileSystem.CopyFile(FileNameReturn, PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".JPG", True)
                    Else
                        Exit Sub
                    End If
                Else
                    My.Computer.FileSystem.CopyFile(FileNameReturn, PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".JPG", True)
                End If

                PIC身份证.Image = Image.FromFile(RealPath(PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".jpg"))
            End If
        Else
            MsgBox("请先输入身份证号后再添加照片！", MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub PicDelPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicDelPhoto.Click
        ' Only an image stored for this ID can be deleted; if none exists, the box shows the
        ' bundled default picture and only a message appears.
        If My.Computer.FileSystem.FileExists(PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".JPG") Then
            If MsgBox("您确实要删除此学生的照片吗？", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "删除学生照片") = MsgBoxResult.Ok Then
                ' Disposes first to release the file before deleting it, then shows the default
                ' no-photo image.
                PICPhoto.Image.Dispose()
                My.Computer.FileSystem.DeleteFile(PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".JPG")
                PICPhoto.Image = Image.FromFile(RealPath(PubAppPath & "\image\nophoto.png"))
            End If
        Else
            MsgBox("此为系统默认图片，无法删除", MsgBoxStyle.Exclamation, "删除错误")
        End If
    End Sub
    Private Sub PicDelIDImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicDelIDImage.Click
        If My.Computer.FileSystem.FileExists(PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".JPG") Then
            If MsgBox("您确实要删除此学生的身份证扫描件吗？", MsgBoxStyle.OkCancel + MsgBoxStyle.Information, "删除学生身份证扫描件") = MsgBoxResult.Ok Then
                ' Same as the photo delete, using the scan path and the default no-ID image.
                PIC身份证.Image.Dispose()
                My.Computer.FileSystem.DeleteFile(PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".JPG")
                PIC身份证.Image = Image.FromFile(RealPath(PubAppPath & "\image\NoID.png"))
            End If
        Else
            MsgBox("此为系统默认图片，无法删除", MsgBoxStyle.Exclamation, "删除错误")
        End If
    End Sub
    Private Sub ShowPhotoAndScan()
        Dim TempString As String = ""
        ' Takes the school folder code from the selected school text: if its third character is
        ' "-", the first two characters, otherwise the first four. For example "12-…" gives "12".
        If Mid(Cob学校.SelectedItem.ToString.Trim, 3, 1) = "-" Then
            TempString = Mid(Cob学校.SelectedItem.ToString.Trim, 1, 2)
        Else
            TempString = Mid(Cob学校.SelectedItem.ToString.Trim, 1, 4)
        End If
        ' Folder layout is AppPath\Picture\Photo\<first two characters of player type>\<school
        ' code>, and the same under Scan. Missing folders are created so later copies have a
        ' target.
        PubPhotoPath = PubAppPath & "\Picture\Photo\" & Mid(Cob选手类型.SelectedItem.ToString.Trim, 1, 2) & "\" & TempString
        If Not My.Computer.FileSystem.DirectoryExists(PubPhotoPath) Then
            My.Computer.FileSystem.CreateDirectory(PubPhotoPath)
        End If
        PubScanPath = PubAppPath & "\Picture\Scan\" & Mid(Cob选手类型.SelectedItem.ToString.Trim, 1, 2) & "\" & TempString
        If Not My.Computer.FileSystem.DirectoryExists(PubScanPath) Then
            My.Computer.FileSystem.CreateDirectory(PubScanPath)
        End If
        ' Expects both picture boxes to already hold an image and both combo boxes to have a
        ' selection; each old image is disposed before it is replaced, so its file is not held
        ' open.
        PICPhoto.Image.Dispose()
        If My.Computer.FileSystem.FileExists(PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".JPG") Then
            PICPhoto.Image = Image.FromFile(RealPath(PubPhotoPath & "\" & Txt身份证号.Text.Trim & ".jpg"))
        Else
            PICPhoto.Image = Image.FromFile(RealPath(PubAppPath & "\image\nophoto.png"))
        End If
        PIC身份证.Image.Dispose()
        If My.Computer.FileSystem.FileExists(PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".JPG") Then
            PIC身份证.Image = Image.FromFile(RealPath(PubScanPath & "\ID" & Txt身份证号.Text.Trim & ".jpg"))
        Else
            PIC身份证.Image = Image.FromFile(RealPath(PubAppPath & "\image\NoID.PNG"))
        End If
    End Sub
    Private Sub DGV注册信息_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV注册信息.DoubleClick
        ' The first cell of the first selected row holds the record GUID. It is stored in
        ' PubAthGUID before Get注册信息 runs, and ShowInfo then displays the loaded record.
        If DGV注册信息.SelectedRows Is Nothing OrElse DGV注册信息.SelectedRows.Count = 0 Then Exit Sub
        PubAthGUID = DGV注册信息.SelectedRows(0).Cells(0).Value.ToString.Trim
        conn.Get注册信息()
        ShowInfo()
    End Sub
    Private Sub BT删除_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT删除.Click
        If MsgBox("删除当前显示的记录？删除后将无法恢复！", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' After the delete, the GUID is cleared before reloading, so the record is no longer
            ' the current one. The status bar then shows "current/total", and the list is
            ' refreshed.
            conn.DelAthInfo(PubAthGUID)
            PubAthGUID = ""
            conn.Get注册信息()
            ShowInfo()
            STBRecord.Text = "记录：" & PubCurRecord.ToString.Trim & "/" & PubRecordNumber.ToString.Trim
            RefLVWList()
        End If
    End Sub
    Private Sub Lab注册证号_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lab注册证号.DoubleClick
        ' Swaps the label for an editable box in the same place; Txt注册证号_Validated swaps them
        ' back.
        Txt注册证号.Visible = True
        Lab注册证号.Visible = False
        ' The last five characters are compared with the pending tag. When it matches, the tag is
        ' removed before editing.
        If Lab注册证号.Text.Trim.EndsWith("【待审核】") Then
            ' For example "ABC【待审核】" is eight characters, and keeping the first 8 - 5 = 3 gives
            ' "ABC".
            Txt注册证号.Text = Mid(Lab注册证号.Text.Trim, 1, Lab注册证号.Text.Trim.Length - 5)
        Else
            Txt注册证号.Text = Lab注册证号.Text.Trim
        End If
        Txt注册证号.Focus()
    End Sub
    Private Sub Txt注册证号_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt注册证号.Validated
        ' Copies the edited text back to the label. The pending tag stripped for editing is not
        ' added back.
        Txt注册证号.Visible = False
        Lab注册证号.Visible = True
        Lab注册证号.Text = Txt注册证号.Text.Trim
    End Sub
    Private Sub Pic审核_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Each MouseEnter sets a status-bar hint for the control under the pointer.
        STBOptionInfo.Text = "点击此处进行审核"
    End Sub
    Private Sub PicDelIDImage_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicDelIDImage.MouseEnter
        STBOptionInfo.Text = "点击此处删除身份证扫描件"
    End Sub
    Private Sub PicDelPhoto_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicDelPhoto.MouseEnter
        STBOptionInfo.Text = "点击此处删除照片"
    End Sub
    Private Sub Lab注册证号_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lab注册证号.MouseEnter
        STBOptionInfo.Text = "双击修改注册证号"
    End Sub
    Private Sub DGV注册信息_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV注册信息.MouseEnter
        STBOptionInfo.Text = "双击编辑选择的选手信息"
    End Sub
    Private Sub Pic审核_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGV注册信息.MouseLeave, Lab注册证号.MouseLeave, PicDelPhoto.MouseLeave, PicDelIDImage.MouseLeave
        ' A single handler clears the hint when the pointer leaves any of the four hinted
        ' controls.
        STBOptionInfo.Text = ""
    End Sub
    Private Sub 添加用户ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 添加用户ToolStripMenuItem.Click
        ' Each menu item opens its form modally, so this form waits until that form closes.
        CreatUser.ShowDialog()
    End Sub

    Private Sub 删除用户ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除用户ToolStripMenuItem.Click
        DelUser.ShowDialog()
    End Sub

    Private Sub 修改密码ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改密码ToolStripMenuItem.Click
        ChangePWD.ShowDialog()
    End Sub

    Private Sub 基本数据维护ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 基本数据维护ToolStripMenuItem.Click
        BaseDataSet.ShowDialog()
    End Sub

    Private Sub 数据统计ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 数据统计ToolStripMenuItem.Click
        DataCal.ShowDialog()
    End Sub

    Private Sub 报表打印ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 报表打印ToolStripMenuItem.Click
        My.Forms.Print.ShowDialog()
    End Sub

    Private Sub 打印注册证ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印注册证ToolStripMenuItem.Click
        PrintAthReg.ShowDialog()
    End Sub

    Private Sub 批量导出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 批量导出ToolStripMenuItem.Click
        SaveFileDialog1.Filter = "ACCESS文件|*.MDB"
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.ShowDialog()
        SaveFileDialog1.AddExtension = True
        Dim FileNameReturn As String = SaveFileDialog1.FileName
        ' Exports by copying the application's database file to the chosen path; an existing
        ' target is deleted first, and only after the user confirms.
        If FileNameReturn.Trim <> "" Then
            If My.Computer.FileSystem.FileExists(FileNameReturn.Trim) Then
                If MsgBox("该文件已经存在，您确实要覆盖吗？", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    My.Computer.FileSystem.DeleteFile(FileNameReturn.Trim)
                    My.Computer.FileSystem.CopyFile(PubAppPath.Trim & "\运动员注册.mdb", FileNameReturn.Trim)
                    MsgBox("文件导出成功，已经覆盖原有文件！", MsgBoxStyle.Information)
                End If
            Else
                My.Computer.FileSystem.CopyFile(PubAppPath.Trim & "\运动员注册.mdb", FileNameReturn.Trim)
                MsgBox("文件导出成功！", MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub 批量导入ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 批量导入ToolStripMenuItem.Click
        ' The list is refreshed after the modal import form closes, so imported records appear.
        AthInputFile.ShowDialog()
        RefLVWList()
    End Sub

    Private Sub 帮助ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 帮助ToolStripMenuItem.Click
        Dim sStr As String = "办公电话：5550100" & vbCrLf
        sStr += "电话：5550199 王老师" & vbCrLf
        sStr += "邮箱：support@mail.example  QQ：100000001  " & vbCrLf
        sStr += "请查看应用程序文件夹中的【帮助文件.DOC】。"
        MsgBox(sStr, MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Enables or disables all five review buttons together. When enabled, it also prepares a
    ''' proposed number and validity period.
    ''' </summary>
    Public Sub Act审核界面激活(ByVal ActCHKInfo As Boolean)

        If ActCHKInfo Then
            BT手动修改注册证号.Enabled = True
            BT手动修改有效期.Enabled = True
            BT全部正确.Enabled = True
            BT未通过.Enabled = True
            BT通过.Enabled = True
            '创建一个新的注册证号
            If Pub注册证号.Trim.EndsWith("XXXX") Then
                TxtNew注册证号.Text = conn.CreatNew注册证号(Pub注册证号)
            Else
                TxtNew注册证号.Text = Pub注册证号.Trim
            End If
            DateTimePickerBegin.Value = Now
            ' The first character of the selected validity item is the number of years. The period
            ' ends one day before that anniversary; for example, a first character of "3" gives
            ' today plus three years minus one day.
            DateTimePickerEnd.Value = Now.AddYears(CInt(Mid(Cob有效期.SelectedItem.ToString, 1, 1))).AddDays(-1)
        Else
            BT手动修改注册证号.Enabled = False
            BT手动修改有效期.Enabled = False
            BT全部正确.Enabled = False
            BT未通过.Enabled = False
            BT通过.Enabled = False
        End If
    End Sub
    Private Sub BT审核_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT审核.Click
        ' An already-approved athlete needs confirmation before re-review. Both branches then show
        ' the review group and disable this button until a pass or fail result is recorded.
        If Pub审核结果 Then
            If MsgBox("该运动员已经通过审核，确认更改吗？", MsgBoxStyle.Information + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                ActCHKInfo = False
                Grp审核.Visible = True
                Me.BT审核.Enabled = False
                ' An empty PubCHKName means no reviewer is selected, so the buttons stay disabled
                ' and focus moves to the reviewer button.
                If PubCHKName = "" Then
                    MsgBox("审核人不能是Administrator，请选择审核人！", MsgBoxStyle.Information)
                    BT审核人.Focus()
                    ActCHKInfo = False
                Else
                    BT审核人.Text = PubCHKName.Trim
                    ActCHKInfo = True
                End If
                Act审核界面激活(ActCHKInfo)
            End If
        Else
            ActCHKInfo = False
            Grp审核.Visible = True
            Me.BT审核.Enabled = False
            If PubCHKName = "" Then
                MsgBox("审核人不能是Administrator，请选择审核人！", MsgBoxStyle.Information)
                BT审核人.Focus()
                ActCHKInfo = False
            Else
                BT审核人.Text = PubCHKName.Trim
                ActCHKInfo = True
            End If
            Act审核界面激活(ActCHKInfo)
        End If
    End Sub
    Private Sub BT通过_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT通过.Click
        ' All five check boxes must be ticked. WriteOkPass receives only the GUID, so the new
        ' number and end date are placed in PubNewID and PubEndDate before that call.
        If CHK身份证.Checked And Chk学籍.Checked And Chk骨龄.Checked And Chk照片.Checked And Chk身份证扫描.Checked Then
            PubNewID = TxtNew注册证号.Text.Trim
            PubEndDate = DateTimePickerEnd.Value
            conn.WriteOkPass(PubAthGUID)
            LabAthInfo.Text = "【审核通过】"
            Lab注册证号.Text = PubNewID
            Grp审核.Visible = False
            Me.BT审核.Enabled = True
            RefLVWList()
        Else
            MsgBox("还有检测项没有确定，请核实并确定！", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub BT未通过_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BT未通过.Click
        ' Unlike a pass, a fail needs no ticked items. It records the result, shows the fail label
        ' and closes the review group.
        conn.WriteNoPass(PubAthGUID)
        LabAthInfo.Text = "【未通过】"
        Grp审核.Visible = False
        Me.BT审核.Enabled = True
    End Sub
#End Region

End Class
