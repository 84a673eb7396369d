' Lets an operator confirm a certifier with a password, filter a checklist of registered athletes,
' and preview or print their registration cards through Excel automation, four cards to a sheet.
' Until a certifier is confirmed, ActCHKInfo stays False and ActInfomation keeps every filter, the
' list and both output buttons disabled. The radio buttons and combo boxes refill ChlPringList
' through conn. Preview and print turn the checked rows into comma-separated records with
' conn.GetPrintAthReg and pass them to 打印注册证. Only printing then records the checked entries
' through conn.Write制证信息. Closing the form while ActCHKInfo is False clears PubCHKName, so the
' next opening asks for a certifier again.
Imports Microsoft.Office.Core
Imports Excel

Public Class PrintAthReg

    Private Sub PrintAthReg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts locked. FormClosing reads this flag, and only a matching password (or an already
        ' set PubCHKName) turns it True.
        ActCHKInfo = False  '激活制证人信息标志
        If PubCHKName = "" Then  '没有制证人，要求设置制证人！
            ' Cancel closes the form straight away. Ok shows the user picker and password box
            ' while every other control stays disabled.
            If MsgBox("没有设置制证人，请设置人！", MsgBoxStyle.Information + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                ''设置制证人
                Cob用户列表.Visible = True
                conn.GetUserList(Cob用户列表)
                ' Starts on the second entry, or on Administrator where it is the only user. Setting
                ' the index raises SelectedIndexChanged, which loads that user's password.
                Cob用户列表.SelectedIndex = Math.Min(1, Cob用户列表.Items.Count - 1)
                Txt密码.Visible = True
                ActInfomation(ActCHKInfo)
                Txt密码.Focus()
            Else
                ' ActCHKInfo is still False here, so FormClosing clears PubCHKName, which is
                ' already empty.
                Me.Close()
            End If

        Else
            ''已设置制证人
            Cob用户列表.Visible = False
            Txt密码.Visible = False
            ' An existing certifier skips the password step, and the button shows that name so it
            ' can be changed later through BT制证人_Click.
            BT制证人.Text = PubCHKName
            ActCHKInfo = True
            ActInfomation(ActCHKInfo)

        End If
 
    End Sub

    ''' <summary>
    ''' Enables or disables the list, the filter radios and both output buttons together. The two
    ''' filter combo boxes are not included; their Enabled state follows only their own radio's
    ''' CheckedChanged handler.
    ''' </summary>
    Private Sub ActInfomation(ByVal Flag As Boolean)
        ChlPringList.Enabled = Flag
        RadioAllData.Enabled = Flag
        RadioNoPrint.Enabled = Flag
        RadioOverPrint.Enabled = Flag
        Radio选手类型.Enabled = Flag
        Radio注册项目.Enabled = Flag
        BT预览.Enabled = Flag
        BT打印.Enabled = Flag
    End Sub
    ''按运动项目显示
    Private Sub Radio注册项目_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Radio注册项目.CheckedChanged
        ' CheckedChanged fires on both check and uncheck, so the Else branch disables the combo
        ' when another radio takes over.
        If Radio注册项目.Checked = True Then
            Cob注册项目.Enabled = True
            conn.Get注册项目(Cob注册项目)
            ' Setting index 0 raises Cob注册项目_SelectedIndexChanged, which fills the list at once.
            ' An empty combo cannot take index 0, so conn.Get注册项目 must add at least one item.
            Cob注册项目.SelectedIndex = 0
        Else
            Cob注册项目.Enabled = False
        End If
    End Sub

    ''按运动员类型
    Private Sub Radio选手类型_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Radio选手类型.CheckedChanged

        If Radio选手类型.Checked = True Then
            Cob选手类型.Enabled = True
            ' Same pattern as the project filter: reloading the types and selecting index 0 fires
            ' Cob选手类型_SelectedIndexChanged, which fills the checklist. At least one item must be
            ' present for index 0 to be valid.
            conn.Get选手类型(Cob选手类型)
            Cob选手类型.SelectedIndex = 0
        Else
            Cob选手类型.Enabled = False
        End If
    End Sub

    Private Sub Cob用户列表_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cob用户列表.SelectedIndexChanged
        ' Choosing Administrator only shows the warning; PubCHKPWD keeps whatever value it held
        ' before, so the Enter check in Txt密码_KeyPress still compares against that value.
        If Cob用户列表.SelectedItem.ToString.Trim = "Administrator" Then
            MsgBox("管理员【Administrator】不能做为审核人员或制证人员！请重新选择！！", MsgBoxStyle.Exclamation)
        Else
            PubCHKPWD = conn.GetCHKPWD(Cob用户列表.SelectedItem.ToString.Trim)
        End If

    End Sub

    Private Sub Txt密码_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt密码.KeyPress
        ' Only Enter submits. The password is compared after trimming.
        If Asc(e.KeyChar) = Keys.Enter Then
            ' Only the typed text is trimmed; the stored password is compared as returned. The
            ' comparison is an exact, case-sensitive string match.
            If Txt密码.Text.Trim = PubCHKPWD Then
                ' The button takes PubCHKName, not the name selected in Cob用户列表.
                BT制证人.Text = PubCHKName.Trim
                Cob用户列表.Visible = False
                Txt密码.Text = ""
                Txt密码.Visible = False
                ' Setting the flag before closing matters: FormClosing then keeps PubCHKName.
                ActCHKInfo = True
                ActInfomation(ActCHKInfo)
            Else
                MsgBox("密码错误，请检查后重新输入！", MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub


    Private Sub PrintAthReg_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' This also applies after BT制证人_Click, which sets the flag False. Closing mid-change
        ' therefore clears even a previously confirmed certifier.
        If ActCHKInfo = False Then
            PubCHKName = "" '操作中为选择制证人，屏蔽所有通道
        End If
    End Sub

    ''修改制证人信息
    Private Sub BT制证人_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT制证人.Click
        ' Same sequence as the first-time setup in Load. It re-locks all output controls until the
        ' password for the newly selected user is entered.
        Cob用户列表.Visible = True
        conn.GetUserList(Cob用户列表)
        Cob用户列表.SelectedIndex = Math.Min(1, Cob用户列表.Items.Count - 1)
        Txt密码.Visible = True
        ActCHKInfo = False
        ActInfomation(ActCHKInfo)
    End Sub

    ''显示所有已注册的运动员信息
    Private Sub RadioAllData_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioAllData.CheckedChanged
        ' Only the radio being checked acts. The one being unchecked also raises CheckedChanged
        ' but does nothing. The three radios pass "All", "NoPrint" and "Printed" to the same conn
        ' query.
        If RadioAllData.Checked = True Then
            conn.Get所有已经注册运动员信息(ChlPringList, "All")
        End If
    End Sub

    ''显示所有未打印的注册证信息
    Private Sub RadioNoPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioNoPrint.CheckedChanged
        If RadioNoPrint.Checked = True Then
            conn.Get所有已经注册运动员信息(ChlPringList, "NoPrint")
        End If
    End Sub

    ''显示所有以打印的注册证信息
    Private Sub RadioOverPrint_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioOverPrint.CheckedChanged
        If RadioOverPrint.Checked = True Then
            conn.Get所有已经注册运动员信息(ChlPringList, "Printed")
        End If
    End Sub

    ''按运动项目显示
    Private Sub Cob注册项目_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cob注册项目.SelectedIndexChanged
        ' Only the first two characters of the trimmed item text are passed, so each item must
        ' begin with a two-character code. For example, text "05abc" passes "05".
        conn.Get项目代码制证(ChlPringList, Mid(Cob注册项目.SelectedItem.ToString.Trim, 1, 2))
    End Sub

    ''按运动员类型显示
    Private Sub Cob选手类型_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cob选手类型.SelectedIndexChanged
        ' Same two-character rule as the project filter. The leading code of the selected type
        ' item is the only value conn.Get选手类型制证 receives.
        conn.Get选手类型制证(ChlPringList, Mid(Cob选手类型.SelectedItem.ToString.Trim, 1, 2))
    End Sub

    ''预览注册证
    Private Sub BT预览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT预览.Click
        ' The records are fetched only after at least one entry in the checklist is confirmed
        ' checked.
        If CheckCHL(ChlPringList) = False Then
            MsgBox("您没有选择要打印的选手，请重新选择！", MsgBoxStyle.Information)
        Else
            Dim PrintList As ArrayList
            ' Each element is expected to split on commas into at least eight fields, read in
            ' 打印注册证 as indices 0 to 7.
            PrintList = conn.GetPrintAthReg(ChlPringList)
            打印注册证(PrintList, False)
        End If
    End Sub
    ''打印注册证
    Private Sub BT打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT打印.Click
        If CheckCHL(ChlPringList) = False Then
            MsgBox("您没有选择要打印的选手，请重新选择！", MsgBoxStyle.Information)
        Else
            Dim PrintList As ArrayList
            PrintList = conn.GetPrintAthReg(ChlPringList)
            打印注册证(PrintList, True)
            ' Runs after the sheets are sent to the printer, and only from this button, never from
            ' preview. It reads the checklist again, not PrintList.
            conn.Write制证信息(ChlPringList)
        End If
    End Sub


    ''检查列表有没有选中项目
    Private Function CheckCHL(ByVal List As CheckedListBox) As Boolean
        ' Returns True at the first checked entry and stops scanning. An empty list, or one with
        ' no checked entry, returns False.
        CheckCHL = False
        Dim Start As Integer = 0
        For Start = 0 To List.Items.Count - 1
            If List.GetItemCheckState(Start) = CheckState.Checked Then
                CheckCHL = True
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Each pass of the For loop opens a fresh copy of the template and fills up to four cards:
    ''' column 2 then column 5 in rows 3–9, then the same columns in rows 13–19. The body advances
    ''' subscript three times itself, and Next adds the fourth step. For example, with 6 records,
    ''' the first pass uses indices 0–3, and the second uses 4 and 5; subscript then reaches 6 after
    ''' card two, which prints and ends the method. An empty list opens nothing. Flag True prints,
    ''' and False shows a preview.
    ''' </summary>
    Public Sub 打印注册证(ByVal PrintLIST As ArrayList, ByVal Flag As Boolean)
        Dim subscript As Integer = 0
        ' Counts the pictures inserted so far on the sheet, so the Select Case blocks can name the
        ' shape that was just inserted. This relies on Excel naming inserted pictures "Picture 1",
        ' "Picture 2" and so on, in insertion order.
        Dim PictureCount As Integer = 0
        ' Holds field 5 of the current record split on '-'. Index 3 is the team name used for the
        ' logo file or the fallback text, so that field needs at least four parts.
        Dim TeamName() As String = Nothing
        For subscript = 0 To PrintLIST.Count - 1

            ' A separate Excel instance per sheet of four cards. It is quit either at an early
            ' Exit Sub or at the end of the loop body.
            Dim myExcel As Excel.Application = CreateObject("Excel.Application")
            Dim myBook As Excel.Workbook = myExcel.Workbooks.Open(PubAppPath + "\打印模板.xls")
            Dim mySheet As Excel.Worksheet

            '选择Sheet 
            mySheet = myBook.Worksheets("注册证")
            ' The template is reopened each pass, so Excel's picture numbering starts again and
            ' the count must start again too.
            PictureCount = 0

            ' Blanks every card slot, so on a final sheet with fewer than four records the unused
            ' slots print empty.
            mySheet.Cells(3, 2).Value = ""
            mySheet.Cells(4, 2).Value = ""
            mySheet.Cells(5, 2).Value = ""
            mySheet.Cells(6, 2).Value = ""
            mySheet.Cells(7, 2).Value = ""
            mySheet.Cells(8, 2).Value = ""
            mySheet.Cells(9, 1).Value = ""

            mySheet.Cells(3, 5).Value = ""
            mySheet.Cells(4, 5).Value = ""
            mySheet.Cells(5, 5).Value = ""
            mySheet.Cells(6, 5).Value = ""
            mySheet.Cells(7, 5).Value = ""
            mySheet.Cells(8, 5).Value = ""
            mySheet.Cells(9, 4).Value = ""

            mySheet.Cells(13, 2).Value = ""
            mySheet.Cells(14, 2).Value = ""
            mySheet.Cells(15, 2).Value = ""
            mySheet.Cells(16, 2).Value = ""
            mySheet.Cells(17, 2).Value = ""
            mySheet.Cells(18, 2).Value = ""
            mySheet.Cells(19, 1).Value = ""

            mySheet.Cells(13, 5).Value = ""
            mySheet.Cells(14, 5).Value = ""
            mySheet.Cells(15, 5).Value = ""
            mySheet.Cells(16, 5).Value = ""
            mySheet.Cells(17, 5).Value = ""
            mySheet.Cells(18, 5).Value = ""
            mySheet.Cells(19, 4).Value = ""


            ' Field 0 is the project code, 1 the district, 2 the school, 3 and 5 go straight to
            ' rows 6 and 8, 4 is a date, 6 names the ID scan and 7 is the athlete type.
            Dim LineN As String() = PrintLIST(subscript).ToString.Split(","c)
            ' The lookup text is cut with Mid(..., 4), dropping its first three characters.
            mySheet.Cells(3, 2).Value = Mid(conn.Get注册项目列表项(LineN(0)), 4)
            mySheet.Cells(4, 2).Value = Mid(conn.Get区县列表项(LineN(1)), 4)
            ''player info
            Select Case LineN(7)
                Case "01", "02"
                    ' Types "01" and "02" drop the first five characters of the school text, and
                    ' types "03" to "05" drop three. Any other type leaves the school cell blank.
                    mySheet.Cells(5, 2).Value = Mid(conn.Get学校列表项(LineN(2), LineN(7), LineN(1)).Trim, 6)
                Case "03", "04", "05"
                    mySheet.Cells(5, 2).Value = Mid(conn.Get学校列表项(LineN(2), LineN(7), LineN(1)).Trim, 4)
            End Select
            mySheet.Cells(6, 2).Value = LineN(3).Trim
            ' CDate parses with the current culture and throws on text it cannot read. The cell
            ' then receives the year-month-day form with Chinese unit characters.
            mySheet.Cells(7, 2).Value = Format(CDate(LineN(4).Trim), "yyyy年MM月dd日")
            mySheet.Cells(8, 2).Value = LineN(5).Trim

            ''证件读取
            If My.Computer.FileSystem.FileExists(PubAppPath & "\Picture\Scan\" & LineN(7).Trim + "\" & LineN(2) & "\" & "ID" & LineN(6).Trim & ".JPG") Then
                mySheet.Pictures.Insert(PubAppPath & "\Picture\Scan\" & LineN(7).Trim + "\" & LineN(2) & "\" & "ID" & LineN(6).Trim & ".JPG")
            Else
                ''没有证件照片，添加默认照片
                mySheet.Pictures.Insert(PubAppPath & "\image\noId.png")
            End If

            ''标尺
            mySheet.Shapes.Item("Picture 1").Top = 0
            mySheet.Shapes.Item("Picture 1").Left = 0
            ' Unlocking the aspect ratio lets the photo be forced to 234 by 148 points at the
            ' sheet's top-left corner, whatever the image's own proportions are.
            mySheet.Shapes.Item("Picture 1").LockAspectRatio = MsoTriState.msoFalse
            mySheet.Shapes.Item("picture 1").Height = 148
            mySheet.Shapes.Item("Picture 1").Width = 234
            PictureCount += 1

            ''添加队名图片处理-----
            TeamName = LineN(5).Trim.Split("-"c)
            If My.Computer.FileSystem.FileExists(PubAppPath & "\image\" & TeamName(3) & ".png") Then
                mySheet.Pictures.Insert(PubAppPath & "\image\" & TeamName(3) & ".png")
                ' Card one's logo is the second picture inserted on the sheet, so it is always
                ' "Picture 2". It sits at 316 points down and 8 across, sized 60 by 30.
                mySheet.Shapes.Item("Picture 2").Top = 316
                mySheet.Shapes.Item("Picture 2").Left = 8
                mySheet.Shapes.Item("Picture 2").LockAspectRatio = MsoTriState.msoFalse
                mySheet.Shapes.Item("picture 2").Height = 30
                mySheet.Shapes.Item("Picture 2").Width = 60
                PictureCount += 1
            Else
                mySheet.Cells(9, 1).Value = TeamName(3)
            End If

            ' Moves to the next record inside the same pass, so the next card reads from the
            ' following list element.
            subscript += 1

            ' The record just placed was the last one. The partly filled sheet is output, the
            ' workbook is closed without a save prompt, and Exit Sub ends the whole method.
            If subscript = PrintLIST.Count Then
                If Flag Then
                    myExcel.Visible = False
                    mySheet.PrintOut()
                Else
                    ' Excel is shown only for the preview window, then hidden again once
                    ' PrintPreview returns.
                    myExcel.Visible = True
                    mySheet.PrintPreview()
                    myExcel.Visible = False
                End If
                ' Turning alerts off keeps Close from asking about the edits made to the template,
                ' so the workbook closes without a dialog.
                myExcel.DisplayAlerts = False
                myBook.Close()
                myExcel.Quit()
                Exit Sub
            End If

            '第二张
            LineN = PrintLIST(subscript).ToString.Split(","c)
            ' Card two uses column 5 for the same fields that card one writes to column 2.
            mySheet.Cells(3, 5).Value = Mid(conn.Get注册项目列表项(LineN(0)), 4)
            mySheet.Cells(4, 5).Value = Mid(conn.Get区县列表项(LineN(1)), 4)
            ''player info
            Select Case LineN(7)
                Case "01", "02"
                    mySheet.Cells(5, 5).Value = Mid(conn.Get学校列表项(LineN(2), LineN(7), LineN(1)).Trim, 6)

                Case "03", "04", "05"
                    mySheet.Cells(5, 5).Value = Mid(conn.Get学校列表项(LineN(2), LineN(7), LineN(1)).Trim, 4)

            End Select
            mySheet.Cells(6, 5).Value = LineN(3).Trim
            mySheet.Cells(7, 5).Value = Format(CDate(LineN(4).Trim), "yyyy年MM月dd日")
            mySheet.Cells(8, 5).Value = LineN(5).Trim

            '证件读取
            If My.Computer.FileSystem.FileExists(PubAppPath & "\Picture\Scan\" & LineN(7).Trim + "\" & LineN(2) & "\" & "ID" & LineN(6).Trim & ".JPG") Then
                mySheet.Pictures.Insert(PubAppPath & "\Picture\Scan\" & LineN(7).Trim + "\" & LineN(2) & "\" & "ID" & LineN(6).Trim & ".JPG")
            Else
                ''没有证件照片，添加默认照片
                mySheet.Pictures.Insert(PubAppPath & "\image\noId.png")
            End If

            ' The second photo is "Picture 2" when card one had no logo and "Picture 3" when it
            ' had one. For example, a logo on card one leaves PictureCount at 2 here, so
            ' "Picture 3" is the shape moved.
            Select Case PictureCount
                Case 1
                    mySheet.Shapes.Item("Picture 2").Top = 0
                    mySheet.Shapes.Item("Picture 2").Left = 301
                    mySheet.Shapes.Item("Picture 2").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 2").Height = 148
                    mySheet.Shapes.Item("Picture 2").Width = 234
                Case 2
                    mySheet.Shapes.Item("Picture 3").Top = 0
                    mySheet.Shapes.Item("Picture 3").Left = 301
                    mySheet.Shapes.Item("Picture 3").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 3").Height = 148
                    mySheet.Shapes.Item("Picture 3").Width = 234
            End Select
            ' After card two's photo, PictureCount is 2 or 3. The logo inserted next is therefore
            ' "Picture 3" or "Picture 4", which the Select below picks by that count.
            PictureCount += 1

            '添加队名图片处理-----
            TeamName = LineN(5).Trim.Split("-"c)
            If My.Computer.FileSystem.FileExists(PubAppPath & "\image\" & TeamName(3) & ".png") Then
                mySheet.Pictures.Insert(PubAppPath & "\image\" & TeamName(3) & ".png")
                Select Case PictureCount
                    Case 2
                        mySheet.Shapes.Item("Picture 3").Top = 316
                        ' The left offset of 309 is card two's photo left of 301 plus the same 8
                        ' points card one's logo uses.
                        mySheet.Shapes.Item("Picture 3").Left = 309
                        mySheet.Shapes.Item("Picture 3").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 3").Height = 30
                        mySheet.Shapes.Item("Picture 3").Width = 60

                    Case 3
                        mySheet.Shapes.Item("Picture 4").Top = 316
                        mySheet.Shapes.Item("Picture 4").Left = 309
                        mySheet.Shapes.Item("Picture 4").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 4").Height = 30
                        mySheet.Shapes.Item("Picture 4").Width = 60
                End Select
                PictureCount += 1
            Else
                mySheet.Cells(9, 4).Value = TeamName(3)
            End If

            ' Same early exit as after card one, taken when the list ends on the second card of a
            ' sheet.
            subscript += 1

            If subscript = PrintLIST.Count Then
                If Flag Then
                    myExcel.Visible = False
                    mySheet.PrintOut()
                Else
                    myExcel.Visible = True
                    mySheet.PrintPreview()
                    myExcel.Visible = False
                End If
                myExcel.DisplayAlerts = False
                myBook.Close()
                myExcel.Quit()
                Exit Sub
            End If

            '第三张
            LineN = PrintLIST(subscript).ToString.Split(","c)
            ' Card three uses rows 13–18 in column 2, with the team name fallback in cell (19,1).
            mySheet.Cells(13, 2).Value = Mid(conn.Get注册项目列表项(LineN(0)), 4)
            mySheet.Cells(14, 2).Value = Mid(conn.Get区县列表项(LineN(1)), 4)
            ''player info
            Select Case LineN(7)
                Case "01", "02"
                    mySheet.Cells(15, 2).Value = Mid(conn.Get学校列表项(LineN(2), LineN(7), LineN(1)).Trim, 6)

                Case "03", "04", "05"
                    mySheet.Cells(15, 2).Value = Mid(conn.Get学校列表项(LineN(2), LineN(7), LineN(1)).Trim, 4)

            End Select
            mySheet.Cells(16, 2).Value = LineN(3).Trim
            mySheet.Cells(17, 2).Value = Format(CDate(LineN(4).Trim), "yyyy年MM月dd日")
            mySheet.Cells(18, 2).Value = LineN(5).Trim

            ''证件读取
            If My.Computer.FileSystem.FileExists(PubAppPath & "\Picture\Scan\" & LineN(7).Trim + "\" & LineN(2) & "\" & "ID" & LineN(6).Trim & ".JPG") Then
                mySheet.Pictures.Insert(PubAppPath & "\Picture\Scan\" & LineN(7).Trim + "\" & LineN(2) & "\" & "ID" & LineN(6).Trim & ".JPG")
            Else
                ''没有证件照片，添加默认照片
                mySheet.Pictures.Insert(PubAppPath & "\image\noId.png")
            End If


            ' Cards one and two each added one photo and at most one logo, so PictureCount is 2, 3
            ' or 4 here. Card three's photo is "Picture PictureCount+1". For example, two logos
            ' give 4 and "Picture 5".
            Select Case PictureCount
                Case 2
                    mySheet.Shapes.Item("Picture 3").Top = 411
                    mySheet.Shapes.Item("Picture 3").Left = 0
                    mySheet.Shapes.Item("Picture 3").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 3").Height = 148
                    mySheet.Shapes.Item("Picture 3").Width = 234
                Case 3
                    mySheet.Shapes.Item("Picture 4").Top = 411
                    mySheet.Shapes.Item("Picture 4").Left = 0
                    mySheet.Shapes.Item("Picture 4").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 4").Height = 148
                    mySheet.Shapes.Item("Picture 4").Width = 234
                Case 4
                    mySheet.Shapes.Item("Picture 5").Top = 411
                    mySheet.Shapes.Item("Picture 5").Left = 0
                    mySheet.Shapes.Item("Picture 5").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 5").Height = 148
                    mySheet.Shapes.Item("Picture 5").Width = 234
            End Select
            PictureCount += 1

            '添加队名图片处理
            TeamName = LineN(5).Trim.Split("-"c)
            If My.Computer.FileSystem.FileExists(PubAppPath & "\image\" & TeamName(3) & ".png") Then
                mySheet.Pictures.Insert(PubAppPath & "\image\" & TeamName(3) & ".png")

                ' Card three's logo sits at 726 points down, below the photo row placed at 411,
                ' with the same left of 8 as card one's logo.
                Select Case PictureCount
                    Case 3
                        mySheet.Shapes.Item("Picture 4").Top = 726
                        mySheet.Shapes.Item("Picture 4").Left = 8
                        mySheet.Shapes.Item("Picture 4").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 4").Height = 30
                        mySheet.Shapes.Item("Picture 4").Width = 60

                    Case 4
                        mySheet.Shapes.Item("Picture 5").Top = 726
                        mySheet.Shapes.Item("Picture 5").Left = 8
                        mySheet.Shapes.Item("Picture 5").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 5").Height = 30
                        mySheet.Shapes.Item("Picture 5").Width = 60

                    Case 5
                        mySheet.Shapes.Item("Picture 6").Top = 726
                        mySheet.Shapes.Item("Picture 6").Left = 8
                        mySheet.Shapes.Item("Picture 6").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 6").Height = 30
                        mySheet.Shapes.Item("Picture 6").Width = 60
                End Select
                PictureCount += 1
            Else
                mySheet.Cells(19, 1).Value = TeamName(3)
            End If

            ' Same early exit, taken when the list ends on the third card of a sheet.
            subscript += 1

            If subscript = PrintLIST.Count Then
                If Flag Then
                    myExcel.Visible = False
                    mySheet.PrintOut()
                Else
                    myExcel.Visible = True
                    mySheet.PrintPreview()
                    myExcel.Visible = False
                End If
                myExcel.DisplayAlerts = False
                myBook.Close()
                myExcel.Quit()
                Exit Sub
            End If

            '第四张
            LineN = PrintLIST(subscript).ToString.Split(","c)
            ' Card four fills column 5 in rows 13–18, with the team name fallback in cell (19,4).
            mySheet.Cells(13, 5).Value = Mid(conn.Get注册项目列表项(LineN(0)), 4)
            mySheet.Cells(14, 5).Value = Mid(conn.Get区县列表项(LineN(1)), 4)
            ''player info
            Select Case LineN(7)
                Case "01", "02"
                    mySheet.Cells(15, 5).Value = Mid(conn.Get学校列表项(LineN(2), LineN(7), LineN(1)).Trim, 6)

                Case "03", "04", "05"
                    mySheet.Cells(15, 5).Value = Mid(conn.Get学校列表项(LineN(2), LineN(7), LineN(1)).Trim, 4)

            End Select
            mySheet.Cells(16, 5).Value = LineN(3).Trim
            mySheet.Cells(17, 5).Value = Format(CDate(LineN(4).Trim), "yyyy年MM月dd日")
            mySheet.Cells(18, 5).Value = LineN(5).Trim

            ''证件读取
            If My.Computer.FileSystem.FileExists(PubAppPath & "\Picture\Scan\" & LineN(7).Trim + "\" & LineN(2) & "\" & "ID" & LineN(6).Trim & ".JPG") Then
                mySheet.Pictures.Insert(PubAppPath & "\Picture\Scan\" & LineN(7).Trim + "\" & LineN(2) & "\" & "ID" & LineN(6).Trim & ".JPG")
            Else
                ''没有证件照片，添加默认照片
                mySheet.Pictures.Insert(PubAppPath & "\image\noId.png")
            End If

            ' Three earlier cards each add one or two pictures, so PictureCount is 3 to 6 here.
            ' That gives the seven picture names up to "Picture 7" that this Select and the next
            ' one cover.
            Select Case PictureCount
                Case 3
                    mySheet.Shapes.Item("Picture 4").Top = 411
                    mySheet.Shapes.Item("Picture 4").Left = 301
                    mySheet.Shapes.Item("Picture 4").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 4").Height = 148
                    mySheet.Shapes.Item("Picture 4").Width = 234
                Case 4
                    mySheet.Shapes.Item("Picture 5").Top = 411
                    mySheet.Shapes.Item("Picture 5").Left = 301
                    mySheet.Shapes.Item("Picture 5").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 5").Height = 148
                    mySheet.Shapes.Item("Picture 5").Width = 234
                Case 5
                    mySheet.Shapes.Item("Picture 6").Top = 411
                    mySheet.Shapes.Item("Picture 6").Left = 301
                    mySheet.Shapes.Item("Picture 6").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 6").Height = 148
                    mySheet.Shapes.Item("Picture 6").Width = 234
                Case 6
                    mySheet.Shapes.Item("Picture 7").Top = 411
                    mySheet.Shapes.Item("Picture 7").Left = 301
                    mySheet.Shapes.Item("Picture 7").LockAspectRatio = MsoTriState.msoFalse
                    mySheet.Shapes.Item("picture 7").Height = 148
                    mySheet.Shapes.Item("Picture 7").Width = 234
            End Select
            PictureCount += 1

            '添加队名图片处理
            TeamName = LineN(5).Trim.Split("-"c)
            If My.Computer.FileSystem.FileExists(PubAppPath & "\image\" & TeamName(3) & ".png") Then
                mySheet.Pictures.Insert(PubAppPath & "\image\" & TeamName(3) & ".png")

                ' After card four's photo the count is 4 to 7, so the logo is "Picture 5" to
                ' "Picture 8". It is placed at the bottom-right slot, 726 down and 309 across.
                Select Case PictureCount
                    Case 4
                        mySheet.Shapes.Item("Picture 5").Top = 726
                        mySheet.Shapes.Item("Picture 5").Left = 309
                        mySheet.Shapes.Item("Picture 5").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 5").Height = 30
                        mySheet.Shapes.Item("Picture 5").Width = 60

                    Case 5
                        mySheet.Shapes.Item("Picture 6").Top = 726
                        mySheet.Shapes.Item("Picture 6").Left = 309
                        mySheet.Shapes.Item("Picture 6").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 6").Height = 30
                        mySheet.Shapes.Item("Picture 6").Width = 60
                    Case 6
                        mySheet.Shapes.Item("Picture 7").Top = 726
                        mySheet.Shapes.Item("Picture 7").Left = 309
                        mySheet.Shapes.Item("Picture 7").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 7").Height = 30
                        mySheet.Shapes.Item("Picture 7").Width = 60
                    Case 7
                        mySheet.Shapes.Item("Picture 8").Top = 726
                        mySheet.Shapes.Item("Picture 8").Left = 309
                        mySheet.Shapes.Item("Picture 8").LockAspectRatio = MsoTriState.msoFalse
                        mySheet.Shapes.Item("picture 8").Height = 30
                        mySheet.Shapes.Item("Picture 8").Width = 60
                End Select
                PictureCount += 1
            Else
                mySheet.Cells(19, 4).Value = TeamName(3)
            End If

            ' A full sheet of four cards is output here without Exit Sub. Next then advances
            ' subscript past card four, and the following pass opens a new Excel instance for the
            ' remaining records.
            If Flag Then
                myExcel.Visible = False
                mySheet.PrintOut()
            Else
                myExcel.Visible = True
                mySheet.PrintPreview()
                myExcel.Visible = False
            End If

            ''结束process
            myExcel.DisplayAlerts = False
            ' Only this full-sheet path runs the workbook's Auto_Close macros before closing. The
            ' early exits above close the workbook directly.
            myBook.RunAutoMacros(XlRunAutoMacro.xlAutoClose)
            myBook.Close()
            ' The workbook and application references are set to Nothing here. The early-exit
            ' paths only close the workbook and quit Excel.
            myBook = Nothing
            myExcel.DisplayAlerts = True
            myExcel.Quit()
            myExcel = Nothing

        Next
    End Sub

End Class
