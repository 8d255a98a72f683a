<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_3LoadControl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.MyConAdjust14 = New UserControl.MyConAdjust
        Me.MyConAdjust2 = New UserControl.MyConAdjust
        Me.MyConAdjust1 = New UserControl.MyConAdjust
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.MyConAdjust6 = New UserControl.MyConAdjust
        Me.MyConAdjust4 = New UserControl.MyConAdjust
        Me.MyConAdjust3 = New UserControl.MyConAdjust
        Me.MyConAdjust5 = New UserControl.MyConAdjust
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.MyConAdjust10 = New UserControl.MyConAdjust
        Me.MyConAdjust9 = New UserControl.MyConAdjust
        Me.MyConAdjust11 = New UserControl.MyConAdjust
        Me.MyConAdjust12 = New UserControl.MyConAdjust
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.MyConAdjust13 = New UserControl.MyConAdjust
        Me.MyConAdjust8 = New UserControl.MyConAdjust
        Me.MyConAdjust7 = New UserControl.MyConAdjust
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.MyConAdjust14)
        Me.Panel3.Controls.Add(Me.MyConAdjust2)
        Me.Panel3.Controls.Add(Me.MyConAdjust1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel3.Location = New System.Drawing.Point(3, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(788, 96)
        Me.Panel3.TabIndex = 0
        '
        'MyConAdjust14
        '
        Me.MyConAdjust14.CBtnText = "设置"
        Me.MyConAdjust14.CName = "变化率"
        Me.MyConAdjust14.CNTScale = CType(1, Long)
        Me.MyConAdjust14.CNumIncrement = 1
        Me.MyConAdjust14.CNumMax = 2000
        Me.MyConAdjust14.CNumMin = 0
        Me.MyConAdjust14.CNumPoint = 0
        Me.MyConAdjust14.CNumRightMove = 0
        Me.MyConAdjust14.CRange = "(0-2000)%"
        Me.MyConAdjust14.CRangeRightMove = 0
        Me.MyConAdjust14.CShow = "0"
        Me.MyConAdjust14.CTrackMax = 2000
        Me.MyConAdjust14.CTrackMin = 0
        Me.MyConAdjust14.CTrackValue = 0
        Me.MyConAdjust14.CUnit = "%"
        Me.MyConAdjust14.CView = "CView"
        Me.MyConAdjust14.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust14.Location = New System.Drawing.Point(3, 59)
        Me.MyConAdjust14.Name = "MyConAdjust14"
        Me.MyConAdjust14.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust14.TabIndex = 0
        '
        'MyConAdjust2
        '
        Me.MyConAdjust2.CBtnText = "设置"
        Me.MyConAdjust2.CName = "稳定度"
        Me.MyConAdjust2.CNTScale = CType(1, Long)
        Me.MyConAdjust2.CNumIncrement = 1
        Me.MyConAdjust2.CNumMax = 2000
        Me.MyConAdjust2.CNumMin = 0
        Me.MyConAdjust2.CNumPoint = 0
        Me.MyConAdjust2.CNumRightMove = 0
        Me.MyConAdjust2.CRange = "(0-2000)%"
        Me.MyConAdjust2.CRangeRightMove = 0
        Me.MyConAdjust2.CShow = "0"
        Me.MyConAdjust2.CTrackMax = 2000
        Me.MyConAdjust2.CTrackMin = 0
        Me.MyConAdjust2.CTrackValue = 0
        Me.MyConAdjust2.CUnit = "%"
        Me.MyConAdjust2.CView = "CView"
        Me.MyConAdjust2.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust2.Location = New System.Drawing.Point(3, 31)
        Me.MyConAdjust2.Name = "MyConAdjust2"
        Me.MyConAdjust2.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust2.TabIndex = 0
        '
        'MyConAdjust1
        '
        Me.MyConAdjust1.CBtnText = "设置"
        Me.MyConAdjust1.CName = "增益"
        Me.MyConAdjust1.CNTScale = CType(1, Long)
        Me.MyConAdjust1.CNumIncrement = 1
        Me.MyConAdjust1.CNumMax = 500
        Me.MyConAdjust1.CNumMin = 0
        Me.MyConAdjust1.CNumPoint = 0
        Me.MyConAdjust1.CNumRightMove = 0
        Me.MyConAdjust1.CRange = "(0-500)%"
        Me.MyConAdjust1.CRangeRightMove = 0
        Me.MyConAdjust1.CShow = "0"
        Me.MyConAdjust1.CTrackMax = 500
        Me.MyConAdjust1.CTrackMin = 0
        Me.MyConAdjust1.CTrackValue = 0
        Me.MyConAdjust1.CUnit = "%"
        Me.MyConAdjust1.CView = "CView"
        Me.MyConAdjust1.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust1.Location = New System.Drawing.Point(3, 3)
        Me.MyConAdjust1.Name = "MyConAdjust1"
        Me.MyConAdjust1.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel4)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(3, 132)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(794, 145)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "继电器控制"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.MyConAdjust6)
        Me.Panel4.Controls.Add(Me.MyConAdjust4)
        Me.Panel4.Controls.Add(Me.MyConAdjust3)
        Me.Panel4.Controls.Add(Me.MyConAdjust5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel4.Location = New System.Drawing.Point(3, 20)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(788, 122)
        Me.Panel4.TabIndex = 0
        '
        'MyConAdjust6
        '
        Me.MyConAdjust6.CBtnText = "设置"
        Me.MyConAdjust6.CName = "不工作区"
        Me.MyConAdjust6.CNTScale = CType(10, Long)
        Me.MyConAdjust6.CNumIncrement = 0.1
        Me.MyConAdjust6.CNumMax = 10
        Me.MyConAdjust6.CNumMin = 0
        Me.MyConAdjust6.CNumPoint = 1
        Me.MyConAdjust6.CNumRightMove = 0
        Me.MyConAdjust6.CRange = "(0-10.0)%"
        Me.MyConAdjust6.CRangeRightMove = 0
        Me.MyConAdjust6.CShow = "0"
        Me.MyConAdjust6.CTrackMax = 100
        Me.MyConAdjust6.CTrackMin = 0
        Me.MyConAdjust6.CTrackValue = 0
        Me.MyConAdjust6.CUnit = "%"
        Me.MyConAdjust6.CView = "CView"
        Me.MyConAdjust6.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust6.Location = New System.Drawing.Point(6, 87)
        Me.MyConAdjust6.Name = "MyConAdjust6"
        Me.MyConAdjust6.Size = New System.Drawing.Size(779, 30)
        Me.MyConAdjust6.TabIndex = 0
        '
        'MyConAdjust4
        '
        Me.MyConAdjust4.CBtnText = "设置"
        Me.MyConAdjust4.CName = "稳定度"
        Me.MyConAdjust4.CNTScale = CType(100, Long)
        Me.MyConAdjust4.CNumIncrement = 0.01
        Me.MyConAdjust4.CNumMax = 1.6
        Me.MyConAdjust4.CNumMin = 0.05
        Me.MyConAdjust4.CNumPoint = 2
        Me.MyConAdjust4.CNumRightMove = 0
        Me.MyConAdjust4.CRange = "(0.05-1.60)s"
        Me.MyConAdjust4.CRangeRightMove = 0
        Me.MyConAdjust4.CShow = "0"
        Me.MyConAdjust4.CTrackMax = 160
        Me.MyConAdjust4.CTrackMin = 5
        Me.MyConAdjust4.CTrackValue = 5
        Me.MyConAdjust4.CUnit = "s"
        Me.MyConAdjust4.CView = "CView"
        Me.MyConAdjust4.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust4.Location = New System.Drawing.Point(6, 31)
        Me.MyConAdjust4.Name = "MyConAdjust4"
        Me.MyConAdjust4.Size = New System.Drawing.Size(779, 30)
        Me.MyConAdjust4.TabIndex = 0
        '
        'MyConAdjust3
        '
        Me.MyConAdjust3.CBtnText = "设置"
        Me.MyConAdjust3.CName = "响应"
        Me.MyConAdjust3.CNTScale = CType(100, Long)
        Me.MyConAdjust3.CNumIncrement = 0.01
        Me.MyConAdjust3.CNumMax = 4
        Me.MyConAdjust3.CNumMin = 0.25
        Me.MyConAdjust3.CNumPoint = 2
        Me.MyConAdjust3.CNumRightMove = 0
        Me.MyConAdjust3.CRange = "(0.25-4.00)Hz/s"
        Me.MyConAdjust3.CRangeRightMove = 0
        Me.MyConAdjust3.CShow = "0"
        Me.MyConAdjust3.CTrackMax = 400
        Me.MyConAdjust3.CTrackMin = 25
        Me.MyConAdjust3.CTrackValue = 25
        Me.MyConAdjust3.CUnit = "Hz/s"
        Me.MyConAdjust3.CView = "CView"
        Me.MyConAdjust3.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust3.Location = New System.Drawing.Point(6, 3)
        Me.MyConAdjust3.Name = "MyConAdjust3"
        Me.MyConAdjust3.Size = New System.Drawing.Size(779, 30)
        Me.MyConAdjust3.TabIndex = 0
        '
        'MyConAdjust5
        '
        Me.MyConAdjust5.CBtnText = "设置"
        Me.MyConAdjust5.CName = "增益"
        Me.MyConAdjust5.CNTScale = CType(1, Long)
        Me.MyConAdjust5.CNumIncrement = 1
        Me.MyConAdjust5.CNumMax = 100
        Me.MyConAdjust5.CNumMin = 0
        Me.MyConAdjust5.CNumPoint = 0
        Me.MyConAdjust5.CNumRightMove = 0
        Me.MyConAdjust5.CRange = "(0-100)%"
        Me.MyConAdjust5.CRangeRightMove = 0
        Me.MyConAdjust5.CShow = "0"
        Me.MyConAdjust5.CTrackMax = 100
        Me.MyConAdjust5.CTrackMin = 0
        Me.MyConAdjust5.CTrackValue = 0
        Me.MyConAdjust5.CUnit = "%"
        Me.MyConAdjust5.CView = "CView"
        Me.MyConAdjust5.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust5.Location = New System.Drawing.Point(6, 59)
        Me.MyConAdjust5.Name = "MyConAdjust5"
        Me.MyConAdjust5.Size = New System.Drawing.Size(779, 30)
        Me.MyConAdjust5.TabIndex = 0
        '
        'Timer1
        '
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(794, 119)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "电压控制"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel6)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(3, 131)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(794, 146)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "继电器控制"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MyConAdjust10)
        Me.Panel6.Controls.Add(Me.MyConAdjust9)
        Me.Panel6.Controls.Add(Me.MyConAdjust11)
        Me.Panel6.Controls.Add(Me.MyConAdjust12)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel6.Location = New System.Drawing.Point(3, 20)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(788, 123)
        Me.Panel6.TabIndex = 0
        '
        'MyConAdjust10
        '
        Me.MyConAdjust10.CBtnText = "设置"
        Me.MyConAdjust10.CName = "稳定度"
        Me.MyConAdjust10.CNTScale = CType(100, Long)
        Me.MyConAdjust10.CNumIncrement = 0.01
        Me.MyConAdjust10.CNumMax = 1.6
        Me.MyConAdjust10.CNumMin = 0.05
        Me.MyConAdjust10.CNumPoint = 2
        Me.MyConAdjust10.CNumRightMove = 0
        Me.MyConAdjust10.CRange = "(0.05-1.60)s"
        Me.MyConAdjust10.CRangeRightMove = 0
        Me.MyConAdjust10.CShow = "0"
        Me.MyConAdjust10.CTrackMax = 160
        Me.MyConAdjust10.CTrackMin = 5
        Me.MyConAdjust10.CTrackValue = 5
        Me.MyConAdjust10.CUnit = "s"
        Me.MyConAdjust10.CView = "CView"
        Me.MyConAdjust10.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust10.Location = New System.Drawing.Point(3, 31)
        Me.MyConAdjust10.Name = "MyConAdjust10"
        Me.MyConAdjust10.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust10.TabIndex = 3
        '
        'MyConAdjust9
        '
        Me.MyConAdjust9.CBtnText = "设置"
        Me.MyConAdjust9.CName = "响应"
        Me.MyConAdjust9.CNTScale = CType(100, Long)
        Me.MyConAdjust9.CNumIncrement = 0.01
        Me.MyConAdjust9.CNumMax = 4
        Me.MyConAdjust9.CNumMin = 0.25
        Me.MyConAdjust9.CNumPoint = 2
        Me.MyConAdjust9.CNumRightMove = 0
        Me.MyConAdjust9.CRange = "(0.25-4.00)Hz/s"
        Me.MyConAdjust9.CRangeRightMove = 0
        Me.MyConAdjust9.CShow = "0"
        Me.MyConAdjust9.CTrackMax = 400
        Me.MyConAdjust9.CTrackMin = 25
        Me.MyConAdjust9.CTrackValue = 25
        Me.MyConAdjust9.CUnit = "Hz/s"
        Me.MyConAdjust9.CView = "CView"
        Me.MyConAdjust9.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust9.Location = New System.Drawing.Point(3, 3)
        Me.MyConAdjust9.Name = "MyConAdjust9"
        Me.MyConAdjust9.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust9.TabIndex = 2
        '
        'MyConAdjust11
        '
        Me.MyConAdjust11.CBtnText = "设置"
        Me.MyConAdjust11.CName = "增益"
        Me.MyConAdjust11.CNTScale = CType(1, Long)
        Me.MyConAdjust11.CNumIncrement = 1
        Me.MyConAdjust11.CNumMax = 100
        Me.MyConAdjust11.CNumMin = 0
        Me.MyConAdjust11.CNumPoint = 0
        Me.MyConAdjust11.CNumRightMove = 0
        Me.MyConAdjust11.CRange = "(0-100)%"
        Me.MyConAdjust11.CRangeRightMove = 0
        Me.MyConAdjust11.CShow = "0"
        Me.MyConAdjust11.CTrackMax = 100
        Me.MyConAdjust11.CTrackMin = 0
        Me.MyConAdjust11.CTrackValue = 0
        Me.MyConAdjust11.CUnit = "%"
        Me.MyConAdjust11.CView = "CView"
        Me.MyConAdjust11.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust11.Location = New System.Drawing.Point(3, 59)
        Me.MyConAdjust11.Name = "MyConAdjust11"
        Me.MyConAdjust11.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust11.TabIndex = 1
        '
        'MyConAdjust12
        '
        Me.MyConAdjust12.CBtnText = "设置"
        Me.MyConAdjust12.CName = "不工作区"
        Me.MyConAdjust12.CNTScale = CType(10, Long)
        Me.MyConAdjust12.CNumIncrement = 0.1
        Me.MyConAdjust12.CNumMax = 10
        Me.MyConAdjust12.CNumMin = 0
        Me.MyConAdjust12.CNumPoint = 1
        Me.MyConAdjust12.CNumRightMove = 0
        Me.MyConAdjust12.CRange = "(0-10.0)%"
        Me.MyConAdjust12.CRangeRightMove = 0
        Me.MyConAdjust12.CShow = "0"
        Me.MyConAdjust12.CTrackMax = 100
        Me.MyConAdjust12.CTrackMin = 0
        Me.MyConAdjust12.CTrackValue = 0
        Me.MyConAdjust12.CUnit = "%"
        Me.MyConAdjust12.CView = "CView"
        Me.MyConAdjust12.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust12.Location = New System.Drawing.Point(3, 87)
        Me.MyConAdjust12.Name = "MyConAdjust12"
        Me.MyConAdjust12.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust12.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.GroupBox5)
        Me.Panel5.Controls.Add(Me.GroupBox6)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel5.Location = New System.Drawing.Point(3, 20)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(799, 282)
        Me.Panel5.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Panel7)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 10.5!)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(3, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(794, 121)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "电压控制"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.MyConAdjust13)
        Me.Panel7.Controls.Add(Me.MyConAdjust8)
        Me.Panel7.Controls.Add(Me.MyConAdjust7)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel7.Location = New System.Drawing.Point(3, 20)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(788, 98)
        Me.Panel7.TabIndex = 0
        '
        'MyConAdjust13
        '
        Me.MyConAdjust13.CBtnText = "设置"
        Me.MyConAdjust13.CName = "变化率"
        Me.MyConAdjust13.CNTScale = CType(1, Long)
        Me.MyConAdjust13.CNumIncrement = 1
        Me.MyConAdjust13.CNumMax = 2000
        Me.MyConAdjust13.CNumMin = 0
        Me.MyConAdjust13.CNumPoint = 0
        Me.MyConAdjust13.CNumRightMove = 0
        Me.MyConAdjust13.CRange = "(0-2000)%"
        Me.MyConAdjust13.CRangeRightMove = 0
        Me.MyConAdjust13.CShow = "0"
        Me.MyConAdjust13.CTrackMax = 2000
        Me.MyConAdjust13.CTrackMin = 0
        Me.MyConAdjust13.CTrackValue = 0
        Me.MyConAdjust13.CUnit = "%"
        Me.MyConAdjust13.CView = "CView"
        Me.MyConAdjust13.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust13.Location = New System.Drawing.Point(3, 59)
        Me.MyConAdjust13.Name = "MyConAdjust13"
        Me.MyConAdjust13.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust13.TabIndex = 2
        '
        'MyConAdjust8
        '
        Me.MyConAdjust8.CBtnText = "设置"
        Me.MyConAdjust8.CName = "稳定度"
        Me.MyConAdjust8.CNTScale = CType(1, Long)
        Me.MyConAdjust8.CNumIncrement = 1
        Me.MyConAdjust8.CNumMax = 2000
        Me.MyConAdjust8.CNumMin = 0
        Me.MyConAdjust8.CNumPoint = 0
        Me.MyConAdjust8.CNumRightMove = 0
        Me.MyConAdjust8.CRange = "(0-2000)%"
        Me.MyConAdjust8.CRangeRightMove = 0
        Me.MyConAdjust8.CShow = "0"
        Me.MyConAdjust8.CTrackMax = 2000
        Me.MyConAdjust8.CTrackMin = 0
        Me.MyConAdjust8.CTrackValue = 0
        Me.MyConAdjust8.CUnit = "%"
        Me.MyConAdjust8.CView = "CView"
        Me.MyConAdjust8.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust8.Location = New System.Drawing.Point(3, 31)
        Me.MyConAdjust8.Name = "MyConAdjust8"
        Me.MyConAdjust8.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust8.TabIndex = 2
        '
        'MyConAdjust7
        '
        Me.MyConAdjust7.CBtnText = "设置"
        Me.MyConAdjust7.CName = "增益"
        Me.MyConAdjust7.CNTScale = CType(1, Long)
        Me.MyConAdjust7.CNumIncrement = 1
        Me.MyConAdjust7.CNumMax = 500
        Me.MyConAdjust7.CNumMin = 0
        Me.MyConAdjust7.CNumPoint = 0
        Me.MyConAdjust7.CNumRightMove = 0
        Me.MyConAdjust7.CRange = "(0-500)%"
        Me.MyConAdjust7.CRangeRightMove = 0
        Me.MyConAdjust7.CShow = "0"
        Me.MyConAdjust7.CTrackMax = 500
        Me.MyConAdjust7.CTrackMin = 0
        Me.MyConAdjust7.CTrackValue = 0
        Me.MyConAdjust7.CUnit = "%"
        Me.MyConAdjust7.CView = "CView"
        Me.MyConAdjust7.CViewStyle = UserControl.MyConAdjust.CVType.CView
        Me.MyConAdjust7.Location = New System.Drawing.Point(3, 3)
        Me.MyConAdjust7.Name = "MyConAdjust7"
        Me.MyConAdjust7.Size = New System.Drawing.Size(782, 30)
        Me.MyConAdjust7.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel5)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(4, 326)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(805, 305)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "无功功率控制"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(4, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(813, 640)
        Me.Panel1.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 10.5!, System.Drawing.FontStyle.Bold)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(4, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(805, 308)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "有功功率控制"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox3)
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(3, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(799, 285)
        Me.Panel2.TabIndex = 0
        '
        'Frm_3LoadControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(821, 652)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_3LoadControl"
        Me.Text = "Frm_LoadControl"
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MyConAdjust1 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust2 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust6 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust5 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust3 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust4 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust7 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust8 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust10 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust9 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust11 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust12 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust13 As UserControl.MyConAdjust
    Friend WithEvents MyConAdjust14 As UserControl.MyConAdjust
End Class
