<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TimerCLOCK As System.Windows.Forms.Timer
    Friend WithEvents errp As System.Windows.Forms.ErrorProvider
    Friend WithEvents DGV注册信息 As System.Windows.Forms.DataGridView
    Friend WithEvents Grp选填项目 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Txt电子邮箱 As System.Windows.Forms.TextBox
    Friend WithEvents Txt联系电话 As System.Windows.Forms.TextBox
    Friend WithEvents Txt最好成绩 As System.Windows.Forms.TextBox
    Friend WithEvents Cob民族 As System.Windows.Forms.ComboBox
    Friend WithEvents Cob政治面貌 As System.Windows.Forms.ComboBox
    Friend WithEvents Cob血型 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt肺活量 As System.Windows.Forms.TextBox
    Friend WithEvents Txt体重 As System.Windows.Forms.TextBox
    Friend WithEvents Txt身高 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Grb必填项目 As System.Windows.Forms.GroupBox
    Friend WithEvents Cob有效期 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Lab注册证号 As System.Windows.Forms.Label
    Friend WithEvents Chb其它证件 As System.Windows.Forms.CheckBox
    Friend WithEvents LabAthInfo As System.Windows.Forms.Label
    Friend WithEvents Cob区县 As System.Windows.Forms.ComboBox
    Friend WithEvents PICPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents Txt骨龄检测 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Cob学校 As System.Windows.Forms.ComboBox
    Friend WithEvents Cob选手类型 As System.Windows.Forms.ComboBox
    Friend WithEvents Cob性别 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Cob注册项目 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Txt姓名 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt身份证号 As System.Windows.Forms.TextBox
    Friend WithEvents PIC身份证 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 系统设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 用户管理ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 添加用户ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 删除用户ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 修改密码ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 数据维护ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 基本数据维护ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 运动员注册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 批量导出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印汇总ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents STB用户级别 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STBUserName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STBErrorInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STBOptionInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STBRecord As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STBTimer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents BT新建 As System.Windows.Forms.Button
    Friend WithEvents BTSaveAthReg As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PicDelPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents PicDelIDImage As System.Windows.Forms.PictureBox
    Friend WithEvents 运动员注册DataSet1 As 运动员注册.运动员注册DataSet1
    Friend WithEvents 注册信息BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents 注册信息TableAdapter As 运动员注册.运动员注册DataSet1TableAdapters.注册信息TableAdapter
    Friend WithEvents 注册IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 身份证号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 其它证件DataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 区县代码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 姓名DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 性别DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 注册证号DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 项目代码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 选手类型DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 学校代码DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 骨龄检测DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 申请人IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 申请日期DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 申请年限DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 审批人IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 审核日期DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 有效日期DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 制证人IDDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 制证日期DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 变更记录DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BT删除 As System.Windows.Forms.Button
    Friend WithEvents Txt注册证号 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTipInput As System.Windows.Forms.ToolTip
    Friend WithEvents 数据统计ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 报表打印ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents 批量导入ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印注册证ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BT审核 As System.Windows.Forms.Button
    Friend WithEvents Grp审核 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtNew注册证号 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents CHK身份证 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk学籍 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk骨龄 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk身份证扫描 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk照片 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Txt审核人密码 As System.Windows.Forms.TextBox
    Friend WithEvents Cob审核人列表 As System.Windows.Forms.ComboBox
    Friend WithEvents BT审核人 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents BT未通过 As System.Windows.Forms.Button
    Friend WithEvents BT手动修改注册证号 As System.Windows.Forms.Button
    Friend WithEvents BT通过 As System.Windows.Forms.Button
    Friend WithEvents BT全部正确 As System.Windows.Forms.Button
    Friend WithEvents BT手动修改有效期 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents DateTimePickerEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePickerBegin As System.Windows.Forms.DateTimePicker
    Friend WithEvents BTExitCHK As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker入学日期 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Txt学号 As System.Windows.Forms.TextBox
End Class
