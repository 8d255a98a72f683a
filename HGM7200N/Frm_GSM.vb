Imports NorleNix.Common

' Plain page of the HGM7200N tree: each control is bound both ways to one parameter of
' the SGE02-4G block BigConfig_GSM_1700 (words 0-37; the site text is Config_string.GSM站点信息).
' Button1 opens the GSM detail dialog (Frm_GSMDetail1).
Public Class Frm_GSM
    ''' <summary>
    ''' Button1 is created in code rather than by the designer, so it has no position until
    ''' Frm_GSM_Shown adds it to FlowLayoutPanel1. WithEvents lets the Handles clause on
    ''' Button1_Click bind to it, and AutoSize sizes it to fit its short caption.
    ''' </summary>
    Friend WithEvents Button1 As New System.Windows.Forms.Button With {.Text = "...", .AutoSize = True}

    ''' <summary>
    ''' Runs each time the form is re-enabled. ReadValueFlag picks the direction: reload the
    ''' controls from the shared table, or push the controls into it.
    ''' </summary>
    Private Sub Frm_GSM_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled moves data, and disabling the form does nothing. When
        ' ReadValueFlag is False, re-enabling writes the current control values over whatever the
        ' shared table held by then.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always writes back, whatever ReadValueFlag holds, so edits made on this page are
    ''' kept in the shared table after the form goes away.
    ''' </summary>
    Private Sub Frm_GSM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Load fills the controls once before they are first drawn. Later reloads come only through
    ''' Frm_GSM_EnabledChanged.
    ''' </summary>
    Private Sub Frm_GSM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' One Try covers all 39 assignments. If one fails, for example because ConfigList has
        ' fewer than 38 entries and index 37 is out of range, the rest are skipped. Controls past
        ' that point keep their earlier values.
        Try
            ' Concatenating with "" converts the value to a String, so a Nothing value shows as an
            ' empty box.
            TextBox1.Text = "" & Config_string.GSM站点信息
            ' Each control number is one greater than its list index, so EditConfig_1 holds word 0
            ' and EditConfig_38 holds word 37. WriteValue uses the same pairing, and both lists
            ' must change together or values will shift between parameters.
            EditConfig_1.CValue = BigConfig_GSM_1700.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_GSM_1700.ConfigList(1).IndataValue
            EditConfig_3.CValue = BigConfig_GSM_1700.ConfigList(2).IndataValue
            EditConfig_4.CValue = BigConfig_GSM_1700.ConfigList(3).IndataValue
            EditConfig_5.CValue = BigConfig_GSM_1700.ConfigList(4).IndataValue
            EditConfig_6.CValue = BigConfig_GSM_1700.ConfigList(5).IndataValue
            EditConfig_7.CValue = BigConfig_GSM_1700.ConfigList(6).IndataValue
            EditConfig_8.CValue = BigConfig_GSM_1700.ConfigList(7).IndataValue
            EditConfig_9.CValue = BigConfig_GSM_1700.ConfigList(8).IndataValue
            EditConfig_10.CValue = BigConfig_GSM_1700.ConfigList(9).IndataValue
            EditConfig_11.CValue = BigConfig_GSM_1700.ConfigList(10).IndataValue
            EditConfig_12.CValue = BigConfig_GSM_1700.ConfigList(11).IndataValue
            EditConfig_13.CValue = BigConfig_GSM_1700.ConfigList(12).IndataValue
            EditConfig_14.CValue = BigConfig_GSM_1700.ConfigList(13).IndataValue
            EditConfig_15.CValue = BigConfig_GSM_1700.ConfigList(14).IndataValue
            EditConfig_16.CValue = BigConfig_GSM_1700.ConfigList(15).IndataValue
            EditConfig_17.CValue = BigConfig_GSM_1700.ConfigList(16).IndataValue
            EditConfig_18.CValue = BigConfig_GSM_1700.ConfigList(17).IndataValue
            EditConfig_19.CValue = BigConfig_GSM_1700.ConfigList(18).IndataValue
            EditConfig_20.CValue = BigConfig_GSM_1700.ConfigList(19).IndataValue
            EditConfig_21.CValue = BigConfig_GSM_1700.ConfigList(20).IndataValue
            EditConfig_22.CValue = BigConfig_GSM_1700.ConfigList(21).IndataValue
            EditConfig_23.CValue = BigConfig_GSM_1700.ConfigList(22).IndataValue
            EditConfig_24.CValue = BigConfig_GSM_1700.ConfigList(23).IndataValue
            EditConfig_25.CValue = BigConfig_GSM_1700.ConfigList(24).IndataValue
            EditConfig_26.CValue = BigConfig_GSM_1700.ConfigList(25).IndataValue
            EditConfig_27.CValue = BigConfig_GSM_1700.ConfigList(26).IndataValue
            EditConfig_28.CValue = BigConfig_GSM_1700.ConfigList(27).IndataValue
            EditConfig_29.CValue = BigConfig_GSM_1700.ConfigList(28).IndataValue
            EditConfig_30.CValue = BigConfig_GSM_1700.ConfigList(29).IndataValue
            EditConfig_31.CValue = BigConfig_GSM_1700.ConfigList(30).IndataValue
            EditConfig_32.CValue = BigConfig_GSM_1700.ConfigList(31).IndataValue
            EditConfig_33.CValue = BigConfig_GSM_1700.ConfigList(32).IndataValue
            EditConfig_34.CValue = BigConfig_GSM_1700.ConfigList(33).IndataValue
            EditConfig_35.CValue = BigConfig_GSM_1700.ConfigList(34).IndataValue
            EditConfig_36.CValue = BigConfig_GSM_1700.ConfigList(35).IndataValue
            EditConfig_37.CValue = BigConfig_GSM_1700.ConfigList(36).IndataValue
            EditConfig_38.CValue = BigConfig_GSM_1700.ConfigList(37).IndataValue
        Catch ex As Exception
            ' The message box only reports the failure, using the form caption to name the page.
            ' Values loaded before the failing line stay in place.
            MsgBox(Text & " - " & "ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        ' As in ReadValue, one Try covers every write. Entries assigned before a failing line are
        ' already changed in the shared table, so a failure leaves it partly updated, with no
        ' rollback.
        Try
            ' The text is stored exactly as typed, with no trimming or length check.
            Config_string.GSM站点信息 = TextBox1.Text
            ' This is the reverse of the ReadValue pairing. Control n writes to index n - 1, and
            ' the list needs at least 38 entries for every write to succeed.
            BigConfig_GSM_1700.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_GSM_1700.ConfigList(1).IndataValue = EditConfig_2.CValue
            BigConfig_GSM_1700.ConfigList(2).IndataValue = EditConfig_3.CValue
            BigConfig_GSM_1700.ConfigList(3).IndataValue = EditConfig_4.CValue
            BigConfig_GSM_1700.ConfigList(4).IndataValue = EditConfig_5.CValue
            BigConfig_GSM_1700.ConfigList(5).IndataValue = EditConfig_6.CValue
            BigConfig_GSM_1700.ConfigList(6).IndataValue = EditConfig_7.CValue
            BigConfig_GSM_1700.ConfigList(7).IndataValue = EditConfig_8.CValue
            BigConfig_GSM_1700.ConfigList(8).IndataValue = EditConfig_9.CValue
            BigConfig_GSM_1700.ConfigList(9).IndataValue = EditConfig_10.CValue
            BigConfig_GSM_1700.ConfigList(10).IndataValue = EditConfig_11.CValue
            BigConfig_GSM_1700.ConfigList(11).IndataValue = EditConfig_12.CValue
            BigConfig_GSM_1700.ConfigList(12).IndataValue = EditConfig_13.CValue
            BigConfig_GSM_1700.ConfigList(13).IndataValue = EditConfig_14.CValue
            BigConfig_GSM_1700.ConfigList(14).IndataValue = EditConfig_15.CValue
            BigConfig_GSM_1700.ConfigList(15).IndataValue = EditConfig_16.CValue
            BigConfig_GSM_1700.ConfigList(16).IndataValue = EditConfig_17.CValue
            BigConfig_GSM_1700.ConfigList(17).IndataValue = EditConfig_18.CValue
            BigConfig_GSM_1700.ConfigList(18).IndataValue = EditConfig_19.CValue
            BigConfig_GSM_1700.ConfigList(19).IndataValue = EditConfig_20.CValue
            BigConfig_GSM_1700.ConfigList(20).IndataValue = EditConfig_21.CValue
            BigConfig_GSM_1700.ConfigList(21).IndataValue = EditConfig_22.CValue
            BigConfig_GSM_1700.ConfigList(22).IndataValue = EditConfig_23.CValue
            BigConfig_GSM_1700.ConfigList(23).IndataValue = EditConfig_24.CValue
            BigConfig_GSM_1700.ConfigList(24).IndataValue = EditConfig_25.CValue
            BigConfig_GSM_1700.ConfigList(25).IndataValue = EditConfig_26.CValue
            BigConfig_GSM_1700.ConfigList(26).IndataValue = EditConfig_27.CValue
            BigConfig_GSM_1700.ConfigList(27).IndataValue = EditConfig_28.CValue
            BigConfig_GSM_1700.ConfigList(28).IndataValue = EditConfig_29.CValue
            BigConfig_GSM_1700.ConfigList(29).IndataValue = EditConfig_30.CValue
            BigConfig_GSM_1700.ConfigList(30).IndataValue = EditConfig_31.CValue
            BigConfig_GSM_1700.ConfigList(31).IndataValue = EditConfig_32.CValue
            BigConfig_GSM_1700.ConfigList(32).IndataValue = EditConfig_33.CValue
            BigConfig_GSM_1700.ConfigList(33).IndataValue = EditConfig_34.CValue
            BigConfig_GSM_1700.ConfigList(34).IndataValue = EditConfig_35.CValue
            BigConfig_GSM_1700.ConfigList(35).IndataValue = EditConfig_36.CValue
            BigConfig_GSM_1700.ConfigList(36).IndataValue = EditConfig_37.CValue
            BigConfig_GSM_1700.ConfigList(37).IndataValue = EditConfig_38.CValue
        Catch ex As Exception
            ' The message names WriteValue so that a save failure can be told apart from a load
            ' failure on the same page.
            MsgBox(Text & " - " & "WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Frm_GSM_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The Contains check stops Button1 from being added to the panel a second time. A second
        ' Add of a control already in the collection would move it to the end.
        If Not FlowLayoutPanel1.Controls.Contains(Button1) Then FlowLayoutPanel1.Controls.Add(Button1)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' A new dialog is built on every click. ShowDialog blocks this page until the user closes
        ' it, so the GSM controls cannot be edited while the detail dialog is open.
        Dim frm As New Frm_GSMDetail1
        frm.ShowDialog()
        ' This runs only after ShowDialog has returned, once the user has finished with the
        ' dialog.
        frm.Close()
    End Sub

End Class
