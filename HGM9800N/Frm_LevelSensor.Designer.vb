<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_LevelSensor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_LevelSensor))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel01 = New System.Windows.Forms.Panel
        Me.EditConfig1 = New UserControl.EditConfig_
        Me.EditConfig2 = New UserControl.EditConfig_
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel02 = New System.Windows.Forms.Panel
        Me.EditConfig4 = New UserControl.EditConfig_
        Me.EditConfig3 = New UserControl.EditConfig_
        Me.EditConfig5 = New UserControl.EditConfig_
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Panel03 = New System.Windows.Forms.Panel
        Me.EditConfig7 = New UserControl.EditConfig_
        Me.EditConfig6 = New UserControl.EditConfig_
        Me.EditConfig8 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel01.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel02.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel03.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ComboBox1)
        Me.GroupBox2.Controls.Add(Me.ComboBox2)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.曲线
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Name = "Label2"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Name = "ComboBox1"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Name = "ComboBox2"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox4)
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox1)
        Me.GroupBox4.Controls.Add(Me.Panel01)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel01
        '
        Me.Panel01.Controls.Add(Me.EditConfig1)
        Me.Panel01.Controls.Add(Me.EditConfig2)
        resources.ApplyResources(Me.Panel01, "Panel01")
        Me.Panel01.Name = "Panel01"
        '
        'EditConfig1
        '
        Me.EditConfig1.CName = "设置值"
        Me.EditConfig1.CNTScale = CType(1, Long)
        Me.EditConfig1.CNumIncrement = 1
        Me.EditConfig1.CNumMax = 100
        Me.EditConfig1.CNumMin = 0
        Me.EditConfig1.CNumPoint = 0
        Me.EditConfig1.CNumRightMove = CType(10, Long)
        Me.EditConfig1.CRange = "(0-100)%"
        Me.EditConfig1.CRangeRightMove = CType(0, Long)
        Me.EditConfig1.CTrackMax = 100
        Me.EditConfig1.CTrackMin = 0
        Me.EditConfig1.CUnit = "%"
        Me.EditConfig1.CValue = CType(0, Long)
        Me.EditConfig1.CView = "CView"
        Me.EditConfig1.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig1, "EditConfig1")
        Me.EditConfig1.Name = "EditConfig1"
        '
        'EditConfig2
        '
        Me.EditConfig2.CName = "延时值"
        Me.EditConfig2.CNTScale = CType(1, Long)
        Me.EditConfig2.CNumIncrement = 1
        Me.EditConfig2.CNumMax = 3600
        Me.EditConfig2.CNumMin = 0
        Me.EditConfig2.CNumPoint = 0
        Me.EditConfig2.CNumRightMove = CType(10, Long)
        Me.EditConfig2.CRange = "(0-3600)s"
        Me.EditConfig2.CRangeRightMove = CType(0, Long)
        Me.EditConfig2.CTrackMax = 3600
        Me.EditConfig2.CTrackMin = 0
        Me.EditConfig2.CUnit = "s"
        Me.EditConfig2.CValue = CType(0, Long)
        Me.EditConfig2.CView = "CView"
        Me.EditConfig2.CViewStyle = UserControl.EditConfig_.CVType.Time
        resources.ApplyResources(Me.EditConfig2, "EditConfig2")
        Me.EditConfig2.Name = "EditConfig2"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.Controls.Add(Me.Panel02)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'CheckBox2
        '
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel02
        '
        Me.Panel02.Controls.Add(Me.EditConfig4)
        Me.Panel02.Controls.Add(Me.EditConfig3)
        Me.Panel02.Controls.Add(Me.EditConfig5)
        resources.ApplyResources(Me.Panel02, "Panel02")
        Me.Panel02.Name = "Panel02"
        '
        'EditConfig4
        '
        Me.EditConfig4.CName = "返回值"
        Me.EditConfig4.CNTScale = CType(1, Long)
        Me.EditConfig4.CNumIncrement = 1
        Me.EditConfig4.CNumMax = 100
        Me.EditConfig4.CNumMin = 0
        Me.EditConfig4.CNumPoint = 0
        Me.EditConfig4.CNumRightMove = CType(10, Long)
        Me.EditConfig4.CRange = "(0-100)%"
        Me.EditConfig4.CRangeRightMove = CType(0, Long)
        Me.EditConfig4.CTrackMax = 100
        Me.EditConfig4.CTrackMin = 0
        Me.EditConfig4.CUnit = "%"
        Me.EditConfig4.CValue = CType(0, Long)
        Me.EditConfig4.CView = "CView"
        Me.EditConfig4.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig4, "EditConfig4")
        Me.EditConfig4.Name = "EditConfig4"
        '
        'EditConfig3
        '
        Me.EditConfig3.CName = "设置值"
        Me.EditConfig3.CNTScale = CType(1, Long)
        Me.EditConfig3.CNumIncrement = 1
        Me.EditConfig3.CNumMax = 100
        Me.EditConfig3.CNumMin = 0
        Me.EditConfig3.CNumPoint = 0
        Me.EditConfig3.CNumRightMove = CType(10, Long)
        Me.EditConfig3.CRange = "(0-100)%"
        Me.EditConfig3.CRangeRightMove = CType(0, Long)
        Me.EditConfig3.CTrackMax = 100
        Me.EditConfig3.CTrackMin = 0
        Me.EditConfig3.CUnit = "%"
        Me.EditConfig3.CValue = CType(0, Long)
        Me.EditConfig3.CView = "CView"
        Me.EditConfig3.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig3, "EditConfig3")
        Me.EditConfig3.Name = "EditConfig3"
        '
        'EditConfig5
        '
        Me.EditConfig5.CName = "延时值"
        Me.EditConfig5.CNTScale = CType(1, Long)
        Me.EditConfig5.CNumIncrement = 1
        Me.EditConfig5.CNumMax = 3600
        Me.EditConfig5.CNumMin = 0
        Me.EditConfig5.CNumPoint = 0
        Me.EditConfig5.CNumRightMove = CType(10, Long)
        Me.EditConfig5.CRange = "(0-3600)s"
        Me.EditConfig5.CRangeRightMove = CType(0, Long)
        Me.EditConfig5.CTrackMax = 3600
        Me.EditConfig5.CTrackMin = 0
        Me.EditConfig5.CUnit = "s"
        Me.EditConfig5.CValue = CType(0, Long)
        Me.EditConfig5.CView = "CView"
        Me.EditConfig5.CViewStyle = UserControl.EditConfig_.CVType.Time
        resources.ApplyResources(Me.EditConfig5, "EditConfig5")
        Me.EditConfig5.Name = "EditConfig5"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox3)
        Me.GroupBox3.Controls.Add(Me.Panel03)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'CheckBox3
        '
        resources.ApplyResources(Me.CheckBox3, "CheckBox3")
        Me.CheckBox3.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Panel03
        '
        Me.Panel03.Controls.Add(Me.EditConfig7)
        Me.Panel03.Controls.Add(Me.EditConfig6)
        Me.Panel03.Controls.Add(Me.EditConfig8)
        resources.ApplyResources(Me.Panel03, "Panel03")
        Me.Panel03.Name = "Panel03"
        '
        'EditConfig7
        '
        Me.EditConfig7.CName = "关闭"
        Me.EditConfig7.CNTScale = CType(1, Long)
        Me.EditConfig7.CNumIncrement = 1
        Me.EditConfig7.CNumMax = 100
        Me.EditConfig7.CNumMin = 0
        Me.EditConfig7.CNumPoint = 0
        Me.EditConfig7.CNumRightMove = CType(10, Long)
        Me.EditConfig7.CRange = "(0-100)%"
        Me.EditConfig7.CRangeRightMove = CType(0, Long)
        Me.EditConfig7.CTrackMax = 100
        Me.EditConfig7.CTrackMin = 0
        Me.EditConfig7.CUnit = "%"
        Me.EditConfig7.CValue = CType(0, Long)
        Me.EditConfig7.CView = "CView"
        Me.EditConfig7.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig7, "EditConfig7")
        Me.EditConfig7.Name = "EditConfig7"
        '
        'EditConfig6
        '
        Me.EditConfig6.CName = "打开"
        Me.EditConfig6.CNTScale = CType(1, Long)
        Me.EditConfig6.CNumIncrement = 1
        Me.EditConfig6.CNumMax = 100
        Me.EditConfig6.CNumMin = 0
        Me.EditConfig6.CNumPoint = 0
        Me.EditConfig6.CNumRightMove = CType(10, Long)
        Me.EditConfig6.CRange = "(0-100)%"
        Me.EditConfig6.CRangeRightMove = CType(0, Long)
        Me.EditConfig6.CTrackMax = 100
        Me.EditConfig6.CTrackMin = 0
        Me.EditConfig6.CUnit = "%"
        Me.EditConfig6.CValue = CType(0, Long)
        Me.EditConfig6.CView = "CView"
        Me.EditConfig6.CViewStyle = UserControl.EditConfig_.CVType.Num
        resources.ApplyResources(Me.EditConfig6, "EditConfig6")
        Me.EditConfig6.Name = "EditConfig6"
        '
        'EditConfig8
        '
        Me.EditConfig8.CName = "最大输出延时值"
        Me.EditConfig8.CNTScale = CType(1, Long)
        Me.EditConfig8.CNumIncrement = 1
        Me.EditConfig8.CNumMax = 3600
        Me.EditConfig8.CNumMin = 0
        Me.EditConfig8.CNumPoint = 0
        Me.EditConfig8.CNumRightMove = CType(10, Long)
        Me.EditConfig8.CRange = "(0-3600)s"
        Me.EditConfig8.CRangeRightMove = CType(0, Long)
        Me.EditConfig8.CTrackMax = 3600
        Me.EditConfig8.CTrackMin = 0
        Me.EditConfig8.CUnit = "s"
        Me.EditConfig8.CValue = CType(0, Long)
        Me.EditConfig8.CView = "CView"
        Me.EditConfig8.CViewStyle = UserControl.EditConfig_.CVType.Time
        resources.ApplyResources(Me.EditConfig8, "EditConfig8")
        Me.EditConfig8.Name = "EditConfig8"
        '
        'Frm_LevelSensor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_LevelSensor"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel01.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel02.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel03.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig3 As UserControl.EditConfig_
    Friend WithEvents EditConfig5 As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig4 As UserControl.EditConfig_
    Friend WithEvents EditConfig7 As UserControl.EditConfig_
    Friend WithEvents EditConfig6 As UserControl.EditConfig_
    Friend WithEvents EditConfig8 As UserControl.EditConfig_
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig1 As UserControl.EditConfig_
    Friend WithEvents EditConfig2 As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel01 As System.Windows.Forms.Panel
    Friend WithEvents Panel02 As System.Windows.Forms.Panel
    Friend WithEvents Panel03 As System.Windows.Forms.Panel
End Class
