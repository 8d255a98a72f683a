<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PV_Power1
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
        Me.EditConfig_4 = New UserControl.EditConfig_
        Me.EditConfig_5 = New UserControl.EditConfig_
        Me.EditConfig_6 = New UserControl.EditConfig_
        Me.EditConfig_7 = New UserControl.EditConfig_
        Me.EditConfig_8 = New UserControl.EditConfig_
        Me.EditConfig_9 = New UserControl.EditConfig_
        Me.EditConfig_10 = New UserControl.EditConfig_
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
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.EditConfig_21 = New UserControl.EditConfig_
        Me.EditConfig_22 = New UserControl.EditConfig_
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
        Me.EditConfig_1.CName = "额定有功功率" : Me.EditConfig_1.CUnit = "" : Me.EditConfig_1.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_1)
        Me.EditConfig_2.Name = "EditConfig_2"
        Me.EditConfig_2.CName = "额定无功功率" : Me.EditConfig_2.CUnit = "" : Me.EditConfig_2.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_2)
        Me.EditConfig_3.Name = "EditConfig_3"
        Me.EditConfig_3.CName = "有功控制模式" : Me.EditConfig_3.CUnit = "" : Me.EditConfig_3.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_3)
        Me.EditConfig_4.Name = "EditConfig_4"
        Me.EditConfig_4.CName = "无功控制模式" : Me.EditConfig_4.CUnit = "" : Me.EditConfig_4.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_4)
        Me.EditConfig_5.Name = "EditConfig_5"
        Me.EditConfig_5.CName = "固定有功功率百分比" : Me.EditConfig_5.CUnit = "" : Me.EditConfig_5.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_5)
        Me.EditConfig_6.Name = "EditConfig_6"
        Me.EditConfig_6.CName = "固定无功功率百分比" : Me.EditConfig_6.CUnit = "" : Me.EditConfig_6.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_6)
        Me.EditConfig_7.Name = "EditConfig_7"
        Me.EditConfig_7.CName = "固定功率因数" : Me.EditConfig_7.CUnit = "" : Me.EditConfig_7.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_7)
        Me.EditConfig_8.Name = "EditConfig_8"
        Me.EditConfig_8.CName = "母排最小带载功率" : Me.EditConfig_8.CUnit = "" : Me.EditConfig_8.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_8)
        Me.EditConfig_9.Name = "EditConfig_9"
        Me.EditConfig_9.CName = "母排分1功率" : Me.EditConfig_9.CUnit = "" : Me.EditConfig_9.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_9)
        Me.EditConfig_10.Name = "EditConfig_10"
        Me.EditConfig_10.CName = "母排分2功率" : Me.EditConfig_10.CUnit = "" : Me.EditConfig_10.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_10)
        Me.EditConfig_11.Name = "EditConfig_11"
        Me.EditConfig_11.CName = "母排分3功率" : Me.EditConfig_11.CUnit = "" : Me.EditConfig_11.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_11)
        Me.EditConfig_12.Name = "EditConfig_12"
        Me.EditConfig_12.CName = "母排分4功率" : Me.EditConfig_12.CUnit = "" : Me.EditConfig_12.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_12)
        Me.EditConfig_13.Name = "EditConfig_13"
        Me.EditConfig_13.CName = "母排分5功率" : Me.EditConfig_13.CUnit = "" : Me.EditConfig_13.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_13)
        Me.EditConfig_14.Name = "EditConfig_14"
        Me.EditConfig_14.CName = "母排分6功率" : Me.EditConfig_14.CUnit = "" : Me.EditConfig_14.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_14)
        Me.EditConfig_15.Name = "EditConfig_15"
        Me.EditConfig_15.CName = "加载斜率" : Me.EditConfig_15.CUnit = "" : Me.EditConfig_15.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_15)
        Me.EditConfig_16.Name = "EditConfig_16"
        Me.EditConfig_16.CName = "加载斜率延时点" : Me.EditConfig_16.CUnit = "" : Me.EditConfig_16.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_16)
        Me.EditConfig_17.Name = "EditConfig_17"
        Me.EditConfig_17.CName = "加载斜率延时" : Me.EditConfig_17.CUnit = "" : Me.EditConfig_17.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_17)
        Me.EditConfig_18.Name = "EditConfig_18"
        Me.EditConfig_18.CName = "卸载斜率" : Me.EditConfig_18.CUnit = "" : Me.EditConfig_18.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_18)
        Me.EditConfig_19.Name = "EditConfig_19"
        Me.EditConfig_19.CName = "有功调节限制百分比" : Me.EditConfig_19.CUnit = "" : Me.EditConfig_19.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_19)
        Me.EditConfig_20.Name = "EditConfig_20"
        Me.EditConfig_20.CName = "无功调节限制百分比" : Me.EditConfig_20.CUnit = "" : Me.EditConfig_20.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_20)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Text = "PV卸载分闸使能"
        Me.FlowLayoutPanel1.Controls.Add(Me.CheckBox1)
        Me.EditConfig_21.Name = "EditConfig_21"
        Me.EditConfig_21.CName = "PV卸载分闸有功百分比" : Me.EditConfig_21.CUnit = "" : Me.EditConfig_21.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_21)
        Me.EditConfig_22.Name = "EditConfig_22"
        Me.EditConfig_22.CName = "PV卸载延时值" : Me.EditConfig_22.CUnit = "" : Me.EditConfig_22.CRange = ""
        Me.FlowLayoutPanel1.Controls.Add(Me.EditConfig_22)
        '
        'Frm_PV_Power1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_PV_Power1"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents EditConfig_1 As UserControl.EditConfig_
    Friend WithEvents EditConfig_2 As UserControl.EditConfig_
    Friend WithEvents EditConfig_3 As UserControl.EditConfig_
    Friend WithEvents EditConfig_4 As UserControl.EditConfig_
    Friend WithEvents EditConfig_5 As UserControl.EditConfig_
    Friend WithEvents EditConfig_6 As UserControl.EditConfig_
    Friend WithEvents EditConfig_7 As UserControl.EditConfig_
    Friend WithEvents EditConfig_8 As UserControl.EditConfig_
    Friend WithEvents EditConfig_9 As UserControl.EditConfig_
    Friend WithEvents EditConfig_10 As UserControl.EditConfig_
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
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents EditConfig_21 As UserControl.EditConfig_
    Friend WithEvents EditConfig_22 As UserControl.EditConfig_
End Class
