' Layout of Frm_Calibrate_VoltCurrent: creates every
' control the form's code uses and places them in a flow panel.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Calibrate_VoltCurrent
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The panel fills the form and scrolls. Every control is added to it in the order of the
    ''' Controls.Add calls, so that order is the order on screen.
    ''' </summary>
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' Timer1 is built with the components container, so that container holds the timer.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Every NumericUpDown here has a Maximum of 65535 and the default Minimum of 0. That is the
    ''' range of the UShort words kept in RValue and RXishu.
    ''' </summary>
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown16 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown17 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown18 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' All six radio buttons sit directly in FlowLayoutPanel1, so they form one group. Checking any
    ''' one of them clears the other five.
    ''' </summary>
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button

    ''' <summary>
    ''' The structure arrays stay Nothing until they are sized with ReDim. The timer and the write
    ''' buttons index into them, so they are sized here, before Load starts Timer1.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' Room for the measured values and coefficients that the timer and the write buttons use.
        ReDim RValue.MainVolt(5) : ReDim RValue.GenVolt(5) : ReDim RValue.Current(3) : ReDim RValue.PFM(2) : ReDim RValue.PFG(2)
        ReDim RValue.SensorD(6) : ReDim RValue.Pile(5)
        ' ReDim takes the upper bound, so MainVolt(5) holds indices 0 to 5. RXishu.PFG gets six
        ' slots while RValue.PFG gets three, so code must not take one array's length from the
        ' other.
        ReDim RXishu.MainVolt(5) : ReDim RXishu.GenVolt(5) : ReDim RXishu.Current(3) : ReDim RXishu.PFM(2) : ReDim RXishu.PFG(5)
        ReDim RXishu.SensorR(5) : ReDim RXishu.SensorV(5) : ReDim RXishu.SensorD(6) : ReDim RXishu.Pile(5)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown
        Me.Button9 = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.Button32 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.NumericUpDown19 = New System.Windows.Forms.NumericUpDown
        Me.Button19 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button43 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumericUpDown21 = New System.Windows.Forms.NumericUpDown
        Me.Button46 = New System.Windows.Forms.Button
        Me.NumericUpDown22 = New System.Windows.Forms.NumericUpDown
        Me.Button47 = New System.Windows.Forms.Button
        Me.NumericUpDown23 = New System.Windows.Forms.NumericUpDown
        Me.Button48 = New System.Windows.Forms.Button
        Me.Button33 = New System.Windows.Forms.Button
        Me.NumericUpDown14 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button45 = New System.Windows.Forms.Button
        Me.Button44 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown
        Me.Button11 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.NumericUpDown20 = New System.Windows.Forms.NumericUpDown
        Me.Button26 = New System.Windows.Forms.Button
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown16 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown17 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown18 = New System.Windows.Forms.NumericUpDown
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Button51 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.RadioButton9.Text = "RadioButton9"
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Name = "RadioButton9"
        Me.FlowLayoutPanel1.Controls.Add(Me.RadioButton9)
        Me.RadioButton8.Text = "RadioButton8"
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Name = "RadioButton8"
        Me.FlowLayoutPanel1.Controls.Add(Me.RadioButton8)
        Me.RadioButton5.Text = "RadioButton5"
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Name = "RadioButton5"
        Me.FlowLayoutPanel1.Controls.Add(Me.RadioButton5)
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Name = "RadioButton4"
        Me.FlowLayoutPanel1.Controls.Add(Me.RadioButton4)
        Me.Label63.Text = "Label63"
        Me.Label63.AutoSize = True
        Me.Label63.Name = "Label63"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label63)
        Me.Label13.Text = "Label13"
        Me.Label13.AutoSize = True
        Me.Label13.Name = "Label13"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label13)
        Me.Label62.Text = "Label62"
        Me.Label62.AutoSize = True
        Me.Label62.Name = "Label62"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label62)
        Me.Label14.Text = "Label14"
        Me.Label14.AutoSize = True
        Me.Label14.Name = "Label14"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown8)
        Me.Button8.Text = "Button8"
        Me.Button8.Name = "Button8"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button8)
        Me.Label15.Text = "Label15"
        Me.Label15.AutoSize = True
        Me.Label15.Name = "Label15"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.Label16.Text = "Label16"
        Me.Label16.AutoSize = True
        Me.Label16.Name = "Label16"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label16)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown9)
        Me.Button9.Text = "Button9"
        Me.Button9.Name = "Button9"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button9)
        Me.Label17.Text = "Label17"
        Me.Label17.AutoSize = True
        Me.Label17.Name = "Label17"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label17)
        Me.Button32.Text = "Button32"
        Me.Button32.Name = "Button32"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button32)
        Me.Button24.Text = "Button24"
        Me.Button24.Name = "Button24"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button24)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown19)
        Me.Button19.Text = "Button19"
        Me.Button19.Name = "Button19"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button19)
        Me.Label18.Text = "Label18"
        Me.Label18.AutoSize = True
        Me.Label18.Name = "Label18"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label18)
        Me.Label37.Text = "Label37"
        Me.Label37.AutoSize = True
        Me.Label37.Name = "Label37"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label37)
        Me.Label38.Text = "Label38"
        Me.Label38.AutoSize = True
        Me.Label38.Name = "Label38"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label38)
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown15)
        Me.GroupBox6.Text = "GroupBox6"
        Me.GroupBox6.Name = "GroupBox6"
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox6)
        Me.Button15.Text = "Button15"
        Me.Button15.Name = "Button15"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button15)
        Me.Label29.Text = "Label29"
        Me.Label29.AutoSize = True
        Me.Label29.Name = "Label29"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label29)
        Me.Label30.Text = "Label30"
        Me.Label30.AutoSize = True
        Me.Label30.Name = "Label30"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label30)
        Me.Button29.Text = "Button29"
        Me.Button29.Name = "Button29"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button29)
        Me.Button30.Text = "Button30"
        Me.Button30.Name = "Button30"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button30)
        Me.Button22.Text = "Button22"
        Me.Button22.Name = "Button22"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button22)
        Me.Button43.Text = "Button43"
        Me.Button43.Name = "Button43"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button43)
        Me.Button7.Text = "Button7"
        Me.Button7.Name = "Button7"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button7)
        Me.Button21.Text = "Button21"
        Me.Button21.Name = "Button21"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button21)
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown12)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown7)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown4)
        Me.Button4.Text = "Button4"
        Me.Button4.Name = "Button4"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button4)
        Me.Label7.Text = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Name = "Label7"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown5)
        Me.Label9.Text = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Name = "Label9"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.Label8.Text = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Name = "Label8"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.Button5.Text = "Button5"
        Me.Button5.Name = "Button5"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button5)
        Me.Label10.Text = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Name = "Label10"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label10)
        Me.NumericUpDown21.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown21.Name = "NumericUpDown21"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown21)
        Me.Button46.Text = "Button46"
        Me.Button46.Name = "Button46"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button46)
        Me.NumericUpDown22.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown22.Name = "NumericUpDown22"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown22)
        Me.Button47.Text = "Button47"
        Me.Button47.Name = "Button47"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button47)
        Me.NumericUpDown23.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown23.Name = "NumericUpDown23"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown23)
        Me.Button48.Text = "Button48"
        Me.Button48.Name = "Button48"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button48)
        Me.Button33.Text = "Button33"
        Me.Button33.Name = "Button33"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button33)
        Me.NumericUpDown14.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown14.Name = "NumericUpDown14"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown14)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown13)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown10)
        Me.Button27.Text = "Button27"
        Me.Button27.Name = "Button27"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button27)
        Me.Button45.Text = "Button45"
        Me.Button45.Name = "Button45"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button45)
        Me.Button44.Text = "Button44"
        Me.Button44.Name = "Button44"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button44)
        Me.Button10.Text = "Button10"
        Me.Button10.Name = "Button10"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button10)
        Me.Label68.Text = "Label68"
        Me.Label68.AutoSize = True
        Me.Label68.Name = "Label68"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label68)
        Me.Label65.Text = "Label65"
        Me.Label65.AutoSize = True
        Me.Label65.Name = "Label65"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label65)
        Me.Label19.Text = "Label19"
        Me.Label19.AutoSize = True
        Me.Label19.Name = "Label19"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label19)
        Me.Label67.Text = "Label67"
        Me.Label67.AutoSize = True
        Me.Label67.Name = "Label67"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label67)
        Me.Label64.Text = "Label64"
        Me.Label64.AutoSize = True
        Me.Label64.Name = "Label64"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label64)
        Me.Label20.Text = "Label20"
        Me.Label20.AutoSize = True
        Me.Label20.Name = "Label20"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label20)
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown11)
        Me.Button11.Text = "Button11"
        Me.Button11.Name = "Button11"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button11)
        Me.Label21.Text = "Label21"
        Me.Label21.AutoSize = True
        Me.Label21.Name = "Label21"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label21)
        Me.Label22.Text = "Label22"
        Me.Label22.AutoSize = True
        Me.Label22.Name = "Label22"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label22)
        Me.NumericUpDown20.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown20.Name = "NumericUpDown20"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown20)
        Me.Button26.Text = "Button26"
        Me.Button26.Name = "Button26"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button26)
        Me.Label47.Text = "Label47"
        Me.Label47.AutoSize = True
        Me.Label47.Name = "Label47"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label47)
        Me.Label48.Text = "Label48"
        Me.Label48.AutoSize = True
        Me.Label48.Name = "Label48"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label48)
        Me.GroupBox2.Text = "GroupBox2"
        Me.GroupBox2.Name = "GroupBox2"
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBox2)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown1)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown2)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown3)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown16)
        Me.NumericUpDown17.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown17.Name = "NumericUpDown17"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown17)
        Me.NumericUpDown18.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown18.Name = "NumericUpDown18"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown18)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown6)
        Me.Label2.Text = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.Label3.Text = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.Label5.Text = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.Label33.Text = "Label33"
        Me.Label33.AutoSize = True
        Me.Label33.Name = "Label33"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label33)
        Me.Label35.Text = "Label35"
        Me.Label35.AutoSize = True
        Me.Label35.Name = "Label35"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label35)
        Me.Label39.Text = "Label39"
        Me.Label39.AutoSize = True
        Me.Label39.Name = "Label39"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label39)
        Me.Label11.Text = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Name = "Label11"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.Label41.Text = "Label41"
        Me.Label41.AutoSize = True
        Me.Label41.Name = "Label41"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label41)
        Me.Label43.Text = "Label43"
        Me.Label43.AutoSize = True
        Me.Label43.Name = "Label43"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label43)
        Me.Label50.Text = "Label50"
        Me.Label50.AutoSize = True
        Me.Label50.Name = "Label50"
        Me.FlowLayoutPanel1.Controls.Add(Me.Label50)
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Name = "RadioButton3"
        Me.FlowLayoutPanel1.Controls.Add(Me.RadioButton3)
        Me.RadioButton7.Text = "RadioButton7"
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Name = "RadioButton7"
        Me.FlowLayoutPanel1.Controls.Add(Me.RadioButton7)
        Me.Button1.Text = "Button1"
        Me.Button1.Name = "Button1"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button1)
        Me.Button2.Text = "Button2"
        Me.Button2.Name = "Button2"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button2)
        Me.Button3.Text = "Button3"
        Me.Button3.Name = "Button3"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button3)
        Me.Button6.Text = "Button6"
        Me.Button6.Name = "Button6"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button6)
        Me.Button20.Text = "Button20"
        Me.Button20.Name = "Button20"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button20)
        Me.Button28.Text = "Button28"
        Me.Button28.Name = "Button28"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button28)
        Me.Button17.Text = "Button17"
        Me.Button17.Name = "Button17"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button17)
        Me.Button18.Text = "Button18"
        Me.Button18.Name = "Button18"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button18)
        Me.Button25.Text = "Button25"
        Me.Button25.Name = "Button25"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button25)
        Me.Button16.Text = "Button16"
        Me.Button16.Name = "Button16"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button16)
        Me.Button51.Text = "Button51"
        Me.Button51.Name = "Button51"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button51)
        Me.Button12.Text = "Button12"
        Me.Button12.Name = "Button12"
        Me.FlowLayoutPanel1.Controls.Add(Me.Button12)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 560)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Name = "Frm_Calibrate_VoltCurrent"
        Me.ResumeLayout(False)
    End Sub

    ' As on the sibling page (HES7120_PV): while the page is open the polling loop reads the calibration
    ' table (ComCmd.ReadJZData) and Timer1 shows the readings and coefficients.
    Private Sub Frm_Calibrate_VoltCurrent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadModdataCount = 5
        NorleNix.Common.ComCmd.ReadJZData = True
        ' With 500 ms between ticks, the readings refresh twice a second.
        Timer1.Interval = 500
        Timer1.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_VoltCurrent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Timer1 stops before ReadJZData is cleared, which undoes Load's last two steps in reverse
        ' order. ReadModdataCount keeps the value Load gave it.
        Timer1.Enabled = False
        NorleNix.Common.ComCmd.ReadJZData = False
    End Sub
End Class
