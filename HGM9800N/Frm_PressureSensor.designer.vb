Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PressureSensor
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PressureSensor))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel_2 = New System.Windows.Forms.Panel
        Me.EditConfig4 = New UserControl.EditConfig_
        Me.EditConfig3 = New UserControl.EditConfig_
        Me.EditConfig5 = New UserControl.EditConfig_
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Panel_1 = New System.Windows.Forms.Panel
        Me.EditConfig2 = New UserControl.EditConfig_
        Me.EditConfig1 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel_2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel_1.SuspendLayout()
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
        Me.Panel2.Controls.Add(Me.GroupBox5)
        Me.Panel2.Controls.Add(Me.GroupBox3)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox2)
        Me.GroupBox5.Controls.Add(Me.Panel_2)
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
        'Panel_2
        '
        Me.Panel_2.Controls.Add(Me.EditConfig4)
        Me.Panel_2.Controls.Add(Me.EditConfig3)
        Me.Panel_2.Controls.Add(Me.EditConfig5)
        resources.ApplyResources(Me.Panel_2, "Panel_2")
        Me.Panel_2.Name = "Panel_2"
        '
        'EditConfig4
        '
        Me.EditConfig4.CName = "返回值"
        Me.EditConfig4.CNTScale = 1
        Me.EditConfig4.CNumIncrement = 1.0R
        Me.EditConfig4.CNumMax = 1000.0R
        Me.EditConfig4.CNumMin = 0.0R
        Me.EditConfig4.CNumPoint = 0.0R
        Me.EditConfig4.CNumRightMove = -50
        Me.EditConfig4.CRange = "(0-1000)kPa"
        Me.EditConfig4.CRangeRightMove = 80
        Me.EditConfig4.CTrackMax = 1000.0R
        Me.EditConfig4.CTrackMin = 0.0R
        Me.EditConfig4.CUnit = "kPa"
        Me.EditConfig4.CValue = 0
        Me.EditConfig4.CView = "CView"
        Me.EditConfig4.CViewStyle = UserControl.EditConfig_.CVType.Custom
        resources.ApplyResources(Me.EditConfig4, "EditConfig4")
        Me.EditConfig4.Name = "EditConfig4"
        '
        'EditConfig3
        '
        Me.EditConfig3.CName = "设置值"
        Me.EditConfig3.CNTScale = 1
        Me.EditConfig3.CNumIncrement = 1.0R
        Me.EditConfig3.CNumMax = 1000.0R
        Me.EditConfig3.CNumMin = 0.0R
        Me.EditConfig3.CNumPoint = 0.0R
        Me.EditConfig3.CNumRightMove = -50
        Me.EditConfig3.CRange = "(0-1000)kPa"
        Me.EditConfig3.CRangeRightMove = 80
        Me.EditConfig3.CTrackMax = 1000.0R
        Me.EditConfig3.CTrackMin = 0.0R
        Me.EditConfig3.CUnit = "kPa"
        Me.EditConfig3.CValue = 0
        Me.EditConfig3.CView = "CView"
        Me.EditConfig3.CViewStyle = UserControl.EditConfig_.CVType.Custom
        resources.ApplyResources(Me.EditConfig3, "EditConfig3")
        Me.EditConfig3.Name = "EditConfig3"
        '
        'EditConfig5
        '
        Me.EditConfig5.CName = "延时值"
        Me.EditConfig5.CNTScale = 1
        Me.EditConfig5.CNumIncrement = 1.0R
        Me.EditConfig5.CNumMax = 3600.0R
        Me.EditConfig5.CNumMin = 0.0R
        Me.EditConfig5.CNumPoint = 0.0R
        Me.EditConfig5.CNumRightMove = -50
        Me.EditConfig5.CRange = "(0-3600)s"
        Me.EditConfig5.CRangeRightMove = 80
        Me.EditConfig5.CTrackMax = 3600.0R
        Me.EditConfig5.CTrackMin = 0.0R
        Me.EditConfig5.CUnit = "s"
        Me.EditConfig5.CValue = 0
        Me.EditConfig5.CView = "CView"
        Me.EditConfig5.CViewStyle = UserControl.EditConfig_.CVType.Time
        resources.ApplyResources(Me.EditConfig5, "EditConfig5")
        Me.EditConfig5.Name = "EditConfig5"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.Panel_1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'CheckBox1
        '
        resources.ApplyResources(Me.CheckBox1, "CheckBox1")
        Me.CheckBox1.ForeColor = System.Drawing.Color.Blue
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Panel_1
        '
        Me.Panel_1.Controls.Add(Me.EditConfig2)
        Me.Panel_1.Controls.Add(Me.EditConfig1)
        resources.ApplyResources(Me.Panel_1, "Panel_1")
        Me.Panel_1.Name = "Panel_1"
        '
        'EditConfig2
        '
        Me.EditConfig2.CName = "延时值"
        Me.EditConfig2.CNTScale = 1
        Me.EditConfig2.CNumIncrement = 1.0R
        Me.EditConfig2.CNumMax = 3600.0R
        Me.EditConfig2.CNumMin = 0.0R
        Me.EditConfig2.CNumPoint = 0.0R
        Me.EditConfig2.CNumRightMove = -50
        Me.EditConfig2.CRange = "(0-3600)s"
        Me.EditConfig2.CRangeRightMove = 80
        Me.EditConfig2.CTrackMax = 3600.0R
        Me.EditConfig2.CTrackMin = 0.0R
        Me.EditConfig2.CUnit = "s"
        Me.EditConfig2.CValue = 0
        Me.EditConfig2.CView = "CView"
        Me.EditConfig2.CViewStyle = UserControl.EditConfig_.CVType.Time
        resources.ApplyResources(Me.EditConfig2, "EditConfig2")
        Me.EditConfig2.Name = "EditConfig2"
        '
        'EditConfig1
        '
        Me.EditConfig1.CName = "设置值"
        Me.EditConfig1.CNTScale = 1
        Me.EditConfig1.CNumIncrement = 1.0R
        Me.EditConfig1.CNumMax = 1000.0R
        Me.EditConfig1.CNumMin = 0.0R
        Me.EditConfig1.CNumPoint = 0.0R
        Me.EditConfig1.CNumRightMove = -50
        Me.EditConfig1.CRange = "(0-1000)kPa"
        Me.EditConfig1.CRangeRightMove = 80
        Me.EditConfig1.CTrackMax = 1000.0R
        Me.EditConfig1.CTrackMin = 0.0R
        Me.EditConfig1.CUnit = "kPa"
        Me.EditConfig1.CValue = 0
        Me.EditConfig1.CView = "CView"
        Me.EditConfig1.CViewStyle = UserControl.EditConfig_.CVType.Custom
        resources.ApplyResources(Me.EditConfig1, "EditConfig1")
        Me.EditConfig1.Name = "EditConfig1"
        '
        'Frm_PressureSensor
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_PressureSensor"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel_2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel_1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents EditConfig2 As UserControl.EditConfig_
    Friend WithEvents EditConfig1 As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig3 As UserControl.EditConfig_
    Friend WithEvents EditConfig4 As UserControl.EditConfig_
    Friend WithEvents EditConfig5 As UserControl.EditConfig_
    Friend WithEvents Panel_2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_1 As System.Windows.Forms.Panel
End Class
