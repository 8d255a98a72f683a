<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_LoadControl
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_LoadControl))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.MyConAdjust13 = New UserControl.MyConAdjust
        Me.MyConAdjust12 = New UserControl.MyConAdjust
        Me.MyConAdjust10 = New UserControl.MyConAdjust
        Me.MyConAdjust11 = New UserControl.MyConAdjust
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.MyConAdjust9 = New UserControl.MyConAdjust
        Me.MyConAdjust8 = New UserControl.MyConAdjust
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.MyConAdjust7 = New UserControl.MyConAdjust
        Me.MyConAdjust6 = New UserControl.MyConAdjust
        Me.MyConAdjust4 = New UserControl.MyConAdjust
        Me.MyConAdjust5 = New UserControl.MyConAdjust
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MyConAdjust3 = New UserControl.MyConAdjust
        Me.MyConAdjust2 = New UserControl.MyConAdjust
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel5)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox5)
        Me.Panel5.Controls.Add(Me.GroupBox6)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel5.Name = "Panel5"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel6)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MyConAdjust13)
        Me.Panel6.Controls.Add(Me.MyConAdjust12)
        Me.Panel6.Controls.Add(Me.MyConAdjust10)
        Me.Panel6.Controls.Add(Me.MyConAdjust11)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel6.Name = "Panel6"
        '
        'MyConAdjust13
        '
        Me.MyConAdjust13.CBtnText = "设置"
        Me.MyConAdjust13.CName = "不工作区"
        Me.MyConAdjust13.CNTScale = CType(10, Long)
        Me.MyConAdjust13.CNumIncrement = 0.1
        Me.MyConAdjust13.CNumMax = 10
        Me.MyConAdjust13.CNumMin = 0
        Me.MyConAdjust13.CNumPoint = 1
        Me.MyConAdjust13.CNumRightMove = CType(0, Long)
        Me.MyConAdjust13.CRange = "(0-10.0)%"
        Me.MyConAdjust13.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust13.CShow = "0"
        Me.MyConAdjust13.CTrackMax = 100
        Me.MyConAdjust13.CTrackMin = 0
        Me.MyConAdjust13.CTrackValue = CType(0, Long)
        Me.MyConAdjust13.CUnit = "%"
        Me.MyConAdjust13.CView = "CView"
        Me.MyConAdjust13.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust13, "MyConAdjust13")
        Me.MyConAdjust13.Name = "MyConAdjust13"
        '
        'MyConAdjust12
        '
        Me.MyConAdjust12.CBtnText = "设置"
        Me.MyConAdjust12.CName = "增益"
        Me.MyConAdjust12.CNTScale = CType(1, Long)
        Me.MyConAdjust12.CNumIncrement = 1
        Me.MyConAdjust12.CNumMax = 100
        Me.MyConAdjust12.CNumMin = 0
        Me.MyConAdjust12.CNumPoint = 0
        Me.MyConAdjust12.CNumRightMove = CType(0, Long)
        Me.MyConAdjust12.CRange = "(0-100)%"
        Me.MyConAdjust12.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust12.CShow = "0"
        Me.MyConAdjust12.CTrackMax = 100
        Me.MyConAdjust12.CTrackMin = 0
        Me.MyConAdjust12.CTrackValue = CType(0, Long)
        Me.MyConAdjust12.CUnit = "%"
        Me.MyConAdjust12.CView = "CView"
        Me.MyConAdjust12.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust12, "MyConAdjust12")
        Me.MyConAdjust12.Name = "MyConAdjust12"
        '
        'MyConAdjust10
        '
        Me.MyConAdjust10.CBtnText = "设置"
        Me.MyConAdjust10.CName = "响应"
        Me.MyConAdjust10.CNTScale = CType(100, Long)
        Me.MyConAdjust10.CNumIncrement = 0.01
        Me.MyConAdjust10.CNumMax = 4
        Me.MyConAdjust10.CNumMin = 0.25
        Me.MyConAdjust10.CNumPoint = 2
        Me.MyConAdjust10.CNumRightMove = CType(0, Long)
        Me.MyConAdjust10.CRange = "(0.25-4.00)Hz/s"
        Me.MyConAdjust10.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust10.CShow = "0"
        Me.MyConAdjust10.CTrackMax = 400
        Me.MyConAdjust10.CTrackMin = 25
        Me.MyConAdjust10.CTrackValue = CType(25, Long)
        Me.MyConAdjust10.CUnit = "Hz/s"
        Me.MyConAdjust10.CView = "CView"
        Me.MyConAdjust10.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust10, "MyConAdjust10")
        Me.MyConAdjust10.Name = "MyConAdjust10"
        '
        'MyConAdjust11
        '
        Me.MyConAdjust11.CBtnText = "设置"
        Me.MyConAdjust11.CName = "稳定度"
        Me.MyConAdjust11.CNTScale = CType(100, Long)
        Me.MyConAdjust11.CNumIncrement = 0.01
        Me.MyConAdjust11.CNumMax = 1.6
        Me.MyConAdjust11.CNumMin = 0.05
        Me.MyConAdjust11.CNumPoint = 2
        Me.MyConAdjust11.CNumRightMove = CType(0, Long)
        Me.MyConAdjust11.CRange = "(0.05-1.60)s"
        Me.MyConAdjust11.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust11.CShow = "0"
        Me.MyConAdjust11.CTrackMax = 160
        Me.MyConAdjust11.CTrackMin = 5
        Me.MyConAdjust11.CTrackValue = CType(5, Long)
        Me.MyConAdjust11.CUnit = "s"
        Me.MyConAdjust11.CView = "CView"
        Me.MyConAdjust11.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust11, "MyConAdjust11")
        Me.MyConAdjust11.Name = "MyConAdjust11"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel7)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.MyConAdjust9)
        Me.Panel7.Controls.Add(Me.MyConAdjust8)
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel7.Name = "Panel7"
        '
        'MyConAdjust9
        '
        Me.MyConAdjust9.CBtnText = "设置"
        Me.MyConAdjust9.CName = "稳定度"
        Me.MyConAdjust9.CNTScale = CType(1, Long)
        Me.MyConAdjust9.CNumIncrement = 1
        Me.MyConAdjust9.CNumMax = 2000
        Me.MyConAdjust9.CNumMin = 0
        Me.MyConAdjust9.CNumPoint = 0
        Me.MyConAdjust9.CNumRightMove = CType(0, Long)
        Me.MyConAdjust9.CRange = "(0-2000)%"
        Me.MyConAdjust9.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust9.CShow = "0"
        Me.MyConAdjust9.CTrackMax = 2000
        Me.MyConAdjust9.CTrackMin = 0
        Me.MyConAdjust9.CTrackValue = CType(0, Long)
        Me.MyConAdjust9.CUnit = "%"
        Me.MyConAdjust9.CView = "CView"
        Me.MyConAdjust9.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust9, "MyConAdjust9")
        Me.MyConAdjust9.Name = "MyConAdjust9"
        '
        'MyConAdjust8
        '
        Me.MyConAdjust8.CBtnText = "设置"
        Me.MyConAdjust8.CName = "增益"
        Me.MyConAdjust8.CNTScale = CType(1, Long)
        Me.MyConAdjust8.CNumIncrement = 1
        Me.MyConAdjust8.CNumMax = 2000
        Me.MyConAdjust8.CNumMin = 0
        Me.MyConAdjust8.CNumPoint = 0
        Me.MyConAdjust8.CNumRightMove = CType(0, Long)
        Me.MyConAdjust8.CRange = "(0-2000)%"
        Me.MyConAdjust8.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust8.CShow = "0"
        Me.MyConAdjust8.CTrackMax = 2000
        Me.MyConAdjust8.CTrackMin = 0
        Me.MyConAdjust8.CTrackValue = CType(0, Long)
        Me.MyConAdjust8.CUnit = "%"
        Me.MyConAdjust8.CView = "CView"
        Me.MyConAdjust8.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust8, "MyConAdjust8")
        Me.MyConAdjust8.Name = "MyConAdjust8"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel4)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.MyConAdjust7)
        Me.Panel4.Controls.Add(Me.MyConAdjust6)
        Me.Panel4.Controls.Add(Me.MyConAdjust4)
        Me.Panel4.Controls.Add(Me.MyConAdjust5)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel4.Name = "Panel4"
        '
        'MyConAdjust7
        '
        Me.MyConAdjust7.CBtnText = "设置"
        Me.MyConAdjust7.CName = "不工作区"
        Me.MyConAdjust7.CNTScale = CType(10, Long)
        Me.MyConAdjust7.CNumIncrement = 0.1
        Me.MyConAdjust7.CNumMax = 10
        Me.MyConAdjust7.CNumMin = 0
        Me.MyConAdjust7.CNumPoint = 1
        Me.MyConAdjust7.CNumRightMove = CType(0, Long)
        Me.MyConAdjust7.CRange = "(0-10.0)%"
        Me.MyConAdjust7.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust7.CShow = "0"
        Me.MyConAdjust7.CTrackMax = 100
        Me.MyConAdjust7.CTrackMin = 0
        Me.MyConAdjust7.CTrackValue = CType(0, Long)
        Me.MyConAdjust7.CUnit = "%"
        Me.MyConAdjust7.CView = "CView"
        Me.MyConAdjust7.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust7, "MyConAdjust7")
        Me.MyConAdjust7.Name = "MyConAdjust7"
        '
        'MyConAdjust6
        '
        Me.MyConAdjust6.CBtnText = "设置"
        Me.MyConAdjust6.CName = "增益"
        Me.MyConAdjust6.CNTScale = CType(1, Long)
        Me.MyConAdjust6.CNumIncrement = 1
        Me.MyConAdjust6.CNumMax = 100
        Me.MyConAdjust6.CNumMin = 0
        Me.MyConAdjust6.CNumPoint = 0
        Me.MyConAdjust6.CNumRightMove = CType(0, Long)
        Me.MyConAdjust6.CRange = "(0-100)%"
        Me.MyConAdjust6.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust6.CShow = "0"
        Me.MyConAdjust6.CTrackMax = 100
        Me.MyConAdjust6.CTrackMin = 0
        Me.MyConAdjust6.CTrackValue = CType(0, Long)
        Me.MyConAdjust6.CUnit = "%"
        Me.MyConAdjust6.CView = "CView"
        Me.MyConAdjust6.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust6, "MyConAdjust6")
        Me.MyConAdjust6.Name = "MyConAdjust6"
        '
        'MyConAdjust4
        '
        Me.MyConAdjust4.CBtnText = "设置"
        Me.MyConAdjust4.CName = "响应"
        Me.MyConAdjust4.CNTScale = CType(100, Long)
        Me.MyConAdjust4.CNumIncrement = 0.01
        Me.MyConAdjust4.CNumMax = 4
        Me.MyConAdjust4.CNumMin = 0.25
        Me.MyConAdjust4.CNumPoint = 2
        Me.MyConAdjust4.CNumRightMove = CType(0, Long)
        Me.MyConAdjust4.CRange = "(0.25-4.00)Hz/s"
        Me.MyConAdjust4.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust4.CShow = "0"
        Me.MyConAdjust4.CTrackMax = 400
        Me.MyConAdjust4.CTrackMin = 25
        Me.MyConAdjust4.CTrackValue = CType(25, Long)
        Me.MyConAdjust4.CUnit = "Hz/s"
        Me.MyConAdjust4.CView = "CView"
        Me.MyConAdjust4.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust4, "MyConAdjust4")
        Me.MyConAdjust4.Name = "MyConAdjust4"
        '
        'MyConAdjust5
        '
        Me.MyConAdjust5.CBtnText = "设置"
        Me.MyConAdjust5.CName = "稳定度"
        Me.MyConAdjust5.CNTScale = CType(100, Long)
        Me.MyConAdjust5.CNumIncrement = 0.01
        Me.MyConAdjust5.CNumMax = 1.6
        Me.MyConAdjust5.CNumMin = 0.05
        Me.MyConAdjust5.CNumPoint = 2
        Me.MyConAdjust5.CNumRightMove = CType(0, Long)
        Me.MyConAdjust5.CRange = "(0.05-1.60)s"
        Me.MyConAdjust5.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust5.CShow = "0"
        Me.MyConAdjust5.CTrackMax = 160
        Me.MyConAdjust5.CTrackMin = 5
        Me.MyConAdjust5.CTrackValue = CType(5, Long)
        Me.MyConAdjust5.CUnit = "s"
        Me.MyConAdjust5.CView = "CView"
        Me.MyConAdjust5.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust5, "MyConAdjust5")
        Me.MyConAdjust5.Name = "MyConAdjust5"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MyConAdjust3)
        Me.Panel3.Controls.Add(Me.MyConAdjust2)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel3.Name = "Panel3"
        '
        'MyConAdjust3
        '
        Me.MyConAdjust3.CBtnText = "设置"
        Me.MyConAdjust3.CName = "稳定度"
        Me.MyConAdjust3.CNTScale = CType(1, Long)
        Me.MyConAdjust3.CNumIncrement = 1
        Me.MyConAdjust3.CNumMax = 2000
        Me.MyConAdjust3.CNumMin = 0
        Me.MyConAdjust3.CNumPoint = 0
        Me.MyConAdjust3.CNumRightMove = CType(0, Long)
        Me.MyConAdjust3.CRange = "(0-2000)%"
        Me.MyConAdjust3.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust3.CShow = "0"
        Me.MyConAdjust3.CTrackMax = 2000
        Me.MyConAdjust3.CTrackMin = 0
        Me.MyConAdjust3.CTrackValue = CType(0, Long)
        Me.MyConAdjust3.CUnit = "%"
        Me.MyConAdjust3.CView = "CView"
        Me.MyConAdjust3.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust3, "MyConAdjust3")
        Me.MyConAdjust3.Name = "MyConAdjust3"
        '
        'MyConAdjust2
        '
        Me.MyConAdjust2.CBtnText = "设置"
        Me.MyConAdjust2.CName = "增益"
        Me.MyConAdjust2.CNTScale = CType(1, Long)
        Me.MyConAdjust2.CNumIncrement = 1
        Me.MyConAdjust2.CNumMax = 2000
        Me.MyConAdjust2.CNumMin = 0
        Me.MyConAdjust2.CNumPoint = 0
        Me.MyConAdjust2.CNumRightMove = CType(0, Long)
        Me.MyConAdjust2.CRange = "(0-2000)%"
        Me.MyConAdjust2.CRangeRightMove = CType(0, Long)
        Me.MyConAdjust2.CShow = "0"
        Me.MyConAdjust2.CTrackMax = 2000
        Me.MyConAdjust2.CTrackMin = 0
        Me.MyConAdjust2.CTrackValue = CType(0, Long)
        Me.MyConAdjust2.CUnit = "%"
        Me.MyConAdjust2.CView = "CView"
        Me.MyConAdjust2.CViewStyle = UserControl.MyConAdjust.CVType.正常显示
        resources.ApplyResources(Me.MyConAdjust2, "MyConAdjust2")
        Me.MyConAdjust2.Name = "MyConAdjust2"
        '
        'Timer1
        '
        '
        'Frm_LoadControl
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_LoadControl"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MyConAdjust13 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust12 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust10 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust11 As UserControl.MyConAdjust
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents MyConAdjust9 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust8 As UserControl.MyConAdjust
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents MyConAdjust7 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust6 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust4 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust5 As UserControl.MyConAdjust
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyConAdjust3 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust2 As UserControl.MyConAdjust
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
