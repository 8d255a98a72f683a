<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Loads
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
        Me.EditConfig_1 = New UserControl.EditConfig_
        Me.EditConfig_2 = New UserControl.EditConfig_
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.EditConfig_1.Name = "EditConfig_1"
        Me.EditConfig_1.CName = "发电电流互感器变比" : Me.EditConfig_1.CUnit = "" : Me.EditConfig_1.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_1)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.CName = "额定满载电流" : Me.EditConfig_2.CUnit = "" : Me.EditConfig_2.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_2)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.CName = "额定功率" : Me.EditConfig_3.CUnit = "" : Me.EditConfig_3.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_3)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "过流保护使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.CName = "过载电流" : Me.EditConfig_4.CUnit = "" : Me.EditConfig_4.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_4)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.CName = "过流保护动作" : Me.EditConfig_5.CUnit = "" : Me.EditConfig_5.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_5)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.CName = "过流延时类型选择" : Me.EditConfig_6.CUnit = "" : Me.EditConfig_6.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_6)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.CName = "延时1延时值" : Me.EditConfig_7.CUnit = "" : Me.EditConfig_7.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_7)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.CName = "延时2延时倍率" : Me.EditConfig_8.CUnit = "" : Me.EditConfig_8.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_8)
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "逆功率保护使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox2)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.CName = "逆功率百分比" : Me.EditConfig_9.CUnit = "" : Me.EditConfig_9.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_9)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.CName = "逆功率返回值" : Me.EditConfig_10.CUnit = "" : Me.EditConfig_10.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_10)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.CName = "逆功率延时值" : Me.EditConfig_11.CUnit = "" : Me.EditConfig_11.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_11)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.CName = "逆功率动作" : Me.EditConfig_12.CUnit = "" : Me.EditConfig_12.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_12)
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "过功率保护使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox3)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.CName = "过功率百分比" : Me.EditConfig_13.CUnit = "" : Me.EditConfig_13.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_13)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.CName = "过功率返回值" : Me.EditConfig_14.CUnit = "" : Me.EditConfig_14.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_14)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.CName = "过功率延时值" : Me.EditConfig_15.CUnit = "" : Me.EditConfig_15.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_15)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.CName = "过功率动作" : Me.EditConfig_16.CUnit = "" : Me.EditConfig_16.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_16)
        '
        'Frm_Loads
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_Loads"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
End Class
