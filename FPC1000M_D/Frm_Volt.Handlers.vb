' Keeps the display text of setting fields on a voltage and frequency settings form in step with
' their values, and enables or disables panels to match check boxes. Four base fields each feed a
' group of percentage fields: EditConfig_3 and EditConfig_36 give volts, and EditConfig_12 and
' EditConfig_26 give hertz. Each percentage field's CView shows the percentage followed by the
' absolute value it implies. A percentage field's handler refreshes only its own text, while a
' base field's handler refreshes its whole group, because each text depends on both values.
Partial Public Class Frm_Volt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the volt base changes. Every percentage field in its group must be re-rendered
    ''' here, because their own handlers fire only when their own percentage changes, so without
    ''' this the shown volts would keep the old base.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_3.CValueChange
        ' CLng rounds the product to a whole volt using banker's rounding, e.g. base 220 at 110%
        ' gives 242 and shows "110%(242V)", while an exact half such as 2.5 goes to the even 2; a
        ' result outside the Long range raises OverflowException.
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_4.CValue / 100) & "V)"
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_5.CValue / 100) & "V)"
        EditConfig_6.CView = EditConfig_6.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_6.CValue / 100) & "V)"
        EditConfig_7.CView = EditConfig_7.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_7.CValue / 100) & "V)"
        EditConfig_19.CView = EditConfig_19.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_19.CValue / 100) & "V)"
        EditConfig_18.CView = EditConfig_18.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_18.CValue / 100) & "V)"
        EditConfig_17.CView = EditConfig_17.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_17.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        ' Same formula as this field's line in the base handler; a change to the text format must
        ' be made in both places so the text looks the same whichever value changed last.
        EditConfig_4.CView = EditConfig_4.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_4.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = EditConfig_5.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_5.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_7_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_7.CValueChange
        EditConfig_7.CView = EditConfig_7.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_7.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_6_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_6.CValueChange
        EditConfig_6.CView = EditConfig_6.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_6.CValue / 100) & "V)"
    End Sub
    ''' <summary>
    ''' Frequency counterpart of the volt base handler, re-rendering the four hertz fields of this
    ''' group whenever the base changes.
    ''' </summary>
    Private Sub EditConfig_12_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_12.CValueChange
        ' The base is divided by 10 before the percentage is applied, so it is held in tenths of a
        ' hertz: base 500 at 102% gives 500*102/10/100 = 51 and shows "102%(51Hz)"; "0.#" keeps at
        ' most one decimal and drops a trailing zero, so 50.399 shows as 50.4.
        EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format((EditConfig_12.CValue * EditConfig_8.CValue / 10) / 100, "0.#") & "Hz)"
        EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format((EditConfig_12.CValue * EditConfig_9.CValue / 10) / 100, "0.#") & "Hz)"
        EditConfig_10.CView = EditConfig_10.CValue & "%(" & Format((EditConfig_12.CValue * EditConfig_10.CValue / 10) / 100, "0.#") & "Hz)"
        EditConfig_11.CView = EditConfig_11.CValue & "%(" & Format((EditConfig_12.CValue * EditConfig_11.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_9_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_9.CValueChange
        ' Reads the current EditConfig_12 base, so a later base change is picked up only through
        ' the base handler, not here.
        EditConfig_9.CView = EditConfig_9.CValue & "%(" & Format((EditConfig_12.CValue * EditConfig_9.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_8_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_8.CValueChange
        EditConfig_8.CView = EditConfig_8.CValue & "%(" & Format((EditConfig_12.CValue * EditConfig_8.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_11_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_11.CValueChange
        EditConfig_11.CView = EditConfig_11.CValue & "%(" & Format((EditConfig_12.CValue * EditConfig_11.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_10_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        EditConfig_10.CView = EditConfig_10.CValue & "%(" & Format((EditConfig_12.CValue * EditConfig_10.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub
    'VIN
    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        ' A disabled panel also disables the controls it contains, so clearing the box blocks
        ' editing of that whole group without changing its values.
        Panel9.Enabled = CheckBox13.Checked
    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        ' Same check box to panel pairing as above, here for Panel10.
        Panel10.Enabled = CheckBox15.Checked
    End Sub

    Private Sub EditConfig_19_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_19.CValueChange
        ' Belongs to the EditConfig_3 volt group, whose base handler also refreshes this text.
        EditConfig_19.CView = EditConfig_19.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_19.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_18_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_18.CValueChange
        EditConfig_18.CView = EditConfig_18.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_18.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_17_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs)
        EditConfig_17.CView = EditConfig_17.CValue & "%(" & CLng(EditConfig_3.CValue * EditConfig_17.CValue / 100) & "V)"
    End Sub

    Private Sub CheckBox31_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox31.CheckedChanged
        ' Panel21 follows CheckBox31, as with the other check box and panel pairs.
        Panel21.Enabled = CheckBox31.Checked
    End Sub
    'VDDL_A
    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        ' The settings inside Panel14 can be edited only while CheckBox18 is checked.
        Panel14.Enabled = CheckBox18.Checked
    End Sub
    'VDDL_B
    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        ' Panel15 follows CheckBox19 in the same way.
        Panel15.Enabled = CheckBox19.Checked
    End Sub
    'VDDIO
    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        ' Panel16 follows CheckBox20 in the same way.
        Panel16.Enabled = CheckBox20.Checked
    End Sub

    ''' <summary>
    ''' Second volt group: EditConfig_36 is the base for fields 35, 34, 25 and 24, with the same
    ''' CLng rounding as the EditConfig_3 group, e.g. base 12 at 105% is 12.6, shown as "105%(13V)".
    ''' </summary>
    Private Sub EditConfig_36_CValueChange_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_36.CValueChange
        EditConfig_35.CView = EditConfig_35.CValue & "%(" & CLng(EditConfig_36.CValue * EditConfig_35.CValue / 100) & "V)"
        EditConfig_34.CView = EditConfig_34.CValue & "%(" & CLng(EditConfig_36.CValue * EditConfig_34.CValue / 100) & "V)"
        EditConfig_25.CView = EditConfig_25.CValue & "%(" & CLng(EditConfig_36.CValue * EditConfig_25.CValue / 100) & "V)"
        EditConfig_24.CView = EditConfig_24.CValue & "%(" & CLng(EditConfig_36.CValue * EditConfig_24.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_35_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_35.CValueChange
        ' Uses EditConfig_36's current value, so this text is correct only relative to the base as
        ' it stands now.
        EditConfig_35.CView = EditConfig_35.CValue & "%(" & CLng(EditConfig_36.CValue * EditConfig_35.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_34_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_34.CValueChange
        EditConfig_34.CView = EditConfig_34.CValue & "%(" & CLng(EditConfig_36.CValue * EditConfig_34.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_25_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_25.CValueChange
        EditConfig_25.CView = EditConfig_25.CValue & "%(" & CLng(EditConfig_36.CValue * EditConfig_25.CValue / 100) & "V)"
    End Sub

    Private Sub EditConfig_24_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_24.CValueChange
        EditConfig_24.CView = EditConfig_24.CValue & "%(" & CLng(EditConfig_36.CValue * EditConfig_24.CValue / 100) & "V)"
    End Sub
    ''' <summary>
    ''' Second hertz group: EditConfig_26 is the base for 29, 28, 30 and 27, with the same tenths
    ''' scaling, e.g. base 600 at 98% gives 58.8 and shows "98%(58.8Hz)".
    ''' </summary>
    Private Sub EditConfig_26_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_26.CValueChange
        EditConfig_29.CView = EditConfig_29.CValue & "%(" & Format((EditConfig_26.CValue * EditConfig_29.CValue / 10) / 100, "0.#") & "Hz)"
        EditConfig_28.CView = EditConfig_28.CValue & "%(" & Format((EditConfig_26.CValue * EditConfig_28.CValue / 10) / 100, "0.#") & "Hz)"
        EditConfig_30.CView = EditConfig_30.CValue & "%(" & Format((EditConfig_26.CValue * EditConfig_30.CValue / 10) / 100, "0.#") & "Hz)"
        EditConfig_27.CView = EditConfig_27.CValue & "%(" & Format((EditConfig_26.CValue * EditConfig_27.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_29_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_29.CValueChange
        ' Only this field's text is updated; the other three in the group keep theirs until their
        ' own value or the base changes.
        EditConfig_29.CView = EditConfig_29.CValue & "%(" & Format((EditConfig_26.CValue * EditConfig_29.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_28_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_28.CValueChange
        EditConfig_28.CView = EditConfig_28.CValue & "%(" & Format((EditConfig_26.CValue * EditConfig_28.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_30_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_30.CValueChange
        EditConfig_30.CView = EditConfig_30.CValue & "%(" & Format((EditConfig_26.CValue * EditConfig_30.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub

    Private Sub EditConfig_27_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_27.CValueChange
        ' Same formula as this field's line in the EditConfig_26 handler; the two must stay in
        ' step.
        EditConfig_27.CView = EditConfig_27.CValue & "%(" & Format((EditConfig_26.CValue * EditConfig_27.CValue / 10) / 100, "0.#") & "Hz)"
    End Sub
End Class
