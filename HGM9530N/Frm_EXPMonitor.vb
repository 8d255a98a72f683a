' Shows the live state of a 16-input and 16-output expansion module. On load it writes localized
' default names into the labels, caches them, raises the shared ComCmd_Loc.ReadExpConfig flag and
' starts Timer1; closing the form lowers the flag again. Each tick reads the shared
' BigConfig_EXPInput and BigConfig_EXPOutput lists and the RealTimeByteData buffer. It greys a
' group out and restores its cached names when ComData_Err is set or that group's config entry 0
' is zero. Otherwise it relabels every channel with its configured function and sets its picture
' from one bit of the live data.
Imports NorleNix.Common
Imports NorleNix.SharedFun
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Imports System.Drawing
Imports System.Drawing.Imaging
Public Class Frm_EXPMonitor
    ''' <summary>
    ''' Cached default names of the 16 input labels (indices 0 to 15: Label0 through Label14, then
    ''' Label30), filled once by GetLoadName and written back by InitInputs when the inputs are
    ''' shown as inactive.
    ''' </summary>
    Dim tempStr1(15) As String
    ''' <summary>
    ''' Same cache for the 16 output labels, Label00 and Label15 through Label29, restored by
    ''' InitOutputs.
    ''' </summary>
    Dim tempStr2(15) As String
    ''' <summary>
    ''' Clearing the flag here pairs with setting it in the Load handler, so it is raised only while
    ''' this form is open.
    ''' </summary>
    Private Sub Frm_EXPMonitor_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ComCmd_Loc.ReadExpConfig = False
    End Sub

    Private Sub Frm_EXPModule_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Linguister has to run before GetLoadName, otherwise the cache would hold the designer
        ' texts instead of the localized names that the inactive state shows.
        Linguister()
        ComCmd_Loc.ReadExpConfig = True
        ReadModdataCount = 7
        GetLoadName()
        ' The timer starts last so that its first tick already finds the name cache filled.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Rebuilds the whole display on every tick; labels are rewritten each time, not only when a
    ''' value changes, and no state beyond the name cache is kept between ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' On a communication error both groups go back to the disabled look with cached names, and
        ' nothing from RealTimeByteData is read.
        If ComData_Err = True Then
            InitInputs(0)
            InitOutputs(0)
            Exit Sub
        End If
        ' A zero in input config entry 0 marks the input side as inactive, but the output side is
        ' still evaluated below.
        If BigConfig_EXPInput.ConfigList(0).ModValue = 0 Then
            InitInputs(0)
        Else
            ' Mode 2 only enables Panel2 and Panel4; the labels and pictures are then set channel
            ' by channel.
            InitInputs(2)
            '===========================================================
            SetInputs(1, Label0, 2, 7, PictureBox1, 0)
            ' Each input channel n (1 to 16) uses config entry 2 + 15(n-1) for its function, its
            ' custom name starting 5 entries later, and bit n-1; for input 3 that is entries 32
            ' and 37 and bit 2.
            SetInputs(2, Label1, 17, 22, PictureBox2, 1)
            SetInputs(3, Label2, 32, 37, PictureBox3, 2)
            SetInputs(4, Label3, 47, 52, PictureBox4, 3)
            SetInputs(5, Label4, 62, 67, PictureBox5, 4)
            SetInputs(6, Label5, 77, 82, PictureBox6, 5)
            SetInputs(7, Label6, 92, 97, PictureBox7, 6)
            SetInputs(8, Label7, 107, 112, PictureBox8, 7)
            SetInputs(9, Label8, 122, 127, PictureBox9, 8)
            SetInputs(10, Label9, 137, 142, PictureBox10, 9)
            SetInputs(11, Label10, 152, 157, PictureBox11, 10)
            SetInputs(12, Label11, 167, 172, PictureBox12, 11)
            SetInputs(13, Label12, 182, 187, PictureBox13, 12)
            SetInputs(14, Label13, 197, 202, PictureBox14, 13)
            SetInputs(15, Label14, 212, 217, PictureBox15, 14)
            SetInputs(16, Label30, 227, 232, PictureBox32, 15)
        End If
        ' Unlike the input side, a zero here ends the tick, so the output section is the last
        ' thing evaluated.
        If BigConfig_EXPOutput.ConfigList(0).ModValue = 0 Then '!!输出0，初始化，返回
            InitOutputs(0)
            Exit Sub
        End If
        InitOutputs(2)
        '=====================================================
        SetOutputs(1, Label00, 3, PictureBox16, 0)
        ' Each output channel n uses config entry 1 + 2n and bit n-1, so output 3 reads entry 7
        ' and bit 2; the entries are two apart, unlike the 15-entry stride of the inputs.
        SetOutputs(2, Label15, 5, PictureBox17, 1)
        SetOutputs(3, Label16, 7, PictureBox18, 2)
        SetOutputs(4, Label17, 9, PictureBox19, 3)
        SetOutputs(5, Label18, 11, PictureBox20, 4)
        SetOutputs(6, Label19, 13, PictureBox21, 5)
        SetOutputs(7, Label20, 15, PictureBox22, 6)
        SetOutputs(8, Label21, 17, PictureBox23, 7)
        SetOutputs(9, Label22, 19, PictureBox24, 8)
        SetOutputs(10, Label23, 21, PictureBox25, 9)
        SetOutputs(11, Label24, 23, PictureBox26, 10)
        SetOutputs(12, Label25, 25, PictureBox27, 11)
        SetOutputs(13, Label26, 27, PictureBox28, 12)
        SetOutputs(14, Label27, 29, PictureBox29, 13)
        SetOutputs(15, Label28, 31, PictureBox30, 14)
        SetOutputs(16, Label29, 33, PictureBox31, 15)

    End Sub
    ''' <summary>
    ''' Writes one input row: the label becomes the two-digit channel number, a space and the name
    ''' from GetInputStr, and SetInputPic sets the picture from bit bit1 of RealTimeByteData(107);
    ''' every input passes that same element with its own bit index 0 to 15.
    ''' </summary>
    Private Sub SetInputs(ByVal index As Integer, ByRef lbl As Label, ByVal SetIndex As UInt16, ByVal StrIndex As UInt16, ByRef pic As PictureBox, ByVal bit1 As UInt16)
        ' Format with "00" pads the number, so channel 3 shows as "03 " followed by the name.
        lbl.Text = Format(index, "00") + " " + GetInputStr(SetIndex, StrIndex)
        SetInputPic(RealTimeByteData(107), bit1, pic)
    End Sub
    ''' <summary>
    ''' Returns the display name of one input channel, preferring a custom name and falling back to
    ''' the localized function name.
    ''' </summary>
    Private Function GetInputStr(ByVal SetIndex As UInt16, ByVal StrStartIndex As Integer) As String
        GetInputStr = ""
        ' A custom name is looked up only when this channel's function value is 0;
        ' stringFromConfig reads it from the input list starting at StrStartIndex, with 10 and
        ' True as its other arguments.
        If BigConfig_EXPInput.ConfigList(SetIndex).ModValue = 0 Then
            GetInputStr = stringFromConfig(BigConfig_EXPInput, StrStartIndex, 10, True)
        End If
        '=============================================================
        If GetInputStr = "" Or Len(GetInputStr) = 0 Then
            ' Reached when no custom name applies or the custom name came back empty; the function
            ' value picks the text from the Chinese, Traditional Chinese or English table.
            GetInputStr = GetLanString(BigConfig_EXPInput.ConfigList(SetIndex).ModValue, Input_10_C, Input_10_TW, Input_10_E)
            ' Drops the first three characters of the table text, so a 10-character entry keeps
            ' its last 7. The text must have at least three characters, since Mid raises an
            ' ArgumentException on a negative length.
            GetInputStr = Mid(GetInputStr, 4, Len(GetInputStr) - 3)
        End If
    End Function

    ''' <summary>
    ''' Writes one output row the same way as SetInputs, but the name always comes from the
    ''' localized output tables, and SetOutputPic sets the picture from bit bit1 of
    ''' RealTimeByteData(109).
    ''' </summary>
    Private Sub SetOutputs(ByVal index As Integer, ByRef lbl As Label, ByVal SetIndex As UInt16, ByRef pic As PictureBox, ByVal bit1 As UInt16)
        Dim TempText As String
        TempText = ""
        TempText = GetLanString(BigConfig_EXPOutput.ConfigList(SetIndex).ModValue, _
        Output_10_C, Output_10_TW, Output_10_E)
        ' Output texts lose their first four characters, one more than input texts, so a
        ' 10-character entry keeps its last 6; text shorter than four characters makes Mid raise
        ' an ArgumentException.
        TempText = Mid(TempText, 5, Len(TempText) - 4)
        lbl.Text = Format(index, "00") + " " + TempText
        SetOutputPic(RealTimeByteData(109), bit1, pic)
    End Sub

    ''' <summary>
    ''' Copies the current label texts into tempStr1 and tempStr2 in channel order; the Load handler
    ''' calls it once, right after Linguister.
    ''' </summary>
    Private Sub GetLoadName()
        tempStr1(0) = Label0.Text
        tempStr1(1) = Label1.Text
        tempStr1(2) = Label2.Text
        tempStr1(3) = Label3.Text
        tempStr1(4) = Label4.Text
        tempStr1(5) = Label5.Text
        tempStr1(6) = Label6.Text
        tempStr1(7) = Label7.Text
        tempStr1(8) = Label8.Text
        tempStr1(9) = Label9.Text
        tempStr1(10) = Label10.Text
        tempStr1(11) = Label11.Text
        tempStr1(12) = Label12.Text
        tempStr1(13) = Label13.Text
        tempStr1(14) = Label14.Text
        tempStr1(15) = Label30.Text
        tempStr2(0) = Label00.Text
        tempStr2(1) = Label15.Text
        tempStr2(2) = Label16.Text
        tempStr2(3) = Label17.Text
        tempStr2(4) = Label18.Text
        tempStr2(5) = Label19.Text
        tempStr2(6) = Label20.Text
        tempStr2(7) = Label21.Text
        tempStr2(8) = Label22.Text
        tempStr2(9) = Label23.Text
        tempStr2(10) = Label24.Text
        tempStr2(11) = Label25.Text
        tempStr2(12) = Label26.Text
        tempStr2(13) = Label27.Text
        tempStr2(14) = Label28.Text
        tempStr2(15) = Label29.Text

    End Sub
    ''' <summary>
    ''' Sets how the input group looks. Mode 0 disables Panel2 and Panel4 and resets all 16
    ''' channels, and mode 1 enables only Panel2 and resets channels 9 to 16. Any other value
    ''' enables both panels without touching labels or pictures.
    ''' </summary>
    Private Sub InitInputs(Optional ByVal Index As Integer = 0)
        Dim obj As Object
        Dim obj1 As Object
        If Index = 0 Then '都禁用
            Panel2.Enabled = False
            Panel4.Enabled = False
            Label0.Text = tempStr1(0)
            Label1.Text = tempStr1(1)
            Label2.Text = tempStr1(2)
            Label3.Text = tempStr1(3)
            Label4.Text = tempStr1(4)
            Label5.Text = tempStr1(5)
            Label6.Text = tempStr1(6)
            Label7.Text = tempStr1(7)
            Label8.Text = tempStr1(8)
            Label9.Text = tempStr1(9)
            Label10.Text = tempStr1(10)
            Label11.Text = tempStr1(11)
            Label12.Text = tempStr1(12)
            Label13.Text = tempStr1(13)
            Label14.Text = tempStr1(14)
            Label30.Text = tempStr1(15)
            ' Only controls whose exact type is PictureBox are matched, since the test compares
            ' types with Is rather than TypeOf; each one gets the off switch image.
            For Each obj In Me.Panel2.Controls
                If (obj.GetType Is GetType(PictureBox)) Then
                    DirectCast(obj, PictureBox).Image = My.Resources.Resources.开关_断
                End If
            Next
            For Each obj In Me.Panel4.Controls
                If (obj.GetType Is GetType(PictureBox)) Then
                    DirectCast(obj, PictureBox).Image = My.Resources.Resources.开关_断
                End If
            Next
            '=========================================================
        ElseIf Index = 1 Then
            ' In this mode only the second half is reset: labels 9 to 16 get their cached names
            ' and the pictures in Panel4 show off.
            Panel2.Enabled = True
            Panel4.Enabled = False
            Label8.Text = tempStr1(8)
            Label9.Text = tempStr1(9)
            Label10.Text = tempStr1(10)
            Label11.Text = tempStr1(11)
            Label12.Text = tempStr1(12)
            Label13.Text = tempStr1(13)
            Label14.Text = tempStr1(14)
            Label30.Text = tempStr1(15)
            For Each obj1 In Me.Panel4.Controls
                If (obj1.GetType Is GetType(PictureBox)) Then
                    DirectCast(obj1, PictureBox).Image = My.Resources.Resources.开关_断
                End If
            Next
        Else
            ' Enabling changes no text or image, so callers set each channel afterwards, as the
            ' tick does with SetInputs.
            Panel2.Enabled = True
            Panel4.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Output counterpart of InitInputs for Panel3 and Panel5; it uses the ULight image for
    ''' pictures and also hides every Button in a reset panel.
    ''' </summary>
    Private Sub InitOutputs(Optional ByVal Index As Integer = 0)
        Dim obj As Object
        Dim obj1 As Object
        If Index = 0 Then '都禁用
            Panel3.Enabled = False
            Panel5.Enabled = False
            Label00.Text = tempStr2(0)
            Label15.Text = tempStr2(1)
            Label16.Text = tempStr2(2)
            Label17.Text = tempStr2(3)
            Label18.Text = tempStr2(4)
            Label19.Text = tempStr2(5)
            Label20.Text = tempStr2(6)
            Label21.Text = tempStr2(7)
            Label22.Text = tempStr2(8)
            Label23.Text = tempStr2(9)
            Label24.Text = tempStr2(10)
            Label25.Text = tempStr2(11)
            Label26.Text = tempStr2(12)
            Label27.Text = tempStr2(13)
            Label28.Text = tempStr2(14)
            Label29.Text = tempStr2(15)
            For Each obj In Me.Panel3.Controls
                If (obj.GetType Is GetType(PictureBox)) Then
                    ' Hides the buttons of each reset output channel; the enabling branch does not
                    ' show them again.
                    DirectCast(obj, PictureBox).Image = My.Resources.Resources.ULight
                ElseIf (obj.GetType Is GetType(Button)) Then
                    DirectCast(obj, Button).Visible = False
                End If
            Next
            For Each obj In Me.Panel5.Controls
                If (obj.GetType Is GetType(PictureBox)) Then
                    DirectCast(obj, PictureBox).Image = My.Resources.Resources.ULight
                ElseIf (obj.GetType Is GetType(Button)) Then
                    DirectCast(obj, Button).Visible = False
                End If
            Next
            '=========================================================
        ElseIf Index = 1 Then
            ' Only channels 9 to 16 (Label22 to Label29) and the controls in Panel5 are reset
            ' here, while Panel3 stays enabled.
            Panel3.Enabled = True
            Panel5.Enabled = False
            Label22.Text = tempStr2(8)
            Label23.Text = tempStr2(9)
            Label24.Text = tempStr2(10)
            Label25.Text = tempStr2(11)
            Label26.Text = tempStr2(12)
            Label27.Text = tempStr2(13)
            Label28.Text = tempStr2(14)
            Label29.Text = tempStr2(15)
            For Each obj1 In Me.Panel5.Controls
                If (obj1.GetType Is GetType(PictureBox)) Then
                    DirectCast(obj1, PictureBox).Image = My.Resources.Resources.ULight
                ElseIf (obj1.GetType Is GetType(Button)) Then
                    DirectCast(obj1, Button).Visible = False
                End If
            Next
        Else
            Panel3.Enabled = True
            Panel5.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the group titles and default channel names for the current Language; any value other
    ''' than chinese or TradChinese gets the English texts.
    ''' </summary>
    Private Sub Linguister()
        If (Language = NorleNix.Common._Language.chinese) Then 'Chinese
            Me.GroupBox1.Text = "扩展DIN16(1-16)"
            Me.Label0.Text = "输入口 1"
            Me.Label1.Text = "输入口 2"
            Me.Label2.Text = "输入口 3"
            Me.Label3.Text = "输入口 4"
            Me.Label4.Text = "输入口 5"
            Me.Label5.Text = "输入口 6"
            Me.Label6.Text = "输入口 7"
            Me.Label7.Text = "输入口 8"
            Me.Label8.Text = "输入口 9"
            Me.Label9.Text = "输入口 10"
            Me.Label10.Text = "输入口 11"
            Me.Label11.Text = "输入口 12"
            Me.Label12.Text = "输入口 13"
            Me.Label13.Text = "输入口 14"
            Me.Label14.Text = "输入口 15"
            Me.Label30.Text = "输入口 16"
            Me.GroupBox2.Text = "扩展DOUT16(1-16)"
            Me.Label00.Text = "输出口 1"
            Me.Label15.Text = "输出口 2"
            Me.Label16.Text = "输出口 3"
            Me.Label17.Text = "输出口 4"
            Me.Label18.Text = "输出口 5"
            Me.Label19.Text = "输出口 6"
            Me.Label20.Text = "输出口 7"
            Me.Label21.Text = "输出口 8"
            Me.Label22.Text = "输出口 9"
            Me.Label23.Text = "输出口 10"
            Me.Label24.Text = "输出口 11"
            Me.Label25.Text = "输出口 12"
            Me.Label26.Text = "输出口 13"
            Me.Label27.Text = "输出口 14"
            Me.Label28.Text = "输出口 15"
            Me.Label29.Text = "输出口 16"
        ElseIf (Language = NorleNix.Common._Language.TradChinese) Then ' Traditional Chinese
            Me.GroupBox1.Text = "擴展DIN16(1-16)"
            Me.Label0.Text = "輸入口 1"
            Me.Label1.Text = "輸入口 2"
            Me.Label2.Text = "輸入口 3"
            Me.Label3.Text = "輸入口 4"
            Me.Label4.Text = "輸入口 5"
            Me.Label5.Text = "輸入口 6"
            Me.Label6.Text = "輸入口 7"
            Me.Label7.Text = "輸入口 8"
            Me.Label8.Text = "輸入口 9"
            Me.Label9.Text = "輸入口 10"
            Me.Label10.Text = "輸入口 11"
            Me.Label11.Text = "輸入口 12"
            Me.Label12.Text = "輸入口 13"
            Me.Label13.Text = "輸入口 14"
            Me.Label14.Text = "輸入口 15"
            Me.Label30.Text = "輸入口 16"
            Me.GroupBox2.Text = "擴展DOUT16(1-16)"
            Me.Label00.Text = "輸出口 1"
            Me.Label15.Text = "輸出口 2"
            Me.Label16.Text = "輸出口 3"
            Me.Label17.Text = "輸出口 4"
            Me.Label18.Text = "輸出口 5"
            Me.Label19.Text = "輸出口 6"
            Me.Label20.Text = "輸出口 7"
            Me.Label21.Text = "輸出口 8"
            Me.Label22.Text = "輸出口 9"
            Me.Label23.Text = "輸出口 10"
            Me.Label24.Text = "輸出口 11"
            Me.Label25.Text = "輸出口 12"
            Me.Label26.Text = "輸出口 13"
            Me.Label27.Text = "輸出口 14"
            Me.Label28.Text = "輸出口 15"
            Me.Label29.Text = "輸出口 16"
        Else 'English
            ' When this branch runs, these English names are also what GetLoadName caches and what
            ' the inactive state restores.
            Me.GroupBox1.Text = "Expansion DIN16(1-16)"
            Me.Label0.Text = "Input 1"
            Me.Label1.Text = "Input 2"
            Me.Label2.Text = "Input 3"
            Me.Label3.Text = "Input 4"
            Me.Label4.Text = "Input 5"
            Me.Label5.Text = "Input 6"
            Me.Label6.Text = "Input 7"
            Me.Label7.Text = "Input 8"
            Me.Label8.Text = "Input 9"
            Me.Label9.Text = "Input 10"
            Me.Label10.Text = "Input 11"
            Me.Label11.Text = "Input 12"
            Me.Label12.Text = "Input 13"
            Me.Label13.Text = "Input 14"
            Me.Label14.Text = "Input 15"
            Me.Label30.Text = "Input 16"
            Me.GroupBox2.Text = "Expansion DOUT16(1-16)"
            Me.Label00.Text = "Output 1"
            Me.Label15.Text = "Output 2"
            Me.Label16.Text = "Output 3"
            Me.Label17.Text = "Output 4"
            Me.Label18.Text = "Output 5"
            Me.Label19.Text = "Output 6"
            Me.Label20.Text = "Output 7"
            Me.Label21.Text = "Output 8"
            Me.Label22.Text = "Output 9"
            Me.Label23.Text = "Output 10"
            Me.Label24.Text = "Output 11"
            Me.Label25.Text = "Output 12"
            Me.Label26.Text = "Output 13"
            Me.Label27.Text = "Output 14"
            Me.Label28.Text = "Output 15"
            Me.Label29.Text = "Output 16"
        End If
    End Sub

End Class
