<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ' The controls the page's code uses, laid out plainly.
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
        Me.components = New System.ComponentModel.Container
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox39 = New System.Windows.Forms.PictureBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.PictureBox35 = New System.Windows.Forms.PictureBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.PictureBox34 = New System.Windows.Forms.PictureBox
        Me.PictureBox36 = New System.Windows.Forms.PictureBox
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.PictureBox37 = New System.Windows.Forms.PictureBox
        Me.PictureBox33 = New System.Windows.Forms.PictureBox
        Me.PictureBox38 = New System.Windows.Forms.PictureBox
        Me.PictureBox40 = New System.Windows.Forms.PictureBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox32 = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label91 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label92 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label118 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label120 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.ListBox4 = New System.Windows.Forms.ListBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Size = New System.Drawing.Size(300, 215)
        Me.GroupBox1.Text = "Engine"
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.Label1.Name = "Label1"
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Size = New System.Drawing.Size(130, 20)
        Me.Label1.Text = "Speed"
        Me.Label9.Name = "Label9"
        Me.Label9.Location = New System.Drawing.Point(150, 22)
        Me.Label9.Size = New System.Drawing.Size(140, 20)
        Me.Label9.Text = "- - -"
        Me.Label2.Name = "Label2"
        Me.Label2.Location = New System.Drawing.Point(10, 48)
        Me.Label2.Size = New System.Drawing.Size(130, 20)
        Me.Label2.Text = "Battery"
        Me.Label10.Name = "Label10"
        Me.Label10.Location = New System.Drawing.Point(150, 48)
        Me.Label10.Size = New System.Drawing.Size(140, 20)
        Me.Label10.Text = "- - -"
        Me.Label3.Name = "Label3"
        Me.Label3.Location = New System.Drawing.Point(10, 74)
        Me.Label3.Size = New System.Drawing.Size(130, 20)
        Me.Label3.Text = "Charger D+"
        Me.Label11.Name = "Label11"
        Me.Label11.Location = New System.Drawing.Point(150, 74)
        Me.Label11.Size = New System.Drawing.Size(140, 20)
        Me.Label11.Text = "- - -"
        Me.Label27.Name = "Label27"
        Me.Label27.Location = New System.Drawing.Point(10, 100)
        Me.Label27.Size = New System.Drawing.Size(130, 20)
        Me.Label27.Text = "Temperature"
        Me.Label32.Name = "Label32"
        Me.Label32.Location = New System.Drawing.Point(150, 100)
        Me.Label32.Size = New System.Drawing.Size(140, 20)
        Me.Label32.Text = "- - -"
        Me.Label28.Name = "Label28"
        Me.Label28.Location = New System.Drawing.Point(10, 126)
        Me.Label28.Size = New System.Drawing.Size(130, 20)
        Me.Label28.Text = "Oil Pressure"
        Me.Label33.Name = "Label33"
        Me.Label33.Location = New System.Drawing.Point(150, 126)
        Me.Label33.Size = New System.Drawing.Size(140, 20)
        Me.Label33.Text = "- - -"
        Me.Label29.Name = "Label29"
        Me.Label29.Location = New System.Drawing.Point(10, 152)
        Me.Label29.Size = New System.Drawing.Size(130, 20)
        Me.Label29.Text = "Fuel Level"
        Me.Label34.Name = "Label34"
        Me.Label34.Location = New System.Drawing.Point(150, 152)
        Me.Label34.Size = New System.Drawing.Size(140, 20)
        Me.Label34.Text = "- - -"
        Me.Label31.Name = "Label31"
        Me.Label31.Location = New System.Drawing.Point(10, 178)
        Me.Label31.Size = New System.Drawing.Size(130, 20)
        Me.Label31.Text = "Flexible Sensor"
        Me.Label35.Name = "Label35"
        Me.Label35.Location = New System.Drawing.Point(150, 178)
        Me.Label35.Size = New System.Drawing.Size(140, 20)
        Me.Label35.Text = "- - -"
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Location = New System.Drawing.Point(312, 6)
        Me.Panel2.Size = New System.Drawing.Size(300, 120)
        Me.Panel2.Controls.Add(Me.PictureBox6)
        Me.Panel2.Controls.Add(Me.PictureBox25)
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.Panel2.Controls.Add(Me.PictureBox27)
        Me.Panel2.Controls.Add(Me.PictureBox8)
        Me.Panel2.Controls.Add(Me.PictureBox26)
        Me.Panel2.Controls.Add(Me.PictureBox9)
        Me.Panel2.Controls.Add(Me.PictureBox28)
        Me.Panel2.Controls.Add(Me.PictureBox20)
        Me.Panel2.Controls.Add(Me.PictureBox21)
        Me.Panel2.Controls.Add(Me.PictureBox22)
        Me.Panel2.Controls.Add(Me.PictureBox13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox6.Size = New System.Drawing.Size(64, 48)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox25.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Location = New System.Drawing.Point(76, 6)
        Me.PictureBox7.Size = New System.Drawing.Size(64, 48)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Location = New System.Drawing.Point(76, 6)
        Me.PictureBox27.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Location = New System.Drawing.Point(146, 6)
        Me.PictureBox8.Size = New System.Drawing.Size(64, 48)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Location = New System.Drawing.Point(146, 6)
        Me.PictureBox26.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Location = New System.Drawing.Point(216, 6)
        Me.PictureBox9.Size = New System.Drawing.Size(64, 48)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Location = New System.Drawing.Point(216, 6)
        Me.PictureBox28.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Location = New System.Drawing.Point(6, 60)
        Me.PictureBox20.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Location = New System.Drawing.Point(76, 60)
        Me.PictureBox21.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Location = New System.Drawing.Point(146, 60)
        Me.PictureBox22.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Location = New System.Drawing.Point(6, 84)
        Me.PictureBox13.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label12.Name = "Label12"
        Me.Label12.Location = New System.Drawing.Point(44, 92)
        Me.Label12.Size = New System.Drawing.Size(120, 20)
        Me.Label12.Text = "Emergency Stop"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Location = New System.Drawing.Point(6, 227)
        Me.GroupBox2.Size = New System.Drawing.Size(300, 144)
        Me.GroupBox2.Text = "Inputs"
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.Label56)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.Label66)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.Label55)
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.Label54)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Location = New System.Drawing.Point(10, 20)
        Me.PictureBox1.Size = New System.Drawing.Size(32, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label56.Name = "Label56"
        Me.Label56.Location = New System.Drawing.Point(50, 22)
        Me.Label56.Size = New System.Drawing.Size(240, 20)
        Me.Label56.Text = "Input 1"
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Location = New System.Drawing.Point(10, 46)
        Me.PictureBox2.Size = New System.Drawing.Size(32, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label66.Name = "Label66"
        Me.Label66.Location = New System.Drawing.Point(50, 48)
        Me.Label66.Size = New System.Drawing.Size(240, 20)
        Me.Label66.Text = "Input 2"
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Location = New System.Drawing.Point(10, 72)
        Me.PictureBox3.Size = New System.Drawing.Size(32, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label55.Name = "Label55"
        Me.Label55.Location = New System.Drawing.Point(50, 74)
        Me.Label55.Size = New System.Drawing.Size(240, 20)
        Me.Label55.Text = "Input 3"
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Location = New System.Drawing.Point(10, 98)
        Me.PictureBox4.Size = New System.Drawing.Size(32, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label54.Name = "Label54"
        Me.Label54.Location = New System.Drawing.Point(50, 100)
        Me.Label54.Size = New System.Drawing.Size(240, 20)
        Me.Label54.Text = "Input 4"
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Location = New System.Drawing.Point(312, 132)
        Me.GroupBox3.Size = New System.Drawing.Size(300, 215)
        Me.GroupBox3.Text = "Outputs"
        Me.GroupBox3.Controls.Add(Me.PictureBox39)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.PictureBox35)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.PictureBox14)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.PictureBox15)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.PictureBox16)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.PictureBox17)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.PictureBox5)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Location = New System.Drawing.Point(10, 20)
        Me.PictureBox39.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label13.Name = "Label13"
        Me.Label13.Location = New System.Drawing.Point(40, 22)
        Me.Label13.Size = New System.Drawing.Size(250, 20)
        Me.Label13.Text = "Start Relay"
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Location = New System.Drawing.Point(10, 46)
        Me.PictureBox35.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label14.Name = "Label14"
        Me.Label14.Location = New System.Drawing.Point(40, 48)
        Me.Label14.Size = New System.Drawing.Size(250, 20)
        Me.Label14.Text = "Fuel Relay"
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Location = New System.Drawing.Point(10, 72)
        Me.PictureBox14.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label42.Name = "Label42"
        Me.Label42.Location = New System.Drawing.Point(40, 74)
        Me.Label42.Size = New System.Drawing.Size(250, 20)
        Me.Label42.Text = "Output 1"
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Location = New System.Drawing.Point(10, 98)
        Me.PictureBox15.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label21.Name = "Label21"
        Me.Label21.Location = New System.Drawing.Point(40, 100)
        Me.Label21.Size = New System.Drawing.Size(250, 20)
        Me.Label21.Text = "Output 2"
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Location = New System.Drawing.Point(10, 124)
        Me.PictureBox16.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label22.Name = "Label22"
        Me.Label22.Location = New System.Drawing.Point(40, 126)
        Me.Label22.Size = New System.Drawing.Size(250, 20)
        Me.Label22.Text = "Output 3"
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Location = New System.Drawing.Point(10, 150)
        Me.PictureBox17.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label23.Name = "Label23"
        Me.Label23.Location = New System.Drawing.Point(40, 152)
        Me.Label23.Size = New System.Drawing.Size(250, 20)
        Me.Label23.Text = "Output 4"
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Location = New System.Drawing.Point(10, 176)
        Me.PictureBox5.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label49.Name = "Label49"
        Me.Label49.Location = New System.Drawing.Point(40, 178)
        Me.Label49.Size = New System.Drawing.Size(250, 20)
        Me.Label49.Text = "Output 5"
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Location = New System.Drawing.Point(612, 6)
        Me.Panel3.Size = New System.Drawing.Size(266, 130)
        Me.Panel3.Controls.Add(Me.PictureBox18)
        Me.Panel3.Controls.Add(Me.PictureBox11)
        Me.Panel3.Controls.Add(Me.PictureBox23)
        Me.Panel3.Controls.Add(Me.PictureBox10)
        Me.Panel3.Controls.Add(Me.PictureBox12)
        Me.Panel3.Controls.Add(Me.PictureBox24)
        Me.Panel3.Controls.Add(Me.PictureBox19)
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Controls.Add(Me.Label45)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox18.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Location = New System.Drawing.Point(60, 6)
        Me.PictureBox11.Size = New System.Drawing.Size(100, 32)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox23.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Location = New System.Drawing.Point(166, 30)
        Me.PictureBox10.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Location = New System.Drawing.Point(60, 50)
        Me.PictureBox12.Size = New System.Drawing.Size(100, 32)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox24.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Location = New System.Drawing.Point(6, 60)
        Me.PictureBox19.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label36.Name = "Label36"
        Me.Label36.Location = New System.Drawing.Point(6, 110)
        Me.Label36.Size = New System.Drawing.Size(130, 18)
        Me.Label36.Text = ""
        Me.Label45.Name = "Label45"
        Me.Label45.Location = New System.Drawing.Point(140, 110)
        Me.Label45.Size = New System.Drawing.Size(130, 18)
        Me.Label45.Text = ""
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Location = New System.Drawing.Point(612, 6)
        Me.Panel4.Size = New System.Drawing.Size(266, 130)
        Me.Panel4.Controls.Add(Me.PictureBox34)
        Me.Panel4.Controls.Add(Me.PictureBox36)
        Me.Panel4.Controls.Add(Me.PictureBox29)
        Me.Panel4.Controls.Add(Me.PictureBox37)
        Me.Panel4.Controls.Add(Me.PictureBox33)
        Me.Panel4.Controls.Add(Me.PictureBox38)
        Me.Panel4.Controls.Add(Me.PictureBox40)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Location = New System.Drawing.Point(6, 30)
        Me.PictureBox34.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Location = New System.Drawing.Point(60, 20)
        Me.PictureBox36.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox29.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Location = New System.Drawing.Point(114, 20)
        Me.PictureBox37.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox33.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Location = New System.Drawing.Point(168, 20)
        Me.PictureBox38.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox40.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Location = New System.Drawing.Point(612, 142)
        Me.GroupBox7.Size = New System.Drawing.Size(266, 100)
        Me.GroupBox7.Text = "Mains"
        Me.GroupBox7.Controls.Add(Me.PictureBox30)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.PictureBox31)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.PictureBox32)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Location = New System.Drawing.Point(10, 20)
        Me.PictureBox30.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label16.Name = "Label16"
        Me.Label16.Location = New System.Drawing.Point(40, 22)
        Me.Label16.Size = New System.Drawing.Size(220, 20)
        Me.Label16.Text = "Over Voltage"
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Location = New System.Drawing.Point(10, 44)
        Me.PictureBox31.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label17.Name = "Label17"
        Me.Label17.Location = New System.Drawing.Point(40, 46)
        Me.Label17.Size = New System.Drawing.Size(220, 20)
        Me.Label17.Text = "Under Voltage"
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Location = New System.Drawing.Point(10, 68)
        Me.PictureBox32.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Label18.Name = "Label18"
        Me.Label18.Location = New System.Drawing.Point(40, 70)
        Me.Label18.Size = New System.Drawing.Size(220, 20)
        Me.Label18.Text = "Loss of Phase"
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Location = New System.Drawing.Point(612, 248)
        Me.GroupBox4.Size = New System.Drawing.Size(266, 99)
        Me.GroupBox4.Text = "Status"
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label48)
        Me.Label30.Name = "Label30"
        Me.Label30.Location = New System.Drawing.Point(10, 22)
        Me.Label30.Size = New System.Drawing.Size(260, 20)
        Me.Label30.Text = ""
        Me.Label48.Name = "Label48"
        Me.Label48.Location = New System.Drawing.Point(10, 48)
        Me.Label48.Size = New System.Drawing.Size(260, 20)
        Me.Label48.Text = ""
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Location = New System.Drawing.Point(6, 381)
        Me.GroupBox5.Size = New System.Drawing.Size(300, 100)
        Me.GroupBox5.Text = "Accumulation"
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label91)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label92)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label90)
        Me.Label4.Name = "Label4"
        Me.Label4.Location = New System.Drawing.Point(10, 22)
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.Text = "Run Time"
        Me.Label91.Name = "Label91"
        Me.Label91.Location = New System.Drawing.Point(125, 22)
        Me.Label91.Size = New System.Drawing.Size(170, 20)
        Me.Label91.Text = "- - -"
        Me.Label5.Name = "Label5"
        Me.Label5.Location = New System.Drawing.Point(10, 46)
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "Starts"
        Me.Label92.Name = "Label92"
        Me.Label92.Location = New System.Drawing.Point(125, 46)
        Me.Label92.Size = New System.Drawing.Size(170, 20)
        Me.Label92.Text = "- - -"
        Me.Label6.Name = "Label6"
        Me.Label6.Location = New System.Drawing.Point(10, 70)
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.Text = "Maintenance"
        Me.Label90.Name = "Label90"
        Me.Label90.Location = New System.Drawing.Point(125, 70)
        Me.Label90.Size = New System.Drawing.Size(170, 20)
        Me.Label90.Text = "- - -"
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Location = New System.Drawing.Point(312, 353)
        Me.GroupBox6.Size = New System.Drawing.Size(300, 150)
        Me.GroupBox6.Text = "Module"
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label118)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label120)
        Me.GroupBox6.Controls.Add(Me.Label19)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.Label26)
        Me.GroupBox6.Controls.Add(Me.Label24)
        Me.Label7.Name = "Label7"
        Me.Label7.Location = New System.Drawing.Point(10, 22)
        Me.Label7.Size = New System.Drawing.Size(130, 20)
        Me.Label7.Text = "Date"
        Me.Label118.Name = "Label118"
        Me.Label118.Location = New System.Drawing.Point(145, 22)
        Me.Label118.Size = New System.Drawing.Size(150, 20)
        Me.Label118.Text = "- - -"
        Me.Label8.Name = "Label8"
        Me.Label8.Location = New System.Drawing.Point(10, 46)
        Me.Label8.Size = New System.Drawing.Size(130, 20)
        Me.Label8.Text = "Time"
        Me.Label120.Name = "Label120"
        Me.Label120.Location = New System.Drawing.Point(145, 46)
        Me.Label120.Size = New System.Drawing.Size(150, 20)
        Me.Label120.Text = "- - -"
        Me.Label19.Name = "Label19"
        Me.Label19.Location = New System.Drawing.Point(10, 70)
        Me.Label19.Size = New System.Drawing.Size(130, 20)
        Me.Label19.Text = "Software Version"
        Me.Label15.Name = "Label15"
        Me.Label15.Location = New System.Drawing.Point(145, 70)
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Text = "- - -"
        Me.Label25.Name = "Label25"
        Me.Label25.Location = New System.Drawing.Point(10, 94)
        Me.Label25.Size = New System.Drawing.Size(130, 20)
        Me.Label25.Text = "Hardware Version"
        Me.Label20.Name = "Label20"
        Me.Label20.Location = New System.Drawing.Point(145, 94)
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Text = "- - -"
        Me.Label26.Name = "Label26"
        Me.Label26.Location = New System.Drawing.Point(10, 118)
        Me.Label26.Size = New System.Drawing.Size(130, 20)
        Me.Label26.Text = "Issue Date"
        Me.Label24.Name = "Label24"
        Me.Label24.Location = New System.Drawing.Point(145, 118)
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Text = "- - -"
        Me.Label43.Name = "Label43"
        Me.Label43.Location = New System.Drawing.Point(612, 353)
        Me.Label43.Size = New System.Drawing.Size(266, 20)
        Me.Label43.Text = "Shutdown"
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Location = New System.Drawing.Point(612, 375)
        Me.ListBox1.Size = New System.Drawing.Size(266, 80)
        Me.Label46.Name = "Label46"
        Me.Label46.Location = New System.Drawing.Point(612, 461)
        Me.Label46.Size = New System.Drawing.Size(266, 20)
        Me.Label46.Text = "Warning"
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Location = New System.Drawing.Point(612, 483)
        Me.ListBox4.Size = New System.Drawing.Size(266, 80)
        Me.Timer1.Interval = 500
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(884, 640)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.ListBox4)
        Me.Name = "Frm_GenStatus"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
End Class
