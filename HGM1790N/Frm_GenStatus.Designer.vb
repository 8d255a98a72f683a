<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_GenStatus
    Inherits System.Windows.Forms.Form

    ' The form's layout: one group box per
    ' group Linguister names, each caption beside the label, light or list it refreshes.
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
        Me.components = New System.ComponentModel.Container()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.label41 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.PictureBox39 = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox35 = New System.Windows.Forms.PictureBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        Me.GroupBox2.Location = New System.Drawing.Point(10, 80)
        Me.GroupBox2.Size = New System.Drawing.Size(300, 108)
        Me.GroupBox2.Name = "GroupBox2"
        Me.Label110.Location = New System.Drawing.Point(8, 20)
        Me.Label110.Size = New System.Drawing.Size(150, 20)
        Me.Label110.Name = "Label110"
        Me.GroupBox2.Controls.Add(Me.Label110)
        Me.Label9.Location = New System.Drawing.Point(165, 20)
        Me.Label9.Size = New System.Drawing.Size(125, 20)
        Me.Label9.Name = "Label9"
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.Label113.Location = New System.Drawing.Point(8, 46)
        Me.Label113.Size = New System.Drawing.Size(150, 20)
        Me.Label113.Name = "Label113"
        Me.GroupBox2.Controls.Add(Me.Label113)
        Me.Label10.Location = New System.Drawing.Point(165, 46)
        Me.Label10.Size = New System.Drawing.Size(125, 20)
        Me.Label10.Name = "Label10"
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.Label114.Location = New System.Drawing.Point(8, 72)
        Me.Label114.Size = New System.Drawing.Size(150, 20)
        Me.Label114.Name = "Label114"
        Me.GroupBox2.Controls.Add(Me.Label114)
        Me.Label11.Location = New System.Drawing.Point(165, 72)
        Me.Label11.Size = New System.Drawing.Size(125, 20)
        Me.Label11.Name = "Label11"
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(320, 80)
        Me.GroupBox1.Size = New System.Drawing.Size(300, 108)
        Me.GroupBox1.Name = "GroupBox1"
        Me.Label27.Location = New System.Drawing.Point(8, 20)
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label27.Name = "Label27"
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.Label32.Location = New System.Drawing.Point(165, 20)
        Me.Label32.Size = New System.Drawing.Size(125, 20)
        Me.Label32.Name = "Label32"
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.Label28.Location = New System.Drawing.Point(8, 46)
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Name = "Label28"
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.Label33.Location = New System.Drawing.Point(165, 46)
        Me.Label33.Size = New System.Drawing.Size(125, 20)
        Me.Label33.Name = "Label33"
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.Label29.Location = New System.Drawing.Point(8, 72)
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label29.Name = "Label29"
        Me.GroupBox1.Controls.Add(Me.Label29)
        Me.Label34.Location = New System.Drawing.Point(165, 72)
        Me.Label34.Size = New System.Drawing.Size(125, 20)
        Me.Label34.Name = "Label34"
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Location = New System.Drawing.Point(630, 80)
        Me.GroupBox3.Size = New System.Drawing.Size(300, 82)
        Me.GroupBox3.Name = "GroupBox3"
        Me.Label6.Location = New System.Drawing.Point(8, 20)
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Name = "Label6"
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.Label31.Location = New System.Drawing.Point(165, 20)
        Me.Label31.Size = New System.Drawing.Size(125, 20)
        Me.Label31.Name = "Label31"
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.label41.Location = New System.Drawing.Point(165, 46)
        Me.label41.Size = New System.Drawing.Size(125, 20)
        Me.label41.Name = "label41"
        Me.GroupBox3.Controls.Add(Me.label41)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 280)
        Me.GroupBox5.Size = New System.Drawing.Size(300, 108)
        Me.GroupBox5.Name = "GroupBox5"
        Me.Label80.Location = New System.Drawing.Point(8, 20)
        Me.Label80.Size = New System.Drawing.Size(150, 20)
        Me.Label80.Name = "Label80"
        Me.GroupBox5.Controls.Add(Me.Label80)
        Me.Label7.Location = New System.Drawing.Point(165, 20)
        Me.Label7.Size = New System.Drawing.Size(125, 20)
        Me.Label7.Name = "Label7"
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.Label50.Location = New System.Drawing.Point(165, 46)
        Me.Label50.Size = New System.Drawing.Size(125, 20)
        Me.Label50.Name = "Label50"
        Me.GroupBox5.Controls.Add(Me.Label50)
        Me.Label35.Location = New System.Drawing.Point(165, 72)
        Me.Label35.Size = New System.Drawing.Size(125, 20)
        Me.Label35.Name = "Label35"
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.GroupBox17.Location = New System.Drawing.Point(320, 280)
        Me.GroupBox17.Size = New System.Drawing.Size(300, 186)
        Me.GroupBox17.Name = "GroupBox17"
        Me.Label56.Location = New System.Drawing.Point(8, 20)
        Me.Label56.Size = New System.Drawing.Size(150, 20)
        Me.Label56.Name = "Label56"
        Me.GroupBox17.Controls.Add(Me.Label56)
        Me.PictureBox1.Location = New System.Drawing.Point(165, 20)
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Name = "PictureBox1"
        Me.GroupBox17.Controls.Add(Me.PictureBox1)
        Me.Label66.Location = New System.Drawing.Point(8, 46)
        Me.Label66.Size = New System.Drawing.Size(150, 20)
        Me.Label66.Name = "Label66"
        Me.GroupBox17.Controls.Add(Me.Label66)
        Me.PictureBox2.Location = New System.Drawing.Point(165, 46)
        Me.PictureBox2.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.Name = "PictureBox2"
        Me.GroupBox17.Controls.Add(Me.PictureBox2)
        Me.Label19.Location = New System.Drawing.Point(8, 72)
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Name = "Label19"
        Me.GroupBox17.Controls.Add(Me.Label19)
        Me.PictureBox13.Location = New System.Drawing.Point(165, 72)
        Me.PictureBox13.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox13.Name = "PictureBox13"
        Me.GroupBox17.Controls.Add(Me.PictureBox13)
        Me.PictureBox3.Location = New System.Drawing.Point(165, 98)
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.Name = "PictureBox3"
        Me.GroupBox17.Controls.Add(Me.PictureBox3)
        Me.PictureBox4.Location = New System.Drawing.Point(165, 124)
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.Name = "PictureBox4"
        Me.GroupBox17.Controls.Add(Me.PictureBox4)
        Me.PictureBox5.Location = New System.Drawing.Point(165, 150)
        Me.PictureBox5.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.Name = "PictureBox5"
        Me.GroupBox17.Controls.Add(Me.PictureBox5)
        Me.Panel1.Controls.Add(Me.GroupBox17)
        Me.GroupBox16.Location = New System.Drawing.Point(630, 280)
        Me.GroupBox16.Size = New System.Drawing.Size(300, 186)
        Me.GroupBox16.Name = "GroupBox16"
        Me.Label26.Location = New System.Drawing.Point(8, 20)
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Name = "Label26"
        Me.GroupBox16.Controls.Add(Me.Label26)
        Me.PictureBox39.Location = New System.Drawing.Point(165, 20)
        Me.PictureBox39.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox39.Name = "PictureBox39"
        Me.GroupBox16.Controls.Add(Me.PictureBox39)
        Me.Label25.Location = New System.Drawing.Point(8, 46)
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label25.Name = "Label25"
        Me.GroupBox16.Controls.Add(Me.Label25)
        Me.PictureBox35.Location = New System.Drawing.Point(165, 46)
        Me.PictureBox35.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox35.Name = "PictureBox35"
        Me.GroupBox16.Controls.Add(Me.PictureBox35)
        Me.Label42.Location = New System.Drawing.Point(8, 72)
        Me.Label42.Size = New System.Drawing.Size(150, 20)
        Me.Label42.Name = "Label42"
        Me.GroupBox16.Controls.Add(Me.Label42)
        Me.PictureBox17.Location = New System.Drawing.Point(165, 72)
        Me.PictureBox17.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox17.Name = "PictureBox17"
        Me.GroupBox16.Controls.Add(Me.PictureBox17)
        Me.Label22.Location = New System.Drawing.Point(8, 98)
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Name = "Label22"
        Me.GroupBox16.Controls.Add(Me.Label22)
        Me.PictureBox14.Location = New System.Drawing.Point(165, 98)
        Me.PictureBox14.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox14.Name = "PictureBox14"
        Me.GroupBox16.Controls.Add(Me.PictureBox14)
        Me.Label23.Location = New System.Drawing.Point(8, 124)
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Name = "Label23"
        Me.GroupBox16.Controls.Add(Me.Label23)
        Me.PictureBox16.Location = New System.Drawing.Point(165, 124)
        Me.PictureBox16.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox16.Name = "PictureBox16"
        Me.GroupBox16.Controls.Add(Me.PictureBox16)
        Me.PictureBox15.Location = New System.Drawing.Point(165, 150)
        Me.PictureBox15.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox15.Name = "PictureBox15"
        Me.GroupBox16.Controls.Add(Me.PictureBox15)
        Me.Panel1.Controls.Add(Me.GroupBox16)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 480)
        Me.GroupBox7.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox7.Name = "GroupBox7"
        Me.Label18.Location = New System.Drawing.Point(8, 20)
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Name = "Label18"
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.PictureBox30.Location = New System.Drawing.Point(165, 20)
        Me.PictureBox30.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox30.Name = "PictureBox30"
        Me.GroupBox7.Controls.Add(Me.PictureBox30)
        Me.Label17.Location = New System.Drawing.Point(8, 46)
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Name = "Label17"
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.PictureBox31.Location = New System.Drawing.Point(165, 46)
        Me.PictureBox31.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox31.Name = "PictureBox31"
        Me.GroupBox7.Controls.Add(Me.PictureBox31)
        Me.Label16.Location = New System.Drawing.Point(8, 72)
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Name = "Label16"
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.PictureBox32.Location = New System.Drawing.Point(165, 72)
        Me.PictureBox32.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox32.Name = "PictureBox32"
        Me.GroupBox7.Controls.Add(Me.PictureBox32)
        Me.Label48.Location = New System.Drawing.Point(8, 98)
        Me.Label48.Size = New System.Drawing.Size(150, 20)
        Me.Label48.Name = "Label48"
        Me.GroupBox7.Controls.Add(Me.Label48)
        Me.PictureBox10.Location = New System.Drawing.Point(165, 98)
        Me.PictureBox10.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox10.Name = "PictureBox10"
        Me.GroupBox7.Controls.Add(Me.PictureBox10)
        Me.Label49.Location = New System.Drawing.Point(8, 124)
        Me.Label49.Size = New System.Drawing.Size(150, 20)
        Me.Label49.Name = "Label49"
        Me.GroupBox7.Controls.Add(Me.Label49)
        Me.PictureBox8.Location = New System.Drawing.Point(165, 124)
        Me.PictureBox8.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox8.Name = "PictureBox8"
        Me.GroupBox7.Controls.Add(Me.PictureBox8)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.GroupBox8.Location = New System.Drawing.Point(320, 480)
        Me.GroupBox8.Size = New System.Drawing.Size(300, 82)
        Me.GroupBox8.Name = "GroupBox8"
        Me.Label93.Location = New System.Drawing.Point(8, 20)
        Me.Label93.Size = New System.Drawing.Size(150, 20)
        Me.Label93.Name = "Label93"
        Me.GroupBox8.Controls.Add(Me.Label93)
        Me.Label91.Location = New System.Drawing.Point(165, 20)
        Me.Label91.Size = New System.Drawing.Size(125, 20)
        Me.Label91.Name = "Label91"
        Me.GroupBox8.Controls.Add(Me.Label91)
        Me.Label94.Location = New System.Drawing.Point(8, 46)
        Me.Label94.Size = New System.Drawing.Size(150, 20)
        Me.Label94.Name = "Label94"
        Me.GroupBox8.Controls.Add(Me.Label94)
        Me.Label92.Location = New System.Drawing.Point(165, 46)
        Me.Label92.Size = New System.Drawing.Size(125, 20)
        Me.Label92.Name = "Label92"
        Me.GroupBox8.Controls.Add(Me.Label92)
        Me.Panel1.Controls.Add(Me.GroupBox8)
        Me.GroupBox4.Location = New System.Drawing.Point(630, 480)
        Me.GroupBox4.Size = New System.Drawing.Size(300, 82)
        Me.GroupBox4.Name = "GroupBox4"
        Me.Label122.Location = New System.Drawing.Point(8, 20)
        Me.Label122.Size = New System.Drawing.Size(150, 20)
        Me.Label122.Name = "Label122"
        Me.GroupBox4.Controls.Add(Me.Label122)
        Me.Label132.Location = New System.Drawing.Point(165, 20)
        Me.Label132.Size = New System.Drawing.Size(125, 20)
        Me.Label132.Name = "Label132"
        Me.GroupBox4.Controls.Add(Me.Label132)
        Me.Label140.Location = New System.Drawing.Point(8, 46)
        Me.Label140.Size = New System.Drawing.Size(150, 20)
        Me.Label140.Name = "Label140"
        Me.GroupBox4.Controls.Add(Me.Label140)
        Me.Label134.Location = New System.Drawing.Point(165, 46)
        Me.Label134.Size = New System.Drawing.Size(125, 20)
        Me.Label134.Name = "Label134"
        Me.GroupBox4.Controls.Add(Me.Label134)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.GroupBox9.Location = New System.Drawing.Point(10, 680)
        Me.GroupBox9.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox9.Name = "GroupBox9"
        Me.Label117.Location = New System.Drawing.Point(8, 20)
        Me.Label117.Size = New System.Drawing.Size(150, 20)
        Me.Label117.Name = "Label117"
        Me.GroupBox9.Controls.Add(Me.Label117)
        Me.Label118.Location = New System.Drawing.Point(165, 20)
        Me.Label118.Size = New System.Drawing.Size(125, 20)
        Me.Label118.Name = "Label118"
        Me.GroupBox9.Controls.Add(Me.Label118)
        Me.Label119.Location = New System.Drawing.Point(8, 46)
        Me.Label119.Size = New System.Drawing.Size(150, 20)
        Me.Label119.Name = "Label119"
        Me.GroupBox9.Controls.Add(Me.Label119)
        Me.Label120.Location = New System.Drawing.Point(165, 46)
        Me.Label120.Size = New System.Drawing.Size(125, 20)
        Me.Label120.Name = "Label120"
        Me.GroupBox9.Controls.Add(Me.Label120)
        Me.Label12.Location = New System.Drawing.Point(8, 72)
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Name = "Label12"
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.Label15.Location = New System.Drawing.Point(165, 72)
        Me.Label15.Size = New System.Drawing.Size(125, 20)
        Me.Label15.Name = "Label15"
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.Label13.Location = New System.Drawing.Point(8, 98)
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Name = "Label13"
        Me.GroupBox9.Controls.Add(Me.Label13)
        Me.Label20.Location = New System.Drawing.Point(165, 98)
        Me.Label20.Size = New System.Drawing.Size(125, 20)
        Me.Label20.Name = "Label20"
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.Label14.Location = New System.Drawing.Point(8, 124)
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Name = "Label14"
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.Label24.Location = New System.Drawing.Point(165, 124)
        Me.Label24.Size = New System.Drawing.Size(125, 20)
        Me.Label24.Name = "Label24"
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.GroupBox9)
        Me.GroupBox13.Location = New System.Drawing.Point(320, 680)
        Me.GroupBox13.Size = New System.Drawing.Size(300, 180)
        Me.GroupBox13.Name = "GroupBox13"
        Me.Label43.Location = New System.Drawing.Point(8, 20)
        Me.Label43.Size = New System.Drawing.Size(130, 20)
        Me.Label43.Name = "Label43"
        Me.ListBox1.Location = New System.Drawing.Point(8, 42)
        Me.ListBox1.Size = New System.Drawing.Size(280, 56)
        Me.ListBox1.Name = "ListBox1"
        Me.GroupBox13.Controls.Add(Me.Label43)
        Me.GroupBox13.Controls.Add(Me.ListBox1)
        Me.Label46.Location = New System.Drawing.Point(8, 100)
        Me.Label46.Size = New System.Drawing.Size(130, 20)
        Me.Label46.Name = "Label46"
        Me.ListBox4.Location = New System.Drawing.Point(8, 122)
        Me.ListBox4.Size = New System.Drawing.Size(280, 56)
        Me.ListBox4.Name = "ListBox4"
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.ListBox4)
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel2.Location = New System.Drawing.Point(10, 10)
        Me.Panel2.Size = New System.Drawing.Size(920, 60)
        Me.Panel2.Name = "Panel2"
        Me.PictureBox6.Location = New System.Drawing.Point(8, 8)
        Me.PictureBox6.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.Name = "PictureBox6"
        Me.Panel2.Controls.Add(Me.PictureBox6)
        Me.PictureBox25.Location = New System.Drawing.Point(60, 8)
        Me.PictureBox25.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox25.Name = "PictureBox25"
        Me.Panel2.Controls.Add(Me.PictureBox25)
        Me.PictureBox7.Location = New System.Drawing.Point(112, 8)
        Me.PictureBox7.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox7.Name = "PictureBox7"
        Me.Panel2.Controls.Add(Me.PictureBox7)
        Me.PictureBox27.Location = New System.Drawing.Point(164, 8)
        Me.PictureBox27.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox27.Name = "PictureBox27"
        Me.Panel2.Controls.Add(Me.PictureBox27)
        Me.PictureBox9.Location = New System.Drawing.Point(216, 8)
        Me.PictureBox9.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox9.Name = "PictureBox9"
        Me.Panel2.Controls.Add(Me.PictureBox9)
        Me.PictureBox28.Location = New System.Drawing.Point(268, 8)
        Me.PictureBox28.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox28.Name = "PictureBox28"
        Me.Panel2.Controls.Add(Me.PictureBox28)
        Me.PictureBox12.Location = New System.Drawing.Point(320, 8)
        Me.PictureBox12.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox12.Name = "PictureBox12"
        Me.Panel2.Controls.Add(Me.PictureBox12)
        Me.PictureBox20.Location = New System.Drawing.Point(372, 8)
        Me.PictureBox20.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox20.Name = "PictureBox20"
        Me.Panel2.Controls.Add(Me.PictureBox20)
        Me.PictureBox22.Location = New System.Drawing.Point(424, 8)
        Me.PictureBox22.Size = New System.Drawing.Size(44, 44)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox22.Name = "PictureBox22"
        Me.Panel2.Controls.Add(Me.PictureBox22)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(10, 0)
        Me.Panel1.Size = New System.Drawing.Size(940, 890)
        Me.Panel1.Name = "Panel1"
        Me.Timer1.Interval = 1000
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(960, 900)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_GenStatus"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents label41 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents PictureBox39 As System.Windows.Forms.PictureBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PictureBox35 As System.Windows.Forms.PictureBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
