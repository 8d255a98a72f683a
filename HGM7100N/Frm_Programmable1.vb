Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
Public Class Frm_Programmable1

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Programmable1_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only a change to enabled triggers a copy; the disable half of the same event is ignored.
        If Me.Enabled = True Then
            ' ReadValueFlag must be set before re-enabling. True reloads the page, including
            ' TextBox1, from the shared data; False stores the page into it.
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Programmable1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always saves the page, so both the BigConfig_2000 slots and
        ' Config_string.传感器4字符串 take the values shown at close.
        WriteValue()
    End Sub

    Private Sub Frm_Programmable1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load gives the first fill; later refreshes come only through the enabled handler.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' The layout is the one Frm_PressureSensor uses, shifted up by 91: its 51 becomes 142,
            ' its last slot 94 becomes 185, and its check-box slots 54, 57, 60 and 64 become 145,
            ' 148, 151 and 155.
            EditConfig_1.CValue = BigConfig_2000.ConfigList(142).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(143).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(144).IndataValue
            ' A box is ticked only when the stored value equals 1; 0, 2 or anything else shows
            ' unticked, and the next write stores 0.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(145).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_2000.ConfigList(146).IndataValue
            EditConfig_5.CValue = BigConfig_2000.ConfigList(147).IndataValue
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(148).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_2000.ConfigList(149).IndataValue
            EditConfig_7.CValue = BigConfig_2000.ConfigList(150).IndataValue
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(151).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_2000.ConfigList(152).IndataValue
            EditConfig_9.CValue = BigConfig_2000.ConfigList(153).IndataValue
            EditConfig_10.CValue = BigConfig_2000.ConfigList(154).IndataValue
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(155).IndataValue = 1, True, False)
            ' EditConfig_11 to 29 run contiguously at index n + 145, from 156 up to 174.
            EditConfig_11.CValue = BigConfig_2000.ConfigList(156).IndataValue
            EditConfig_12.CValue = BigConfig_2000.ConfigList(157).IndataValue
            EditConfig_13.CValue = BigConfig_2000.ConfigList(158).IndataValue
            EditConfig_14.CValue = BigConfig_2000.ConfigList(159).IndataValue
            EditConfig_15.CValue = BigConfig_2000.ConfigList(160).IndataValue
            EditConfig_16.CValue = BigConfig_2000.ConfigList(161).IndataValue
            EditConfig_17.CValue = BigConfig_2000.ConfigList(162).IndataValue
            EditConfig_18.CValue = BigConfig_2000.ConfigList(163).IndataValue
            EditConfig_19.CValue = BigConfig_2000.ConfigList(164).IndataValue
            EditConfig_20.CValue = BigConfig_2000.ConfigList(165).IndataValue
            EditConfig_21.CValue = BigConfig_2000.ConfigList(166).IndataValue
            EditConfig_22.CValue = BigConfig_2000.ConfigList(167).IndataValue
            EditConfig_23.CValue = BigConfig_2000.ConfigList(168).IndataValue
            EditConfig_24.CValue = BigConfig_2000.ConfigList(169).IndataValue
            EditConfig_25.CValue = BigConfig_2000.ConfigList(170).IndataValue
            EditConfig_26.CValue = BigConfig_2000.ConfigList(171).IndataValue
            EditConfig_27.CValue = BigConfig_2000.ConfigList(172).IndataValue
            EditConfig_28.CValue = BigConfig_2000.ConfigList(173).IndataValue
            EditConfig_29.CValue = BigConfig_2000.ConfigList(174).IndataValue
            ' As on the pressure-sensor page, the last edit skips ahead, here to 185, so 175 to
            ' 184 are not touched by this page.
            EditConfig_30.CValue = BigConfig_2000.ConfigList(185).IndataValue
            ' Concatenating with "" turns a Nothing string into an empty one, so the text box
            ' shows blank rather than failing when no text has been set.
            TextBox1.Text = "" & Config_string.传感器4字符串
        Catch ex As Exception
            ' Anything that throws above ends the fill, so TextBox1 and the controls after the
            ' failing line keep their previous contents.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' The write order and indices mirror ReadValue one for one; a change to one list must
            ' be made in the other too.
            BigConfig_2000.ConfigList(142).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(143).IndataValue = EditConfig_2.CValue
            BigConfig_2000.ConfigList(144).IndataValue = EditConfig_3.CValue
            ' Check boxes write 1 or 0 only, via IIf's Object result converted on assignment.
            BigConfig_2000.ConfigList(145).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(146).IndataValue = EditConfig_4.CValue
            BigConfig_2000.ConfigList(147).IndataValue = EditConfig_5.CValue
            BigConfig_2000.ConfigList(148).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(149).IndataValue = EditConfig_6.CValue
            BigConfig_2000.ConfigList(150).IndataValue = EditConfig_7.CValue
            BigConfig_2000.ConfigList(151).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(152).IndataValue = EditConfig_8.CValue
            BigConfig_2000.ConfigList(153).IndataValue = EditConfig_9.CValue
            BigConfig_2000.ConfigList(154).IndataValue = EditConfig_10.CValue
            BigConfig_2000.ConfigList(155).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(156).IndataValue = EditConfig_11.CValue
            BigConfig_2000.ConfigList(157).IndataValue = EditConfig_12.CValue
            BigConfig_2000.ConfigList(158).IndataValue = EditConfig_13.CValue
            BigConfig_2000.ConfigList(159).IndataValue = EditConfig_14.CValue
            BigConfig_2000.ConfigList(160).IndataValue = EditConfig_15.CValue
            BigConfig_2000.ConfigList(161).IndataValue = EditConfig_16.CValue
            BigConfig_2000.ConfigList(162).IndataValue = EditConfig_17.CValue
            BigConfig_2000.ConfigList(163).IndataValue = EditConfig_18.CValue
            BigConfig_2000.ConfigList(164).IndataValue = EditConfig_19.CValue
            BigConfig_2000.ConfigList(165).IndataValue = EditConfig_20.CValue
            BigConfig_2000.ConfigList(166).IndataValue = EditConfig_21.CValue
            BigConfig_2000.ConfigList(167).IndataValue = EditConfig_22.CValue
            BigConfig_2000.ConfigList(168).IndataValue = EditConfig_23.CValue
            BigConfig_2000.ConfigList(169).IndataValue = EditConfig_24.CValue
            BigConfig_2000.ConfigList(170).IndataValue = EditConfig_25.CValue
            BigConfig_2000.ConfigList(171).IndataValue = EditConfig_26.CValue
            BigConfig_2000.ConfigList(172).IndataValue = EditConfig_27.CValue
            BigConfig_2000.ConfigList(173).IndataValue = EditConfig_28.CValue
            BigConfig_2000.ConfigList(174).IndataValue = EditConfig_29.CValue
            ' This matches the read of 185; slots 175 to 184 are left as they are.
            BigConfig_2000.ConfigList(185).IndataValue = EditConfig_30.CValue
            ' The text is stored as typed, with no trimming or length check, into a field kept
            ' apart from the BigConfig_2000 table. Because it is the last step, a throw on any
            ' earlier line skips it.
            Config_string.传感器4字符串 = TextBox1.Text
        Catch ex As Exception
            ' A failure leaves earlier slots written and later ones, including the text field,
            ' unchanged.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
