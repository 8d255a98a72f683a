<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Programmable1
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
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.EditConfig_17 = New UserControl.EditConfig_
        Me.EditConfig_18 = New UserControl.EditConfig_
        Me.EditConfig_19 = New UserControl.EditConfig_
        Me.EditConfig_20 = New UserControl.EditConfig_
        Me.EditConfig_21 = New UserControl.EditConfig_
        Me.EditConfig_22 = New UserControl.EditConfig_
        Me.EditConfig_23 = New UserControl.EditConfig_
        Me.EditConfig_24 = New UserControl.EditConfig_
        Me.EditConfig_25 = New UserControl.EditConfig_
        Me.EditConfig_26 = New UserControl.EditConfig_
        Me.EditConfig_27 = New UserControl.EditConfig_
        Me.EditConfig_28 = New UserControl.EditConfig_
        Me.EditConfig_29 = New UserControl.EditConfig_
        Me.EditConfig_30 = New UserControl.EditConfig_
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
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
        Me.EditConfig_1.CName = "传感器4类型" : Me.EditConfig_1.CUnit = "" : Me.EditConfig_1.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_1)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.CName = "传感器4曲线类型" : Me.EditConfig_2.CUnit = "" : Me.EditConfig_2.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_2)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.CName = "传感器4开路动作" : Me.EditConfig_3.CUnit = "" : Me.EditConfig_3.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_3)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "传感器4上限停机值使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.CName = "传感器4上限停机值阈值或百分比" : Me.EditConfig_4.CUnit = "" : Me.EditConfig_4.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_4)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.CName = "传感器4上限停机值延时值" : Me.EditConfig_5.CUnit = "" : Me.EditConfig_5.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_5)
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "传感器4下限停机值使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox2)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.CName = "传感器4下限停机值阈值或百分比" : Me.EditConfig_6.CUnit = "" : Me.EditConfig_6.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_6)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.CName = "传感器4下限停机值延时值" : Me.EditConfig_7.CUnit = "" : Me.EditConfig_7.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_7)
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "传感器4上限警告值使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox3)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.CName = "传感器4上限警告值阈值或百分比" : Me.EditConfig_8.CUnit = "" : Me.EditConfig_8.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_8)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.CName = "传感器4上限警告值返回值或百分比" : Me.EditConfig_9.CUnit = "" : Me.EditConfig_9.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_9)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.CName = "传感器4上限警告值延时值" : Me.EditConfig_10.CUnit = "" : Me.EditConfig_10.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_10)
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "传感器4下限警告值使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox4)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.CName = "传感器4下限警告值阈值或百分比" : Me.EditConfig_11.CUnit = "" : Me.EditConfig_11.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_11)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.CName = "传感器4下限警告值返回值或百分比" : Me.EditConfig_12.CUnit = "" : Me.EditConfig_12.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_12)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.CName = "传感器4下限警告值延时值" : Me.EditConfig_13.CUnit = "" : Me.EditConfig_13.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_13)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.CName = "传感器4第1个点X电阻" : Me.EditConfig_14.CUnit = "" : Me.EditConfig_14.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_14)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.CName = "传感器4第2个点X电阻" : Me.EditConfig_15.CUnit = "" : Me.EditConfig_15.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_15)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.CName = "传感器4第3个点X电阻" : Me.EditConfig_16.CUnit = "" : Me.EditConfig_16.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_16)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.CName = "传感器4第4个点X电阻" : Me.EditConfig_17.CUnit = "" : Me.EditConfig_17.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_17)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.CName = "传感器4第5个点X电阻" : Me.EditConfig_18.CUnit = "" : Me.EditConfig_18.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_18)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.CName = "传感器4第6个点X电阻" : Me.EditConfig_19.CUnit = "" : Me.EditConfig_19.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_19)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.CName = "传感器4第7个点X电阻" : Me.EditConfig_20.CUnit = "" : Me.EditConfig_20.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_20)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.CName = "传感器4第8个点X电阻" : Me.EditConfig_21.CUnit = "" : Me.EditConfig_21.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_21)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.CName = "传感器4第1个点Y值" : Me.EditConfig_22.CUnit = "" : Me.EditConfig_22.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_22)
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.CName = "传感器4第2个点Y值" : Me.EditConfig_23.CUnit = "" : Me.EditConfig_23.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_23)
        Me.EditConfig_24.Name = "EditConfig_24"
        Me.EditConfig_24.CName = "传感器4第3个点Y值" : Me.EditConfig_24.CUnit = "" : Me.EditConfig_24.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_24)
        Me.EditConfig_25.Name = "EditConfig_25"
        Me.EditConfig_25.CName = "传感器4第4个点Y值" : Me.EditConfig_25.CUnit = "" : Me.EditConfig_25.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_25)
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.CName = "传感器4第5个点Y值" : Me.EditConfig_26.CUnit = "" : Me.EditConfig_26.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_26)
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.CName = "传感器4第6个点Y值" : Me.EditConfig_27.CUnit = "" : Me.EditConfig_27.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_27)
        Me.EditConfig_28.Name = "EditConfig_28"
        Me.EditConfig_28.CName = "传感器4第7个点Y值" : Me.EditConfig_28.CUnit = "" : Me.EditConfig_28.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_28)
        Me.EditConfig_29.Name = "EditConfig_29"
        Me.EditConfig_29.CName = "传感器4第8个点Y值" : Me.EditConfig_29.CUnit = "" : Me.EditConfig_29.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_29)
        Me.EditConfig_30.Name = "EditConfig_30"
        Me.EditConfig_30.CName = "传感器4信号类型" : Me.EditConfig_30.CUnit = "" : Me.EditConfig_30.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_30)
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "传感器4字符串"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(240, 21)
        Me.FlowLayoutPanel1.Controls.Add(Me.TextBox1)
        '
        'Frm_Programmable1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_Programmable1"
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
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents EditConfig_18 As UserControl.EditConfig_
    Friend WithEvents EditConfig_19 As UserControl.EditConfig_
    Friend WithEvents EditConfig_20 As UserControl.EditConfig_
    Friend WithEvents EditConfig_21 As UserControl.EditConfig_
    Friend WithEvents EditConfig_22 As UserControl.EditConfig_
    Friend WithEvents EditConfig_23 As UserControl.EditConfig_
    Friend WithEvents EditConfig_24 As UserControl.EditConfig_
    Friend WithEvents EditConfig_25 As UserControl.EditConfig_
    Friend WithEvents EditConfig_26 As UserControl.EditConfig_
    Friend WithEvents EditConfig_27 As UserControl.EditConfig_
    Friend WithEvents EditConfig_28 As UserControl.EditConfig_
    Friend WithEvents EditConfig_29 As UserControl.EditConfig_
    Friend WithEvents EditConfig_30 As UserControl.EditConfig_
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
