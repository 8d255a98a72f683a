Imports System.Windows.Forms
Imports NorleNix
Imports NorleNix.Controls
Imports NorleNix.Menu
Imports NorleNix.Menu.NodeType
Imports NorleNix.Model
Imports NorleNix.TelComGSM
Imports System.IO.Ports
Imports NorleNix.Show
Imports NorleNix.EDIT
Imports NorleNix.FrmWarning

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the SetLanguageAll path for the built-in models: while False only the tree and
    ''' captions are rebuilt; once True, the open page is closed, a calibration page is reopened and
    ''' the first tree node is selected.
    ''' </summary>
    Private LFlag As Boolean = False
    Private NetErr As Boolean = False
    ''' <summary>
    ''' One instance is reused as the confirmation dialog before every configuration write; only an
    ''' OK result sets the WConfig request flag.
    ''' </summary>
    Private tempWarnfr As New NorleNix.FrmWarning()
    Public SplitState As Boolean = True
    Private SplitRefresh As Boolean = False
    Private TreeFix As Boolean = True

    ''' <summary>
    ''' Builds every menu, toolbar and timer, so this must run before any handler here touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not on the finalizer
            ' path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its handle even if disposing the
            ' component list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.HGM9120ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM91XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9210ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9220ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM92XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MPUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MPUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM93XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9540ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9560ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9580ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM95XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9610ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9620ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM96XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.HGM6110NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6100NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110LTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120LTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM61XXLTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM410ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM420ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1790NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4020NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4000NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4100LTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7110NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7120NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM71XXNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7220SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7220NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HES7120PVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9120ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM91XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9210ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9220ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM92XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MPUToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MPUToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM93XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9540ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9560ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9580ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM95XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9610ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9620ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM96XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HGM6110NNCCANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCANToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM61XXNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110LTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120LTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM61XXLTToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM410ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM420ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1790NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4010NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4020NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4000NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4100LTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7110NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7120NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM71XXNToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7220SToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7220NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXNToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM98XXNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HES7120PVToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9120MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9210MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9220MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM92XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MPUMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MPUMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM93XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9540ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9560MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9580MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM95XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9610MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9620MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM96XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开dat文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.端口UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.读取配置RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写入配置WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.连接EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.模块MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作权限ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.系统工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NNCCANToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCANToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6100UToHGM6100NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM410NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM420NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.配置转换ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.在线更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.选项TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.简体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TLSBtn_ReadConfig = New System.Windows.Forms.ToolStripButton()
        Me.TLSBtn_WriteConfig = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.TLSBtnCancel = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IpAddr1 = New UserControl.IpAddr()
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.TmrAlarm = New System.Windows.Forms.Timer(Me.components)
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
        Me.MenuStrip.MdiWindowListItem = Nothing
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1016, 25)
        Me.MenuStrip.TabIndex = 5
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.另存为ToolStripMenuItem, Me.ToolStripSeparator2, Me.打印PToolStripMenuItem, Me.打开dat文件ToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileMenu.Name = "FileMenu"
        resources.ApplyResources(Me.FileMenu, "FileMenu")
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM91XXToolStripMenuItem, Me.HGM92XXToolStripMenuItem, Me.HGM93XXToolStripMenuItem, Me.HGM94XXToolStripMenuItem, Me.HGM95XXToolStripMenuItem, Me.HGM96XXToolStripMenuItem, Me.ToolStripSeparator3, Me.HGM6100NToolStripMenuItem, Me.HGM61XXLTToolStripMenuItem, Me.HGMToolStripMenuItem, Me.HGM1790NToolStripMenuItem, Me.HGM4000NToolStripMenuItem, Me.HGM4100LTToolStripMenuItem, Me.HGM71XXNToolStripMenuItem, Me.HGM7220SToolStripMenuItem, Me.HGM7220NToolStripMenuItem, Me.HGM9410NToolStripMenuItem, Me.HGM9420NToolStripMenuItem, Me.HGM94XXNToolStripMenuItem, Me.HGM9510NToolStripMenuItem, Me.HGM9520NToolStripMenuItem, Me.HGM9530NToolStripMenuItem, Me.HGMToolStripMenuItem2, Me.HES7120PVToolStripMenuItem})
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        '
        'HGM91XXToolStripMenuItem
        '
        Me.HGM91XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9120ToolStripMenuItem})
        Me.HGM91XXToolStripMenuItem.Name = "HGM91XXToolStripMenuItem"
        Me.HGM91XXToolStripMenuItem.Text = "HGM91XX"
        '
        'HGM9120ToolStripMenuItem
        '
        Me.HGM9120ToolStripMenuItem.Name = "HGM9120ToolStripMenuItem"
        Me.HGM9120ToolStripMenuItem.Text = "HGM9120"
        '
        'HGM92XXToolStripMenuItem
        '
        Me.HGM92XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9210ToolStripMenuItem, Me.HGM9220ToolStripMenuItem})
        Me.HGM92XXToolStripMenuItem.Name = "HGM92XXToolStripMenuItem"
        Me.HGM92XXToolStripMenuItem.Text = "HGM92XX"
        '
        'HGM9210ToolStripMenuItem
        '
        Me.HGM9210ToolStripMenuItem.Name = "HGM9210ToolStripMenuItem"
        Me.HGM9210ToolStripMenuItem.Text = "HGM9210"
        '
        'HGM9220ToolStripMenuItem
        '
        Me.HGM9220ToolStripMenuItem.Name = "HGM9220ToolStripMenuItem"
        Me.HGM9220ToolStripMenuItem.Text = "HGM9220"
        '
        'HGM93XXToolStripMenuItem
        '
        Me.HGM93XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9310ToolStripMenuItem, Me.HGM9320ToolStripMenuItem, Me.HGM9310MPUToolStripMenuItem, Me.HGM9320MPUToolStripMenuItem})
        Me.HGM93XXToolStripMenuItem.Name = "HGM93XXToolStripMenuItem"
        Me.HGM93XXToolStripMenuItem.Text = "HGM93XX"
        '
        'HGM9310ToolStripMenuItem
        '
        Me.HGM9310ToolStripMenuItem.Name = "HGM9310ToolStripMenuItem"
        Me.HGM9310ToolStripMenuItem.Text = "HGM9310"
        '
        'HGM9320ToolStripMenuItem
        '
        Me.HGM9320ToolStripMenuItem.Name = "HGM9320ToolStripMenuItem"
        Me.HGM9320ToolStripMenuItem.Text = "HGM9320"
        '
        'HGM9310MPUToolStripMenuItem
        '
        Me.HGM9310MPUToolStripMenuItem.Name = "HGM9310MPUToolStripMenuItem"
        Me.HGM9310MPUToolStripMenuItem.Text = "HGM9310MPU(CAN)"
        '
        'HGM9320MPUToolStripMenuItem
        '
        Me.HGM9320MPUToolStripMenuItem.Name = "HGM9320MPUToolStripMenuItem"
        Me.HGM9320MPUToolStripMenuItem.Text = "HGM9320MPU(CAN)"
        '
        'HGM94XXToolStripMenuItem
        '
        Me.HGM94XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410ToolStripMenuItem, Me.HGM9420ToolStripMenuItem})
        Me.HGM94XXToolStripMenuItem.Name = "HGM94XXToolStripMenuItem"
        Me.HGM94XXToolStripMenuItem.Text = "HGM94XX"
        '
        'HGM9410ToolStripMenuItem
        '
        Me.HGM9410ToolStripMenuItem.Name = "HGM9410ToolStripMenuItem"
        Me.HGM9410ToolStripMenuItem.Text = "HGM9410"
        '
        'HGM9420ToolStripMenuItem
        '
        Me.HGM9420ToolStripMenuItem.Name = "HGM9420ToolStripMenuItem"
        Me.HGM9420ToolStripMenuItem.Text = "HGM9420"
        '
        'HGM95XXToolStripMenuItem
        '
        Me.HGM95XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9510ToolStripMenuItem, Me.HGM9520ToolStripMenuItem, Me.HGM9530ToolStripMenuItem1, Me.HGM9540ToolStripMenuItem1, Me.HGM9560ToolStripMenuItem, Me.HGM9580ToolStripMenuItem})
        Me.HGM95XXToolStripMenuItem.Name = "HGM95XXToolStripMenuItem"
        Me.HGM95XXToolStripMenuItem.Text = "HGM95XX"
        '
        'HGM9510ToolStripMenuItem
        '
        Me.HGM9510ToolStripMenuItem.Name = "HGM9510ToolStripMenuItem"
        Me.HGM9510ToolStripMenuItem.Text = "HGM9510"
        '
        'HGM9520ToolStripMenuItem
        '
        Me.HGM9520ToolStripMenuItem.Name = "HGM9520ToolStripMenuItem"
        Me.HGM9520ToolStripMenuItem.Text = "HGM9520"
        '
        'HGM9530ToolStripMenuItem1
        '
        Me.HGM9530ToolStripMenuItem1.Name = "HGM9530ToolStripMenuItem1"
        Me.HGM9530ToolStripMenuItem1.Text = "HGM9530"
        '
        'HGM9540ToolStripMenuItem1
        '
        Me.HGM9540ToolStripMenuItem1.Name = "HGM9540ToolStripMenuItem1"
        Me.HGM9540ToolStripMenuItem1.Text = "HGM9540"
        '
        'HGM9560ToolStripMenuItem
        '
        Me.HGM9560ToolStripMenuItem.Name = "HGM9560ToolStripMenuItem"
        Me.HGM9560ToolStripMenuItem.Text = "HGM9560"
        '
        'HGM9580ToolStripMenuItem
        '
        Me.HGM9580ToolStripMenuItem.Name = "HGM9580ToolStripMenuItem"
        Me.HGM9580ToolStripMenuItem.Text = "HGM9580"
        '
        'HGM96XXToolStripMenuItem
        '
        Me.HGM96XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9610ToolStripMenuItem, Me.HGM9620ToolStripMenuItem})
        Me.HGM96XXToolStripMenuItem.Name = "HGM96XXToolStripMenuItem"
        Me.HGM96XXToolStripMenuItem.Text = "HGM96XX"
        '
        'HGM9610ToolStripMenuItem
        '
        Me.HGM9610ToolStripMenuItem.Name = "HGM9610ToolStripMenuItem"
        Me.HGM9610ToolStripMenuItem.Text = "HGM9610"
        '
        'HGM9620ToolStripMenuItem
        '
        Me.HGM9620ToolStripMenuItem.Name = "HGM9620ToolStripMenuItem"
        Me.HGM9620ToolStripMenuItem.Text = "HGM9620"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'HGM6100NToolStripMenuItem
        '
        Me.HGM6100NToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110NToolStripMenuItem, Me.HGM6120NNCCANToolStripMenuItem})
        Me.HGM6100NToolStripMenuItem.Name = "HGM6100NToolStripMenuItem"
        Me.HGM6100NToolStripMenuItem.Text = "HGM61XXN"
        '
        'HGM6110NToolStripMenuItem
        '
        Me.HGM6110NToolStripMenuItem.Name = "HGM6110NToolStripMenuItem"
        Me.HGM6110NToolStripMenuItem.Text = "HGM6110N/NC/CAN"
        '
        'HGM6120NNCCANToolStripMenuItem
        '
        Me.HGM6120NNCCANToolStripMenuItem.Name = "HGM6120NNCCANToolStripMenuItem"
        Me.HGM6120NNCCANToolStripMenuItem.Text = "HGM6120N/NC/CAN"
        '
        'HGM61XXLTToolStripMenuItem
        '
        Me.HGM61XXLTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110LTToolStripMenuItem, Me.HGM6120LTToolStripMenuItem})
        Me.HGM61XXLTToolStripMenuItem.Name = "HGM61XXLTToolStripMenuItem"
        Me.HGM61XXLTToolStripMenuItem.Text = "HGM61XXLT"
        '
        'HGM6110LTToolStripMenuItem
        '
        Me.HGM6110LTToolStripMenuItem.Name = "HGM6110LTToolStripMenuItem"
        Me.HGM6110LTToolStripMenuItem.Text = "HGM6110LT"
        '
        'HGM6120LTToolStripMenuItem
        '
        Me.HGM6120LTToolStripMenuItem.Name = "HGM6120LTToolStripMenuItem"
        Me.HGM6120LTToolStripMenuItem.Text = "HGM6120LT"
        '
        'HGMToolStripMenuItem
        '
        Me.HGMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM410ToolStripMenuItem, Me.HGM420ToolStripMenuItem})
        Me.HGMToolStripMenuItem.Name = "HGMToolStripMenuItem"
        Me.HGMToolStripMenuItem.Text = "HGM4XXN"
        '
        'HGM410ToolStripMenuItem
        '
        Me.HGM410ToolStripMenuItem.Name = "HGM410ToolStripMenuItem"
        Me.HGM410ToolStripMenuItem.Text = "HGM410N"
        '
        'HGM420ToolStripMenuItem
        '
        Me.HGM420ToolStripMenuItem.Name = "HGM420ToolStripMenuItem"
        Me.HGM420ToolStripMenuItem.Text = "HGM420N"
        '
        'HGM1790NToolStripMenuItem
        '
        Me.HGM1790NToolStripMenuItem.Name = "HGM1790NToolStripMenuItem"
        Me.HGM1790NToolStripMenuItem.Text = "HGM1790N"
        '
        'HGM4000NToolStripMenuItem
        '
        Me.HGM4000NToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGMToolStripMenuItem1, Me.HGM4020NToolStripMenuItem})
        Me.HGM4000NToolStripMenuItem.Name = "HGM4000NToolStripMenuItem"
        Me.HGM4000NToolStripMenuItem.Text = "HGM40XXN"
        '
        'HGMToolStripMenuItem1
        '
        Me.HGMToolStripMenuItem1.Name = "HGMToolStripMenuItem1"
        Me.HGMToolStripMenuItem1.Text = "HGM4010N/NC/CAN"
        '
        'HGM4020NToolStripMenuItem
        '
        Me.HGM4020NToolStripMenuItem.Name = "HGM4020NToolStripMenuItem"
        Me.HGM4020NToolStripMenuItem.Text = "HGM4020N/NC/CAN"
        '
        'HGM4100LTToolStripMenuItem
        '
        Me.HGM4100LTToolStripMenuItem.Name = "HGM4100LTToolStripMenuItem"
        Me.HGM4100LTToolStripMenuItem.Text = "HGM4100LT"
        '
        'HGM71XXNToolStripMenuItem
        '
        Me.HGM71XXNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110NToolStripMenuItem, Me.HGM7120NToolStripMenuItem})
        Me.HGM71XXNToolStripMenuItem.Name = "HGM71XXNToolStripMenuItem"
        Me.HGM71XXNToolStripMenuItem.Text = "HGM71XXN"
        '
        'HGM7110NToolStripMenuItem
        '
        Me.HGM7110NToolStripMenuItem.Name = "HGM7110NToolStripMenuItem"
        Me.HGM7110NToolStripMenuItem.Text = "HGM7110N"
        '
        'HGM7120NToolStripMenuItem
        '
        Me.HGM7120NToolStripMenuItem.Name = "HGM7120NToolStripMenuItem"
        Me.HGM7120NToolStripMenuItem.Text = "HGM7120N"
        '
        'HGM7220SToolStripMenuItem
        '
        Me.HGM7220SToolStripMenuItem.Name = "HGM7220SToolStripMenuItem"
        Me.HGM7220SToolStripMenuItem.Text = "HGM7220S"
        '
        'HGM7220NToolStripMenuItem
        '
        Me.HGM7220NToolStripMenuItem.Name = "HGM7220NToolStripMenuItem"
        Me.HGM7220NToolStripMenuItem.Text = "HGM7220N"
        '
        'HGM9410NToolStripMenuItem
        '
        Me.HGM9410NToolStripMenuItem.Name = "HGM9410NToolStripMenuItem"
        Me.HGM9410NToolStripMenuItem.Text = "HGM9410N/LT"
        '
        'HGM9420NToolStripMenuItem
        '
        Me.HGM9420NToolStripMenuItem.Name = "HGM9420NToolStripMenuItem"
        Me.HGM9420NToolStripMenuItem.Text = "HGM9420N/LT"
        '
        'HGM94XXNToolStripMenuItem
        '
        Me.HGM94XXNToolStripMenuItem.Name = "HGM94XXNToolStripMenuItem"
        Me.HGM94XXNToolStripMenuItem.Text = "HGM94XXN/LT"
        '
        'HGM9510NToolStripMenuItem
        '
        Me.HGM9510NToolStripMenuItem.Name = "HGM9510NToolStripMenuItem"
        Me.HGM9510NToolStripMenuItem.Text = "HGM9510N"
        '
        'HGM9520NToolStripMenuItem
        '
        Me.HGM9520NToolStripMenuItem.Name = "HGM9520NToolStripMenuItem"
        Me.HGM9520NToolStripMenuItem.Text = "HGM9520N"
        '
        'HGM9530NToolStripMenuItem
        '
        Me.HGM9530NToolStripMenuItem.Name = "HGM9530NToolStripMenuItem"
        Me.HGM9530NToolStripMenuItem.Text = "HGM9530N/HMB9700"
        '
        'HGMToolStripMenuItem2
        '
        Me.HGMToolStripMenuItem2.Name = "HGMToolStripMenuItem2"
        Me.HGMToolStripMenuItem2.Text = "HPC9800"
        '
        'HES7120PVToolStripMenuItem
        '
        Me.HES7120PVToolStripMenuItem.Name = "HES7120PVToolStripMenuItem"
        Me.HES7120PVToolStripMenuItem.Text = "HES7120-PV"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        '
        '另存为ToolStripMenuItem
        '
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        resources.ApplyResources(Me.另存为ToolStripMenuItem, "另存为ToolStripMenuItem")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        resources.ApplyResources(Me.打印PToolStripMenuItem, "打印PToolStripMenuItem")
        '
        '打开dat文件ToolStripMenuItem
        '
        Me.打开dat文件ToolStripMenuItem.Name = "打开dat文件ToolStripMenuItem"
        resources.ApplyResources(Me.打开dat文件ToolStripMenuItem, "打开dat文件ToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        '连接EToolStripMenuItem
        '
        Me.连接EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.端口UToolStripMenuItem, Me.toolStripSeparator13, Me.读取配置RToolStripMenuItem, Me.写入配置WToolStripMenuItem})
        Me.连接EToolStripMenuItem.Name = "连接EToolStripMenuItem"
        resources.ApplyResources(Me.连接EToolStripMenuItem, "连接EToolStripMenuItem")
        '
        '端口UToolStripMenuItem
        '
        Me.端口UToolStripMenuItem.Name = "端口UToolStripMenuItem"
        resources.ApplyResources(Me.端口UToolStripMenuItem, "端口UToolStripMenuItem")
        '
        'toolStripSeparator13
        '
        Me.toolStripSeparator13.Name = "toolStripSeparator13"
        '
        '读取配置RToolStripMenuItem
        '
        Me.读取配置RToolStripMenuItem.Name = "读取配置RToolStripMenuItem"
        resources.ApplyResources(Me.读取配置RToolStripMenuItem, "读取配置RToolStripMenuItem")
        '
        '写入配置WToolStripMenuItem
        '
        Me.写入配置WToolStripMenuItem.Name = "写入配置WToolStripMenuItem"
        resources.ApplyResources(Me.写入配置WToolStripMenuItem, "写入配置WToolStripMenuItem")
        '
        '选项TToolStripMenuItem
        '
        Me.选项TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.模块MToolStripMenuItem, Me.语言ToolStripMenuItem, Me.操作权限ToolStripMenuItem, Me.系统工具TToolStripMenuItem, Me.配置转换ToolStripMenuItem, Me.在线更新ToolStripMenuItem})
        Me.选项TToolStripMenuItem.Name = "选项TToolStripMenuItem"
        resources.ApplyResources(Me.选项TToolStripMenuItem, "选项TToolStripMenuItem")
        '
        '模块MToolStripMenuItem
        '
        Me.模块MToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.HGM92XXToolStripMenuItem2, Me.HGM93XXToolStripMenuItem2, Me.HGM94XXToolStripMenuItem2, Me.HGM95XXToolStripMenuItem2, Me.HGM96XXToolStripMenuItem2})
        Me.模块MToolStripMenuItem.Name = "模块MToolStripMenuItem"
        resources.ApplyResources(Me.模块MToolStripMenuItem, "模块MToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9120MenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "HGM91XX"
        '
        'HGM9120MenuItem
        '
        Me.HGM9120MenuItem.Name = "HGM9120MenuItem"
        Me.HGM9120MenuItem.Text = "HGM9120"
        '
        'HGM92XXToolStripMenuItem2
        '
        Me.HGM92XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9210MenuItem, Me.HGM9220MenuItem})
        Me.HGM92XXToolStripMenuItem2.Name = "HGM92XXToolStripMenuItem2"
        Me.HGM92XXToolStripMenuItem2.Text = "HGM92XX"
        '
        'HGM9210MenuItem
        '
        Me.HGM9210MenuItem.Name = "HGM9210MenuItem"
        Me.HGM9210MenuItem.Text = "HGM9210"
        '
        'HGM9220MenuItem
        '
        Me.HGM9220MenuItem.Name = "HGM9220MenuItem"
        Me.HGM9220MenuItem.Text = "HGM9220"
        '
        'HGM93XXToolStripMenuItem2
        '
        Me.HGM93XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9310MenuItem, Me.HGM9320MenuItem, Me.HGM9310MPUMenuItem, Me.HGM9320MPUMenuItem})
        Me.HGM93XXToolStripMenuItem2.Name = "HGM93XXToolStripMenuItem2"
        Me.HGM93XXToolStripMenuItem2.Text = "HGM93XX"
        '
        'HGM9310MenuItem
        '
        Me.HGM9310MenuItem.Name = "HGM9310MenuItem"
        Me.HGM9310MenuItem.Text = "HGM9310"
        '
        'HGM9320MenuItem
        '
        Me.HGM9320MenuItem.Name = "HGM9320MenuItem"
        Me.HGM9320MenuItem.Text = "HGM9320"
        '
        'HGM9310MPUMenuItem
        '
        Me.HGM9310MPUMenuItem.Name = "HGM9310MPUMenuItem"
        Me.HGM9310MPUMenuItem.Text = "HGM9310MPU(CAN)"
        '
        'HGM9320MPUMenuItem
        '
        Me.HGM9320MPUMenuItem.Name = "HGM9320MPUMenuItem"
        Me.HGM9320MPUMenuItem.Text = "HGM9320MPU(CAN)"
        '
        'HGM94XXToolStripMenuItem2
        '
        Me.HGM94XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410MenuItem, Me.HGM9420MenuItem})
        Me.HGM94XXToolStripMenuItem2.Name = "HGM94XXToolStripMenuItem2"
        Me.HGM94XXToolStripMenuItem2.Text = "HGM94XX"
        '
        'HGM9410MenuItem
        '
        Me.HGM9410MenuItem.Name = "HGM9410MenuItem"
        Me.HGM9410MenuItem.Text = "HGM9410"
        '
        'HGM9420MenuItem
        '
        Me.HGM9420MenuItem.Name = "HGM9420MenuItem"
        Me.HGM9420MenuItem.Text = "HGM9420"
        '
        'HGM95XXToolStripMenuItem2
        '
        Me.HGM95XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9510MenuItem, Me.HGM9520MenuItem, Me.HGM9530ToolStripMenuItem, Me.HGM9540ToolStripMenuItem, Me.HGM9560MenuItem, Me.HGM9580MenuItem})
        Me.HGM95XXToolStripMenuItem2.Name = "HGM95XXToolStripMenuItem2"
        Me.HGM95XXToolStripMenuItem2.Text = "HGM95XX"
        '
        'HGM9510MenuItem
        '
        Me.HGM9510MenuItem.Name = "HGM9510MenuItem"
        Me.HGM9510MenuItem.Text = "HGM9510"
        '
        'HGM9520MenuItem
        '
        Me.HGM9520MenuItem.Name = "HGM9520MenuItem"
        Me.HGM9520MenuItem.Text = "HGM9520"
        '
        'HGM9530ToolStripMenuItem
        '
        Me.HGM9530ToolStripMenuItem.Name = "HGM9530ToolStripMenuItem"
        Me.HGM9530ToolStripMenuItem.Text = "HGM9530"
        '
        'HGM9540ToolStripMenuItem
        '
        Me.HGM9540ToolStripMenuItem.Name = "HGM9540ToolStripMenuItem"
        Me.HGM9540ToolStripMenuItem.Text = "HGM9540"
        '
        'HGM9560MenuItem
        '
        Me.HGM9560MenuItem.Name = "HGM9560MenuItem"
        Me.HGM9560MenuItem.Text = "HGM9560"
        '
        'HGM9580MenuItem
        '
        Me.HGM9580MenuItem.Name = "HGM9580MenuItem"
        Me.HGM9580MenuItem.Text = "HGM9580"
        '
        'HGM96XXToolStripMenuItem2
        '
        Me.HGM96XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9610MenuItem, Me.HGM9620MenuItem})
        Me.HGM96XXToolStripMenuItem2.Name = "HGM96XXToolStripMenuItem2"
        Me.HGM96XXToolStripMenuItem2.Text = "HGM96XX"
        '
        'HGM9610MenuItem
        '
        Me.HGM9610MenuItem.Name = "HGM9610MenuItem"
        Me.HGM9610MenuItem.Text = "HGM9610"
        '
        'HGM9620MenuItem
        '
        Me.HGM9620MenuItem.Name = "HGM9620MenuItem"
        Me.HGM9620MenuItem.Text = "HGM9620"
        '
        '语言ToolStripMenuItem
        '
        Me.语言ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.中文ToolStripMenuItem, Me.英文ToolStripMenuItem, Me.繁体中文ToolStripMenuItem})
        Me.语言ToolStripMenuItem.Name = "语言ToolStripMenuItem"
        resources.ApplyResources(Me.语言ToolStripMenuItem, "语言ToolStripMenuItem")
        '
        '中文ToolStripMenuItem
        '
        Me.中文ToolStripMenuItem.Name = "中文ToolStripMenuItem"
        Me.中文ToolStripMenuItem.Text = "简体中文"
        '
        '英文ToolStripMenuItem
        '
        Me.英文ToolStripMenuItem.Name = "英文ToolStripMenuItem"
        Me.英文ToolStripMenuItem.Text = "English"
        '
        '繁体中文ToolStripMenuItem
        '
        Me.繁体中文ToolStripMenuItem.Name = "繁体中文ToolStripMenuItem"
        Me.繁体中文ToolStripMenuItem.Text = "繁體中文"
        '
        '操作权限ToolStripMenuItem
        '
        Me.操作权限ToolStripMenuItem.Name = "操作权限ToolStripMenuItem"
        resources.ApplyResources(Me.操作权限ToolStripMenuItem, "操作权限ToolStripMenuItem")
        '
        '系统工具TToolStripMenuItem
        '
        Me.系统工具TToolStripMenuItem.Name = "系统工具TToolStripMenuItem"
        resources.ApplyResources(Me.系统工具TToolStripMenuItem, "系统工具TToolStripMenuItem")
        '
        '配置转换ToolStripMenuItem
        '
        Me.配置转换ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6100UToHGM6100NToolStripMenuItem, Me.HGToolStripMenuItem})
        Me.配置转换ToolStripMenuItem.Name = "配置转换ToolStripMenuItem"
        resources.ApplyResources(Me.配置转换ToolStripMenuItem, "配置转换ToolStripMenuItem")
        '
        'HGM6100UToHGM6100NToolStripMenuItem
        '
        Me.HGM6100UToHGM6100NToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110NNCCANToolStripMenuItem1, Me.HGM6120NNCCANToolStripMenuItem2})
        Me.HGM6100UToHGM6100NToolStripMenuItem.Name = "HGM6100UToHGM6100NToolStripMenuItem"
        Me.HGM6100UToHGM6100NToolStripMenuItem.Text = "HGM6100U -> HGM6100N"
        '
        'HGM6110NNCCANToolStripMenuItem1
        '
        Me.HGM6110NNCCANToolStripMenuItem1.Name = "HGM6110NNCCANToolStripMenuItem1"
        Me.HGM6110NNCCANToolStripMenuItem1.Text = "HGM6110N/NC/CAN"
        '
        'HGM6120NNCCANToolStripMenuItem2
        '
        Me.HGM6120NNCCANToolStripMenuItem2.Name = "HGM6120NNCCANToolStripMenuItem2"
        Me.HGM6120NNCCANToolStripMenuItem2.Text = "HGM6120N/NC/CAN"
        '
        'HGToolStripMenuItem
        '
        Me.HGToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM410NToolStripMenuItem, Me.HGM420NToolStripMenuItem})
        Me.HGToolStripMenuItem.Name = "HGToolStripMenuItem"
        Me.HGToolStripMenuItem.Text = "HGM400 -> HGM4XXN"
        '
        'HGM410NToolStripMenuItem
        '
        Me.HGM410NToolStripMenuItem.Name = "HGM410NToolStripMenuItem"
        Me.HGM410NToolStripMenuItem.Text = "HGM410N"
        '
        'HGM420NToolStripMenuItem
        '
        Me.HGM420NToolStripMenuItem.Name = "HGM420NToolStripMenuItem"
        Me.HGM420NToolStripMenuItem.Text = "HGM420N"
        '
        '在线更新ToolStripMenuItem
        '
        Me.在线更新ToolStripMenuItem.Name = "在线更新ToolStripMenuItem"
        resources.ApplyResources(Me.在线更新ToolStripMenuItem, "在线更新ToolStripMenuItem")
        '
        '语言ToolStripMenuItem1
        '
        Me.语言ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.简体中文ToolStripMenuItem, Me.英文EnglishToolStripMenuItem, Me.繁体中文ToolStripMenuItem1})
        Me.语言ToolStripMenuItem1.Name = "语言ToolStripMenuItem1"
        Me.语言ToolStripMenuItem1.Text = "Language"
        '
        '简体中文ToolStripMenuItem
        '
        Me.简体中文ToolStripMenuItem.Name = "简体中文ToolStripMenuItem"
        Me.简体中文ToolStripMenuItem.Text = "简体中文"
        '
        '英文EnglishToolStripMenuItem
        '
        Me.英文EnglishToolStripMenuItem.Name = "英文EnglishToolStripMenuItem"
        Me.英文EnglishToolStripMenuItem.Text = "English"
        '
        '繁体中文ToolStripMenuItem1
        '
        Me.繁体中文ToolStripMenuItem1.Name = "繁体中文ToolStripMenuItem1"
        Me.繁体中文ToolStripMenuItem1.Text = "繁體中文"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        resources.ApplyResources(Me.HelpMenu, "HelpMenu")
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        resources.ApplyResources(Me.ContentsToolStripMenuItem, "ContentsToolStripMenuItem")
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSplitButton2, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.TLSBtn_ReadConfig, Me.TLSBtn_WriteConfig, Me.ToolStripLabel1, Me.ToolStripLabel5, Me.ToolStripSplitButton1, Me.ToolStripButton7, Me.ToolStripLabel3, Me.ToolStripTextBox3, Me.TLSBtnCancel, Me.ToolStripLabel4, Me.ToolStripTextBox4})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1016, 25)
        Me.ToolStrip.TabIndex = 6
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM91XXToolStripMenuItem1, Me.HGM92XXToolStripMenuItem1, Me.HGM93XXToolStripMenuItem1, Me.HGM94XXToolStripMenuItem1, Me.HGM95XXToolStripMenuItem1, Me.HGM96XXToolStripMenuItem1, Me.ToolStripSeparator5, Me.HGM61XXNToolStripMenuItem, Me.HGM61XXLTToolStripMenuItem2, Me.HGM4XXToolStripMenuItem, Me.HGM1790NToolStripMenuItem1, Me.HGM4000NToolStripMenuItem1, Me.HGM4100LTToolStripMenuItem1, Me.HGM71XXNToolStripMenuItem1, Me.HGM7220SToolStripMenuItem1, Me.HGM7220NToolStripMenuItem1, Me.HGM9410NToolStripMenuItem1, Me.HGM9420NToolStripMenuItem1, Me.HGM94XXNToolStripMenuItem1, Me.HGM9510NToolStripMenuItem1, Me.HGM9520NToolStripMenuItem1, Me.HGM9530NToolStripMenuItem1, Me.HGM98XXNToolStripMenuItem, Me.HES7120PVToolStripMenuItem1})
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        resources.ApplyResources(Me.ToolStripSplitButton2, "ToolStripSplitButton2")
        '
        'HGM91XXToolStripMenuItem1
        '
        Me.HGM91XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9120ToolStripMenuItem1})
        Me.HGM91XXToolStripMenuItem1.Name = "HGM91XXToolStripMenuItem1"
        Me.HGM91XXToolStripMenuItem1.Text = "HGM91XX"
        '
        'HGM9120ToolStripMenuItem1
        '
        Me.HGM9120ToolStripMenuItem1.Name = "HGM9120ToolStripMenuItem1"
        Me.HGM9120ToolStripMenuItem1.Text = "HGM9120"
        '
        'HGM92XXToolStripMenuItem1
        '
        Me.HGM92XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9210ToolStripMenuItem1, Me.HGM9220ToolStripMenuItem1})
        Me.HGM92XXToolStripMenuItem1.Name = "HGM92XXToolStripMenuItem1"
        Me.HGM92XXToolStripMenuItem1.Text = "HGM92XX"
        '
        'HGM9210ToolStripMenuItem1
        '
        Me.HGM9210ToolStripMenuItem1.Name = "HGM9210ToolStripMenuItem1"
        Me.HGM9210ToolStripMenuItem1.Text = "HGM9210"
        '
        'HGM9220ToolStripMenuItem1
        '
        Me.HGM9220ToolStripMenuItem1.Name = "HGM9220ToolStripMenuItem1"
        Me.HGM9220ToolStripMenuItem1.Text = "HGM9220"
        '
        'HGM93XXToolStripMenuItem1
        '
        Me.HGM93XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9310ToolStripMenuItem1, Me.HGM9320ToolStripMenuItem1, Me.HGM9310MPUToolStripMenuItem1, Me.HGM9320MPUToolStripMenuItem1})
        Me.HGM93XXToolStripMenuItem1.Name = "HGM93XXToolStripMenuItem1"
        Me.HGM93XXToolStripMenuItem1.Text = "HGM93XX"
        '
        'HGM9310ToolStripMenuItem1
        '
        Me.HGM9310ToolStripMenuItem1.Name = "HGM9310ToolStripMenuItem1"
        Me.HGM9310ToolStripMenuItem1.Text = "HGM9310"
        '
        'HGM9320ToolStripMenuItem1
        '
        Me.HGM9320ToolStripMenuItem1.Name = "HGM9320ToolStripMenuItem1"
        Me.HGM9320ToolStripMenuItem1.Text = "HGM9320"
        '
        'HGM9310MPUToolStripMenuItem1
        '
        Me.HGM9310MPUToolStripMenuItem1.Name = "HGM9310MPUToolStripMenuItem1"
        Me.HGM9310MPUToolStripMenuItem1.Text = "HGM9310MPU(CAN)"
        '
        'HGM9320MPUToolStripMenuItem1
        '
        Me.HGM9320MPUToolStripMenuItem1.Name = "HGM9320MPUToolStripMenuItem1"
        Me.HGM9320MPUToolStripMenuItem1.Text = "HGM9320MPU(CAN)"
        '
        'HGM94XXToolStripMenuItem1
        '
        Me.HGM94XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410ToolStripMenuItem1, Me.HGM9420ToolStripMenuItem1})
        Me.HGM94XXToolStripMenuItem1.Name = "HGM94XXToolStripMenuItem1"
        Me.HGM94XXToolStripMenuItem1.Text = "HGM94XX"
        '
        'HGM9410ToolStripMenuItem1
        '
        Me.HGM9410ToolStripMenuItem1.Name = "HGM9410ToolStripMenuItem1"
        Me.HGM9410ToolStripMenuItem1.Text = "HGM9410"
        '
        'HGM9420ToolStripMenuItem1
        '
        Me.HGM9420ToolStripMenuItem1.Name = "HGM9420ToolStripMenuItem1"
        Me.HGM9420ToolStripMenuItem1.Text = "HGM9420"
        '
        'HGM95XXToolStripMenuItem1
        '
        Me.HGM95XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9510ToolStripMenuItem1, Me.HGM9520ToolStripMenuItem1, Me.HGM9530ToolStripMenuItem2, Me.HGM9540ToolStripMenuItem2, Me.HGM9560ToolStripMenuItem1, Me.HGM9580ToolStripMenuItem1})
        Me.HGM95XXToolStripMenuItem1.Name = "HGM95XXToolStripMenuItem1"
        Me.HGM95XXToolStripMenuItem1.Text = "HGM95XX"
        '
        'HGM9510ToolStripMenuItem1
        '
        Me.HGM9510ToolStripMenuItem1.Name = "HGM9510ToolStripMenuItem1"
        Me.HGM9510ToolStripMenuItem1.Text = "HGM9510"
        '
        'HGM9520ToolStripMenuItem1
        '
        Me.HGM9520ToolStripMenuItem1.Name = "HGM9520ToolStripMenuItem1"
        Me.HGM9520ToolStripMenuItem1.Text = "HGM9520"
        '
        'HGM9530ToolStripMenuItem2
        '
        Me.HGM9530ToolStripMenuItem2.Name = "HGM9530ToolStripMenuItem2"
        Me.HGM9530ToolStripMenuItem2.Text = "HGM9530"
        '
        'HGM9540ToolStripMenuItem2
        '
        Me.HGM9540ToolStripMenuItem2.Name = "HGM9540ToolStripMenuItem2"
        Me.HGM9540ToolStripMenuItem2.Text = "HGM9540"
        '
        'HGM9560ToolStripMenuItem1
        '
        Me.HGM9560ToolStripMenuItem1.Name = "HGM9560ToolStripMenuItem1"
        Me.HGM9560ToolStripMenuItem1.Text = "HGM9560"
        '
        'HGM9580ToolStripMenuItem1
        '
        Me.HGM9580ToolStripMenuItem1.Name = "HGM9580ToolStripMenuItem1"
        Me.HGM9580ToolStripMenuItem1.Text = "HGM9580"
        '
        'HGM96XXToolStripMenuItem1
        '
        Me.HGM96XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9610ToolStripMenuItem1, Me.HGM9620ToolStripMenuItem1})
        Me.HGM96XXToolStripMenuItem1.Name = "HGM96XXToolStripMenuItem1"
        Me.HGM96XXToolStripMenuItem1.Text = "HGM96XX"
        '
        'HGM9610ToolStripMenuItem1
        '
        Me.HGM9610ToolStripMenuItem1.Name = "HGM9610ToolStripMenuItem1"
        Me.HGM9610ToolStripMenuItem1.Text = "HGM9610"
        '
        'HGM9620ToolStripMenuItem1
        '
        Me.HGM9620ToolStripMenuItem1.Name = "HGM9620ToolStripMenuItem1"
        Me.HGM9620ToolStripMenuItem1.Text = "HGM9620"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'HGM61XXNToolStripMenuItem
        '
        Me.HGM61XXNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110NNCCANToolStripMenuItem, Me.HGM6120NNCCANToolStripMenuItem1})
        Me.HGM61XXNToolStripMenuItem.Name = "HGM61XXNToolStripMenuItem"
        Me.HGM61XXNToolStripMenuItem.Text = "HGM61XXN"
        '
        'HGM6110NNCCANToolStripMenuItem
        '
        Me.HGM6110NNCCANToolStripMenuItem.Name = "HGM6110NNCCANToolStripMenuItem"
        Me.HGM6110NNCCANToolStripMenuItem.Text = "HGM6110N/NC/CAN"
        '
        'HGM6120NNCCANToolStripMenuItem1
        '
        Me.HGM6120NNCCANToolStripMenuItem1.Name = "HGM6120NNCCANToolStripMenuItem1"
        Me.HGM6120NNCCANToolStripMenuItem1.Text = "HGM6120N/NC/CAN"
        '
        'HGM61XXLTToolStripMenuItem2
        '
        Me.HGM61XXLTToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110LTToolStripMenuItem1, Me.HGM6120LTToolStripMenuItem1})
        Me.HGM61XXLTToolStripMenuItem2.Name = "HGM61XXLTToolStripMenuItem2"
        Me.HGM61XXLTToolStripMenuItem2.Text = "HGM61XXLT"
        '
        'HGM6110LTToolStripMenuItem1
        '
        Me.HGM6110LTToolStripMenuItem1.Name = "HGM6110LTToolStripMenuItem1"
        Me.HGM6110LTToolStripMenuItem1.Text = "HGM6110LT"
        '
        'HGM6120LTToolStripMenuItem1
        '
        Me.HGM6120LTToolStripMenuItem1.Name = "HGM6120LTToolStripMenuItem1"
        Me.HGM6120LTToolStripMenuItem1.Text = "HGM6120LT"
        '
        'HGM4XXToolStripMenuItem
        '
        Me.HGM4XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM410ToolStripMenuItem1, Me.HGM420ToolStripMenuItem1})
        Me.HGM4XXToolStripMenuItem.Name = "HGM4XXToolStripMenuItem"
        Me.HGM4XXToolStripMenuItem.Text = "HGM4XXN"
        '
        'HGM410ToolStripMenuItem1
        '
        Me.HGM410ToolStripMenuItem1.Name = "HGM410ToolStripMenuItem1"
        Me.HGM410ToolStripMenuItem1.Text = "HGM410N"
        '
        'HGM420ToolStripMenuItem1
        '
        Me.HGM420ToolStripMenuItem1.Name = "HGM420ToolStripMenuItem1"
        Me.HGM420ToolStripMenuItem1.Text = "HGM420N"
        '
        'HGM1790NToolStripMenuItem1
        '
        Me.HGM1790NToolStripMenuItem1.Name = "HGM1790NToolStripMenuItem1"
        Me.HGM1790NToolStripMenuItem1.Text = "HGM1790N"
        '
        'HGM4000NToolStripMenuItem1
        '
        Me.HGM4000NToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM4010NToolStripMenuItem, Me.HGM4020NToolStripMenuItem1})
        Me.HGM4000NToolStripMenuItem1.Name = "HGM4000NToolStripMenuItem1"
        Me.HGM4000NToolStripMenuItem1.Text = "HGM40XXN"
        '
        'HGM4010NToolStripMenuItem
        '
        Me.HGM4010NToolStripMenuItem.Name = "HGM4010NToolStripMenuItem"
        Me.HGM4010NToolStripMenuItem.Text = "HGM4010N/NC/CAN"
        '
        'HGM4020NToolStripMenuItem1
        '
        Me.HGM4020NToolStripMenuItem1.Name = "HGM4020NToolStripMenuItem1"
        Me.HGM4020NToolStripMenuItem1.Text = "HGM4020N/NC/CAN"
        '
        'HGM4100LTToolStripMenuItem1
        '
        Me.HGM4100LTToolStripMenuItem1.Name = "HGM4100LTToolStripMenuItem1"
        Me.HGM4100LTToolStripMenuItem1.Text = "HGM4100LT"
        '
        'HGM71XXNToolStripMenuItem1
        '
        Me.HGM71XXNToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110NToolStripMenuItem1, Me.HGM7120NToolStripMenuItem1})
        Me.HGM71XXNToolStripMenuItem1.Name = "HGM71XXNToolStripMenuItem1"
        Me.HGM71XXNToolStripMenuItem1.Text = "HGM71XXN"
        '
        'HGM7110NToolStripMenuItem1
        '
        Me.HGM7110NToolStripMenuItem1.Name = "HGM7110NToolStripMenuItem1"
        Me.HGM7110NToolStripMenuItem1.Text = "HGM7110N"
        '
        'HGM7120NToolStripMenuItem1
        '
        Me.HGM7120NToolStripMenuItem1.Name = "HGM7120NToolStripMenuItem1"
        Me.HGM7120NToolStripMenuItem1.Text = "HGM7120N"
        '
        'HGM7220SToolStripMenuItem1
        '
        Me.HGM7220SToolStripMenuItem1.Name = "HGM7220SToolStripMenuItem1"
        Me.HGM7220SToolStripMenuItem1.Text = "HGM7220S"
        '
        'HGM7220NToolStripMenuItem1
        '
        Me.HGM7220NToolStripMenuItem1.Name = "HGM7220NToolStripMenuItem1"
        Me.HGM7220NToolStripMenuItem1.Text = "HGM7220N"
        '
        'HGM9410NToolStripMenuItem1
        '
        Me.HGM9410NToolStripMenuItem1.Name = "HGM9410NToolStripMenuItem1"
        Me.HGM9410NToolStripMenuItem1.Text = "HGM9410N/LT"
        '
        'HGM9420NToolStripMenuItem1
        '
        Me.HGM9420NToolStripMenuItem1.Name = "HGM9420NToolStripMenuItem1"
        Me.HGM9420NToolStripMenuItem1.Text = "HGM9420N/LT"
        '
        'HGM94XXNToolStripMenuItem1
        '
        Me.HGM94XXNToolStripMenuItem1.Name = "HGM94XXNToolStripMenuItem1"
        Me.HGM94XXNToolStripMenuItem1.Text = "HGM94XXN/LT"
        '
        'HGM9510NToolStripMenuItem1
        '
        Me.HGM9510NToolStripMenuItem1.Name = "HGM9510NToolStripMenuItem1"
        Me.HGM9510NToolStripMenuItem1.Text = "HGM9510N"
        '
        'HGM9520NToolStripMenuItem1
        '
        Me.HGM9520NToolStripMenuItem1.Name = "HGM9520NToolStripMenuItem1"
        Me.HGM9520NToolStripMenuItem1.Text = "HGM9520N"
        '
        'HGM9530NToolStripMenuItem1
        '
        Me.HGM9530NToolStripMenuItem1.Name = "HGM9530NToolStripMenuItem1"
        Me.HGM9530NToolStripMenuItem1.Text = "HGM9530N/HMB9700"
        '
        'HGM98XXNToolStripMenuItem
        '
        Me.HGM98XXNToolStripMenuItem.Name = "HGM98XXNToolStripMenuItem"
        Me.HGM98XXNToolStripMenuItem.Text = "HPC9800"
        '
        'HES7120PVToolStripMenuItem1
        '
        Me.HES7120PVToolStripMenuItem1.Name = "HES7120PVToolStripMenuItem1"
        Me.HES7120PVToolStripMenuItem1.Text = "HES7120-PV"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'TLSBtn_ReadConfig
        '
        Me.TLSBtn_ReadConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TLSBtn_ReadConfig.Name = "TLSBtn_ReadConfig"
        resources.ApplyResources(Me.TLSBtn_ReadConfig, "TLSBtn_ReadConfig")
        '
        'TLSBtn_WriteConfig
        '
        Me.TLSBtn_WriteConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TLSBtn_WriteConfig.Name = "TLSBtn_WriteConfig"
        resources.ApplyResources(Me.TLSBtn_WriteConfig, "TLSBtn_WriteConfig")
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        resources.ApplyResources(Me.ToolStripLabel5, "ToolStripLabel5")
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(90, 25)
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Name = "ToolStripButton7"
        resources.ApplyResources(Me.ToolStripButton7, "ToolStripButton7")
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        resources.ApplyResources(Me.ToolStripLabel3, "ToolStripLabel3")
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.MaxLength = 3
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(50, 25)
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.Size = New System.Drawing.Size(300, 22)
        Me.ToolStripLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        'TLSBtnCancel
        '
        Me.TLSBtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TLSBtnCancel.Visible = False
        Me.TLSBtnCancel.Name = "TLSBtnCancel"
        resources.ApplyResources(Me.TLSBtnCancel, "TLSBtnCancel")
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Visible = False
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        resources.ApplyResources(Me.ToolStripLabel4, "ToolStripLabel4")
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.ReadOnly = True
        Me.ToolStripTextBox4.AutoSize = False
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(300, 25)
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel4, Me.ToolStripProgressBar2, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 703)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1016, 26)
        Me.StatusStrip.TabIndex = 7
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 21)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 21)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Spring = True
        Me.ToolStripStatusLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(200, 20)
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(0, 21)
        '
        'ToolStripProgressBar2
        '
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        Me.ToolStripProgressBar2.Size = New System.Drawing.Size(200, 20)
        Me.ToolStripProgressBar2.Visible = False
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(0, 21)
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(0, 21)
        Me.ToolStripStatusLabel6.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 50)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 653)
        Me.Panel1.TabIndex = 8
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Location = New System.Drawing.Point(0, 0)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(230, 653)
        Me.TreeView1.TabIndex = 0
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Splitter1.Location = New System.Drawing.Point(230, 50)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(16, 653)
        Me.Splitter1.TabIndex = 9
        Me.Splitter1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PictureBox1.Image = Global.HGM9X00.My.Resources.Resources.fix
        Me.PictureBox1.Location = New System.Drawing.Point(230, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(246, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(770, 24)
        Me.Label1.TabIndex = 11
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IpAddr1
        '
        Me.IpAddr1.Location = New System.Drawing.Point(360, 26)
        Me.IpAddr1.Name = "IpAddr1"
        Me.IpAddr1.Size = New System.Drawing.Size(151, 22)
        Me.IpAddr1.TabIndex = 12
        Me.IpAddr1.Visible = False
        '
        'TmrMain
        '
        Me.TmrMain.Interval = 100
        '
        'TmrAlarm
        '
        Me.TmrAlarm.Enabled = True
        Me.TmrAlarm.Interval = 500
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 729)
        Me.Controls.Add(Me.IpAddr1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "iGMP6"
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
