<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_6HeavyLoad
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.EditConfig_04 = New UserControl.EditConfig_()
        Me.EditConfig_03 = New UserControl.EditConfig_()
        Me.EditConfig_02 = New UserControl.EditConfig_()
        Me.EditConfig_01 = New UserControl.EditConfig_()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.EditConfig_08 = New UserControl.EditConfig_()
        Me.EditConfig_07 = New UserControl.EditConfig_()
        Me.EditConfig_06 = New UserControl.EditConfig_()
        Me.EditConfig_05 = New UserControl.EditConfig_()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(5, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(721, 152)
        Me.GroupBox2.TabIndex = 42
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "重载1设置"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.EditConfig_04)
        Me.Panel5.Controls.Add(Me.EditConfig_03)
        Me.Panel5.Controls.Add(Me.EditConfig_02)
        Me.Panel5.Controls.Add(Me.EditConfig_01)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(3, 19)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(715, 130)
        Me.Panel5.TabIndex = 34
        '
        'EditConfig_04
        '
        Me.EditConfig_04.CName = "应答延时"
        Me.EditConfig_04.CNTScale = CType(1, Long)
        Me.EditConfig_04.CNumIncrement = 1.0R
        Me.EditConfig_04.CNumMax = 3600.0R
        Me.EditConfig_04.CNumMin = 0.0R
        Me.EditConfig_04.CNumPoint = 0.0R
        Me.EditConfig_04.CNumRightMove = CType(20, Long)
        Me.EditConfig_04.CRange = "(0-3600)s"
        Me.EditConfig_04.CRangeRightMove = CType(0, Long)
        Me.EditConfig_04.CTrackMax = 3600.0R
        Me.EditConfig_04.CTrackMin = 0.0R
        Me.EditConfig_04.CUnit = "s"
        Me.EditConfig_04.CValue = CType(5, Long)
        Me.EditConfig_04.CView = "CView"
        Me.EditConfig_04.CViewStyle = UserControl.EditConfig_.CVType.CNumPad
        Me.EditConfig_04.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_04.Location = New System.Drawing.Point(8, 94)
        Me.EditConfig_04.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_04.Name = "EditConfig_04"
        Me.EditConfig_04.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_04.TabIndex = 18
        '
        'EditConfig_03
        '
        Me.EditConfig_03.CName = "稳定延时"
        Me.EditConfig_03.CNTScale = CType(1, Long)
        Me.EditConfig_03.CNumIncrement = 1.0R
        Me.EditConfig_03.CNumMax = 3600.0R
        Me.EditConfig_03.CNumMin = 0.0R
        Me.EditConfig_03.CNumPoint = 0.0R
        Me.EditConfig_03.CNumRightMove = CType(20, Long)
        Me.EditConfig_03.CRange = "(0-3600)s"
        Me.EditConfig_03.CRangeRightMove = CType(0, Long)
        Me.EditConfig_03.CTrackMax = 3600.0R
        Me.EditConfig_03.CTrackMin = 0.0R
        Me.EditConfig_03.CUnit = "s"
        Me.EditConfig_03.CValue = CType(90, Long)
        Me.EditConfig_03.CView = "CView"
        Me.EditConfig_03.CViewStyle = UserControl.EditConfig_.CVType.CNumPad
        Me.EditConfig_03.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_03.Location = New System.Drawing.Point(8, 65)
        Me.EditConfig_03.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_03.Name = "EditConfig_03"
        Me.EditConfig_03.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_03.TabIndex = 18
        '
        'EditConfig_02
        '
        Me.EditConfig_02.CName = "额定功率"
        Me.EditConfig_02.CNTScale = CType(1, Long)
        Me.EditConfig_02.CNumIncrement = 1.0R
        Me.EditConfig_02.CNumMax = 6000.0R
        Me.EditConfig_02.CNumMin = 0.0R
        Me.EditConfig_02.CNumPoint = 0.0R
        Me.EditConfig_02.CNumRightMove = CType(20, Long)
        Me.EditConfig_02.CRange = "(0-6000)kW"
        Me.EditConfig_02.CRangeRightMove = CType(0, Long)
        Me.EditConfig_02.CTrackMax = 6000.0R
        Me.EditConfig_02.CTrackMin = 0.0R
        Me.EditConfig_02.CUnit = "kW"
        Me.EditConfig_02.CValue = CType(5, Long)
        Me.EditConfig_02.CView = "CView"
        Me.EditConfig_02.CViewStyle = UserControl.EditConfig_.CVType.Normal
        Me.EditConfig_02.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_02.Location = New System.Drawing.Point(8, 36)
        Me.EditConfig_02.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_02.Name = "EditConfig_02"
        Me.EditConfig_02.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_02.TabIndex = 18
        '
        'EditConfig_01
        '
        Me.EditConfig_01.CName = "询问功率"
        Me.EditConfig_01.CNTScale = CType(1, Long)
        Me.EditConfig_01.CNumIncrement = 1.0R
        Me.EditConfig_01.CNumMax = 6000.0R
        Me.EditConfig_01.CNumMin = 0.0R
        Me.EditConfig_01.CNumPoint = 0.0R
        Me.EditConfig_01.CNumRightMove = CType(20, Long)
        Me.EditConfig_01.CRange = "(0-6000)kW"
        Me.EditConfig_01.CRangeRightMove = CType(0, Long)
        Me.EditConfig_01.CTrackMax = 6000.0R
        Me.EditConfig_01.CTrackMin = 0.0R
        Me.EditConfig_01.CUnit = "kW"
        Me.EditConfig_01.CValue = CType(90, Long)
        Me.EditConfig_01.CView = "CView"
        Me.EditConfig_01.CViewStyle = UserControl.EditConfig_.CVType.Normal
        Me.EditConfig_01.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_01.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_01.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_01.Name = "EditConfig_01"
        Me.EditConfig_01.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_01.TabIndex = 18
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBox1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(738, 348)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "重载设置"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel1.Location = New System.Drawing.Point(3, 22)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(732, 323)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(5, 164)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(721, 152)
        Me.GroupBox3.TabIndex = 42
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "重载2设置"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.EditConfig_08)
        Me.Panel2.Controls.Add(Me.EditConfig_07)
        Me.Panel2.Controls.Add(Me.EditConfig_06)
        Me.Panel2.Controls.Add(Me.EditConfig_05)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(3, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(715, 130)
        Me.Panel2.TabIndex = 34
        '
        'EditConfig_08
        '
        Me.EditConfig_08.CName = "应答延时"
        Me.EditConfig_08.CNTScale = CType(1, Long)
        Me.EditConfig_08.CNumIncrement = 1.0R
        Me.EditConfig_08.CNumMax = 3600.0R
        Me.EditConfig_08.CNumMin = 0.0R
        Me.EditConfig_08.CNumPoint = 0.0R
        Me.EditConfig_08.CNumRightMove = CType(20, Long)
        Me.EditConfig_08.CRange = "(0-3600)s"
        Me.EditConfig_08.CRangeRightMove = CType(0, Long)
        Me.EditConfig_08.CTrackMax = 3600.0R
        Me.EditConfig_08.CTrackMin = 0.0R
        Me.EditConfig_08.CUnit = "s"
        Me.EditConfig_08.CValue = CType(5, Long)
        Me.EditConfig_08.CView = "CView"
        Me.EditConfig_08.CViewStyle = UserControl.EditConfig_.CVType.CNumPad
        Me.EditConfig_08.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_08.Location = New System.Drawing.Point(8, 94)
        Me.EditConfig_08.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_08.Name = "EditConfig_08"
        Me.EditConfig_08.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_08.TabIndex = 18
        '
        'EditConfig_07
        '
        Me.EditConfig_07.CName = "稳定延时"
        Me.EditConfig_07.CNTScale = CType(1, Long)
        Me.EditConfig_07.CNumIncrement = 1.0R
        Me.EditConfig_07.CNumMax = 3600.0R
        Me.EditConfig_07.CNumMin = 0.0R
        Me.EditConfig_07.CNumPoint = 0.0R
        Me.EditConfig_07.CNumRightMove = CType(20, Long)
        Me.EditConfig_07.CRange = "(0-3600)s"
        Me.EditConfig_07.CRangeRightMove = CType(0, Long)
        Me.EditConfig_07.CTrackMax = 3600.0R
        Me.EditConfig_07.CTrackMin = 0.0R
        Me.EditConfig_07.CUnit = "s"
        Me.EditConfig_07.CValue = CType(90, Long)
        Me.EditConfig_07.CView = "CView"
        Me.EditConfig_07.CViewStyle = UserControl.EditConfig_.CVType.CNumPad
        Me.EditConfig_07.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_07.Location = New System.Drawing.Point(8, 65)
        Me.EditConfig_07.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_07.Name = "EditConfig_07"
        Me.EditConfig_07.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_07.TabIndex = 18
        '
        'EditConfig_06
        '
        Me.EditConfig_06.CName = "额定功率"
        Me.EditConfig_06.CNTScale = CType(1, Long)
        Me.EditConfig_06.CNumIncrement = 1.0R
        Me.EditConfig_06.CNumMax = 6000.0R
        Me.EditConfig_06.CNumMin = 0.0R
        Me.EditConfig_06.CNumPoint = 0.0R
        Me.EditConfig_06.CNumRightMove = CType(20, Long)
        Me.EditConfig_06.CRange = "(0-6000)kW"
        Me.EditConfig_06.CRangeRightMove = CType(0, Long)
        Me.EditConfig_06.CTrackMax = 6000.0R
        Me.EditConfig_06.CTrackMin = 0.0R
        Me.EditConfig_06.CUnit = "kW"
        Me.EditConfig_06.CValue = CType(5, Long)
        Me.EditConfig_06.CView = "CView"
        Me.EditConfig_06.CViewStyle = UserControl.EditConfig_.CVType.Normal
        Me.EditConfig_06.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_06.Location = New System.Drawing.Point(8, 36)
        Me.EditConfig_06.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_06.Name = "EditConfig_06"
        Me.EditConfig_06.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_06.TabIndex = 18
        '
        'EditConfig_05
        '
        Me.EditConfig_05.CName = "询问功率"
        Me.EditConfig_05.CNTScale = CType(1, Long)
        Me.EditConfig_05.CNumIncrement = 1.0R
        Me.EditConfig_05.CNumMax = 6000.0R
        Me.EditConfig_05.CNumMin = 0.0R
        Me.EditConfig_05.CNumPoint = 0.0R
        Me.EditConfig_05.CNumRightMove = CType(20, Long)
        Me.EditConfig_05.CRange = "(0-6000)kW"
        Me.EditConfig_05.CRangeRightMove = CType(0, Long)
        Me.EditConfig_05.CTrackMax = 6000.0R
        Me.EditConfig_05.CTrackMin = 0.0R
        Me.EditConfig_05.CUnit = "kW"
        Me.EditConfig_05.CValue = CType(90, Long)
        Me.EditConfig_05.CView = "CView"
        Me.EditConfig_05.CViewStyle = UserControl.EditConfig_.CVType.Normal
        Me.EditConfig_05.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.EditConfig_05.Location = New System.Drawing.Point(8, 7)
        Me.EditConfig_05.Margin = New System.Windows.Forms.Padding(0)
        Me.EditConfig_05.Name = "EditConfig_05"
        Me.EditConfig_05.Size = New System.Drawing.Size(700, 29)
        Me.EditConfig_05.TabIndex = 18
        '
        'Frm_5HeavyLoad
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(755, 385)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm_5HeavyLoad"
        Me.Text = "非重要负载设置"
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_01 As UserControl.EditConfig_
    Friend WithEvents EditConfig_02 As UserControl.EditConfig_
    Friend WithEvents EditConfig_04 As UserControl.EditConfig_
    Friend WithEvents EditConfig_03 As UserControl.EditConfig_
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents EditConfig_08 As UserControl.EditConfig_
    Friend WithEvents EditConfig_07 As UserControl.EditConfig_
    Friend WithEvents EditConfig_06 As UserControl.EditConfig_
    Friend WithEvents EditConfig_05 As UserControl.EditConfig_
End Class
