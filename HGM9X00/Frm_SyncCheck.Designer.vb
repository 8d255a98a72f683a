<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_SyncCheck
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MyControl1 = New UserControl.EditConfig_
        Me.MyControl2 = New UserControl.EditConfig_
        Me.MyControl3 = New UserControl.EditConfig_
        Me.MyControl4 = New UserControl.EditConfig_
        Me.MyControl5 = New UserControl.EditConfig_
        Me.MyControl6 = New UserControl.EditConfig_
        Me.MyControl7 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(20, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(747, 305)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.FlowLayoutPanel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(740, 281)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "同步检测"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.MyControl1)
        Me.FlowLayoutPanel1.Controls.Add(Me.MyControl2)
        Me.FlowLayoutPanel1.Controls.Add(Me.MyControl3)
        Me.FlowLayoutPanel1.Controls.Add(Me.MyControl4)
        Me.FlowLayoutPanel1.Controls.Add(Me.MyControl5)
        Me.FlowLayoutPanel1.Controls.Add(Me.MyControl6)
        Me.FlowLayoutPanel1.Controls.Add(Me.MyControl7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 22)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(731, 254)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ComboBox1)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(3, 220)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(702, 32)
        Me.Panel2.TabIndex = 6
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(156, 4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(150, 24)
        Me.ComboBox1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "同步失败动作"
        '
        'MyControl1
        '
        Me.MyControl1.CName = "不带电母排电压"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1
        Me.MyControl1.CNumMax = 50
        Me.MyControl1.CNumMin = 10
        Me.MyControl1.CNumPoint = 0
        Me.MyControl1.CNumRightMove = CType(25, Long)
        Me.MyControl1.CRange = "(10-50)V Ph-N"
        Me.MyControl1.CRangeRightMove = CType(-10, Long)
        Me.MyControl1.CTrackMax = 50
        Me.MyControl1.CTrackMin = 10
        Me.MyControl1.CTrackValue = CType(10, Long)
        Me.MyControl1.CUnit = "VPh-N"
        Me.MyControl1.CView = "CView"
        Me.MyControl1.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        Me.MyControl1.Location = New System.Drawing.Point(3, 2)
        Me.MyControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MyControl1.Name = "MyControl1"
        Me.MyControl1.Size = New System.Drawing.Size(720, 27)
        Me.MyControl1.TabIndex = 0
        '
        'MyControl2
        '
        Me.MyControl2.CName = "同步电压差"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1
        Me.MyControl2.CNumMax = 30
        Me.MyControl2.CNumMin = 0
        Me.MyControl2.CNumPoint = 0
        Me.MyControl2.CNumRightMove = CType(25, Long)
        Me.MyControl2.CRange = "(0-30)V"
        Me.MyControl2.CRangeRightMove = CType(-10, Long)
        Me.MyControl2.CTrackMax = 30
        Me.MyControl2.CTrackMin = 0
        Me.MyControl2.CTrackValue = CType(0, Long)
        Me.MyControl2.CUnit = "V"
        Me.MyControl2.CView = "CView"
        Me.MyControl2.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        Me.MyControl2.Location = New System.Drawing.Point(3, 33)
        Me.MyControl2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MyControl2.Name = "MyControl2"
        Me.MyControl2.Size = New System.Drawing.Size(702, 27)
        Me.MyControl2.TabIndex = 1
        '
        'MyControl3
        '
        Me.MyControl3.CName = "同步正频差"
        Me.MyControl3.CNTScale = CType(10, Long)
        Me.MyControl3.CNumIncrement = 0.1
        Me.MyControl3.CNumMax = 2
        Me.MyControl3.CNumMin = 0
        Me.MyControl3.CNumPoint = 1
        Me.MyControl3.CNumRightMove = CType(25, Long)
        Me.MyControl3.CRange = "(0-2.0)Hz"
        Me.MyControl3.CRangeRightMove = CType(-10, Long)
        Me.MyControl3.CTrackMax = 20
        Me.MyControl3.CTrackMin = 0
        Me.MyControl3.CTrackValue = CType(0, Long)
        Me.MyControl3.CUnit = "Hz"
        Me.MyControl3.CView = "CView"
        Me.MyControl3.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        Me.MyControl3.Location = New System.Drawing.Point(3, 64)
        Me.MyControl3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MyControl3.Name = "MyControl3"
        Me.MyControl3.Size = New System.Drawing.Size(702, 27)
        Me.MyControl3.TabIndex = 2
        '
        'MyControl4
        '
        Me.MyControl4.CName = "同步负频差"
        Me.MyControl4.CNTScale = CType(10, Long)
        Me.MyControl4.CNumIncrement = 0.1
        Me.MyControl4.CNumMax = 2
        Me.MyControl4.CNumMin = 0
        Me.MyControl4.CNumPoint = 1
        Me.MyControl4.CNumRightMove = CType(25, Long)
        Me.MyControl4.CRange = "(0-2.0)Hz"
        Me.MyControl4.CRangeRightMove = CType(-10, Long)
        Me.MyControl4.CTrackMax = 20
        Me.MyControl4.CTrackMin = 0
        Me.MyControl4.CTrackValue = CType(0, Long)
        Me.MyControl4.CUnit = "Hz"
        Me.MyControl4.CView = "CView"
        Me.MyControl4.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        Me.MyControl4.Location = New System.Drawing.Point(3, 95)
        Me.MyControl4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MyControl4.Name = "MyControl4"
        Me.MyControl4.Size = New System.Drawing.Size(702, 27)
        Me.MyControl4.TabIndex = 3
        '
        'MyControl5
        '
        Me.MyControl5.CName = "同步相角差"
        Me.MyControl5.CNTScale = CType(1, Long)
        Me.MyControl5.CNumIncrement = 1
        Me.MyControl5.CNumMax = 20
        Me.MyControl5.CNumMin = 0
        Me.MyControl5.CNumPoint = 0
        Me.MyControl5.CNumRightMove = CType(25, Long)
        Me.MyControl5.CRange = "(0-20)°"
        Me.MyControl5.CRangeRightMove = CType(-10, Long)
        Me.MyControl5.CTrackMax = 20
        Me.MyControl5.CTrackMin = 0
        Me.MyControl5.CTrackValue = CType(0, Long)
        Me.MyControl5.CUnit = "°"
        Me.MyControl5.CView = "CView"
        Me.MyControl5.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        Me.MyControl5.Location = New System.Drawing.Point(3, 126)
        Me.MyControl5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MyControl5.Name = "MyControl5"
        Me.MyControl5.Size = New System.Drawing.Size(702, 27)
        Me.MyControl5.TabIndex = 4
        '
        'MyControl6
        '
        Me.MyControl6.CName = "同步失败时间"
        Me.MyControl6.CNTScale = CType(10, Long)
        Me.MyControl6.CNumIncrement = 0.1
        Me.MyControl6.CNumMax = 300
        Me.MyControl6.CNumMin = 5
        Me.MyControl6.CNumPoint = 1
        Me.MyControl6.CNumRightMove = CType(25, Long)
        Me.MyControl6.CRange = "(5.0-300.0)s"
        Me.MyControl6.CRangeRightMove = CType(-10, Long)
        Me.MyControl6.CTrackMax = 3000
        Me.MyControl6.CTrackMin = 50
        Me.MyControl6.CTrackValue = CType(50, Long)
        Me.MyControl6.CUnit = "s"
        Me.MyControl6.CView = "CView"
        Me.MyControl6.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        Me.MyControl6.Location = New System.Drawing.Point(3, 157)
        Me.MyControl6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MyControl6.Name = "MyControl6"
        Me.MyControl6.Size = New System.Drawing.Size(702, 27)
        Me.MyControl6.TabIndex = 5
        '
        'MyControl7
        '
        Me.MyControl7.CName = "相位补偿"
        Me.MyControl7.CNTScale = CType(1, Long)
        Me.MyControl7.CNumIncrement = 1
        Me.MyControl7.CNumMax = 360
        Me.MyControl7.CNumMin = 0
        Me.MyControl7.CNumPoint = 0
        Me.MyControl7.CNumRightMove = CType(25, Long)
        Me.MyControl7.CRange = "(0-360)°"
        Me.MyControl7.CRangeRightMove = CType(-10, Long)
        Me.MyControl7.CTrackMax = 360
        Me.MyControl7.CTrackMin = 0
        Me.MyControl7.CTrackValue = CType(0, Long)
        Me.MyControl7.CUnit = "°"
        Me.MyControl7.CView = "CView"
        Me.MyControl7.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        Me.MyControl7.Location = New System.Drawing.Point(3, 188)
        Me.MyControl7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MyControl7.Name = "MyControl7"
        Me.MyControl7.Size = New System.Drawing.Size(702, 27)
        Me.MyControl7.TabIndex = 7
        '
        'Frm_SyncCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(779, 343)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_SyncCheck"
        Me.Text = "Frm_SyncCheck"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents MyControl1 As UserControl.EditConfig_
    Friend WithEvents MyControl2 As UserControl.EditConfig_
    Friend WithEvents MyControl3 As UserControl.EditConfig_
    Friend WithEvents MyControl4 As UserControl.EditConfig_
    Friend WithEvents MyControl5 As UserControl.EditConfig_
    Friend WithEvents MyControl6 As UserControl.EditConfig_
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MyControl7 As UserControl.EditConfig_
End Class
