Partial Class MainForm
    Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.TimerCLOCK = New System.Windows.Forms.Timer(Me.components)
        Me.errp = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.STB用户级别 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.STBUserName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.STBErrorInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.STBOptionInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.STBRecord = New System.Windows.Forms.ToolStripStatusLabel()
        Me.STBTimer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.系统设置ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.用户管理ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.添加用户ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.删除用户ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.修改密码ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.数据维护ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.基本数据维护ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.运动员注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.批量导出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.批量导入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印汇总ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.数据统计ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.报表打印ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印注册证ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.帮助ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.Grb必填项目 = New System.Windows.Forms.GroupBox()
        Me.DateTimePicker入学日期 = New System.Windows.Forms.DateTimePicker()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Txt学号 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Txt注册证号 = New System.Windows.Forms.TextBox()
        Me.PicDelPhoto = New System.Windows.Forms.PictureBox()
        Me.Cob有效期 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Lab注册证号 = New System.Windows.Forms.Label()
        Me.Chb其它证件 = New System.Windows.Forms.CheckBox()
        Me.LabAthInfo = New System.Windows.Forms.Label()
        Me.Cob区县 = New System.Windows.Forms.ComboBox()
        Me.PICPhoto = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Cob学校 = New System.Windows.Forms.ComboBox()
        Me.Cob选手类型 = New System.Windows.Forms.ComboBox()
        Me.Cob性别 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Cob注册项目 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Txt姓名 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Txt身份证号 = New System.Windows.Forms.TextBox()
        Me.Txt骨龄检测 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Grp选填项目 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Txt电子邮箱 = New System.Windows.Forms.TextBox()
        Me.Txt联系电话 = New System.Windows.Forms.TextBox()
        Me.Txt最好成绩 = New System.Windows.Forms.TextBox()
        Me.Cob民族 = New System.Windows.Forms.ComboBox()
        Me.Cob政治面貌 = New System.Windows.Forms.ComboBox()
        Me.Cob血型 = New System.Windows.Forms.ComboBox()
        Me.Txt肺活量 = New System.Windows.Forms.TextBox()
        Me.Txt体重 = New System.Windows.Forms.TextBox()
        Me.Txt身高 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DGV注册信息 = New System.Windows.Forms.DataGridView()
        Me.注册IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.身份证号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.其它证件DataGridViewCheckBoxColumn = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.区县代码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.姓名DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.性别DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.注册证号DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.项目代码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.选手类型DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.学校代码DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.骨龄检测DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.申请人IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.申请日期DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.申请年限DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.审批人IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.审核日期DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.有效日期DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.制证人IDDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.制证日期DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.变更记录DataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.注册信息BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.运动员注册DataSet1 = New 运动员注册DataSet1()
        Me.PIC身份证 = New System.Windows.Forms.PictureBox()
        Me.BTSaveAthReg = New System.Windows.Forms.Button()
        Me.BT新建 = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PicDelIDImage = New System.Windows.Forms.PictureBox()
        Me.注册信息TableAdapter = New 运动员注册.运动员注册DataSet1TableAdapters.注册信息TableAdapter()
        Me.BT删除 = New System.Windows.Forms.Button()
        Me.ToolTipInput = New System.Windows.Forms.ToolTip(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.BT审核 = New System.Windows.Forms.Button()
        Me.Grp审核 = New System.Windows.Forms.GroupBox()
        Me.BTExitCHK = New System.Windows.Forms.Button()
        Me.BT手动修改有效期 = New System.Windows.Forms.Button()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.DateTimePickerEnd = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePickerBegin = New System.Windows.Forms.DateTimePicker()
        Me.BT全部正确 = New System.Windows.Forms.Button()
        Me.BT手动修改注册证号 = New System.Windows.Forms.Button()
        Me.BT通过 = New System.Windows.Forms.Button()
        Me.BT未通过 = New System.Windows.Forms.Button()
        Me.Txt审核人密码 = New System.Windows.Forms.TextBox()
        Me.Cob审核人列表 = New System.Windows.Forms.ComboBox()
        Me.BT审核人 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Chk身份证扫描 = New System.Windows.Forms.CheckBox()
        Me.Chk照片 = New System.Windows.Forms.CheckBox()
        Me.Chk骨龄 = New System.Windows.Forms.CheckBox()
        Me.Chk学籍 = New System.Windows.Forms.CheckBox()
        Me.CHK身份证 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TxtNew注册证号 = New System.Windows.Forms.TextBox()
        CType(Me.errp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Grb必填项目.SuspendLayout()
        CType(Me.PicDelPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp选填项目.SuspendLayout()
        CType(Me.DGV注册信息, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.注册信息BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.运动员注册DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC身份证, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDelIDImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grp审核.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerCLOCK
        '
        Me.TimerCLOCK.Interval = 1000
        '
        'errp
        '
        Me.errp.ContainerControl = Me
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.STB用户级别, Me.STBUserName, Me.STBErrorInfo, Me.STBOptionInfo, Me.STBRecord, Me.STBTimer})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 676)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1045, 26)
        Me.StatusStrip1.TabIndex = 0
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'STB用户级别
        '
        Me.STB用户级别.AutoSize = False
        Me.STB用户级别.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.STB用户级别.Name = "STB用户级别"
        Me.STB用户级别.Size = New System.Drawing.Size(88, 21)
        '
        'STBUserName
        '
        Me.STBUserName.AutoSize = False
        Me.STBUserName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.STBUserName.Name = "STBUserName"
        Me.STBUserName.Size = New System.Drawing.Size(110, 21)
        '
        'STBErrorInfo
        '
        Me.STBErrorInfo.AutoSize = False
        Me.STBErrorInfo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.STBErrorInfo.ForeColor = System.Drawing.Color.Red
        Me.STBErrorInfo.Name = "STBErrorInfo"
        Me.STBErrorInfo.Size = New System.Drawing.Size(168, 21)
        '
        'STBOptionInfo
        '
        Me.STBOptionInfo.AutoSize = False
        Me.STBOptionInfo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.STBOptionInfo.Name = "STBOptionInfo"
        Me.STBOptionInfo.Size = New System.Drawing.Size(168, 21)
        '
        'STBRecord
        '
        Me.STBRecord.AutoSize = False
        Me.STBRecord.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.STBRecord.Name = "STBRecord"
        Me.STBRecord.Size = New System.Drawing.Size(105, 21)
        '
        'STBTimer
        '
        Me.STBTimer.Name = "STBTimer"
        Me.STBTimer.Size = New System.Drawing.Size(128, 21)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.系统设置ToolStripMenuItem, Me.运动员注册ToolStripMenuItem, Me.打印汇总ToolStripMenuItem, Me.帮助ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1045, 28)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '系统设置ToolStripMenuItem
        '
        Me.系统设置ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.用户管理ToolStripMenuItem, Me.数据维护ToolStripMenuItem})
        Me.系统设置ToolStripMenuItem.Name = "系统设置ToolStripMenuItem"
        Me.系统设置ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.系统设置ToolStripMenuItem.Text = "系统设置"
        '
        '用户管理ToolStripMenuItem
        '
        Me.用户管理ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.添加用户ToolStripMenuItem, Me.删除用户ToolStripMenuItem, Me.修改密码ToolStripMenuItem})
        Me.用户管理ToolStripMenuItem.Image = CType(resources.GetObject("用户管理ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.用户管理ToolStripMenuItem.Name = "用户管理ToolStripMenuItem"
        Me.用户管理ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.用户管理ToolStripMenuItem.Text = "用户管理"
        '
        '添加用户ToolStripMenuItem
        '
        Me.添加用户ToolStripMenuItem.Image = CType(resources.GetObject("添加用户ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.添加用户ToolStripMenuItem.Name = "添加用户ToolStripMenuItem"
        Me.添加用户ToolStripMenuItem.ShowShortcutKeys = False
        Me.添加用户ToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.添加用户ToolStripMenuItem.Text = "添加用户"
        '
        '删除用户ToolStripMenuItem
        '
        Me.删除用户ToolStripMenuItem.Image = CType(resources.GetObject("删除用户ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.删除用户ToolStripMenuItem.Name = "删除用户ToolStripMenuItem"
        Me.删除用户ToolStripMenuItem.ShowShortcutKeys = False
        Me.删除用户ToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.删除用户ToolStripMenuItem.Text = "删除用户"
        '
        '修改密码ToolStripMenuItem
        '
        Me.修改密码ToolStripMenuItem.Image = CType(resources.GetObject("修改密码ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.修改密码ToolStripMenuItem.Name = "修改密码ToolStripMenuItem"
        Me.修改密码ToolStripMenuItem.ShowShortcutKeys = False
        Me.修改密码ToolStripMenuItem.Size = New System.Drawing.Size(135, 26)
        Me.修改密码ToolStripMenuItem.Text = "修改密码"
        '
        '数据维护ToolStripMenuItem
        '
        Me.数据维护ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.基本数据维护ToolStripMenuItem})
        Me.数据维护ToolStripMenuItem.Image = CType(resources.GetObject("数据维护ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.数据维护ToolStripMenuItem.Name = "数据维护ToolStripMenuItem"
        Me.数据维护ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.数据维护ToolStripMenuItem.Text = "数据维护"
        '
        '基本数据维护ToolStripMenuItem
        '
        Me.基本数据维护ToolStripMenuItem.Image = CType(resources.GetObject("基本数据维护ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.基本数据维护ToolStripMenuItem.Name = "基本数据维护ToolStripMenuItem"
        Me.基本数据维护ToolStripMenuItem.Size = New System.Drawing.Size(174, 26)
        Me.基本数据维护ToolStripMenuItem.Text = "基本数据维护"
        '
        '运动员注册ToolStripMenuItem
        '
        Me.运动员注册ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.批量导出ToolStripMenuItem, Me.批量导入ToolStripMenuItem})
        Me.运动员注册ToolStripMenuItem.Name = "运动员注册ToolStripMenuItem"
        Me.运动员注册ToolStripMenuItem.Size = New System.Drawing.Size(96, 24)
        Me.运动员注册ToolStripMenuItem.Text = "运动员注册"
        '
        '批量导出ToolStripMenuItem
        '
        Me.批量导出ToolStripMenuItem.Image = CType(resources.GetObject("批量导出ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.批量导出ToolStripMenuItem.Name = "批量导出ToolStripMenuItem"
        Me.批量导出ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.批量导出ToolStripMenuItem.Text = "批量导出"
        '
        '批量导入ToolStripMenuItem
        '
        Me.批量导入ToolStripMenuItem.Image = CType(resources.GetObject("批量导入ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.批量导入ToolStripMenuItem.Name = "批量导入ToolStripMenuItem"
        Me.批量导入ToolStripMenuItem.Size = New System.Drawing.Size(144, 26)
        Me.批量导入ToolStripMenuItem.Text = "批量导入"
        '
        '打印汇总ToolStripMenuItem
        '
        Me.打印汇总ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.数据统计ToolStripMenuItem, Me.报表打印ToolStripMenuItem, Me.打印注册证ToolStripMenuItem})
        Me.打印汇总ToolStripMenuItem.Name = "打印汇总ToolStripMenuItem"
        Me.打印汇总ToolStripMenuItem.Size = New System.Drawing.Size(81, 24)
        Me.打印汇总ToolStripMenuItem.Text = "打印汇总"
        '
        '数据统计ToolStripMenuItem
        '
        Me.数据统计ToolStripMenuItem.Image = CType(resources.GetObject("数据统计ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.数据统计ToolStripMenuItem.Name = "数据统计ToolStripMenuItem"
        Me.数据统计ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.数据统计ToolStripMenuItem.Text = "数据统计"
        '
        '报表打印ToolStripMenuItem
        '
        Me.报表打印ToolStripMenuItem.Image = CType(resources.GetObject("报表打印ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.报表打印ToolStripMenuItem.Name = "报表打印ToolStripMenuItem"
        Me.报表打印ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.报表打印ToolStripMenuItem.Text = "报表打印"
        '
        '打印注册证ToolStripMenuItem
        '
        Me.打印注册证ToolStripMenuItem.Image = CType(resources.GetObject("打印注册证ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.打印注册证ToolStripMenuItem.Name = "打印注册证ToolStripMenuItem"
        Me.打印注册证ToolStripMenuItem.Size = New System.Drawing.Size(159, 26)
        Me.打印注册证ToolStripMenuItem.Text = "打印注册证"
        '
        '帮助ToolStripMenuItem
        '
        Me.帮助ToolStripMenuItem.Name = "帮助ToolStripMenuItem"
        Me.帮助ToolStripMenuItem.Size = New System.Drawing.Size(51, 24)
        Me.帮助ToolStripMenuItem.Text = "帮助"
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.AutoScroll = True
        Me.ContentPanel.Size = New System.Drawing.Size(734, 486)
        '
        'Grb必填项目
        '
        Me.Grb必填项目.BackColor = System.Drawing.Color.Transparent
        Me.Grb必填项目.Controls.Add(Me.DateTimePicker入学日期)
        Me.Grb必填项目.Controls.Add(Me.Label28)
        Me.Grb必填项目.Controls.Add(Me.Txt学号)
        Me.Grb必填项目.Controls.Add(Me.Label27)
        Me.Grb必填项目.Controls.Add(Me.Txt注册证号)
        Me.Grb必填项目.Controls.Add(Me.PicDelPhoto)
        Me.Grb必填项目.Controls.Add(Me.Cob有效期)
        Me.Grb必填项目.Controls.Add(Me.Label21)
        Me.Grb必填项目.Controls.Add(Me.Lab注册证号)
        Me.Grb必填项目.Controls.Add(Me.Chb其它证件)
        Me.Grb必填项目.Controls.Add(Me.LabAthInfo)
        Me.Grb必填项目.Controls.Add(Me.Cob区县)
        Me.Grb必填项目.Controls.Add(Me.PICPhoto)
        Me.Grb必填项目.Controls.Add(Me.Label1)
        Me.Grb必填项目.Controls.Add(Me.Label2)
        Me.Grb必填项目.Controls.Add(Me.Label3)
        Me.Grb必填项目.Controls.Add(Me.Label7)
        Me.Grb必填项目.Controls.Add(Me.Cob学校)
        Me.Grb必填项目.Controls.Add(Me.Cob选手类型)
        Me.Grb必填项目.Controls.Add(Me.Cob性别)
        Me.Grb必填项目.Controls.Add(Me.Label6)
        Me.Grb必填项目.Controls.Add(Me.Cob注册项目)
        Me.Grb必填项目.Controls.Add(Me.Label5)
        Me.Grb必填项目.Controls.Add(Me.Txt姓名)
        Me.Grb必填项目.Controls.Add(Me.Label4)
        Me.Grb必填项目.Controls.Add(Me.Txt身份证号)
        Me.Grb必填项目.Location = New System.Drawing.Point(16, 41)
        Me.Grb必填项目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Grb必填项目.Name = "Grb必填项目"
        Me.Grb必填项目.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Grb必填项目.Size = New System.Drawing.Size(525, 269)
        Me.Grb必填项目.TabIndex = 21
        Me.Grb必填项目.TabStop = False
        Me.Grb必填项目.Text = " 必填项目 "
        '
        'DateTimePicker入学日期
        '
        Me.DateTimePicker入学日期.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker入学日期.Location = New System.Drawing.Point(88, 195)
        Me.DateTimePicker入学日期.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePicker入学日期.Name = "DateTimePicker入学日期"
        Me.DateTimePicker入学日期.Size = New System.Drawing.Size(124, 25)
        Me.DateTimePicker入学日期.TabIndex = 24
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(13, 200)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 15)
        Me.Label28.TabIndex = 30
        Me.Label28.Text = "入学日期"
        '
        'Txt学号
        '
        Me.Txt学号.Location = New System.Drawing.Point(55, 166)
        Me.Txt学号.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt学号.MaxLength = 19
        Me.Txt学号.Name = "Txt学号"
        Me.Txt学号.Size = New System.Drawing.Size(187, 25)
        Me.Txt学号.TabIndex = 29
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(13, 171)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 15)
        Me.Label27.TabIndex = 28
        Me.Label27.Text = "学号"
        '
        'Txt注册证号
        '
        Me.Txt注册证号.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Txt注册证号.ForeColor = System.Drawing.Color.Blue
        Me.Txt注册证号.Location = New System.Drawing.Point(25, 226)
        Me.Txt注册证号.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt注册证号.Name = "Txt注册证号"
        Me.Txt注册证号.Size = New System.Drawing.Size(313, 31)
        Me.Txt注册证号.TabIndex = 27
        Me.Txt注册证号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txt注册证号.Visible = False
        '
        'PicDelPhoto
        '
        Me.PicDelPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicDelPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelPhoto.Image = CType(resources.GetObject("PicDelPhoto.Image"), System.Drawing.Image)
        Me.PicDelPhoto.Location = New System.Drawing.Point(320, 169)
        Me.PicDelPhoto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PicDelPhoto.Name = "PicDelPhoto"
        Me.PicDelPhoto.Size = New System.Drawing.Size(33, 42)
        Me.PicDelPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDelPhoto.TabIndex = 26
        Me.PicDelPhoto.TabStop = False
        '
        'Cob有效期
        '
        Me.Cob有效期.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob有效期.FormattingEnabled = True
        Me.Cob有效期.Items.AddRange(New Object() {"1年", "2年", "3年", "4年", "5年", "6年"})
        Me.Cob有效期.Location = New System.Drawing.Point(291, 80)
        Me.Cob有效期.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob有效期.Name = "Cob有效期"
        Me.Cob有效期.Size = New System.Drawing.Size(55, 23)
        Me.Cob有效期.TabIndex = 24
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(231, 85)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(52, 15)
        Me.Label21.TabIndex = 23
        Me.Label21.Text = "有效期"
        '
        'Lab注册证号
        '
        Me.Lab注册证号.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lab注册证号.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Lab注册证号.ForeColor = System.Drawing.Color.Blue
        Me.Lab注册证号.Location = New System.Drawing.Point(13, 228)
        Me.Lab注册证号.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lab注册证号.Name = "Lab注册证号"
        Me.Lab注册证号.Size = New System.Drawing.Size(337, 29)
        Me.Lab注册证号.TabIndex = 22
        Me.Lab注册证号.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTipInput.SetToolTip(Me.Lab注册证号, "已经注册的运动员可以双击此处输入注册证号！未注册运动员系统会自动生成注册号，不需要手动输入！")
        '
        'Chb其它证件
        '
        Me.Chb其它证件.AutoSize = True
        Me.Chb其它证件.Location = New System.Drawing.Point(253, 110)
        Me.Chb其它证件.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Chb其它证件.Name = "Chb其它证件"
        Me.Chb其它证件.Size = New System.Drawing.Size(89, 19)
        Me.Chb其它证件.TabIndex = 21
        Me.Chb其它证件.Text = "其它证件"
        Me.Chb其它证件.UseVisualStyleBackColor = True
        '
        'LabAthInfo
        '
        Me.LabAthInfo.BackColor = System.Drawing.Color.Transparent
        Me.LabAthInfo.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LabAthInfo.Location = New System.Drawing.Point(356, 220)
        Me.LabAthInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabAthInfo.Name = "LabAthInfo"
        Me.LabAthInfo.Size = New System.Drawing.Size(160, 39)
        Me.LabAthInfo.TabIndex = 4
        Me.LabAthInfo.Text = "待审核"
        Me.LabAthInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cob区县
        '
        Me.Cob区县.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob区县.DropDownWidth = 140
        Me.Cob区县.FormattingEnabled = True
        Me.Cob区县.Location = New System.Drawing.Point(56, 25)
        Me.Cob区县.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob区县.Name = "Cob区县"
        Me.Cob区县.Size = New System.Drawing.Size(104, 23)
        Me.Cob区县.TabIndex = 12
        '
        'PICPhoto
        '
        Me.PICPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PICPhoto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PICPhoto.Image = CType(resources.GetObject("PICPhoto.Image"), System.Drawing.Image)
        Me.PICPhoto.Location = New System.Drawing.Point(356, 14)
        Me.PICPhoto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PICPhoto.Name = "PICPhoto"
        Me.PICPhoto.Size = New System.Drawing.Size(159, 199)
        Me.PICPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PICPhoto.TabIndex = 3
        Me.PICPhoto.TabStop = False
        Me.ToolTipInput.SetToolTip(Me.PICPhoto, "双击修改或添加照片")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 29)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "区县"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(169, 30)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "运动员类型"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 85)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "注册项目"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 58)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 15)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "学校"
        '
        'Cob学校
        '
        Me.Cob学校.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob学校.FormattingEnabled = True
        Me.Cob学校.Location = New System.Drawing.Point(56, 52)
        Me.Cob学校.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob学校.Name = "Cob学校"
        Me.Cob学校.Size = New System.Drawing.Size(291, 23)
        Me.Cob学校.TabIndex = 16
        '
        'Cob选手类型
        '
        Me.Cob选手类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob选手类型.FormattingEnabled = True
        Me.Cob选手类型.Location = New System.Drawing.Point(259, 25)
        Me.Cob选手类型.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob选手类型.Name = "Cob选手类型"
        Me.Cob选手类型.Size = New System.Drawing.Size(88, 23)
        Me.Cob选手类型.TabIndex = 13
        '
        'Cob性别
        '
        Me.Cob性别.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob性别.FormattingEnabled = True
        Me.Cob性别.Items.AddRange(New Object() {"男", "女"})
        Me.Cob性别.Location = New System.Drawing.Point(253, 138)
        Me.Cob性别.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob性别.Name = "Cob性别"
        Me.Cob性别.Size = New System.Drawing.Size(55, 23)
        Me.Cob性别.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(208, 144)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 15)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "性别"
        '
        'Cob注册项目
        '
        Me.Cob注册项目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob注册项目.FormattingEnabled = True
        Me.Cob注册项目.Location = New System.Drawing.Point(89, 80)
        Me.Cob注册项目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob注册项目.Name = "Cob注册项目"
        Me.Cob注册项目.Size = New System.Drawing.Size(131, 23)
        Me.Cob注册项目.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 141)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "姓名"
        '
        'Txt姓名
        '
        Me.Txt姓名.Location = New System.Drawing.Point(56, 138)
        Me.Txt姓名.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt姓名.MaxLength = 16
        Me.Txt姓名.Name = "Txt姓名"
        Me.Txt姓名.Size = New System.Drawing.Size(140, 25)
        Me.Txt姓名.TabIndex = 17
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 112)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 15)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "身份证号"
        '
        'Txt身份证号
        '
        Me.Txt身份证号.Location = New System.Drawing.Point(87, 108)
        Me.Txt身份证号.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt身份证号.MaxLength = 18
        Me.Txt身份证号.Name = "Txt身份证号"
        Me.Txt身份证号.Size = New System.Drawing.Size(157, 25)
        Me.Txt身份证号.TabIndex = 15
        '
        'Txt骨龄检测
        '
        Me.Txt骨龄检测.Location = New System.Drawing.Point(248, 18)
        Me.Txt骨龄检测.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt骨龄检测.MaxLength = 50
        Me.Txt骨龄检测.Name = "Txt骨龄检测"
        Me.Txt骨龄检测.Size = New System.Drawing.Size(216, 25)
        Me.Txt骨龄检测.TabIndex = 20
        Me.ToolTipInput.SetToolTip(Me.Txt骨龄检测, "填写骨龄测试结果，请简洁清楚。")
        Me.Txt骨龄检测.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(169, 21)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 15)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "骨龄检测"
        Me.Label8.Visible = False
        '
        'Grp选填项目
        '
        Me.Grp选填项目.Controls.Add(Me.Label20)
        Me.Grp选填项目.Controls.Add(Me.Label19)
        Me.Grp选填项目.Controls.Add(Me.Label18)
        Me.Grp选填项目.Controls.Add(Me.Txt电子邮箱)
        Me.Grp选填项目.Controls.Add(Me.Txt联系电话)
        Me.Grp选填项目.Controls.Add(Me.Txt最好成绩)
        Me.Grp选填项目.Controls.Add(Me.Cob民族)
        Me.Grp选填项目.Controls.Add(Me.Cob政治面貌)
        Me.Grp选填项目.Controls.Add(Me.Cob血型)
        Me.Grp选填项目.Controls.Add(Me.Txt肺活量)
        Me.Grp选填项目.Controls.Add(Me.Txt体重)
        Me.Grp选填项目.Controls.Add(Me.Txt身高)
        Me.Grp选填项目.Controls.Add(Me.Label17)
        Me.Grp选填项目.Controls.Add(Me.Label16)
        Me.Grp选填项目.Controls.Add(Me.Label15)
        Me.Grp选填项目.Controls.Add(Me.Label14)
        Me.Grp选填项目.Controls.Add(Me.Label13)
        Me.Grp选填项目.Controls.Add(Me.Label12)
        Me.Grp选填项目.Controls.Add(Me.Label11)
        Me.Grp选填项目.Controls.Add(Me.Label10)
        Me.Grp选填项目.Controls.Add(Me.Label9)
        Me.Grp选填项目.Location = New System.Drawing.Point(16, 318)
        Me.Grp选填项目.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Grp选填项目.Name = "Grp选填项目"
        Me.Grp选填项目.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Grp选填项目.Size = New System.Drawing.Size(265, 300)
        Me.Grp选填项目.TabIndex = 22
        Me.Grp选填项目.TabStop = False
        Me.Grp选填项目.Text = " 选填项目 "
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(203, 94)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(23, 15)
        Me.Label20.TabIndex = 29
        Me.Label20.Text = "Ml"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(203, 64)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(23, 15)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Kg"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(203, 36)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(23, 15)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "CM"
        '
        'Txt电子邮箱
        '
        Me.Txt电子邮箱.Location = New System.Drawing.Point(87, 261)
        Me.Txt电子邮箱.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt电子邮箱.MaxLength = 50
        Me.Txt电子邮箱.Name = "Txt电子邮箱"
        Me.Txt电子邮箱.Size = New System.Drawing.Size(155, 25)
        Me.Txt电子邮箱.TabIndex = 26
        '
        'Txt联系电话
        '
        Me.Txt联系电话.Location = New System.Drawing.Point(87, 232)
        Me.Txt联系电话.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt联系电话.MaxLength = 50
        Me.Txt联系电话.Name = "Txt联系电话"
        Me.Txt联系电话.Size = New System.Drawing.Size(155, 25)
        Me.Txt联系电话.TabIndex = 25
        '
        'Txt最好成绩
        '
        Me.Txt最好成绩.Location = New System.Drawing.Point(87, 204)
        Me.Txt最好成绩.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt最好成绩.Name = "Txt最好成绩"
        Me.Txt最好成绩.Size = New System.Drawing.Size(155, 25)
        Me.Txt最好成绩.TabIndex = 24
        Me.ToolTipInput.SetToolTip(Me.Txt最好成绩, "此项请注明项目，最好成绩和取得时间。")
        '
        'Cob民族
        '
        Me.Cob民族.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob民族.FormattingEnabled = True
        Me.Cob民族.Items.AddRange(New Object() {"男", "女"})
        Me.Cob民族.Location = New System.Drawing.Point(87, 174)
        Me.Cob民族.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob民族.Name = "Cob民族"
        Me.Cob民族.Size = New System.Drawing.Size(155, 23)
        Me.Cob民族.TabIndex = 23
        '
        'Cob政治面貌
        '
        Me.Cob政治面貌.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob政治面貌.DropDownWidth = 180
        Me.Cob政治面貌.FormattingEnabled = True
        Me.Cob政治面貌.Items.AddRange(New Object() {"男", "女"})
        Me.Cob政治面貌.Location = New System.Drawing.Point(87, 146)
        Me.Cob政治面貌.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob政治面貌.Name = "Cob政治面貌"
        Me.Cob政治面貌.Size = New System.Drawing.Size(155, 23)
        Me.Cob政治面貌.TabIndex = 22
        '
        'Cob血型
        '
        Me.Cob血型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob血型.FormattingEnabled = True
        Me.Cob血型.Items.AddRange(New Object() {"O型", "A型", "B型", "AB型"})
        Me.Cob血型.Location = New System.Drawing.Point(87, 119)
        Me.Cob血型.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob血型.Name = "Cob血型"
        Me.Cob血型.Size = New System.Drawing.Size(107, 23)
        Me.Cob血型.TabIndex = 21
        '
        'Txt肺活量
        '
        Me.Txt肺活量.AcceptsTab = True
        Me.Txt肺活量.Location = New System.Drawing.Point(87, 88)
        Me.Txt肺活量.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt肺活量.Name = "Txt肺活量"
        Me.Txt肺活量.Size = New System.Drawing.Size(107, 25)
        Me.Txt肺活量.TabIndex = 20
        Me.Txt肺活量.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipInput.SetToolTip(Me.Txt肺活量, "肺活量范围在0-10000Ml之间。")
        '
        'Txt体重
        '
        Me.Txt体重.Location = New System.Drawing.Point(87, 59)
        Me.Txt体重.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt体重.Name = "Txt体重"
        Me.Txt体重.Size = New System.Drawing.Size(107, 25)
        Me.Txt体重.TabIndex = 19
        Me.Txt体重.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipInput.SetToolTip(Me.Txt体重, "体重范围在10-150Kg之间。")
        '
        'Txt身高
        '
        Me.Txt身高.Location = New System.Drawing.Point(87, 30)
        Me.Txt身高.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt身高.Name = "Txt身高"
        Me.Txt身高.Size = New System.Drawing.Size(107, 25)
        Me.Txt身高.TabIndex = 18
        Me.Txt身高.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTipInput.SetToolTip(Me.Txt身高, "身高范围在50-250CM。")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(13, 266)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 15)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "电子邮箱"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(13, 238)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 15)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "联系电话"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 209)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 15)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "最好成绩"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(45, 180)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 15)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "民族"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 151)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 15)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "政治面貌"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(45, 122)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "血型"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(29, 94)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 15)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "肺活量"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(45, 65)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 15)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "体重"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(45, 36)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 15)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "身高"
        '
        'DGV注册信息
        '
        Me.DGV注册信息.AllowUserToAddRows = False
        Me.DGV注册信息.AllowUserToDeleteRows = False
        Me.DGV注册信息.AllowUserToResizeColumns = False
        Me.DGV注册信息.AllowUserToResizeRows = False
        Me.DGV注册信息.AutoGenerateColumns = False
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV注册信息.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DGV注册信息.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV注册信息.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.注册IDDataGridViewTextBoxColumn, Me.身份证号DataGridViewTextBoxColumn, Me.其它证件DataGridViewCheckBoxColumn, Me.区县代码DataGridViewTextBoxColumn, Me.姓名DataGridViewTextBoxColumn, Me.性别DataGridViewTextBoxColumn, Me.注册证号DataGridViewTextBoxColumn, Me.项目代码DataGridViewTextBoxColumn, Me.选手类型DataGridViewTextBoxColumn, Me.学校代码DataGridViewTextBoxColumn, Me.骨龄检测DataGridViewTextBoxColumn, Me.申请人IDDataGridViewTextBoxColumn, Me.申请日期DataGridViewTextBoxColumn, Me.申请年限DataGridViewTextBoxColumn, Me.审批人IDDataGridViewTextBoxColumn, Me.审核日期DataGridViewTextBoxColumn, Me.有效日期DataGridViewTextBoxColumn, Me.制证人IDDataGridViewTextBoxColumn, Me.制证日期DataGridViewTextBoxColumn, Me.变更记录DataGridViewTextBoxColumn})
        Me.DGV注册信息.Cursor = System.Windows.Forms.Cursors.Default
        Me.DGV注册信息.DataSource = Me.注册信息BindingSource
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV注册信息.DefaultCellStyle = DataGridViewCellStyle20
        Me.DGV注册信息.Location = New System.Drawing.Point(291, 318)
        Me.DGV注册信息.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DGV注册信息.MultiSelect = False
        Me.DGV注册信息.Name = "DGV注册信息"
        Me.DGV注册信息.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGV注册信息.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.DGV注册信息.RowHeadersWidth = 22
        Me.DGV注册信息.RowTemplate.Height = 23
        Me.DGV注册信息.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DGV注册信息.Size = New System.Drawing.Size(739, 341)
        Me.DGV注册信息.TabIndex = 23
        '
        '注册IDDataGridViewTextBoxColumn
        '
        Me.注册IDDataGridViewTextBoxColumn.DataPropertyName = "注册ID"
        Me.注册IDDataGridViewTextBoxColumn.HeaderText = "注册ID"
        Me.注册IDDataGridViewTextBoxColumn.MinimumWidth = 2
        Me.注册IDDataGridViewTextBoxColumn.Name = "注册IDDataGridViewTextBoxColumn"
        Me.注册IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.注册IDDataGridViewTextBoxColumn.Width = 2
        '
        '身份证号DataGridViewTextBoxColumn
        '
        Me.身份证号DataGridViewTextBoxColumn.DataPropertyName = "身份证号"
        Me.身份证号DataGridViewTextBoxColumn.HeaderText = "身份证号"
        Me.身份证号DataGridViewTextBoxColumn.Name = "身份证号DataGridViewTextBoxColumn"
        Me.身份证号DataGridViewTextBoxColumn.ReadOnly = True
        Me.身份证号DataGridViewTextBoxColumn.Width = 120
        '
        '其它证件DataGridViewCheckBoxColumn
        '
        Me.其它证件DataGridViewCheckBoxColumn.DataPropertyName = "其它证件"
        Me.其它证件DataGridViewCheckBoxColumn.HeaderText = "其它证件"
        Me.其它证件DataGridViewCheckBoxColumn.MinimumWidth = 2
        Me.其它证件DataGridViewCheckBoxColumn.Name = "其它证件DataGridViewCheckBoxColumn"
        Me.其它证件DataGridViewCheckBoxColumn.ReadOnly = True
        Me.其它证件DataGridViewCheckBoxColumn.Visible = False
        Me.其它证件DataGridViewCheckBoxColumn.Width = 2
        '
        '区县代码DataGridViewTextBoxColumn
        '
        Me.区县代码DataGridViewTextBoxColumn.DataPropertyName = "区县代码"
        Me.区县代码DataGridViewTextBoxColumn.HeaderText = "区县代码"
        Me.区县代码DataGridViewTextBoxColumn.Name = "区县代码DataGridViewTextBoxColumn"
        Me.区县代码DataGridViewTextBoxColumn.ReadOnly = True
        Me.区县代码DataGridViewTextBoxColumn.Visible = False
        Me.区县代码DataGridViewTextBoxColumn.Width = 20
        '
        '姓名DataGridViewTextBoxColumn
        '
        Me.姓名DataGridViewTextBoxColumn.DataPropertyName = "姓名"
        Me.姓名DataGridViewTextBoxColumn.HeaderText = "姓名"
        Me.姓名DataGridViewTextBoxColumn.Name = "姓名DataGridViewTextBoxColumn"
        Me.姓名DataGridViewTextBoxColumn.ReadOnly = True
        Me.姓名DataGridViewTextBoxColumn.Width = 85
        '
        '性别DataGridViewTextBoxColumn
        '
        Me.性别DataGridViewTextBoxColumn.DataPropertyName = "性别"
        Me.性别DataGridViewTextBoxColumn.HeaderText = "性别"
        Me.性别DataGridViewTextBoxColumn.Name = "性别DataGridViewTextBoxColumn"
        Me.性别DataGridViewTextBoxColumn.ReadOnly = True
        Me.性别DataGridViewTextBoxColumn.Width = 40
        '
        '注册证号DataGridViewTextBoxColumn
        '
        Me.注册证号DataGridViewTextBoxColumn.DataPropertyName = "注册证号"
        Me.注册证号DataGridViewTextBoxColumn.HeaderText = "注册证号"
        Me.注册证号DataGridViewTextBoxColumn.Name = "注册证号DataGridViewTextBoxColumn"
        Me.注册证号DataGridViewTextBoxColumn.ReadOnly = True
        Me.注册证号DataGridViewTextBoxColumn.Width = 135
        '
        '项目代码DataGridViewTextBoxColumn
        '
        Me.项目代码DataGridViewTextBoxColumn.DataPropertyName = "项目代码"
        Me.项目代码DataGridViewTextBoxColumn.HeaderText = "项目代码"
        Me.项目代码DataGridViewTextBoxColumn.MinimumWidth = 2
        Me.项目代码DataGridViewTextBoxColumn.Name = "项目代码DataGridViewTextBoxColumn"
        Me.项目代码DataGridViewTextBoxColumn.ReadOnly = True
        Me.项目代码DataGridViewTextBoxColumn.Visible = False
        Me.项目代码DataGridViewTextBoxColumn.Width = 2
        '
        '选手类型DataGridViewTextBoxColumn
        '
        Me.选手类型DataGridViewTextBoxColumn.DataPropertyName = "选手类型"
        Me.选手类型DataGridViewTextBoxColumn.HeaderText = "选手类型"
        Me.选手类型DataGridViewTextBoxColumn.MinimumWidth = 2
        Me.选手类型DataGridViewTextBoxColumn.Name = "选手类型DataGridViewTextBoxColumn"
        Me.选手类型DataGridViewTextBoxColumn.ReadOnly = True
        Me.选手类型DataGridViewTextBoxColumn.Visible = False
        Me.选手类型DataGridViewTextBoxColumn.Width = 2
        '
        '学校代码DataGridViewTextBoxColumn
        '
        Me.学校代码DataGridViewTextBoxColumn.DataPropertyName = "学校代码"
        Me.学校代码DataGridViewTextBoxColumn.HeaderText = "学校代码"
        Me.学校代码DataGridViewTextBoxColumn.MinimumWidth = 2
        Me.学校代码DataGridViewTextBoxColumn.Name = "学校代码DataGridViewTextBoxColumn"
        Me.学校代码DataGridViewTextBoxColumn.ReadOnly = True
        Me.学校代码DataGridViewTextBoxColumn.Visible = False
        Me.学校代码DataGridViewTextBoxColumn.Width = 2
        '
        '骨龄检测DataGridViewTextBoxColumn
        '
        Me.骨龄检测DataGridViewTextBoxColumn.DataPropertyName = "骨龄检测"
        Me.骨龄检测DataGridViewTextBoxColumn.HeaderText = "骨龄检测"
        Me.骨龄检测DataGridViewTextBoxColumn.Name = "骨龄检测DataGridViewTextBoxColumn"
        Me.骨龄检测DataGridViewTextBoxColumn.ReadOnly = True
        Me.骨龄检测DataGridViewTextBoxColumn.Width = 80
        '
        '申请人IDDataGridViewTextBoxColumn
        '
        Me.申请人IDDataGridViewTextBoxColumn.DataPropertyName = "申请人ID"
        Me.申请人IDDataGridViewTextBoxColumn.HeaderText = "申请人ID"
        Me.申请人IDDataGridViewTextBoxColumn.MinimumWidth = 2
        Me.申请人IDDataGridViewTextBoxColumn.Name = "申请人IDDataGridViewTextBoxColumn"
        Me.申请人IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.申请人IDDataGridViewTextBoxColumn.Visible = False
        Me.申请人IDDataGridViewTextBoxColumn.Width = 2
        '
        '申请日期DataGridViewTextBoxColumn
        '
        Me.申请日期DataGridViewTextBoxColumn.DataPropertyName = "申请日期"
        Me.申请日期DataGridViewTextBoxColumn.HeaderText = "申请日期"
        Me.申请日期DataGridViewTextBoxColumn.Name = "申请日期DataGridViewTextBoxColumn"
        Me.申请日期DataGridViewTextBoxColumn.ReadOnly = True
        Me.申请日期DataGridViewTextBoxColumn.Visible = False
        Me.申请日期DataGridViewTextBoxColumn.Width = 80
        '
        '申请年限DataGridViewTextBoxColumn
        '
        Me.申请年限DataGridViewTextBoxColumn.DataPropertyName = "申请年限"
        Me.申请年限DataGridViewTextBoxColumn.HeaderText = "有效期"
        Me.申请年限DataGridViewTextBoxColumn.Name = "申请年限DataGridViewTextBoxColumn"
        Me.申请年限DataGridViewTextBoxColumn.ReadOnly = True
        Me.申请年限DataGridViewTextBoxColumn.Width = 68
        '
        '审批人IDDataGridViewTextBoxColumn
        '
        Me.审批人IDDataGridViewTextBoxColumn.DataPropertyName = "审批人ID"
        Me.审批人IDDataGridViewTextBoxColumn.HeaderText = "审批人ID"
        Me.审批人IDDataGridViewTextBoxColumn.Name = "审批人IDDataGridViewTextBoxColumn"
        Me.审批人IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.审批人IDDataGridViewTextBoxColumn.Visible = False
        '
        '审核日期DataGridViewTextBoxColumn
        '
        Me.审核日期DataGridViewTextBoxColumn.DataPropertyName = "审核日期"
        Me.审核日期DataGridViewTextBoxColumn.HeaderText = "审核日期"
        Me.审核日期DataGridViewTextBoxColumn.Name = "审核日期DataGridViewTextBoxColumn"
        Me.审核日期DataGridViewTextBoxColumn.ReadOnly = True
        Me.审核日期DataGridViewTextBoxColumn.Visible = False
        '
        '有效日期DataGridViewTextBoxColumn
        '
        Me.有效日期DataGridViewTextBoxColumn.DataPropertyName = "有效日期"
        Me.有效日期DataGridViewTextBoxColumn.HeaderText = "有效日期"
        Me.有效日期DataGridViewTextBoxColumn.Name = "有效日期DataGridViewTextBoxColumn"
        Me.有效日期DataGridViewTextBoxColumn.ReadOnly = True
        Me.有效日期DataGridViewTextBoxColumn.Visible = False
        '
        '制证人IDDataGridViewTextBoxColumn
        '
        Me.制证人IDDataGridViewTextBoxColumn.DataPropertyName = "制证人ID"
        Me.制证人IDDataGridViewTextBoxColumn.HeaderText = "制证人ID"
        Me.制证人IDDataGridViewTextBoxColumn.Name = "制证人IDDataGridViewTextBoxColumn"
        Me.制证人IDDataGridViewTextBoxColumn.ReadOnly = True
        Me.制证人IDDataGridViewTextBoxColumn.Visible = False
        '
        '制证日期DataGridViewTextBoxColumn
        '
        Me.制证日期DataGridViewTextBoxColumn.DataPropertyName = "制证日期"
        Me.制证日期DataGridViewTextBoxColumn.HeaderText = "制证日期"
        Me.制证日期DataGridViewTextBoxColumn.Name = "制证日期DataGridViewTextBoxColumn"
        Me.制证日期DataGridViewTextBoxColumn.ReadOnly = True
        Me.制证日期DataGridViewTextBoxColumn.Visible = False
        '
        '变更记录DataGridViewTextBoxColumn
        '
        Me.变更记录DataGridViewTextBoxColumn.DataPropertyName = "变更记录"
        Me.变更记录DataGridViewTextBoxColumn.HeaderText = "变更记录"
        Me.变更记录DataGridViewTextBoxColumn.Name = "变更记录DataGridViewTextBoxColumn"
        Me.变更记录DataGridViewTextBoxColumn.ReadOnly = True
        Me.变更记录DataGridViewTextBoxColumn.Visible = False
        '
        '注册信息BindingSource
        '
        Me.注册信息BindingSource.DataMember = "注册信息"
        Me.注册信息BindingSource.DataSource = Me.运动员注册DataSet1
        '
        '运动员注册DataSet1
        '
        Me.运动员注册DataSet1.DataSetName = "运动员注册DataSet1"
        Me.运动员注册DataSet1.EnforceConstraints = False
        Me.运动员注册DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PIC身份证
        '
        Me.PIC身份证.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PIC身份证.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PIC身份证.Image = CType(resources.GetObject("PIC身份证.Image"), System.Drawing.Image)
        Me.PIC身份证.Location = New System.Drawing.Point(549, 41)
        Me.PIC身份证.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PIC身份证.Name = "PIC身份证"
        Me.PIC身份证.Size = New System.Drawing.Size(479, 268)
        Me.PIC身份证.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PIC身份证.TabIndex = 2
        Me.PIC身份证.TabStop = False
        Me.ToolTipInput.SetToolTip(Me.PIC身份证, "双击修改或添加身份证扫描件")
        '
        'BTSaveAthReg
        '
        Me.BTSaveAthReg.Location = New System.Drawing.Point(221, 630)
        Me.BTSaveAthReg.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BTSaveAthReg.Name = "BTSaveAthReg"
        Me.BTSaveAthReg.Size = New System.Drawing.Size(60, 29)
        Me.BTSaveAthReg.TabIndex = 24
        Me.BTSaveAthReg.Text = "保存"
        Me.BTSaveAthReg.UseVisualStyleBackColor = True
        '
        'BT新建
        '
        Me.BT新建.Location = New System.Drawing.Point(155, 630)
        Me.BT新建.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT新建.Name = "BT新建"
        Me.BT新建.Size = New System.Drawing.Size(60, 29)
        Me.BT新建.TabIndex = 25
        Me.BT新建.Text = "新建"
        Me.BT新建.UseVisualStyleBackColor = True
        '
        'PicDelIDImage
        '
        Me.PicDelIDImage.BackColor = System.Drawing.Color.Transparent
        Me.PicDelIDImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicDelIDImage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDelIDImage.Image = CType(resources.GetObject("PicDelIDImage.Image"), System.Drawing.Image)
        Me.PicDelIDImage.Location = New System.Drawing.Point(995, 41)
        Me.PicDelIDImage.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PicDelIDImage.Name = "PicDelIDImage"
        Me.PicDelIDImage.Size = New System.Drawing.Size(33, 42)
        Me.PicDelIDImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PicDelIDImage.TabIndex = 27
        Me.PicDelIDImage.TabStop = False
        '
        '注册信息TableAdapter
        '
        Me.注册信息TableAdapter.ClearBeforeFill = True
        '
        'BT删除
        '
        Me.BT删除.Location = New System.Drawing.Point(85, 630)
        Me.BT删除.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT删除.Name = "BT删除"
        Me.BT删除.Size = New System.Drawing.Size(60, 29)
        Me.BT删除.TabIndex = 28
        Me.BT删除.Text = "删除"
        Me.BT删除.UseVisualStyleBackColor = True
        '
        'ToolTipInput
        '
        Me.ToolTipInput.AutomaticDelay = 200
        Me.ToolTipInput.AutoPopDelay = 8000
        Me.ToolTipInput.InitialDelay = 200
        Me.ToolTipInput.IsBalloon = True
        Me.ToolTipInput.ReshowDelay = 40
        Me.ToolTipInput.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTipInput.ToolTipTitle = "操作提示"
        '
        'BT审核
        '
        Me.BT审核.BackColor = System.Drawing.Color.Cyan
        Me.BT审核.Location = New System.Drawing.Point(16, 630)
        Me.BT审核.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT审核.Name = "BT审核"
        Me.BT审核.Size = New System.Drawing.Size(60, 29)
        Me.BT审核.TabIndex = 29
        Me.BT审核.Text = "审核"
        Me.BT审核.UseVisualStyleBackColor = False
        '
        'Grp审核
        '
        Me.Grp审核.Controls.Add(Me.BTExitCHK)
        Me.Grp审核.Controls.Add(Me.BT手动修改有效期)
        Me.Grp审核.Controls.Add(Me.Label26)
        Me.Grp审核.Controls.Add(Me.DateTimePickerEnd)
        Me.Grp审核.Controls.Add(Me.DateTimePickerBegin)
        Me.Grp审核.Controls.Add(Me.BT全部正确)
        Me.Grp审核.Controls.Add(Me.BT手动修改注册证号)
        Me.Grp审核.Controls.Add(Me.BT通过)
        Me.Grp审核.Controls.Add(Me.BT未通过)
        Me.Grp审核.Controls.Add(Me.Txt审核人密码)
        Me.Grp审核.Controls.Add(Me.Cob审核人列表)
        Me.Grp审核.Controls.Add(Me.BT审核人)
        Me.Grp审核.Controls.Add(Me.Label25)
        Me.Grp审核.Controls.Add(Me.Txt骨龄检测)
        Me.Grp审核.Controls.Add(Me.Label24)
        Me.Grp审核.Controls.Add(Me.Chk身份证扫描)
        Me.Grp审核.Controls.Add(Me.Chk照片)
        Me.Grp审核.Controls.Add(Me.Chk骨龄)
        Me.Grp审核.Controls.Add(Me.Label8)
        Me.Grp审核.Controls.Add(Me.Chk学籍)
        Me.Grp审核.Controls.Add(Me.CHK身份证)
        Me.Grp审核.Controls.Add(Me.Label23)
        Me.Grp审核.Controls.Add(Me.Label22)
        Me.Grp审核.Controls.Add(Me.TxtNew注册证号)
        Me.Grp审核.Location = New System.Drawing.Point(291, 318)
        Me.Grp审核.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Grp审核.Name = "Grp审核"
        Me.Grp审核.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Grp审核.Size = New System.Drawing.Size(739, 341)
        Me.Grp审核.TabIndex = 30
        Me.Grp审核.TabStop = False
        Me.Grp审核.Text = " 运动员注册审核 "
        Me.Grp审核.Visible = False
        '
        'BTExitCHK
        '
        Me.BTExitCHK.Location = New System.Drawing.Point(631, 300)
        Me.BTExitCHK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BTExitCHK.Name = "BTExitCHK"
        Me.BTExitCHK.Size = New System.Drawing.Size(75, 29)
        Me.BTExitCHK.TabIndex = 23
        Me.BTExitCHK.Text = "退出"
        Me.BTExitCHK.UseVisualStyleBackColor = True
        '
        'BT手动修改有效期
        '
        Me.BT手动修改有效期.Location = New System.Drawing.Point(548, 254)
        Me.BT手动修改有效期.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT手动修改有效期.Name = "BT手动修改有效期"
        Me.BT手动修改有效期.Size = New System.Drawing.Size(157, 29)
        Me.BT手动修改有效期.TabIndex = 22
        Me.BT手动修改有效期.Text = "手动修改有效期"
        Me.BT手动修改有效期.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label26.Location = New System.Drawing.Point(345, 259)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 20)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "至"
        '
        'DateTimePickerEnd
        '
        Me.DateTimePickerEnd.Enabled = False
        Me.DateTimePickerEnd.Location = New System.Drawing.Point(381, 256)
        Me.DateTimePickerEnd.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePickerEnd.Name = "DateTimePickerEnd"
        Me.DateTimePickerEnd.Size = New System.Drawing.Size(147, 25)
        Me.DateTimePickerEnd.TabIndex = 20
        '
        'DateTimePickerBegin
        '
        Me.DateTimePickerBegin.Enabled = False
        Me.DateTimePickerBegin.Location = New System.Drawing.Point(192, 256)
        Me.DateTimePickerBegin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DateTimePickerBegin.Name = "DateTimePickerBegin"
        Me.DateTimePickerBegin.Size = New System.Drawing.Size(147, 25)
        Me.DateTimePickerBegin.TabIndex = 19
        '
        'BT全部正确
        '
        Me.BT全部正确.Location = New System.Drawing.Point(256, 139)
        Me.BT全部正确.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT全部正确.Name = "BT全部正确"
        Me.BT全部正确.Size = New System.Drawing.Size(100, 29)
        Me.BT全部正确.TabIndex = 18
        Me.BT全部正确.Text = "全部正确"
        Me.BT全部正确.UseVisualStyleBackColor = True
        '
        'BT手动修改注册证号
        '
        Me.BT手动修改注册证号.Location = New System.Drawing.Point(548, 90)
        Me.BT手动修改注册证号.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT手动修改注册证号.Name = "BT手动修改注册证号"
        Me.BT手动修改注册证号.Size = New System.Drawing.Size(157, 29)
        Me.BT手动修改注册证号.TabIndex = 17
        Me.BT手动修改注册证号.Text = "手动修改注册证号"
        Me.BT手动修改注册证号.UseVisualStyleBackColor = True
        '
        'BT通过
        '
        Me.BT通过.Location = New System.Drawing.Point(497, 300)
        Me.BT通过.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT通过.Name = "BT通过"
        Me.BT通过.Size = New System.Drawing.Size(125, 29)
        Me.BT通过.TabIndex = 16
        Me.BT通过.Text = "审核通过"
        Me.BT通过.UseVisualStyleBackColor = True
        '
        'BT未通过
        '
        Me.BT未通过.Location = New System.Drawing.Point(319, 300)
        Me.BT未通过.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT未通过.Name = "BT未通过"
        Me.BT未通过.Size = New System.Drawing.Size(171, 29)
        Me.BT未通过.TabIndex = 15
        Me.BT未通过.Text = "资料不全，未通过"
        Me.BT未通过.UseVisualStyleBackColor = True
        '
        'Txt审核人密码
        '
        Me.Txt审核人密码.Location = New System.Drawing.Point(509, 41)
        Me.Txt审核人密码.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Txt审核人密码.MaxLength = 16
        Me.Txt审核人密码.Name = "Txt审核人密码"
        Me.Txt审核人密码.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txt审核人密码.Size = New System.Drawing.Size(192, 25)
        Me.Txt审核人密码.TabIndex = 13
        Me.Txt审核人密码.Visible = False
        '
        'Cob审核人列表
        '
        Me.Cob审核人列表.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cob审核人列表.FormattingEnabled = True
        Me.Cob审核人列表.Location = New System.Drawing.Point(319, 42)
        Me.Cob审核人列表.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Cob审核人列表.Name = "Cob审核人列表"
        Me.Cob审核人列表.Size = New System.Drawing.Size(160, 23)
        Me.Cob审核人列表.TabIndex = 12
        Me.Cob审核人列表.Visible = False
        '
        'BT审核人
        '
        Me.BT审核人.Location = New System.Drawing.Point(137, 42)
        Me.BT审核人.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BT审核人.Name = "BT审核人"
        Me.BT审核人.Size = New System.Drawing.Size(153, 29)
        Me.BT审核人.TabIndex = 11
        Me.BT审核人.Text = "点击选择审核人"
        Me.BT审核人.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.Location = New System.Drawing.Point(41, 46)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 20)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "审核人："
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.Location = New System.Drawing.Point(37, 259)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(149, 20)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "注册证有效期："
        '
        'Chk身份证扫描
        '
        Me.Chk身份证扫描.AutoSize = True
        Me.Chk身份证扫描.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Chk身份证扫描.Location = New System.Drawing.Point(303, 209)
        Me.Chk身份证扫描.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Chk身份证扫描.Name = "Chk身份证扫描"
        Me.Chk身份证扫描.Size = New System.Drawing.Size(191, 24)
        Me.Chk身份证扫描.TabIndex = 8
        Me.Chk身份证扫描.Text = "身份证扫描件正确"
        Me.Chk身份证扫描.UseVisualStyleBackColor = True
        '
        'Chk照片
        '
        Me.Chk照片.AutoSize = True
        Me.Chk照片.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Chk照片.Location = New System.Drawing.Point(84, 206)
        Me.Chk照片.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Chk照片.Name = "Chk照片"
        Me.Chk照片.Size = New System.Drawing.Size(111, 24)
        Me.Chk照片.TabIndex = 7
        Me.Chk照片.Text = "照片正确"
        Me.Chk照片.UseVisualStyleBackColor = True
        '
        'Chk骨龄
        '
        Me.Chk骨龄.AutoSize = True
        Me.Chk骨龄.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Chk骨龄.Location = New System.Drawing.Point(543, 174)
        Me.Chk骨龄.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Chk骨龄.Name = "Chk骨龄"
        Me.Chk骨龄.Size = New System.Drawing.Size(151, 24)
        Me.Chk骨龄.TabIndex = 6
        Me.Chk骨龄.Text = "骨龄检测报告"
        Me.Chk骨龄.UseVisualStyleBackColor = True
        '
        'Chk学籍
        '
        Me.Chk学籍.AutoSize = True
        Me.Chk学籍.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Chk学籍.Location = New System.Drawing.Point(303, 175)
        Me.Chk学籍.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Chk学籍.Name = "Chk学籍"
        Me.Chk学籍.Size = New System.Drawing.Size(111, 24)
        Me.Chk学籍.TabIndex = 5
        Me.Chk学籍.Text = "学籍正确"
        Me.Chk学籍.UseVisualStyleBackColor = True
        '
        'CHK身份证
        '
        Me.CHK身份证.AutoSize = True
        Me.CHK身份证.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CHK身份证.Location = New System.Drawing.Point(84, 175)
        Me.CHK身份证.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CHK身份证.Name = "CHK身份证"
        Me.CHK身份证.Size = New System.Drawing.Size(131, 24)
        Me.CHK身份证.TabIndex = 4
        Me.CHK身份证.Text = "身份证正确"
        Me.CHK身份证.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.Location = New System.Drawing.Point(37, 141)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(189, 20)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "审核资料完整性检查"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label22.Location = New System.Drawing.Point(37, 94)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(89, 20)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "注册证号"
        '
        'TxtNew注册证号
        '
        Me.TxtNew注册证号.Font = New System.Drawing.Font("微软雅黑", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TxtNew注册证号.Location = New System.Drawing.Point(137, 86)
        Me.TxtNew注册证号.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TxtNew注册证号.Name = "TxtNew注册证号"
        Me.TxtNew注册证号.ReadOnly = True
        Me.TxtNew注册证号.Size = New System.Drawing.Size(399, 34)
        Me.TxtNew注册证号.TabIndex = 0
        Me.TxtNew注册证号.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1045, 702)
        Me.Controls.Add(Me.Grp审核)
        Me.Controls.Add(Me.BT审核)
        Me.Controls.Add(Me.BT删除)
        Me.Controls.Add(Me.PicDelIDImage)
        Me.Controls.Add(Me.BT新建)
        Me.Controls.Add(Me.BTSaveAthReg)
        Me.Controls.Add(Me.DGV注册信息)
        Me.Controls.Add(Me.Grp选填项目)
        Me.Controls.Add(Me.Grb必填项目)
        Me.Controls.Add(Me.PIC身份证)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainForm"
        CType(Me.errp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Grb必填项目.ResumeLayout(False)
        Me.Grb必填项目.PerformLayout()
        CType(Me.PicDelPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp选填项目.ResumeLayout(False)
        Me.Grp选填项目.PerformLayout()
        CType(Me.DGV注册信息, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.注册信息BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.运动员注册DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC身份证, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDelIDImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grp审核.ResumeLayout(False)
        Me.Grp审核.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
