' SensorName and ControlTypeVisible, which Frm_实时1's TmrDisplay_Tick (Frm_实时1.Display.vb) calls, and the commands of its output keys: only
' the HGM9120 page (Frm_实时1_9120.Sensors.vb) held them; the same routines, on this page's own labels and keys.
Partial Class Frm_实时1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the sensor name from ten configuration words of two bytes each. A byte below &amp;HFA
    ''' is a character, and a byte of &amp;HFA or more starts a two-byte index into StrWord,
    ''' OtherStrWord and LabelStrWord. HighB holds such a lead byte when it falls in a word's low
    ''' byte.
    ''' </summary>
    Private Sub SensorName(ByVal str As String)
        Dim ic As Byte = 0
        Dim val As UInt16 = 0
        Dim HighB As UInt16 = 0
        Dim NewPara As UInt16 = 0
        Dim s As String = ""
        '传感器名称
        s = ""
        For ic = 0 To 9
            If (str = "可编程传感器1") Then
                ' Sensor 1's name occupies words 451-460 and sensor 2's name occupies words
                ' 494-503.
                NewPara = ModConfig(451 + ic)
            ElseIf (str = "可编程传感器2") Then
                NewPara = ModConfig(494 + ic)
            End If
            ' Swaps the word's bytes so that its first byte ends up high, e.g. a stored &H05FA
            ' gives val = &HFA05.
            val = (NewPara And &HFF) * 256 + (NewPara >> 8)
            If HighB = 0 Then
                If (val >= &HFA00) Then
                    ' The lead byte and the next byte give an index, e.g. &HFA05 gives 5 and
                    ' &HFB02 gives 258. The index picks from StrWord first, then OtherStrWord,
                    ' then LabelStrWord, with Mid counting from 1; past all three tables two
                    ' spaces are added.
                    NewPara = ((val \ 256) - &HFA) * 256 + (val And &HFF)
                    If (NewPara >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord)) Then
                        s += "  "
                    ElseIf (NewPara >= Len(StrWord) + Len(OtherStrWord)) Then
                        NewPara -= Len(StrWord) + Len(OtherStrWord)
                        s += Mid(LabelStrWord, NewPara + 1, 1)

                    ElseIf (NewPara >= Len(StrWord)) Then
                        NewPara -= Len(StrWord)
                        s += Mid(OtherStrWord, NewPara + 1, 1)
                    Else
                        s += Mid(StrWord, NewPara + 1, 1)
                    End If
                Else
                    ' The plain high byte is appended as a character; the low byte is either a
                    ' character or a lead byte that the next word's high byte completes.
                    s += Chr(val \ 256)
                    If ((val And &HFF) >= &HFA) Then
                        HighB = val And &HFF
                    Else
                        s += Chr(val And &HFF)
                        HighB = 0
                    End If
                End If
            Else
                ' Completes the pending index from HighB and this word's high byte, then treats
                ' the low byte as the other branch does.
                NewPara = ((HighB - &HFA) * 256 + (val >> 8))
                If (NewPara >= Len(StrWord) + Len(OtherStrWord)) Then
                    NewPara -= Len(StrWord) + Len(OtherStrWord)
                    s += Mid(LabelStrWord, NewPara + 1, 1)
                ElseIf (NewPara >= Len(StrWord)) Then
                    NewPara -= Len(StrWord)
                    s += Mid(OtherStrWord, NewPara + 1, 1)
                Else
                    s += Mid(StrWord, NewPara + 1, 1)
                End If
                If ((val And &HFF) >= &HFA) Then
                    HighB = val And &HFF
                Else
                    s += Chr(val And &HFF)
                    HighB = 0
                End If
            End If
        Next
        If str = "可编程传感器1" Then
            ' An empty or all-space name falls back to the fixed caption for the language in
            ' InitValue(1) (0, 2 or 1); any other value leaves the label's text as it was.
            If Len(LTrim(s)) = 0 Then
                If (InitValue(1) = 0) Then
                    Label30.Text = "可编程传感器1"
                ElseIf (InitValue(1) = 2) Then
                    Label30.Text = "可編程傳感器1"
                ElseIf (InitValue(1) = 1) Then
                    Label30.Text = "Configure Sensor 1"
                End If
            Else
                Label30.Text = LTrim(s)
            End If
        ElseIf str = "可编程传感器2" Then
            If Len(LTrim(s)) = 0 Then
                If (InitValue(1) = 0) Then
                    Label31.Text = "可编程传感器2"
                ElseIf (InitValue(1) = 2) Then
                    Label31.Text = "可編程傳感器2"
                ElseIf (InitValue(1) = 1) Then
                    Label31.Text = "Configure Sensor 2"
                End If
            Else
                Label31.Text = LTrim(s)
            End If
        End If
    End Sub

    Private Sub ControlTypeVisible()
        ' GroupBox9 is always shown, while the eight controls below are visible only when
        ' ContorlType is 0.
        GroupBox9.Visible = True

        If ContorlType = 0 Then
            Label123.Visible = True
            Label138.Visible = True
            Label131.Visible = True
            Label139.Visible = True
            Label17.Visible = True
            Label18.Visible = True
            PictureBox30.Visible = True
            PictureBox31.Visible = True


        Else
            Label123.Visible = False
            Label138.Visible = False
            Label131.Visible = False
            Label139.Visible = False
            Label17.Visible = False
            Label18.Visible = False
            PictureBox30.Visible = False
            PictureBox31.Visible = False

        End If
    End Sub

    ' The remote-control buttons of this page send the same commands as on the HGM9120 page
    ' (Multicontrols_Click there): both keys of output n send &H15 + (n - 1), Button1-2 for output 1
    ' up to Button11-12 for output 6, and the second key of each pair clears RemoteContorlFlag first.
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click, Button2.Click, Button3.Click, Button4.Click, Button5.Click, Button6.Click, Button7.Click, Button8.Click, Button9.Click, Button10.Click, Button11.Click, Button12.Click
        Dim abt As System.Windows.Forms.Button = sender
        ' The key number is what follows the six-letter prefix "Button", e.g. 8 for Button8.
        Dim n As Integer = CInt(Mid(abt.Name, 7))
        abt.Cursor = Cursors.Hand
        If n Mod 2 = 0 Then RemoteContorlFlag = 0
        ' Traced: Button7 and Button8 both give (n - 1) \ 2 = 3 and send &H18, and only the even
        ' Button8 clears RemoteContorlFlag.
        ComCmd.RemoteControl = &H15 + (n - 1) \ 2
    End Sub

End Class
