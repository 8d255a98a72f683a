' Sets calibration range presets and queues device writes. The radio-button handlers load a preset
' into NumericUpDown11 or NumericUpDown13 with one decimal place. The button handlers fill
' Define_7200N.JZDataBuf and then set ComCmd.WriteJZData to a target address. All three writers
' share that buffer and flag, and each backs off while the flag is positive.
Imports System.Drawing.Printing
Imports System.Resources
Imports NorleNix.Common
Partial Public Class Frm_Calibrate_VoltCurrent
    Inherits System.Windows.Forms.Form

    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton


    ''' <summary>
    ''' Every field is a dynamic UShort array that stays Nothing until it is sized or assigned.
    ''' </summary>
    Public Structure ReadValue

        Public MainVolt() As UShort

        Public GenVolt() As UShort

        Public Current() As UShort

        Public PFM() As UShort

        Public PFG() As UShort

        Public SensorD() As UShort

        Public Pile() As UShort

    End Structure

    ''' <summary>
    ''' Holds the same groups as ReadValue plus SensorR and SensorV, again as unsized UShort arrays.
    ''' </summary>
    Public Structure ReadXishu

        Public MainVolt() As UShort

        Public GenVolt() As UShort

        Public Current() As UShort

        Public PFM() As UShort

        Public PFG() As UShort

        Public SensorR() As UShort

        Public SensorV() As UShort

        Public SensorD() As UShort

        Public Pile() As UShort

    End Structure
    Dim RValue As ReadValue   '读取测量值
    Dim RXishu As ReadXishu   '读取系数
    Private MainsACSystem As UShort
    Private GensACSystem As UShort


    ''' <summary>
    ''' Queues a fixed ten-word block at 35 + Addr_Adjust_9000. Words 0 to 4 are 0, word 5 is 65535
    ''' and words 6 to 9 are 1000.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click


        ' A positive WriteJZData means a block is still pending, so refilling JZDataBuf now would
        ' change it; the click is ignored instead.
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If

        ' ReDim without Preserve drops the old contents and leaves exactly ten elements, indexes 0
        ' to 9.
        ReDim Define_7200N.JZDataBuf(9)
        Define_7200N.JZDataBuf(0) = 0
        Define_7200N.JZDataBuf(1) = 0
        Define_7200N.JZDataBuf(2) = 0
        Define_7200N.JZDataBuf(3) = 0
        Define_7200N.JZDataBuf(4) = 0
        Define_7200N.JZDataBuf(5) = 65535
        Define_7200N.JZDataBuf(6) = 1000
        Define_7200N.JZDataBuf(7) = 1000
        Define_7200N.JZDataBuf(8) = 1000
        Define_7200N.JZDataBuf(9) = 1000
        ' The address is set only after the buffer is complete, because setting it is what marks
        ' the block as queued.
        ComCmd.WriteJZData = 35 + Addr_Adjust_9000
    End Sub

    ''' <summary>
    ''' RadioButton3, 4 and 5 preset NumericUpDown11 to 300, 12 or 5, stepped in tenths.
    ''' </summary>
    Private Sub RadioButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        NumericUpDown11.Value = 300
        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = 0.1D
    End Sub

    Private Sub RadioButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        NumericUpDown11.Value = 12
        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = 0.1D
    End Sub
    Private Sub RadioButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        NumericUpDown11.Value = 5
        NumericUpDown11.DecimalPlaces = 1
        NumericUpDown11.Increment = 0.1D
    End Sub
    ''' <summary>
    ''' RadioButton7, 8 and 9 give the same three presets for NumericUpDown13.
    ''' </summary>
    Private Sub RadioButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        NumericUpDown13.Value = 300
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = 0.1D
    End Sub

    Private Sub RadioButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        NumericUpDown13.Value = 12
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = 0.1D
    End Sub
    Private Sub RadioButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton9.Click
        NumericUpDown13.Value = 5
        NumericUpDown13.DecimalPlaces = 1
        NumericUpDown13.Increment = 0.1D
    End Sub
    ''' <summary>
    ''' Writes one configuration word at 94 + Addr_Config_2000. RadioButton4 gives 1 and
    ''' RadioButton5 gives 2. Any other choice, such as RadioButton3, falls back to the InitValue of
    ''' ConfigList(94).
    ''' </summary>
    Private Sub Button51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button51.Click

        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim Define_7200N.JZDataBuf(0)
        If RadioButton4.Checked Then
            Define_7200N.JZDataBuf(0) = 1
        ElseIf RadioButton5.Checked Then
            Define_7200N.JZDataBuf(0) = 2
        Else
            Define_7200N.JZDataBuf(0) = Define_7200N.BigConfig_2000.ConfigList(94).InitValue

        End If
        ComCmd.WriteJZData = 94 + Addr_Config_2000

    End Sub

    ''' <summary>
    ''' Mirrors Button51_Click for the second group using config item 185. With RadioButton9
    ''' checked, the buffer holds 2 and the address is 185 + Addr_Config_2000.
    ''' </summary>
    Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If ComCmd.WriteJZData > 0 Then
            Exit Sub
        End If
        ReDim Define_7200N.JZDataBuf(0)
        If RadioButton8.Checked Then
            Define_7200N.JZDataBuf(0) = 1
        ElseIf RadioButton9.Checked Then
            Define_7200N.JZDataBuf(0) = 2
        Else
            Define_7200N.JZDataBuf(0) = Define_7200N.BigConfig_2000.ConfigList(185).InitValue
        End If

        ComCmd.WriteJZData = 185 + Addr_Config_2000

    End Sub


End Class
