''' <summary>
''' Binds nine slots of the shared IndataConfig array (1029 through 1037) to seven track controls
''' and two check boxes. It fills the controls on Load and writes them back on close. A change to
''' the form's Enabled state also syncs them, with the global ReadWriteFlag choosing the direction.
''' Captions depend on InitValue(1): 1 gives English, 2 gives Chinese, and any other value keeps the
''' designer text.
''' </summary>
Public Class 非重要负载设置

    Private Sub 非重要负载设置_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        ' True pulls array values into the controls; false pushes the control values into the
        ' array.
        If ReadWriteFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub 非重要负载设置_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub 非重要负载设置_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Linguister()
        ReadValue()
    End Sub
    ''' <summary>
    ''' The first failing assignment shows the exception and skips the rest, so later controls keep
    ''' their previous values.
    ''' </summary>
    Private Sub ReadValue()
        Try

            MyControl1.CTrackValue = IndataConfig(1037)
            ' Only a stored value of exactly 1 ticks the box. Setting Checked raises
            ' CheckedChanged, which updates Panel5, but only when the value actually changes.
            CheckBox1.Checked = IIf(IndataConfig(1029) = 1, True, False)
            MyControl2.CTrackValue = IndataConfig(1030)
            MyControl3.CTrackValue = IndataConfig(1031)
            MyControl4.CTrackValue = IndataConfig(1032)
            MyControl5.CTrackValue = IndataConfig(1033)
            CheckBox2.Checked = IIf(IndataConfig(1034) = 1, True, False)
            MyControl6.CTrackValue = IndataConfig(1035)
            MyControl7.CTrackValue = IndataConfig(1036)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' There is no error handling here, so an exception reaches the caller, including FormClosed.
    ''' </summary>
    Private Sub WriteValue()

        IndataConfig(1037) = MyControl1.CTrackValue
        ' A stored 2, read as unchecked, is written back as 0.
        IndataConfig(1029) = IIf(CheckBox1.Checked = True, 1, 0)
        IndataConfig(1030) = MyControl2.CTrackValue
        IndataConfig(1031) = MyControl3.CTrackValue
        IndataConfig(1032) = MyControl4.CTrackValue
        IndataConfig(1033) = MyControl5.CTrackValue
        IndataConfig(1034) = IIf(CheckBox2.Checked = True, 1, 0)
        IndataConfig(1035) = MyControl6.CTrackValue
        IndataConfig(1036) = MyControl7.CTrackValue
    End Sub

    Private Sub Linguister()

        If InitValue(1) = 1 Then
            GroupBox1.Text = "Load Shedding Control"
            MyControl1.CName = "Load Shedding Number"
            CheckBox1.Text = "Auto Trip"
            MyControl2.CName = "Trip 1 Set Value"
            MyControl3.CName = "Trip 1 Delay"
            MyControl4.CName = "Trip 2 Set Value"
            MyControl5.CName = "Trip 2 Delay"
            CheckBox2.Text = "Auto Reconnection"
            MyControl6.CName = "Set Value"
            MyControl7.CName = "Delay"

        ElseIf InitValue(1) = 2 Then
            GroupBox1.Text = "非重要負載設置"
            MyControl1.CName = "     非重要負載數量"
            CheckBox1.Text = "自動跳閘"
            MyControl2.CName = "跳閘1閾值"
            MyControl3.CName = "跳閘1延時值"
            MyControl4.CName = "跳閘2閾值"
            MyControl5.CName = "跳閘2延時值"
            CheckBox2.Text = "自動重連"
            MyControl6.CName = "閾值"
            MyControl7.CName = "延時值"

        End If


    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The panel stays usable only while this box is ticked.
        Panel5.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub
End Class
