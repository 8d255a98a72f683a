<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Start
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "定时开机使能设置"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1)
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.CName = "定时开机帯载设置" : Me.EditConfig_1.CUnit = "" : Me.EditConfig_1.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_1)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.CName = "定时开机循环选择" : Me.EditConfig_2.CUnit = "" : Me.EditConfig_2.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_2)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.CName = "定时开机每月的日设置" : Me.EditConfig_3.CUnit = "" : Me.EditConfig_3.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_3)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.CName = "定时开机每周周几设置" : Me.EditConfig_4.CUnit = "" : Me.EditConfig_4.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_4)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.CName = "定时开机时间小时" : Me.EditConfig_5.CUnit = "" : Me.EditConfig_5.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_5)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.CName = "定时开机时间分钟" : Me.EditConfig_6.CUnit = "" : Me.EditConfig_6.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_6)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.CName = "定时开机运行时间" : Me.EditConfig_7.CUnit = "" : Me.EditConfig_7.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_7)
        '
        'Frm_Start
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_Start"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
End Class
