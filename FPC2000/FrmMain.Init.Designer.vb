Partial Class FrmMain

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开dat文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.连接EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.端口UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.读取配置RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写入配置WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.选项TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.模块MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FPC1000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FPC2000ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM92XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9210MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9220MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM93XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MPUMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MPUMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM95XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9540ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9560MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9580MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM96XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9610MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9620MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9120MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM410NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM420NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作权限ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.波特率ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.无校验ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.奇校验ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.偶校验ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.停止位ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.系统工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.配置转换ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6100UToHGM6100NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NNCCANToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCANToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.简体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.在线更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TLSBtn_ReadConfig = New System.Windows.Forms.ToolStripButton()
        Me.TLSBtn_WriteConfig = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.PortCboMain = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.MainModAddr = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.TslLabelDisplay = New System.Windows.Forms.ToolStripLabel()
        Me.PortCboShow = New System.Windows.Forms.ToolStripComboBox()
        Me.TSLableModAddress = New System.Windows.Forms.ToolStripLabel()
        Me.ShowModAddr = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TLSBtnCancel = New System.Windows.Forms.ToolStripSplitButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IpAddr1 = New IpAddr()
        Me.IpAddr2 = New IpAddr()
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.TmrAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.连接EToolStripMenuItem, Me.选项TToolStripMenuItem, Me.语言ToolStripMenuItem1, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1024, 25)
        Me.MenuStrip.TabIndex = 0
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.另存为ToolStripMenuItem, Me.ToolStripSeparator2, Me.打印PToolStripMenuItem, Me.打开dat文件ToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Text = "文件(&F)"
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Text = "新建(&N)"
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Text = "打开(&O)"
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Text = "保存(&S)"
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        Me.另存为ToolStripMenuItem.Text = "另存为(&A)"
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        Me.打印PToolStripMenuItem.Text = "打印(&P)"
        Me.打开dat文件ToolStripMenuItem.Name = "打开dat文件ToolStripMenuItem"
        Me.打开dat文件ToolStripMenuItem.Text = "打开dat文件"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "退出(&X)"
        '
        '连接EToolStripMenuItem
        '
        Me.连接EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.端口UToolStripMenuItem, Me.toolStripSeparator13, Me.读取配置RToolStripMenuItem, Me.写入配置WToolStripMenuItem})
        Me.连接EToolStripMenuItem.Name = "连接EToolStripMenuItem"
        Me.连接EToolStripMenuItem.Text = "连接(&E)"
        Me.端口UToolStripMenuItem.Name = "端口UToolStripMenuItem"
        Me.端口UToolStripMenuItem.Text = "端口(&U)"
        Me.toolStripSeparator13.Name = "toolStripSeparator13"
        Me.读取配置RToolStripMenuItem.Name = "读取配置RToolStripMenuItem"
        Me.读取配置RToolStripMenuItem.Text = "读取配置(&R)"
        Me.写入配置WToolStripMenuItem.Name = "写入配置WToolStripMenuItem"
        Me.写入配置WToolStripMenuItem.Text = "写入配置(&W)"
        '
        '选项TToolStripMenuItem
        '
        Me.选项TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.模块MToolStripMenuItem, Me.语言ToolStripMenuItem, Me.操作权限ToolStripMenuItem, Me.波特率ToolStripMenuItem, Me.ToolStripMenuItem2, Me.停止位ToolStripMenuItem, Me.系统工具TToolStripMenuItem, Me.配置转换ToolStripMenuItem})
        Me.选项TToolStripMenuItem.Name = "选项TToolStripMenuItem"
        Me.选项TToolStripMenuItem.Text = "选项(&T)"
        Me.模块MToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FPC1000ToolStripMenuItem, Me.FPC2000ToolStripMenuItem, Me.HGM92XXToolStripMenuItem2, Me.HGM93XXToolStripMenuItem2, Me.HGM94XXToolStripMenuItem2, Me.HGM95XXToolStripMenuItem2, Me.HGM96XXToolStripMenuItem2, Me.ToolStripMenuItem1, Me.HGToolStripMenuItem})
        Me.模块MToolStripMenuItem.Name = "模块MToolStripMenuItem"
        Me.模块MToolStripMenuItem.Text = "模块(&M)"
        Me.FPC1000ToolStripMenuItem.Name = "FPC1000ToolStripMenuItem"
        Me.FPC1000ToolStripMenuItem.Text = "FPC1000"
        Me.FPC2000ToolStripMenuItem.Name = "FPC2000ToolStripMenuItem"
        Me.FPC2000ToolStripMenuItem.Text = "FPC2000"
        ' The HGM9X00 model items are carried over from the HGM9X00 window; this window hosts the
        ' FPC models only, so they stay hidden.
        Me.HGM92XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9210MenuItem, Me.HGM9220MenuItem})
        Me.HGM92XXToolStripMenuItem2.Name = "HGM92XXToolStripMenuItem2"
        Me.HGM92XXToolStripMenuItem2.Text = "HGM92XX"
        Me.HGM92XXToolStripMenuItem2.Visible = False
        Me.HGM9210MenuItem.Name = "HGM9210MenuItem"
        Me.HGM9210MenuItem.Text = "HGM9210"
        Me.HGM9220MenuItem.Name = "HGM9220MenuItem"
        Me.HGM9220MenuItem.Text = "HGM9220"
        Me.HGM93XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9310MenuItem, Me.HGM9320MenuItem, Me.HGM9310MPUMenuItem, Me.HGM9320MPUMenuItem})
        Me.HGM93XXToolStripMenuItem2.Name = "HGM93XXToolStripMenuItem2"
        Me.HGM93XXToolStripMenuItem2.Text = "HGM93XX"
        Me.HGM93XXToolStripMenuItem2.Visible = False
        Me.HGM9310MenuItem.Name = "HGM9310MenuItem"
        Me.HGM9310MenuItem.Text = "HGM9310"
        Me.HGM9320MenuItem.Name = "HGM9320MenuItem"
        Me.HGM9320MenuItem.Text = "HGM9320"
        Me.HGM9310MPUMenuItem.Name = "HGM9310MPUMenuItem"
        Me.HGM9310MPUMenuItem.Text = "HGM9310MPU(CAN)"
        Me.HGM9320MPUMenuItem.Name = "HGM9320MPUMenuItem"
        Me.HGM9320MPUMenuItem.Text = "HGM9320MPU(CAN)"
        Me.HGM94XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410MenuItem, Me.HGM9420MenuItem})
        Me.HGM94XXToolStripMenuItem2.Name = "HGM94XXToolStripMenuItem2"
        Me.HGM94XXToolStripMenuItem2.Text = "HGM94XX"
        Me.HGM94XXToolStripMenuItem2.Visible = False
        Me.HGM9410MenuItem.Name = "HGM9410MenuItem"
        Me.HGM9410MenuItem.Text = "HGM9410"
        Me.HGM9420MenuItem.Name = "HGM9420MenuItem"
        Me.HGM9420MenuItem.Text = "HGM9420"
        Me.HGM95XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9510MenuItem, Me.HGM9520MenuItem, Me.HGM9530ToolStripMenuItem, Me.HGM9540ToolStripMenuItem, Me.HGM9560MenuItem, Me.HGM9580MenuItem})
        Me.HGM95XXToolStripMenuItem2.Name = "HGM95XXToolStripMenuItem2"
        Me.HGM95XXToolStripMenuItem2.Text = "HGM95XX"
        Me.HGM95XXToolStripMenuItem2.Visible = False
        Me.HGM9510MenuItem.Name = "HGM9510MenuItem"
        Me.HGM9510MenuItem.Text = "HGM9510"
        Me.HGM9520MenuItem.Name = "HGM9520MenuItem"
        Me.HGM9520MenuItem.Text = "HGM9520"
        Me.HGM9530ToolStripMenuItem.Name = "HGM9530ToolStripMenuItem"
        Me.HGM9530ToolStripMenuItem.Text = "HGM9530"
        Me.HGM9540ToolStripMenuItem.Name = "HGM9540ToolStripMenuItem"
        Me.HGM9540ToolStripMenuItem.Text = "HGM9540"
        Me.HGM9560MenuItem.Name = "HGM9560MenuItem"
        Me.HGM9560MenuItem.Text = "HGM9560"
        Me.HGM9580MenuItem.Name = "HGM9580MenuItem"
        Me.HGM9580MenuItem.Text = "HGM9580"
        Me.HGM96XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9610MenuItem, Me.HGM9620MenuItem})
        Me.HGM96XXToolStripMenuItem2.Name = "HGM96XXToolStripMenuItem2"
        Me.HGM96XXToolStripMenuItem2.Text = "HGM96XX"
        Me.HGM96XXToolStripMenuItem2.Visible = False
        Me.HGM9610MenuItem.Name = "HGM9610MenuItem"
        Me.HGM9610MenuItem.Text = "HGM9610"
        Me.HGM9620MenuItem.Name = "HGM9620MenuItem"
        Me.HGM9620MenuItem.Text = "HGM9620"
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9120MenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "HGM91XX"
        Me.ToolStripMenuItem1.Visible = False
        Me.HGM9120MenuItem.Name = "HGM9120MenuItem"
        Me.HGM9120MenuItem.Text = "HGM9120"
        Me.HGToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM410NToolStripMenuItem, Me.HGM420NToolStripMenuItem})
        Me.HGToolStripMenuItem.Name = "HGToolStripMenuItem"
        Me.HGToolStripMenuItem.Text = "HGM400N"
        Me.HGToolStripMenuItem.Visible = False
        Me.HGM410NToolStripMenuItem.Name = "HGM410NToolStripMenuItem"
        Me.HGM410NToolStripMenuItem.Text = "HGM410N"
        Me.HGM420NToolStripMenuItem.Name = "HGM420NToolStripMenuItem"
        Me.HGM420NToolStripMenuItem.Text = "HGM420N"
        Me.语言ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.中文ToolStripMenuItem, Me.英文ToolStripMenuItem, Me.繁体中文ToolStripMenuItem})
        Me.语言ToolStripMenuItem.Name = "语言ToolStripMenuItem"
        Me.语言ToolStripMenuItem.Text = "语言(&L)"
        Me.中文ToolStripMenuItem.Name = "中文ToolStripMenuItem"
        Me.中文ToolStripMenuItem.Text = "中文"
        Me.英文ToolStripMenuItem.Name = "英文ToolStripMenuItem"
        Me.英文ToolStripMenuItem.Text = "English"
        Me.繁体中文ToolStripMenuItem.Name = "繁体中文ToolStripMenuItem"
        Me.繁体中文ToolStripMenuItem.Text = "繁體中文"
        Me.操作权限ToolStripMenuItem.Name = "操作权限ToolStripMenuItem"
        Me.操作权限ToolStripMenuItem.Text = "操作权限"
        Me.波特率ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BpsToolStripMenuItem, Me.BpsToolStripMenuItem1, Me.BpsToolStripMenuItem2, Me.BpsToolStripMenuItem3, Me.BpsToolStripMenuItem4})
        Me.波特率ToolStripMenuItem.Name = "波特率ToolStripMenuItem"
        Me.波特率ToolStripMenuItem.Text = "波特率"
        Me.BpsToolStripMenuItem.Name = "BpsToolStripMenuItem"
        Me.BpsToolStripMenuItem.Text = "2400bps"
        Me.BpsToolStripMenuItem1.Name = "BpsToolStripMenuItem1"
        Me.BpsToolStripMenuItem1.Text = "4800bps"
        Me.BpsToolStripMenuItem2.Name = "BpsToolStripMenuItem2"
        Me.BpsToolStripMenuItem2.Text = "9600bps"
        Me.BpsToolStripMenuItem3.Name = "BpsToolStripMenuItem3"
        Me.BpsToolStripMenuItem3.Text = "19200bps"
        Me.BpsToolStripMenuItem4.Name = "BpsToolStripMenuItem4"
        Me.BpsToolStripMenuItem4.Text = "38400bps"
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.无校验ToolStripMenuItem, Me.奇校验ToolStripMenuItem, Me.偶校验ToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "校验位"
        Me.无校验ToolStripMenuItem.Name = "无校验ToolStripMenuItem"
        Me.无校验ToolStripMenuItem.Text = "无校验"
        Me.奇校验ToolStripMenuItem.Name = "奇校验ToolStripMenuItem"
        Me.奇校验ToolStripMenuItem.Text = "奇校验"
        Me.偶校验ToolStripMenuItem.Name = "偶校验ToolStripMenuItem"
        Me.偶校验ToolStripMenuItem.Text = "偶校验"
        Me.停止位ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.停止位ToolStripMenuItem.Name = "停止位ToolStripMenuItem"
        Me.停止位ToolStripMenuItem.Text = "停止位"
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "1"
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Text = "2"
        Me.系统工具TToolStripMenuItem.Name = "系统工具TToolStripMenuItem"
        Me.系统工具TToolStripMenuItem.Text = "系统工具(&T)"
        Me.配置转换ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6100UToHGM6100NToolStripMenuItem, Me.HGM6110NNCCANToolStripMenuItem1, Me.HGM6120NNCCANToolStripMenuItem2})
        Me.配置转换ToolStripMenuItem.Name = "配置转换ToolStripMenuItem"
        Me.配置转换ToolStripMenuItem.Text = "配置转换"
        Me.配置转换ToolStripMenuItem.Visible = False
        Me.HGM6100UToHGM6100NToolStripMenuItem.Name = "HGM6100UToHGM6100NToolStripMenuItem"
        Me.HGM6100UToHGM6100NToolStripMenuItem.Text = "HGM6100U To HGM6100N"
        Me.HGM6110NNCCANToolStripMenuItem1.Name = "HGM6110NNCCANToolStripMenuItem1"
        Me.HGM6110NNCCANToolStripMenuItem1.Text = "HGM6110N(CAN)"
        Me.HGM6120NNCCANToolStripMenuItem2.Name = "HGM6120NNCCANToolStripMenuItem2"
        Me.HGM6120NNCCANToolStripMenuItem2.Text = "HGM6120N(CAN)"
        '
        '语言ToolStripMenuItem1
        '
        Me.语言ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.简体中文ToolStripMenuItem, Me.英文EnglishToolStripMenuItem, Me.繁体中文ToolStripMenuItem1})
        Me.语言ToolStripMenuItem1.Name = "语言ToolStripMenuItem1"
        Me.语言ToolStripMenuItem1.Text = "语言/Language"
        Me.简体中文ToolStripMenuItem.Name = "简体中文ToolStripMenuItem"
        Me.简体中文ToolStripMenuItem.Text = "简体中文"
        Me.英文EnglishToolStripMenuItem.Name = "英文EnglishToolStripMenuItem"
        Me.英文EnglishToolStripMenuItem.Text = "English"
        Me.繁体中文ToolStripMenuItem1.Name = "繁体中文ToolStripMenuItem1"
        Me.繁体中文ToolStripMenuItem1.Text = "繁體中文"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.在线更新ToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Text = "帮助(&H)"
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Text = "云平台设置"
        Me.在线更新ToolStripMenuItem.Name = "在线更新ToolStripMenuItem"
        Me.在线更新ToolStripMenuItem.Text = "在线更新"
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "关于(&A)..."
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton2, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.TLSBtn_ReadConfig, Me.TLSBtn_WriteConfig, Me.ToolStripButton7, Me.ToolStripLabel5, Me.PortCboMain, Me.ToolStripLabel3, Me.MainModAddr, Me.ToolStripLabel1, Me.ToolStripSeparator6, Me.TslLabelDisplay, Me.PortCboShow, Me.TSLableModAddress, Me.ShowModAddr, Me.ToolStripLabel7, Me.ToolStripLabel2, Me.ToolStripDropDownButton1, Me.ToolStripLabel4, Me.ToolStripTextBox4})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1024, 25)
        Me.ToolStrip.TabIndex = 1
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Text = "新建"
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Text = "打开"
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Text = "保存"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.TLSBtn_ReadConfig.Enabled = False
        Me.TLSBtn_ReadConfig.Name = "TLSBtn_ReadConfig"
        Me.TLSBtn_ReadConfig.Text = "读取配置"
        Me.TLSBtn_WriteConfig.Enabled = False
        Me.TLSBtn_WriteConfig.Name = "TLSBtn_WriteConfig"
        Me.TLSBtn_WriteConfig.Text = "写入配置"
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "刷新"
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Text = "主控:"
        Me.PortCboMain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortCboMain.Name = "PortCboMain"
        Me.PortCboMain.Size = New System.Drawing.Size(90, 25)
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Text = "地址:"
        Me.ToolStripLabel3.Visible = False
        Me.MainModAddr.Name = "MainModAddr"
        Me.MainModAddr.Size = New System.Drawing.Size(50, 25)
        Me.MainModAddr.Text = "1"
        Me.MainModAddr.Visible = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "IP:"
        Me.ToolStripLabel1.Visible = False
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.TslLabelDisplay.Name = "TslLabelDisplay"
        Me.TslLabelDisplay.Text = "显示:"
        Me.PortCboShow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortCboShow.Name = "PortCboShow"
        Me.PortCboShow.Size = New System.Drawing.Size(90, 25)
        Me.TSLableModAddress.Name = "TSLableModAddress"
        Me.TSLableModAddress.Text = "地址:"
        Me.TSLableModAddress.Visible = False
        Me.ShowModAddr.Name = "ShowModAddr"
        Me.ShowModAddr.Size = New System.Drawing.Size(50, 25)
        Me.ShowModAddr.Text = "1"
        Me.ShowModAddr.Visible = False
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Text = "IP:"
        Me.ToolStripLabel7.Visible = False
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Visible = False
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(75, 25)
        Me.ToolStripDropDownButton1.Visible = False
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "配置文件："
        Me.ToolStripLabel4.Visible = False
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.ReadOnly = True
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(300, 25)
        Me.ToolStripTextBox4.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel6, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel4, Me.ToolStripProgressBar2, Me.ToolStripStatusLabel5, Me.TLSBtnCancel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 718)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1024, 22)
        Me.StatusStrip.TabIndex = 2
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Text = "状态:"
        Me.ToolStripStatusLabel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Tag = 0
        Me.ToolStripStatusLabel2.Text = "未连接"
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Visible = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar1.Visible = False
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Visible = False
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        Me.ToolStripProgressBar2.Size = New System.Drawing.Size(200, 16)
        Me.ToolStripProgressBar2.Visible = False
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Spring = True
        Me.TLSBtnCancel.BackColor = System.Drawing.Color.DodgerBlue
        Me.TLSBtnCancel.Name = "TLSBtnCancel"
        Me.TLSBtnCancel.Text = "取消"
        Me.TLSBtnCancel.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 668)
        Me.Panel1.TabIndex = 3
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(230, 50)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(20, 668)
        Me.Splitter1.TabIndex = 4
        Me.Splitter1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(230, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(774, 24)
        Me.Label1.TabIndex = 5
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IpAddr1, IpAddr2: address boxes laid over the tool strip (AdjustIPAddrPosition places them)
        '
        Me.IpAddr1.Location = New System.Drawing.Point(425, 26)
        Me.IpAddr1.Name = "IpAddr1"
        Me.IpAddr1.TabIndex = 6
        Me.IpAddr1.Visible = False
        Me.IpAddr2.Location = New System.Drawing.Point(700, 26)
        Me.IpAddr2.Name = "IpAddr2"
        Me.IpAddr2.TabIndex = 7
        Me.IpAddr2.Visible = False
        '
        'TmrMain, TmrAlarm, Timer1
        '
        Me.TmrMain.Enabled = True
        Me.TmrMain.Interval = 100
        Me.TmrAlarm.Enabled = True
        Me.TmrAlarm.Interval = 500
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 740)
        Me.Controls.Add(Me.IpAddr2)
        Me.Controls.Add(Me.IpAddr1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.Text = "FPC2000"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
