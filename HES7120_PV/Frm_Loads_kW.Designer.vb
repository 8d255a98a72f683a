<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Loads_kW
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
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.EditConfig_3 = New UserControl.EditConfig_
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.EditConfig_11 = New UserControl.EditConfig_
        Me.EditConfig_12 = New UserControl.EditConfig_
        Me.EditConfig_13 = New UserControl.EditConfig_
        Me.EditConfig_14 = New UserControl.EditConfig_
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.EditConfig_15 = New UserControl.EditConfig_
        Me.EditConfig_16 = New UserControl.EditConfig_
        Me.EditConfig_17 = New UserControl.EditConfig_
        Me.EditConfig_18 = New UserControl.EditConfig_
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.EditConfig_19 = New UserControl.EditConfig_
        Me.EditConfig_20 = New UserControl.EditConfig_
        Me.EditConfig_21 = New UserControl.EditConfig_
        Me.EditConfig_22 = New UserControl.EditConfig_
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.EditConfig_23 = New UserControl.EditConfig_
        Me.EditConfig_24 = New UserControl.EditConfig_
        Me.EditConfig_25 = New UserControl.EditConfig_
        Me.EditConfig_26 = New UserControl.EditConfig_
        Me.CheckBox7 = New System.Windows.Forms.CheckBox
        Me.EditConfig_27 = New UserControl.EditConfig_
        Me.EditConfig_28 = New UserControl.EditConfig_
        Me.EditConfig_29 = New UserControl.EditConfig_
        Me.EditConfig_30 = New UserControl.EditConfig_
        Me.CheckBox8 = New System.Windows.Forms.CheckBox
        Me.EditConfig_31 = New UserControl.EditConfig_
        Me.EditConfig_32 = New UserControl.EditConfig_
        Me.EditConfig_33 = New UserControl.EditConfig_
        Me.EditConfig_34 = New UserControl.EditConfig_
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
        Me.EditConfig_1.CName = "发电额定有功功率" : Me.EditConfig_1.CUnit = "" : Me.EditConfig_1.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_1)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.CName = "发电额定无功功率" : Me.EditConfig_2.CUnit = "" : Me.EditConfig_2.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_2)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "发电逆功率报警1使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.CName = "发电逆功率报警1阈值" : Me.EditConfig_3.CUnit = "" : Me.EditConfig_3.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_3)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.CName = "发电逆功率报警1返回值" : Me.EditConfig_4.CUnit = "" : Me.EditConfig_4.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_4)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.CName = "发电逆功率报警1延时值" : Me.EditConfig_5.CUnit = "" : Me.EditConfig_5.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_5)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.CName = "发电逆功率报警1动作" : Me.EditConfig_6.CUnit = "" : Me.EditConfig_6.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_6)
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Text = "发电逆功率报警2使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox2)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.CName = "发电逆功率报警2阈值" : Me.EditConfig_7.CUnit = "" : Me.EditConfig_7.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_7)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.CName = "发电逆功率报警2返回值" : Me.EditConfig_8.CUnit = "" : Me.EditConfig_8.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_8)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.CName = "发电逆功率报警2延时值" : Me.EditConfig_9.CUnit = "" : Me.EditConfig_9.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_9)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.CName = "发电逆功率报警2动作" : Me.EditConfig_10.CUnit = "" : Me.EditConfig_10.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_10)
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Text = "发电过功率报警1使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox3)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.CName = "发电过功率报警1阈值" : Me.EditConfig_11.CUnit = "" : Me.EditConfig_11.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_11)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.CName = "发电过功率报警1返回值" : Me.EditConfig_12.CUnit = "" : Me.EditConfig_12.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_12)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.CName = "发电过功率报警1延时值" : Me.EditConfig_13.CUnit = "" : Me.EditConfig_13.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_13)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.CName = "发电过功率报警1动作" : Me.EditConfig_14.CUnit = "" : Me.EditConfig_14.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_14)
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Text = "发电过功率报警2使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox4)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.CName = "发电过功率报警2阈值" : Me.EditConfig_15.CUnit = "" : Me.EditConfig_15.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_15)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.CName = "发电过功率报警2返回值" : Me.EditConfig_16.CUnit = "" : Me.EditConfig_16.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_16)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.CName = "发电过功率报警2延时值" : Me.EditConfig_17.CUnit = "" : Me.EditConfig_17.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_17)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.CName = "发电过功率报警2动作" : Me.EditConfig_18.CUnit = "" : Me.EditConfig_18.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_18)
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Text = "发电失磁报警1使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox5)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.CName = "发电失磁报警1阈值" : Me.EditConfig_19.CUnit = "" : Me.EditConfig_19.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_19)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.CName = "发电失磁报警1返回值" : Me.EditConfig_20.CUnit = "" : Me.EditConfig_20.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_20)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.CName = "发电失磁报警1延时值" : Me.EditConfig_21.CUnit = "" : Me.EditConfig_21.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_21)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.CName = "发电失磁报警1动作" : Me.EditConfig_22.CUnit = "" : Me.EditConfig_22.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_22)
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Text = "发电失磁报警2使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox6)
        Me.EditConfig_23.Name = "EditConfig_23"
        Me.EditConfig_23.CName = "发电失磁报警2阈值" : Me.EditConfig_23.CUnit = "" : Me.EditConfig_23.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_23)
        Me.EditConfig_24.Name = "EditConfig_24"
        Me.EditConfig_24.CName = "发电失磁报警2返回值" : Me.EditConfig_24.CUnit = "" : Me.EditConfig_24.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_24)
        Me.EditConfig_25.Name = "EditConfig_25"
        Me.EditConfig_25.CName = "发电失磁报警2延时值" : Me.EditConfig_25.CUnit = "" : Me.EditConfig_25.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_25)
        Me.EditConfig_26.Name = "EditConfig_26"
        Me.EditConfig_26.CName = "发电失磁报警2动作" : Me.EditConfig_26.CUnit = "" : Me.EditConfig_26.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_26)
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Text = "功率因数低1使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox7)
        Me.EditConfig_27.Name = "EditConfig_27"
        Me.EditConfig_27.CName = "功率因数低1阈值" : Me.EditConfig_27.CUnit = "" : Me.EditConfig_27.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_27)
        Me.EditConfig_28.Name = "EditConfig_28"
        Me.EditConfig_28.CName = "功率因数低1返回值" : Me.EditConfig_28.CUnit = "" : Me.EditConfig_28.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_28)
        Me.EditConfig_29.Name = "EditConfig_29"
        Me.EditConfig_29.CName = "功率因数低1延时值" : Me.EditConfig_29.CUnit = "" : Me.EditConfig_29.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_29)
        Me.EditConfig_30.Name = "EditConfig_30"
        Me.EditConfig_30.CName = "功率因数低1动作" : Me.EditConfig_30.CUnit = "" : Me.EditConfig_30.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_30)
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Text = "功率因数低2使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox8)
        Me.EditConfig_31.Name = "EditConfig_31"
        Me.EditConfig_31.CName = "功率因数低2阈值" : Me.EditConfig_31.CUnit = "" : Me.EditConfig_31.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_31)
        Me.EditConfig_32.Name = "EditConfig_32"
        Me.EditConfig_32.CName = "功率因数低2返回值" : Me.EditConfig_32.CUnit = "" : Me.EditConfig_32.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_32)
        Me.EditConfig_33.Name = "EditConfig_33"
        Me.EditConfig_33.CName = "功率因数低2延时值" : Me.EditConfig_33.CUnit = "" : Me.EditConfig_33.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_33)
        Me.EditConfig_34.Name = "EditConfig_34"
        Me.EditConfig_34.CName = "功率因数低2动作" : Me.EditConfig_34.CUnit = "" : Me.EditConfig_34.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_34)
        '
        'Frm_Loads_kW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_Loads_kW"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_11 As UserControl.EditConfig_
    Friend WithEvents EditConfig_12 As UserControl.EditConfig_
    Friend WithEvents EditConfig_13 As UserControl.EditConfig_
    Friend WithEvents EditConfig_14 As UserControl.EditConfig_
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_15 As UserControl.EditConfig_
    Friend WithEvents EditConfig_16 As UserControl.EditConfig_
    Friend WithEvents EditConfig_17 As UserControl.EditConfig_
    Friend WithEvents EditConfig_18 As UserControl.EditConfig_
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_19 As UserControl.EditConfig_
    Friend WithEvents EditConfig_20 As UserControl.EditConfig_
    Friend WithEvents EditConfig_21 As UserControl.EditConfig_
    Friend WithEvents EditConfig_22 As UserControl.EditConfig_
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_23 As UserControl.EditConfig_
    Friend WithEvents EditConfig_24 As UserControl.EditConfig_
    Friend WithEvents EditConfig_25 As UserControl.EditConfig_
    Friend WithEvents EditConfig_26 As UserControl.EditConfig_
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_27 As UserControl.EditConfig_
    Friend WithEvents EditConfig_28 As UserControl.EditConfig_
    Friend WithEvents EditConfig_29 As UserControl.EditConfig_
    Friend WithEvents EditConfig_30 As UserControl.EditConfig_
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_31 As UserControl.EditConfig_
    Friend WithEvents EditConfig_32 As UserControl.EditConfig_
    Friend WithEvents EditConfig_33 As UserControl.EditConfig_
    Friend WithEvents EditConfig_34 As UserControl.EditConfig_
End Class
