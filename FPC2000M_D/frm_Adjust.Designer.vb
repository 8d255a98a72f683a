' frm_Adjust's designer: the controls of frm_Adjust's pieces, laid out by the rows their
' handlers pair (name, live reading, reference value, Set), in the groups Linguister names.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Adjust
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelUA1 As System.Windows.Forms.Label
    Friend WithEvents ButtonA1 As System.Windows.Forms.Button
    Friend WithEvents LabelUB1 As System.Windows.Forms.Label
    Friend WithEvents ButtonB1 As System.Windows.Forms.Button
    Friend WithEvents LabelUC1 As System.Windows.Forms.Label
    Friend WithEvents ButtonC1 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ButtonDefault1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Err = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabelUA1 = New System.Windows.Forms.Label()
        Me.ButtonA1 = New System.Windows.Forms.Button()
        Me.LabelUB1 = New System.Windows.Forms.Label()
        Me.ButtonB1 = New System.Windows.Forms.Button()
        Me.LabelUC1 = New System.Windows.Forms.Label()
        Me.ButtonC1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonDefault1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.NumericUpDown12 = New System.Windows.Forms.NumericUpDown()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.NumericUpDown13 = New System.Windows.Forms.NumericUpDown()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.NumericUpDown15 = New System.Windows.Forms.NumericUpDown()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.NumericUpDown26 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.SuspendLayout()
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox2.Name = "GroupBox2"
        Me.LabelUA1.Name = "LabelUA1"
        Me.ButtonA1.Name = "ButtonA1"
        Me.LabelUB1.Name = "LabelUB1"
        Me.ButtonB1.Name = "ButtonB1"
        Me.LabelUC1.Name = "LabelUC1"
        Me.ButtonC1.Name = "ButtonC1"
        Me.Label6.Name = "Label6"
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.Button3.Name = "Button3"
        Me.ButtonDefault1.Name = "ButtonDefault1"
        Me.GroupBox3.Name = "GroupBox3"
        Me.Label24.Name = "Label24"
        Me.Label26.Name = "Label26"
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.Button11.Name = "Button11"
        Me.Label13.Name = "Label13"
        Me.Label14.Name = "Label14"
        Me.Button4.Name = "Button4"
        Me.Label15.Name = "Label15"
        Me.Label16.Name = "Label16"
        Me.Button5.Name = "Button5"
        Me.Label17.Name = "Label17"
        Me.Label18.Name = "Label18"
        Me.Button6.Name = "Button6"
        Me.Label76.Name = "Label76"
        Me.Label77.Name = "Label77"
        Me.Button38.Name = "Button38"
        Me.Button7.Name = "Button7"
        Me.Button8.Name = "Button8"
        Me.GroupBox4.Name = "GroupBox4"
        Me.Label29.Name = "Label29"
        Me.Label30.Name = "Label30"
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.Button15.Name = "Button15"
        Me.Label27.Name = "Label27"
        Me.Label28.Name = "Label28"
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.Button14.Name = "Button14"
        Me.Button9.Name = "Button9"
        Me.Button10.Name = "Button10"
        Me.Button12.Name = "Button12"
        Me.Button13.Name = "Button13"
        Me.GroupBox5.Name = "GroupBox5"
        Me.Label19.Name = "Label19"
        Me.Label23.Name = "Label23"
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.Button18.Name = "Button18"
        Me.Label34.Name = "Label34"
        Me.Label31.Name = "Label31"
        Me.NumericUpDown12.Name = "NumericUpDown12"
        Me.Button17.Name = "Button17"
        Me.Label35.Name = "Label35"
        Me.Label33.Name = "Label33"
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.Button16.Name = "Button16"
        Me.Label39.Name = "Label39"
        Me.Label38.Name = "Label38"
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.Button21.Name = "Button21"
        Me.Button19.Name = "Button19"
        Me.Button20.Name = "Button20"
        Me.GroupBox6.Name = "GroupBox6"
        Me.Label10.Name = "Label10"
        Me.Label12.Name = "Label12"
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.Button23.Name = "Button23"
        Me.Label44.Name = "Label44"
        Me.Label41.Name = "Label41"
        Me.NumericUpDown15.Name = "NumericUpDown15"
        Me.Button22.Name = "Button22"
        Me.Button24.Name = "Button24"
        Me.Button25.Name = "Button25"
        Me.NumericUpDown26.Name = "NumericUpDown26"
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Size = New System.Drawing.Size(930, 620)
        Me.GroupBox1.Text = "数据校准"
        Me.GroupBox2.Text = "电压"
        Me.GroupBox2.Location = New System.Drawing.Point(12, 20)
        Me.GroupBox2.Size = New System.Drawing.Size(440, 190)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.LabelUA1.Location = New System.Drawing.Point(10, 22)
        Me.LabelUA1.Size = New System.Drawing.Size(90, 20)
        Me.LabelUA1.Text = "---"
        Me.GroupBox2.Controls.Add(Me.LabelUA1)
        Me.ButtonA1.Location = New System.Drawing.Point(310, 22)
        Me.ButtonA1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonA1.Text = "设置"
        Me.GroupBox2.Controls.Add(Me.ButtonA1)
        Me.LabelUB1.Location = New System.Drawing.Point(10, 52)
        Me.LabelUB1.Size = New System.Drawing.Size(90, 20)
        Me.LabelUB1.Text = "---"
        Me.GroupBox2.Controls.Add(Me.LabelUB1)
        Me.ButtonB1.Location = New System.Drawing.Point(310, 52)
        Me.ButtonB1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonB1.Text = "设置"
        Me.GroupBox2.Controls.Add(Me.ButtonB1)
        Me.LabelUC1.Location = New System.Drawing.Point(10, 82)
        Me.LabelUC1.Size = New System.Drawing.Size(90, 20)
        Me.LabelUC1.Text = "---"
        Me.GroupBox2.Controls.Add(Me.LabelUC1)
        Me.ButtonC1.Location = New System.Drawing.Point(310, 82)
        Me.ButtonC1.Size = New System.Drawing.Size(75, 23)
        Me.ButtonC1.Text = "设置"
        Me.GroupBox2.Controls.Add(Me.ButtonC1)
        Me.Label6.Location = New System.Drawing.Point(10, 112)
        Me.Label6.Size = New System.Drawing.Size(90, 20)
        Me.Label6.Text = "---"
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.NumericUpDown1.Location = New System.Drawing.Point(200, 112)
        Me.NumericUpDown1.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox2.Controls.Add(Me.NumericUpDown1)
        Me.Button3.Location = New System.Drawing.Point(310, 112)
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.Text = "设置"
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.ButtonDefault1.Location = New System.Drawing.Point(10, 147)
        Me.ButtonDefault1.Size = New System.Drawing.Size(95, 25)
        Me.ButtonDefault1.Text = "恢复默认"
        Me.GroupBox2.Controls.Add(Me.ButtonDefault1)
        Me.GroupBox3.Text = "传感器"
        Me.GroupBox3.Location = New System.Drawing.Point(12, 200)
        Me.GroupBox3.Size = New System.Drawing.Size(440, 220)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.Label24.Location = New System.Drawing.Point(10, 22)
        Me.Label24.Size = New System.Drawing.Size(90, 20)
        Me.Label24.Text = "传感器1"
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.Label26.Location = New System.Drawing.Point(105, 22)
        Me.Label26.Size = New System.Drawing.Size(90, 20)
        Me.Label26.Text = "---"
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.NumericUpDown7.Location = New System.Drawing.Point(200, 22)
        Me.NumericUpDown7.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown7.DecimalPlaces = 1
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox3.Controls.Add(Me.NumericUpDown7)
        Me.Button11.Location = New System.Drawing.Point(310, 22)
        Me.Button11.Size = New System.Drawing.Size(75, 23)
        Me.Button11.Text = "设置"
        Me.GroupBox3.Controls.Add(Me.Button11)
        Me.Label13.Location = New System.Drawing.Point(10, 52)
        Me.Label13.Size = New System.Drawing.Size(90, 20)
        Me.Label13.Text = "传感器2"
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.Label14.Location = New System.Drawing.Point(105, 52)
        Me.Label14.Size = New System.Drawing.Size(90, 20)
        Me.Label14.Text = "---"
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.NumericUpDown4.Location = New System.Drawing.Point(200, 52)
        Me.NumericUpDown4.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown4.DecimalPlaces = 1
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox3.Controls.Add(Me.NumericUpDown4)
        Me.Button4.Location = New System.Drawing.Point(310, 52)
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.Text = "设置"
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.Label15.Location = New System.Drawing.Point(10, 82)
        Me.Label15.Size = New System.Drawing.Size(90, 20)
        Me.Label15.Text = "传感器3"
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.Label16.Location = New System.Drawing.Point(105, 82)
        Me.Label16.Size = New System.Drawing.Size(90, 20)
        Me.Label16.Text = "---"
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.NumericUpDown5.Location = New System.Drawing.Point(200, 82)
        Me.NumericUpDown5.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown5.DecimalPlaces = 1
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox3.Controls.Add(Me.NumericUpDown5)
        Me.Button5.Location = New System.Drawing.Point(310, 82)
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.Text = "设置"
        Me.GroupBox3.Controls.Add(Me.Button5)
        Me.Label17.Location = New System.Drawing.Point(10, 112)
        Me.Label17.Size = New System.Drawing.Size(90, 20)
        Me.Label17.Text = "传感器4"
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.Label18.Location = New System.Drawing.Point(105, 112)
        Me.Label18.Size = New System.Drawing.Size(90, 20)
        Me.Label18.Text = "---"
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.NumericUpDown6.Location = New System.Drawing.Point(200, 112)
        Me.NumericUpDown6.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown6.DecimalPlaces = 1
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown6.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox3.Controls.Add(Me.NumericUpDown6)
        Me.Button6.Location = New System.Drawing.Point(310, 112)
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.Text = "设置"
        Me.GroupBox3.Controls.Add(Me.Button6)
        Me.Label76.Location = New System.Drawing.Point(10, 142)
        Me.Label76.Size = New System.Drawing.Size(90, 20)
        Me.Label76.Text = "传感器5"
        Me.GroupBox3.Controls.Add(Me.Label76)
        Me.Label77.Location = New System.Drawing.Point(105, 142)
        Me.Label77.Size = New System.Drawing.Size(90, 20)
        Me.Label77.Text = "---"
        Me.GroupBox3.Controls.Add(Me.Label77)
        Me.NumericUpDown26.Location = New System.Drawing.Point(200, 142)
        Me.NumericUpDown26.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown26.DecimalPlaces = 1
        Me.NumericUpDown26.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown26.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox3.Controls.Add(Me.NumericUpDown26)
        Me.Button38.Location = New System.Drawing.Point(310, 142)
        Me.Button38.Size = New System.Drawing.Size(75, 23)
        Me.Button38.Text = "设置"
        Me.GroupBox3.Controls.Add(Me.Button38)
        Me.Button7.Location = New System.Drawing.Point(10, 177)
        Me.Button7.Size = New System.Drawing.Size(95, 25)
        Me.Button7.Text = "一键设置"
        Me.GroupBox3.Controls.Add(Me.Button7)
        Me.Button8.Location = New System.Drawing.Point(110, 177)
        Me.Button8.Size = New System.Drawing.Size(95, 25)
        Me.Button8.Text = "恢复默认"
        Me.GroupBox3.Controls.Add(Me.Button8)
        Me.GroupBox4.Text = "扩展传感器"
        Me.GroupBox4.Location = New System.Drawing.Point(12, 420)
        Me.GroupBox4.Size = New System.Drawing.Size(440, 130)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.Label29.Location = New System.Drawing.Point(10, 22)
        Me.Label29.Size = New System.Drawing.Size(90, 20)
        Me.Label29.Text = "传感器1"
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.Label30.Location = New System.Drawing.Point(105, 22)
        Me.Label30.Size = New System.Drawing.Size(90, 20)
        Me.Label30.Text = "---"
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.NumericUpDown11.Location = New System.Drawing.Point(200, 22)
        Me.NumericUpDown11.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown11.DecimalPlaces = 1
        Me.NumericUpDown11.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown11.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox4.Controls.Add(Me.NumericUpDown11)
        Me.Button15.Location = New System.Drawing.Point(310, 22)
        Me.Button15.Size = New System.Drawing.Size(75, 23)
        Me.Button15.Text = "设置"
        Me.GroupBox4.Controls.Add(Me.Button15)
        Me.Label27.Location = New System.Drawing.Point(10, 52)
        Me.Label27.Size = New System.Drawing.Size(90, 20)
        Me.Label27.Text = "传感器2"
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.Label28.Location = New System.Drawing.Point(105, 52)
        Me.Label28.Size = New System.Drawing.Size(90, 20)
        Me.Label28.Text = "---"
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.NumericUpDown10.Location = New System.Drawing.Point(200, 52)
        Me.NumericUpDown10.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown10.DecimalPlaces = 1
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown10.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox4.Controls.Add(Me.NumericUpDown10)
        Me.Button14.Location = New System.Drawing.Point(310, 52)
        Me.Button14.Size = New System.Drawing.Size(75, 23)
        Me.Button14.Text = "设置"
        Me.GroupBox4.Controls.Add(Me.Button14)
        Me.Button9.Location = New System.Drawing.Point(10, 87)
        Me.Button9.Size = New System.Drawing.Size(95, 25)
        Me.Button9.Text = "一键设置"
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.Button10.Location = New System.Drawing.Point(110, 87)
        Me.Button10.Size = New System.Drawing.Size(95, 25)
        Me.Button10.Text = "恢复默认"
        Me.GroupBox4.Controls.Add(Me.Button10)
        Me.Button12.Location = New System.Drawing.Point(210, 87)
        Me.Button12.Size = New System.Drawing.Size(95, 25)
        Me.Button12.Text = "恢复出厂"
        Me.GroupBox4.Controls.Add(Me.Button12)
        Me.Button13.Location = New System.Drawing.Point(310, 87)
        Me.Button13.Size = New System.Drawing.Size(95, 25)
        Me.Button13.Text = "恢复标准"
        Me.GroupBox4.Controls.Add(Me.Button13)
        Me.GroupBox5.Text = "充电器"
        Me.GroupBox5.Location = New System.Drawing.Point(470, 20)
        Me.GroupBox5.Size = New System.Drawing.Size(440, 190)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.Label19.Location = New System.Drawing.Point(10, 22)
        Me.Label19.Size = New System.Drawing.Size(90, 20)
        Me.Label19.Text = "充电器1"
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.Label23.Location = New System.Drawing.Point(105, 22)
        Me.Label23.Size = New System.Drawing.Size(90, 20)
        Me.Label23.Text = "---"
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.NumericUpDown8.Location = New System.Drawing.Point(200, 22)
        Me.NumericUpDown8.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown8.DecimalPlaces = 1
        Me.NumericUpDown8.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown8.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox5.Controls.Add(Me.NumericUpDown8)
        Me.Button18.Location = New System.Drawing.Point(310, 22)
        Me.Button18.Size = New System.Drawing.Size(75, 23)
        Me.Button18.Text = "设置"
        Me.GroupBox5.Controls.Add(Me.Button18)
        Me.Label34.Location = New System.Drawing.Point(10, 52)
        Me.Label34.Size = New System.Drawing.Size(90, 20)
        Me.Label34.Text = "充电器1"
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.Label31.Location = New System.Drawing.Point(105, 52)
        Me.Label31.Size = New System.Drawing.Size(90, 20)
        Me.Label31.Text = "---"
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.NumericUpDown12.Location = New System.Drawing.Point(200, 52)
        Me.NumericUpDown12.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown12.DecimalPlaces = 1
        Me.NumericUpDown12.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown12.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox5.Controls.Add(Me.NumericUpDown12)
        Me.Button17.Location = New System.Drawing.Point(310, 52)
        Me.Button17.Size = New System.Drawing.Size(75, 23)
        Me.Button17.Text = "设置"
        Me.GroupBox5.Controls.Add(Me.Button17)
        Me.Label35.Location = New System.Drawing.Point(10, 82)
        Me.Label35.Size = New System.Drawing.Size(90, 20)
        Me.Label35.Text = "充电器2"
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.Label33.Location = New System.Drawing.Point(105, 82)
        Me.Label33.Size = New System.Drawing.Size(90, 20)
        Me.Label33.Text = "---"
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.NumericUpDown9.Location = New System.Drawing.Point(200, 82)
        Me.NumericUpDown9.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown9.DecimalPlaces = 1
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown9.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox5.Controls.Add(Me.NumericUpDown9)
        Me.Button16.Location = New System.Drawing.Point(310, 82)
        Me.Button16.Size = New System.Drawing.Size(75, 23)
        Me.Button16.Text = "设置"
        Me.GroupBox5.Controls.Add(Me.Button16)
        Me.Label39.Location = New System.Drawing.Point(10, 112)
        Me.Label39.Size = New System.Drawing.Size(90, 20)
        Me.Label39.Text = "充电器2"
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.Label38.Location = New System.Drawing.Point(105, 112)
        Me.Label38.Size = New System.Drawing.Size(90, 20)
        Me.Label38.Text = "---"
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.NumericUpDown13.Location = New System.Drawing.Point(200, 112)
        Me.NumericUpDown13.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown13.DecimalPlaces = 1
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown13.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox5.Controls.Add(Me.NumericUpDown13)
        Me.Button21.Location = New System.Drawing.Point(310, 112)
        Me.Button21.Size = New System.Drawing.Size(75, 23)
        Me.Button21.Text = "设置"
        Me.GroupBox5.Controls.Add(Me.Button21)
        Me.Button19.Location = New System.Drawing.Point(10, 147)
        Me.Button19.Size = New System.Drawing.Size(95, 25)
        Me.Button19.Text = "一键设置"
        Me.GroupBox5.Controls.Add(Me.Button19)
        Me.Button20.Location = New System.Drawing.Point(110, 147)
        Me.Button20.Size = New System.Drawing.Size(95, 25)
        Me.Button20.Text = "恢复默认"
        Me.GroupBox5.Controls.Add(Me.Button20)
        Me.GroupBox6.Text = "电池"
        Me.GroupBox6.Location = New System.Drawing.Point(470, 260)
        Me.GroupBox6.Size = New System.Drawing.Size(440, 130)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.Label10.Location = New System.Drawing.Point(10, 22)
        Me.Label10.Size = New System.Drawing.Size(90, 20)
        Me.Label10.Text = "电池1"
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.Label12.Location = New System.Drawing.Point(105, 22)
        Me.Label12.Size = New System.Drawing.Size(90, 20)
        Me.Label12.Text = "---"
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.NumericUpDown3.Location = New System.Drawing.Point(200, 22)
        Me.NumericUpDown3.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown3.DecimalPlaces = 1
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox6.Controls.Add(Me.NumericUpDown3)
        Me.Button23.Location = New System.Drawing.Point(310, 22)
        Me.Button23.Size = New System.Drawing.Size(75, 23)
        Me.Button23.Text = "设置"
        Me.GroupBox6.Controls.Add(Me.Button23)
        Me.Label44.Location = New System.Drawing.Point(10, 52)
        Me.Label44.Size = New System.Drawing.Size(90, 20)
        Me.Label44.Text = "电池2"
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.Label41.Location = New System.Drawing.Point(105, 52)
        Me.Label41.Size = New System.Drawing.Size(90, 20)
        Me.Label41.Text = "---"
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.NumericUpDown15.Location = New System.Drawing.Point(200, 52)
        Me.NumericUpDown15.Size = New System.Drawing.Size(100, 23)
        Me.NumericUpDown15.DecimalPlaces = 1
        Me.NumericUpDown15.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.NumericUpDown15.Minimum = New Decimal(New Integer() {99999, 0, 0, -2147483648})
        Me.GroupBox6.Controls.Add(Me.NumericUpDown15)
        Me.Button22.Location = New System.Drawing.Point(310, 52)
        Me.Button22.Size = New System.Drawing.Size(75, 23)
        Me.Button22.Text = "设置"
        Me.GroupBox6.Controls.Add(Me.Button22)
        Me.Button24.Location = New System.Drawing.Point(10, 87)
        Me.Button24.Size = New System.Drawing.Size(95, 25)
        Me.Button24.Text = "一键设置"
        Me.GroupBox6.Controls.Add(Me.Button24)
        Me.Button25.Location = New System.Drawing.Point(110, 87)
        Me.Button25.Size = New System.Drawing.Size(95, 25)
        Me.Button25.Text = "恢复默认"
        Me.GroupBox6.Controls.Add(Me.Button25)
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(950, 640)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frm_Adjust"
        Me.Text = "数据校准"
        Me.ResumeLayout(False)
    End Sub
End Class
