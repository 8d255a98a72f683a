Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
Public Class Frm_Programmable2

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_Programmable2_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The disable half of this event is ignored; only re-enabling copies data.
        If Me.Enabled = True Then
            ' The direction comes from ReadValueFlag at that moment, so it has to be set before
            ' the form is re-enabled: True refreshes the page, False saves it.
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Programmable2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This saves on every close, whatever the flag, so the BigConfig_2000 slots and
        ' Config_string.传感器5字符串 take the page's final values.
        WriteValue()
    End Sub

    Private Sub Frm_Programmable2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The first fill happens at load, before the page is displayed.
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' The layout is the pressure-sensor layout shifted up by 135 (Frm_Programmable1's
            ' shifted by 44): 51 becomes 186, and the check-box slots 54, 57, 60 and 64 become
            ' 189, 192, 195 and 199. There are only 29 edits here, so the block ends at 218 with
            ' no separate last slot.
            EditConfig_1.CValue = BigConfig_2000.ConfigList(186).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(187).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(188).IndataValue
            ' Ticked only for a stored 1; any other value shows clear and is later written back as
            ' 0.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(189).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_2000.ConfigList(190).IndataValue
            EditConfig_5.CValue = BigConfig_2000.ConfigList(191).IndataValue
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(192).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_2000.ConfigList(193).IndataValue
            EditConfig_7.CValue = BigConfig_2000.ConfigList(194).IndataValue
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(195).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_2000.ConfigList(196).IndataValue
            EditConfig_9.CValue = BigConfig_2000.ConfigList(197).IndataValue
            EditConfig_10.CValue = BigConfig_2000.ConfigList(198).IndataValue
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(199).IndataValue = 1, True, False)
            ' EditConfig_11 to 29 follow contiguously at index n + 189, from 200 to 218.
            EditConfig_11.CValue = BigConfig_2000.ConfigList(200).IndataValue
            EditConfig_12.CValue = BigConfig_2000.ConfigList(201).IndataValue
            EditConfig_13.CValue = BigConfig_2000.ConfigList(202).IndataValue
            EditConfig_14.CValue = BigConfig_2000.ConfigList(203).IndataValue
            EditConfig_15.CValue = BigConfig_2000.ConfigList(204).IndataValue
            EditConfig_16.CValue = BigConfig_2000.ConfigList(205).IndataValue
            EditConfig_17.CValue = BigConfig_2000.ConfigList(206).IndataValue
            EditConfig_18.CValue = BigConfig_2000.ConfigList(207).IndataValue
            EditConfig_19.CValue = BigConfig_2000.ConfigList(208).IndataValue
            EditConfig_20.CValue = BigConfig_2000.ConfigList(209).IndataValue
            EditConfig_21.CValue = BigConfig_2000.ConfigList(210).IndataValue
            EditConfig_22.CValue = BigConfig_2000.ConfigList(211).IndataValue
            EditConfig_23.CValue = BigConfig_2000.ConfigList(212).IndataValue
            EditConfig_24.CValue = BigConfig_2000.ConfigList(213).IndataValue
            EditConfig_25.CValue = BigConfig_2000.ConfigList(214).IndataValue
            EditConfig_26.CValue = BigConfig_2000.ConfigList(215).IndataValue
            EditConfig_27.CValue = BigConfig_2000.ConfigList(216).IndataValue
            EditConfig_28.CValue = BigConfig_2000.ConfigList(217).IndataValue
            EditConfig_29.CValue = BigConfig_2000.ConfigList(218).IndataValue
            ' The empty-string concatenation shows a Nothing value as a blank box instead of
            ' throwing.
            TextBox1.Text = "" & Config_string.传感器5字符串
        Catch ex As Exception
            ' A throw ends the fill at the failing line, leaving later controls and TextBox1 with
            ' stale contents.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' Indices mirror ReadValue one for one; keep the two lists in step when editing
            ' either.
            BigConfig_2000.ConfigList(186).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(187).IndataValue = EditConfig_2.CValue
            BigConfig_2000.ConfigList(188).IndataValue = EditConfig_3.CValue
            ' Each check box stores 1 or 0 through IIf, whose Object result is converted on
            ' assignment.
            BigConfig_2000.ConfigList(189).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(190).IndataValue = EditConfig_4.CValue
            BigConfig_2000.ConfigList(191).IndataValue = EditConfig_5.CValue
            BigConfig_2000.ConfigList(192).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(193).IndataValue = EditConfig_6.CValue
            BigConfig_2000.ConfigList(194).IndataValue = EditConfig_7.CValue
            BigConfig_2000.ConfigList(195).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(196).IndataValue = EditConfig_8.CValue
            BigConfig_2000.ConfigList(197).IndataValue = EditConfig_9.CValue
            BigConfig_2000.ConfigList(198).IndataValue = EditConfig_10.CValue
            BigConfig_2000.ConfigList(199).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(200).IndataValue = EditConfig_11.CValue
            BigConfig_2000.ConfigList(201).IndataValue = EditConfig_12.CValue
            BigConfig_2000.ConfigList(202).IndataValue = EditConfig_13.CValue
            BigConfig_2000.ConfigList(203).IndataValue = EditConfig_14.CValue
            BigConfig_2000.ConfigList(204).IndataValue = EditConfig_15.CValue
            BigConfig_2000.ConfigList(205).IndataValue = EditConfig_16.CValue
            BigConfig_2000.ConfigList(206).IndataValue = EditConfig_17.CValue
            BigConfig_2000.ConfigList(207).IndataValue = EditConfig_18.CValue
            BigConfig_2000.ConfigList(208).IndataValue = EditConfig_19.CValue
            BigConfig_2000.ConfigList(209).IndataValue = EditConfig_20.CValue
            BigConfig_2000.ConfigList(210).IndataValue = EditConfig_21.CValue
            BigConfig_2000.ConfigList(211).IndataValue = EditConfig_22.CValue
            BigConfig_2000.ConfigList(212).IndataValue = EditConfig_23.CValue
            BigConfig_2000.ConfigList(213).IndataValue = EditConfig_24.CValue
            BigConfig_2000.ConfigList(214).IndataValue = EditConfig_25.CValue
            BigConfig_2000.ConfigList(215).IndataValue = EditConfig_26.CValue
            BigConfig_2000.ConfigList(216).IndataValue = EditConfig_27.CValue
            BigConfig_2000.ConfigList(217).IndataValue = EditConfig_28.CValue
            ' This is the last numeric slot the page writes; nothing past 218 is touched.
            BigConfig_2000.ConfigList(218).IndataValue = EditConfig_29.CValue
            ' The text box content is saved unchanged into the string field. It is written last,
            ' so any earlier failure leaves the old string in place.
            Config_string.传感器5字符串 = TextBox1.Text
        Catch ex As Exception
            ' After a failure the table is partly updated: slots before the throwing line hold
            ' page values, the rest keep their old ones.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
