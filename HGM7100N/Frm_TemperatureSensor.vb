Imports NorleNix.Common

' Plain page of the HGM7100N and HGM7200N trees (HGM7200N builds this file): each control is bound both ways to one parameter of
' the block named in Mod_Enum_7100N or Mod_Enum_7200N (caption = parameter name there).
Public Class Frm_TemperatureSensor

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_TemperatureSensor_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' EnabledChanged also fires when the form is disabled. This test makes that transition do
        ' nothing, so only re-enabling syncs the controls with BigConfig_2000.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                ' When the flag is false, the table is refreshed from the controls instead, so
                ' values typed here reach BigConfig_2000 without the form having to close.
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always pushes the controls into BigConfig_2000, whatever ReadValueFlag holds, so
    ''' edits made since the last sync are kept in the table.
    ''' </summary>
    Private Sub Frm_TemperatureSensor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_TemperatureSensor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loading fills the controls from the table first, so a later WriteValue, on re-enable or
        ' on close, writes back the loaded values rather than the controls' designer defaults.
        ReadValue()
    End Sub

    ''' <summary>
    ''' Copies 41 slots into controls: slots 0 to 32 and 43 to 50, in index order. Six of them are
    ''' shown as check boxes, and the other 35 go to EditConfig_1 through EditConfig_35 in turn.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' EditConfig_1 to EditConfig_3 take slots 0 to 2 directly. From slot 3 on, check boxes
            ' sit between the edit fields, so EditConfig_n no longer matches slot n-1. For
            ' example, EditConfig_4 takes slot 4 and EditConfig_30 takes slot 44.
            EditConfig_1.CValue = BigConfig_2000.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_2000.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_2000.ConfigList(2).IndataValue
            ' A check box is ticked only when its slot holds exactly 1. Any other value, such as
            ' 2, shows unticked, and the next WriteValue then stores 0 in that slot.
            CheckBox1.Checked = IIf(BigConfig_2000.ConfigList(3).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_2000.ConfigList(4).IndataValue
            EditConfig_5.CValue = BigConfig_2000.ConfigList(5).IndataValue
            CheckBox2.Checked = IIf(BigConfig_2000.ConfigList(6).IndataValue = 1, True, False)
            EditConfig_6.CValue = BigConfig_2000.ConfigList(7).IndataValue
            EditConfig_7.CValue = BigConfig_2000.ConfigList(8).IndataValue
            CheckBox3.Checked = IIf(BigConfig_2000.ConfigList(9).IndataValue = 1, True, False)
            EditConfig_8.CValue = BigConfig_2000.ConfigList(10).IndataValue
            EditConfig_9.CValue = BigConfig_2000.ConfigList(11).IndataValue
            EditConfig_10.CValue = BigConfig_2000.ConfigList(12).IndataValue
            CheckBox4.Checked = IIf(BigConfig_2000.ConfigList(13).IndataValue = 1, True, False)
            EditConfig_11.CValue = BigConfig_2000.ConfigList(14).IndataValue
            EditConfig_12.CValue = BigConfig_2000.ConfigList(15).IndataValue
            EditConfig_13.CValue = BigConfig_2000.ConfigList(16).IndataValue
            EditConfig_14.CValue = BigConfig_2000.ConfigList(17).IndataValue
            EditConfig_15.CValue = BigConfig_2000.ConfigList(18).IndataValue
            EditConfig_16.CValue = BigConfig_2000.ConfigList(19).IndataValue
            EditConfig_17.CValue = BigConfig_2000.ConfigList(20).IndataValue
            EditConfig_18.CValue = BigConfig_2000.ConfigList(21).IndataValue
            EditConfig_19.CValue = BigConfig_2000.ConfigList(22).IndataValue
            EditConfig_20.CValue = BigConfig_2000.ConfigList(23).IndataValue
            EditConfig_21.CValue = BigConfig_2000.ConfigList(24).IndataValue
            EditConfig_22.CValue = BigConfig_2000.ConfigList(25).IndataValue
            EditConfig_23.CValue = BigConfig_2000.ConfigList(26).IndataValue
            EditConfig_24.CValue = BigConfig_2000.ConfigList(27).IndataValue
            EditConfig_25.CValue = BigConfig_2000.ConfigList(28).IndataValue
            EditConfig_26.CValue = BigConfig_2000.ConfigList(29).IndataValue
            EditConfig_27.CValue = BigConfig_2000.ConfigList(30).IndataValue
            EditConfig_28.CValue = BigConfig_2000.ConfigList(31).IndataValue
            EditConfig_29.CValue = BigConfig_2000.ConfigList(32).IndataValue
            ' Slots 33 to 42 are neither read nor written by this form, so whatever they hold is
            ' left as it is. WriteValue skips the same range.
            CheckBox5.Checked = IIf(BigConfig_2000.ConfigList(43).IndataValue = 1, True, False)
            EditConfig_30.CValue = BigConfig_2000.ConfigList(44).IndataValue
            EditConfig_31.CValue = BigConfig_2000.ConfigList(45).IndataValue
            EditConfig_32.CValue = BigConfig_2000.ConfigList(46).IndataValue
            CheckBox6.Checked = IIf(BigConfig_2000.ConfigList(47).IndataValue = 1, True, False)
            EditConfig_33.CValue = BigConfig_2000.ConfigList(48).IndataValue
            EditConfig_34.CValue = BigConfig_2000.ConfigList(49).IndataValue
            EditConfig_35.CValue = BigConfig_2000.ConfigList(50).IndataValue
        Catch ex As Exception
            ' An exception stops the copy at the failing line. Controls already set keep their new
            ' values, and the rest keep their old ones. The message names the form by its caption.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' This must use the same slot-to-control pairs as ReadValue. If one side changes alone, a read
    ''' followed by a write moves values into other parameters.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_2000.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_2000.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_2000.ConfigList(2).IndataValue = EditConfig_3.CValue
            ' The check box state is stored as 1 or 0, the encoding that ReadValue tests for.
            BigConfig_2000.ConfigList(3).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(4).IndataValue = EditConfig_4.CValue
            BigConfig_2000.ConfigList(5).IndataValue = EditConfig_5.CValue
            BigConfig_2000.ConfigList(6).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(7).IndataValue = EditConfig_6.CValue
            BigConfig_2000.ConfigList(8).IndataValue = EditConfig_7.CValue
            BigConfig_2000.ConfigList(9).IndataValue = IIf(CheckBox3.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(10).IndataValue = EditConfig_8.CValue
            BigConfig_2000.ConfigList(11).IndataValue = EditConfig_9.CValue
            BigConfig_2000.ConfigList(12).IndataValue = EditConfig_10.CValue
            BigConfig_2000.ConfigList(13).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(14).IndataValue = EditConfig_11.CValue
            BigConfig_2000.ConfigList(15).IndataValue = EditConfig_12.CValue
            BigConfig_2000.ConfigList(16).IndataValue = EditConfig_13.CValue
            BigConfig_2000.ConfigList(17).IndataValue = EditConfig_14.CValue
            BigConfig_2000.ConfigList(18).IndataValue = EditConfig_15.CValue
            BigConfig_2000.ConfigList(19).IndataValue = EditConfig_16.CValue
            BigConfig_2000.ConfigList(20).IndataValue = EditConfig_17.CValue
            BigConfig_2000.ConfigList(21).IndataValue = EditConfig_18.CValue
            BigConfig_2000.ConfigList(22).IndataValue = EditConfig_19.CValue
            BigConfig_2000.ConfigList(23).IndataValue = EditConfig_20.CValue
            BigConfig_2000.ConfigList(24).IndataValue = EditConfig_21.CValue
            BigConfig_2000.ConfigList(25).IndataValue = EditConfig_22.CValue
            BigConfig_2000.ConfigList(26).IndataValue = EditConfig_23.CValue
            BigConfig_2000.ConfigList(27).IndataValue = EditConfig_24.CValue
            BigConfig_2000.ConfigList(28).IndataValue = EditConfig_25.CValue
            BigConfig_2000.ConfigList(29).IndataValue = EditConfig_26.CValue
            BigConfig_2000.ConfigList(30).IndataValue = EditConfig_27.CValue
            BigConfig_2000.ConfigList(31).IndataValue = EditConfig_28.CValue
            BigConfig_2000.ConfigList(32).IndataValue = EditConfig_29.CValue
            ' Slot 43 follows slot 32 directly, matching the gap in ReadValue.
            BigConfig_2000.ConfigList(43).IndataValue = IIf(CheckBox5.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(44).IndataValue = EditConfig_30.CValue
            BigConfig_2000.ConfigList(45).IndataValue = EditConfig_31.CValue
            BigConfig_2000.ConfigList(46).IndataValue = EditConfig_32.CValue
            BigConfig_2000.ConfigList(47).IndataValue = IIf(CheckBox6.Checked = True, 1, 0)
            BigConfig_2000.ConfigList(48).IndataValue = EditConfig_33.CValue
            BigConfig_2000.ConfigList(49).IndataValue = EditConfig_34.CValue
            BigConfig_2000.ConfigList(50).IndataValue = EditConfig_35.CValue
        Catch ex As Exception
            ' A failure here leaves the table half updated. Slots before the failing line hold the
            ' new control values, and later slots hold the old ones.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
