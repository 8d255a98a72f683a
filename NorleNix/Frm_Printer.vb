Imports System.Windows.Forms
Imports System.Drawing.Printing

''' <summary>Print setup for the QR label: printer, error correction, label size and copies, kept in Mod_QRcode.PrinterPara.</summary>
Public Class Frm_Printer
    Inherits Form

    Friend WithEvents ComboBox1 As New ComboBox
    Friend WithEvents ComboBox2 As New ComboBox
    Friend WithEvents NumericUpDown1 As New NumericUpDown
    Friend WithEvents NumericUpDown2 As New NumericUpDown
    Friend WithEvents NumericUpDown3 As New NumericUpDown
    Friend WithEvents BtnOK As New Button

    Public Sub New()
        Text = "Printer"
        ClientSize = New Size(300, 200)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        Dim captions() As String = {"Printer", "Error correction", "Width (0.01 in)", "Height (0.01 in)", "Copies"}
        Dim inputs() As Control = {ComboBox1, ComboBox2, NumericUpDown1, NumericUpDown2, NumericUpDown3}
        For i As Integer = 0 To 4
            Controls.Add(New Label With {.Text = captions(i), .Location = New Point(8, 12 + i * 30), .AutoSize = True})
            inputs(i).SetBounds(120, 8 + i * 30, 170, 22)
            Controls.Add(inputs(i))
        Next
        ComboBox1.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBox2.DropDownStyle = ComboBoxStyle.DropDownList
        For Each p As String In PrinterSettings.InstalledPrinters
            ComboBox1.Items.Add(p)
        Next
        ComboBox2.Items.AddRange(New Object() {"L", "M", "Q", "H"})
        NumericUpDown1.Maximum = 2000 : NumericUpDown2.Maximum = 2000
        ' The limits are set before the saved values are loaded below, because a NumericUpDown
        ' rejects a Value outside Minimum..Maximum: width and height must lie in 0..2000 and
        ' copies in 1..100.
        NumericUpDown3.Minimum = 1 : NumericUpDown3.Maximum = 100
        ComboBox1.SelectedItem = PrinterPara.打印机名称
        ' The saved value is an index into L, M, Q, H, so 0..3 picks a level and -1 leaves none
        ' selected; e.g. 2 selects Q.
        ComboBox2.SelectedIndex = PrinterPara.纠错率
        ' The fields are assigned straight to the controls, so a saved width of 2500 would raise
        ' an out-of-range error here.
        NumericUpDown1.Value = PrinterPara.纸张宽度
        NumericUpDown2.Value = PrinterPara.纸张高度
        NumericUpDown3.Value = PrinterPara.打印张数
        BtnOK.SetBounds(215, 165, 75, 26) : BtnOK.Text = "OK" : BtnOK.DialogResult = DialogResult.OK
        Controls.Add(BtnOK)
        AcceptButton = BtnOK
    End Sub

    ''' <summary>
    ''' Each control's current value is written back into PrinterPara, and the DialogResult set on
    ''' the button closes the form.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        ' With no printer selected, If turns the Nothing item into "", so an empty name is stored.
        PrinterPara.打印机名称 = If(ComboBox1.SelectedItem, "").ToString()
        PrinterPara.纠错率 = ComboBox2.SelectedIndex
        PrinterPara.纸张宽度 = NumericUpDown1.Value
        PrinterPara.纸张高度 = NumericUpDown2.Value
        PrinterPara.打印张数 = NumericUpDown3.Value
    End Sub
End Class
