''' <summary>
''' A statistics form that shows record counts. On load, it splits the comma-separated totals from
''' conn.DataCal into labels and fills the district, athlete type, school and registration item
''' combo boxes. Each checkbox enables or disables one filter combo box. Every checkbox toggle and
''' selection change calls TongJi, which builds a where-clause from the ticked filters and shows the
''' counts returned by conn.DataTJCal. The school list depends on the selected district and athlete
''' type, so it is reloaded when those change while the school filter is on.
''' </summary>
Public Class DataCal

    Private Sub DataCal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Array As Array
        ' The indexes do not follow label order: 0 is approved, 1 is pending review, 2 is
        ' registered and 3 is registered but pending verification.
        Array = conn.DataCal.Trim.Split(",")
        Lab所有记录数.Text = "当前数据库中所有记录数：" & PubRecordNumber & "人"
        Lab待审核记录数.Text = "当前数据库中待审核记录数：" & Array(1) & "人"
        Lab通过审核记录数.Text = "当前数据库中通过审核记录数：" & Array(0) & "人"
        Lab待核实记录数.Text = "当前数据库中已注册待核实记录数：" & Array(3) & "人"
        Lab已经注册记录数.Text = "当前数据库中已经注册记录数：" & Array(2) & "人"
        conn.Get区县列表(Cob区县)
        Cob区县.SelectedIndex = 0
        conn.Get选手类型(Cob选手类型)
        Cob选手类型.SelectedIndex = 0
        ' The school list is filtered by the selected district and athlete type, so it must be
        ' loaded after those two combo boxes have their first item selected.
        conn.GetSchoolList(Cob学校, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
        Cob学校.SelectedIndex = 0
        conn.Get注册项目(Cob注册项目)
        Cob注册项目.SelectedIndex = 0
    End Sub

    Private Sub ChbQuXian_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbQuXian.CheckedChanged
        If ChbQuXian.Checked = True Then
            Cob区县.Enabled = True
        Else
            Cob区县.Enabled = False
        End If
        TongJi()
    End Sub

    Private Sub ChbAthType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbAthType.CheckedChanged
        If ChbAthType.Checked = True Then
            Cob选手类型.Enabled = True
        Else
            Cob选手类型.Enabled = False
        End If
        TongJi()
    End Sub

    Private Sub ChbSchool_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbSchool.CheckedChanged
        If ChbSchool.Checked = True Then
            ' Ticking the school filter also forces the district and type filters on, because the
            ' school list is scoped by them. Those Checked changes fire their own handlers, so
            ' TongJi can run several times for one click.
            ChbQuXian.Checked = True
            ChbAthType.Checked = True
            Cob学校.Enabled = True
            conn.GetSchoolList(Cob学校, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
            Cob学校.SelectedIndex = 0
        Else
            Cob学校.Enabled = False
        End If
        TongJi()
    End Sub

    Private Sub ChbAthItem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbAthItem.CheckedChanged
        If ChbAthItem.Checked = True Then
            Cob注册项目.Enabled = True
        Else
            Cob注册项目.Enabled = False
        End If
        TongJi()
    End Sub

    Private Sub Cob区县_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cob区县.SelectedIndexChanged
        ' The school list is reloaded only while the school filter is in use. The reload resets
        ' the school choice to the first school for the new district.
        If ChbAthType.Checked = True And ChbSchool.Checked = True Then
            conn.GetSchoolList(Cob学校, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
            Cob学校.SelectedIndex = 0
        End If
        TongJi()
    End Sub

    Private Sub Cob选手类型_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cob选手类型.SelectedIndexChanged
        ' Same reload rule as for a district change, applied when the athlete type changes.
        If ChbAthType.Checked = True And ChbSchool.Checked = True Then
            conn.GetSchoolList(Cob学校, Cob区县.SelectedItem.ToString, Cob选手类型.SelectedItem.ToString)
            Cob学校.SelectedIndex = 0
        End If
        TongJi()
    End Sub

    Private Sub Cob学校_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cob学校.SelectedIndexChanged
        TongJi()
    End Sub

    Private Sub Cob注册项目_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cob注册项目.SelectedIndexChanged
        TongJi()
    End Sub

    Private Sub TongJi()
        Dim strWhere As String
        Dim Array1, Array2 As Array

        ' An empty string means no filter. Each ticked filter either starts the clause or is
        ' joined to it with " and ".
        strWhere = ""
        If ChbQuXian.Checked = True Then
            ' Mid takes the first two characters of the item as the code, so an item beginning
            ' "05" gives 区县代码='05'.
            strWhere = "区县代码='" & Mid(Cob区县.SelectedItem.ToString, 1, 2) & "'"
        End If
        If ChbAthType.Checked = True Then
            If strWhere = "" Then
                strWhere = "选手类型='" & Mid(Cob选手类型.SelectedItem.ToString, 1, 2) & "'"
            Else
                strWhere = strWhere & " and 选手类型='" & Mid(Cob选手类型.SelectedItem.ToString, 1, 2) & "'"
            End If
        End If
        If ChbSchool.Checked = True Then
            ' A school item is split on "-" and the part before the first dash is the code, so
            ' "1203-X" gives 学校代码='1203'.
            Array2 = Cob学校.SelectedItem.ToString.Split("-")
            If strWhere = "" Then
                strWhere = "学校代码='" & Array2(0) & "'"
            Else
                strWhere = strWhere & " and 学校代码='" & Array2(0) & "'"
            End If
        End If
        If ChbAthItem.Checked = True Then
            If strWhere = "" Then
                strWhere = "项目代码='" & Mid(Cob注册项目.SelectedItem.ToString, 1, 2) & "'"
            Else
                strWhere = strWhere & " and  项目代码='" & Mid(Cob注册项目.SelectedItem.ToString, 1, 2) & "'"
            End If
        End If

        ' The result order differs from the load-time string: 0 is the total, 1 is approved, 2 is
        ' pending review, 3 is registered and 4 is pending verification.
        Array1 = conn.DataTJCal(strWhere).Trim.Split(",")
        LabTJResult.Text = "符合条件的记录统计：" & vbCrLf
        LabTJResult.Text &= "    总记录数：" & Array1(0) & "人" & vbCrLf
        LabTJResult.Text &= "    待审核记录数：" & Array1(2) & "人" & vbCrLf
        LabTJResult.Text &= "    通过审核记录数：" & Array1(1) & "人" & vbCrLf
        LabTJResult.Text &= "    待核实记录数：" & Array1(4) & "人" & vbCrLf
        LabTJResult.Text &= "    已经注册记录数：" & Array1(3) & "人" & vbCrLf
    End Sub
End Class
