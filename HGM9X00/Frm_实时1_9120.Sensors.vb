' Shows two programmable sensor names, control-type indicators and remote control buttons, and
' keeps Panel1 centred. SensorName reads ten configuration words from ModConfig and rebuilds a
' name from plain bytes and index pairs that point into the combined StrWord, OtherStrWord and
' LabelStrWord tables. It writes the result to Label30 or Label31, falling back to a name chosen
' by InitValue(1). Button clicks only store a command code in ComCmd.RemoteControl, and some also
' clear RemoteContorlFlag. ControlTypeVisible shows or hides indicator controls by ContorlType.
Partial Class Frm_实时1_9120
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label

    ''' <summary>
    ''' Sensor 1 reads ModConfig(451..460) and sensor 2 reads ModConfig(494..503). For any other
    ''' str, NewPara stays 0 and no label is set. HighB carries a marker byte from one word into the
    ''' next.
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
                NewPara = ModConfig(451 + ic)
            ElseIf (str = "可编程传感器2") Then
                NewPara = ModConfig(494 + ic)
            End If
            ' Swaps the two bytes, so the stored word's low byte is handled first; for example
            ' &H4142 becomes &H4241.
            val = (NewPara And &HFF) * 256 + (NewPara >> 8)
            If HighB = 0 Then
                ' A first byte of &HFA or more marks a table index built from the marker offset
                ' and the next byte; for example &HFA05 gives index 5 and &HFB02 gives 258.
                If (val >= &HFA00) Then
                    NewPara = ((val \ 256) - &HFA) * 256 + (val And &HFF)
                    ' The tables are laid end to end, so the index falls into StrWord, then
                    ' OtherStrWord, then LabelStrWord. An index past all three adds two spaces.
                    ' Mid is 1-based, hence the +1.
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
                    s += Chr(val \ 256)
                    ' A marker in the second byte cannot be completed within this word, so it is
                    ' held in HighB and paired with the next word's first byte.
                    If ((val And &HFF) >= &HFA) Then
                        HighB = val And &HFF
                    Else
                        s += Chr(val And &HFF)
                        HighB = 0
                    End If
                End If
            Else
                ' Completes the index using the marker held from the previous word and this word's
                ' first byte.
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
            ' A name that is blank after trimming leading spaces falls back to a default chosen by
            ' InitValue(1): 0 gives simplified Chinese, 2 traditional Chinese, 1 English. Any
            ' other value leaves the label as it was.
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

    ''' <summary>
    ''' GroupBox9 is always shown. The eight labels and pictures are visible only when ContorlType
    ''' is 0.
    ''' </summary>
    Private Sub ControlTypeVisible()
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

    ''' <summary>
    ''' Button1 and Button2 both send &amp;H15, and Button3 and Button4 both send &amp;H16. The
    ''' even-numbered button of each pair also clears RemoteContorlFlag. The clicked button's cursor
    ''' becomes a hand.
    ''' </summary>
    Private Sub Multicontrols_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button1.Click, Button4.Click, Button3.Click
        Dim abt As System.Windows.Forms.Button = sender
        abt.Cursor = Cursors.Hand
        Select Case abt.Name
            Case "Button1"
                ComCmd.RemoteControl = &H15
            Case "Button2"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H15
            Case "Button3"
                ComCmd.RemoteControl = &H16

            Case "Button4"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H16
            Case "Button5"
                ComCmd.RemoteControl = &H17
            Case "Button6"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H17
            Case "Button7"
                ComCmd.RemoteControl = &H18
            Case "Button8"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H18
            Case "Button9"
                ComCmd.RemoteControl = &H19
            Case "Button10"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H19
            Case "Button11"
                ComCmd.RemoteControl = &H1A
            Case "Button12"
                RemoteContorlFlag = 0
                ComCmd.RemoteControl = &H1A

        End Select


    End Sub

    ''' <summary>
    ''' Centres Panel1 horizontally; for example a form width of 1000 and a panel width of 800 give
    ''' Left 100. When the form is not wider than the panel, the panel stays at 10.
    ''' </summary>
    Private Sub Frm_实时1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Me.Width > Panel1.Width Then
            Panel1.Left = (Me.Width - Panel1.Width) / 2
        Else
            Panel1.Left = 10
        End If
    End Sub
End Class
