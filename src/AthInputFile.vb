Public Class AthInputFile
    Private Sub BT浏览_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT浏览.Click
        ' A database file written by 批量导出, a copy of 运动员注册.mdb.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        TxtFileName.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub BT导入_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT导入.Click
        If TxtFileName.Text.Trim = "" Then
            MsgBox("请先选择要导入的数据库文件！", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Athletes already here, found by their 注册ID, are replaced; the others are added.
        conn.Input注册信息(TxtFileName.Text.Trim)
        conn.Input其它信息(TxtFileName.Text.Trim)
        MsgBox("数据导入完成！", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub BT退出_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT退出.Click
        Me.Close()
    End Sub
End Class
