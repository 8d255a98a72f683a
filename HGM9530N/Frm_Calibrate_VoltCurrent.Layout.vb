Partial Public Class Frm_Calibrate_VoltCurrent

    ' Controls this part's code uses beyond the shared designer's (HPC9800's Frm_Calibrate_VoltCurrent.vb declares its own).
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This page's own controls in the shared layout: the pressure and Flex. 1 sensor-type choices (the
    ''' sibling page's places) and the three restore buttons.
    ''' </summary>
    Private Sub InitializeOwnControls()
        ' InitializeOwnControls needs GroupBox9, GroupBox1 and Panel1 to exist already, because it
        ' adds each new control to their Controls collections. Assigning a new control to a
        ' WithEvents field attaches every handler whose Handles clause names that field, so
        ' RadioButton3_Click starts working at this assignment.
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton3.Name = "RadioButton3"
        ' Location is relative to the parent container. RadioButton3 and RadioButton7 both use
        ' (13, 27) but sit in different group boxes, and the GroupBox1 row repeats the GroupBox9
        ' row at x = 13, 133, 235 and 307.
        Me.RadioButton3.Location = New System.Drawing.Point(13, 27)
        Me.RadioButton3.Size = New System.Drawing.Size(115, 23)
        ' Radio buttons that share a parent control exclude one another. RadioButton3 to 5 in
        ' GroupBox9 form one group, and RadioButton7 to 9 in GroupBox1 form a separate group.
        Me.GroupBox9.Controls.Add(Me.RadioButton3)
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Location = New System.Drawing.Point(133, 27)
        Me.RadioButton4.Size = New System.Drawing.Size(84, 23)
        ' When this button is clicked, RadioButton4_Click sets NumericUpDown11 to 12 and switches
        ' it to two decimal places. Button51 then sends 2.
        Me.RadioButton4.Text = "4-20mA"
        Me.GroupBox9.Controls.Add(Me.RadioButton4)
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Location = New System.Drawing.Point(235, 27)
        Me.RadioButton5.Size = New System.Drawing.Size(61, 23)
        Me.RadioButton5.Text = "0-5V"
        Me.GroupBox9.Controls.Add(Me.RadioButton5)
        ' Button51 sits in the same group box as the pressure choices. Its click sends 2 for
        ' RadioButton4, 3 for RadioButton5, and otherwise the ConfigList(58) initial value, at
        ' offset 58 from Addr_Config_Sensor.
        Me.Button51 = New System.Windows.Forms.Button
        Me.Button51.Name = "Button51"
        Me.Button51.Location = New System.Drawing.Point(307, 25)
        Me.Button51.Size = New System.Drawing.Size(78, 26)
        Me.GroupBox9.Controls.Add(Me.Button51)
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Location = New System.Drawing.Point(13, 27)
        Me.RadioButton7.Size = New System.Drawing.Size(115, 23)
        Me.GroupBox1.Controls.Add(Me.RadioButton7)
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Location = New System.Drawing.Point(133, 27)
        Me.RadioButton8.Size = New System.Drawing.Size(84, 23)
        Me.RadioButton8.Text = "4-20mA"
        Me.GroupBox1.Controls.Add(Me.RadioButton8)
        Me.RadioButton9 = New System.Windows.Forms.RadioButton
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Location = New System.Drawing.Point(235, 27)
        Me.RadioButton9.Size = New System.Drawing.Size(61, 23)
        Me.RadioButton9.Text = "0-5V"
        Me.GroupBox1.Controls.Add(Me.RadioButton9)
        ' Button12 plays the same role for GroupBox1. It reads RadioButton8 and 9 and falls back
        ' to ConfigList(160), written at offset 160.
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button12.Name = "Button12"
        Me.Button12.Location = New System.Drawing.Point(307, 25)
        Me.Button12.Size = New System.Drawing.Size(78, 26)
        Me.GroupBox1.Controls.Add(Me.Button12)
        ' Button50 spans x 382 to 775 and y 645 to 686. Because it starts to the right of
        ' Button14's right edge at 368, it does not overlap the two buttons below. Its click
        ' resets the shared entry fields to defaults with InitXSValue, then calls LoadXSValue.
        Me.Button50 = New System.Windows.Forms.Button
        Me.Button50.Name = "Button50"
        Me.Button50.Location = New System.Drawing.Point(382, 645)
        Me.Button50.Size = New System.Drawing.Size(393, 41)
        Me.Panel1.Controls.Add(Me.Button50)
        ' Button13 and Button14 are each 176 wide. Button13 ends at 5 + 176 = 181, which leaves an
        ' 11 pixel gap before Button14 at 192. Each button asks for confirmation and then sends
        ' the word 21930, Button13 to address 9100 and Button14 to 9101.
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button13.Name = "Button13"
        Me.Button13.Location = New System.Drawing.Point(5, 675)
        Me.Button13.Size = New System.Drawing.Size(176, 30)
        Me.Panel1.Controls.Add(Me.Button13)
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button14.Name = "Button14"
        Me.Button14.Location = New System.Drawing.Point(192, 675)
        Me.Button14.Size = New System.Drawing.Size(176, 30)
        Me.Panel1.Controls.Add(Me.Button14)
    End Sub
End Class
