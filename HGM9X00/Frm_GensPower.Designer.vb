<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_GensPower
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_GensPower))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.MyControl12 = New UserControl.EditConfig_
        Me.MyControl13 = New UserControl.EditConfig_
        Me.MyControl14 = New UserControl.EditConfig_
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.MyControl11 = New UserControl.EditConfig_
        Me.MyControl10 = New UserControl.EditConfig_
        Me.MyControl9 = New UserControl.EditConfig_
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.MyControl8 = New UserControl.EditConfig_
        Me.MyControl7 = New UserControl.EditConfig_
        Me.MyControl6 = New UserControl.EditConfig_
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.MyControl4 = New UserControl.EditConfig_
        Me.Label1 = New System.Windows.Forms.Label
        Me.MyControl15 = New UserControl.EditConfig_
        Me.MyControl5 = New UserControl.EditConfig_
        Me.MyControl3 = New UserControl.EditConfig_
        Me.MyControl2 = New UserControl.EditConfig_
        Me.MyControl1 = New UserControl.EditConfig_
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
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
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.MyControl15)
        Me.Panel1.Controls.Add(Me.MyControl5)
        Me.Panel1.Controls.Add(Me.MyControl3)
        Me.Panel1.Controls.Add(Me.MyControl2)
        Me.Panel1.Controls.Add(Me.MyControl1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel6)
        Me.GroupBox5.Controls.Add(Me.CheckBox3)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.ComboBox4)
        Me.Panel6.Controls.Add(Me.MyControl12)
        Me.Panel6.Controls.Add(Me.MyControl13)
        Me.Panel6.Controls.Add(Me.MyControl14)
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.Name = "Panel6"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Name = "ComboBox4"
        '
        'MyControl12
        '
        Me.MyControl12.CName = "延时值"
        Me.MyControl12.CNTScale = CType(1, Long)
        Me.MyControl12.CNumIncrement = 1
        Me.MyControl12.CNumMax = 3600
        Me.MyControl12.CNumMin = 0
        Me.MyControl12.CNumPoint = 0
        Me.MyControl12.CNumRightMove = CType(5, Long)
        Me.MyControl12.CRange = "(0-3600)s"
        Me.MyControl12.CRangeRightMove = CType(20, Long)
        Me.MyControl12.CTrackMax = 3600
        Me.MyControl12.CTrackMin = 0
        Me.MyControl12.CTrackValue = CType(0, Long)
        Me.MyControl12.CUnit = "s"
        Me.MyControl12.CView = "CView"
        Me.MyControl12.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl12, "MyControl12")
        Me.MyControl12.Name = "MyControl12"
        '
        'MyControl13
        '
        Me.MyControl13.CName = "返回值"
        Me.MyControl13.CNTScale = CType(1, Long)
        Me.MyControl13.CNumIncrement = 1
        Me.MyControl13.CNumMax = 200
        Me.MyControl13.CNumMin = 0
        Me.MyControl13.CNumPoint = 0
        Me.MyControl13.CNumRightMove = CType(5, Long)
        Me.MyControl13.CRange = "(0-200)%"
        Me.MyControl13.CRangeRightMove = CType(20, Long)
        Me.MyControl13.CTrackMax = 200
        Me.MyControl13.CTrackMin = 0
        Me.MyControl13.CTrackValue = CType(0, Long)
        Me.MyControl13.CUnit = "%"
        Me.MyControl13.CView = "CView"
        Me.MyControl13.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl13, "MyControl13")
        Me.MyControl13.Name = "MyControl13"
        '
        'MyControl14
        '
        Me.MyControl14.CName = "阈值"
        Me.MyControl14.CNTScale = CType(1, Long)
        Me.MyControl14.CNumIncrement = 1
        Me.MyControl14.CNumMax = 200
        Me.MyControl14.CNumMin = 0
        Me.MyControl14.CNumPoint = 0
        Me.MyControl14.CNumRightMove = CType(5, Long)
        Me.MyControl14.CRange = "(0-200)%"
        Me.MyControl14.CRangeRightMove = CType(20, Long)
        Me.MyControl14.CTrackMax = 200
        Me.MyControl14.CTrackMin = 0
        Me.MyControl14.CTrackValue = CType(0, Long)
        Me.MyControl14.CUnit = "%"
        Me.MyControl14.CView = "CView"
        Me.MyControl14.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl14, "MyControl14")
        Me.MyControl14.Name = "MyControl14"
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Controls.Add(Me.CheckBox2)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ComboBox3)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.MyControl11)
        Me.Panel2.Controls.Add(Me.MyControl10)
        Me.Panel2.Controls.Add(Me.MyControl9)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Name = "ComboBox3"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Name = "Label16"
        '
        'MyControl11
        '
        Me.MyControl11.CName = "延时值"
        Me.MyControl11.CNTScale = CType(1, Long)
        Me.MyControl11.CNumIncrement = 1
        Me.MyControl11.CNumMax = 3600
        Me.MyControl11.CNumMin = 0
        Me.MyControl11.CNumPoint = 0
        Me.MyControl11.CNumRightMove = CType(5, Long)
        Me.MyControl11.CRange = "(0-3600)s"
        Me.MyControl11.CRangeRightMove = CType(20, Long)
        Me.MyControl11.CTrackMax = 3600
        Me.MyControl11.CTrackMin = 0
        Me.MyControl11.CTrackValue = CType(0, Long)
        Me.MyControl11.CUnit = "s"
        Me.MyControl11.CView = "20000kW(20000kVA)"
        Me.MyControl11.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl11, "MyControl11")
        Me.MyControl11.Name = "MyControl11"
        '
        'MyControl10
        '
        Me.MyControl10.CName = "返回值"
        Me.MyControl10.CNTScale = CType(1, Long)
        Me.MyControl10.CNumIncrement = 1
        Me.MyControl10.CNumMax = 200
        Me.MyControl10.CNumMin = 0
        Me.MyControl10.CNumPoint = 0
        Me.MyControl10.CNumRightMove = CType(5, Long)
        Me.MyControl10.CRange = "(0-200)%"
        Me.MyControl10.CRangeRightMove = CType(20, Long)
        Me.MyControl10.CTrackMax = 200
        Me.MyControl10.CTrackMin = 0
        Me.MyControl10.CTrackValue = CType(0, Long)
        Me.MyControl10.CUnit = "%"
        Me.MyControl10.CView = "20000kW(20000kVA)"
        Me.MyControl10.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl10, "MyControl10")
        Me.MyControl10.Name = "MyControl10"
        '
        'MyControl9
        '
        Me.MyControl9.CName = "阈值"
        Me.MyControl9.CNTScale = CType(1, Long)
        Me.MyControl9.CNumIncrement = 1
        Me.MyControl9.CNumMax = 200
        Me.MyControl9.CNumMin = 0
        Me.MyControl9.CNumPoint = 0
        Me.MyControl9.CNumRightMove = CType(5, Long)
        Me.MyControl9.CRange = "(0-200)%"
        Me.MyControl9.CRangeRightMove = CType(20, Long)
        Me.MyControl9.CTrackMax = 200
        Me.MyControl9.CTrackMin = 0
        Me.MyControl9.CTrackValue = CType(0, Long)
        Me.MyControl9.CUnit = "%"
        Me.MyControl9.CView = "20000kW(20000kVA)"
        Me.MyControl9.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl9, "MyControl9")
        Me.MyControl9.Name = "MyControl9"
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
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
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.ComboBox2)
        Me.Panel5.Controls.Add(Me.MyControl8)
        Me.Panel5.Controls.Add(Me.MyControl7)
        Me.Panel5.Controls.Add(Me.MyControl6)
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.Name = "Panel5"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'MyControl8
        '
        Me.MyControl8.CName = "延时值"
        Me.MyControl8.CNTScale = CType(1, Long)
        Me.MyControl8.CNumIncrement = 1
        Me.MyControl8.CNumMax = 3600
        Me.MyControl8.CNumMin = 0
        Me.MyControl8.CNumPoint = 0
        Me.MyControl8.CNumRightMove = CType(5, Long)
        Me.MyControl8.CRange = "(0-3600)s"
        Me.MyControl8.CRangeRightMove = CType(20, Long)
        Me.MyControl8.CTrackMax = 3600
        Me.MyControl8.CTrackMin = 0
        Me.MyControl8.CTrackValue = CType(0, Long)
        Me.MyControl8.CUnit = "s"
        Me.MyControl8.CView = "20000kW(20000kVA)"
        Me.MyControl8.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl8, "MyControl8")
        Me.MyControl8.Name = "MyControl8"
        '
        'MyControl7
        '
        Me.MyControl7.CName = "返回值"
        Me.MyControl7.CNTScale = CType(1, Long)
        Me.MyControl7.CNumIncrement = 1
        Me.MyControl7.CNumMax = 200
        Me.MyControl7.CNumMin = 0
        Me.MyControl7.CNumPoint = 0
        Me.MyControl7.CNumRightMove = CType(5, Long)
        Me.MyControl7.CRange = "(0-200)%"
        Me.MyControl7.CRangeRightMove = CType(20, Long)
        Me.MyControl7.CTrackMax = 200
        Me.MyControl7.CTrackMin = 0
        Me.MyControl7.CTrackValue = CType(0, Long)
        Me.MyControl7.CUnit = "%"
        Me.MyControl7.CView = "20000kW(20000kVA)"
        Me.MyControl7.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl7, "MyControl7")
        Me.MyControl7.Name = "MyControl7"
        '
        'MyControl6
        '
        Me.MyControl6.CName = "阈值"
        Me.MyControl6.CNTScale = CType(1, Long)
        Me.MyControl6.CNumIncrement = 1
        Me.MyControl6.CNumMax = 200
        Me.MyControl6.CNumMin = 0
        Me.MyControl6.CNumPoint = 0
        Me.MyControl6.CNumRightMove = CType(5, Long)
        Me.MyControl6.CRange = "(0-200)%"
        Me.MyControl6.CRangeRightMove = CType(20, Long)
        Me.MyControl6.CTrackMax = 200
        Me.MyControl6.CTrackMin = 0
        Me.MyControl6.CTrackValue = CType(0, Long)
        Me.MyControl6.CUnit = "%"
        Me.MyControl6.CView = "20000kW(20000kVA)"
        Me.MyControl6.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl6, "MyControl6")
        Me.MyControl6.Name = "MyControl6"
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel3)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.MyControl4)
        Me.Panel3.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'MyControl4
        '
        Me.MyControl4.CName = "延时"
        Me.MyControl4.CNTScale = CType(1, Long)
        Me.MyControl4.CNumIncrement = 1
        Me.MyControl4.CNumMax = 1800
        Me.MyControl4.CNumMin = 0
        Me.MyControl4.CNumPoint = 0
        Me.MyControl4.CNumRightMove = CType(5, Long)
        Me.MyControl4.CRange = "(0-1800)s"
        Me.MyControl4.CRangeRightMove = CType(20, Long)
        Me.MyControl4.CTrackMax = 1800
        Me.MyControl4.CTrackMin = 0
        Me.MyControl4.CTrackValue = CType(0, Long)
        Me.MyControl4.CUnit = "s"
        Me.MyControl4.CView = "20000kW(20000kVA)"
        Me.MyControl4.CViewStyle = UserControl.EditConfig_.CVType.显示时间
        resources.ApplyResources(Me.MyControl4, "MyControl4")
        Me.MyControl4.Name = "MyControl4"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'MyControl15
        '
        Me.MyControl15.CName = "带载斜率延时"
        Me.MyControl15.CNTScale = CType(1, Long)
        Me.MyControl15.CNumIncrement = 1
        Me.MyControl15.CNumMax = 30
        Me.MyControl15.CNumMin = 0
        Me.MyControl15.CNumPoint = 0
        Me.MyControl15.CNumRightMove = CType(5, Long)
        Me.MyControl15.CRange = "(0-30)s"
        Me.MyControl15.CRangeRightMove = CType(20, Long)
        Me.MyControl15.CTrackMax = 30
        Me.MyControl15.CTrackMin = 0
        Me.MyControl15.CTrackValue = CType(0, Long)
        Me.MyControl15.CUnit = "s"
        Me.MyControl15.CView = "20000kW(20000kVA)"
        Me.MyControl15.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl15, "MyControl15")
        Me.MyControl15.Name = "MyControl15"
        '
        'MyControl5
        '
        Me.MyControl5.CName = "带载斜率延时点"
        Me.MyControl5.CNTScale = CType(10, Long)
        Me.MyControl5.CNumIncrement = 0.1
        Me.MyControl5.CNumMax = 40
        Me.MyControl5.CNumMin = 0.1
        Me.MyControl5.CNumPoint = 1
        Me.MyControl5.CNumRightMove = CType(5, Long)
        Me.MyControl5.CRange = "(0.1-40.0)%"
        Me.MyControl5.CRangeRightMove = CType(20, Long)
        Me.MyControl5.CTrackMax = 400
        Me.MyControl5.CTrackMin = 1
        Me.MyControl5.CTrackValue = CType(1, Long)
        Me.MyControl5.CUnit = "%"
        Me.MyControl5.CView = "20000kW(20000kVA)"
        Me.MyControl5.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl5, "MyControl5")
        Me.MyControl5.Name = "MyControl5"
        '
        'MyControl3
        '
        Me.MyControl3.CName = "带载斜率"
        Me.MyControl3.CNTScale = CType(10, Long)
        Me.MyControl3.CNumIncrement = 0.1
        Me.MyControl3.CNumMax = 100
        Me.MyControl3.CNumMin = 0.1
        Me.MyControl3.CNumPoint = 1
        Me.MyControl3.CNumRightMove = CType(5, Long)
        Me.MyControl3.CRange = "(0.1-100.0)%/s"
        Me.MyControl3.CRangeRightMove = CType(20, Long)
        Me.MyControl3.CTrackMax = 1000
        Me.MyControl3.CTrackMin = 1
        Me.MyControl3.CTrackValue = CType(1, Long)
        Me.MyControl3.CUnit = "%/s"
        Me.MyControl3.CView = "20000kW(20000kVA)"
        Me.MyControl3.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.Name = "MyControl3"
        '
        'MyControl2
        '
        Me.MyControl2.CName = "满载额定无功功率"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1
        Me.MyControl2.CNumMax = 20000
        Me.MyControl2.CNumMin = 1
        Me.MyControl2.CNumPoint = 0
        Me.MyControl2.CNumRightMove = CType(5, Long)
        Me.MyControl2.CRange = "(1-20000)kvar"
        Me.MyControl2.CRangeRightMove = CType(20, Long)
        Me.MyControl2.CTrackMax = 20000
        Me.MyControl2.CTrackMin = 1
        Me.MyControl2.CTrackValue = CType(1, Long)
        Me.MyControl2.CUnit = "kvar"
        Me.MyControl2.CView = "20000kW(20000kVA)"
        Me.MyControl2.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.Name = "MyControl2"
        '
        'MyControl1
        '
        Me.MyControl1.CName = "满载额定有功功率"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1
        Me.MyControl1.CNumMax = 20000
        Me.MyControl1.CNumMin = 1
        Me.MyControl1.CNumPoint = 0
        Me.MyControl1.CNumRightMove = CType(5, Long)
        Me.MyControl1.CRange = "(1-20000)kW"
        Me.MyControl1.CRangeRightMove = CType(20, Long)
        Me.MyControl1.CTrackMax = 20000
        Me.MyControl1.CTrackMin = 1
        Me.MyControl1.CTrackValue = CType(1, Long)
        Me.MyControl1.CUnit = "kW"
        Me.MyControl1.CView = "20000kW(20000kVA)"
        Me.MyControl1.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.Name = "MyControl1"
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Controls.Add(Me.GroupBox1)
        Me.Panel4.Name = "Panel4"
        '
        'Frm_GensPower
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel4)
        Me.Name = "Frm_GensPower"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MyControl1 As UserControl.EditConfig_
    Friend WithEvents MyControl3 As UserControl.EditConfig_
    Friend WithEvents MyControl2 As UserControl.EditConfig_
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents MyControl4 As UserControl.EditConfig_
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents MyControl8 As UserControl.EditConfig_
    Friend WithEvents MyControl7 As UserControl.EditConfig_
    Friend WithEvents MyControl6 As UserControl.EditConfig_
    Friend WithEvents MyControl11 As UserControl.EditConfig_
    Friend WithEvents MyControl10 As UserControl.EditConfig_
    Friend WithEvents MyControl9 As UserControl.EditConfig_
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MyControl12 As UserControl.EditConfig_
    Friend WithEvents MyControl13 As UserControl.EditConfig_
    Friend WithEvents MyControl14 As UserControl.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents MyControl5 As UserControl.EditConfig_
    Friend WithEvents MyControl15 As UserControl.EditConfig_
End Class
