<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 非重要负载设置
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(非重要负载设置))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.MyControl6 = New UserControl.EditConfig_
        Me.MyControl7 = New UserControl.EditConfig_
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.MyControl5 = New UserControl.EditConfig_
        Me.MyControl4 = New UserControl.EditConfig_
        Me.MyControl3 = New UserControl.EditConfig_
        Me.MyControl2 = New UserControl.EditConfig_
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.MyControl1 = New UserControl.EditConfig_
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.MyControl1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.MyControl6)
        Me.Panel2.Controls.Add(Me.MyControl7)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'MyControl6
        '
        Me.MyControl6.CName = "阈值"
        Me.MyControl6.CNTScale = CType(1, Long)
        Me.MyControl6.CNumIncrement = 1
        Me.MyControl6.CNumMax = 200
        Me.MyControl6.CNumMin = 0
        Me.MyControl6.CNumPoint = 0
        Me.MyControl6.CNumRightMove = CType(10, Long)
        Me.MyControl6.CRange = "(0-200)%"
        Me.MyControl6.CRangeRightMove = CType(0, Long)
        Me.MyControl6.CTrackMax = 200
        Me.MyControl6.CTrackMin = 0
        Me.MyControl6.CTrackValue = CType(0, Long)
        Me.MyControl6.CUnit = "%"
        Me.MyControl6.CView = "CView"
        Me.MyControl6.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl6, "MyControl6")
        Me.MyControl6.Name = "MyControl6"
        '
        'MyControl7
        '
        Me.MyControl7.CName = "延时值"
        Me.MyControl7.CNTScale = CType(1, Long)
        Me.MyControl7.CNumIncrement = 1
        Me.MyControl7.CNumMax = 3600
        Me.MyControl7.CNumMin = 0
        Me.MyControl7.CNumPoint = 0
        Me.MyControl7.CNumRightMove = CType(10, Long)
        Me.MyControl7.CRange = "(0-3600)s"
        Me.MyControl7.CRangeRightMove = CType(0, Long)
        Me.MyControl7.CTrackMax = 3600
        Me.MyControl7.CTrackMin = 0
        Me.MyControl7.CTrackValue = CType(0, Long)
        Me.MyControl7.CUnit = "s"
        Me.MyControl7.CView = "CView"
        Me.MyControl7.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl7, "MyControl7")
        Me.MyControl7.Name = "MyControl7"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.MyControl5)
        Me.Panel5.Controls.Add(Me.MyControl4)
        Me.Panel5.Controls.Add(Me.MyControl3)
        Me.Panel5.Controls.Add(Me.MyControl2)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'MyControl5
        '
        Me.MyControl5.CName = "跳闸2延时值"
        Me.MyControl5.CNTScale = CType(1, Long)
        Me.MyControl5.CNumIncrement = 1
        Me.MyControl5.CNumMax = 3600
        Me.MyControl5.CNumMin = 0
        Me.MyControl5.CNumPoint = 0
        Me.MyControl5.CNumRightMove = CType(10, Long)
        Me.MyControl5.CRange = "(0-3600)s"
        Me.MyControl5.CRangeRightMove = CType(0, Long)
        Me.MyControl5.CTrackMax = 3600
        Me.MyControl5.CTrackMin = 0
        Me.MyControl5.CTrackValue = CType(0, Long)
        Me.MyControl5.CUnit = "s"
        Me.MyControl5.CView = "CView"
        Me.MyControl5.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl5, "MyControl5")
        Me.MyControl5.Name = "MyControl5"
        '
        'MyControl4
        '
        Me.MyControl4.CName = "跳闸2阈值"
        Me.MyControl4.CNTScale = CType(1, Long)
        Me.MyControl4.CNumIncrement = 1
        Me.MyControl4.CNumMax = 200
        Me.MyControl4.CNumMin = 0
        Me.MyControl4.CNumPoint = 0
        Me.MyControl4.CNumRightMove = CType(10, Long)
        Me.MyControl4.CRange = "(0-200)%"
        Me.MyControl4.CRangeRightMove = CType(0, Long)
        Me.MyControl4.CTrackMax = 200
        Me.MyControl4.CTrackMin = 0
        Me.MyControl4.CTrackValue = CType(0, Long)
        Me.MyControl4.CUnit = "%"
        Me.MyControl4.CView = "CView"
        Me.MyControl4.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl4, "MyControl4")
        Me.MyControl4.Name = "MyControl4"
        '
        'MyControl3
        '
        Me.MyControl3.CName = "跳闸1延时值"
        Me.MyControl3.CNTScale = CType(1, Long)
        Me.MyControl3.CNumIncrement = 1
        Me.MyControl3.CNumMax = 3600
        Me.MyControl3.CNumMin = 0
        Me.MyControl3.CNumPoint = 0
        Me.MyControl3.CNumRightMove = CType(10, Long)
        Me.MyControl3.CRange = "(0-3600)s"
        Me.MyControl3.CRangeRightMove = CType(0, Long)
        Me.MyControl3.CTrackMax = 3600
        Me.MyControl3.CTrackMin = 0
        Me.MyControl3.CTrackValue = CType(0, Long)
        Me.MyControl3.CUnit = "s"
        Me.MyControl3.CView = "CView"
        Me.MyControl3.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.Name = "MyControl3"
        '
        'MyControl2
        '
        Me.MyControl2.CName = "跳闸1阈值"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1
        Me.MyControl2.CNumMax = 200
        Me.MyControl2.CNumMin = 0
        Me.MyControl2.CNumPoint = 0
        Me.MyControl2.CNumRightMove = CType(10, Long)
        Me.MyControl2.CRange = "(0-200)%"
        Me.MyControl2.CRangeRightMove = CType(0, Long)
        Me.MyControl2.CTrackMax = 200
        Me.MyControl2.CTrackMin = 0
        Me.MyControl2.CTrackValue = CType(0, Long)
        Me.MyControl2.CUnit = "%"
        Me.MyControl2.CView = "CView"
        Me.MyControl2.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.Name = "MyControl2"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'MyControl1
        '
        Me.MyControl1.CName = "     非重要负载数量"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1
        Me.MyControl1.CNumMax = 3
        Me.MyControl1.CNumMin = 1
        Me.MyControl1.CNumPoint = 0
        Me.MyControl1.CNumRightMove = CType(30, Long)
        Me.MyControl1.CRange = "(1-3)"
        Me.MyControl1.CRangeRightMove = CType(2, Long)
        Me.MyControl1.CTrackMax = 3
        Me.MyControl1.CTrackMin = 1
        Me.MyControl1.CTrackValue = CType(1, Long)
        Me.MyControl1.CUnit = ""
        Me.MyControl1.CView = "CView"
        Me.MyControl1.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.Name = "MyControl1"
        '
        '非重要负载设置
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "非重要负载设置"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MyControl1 As UserControl.EditConfig_
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MyControl2 As UserControl.EditConfig_
    Friend WithEvents MyControl5 As UserControl.EditConfig_
    Friend WithEvents MyControl4 As UserControl.EditConfig_
    Friend WithEvents MyControl3 As UserControl.EditConfig_
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MyControl6 As UserControl.EditConfig_
    Friend WithEvents MyControl7 As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
End Class
