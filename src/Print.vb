''' <summary>
''' Filters registration records by item, player type and application date, then fills an Excel
''' template sheet page by page for preview or printing. Load fills both combo boxes. Each checkbox
''' enables its matching filter controls. Both buttons build a condition string with MakeSQL, fetch
''' records through conn.GetPrintRecord and pass them to PrintREC, which differ only in the preview
''' flag. PrintSQL keeps the last condition built.
''' </summary>
Public Class Print
    Dim PrintSQL As String = ""

    Private Sub Print_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call conn.Get注册项目(Cob注册项目)
        ' Selecting the first entry keeps SelectedItem non-null for MakeSQL; setting index 0 on an
        ' empty combo box throws.
        Cob注册项目.SelectedIndex = 0

        Call conn.Get选手类型(Cob学生类型)
        Cob学生类型.SelectedIndex = 0
    End Sub

    Private Sub Chb分项设置_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb分项设置.CheckedChanged
        If Chb分项设置.Checked Then
            Cob注册项目.Enabled = True
        Else
            Cob注册项目.Enabled = False
        End If

    End Sub

    Private Sub Chb学生类型_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb学生类型.CheckedChanged
        If Chb学生类型.Checked Then
            Cob学生类型.Enabled = True
        Else
            Cob学生类型.Enabled = False
        End If

    End Sub

    Private Sub Chb申请时间_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chb申请时间.CheckedChanged
        If Chb申请时间.Checked Then
            DTPBegin.Enabled = True
            DTPEnd.Enabled = True
        Else
            DTPBegin.Enabled = False
            DTPEnd.Enabled = False
        End If
    End Sub

    Private Sub BT预览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT预览.Click
        ''获取查询字符串
        PrintSQL = MakeSQL()
        Dim PrintRecord As ArrayList = conn.GetPrintRecord(PrintSQL)
        Call PrintREC(PrintRecord, True)


    End Sub


    Private Sub BT打印_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT打印.Click
        ''获取查询字符串
        PrintSQL = MakeSQL()
        Dim PrintRecord As ArrayList = conn.GetPrintRecord(PrintSQL)
        Call PrintREC(PrintRecord, False)


    End Sub

    '''<summary>
    '''按条件打印数据
    '''</summary>
    Private Sub PrintREC(ByVal REC As ArrayList, ByVal PrintYN As Boolean)
        ' An empty result stops here, before Excel is started.
        If REC.Count = 0 Then
            MsgBox("没有符合您要打印的记录，请检查！", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim myExcel As EXCEL.Application = CreateObject("excel.application")
        Dim myBook As EXCEL.Workbook = myExcel.Workbooks.Open(PubAppPath & "\打印模板.XLS")
        Dim mySheet As EXCEL.Worksheet = myBook.Worksheets("上报汇总表")
        '计数
        Dim PrintIndex As Integer = 1, MaxlineIndex As Integer = 1
        Dim data As Array = Nothing, startIndex As Integer = 0
        ''每页最大有效行数25行
        MaxlineIndex = Math.Ceiling(REC.Count / 25)
        mySheet.Cells(2, 3).Value = PubQXSCHOOL
        mySheet.Cells(2, 7).Value = "打印日期：" & Format(Now.Date, "yyyy年MM月dd日")
        Dim ii As Integer = 4, kk As Integer = 1
        '准备填写内容

        For PrintIndex = 1 To MaxlineIndex
            '清空表单
            ii = 4
            ' Rows 4 to 28, columns 1 to 8, are blanked so a short last page shows no leftovers
            ' from the page before.
            Do While ii <= 28
                kk = 1
                Do While kk <= 8
                    mySheet.Cells(ii, kk).Value = ""
                    kk += 1
                Loop
                ii += 1
            Loop

            ' 打印内容
            ii = 4
            For i As Integer = startIndex To REC.Count - 1
                ' Each record is a comma-separated string whose fields 0 to 7 are read below; a
                ' field that holds a comma would shift the later fields.
                data = REC(i).ToString.Split(",")
                ' Mid from position 4 drops the first three characters of the list item before
                ' trimming.
                mySheet.Cells(ii, 1).Value = Mid(conn.Get注册项目列表项(data(4)), 4).Trim
                mySheet.Cells(ii, 2).Value = Mid(conn.Get选手类型列表项(data(5)), 4).Trim
                ' Types 01 and 02 put the district name before the school, dropping five leading
                ' characters from the school item. Types 03 to 05 show only the school. Any other
                ' type leaves column 3 blank.
                Select Case data(5)
                    Case "01", "02"
                        mySheet.Cells(ii, 3).Value = Mid(conn.Get区县列表项(data(3)), 4).Trim & Mid(conn.Get学校列表项(data(6), data(5), data(3)), 6).Trim
                    Case "03", "04", "05"
                        mySheet.Cells(ii, 3).Value = Mid(conn.Get学校列表项(data(6), data(5), data(3)), 4).Trim
                End Select
                mySheet.Cells(ii, 4).Value = data(1).ToString.Trim
                mySheet.Cells(ii, 5).Value = data(2).ToString.Trim
                mySheet.Cells(ii, 6).Value = data(0).ToString.Trim
                mySheet.Cells(ii, 7).Value = data(7).ToString.Trim
                ' startIndex tracks the last record written. The increment after the loop makes
                ' the next page resume there: page 1 writes indexes 0 to 24, then starts page 2 at
                ' 25.
                startIndex = i
                ii += 1
                If ii > 28 Then Exit For
            Next
            mySheet.Cells(29, 4).Value = "第" & PrintIndex & "页，共" & MaxlineIndex & "页"
            ii = 4
            startIndex += 1

            ' Excel is shown only while the preview window is open.
            If PrintYN Then
                myExcel.Visible = True
                mySheet.PrintPreview()
                myExcel.Visible = False
            Else
                myExcel.Visible = False
                mySheet.PrintOut()
            End If

        Next
        ' Alerts are turned off so closing the unsaved template raises no save prompt.
        myExcel.DisplayAlerts = False    '''''''不显示警告信息
        myBook.RunAutoMacros(EXCEL.XlRunAutoMacro.xlAutoClose)
        myBook.Close()
        myBook = Nothing
        myExcel.DisplayAlerts = True     ''''显示警告信息
        myExcel.Quit()


        myExcel = Nothing
    End Sub
    Private Function MakeSQL() As String
        Dim sqlstr As String = ""
        ''分项设置
        If Chb分项设置.Checked Then
            ' The first two characters of the selected item are used as the code.
            sqlstr = sqlstr & "项目代码='" & Mid(Cob注册项目.SelectedItem.ToString.Trim, 1, 2) & "'"
        End If
        ''学生类型
        If Chb学生类型.Checked Then
            If sqlstr = "" Then
                sqlstr = "选手类型='" & Mid(Cob学生类型.SelectedItem.ToString.Trim, 1, 2) & "'"
            Else
                sqlstr = sqlstr & " and 选手类型='" & Mid(Cob学生类型.SelectedItem.ToString.Trim, 1, 2) & "'"
            End If
        End If
        ''申请时间
        If Chb申请时间.Checked Then
            If sqlstr = "" Then
                ' Dates are written as #-delimited literals. The end bound is the day after the
                ' chosen end date, exclusive, so records from anywhere in the last day are
                ' included.
                sqlstr = "申请日期>=#" & Format(DTPBegin.Value.Date, "yyyy-MM-dd   HH:mm:ss") & "#" & " and 申请日期<#" & Format(DTPEnd.Value.Date.AddDays(1), "yyyy-MM-dd   HH:mm:ss") & "#"
            Else
                sqlstr = sqlstr & " and  申请日期>=#" & Format(DTPBegin.Value.Date, "yyyy-MM-dd HH:mm:ss") & "#" & " and 申请日期<#" & Format(DTPEnd.Value.Date.AddDays(1), "yyyy-MM-dd HH:mm:ss") & "#"
            End If
        End If
        ' No checked box yields an empty string, leaving the meaning of no filter to
        ' GetPrintRecord.
        Return sqlstr
    End Function
End Class
