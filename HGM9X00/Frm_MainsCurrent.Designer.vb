<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_MainsCurrent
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_MainsCurrent))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.MyControl5 = New UserControl.EditConfig_
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.MyControl1 = New UserControl.EditConfig_
        Me.MyControl3 = New UserControl.EditConfig_
        Me.MyControl2 = New UserControl.EditConfig_
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Name = "Panel1"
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
        Me.Panel3.Controls.Add(Me.ComboBox1)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.MyControl5)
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
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Name = "Label1"
        '
        'MyControl5
        '
        Me.MyControl5.CName = "限制值"
        Me.MyControl5.CNTScale = CType(1, Long)
        Me.MyControl5.CNumIncrement = 1
        Me.MyControl5.CNumMax = 200
        Me.MyControl5.CNumMin = 0
        Me.MyControl5.CNumPoint = 0
        Me.MyControl5.CNumRightMove = CType(5, Long)
        Me.MyControl5.CRange = "(0-200)%"
        Me.MyControl5.CRangeRightMove = CType(20, Long)
        Me.MyControl5.CTrackMax = 200
        Me.MyControl5.CTrackMin = 0
        Me.MyControl5.CTrackValue = CType(0, Long)
        Me.MyControl5.CUnit = "%"
        Me.MyControl5.CView = "20000Kw(20000KVA)"
        Me.MyControl5.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl5, "MyControl5")
        Me.MyControl5.Name = "MyControl5"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.MyControl1)
        Me.Panel2.Controls.Add(Me.MyControl3)
        Me.Panel2.Controls.Add(Me.MyControl2)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'MyControl1
        '
        Me.MyControl1.CName = "CT初级电流"
        Me.MyControl1.CNTScale = CType(1, Long)
        Me.MyControl1.CNumIncrement = 1
        Me.MyControl1.CNumMax = 6000
        Me.MyControl1.CNumMin = 5
        Me.MyControl1.CNumPoint = 0
        Me.MyControl1.CNumRightMove = CType(5, Long)
        Me.MyControl1.CRange = "(5-6000)/5"
        Me.MyControl1.CRangeRightMove = CType(20, Long)
        Me.MyControl1.CTrackMax = 6000
        Me.MyControl1.CTrackMin = 5
        Me.MyControl1.CTrackValue = CType(5, Long)
        Me.MyControl1.CUnit = "/5"
        Me.MyControl1.CView = "20000Kw(20000KVA)"
        Me.MyControl1.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl1, "MyControl1")
        Me.MyControl1.Name = "MyControl1"
        '
        'MyControl3
        '
        Me.MyControl3.CName = "满负载无功功率"
        Me.MyControl3.CNTScale = CType(1, Long)
        Me.MyControl3.CNumIncrement = 1
        Me.MyControl3.CNumMax = 60000
        Me.MyControl3.CNumMin = 1
        Me.MyControl3.CNumPoint = 0
        Me.MyControl3.CNumRightMove = CType(5, Long)
        Me.MyControl3.CRange = "(1-60000)kvar"
        Me.MyControl3.CRangeRightMove = CType(20, Long)
        Me.MyControl3.CTrackMax = 60000
        Me.MyControl3.CTrackMin = 1
        Me.MyControl3.CTrackValue = CType(1, Long)
        Me.MyControl3.CUnit = "kvar"
        Me.MyControl3.CView = "20000Kw(20000KVA)"
        Me.MyControl3.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl3, "MyControl3")
        Me.MyControl3.Name = "MyControl3"
        '
        'MyControl2
        '
        Me.MyControl2.CName = "满负载有功功率"
        Me.MyControl2.CNTScale = CType(1, Long)
        Me.MyControl2.CNumIncrement = 1
        Me.MyControl2.CNumMax = 60000
        Me.MyControl2.CNumMin = 1
        Me.MyControl2.CNumPoint = 0
        Me.MyControl2.CNumRightMove = CType(5, Long)
        Me.MyControl2.CRange = "(1-60000)kW"
        Me.MyControl2.CRangeRightMove = CType(20, Long)
        Me.MyControl2.CTrackMax = 60000
        Me.MyControl2.CTrackMin = 1
        Me.MyControl2.CTrackValue = CType(1, Long)
        Me.MyControl2.CUnit = "kW"
        Me.MyControl2.CView = "20000Kw(20000KVA)"
        Me.MyControl2.CViewStyle = UserControl.EditConfig_.CVType.正常显示
        resources.ApplyResources(Me.MyControl2, "MyControl2")
        Me.MyControl2.Name = "MyControl2"
        '
        'Frm_MainsCurrent
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_MainsCurrent"
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MyControl5 As UserControl.EditConfig_
    Friend WithEvents MyControl1 As UserControl.EditConfig_
    Friend WithEvents MyControl3 As UserControl.EditConfig_
    Friend WithEvents MyControl2 As UserControl.EditConfig_
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
