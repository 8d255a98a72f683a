''' <summary>
''' Shows one block of the shared IndataConfig array as editable controls and copies edits back into
''' it, with InitValue(0) choosing which groups and entries apply and InitValue(1) choosing the
''' display language. On load the form adjusts its layout for the model, sets captions with
''' Linguister, fills the combo lists with LoadData and then shows the stored values with ReadValue,
''' in that order. Later, each change of the form's Enabled state either reloads from IndataConfig
''' or stores into it, depending on the shared ReadWriteFlag, and closing the form stores again.
''' ReadValue and WriteValue touch the same indices under the same model tests, so entries for other
''' models are left unchanged.
''' </summary>
Public Class Frm_MultiSet

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Keeps Panel6 usable only while CheckBox1 is ticked. ReadValue sets CheckBox1 from
        ' IndataConfig(999), so loading a stored value also updates this panel whenever the
        ' checked state changes.
        Panel6.Enabled = CheckBox1.Checked()
    End Sub

    Private Sub LoadData()

        ' Language 0 and 2 get Chinese item text and any other value gets English, but every
        ' branch adds the items in the same order. This matters because ReadValue and WriteValue
        ' use each item's position, not its text, as the stored value.
        If InitValue(1) = 0 Then
            ComboBox1.Items.Add("无")
            ComboBox1.Items.Add("警告")
            ComboBox1.Items.Add("跳闸")
            ComboBox5.Items.Add("无")
            ComboBox5.Items.Add("警告")
            ComboBox5.Items.Add("跳闸")
            ComboBox2.Items.Add("全部开机")
            ComboBox2.Items.Add("按需求开机")
            ComboBox4.Items.Add("母排1")
            ComboBox4.Items.Add("母排2")
            ComboBox6.Items.Add("同级")
            ComboBox6.Items.Add("不同级 ")
        ElseIf InitValue(1) = 2 Then
            ComboBox1.Items.Add("無")
            ComboBox1.Items.Add("警告")
            ComboBox1.Items.Add("跳閘")
            ComboBox5.Items.Add("無")
            ComboBox5.Items.Add("警告")
            ComboBox5.Items.Add("跳閘")
            ComboBox2.Items.Add("全部開機")
            ComboBox2.Items.Add("按需求開機")
            ComboBox4.Items.Add("母排1")
            ComboBox4.Items.Add("母排2")
            ComboBox6.Items.Add("同級")
            ComboBox6.Items.Add("不同級 ")
        Else
            ComboBox1.Items.Add("None")
            ComboBox1.Items.Add("Warn")
            ComboBox1.Items.Add("Trip")
            ComboBox5.Items.Add("None")
            ComboBox5.Items.Add("Warn")
            ComboBox5.Items.Add("Trip")
            ComboBox2.Items.Add("Start All Sets Initially")
            ComboBox2.Items.Add("Start Sets as Load Requires")
            ComboBox4.Items.Add("Bus 1")
            ComboBox4.Items.Add("Bus 2")
            ComboBox6.Items.Add("Same Level")
            ComboBox6.Items.Add("Different Levels")
        End If
        ' Baud rate items come from ParaSet.MSCBaudRate in every language, so ComboBox3's index is
        ' a position in that array.
        ComboBox3.Items.AddRange(ParaSet.MSCBaudRate)

    End Sub

    Private Sub Frm_MultiSet_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        ' ReadWriteFlag is shared state set outside this form, and toggling Enabled is the signal
        ' to sync. When it is True the controls are refreshed from IndataConfig, otherwise the
        ' current control values are pushed into IndataConfig.
        If ReadWriteFlag Then
            Call ReadValue()
        Else
            Call WriteValue()
        End If
    End Sub

    Private Sub Frm_MultiSet_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        ' Stores the edits on close so they reach IndataConfig even if no Enabled change happened
        ' after the last edit.
        Call WriteValue()

    End Sub

    Private Sub Frm_MultiSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GroupBox7.Visible = False
        ' GroupBox7 starts hidden and only the HGM9580 branch shows it. For HGM9560,
        ' FlowLayoutPanel1 moves up to where the hidden GroupBox2 was, so no gap is left.
        If InitValue(0) = "HGM9560" Then
            GroupBox2.Visible = False
            FlowLayoutPanel1.Top = GroupBox2.Top
            GroupBox6.Visible = False
        ElseIf InitValue(0) = "HGM9580" Then
            GroupBox5.Visible = False
            GroupBox2.Visible = False
            GroupBox6.Visible = False
            GroupBox7.Visible = True
        Else
            GroupBox5.Visible = False
            GroupBox3.Visible = True
            GroupBox6.Visible = True
            If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Then
                MyControl10.Visible = True
            Else
                MyControl10.Visible = False
                ' Without MyControl10, GroupBox3 moves to Top 55 and GroupBox4 sits 16 pixels
                ' below it. For example, if GroupBox3 is 100 pixels high, GroupBox4.Top becomes 55
                ' + 100 + 16 = 171.
                GroupBox3.Top = 55
                GroupBox4.Top = GroupBox3.Top + GroupBox3.Height + 16
            End If
        End If

        Call Linguister()
        ' LoadData must run before ReadValue. Setting SelectedIndex on an empty or short item list
        ' throws, and ReadValue would catch that and show it in a message box.
        Call LoadData()
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        ' The first failing assignment shows the exception in a message box and skips every later
        ' control, so those keep their previous values.
        Try
            MyControl1.CTrackValue = IndataConfig(1007)
            ComboBox1.SelectedIndex = IndataConfig(1008)
            ComboBox2.SelectedIndex = IndataConfig(1004)

            ' Only a stored 1 ticks the box, and any other number leaves it unticked. WriteValue
            ' always stores the state back as 1 or 0.
            CheckBox1.Checked = IIf(IndataConfig(999) = 1, True, False)
            MyControl2.CTrackValue = IndataConfig(1000)
            MyControl7.CTrackValue = IndataConfig(1028)

            MyControl3.CTrackValue = IndataConfig(1005)
            MyControl4.CTrackValue = IndataConfig(1006)
            ComboBox3.SelectedIndex = IndataConfig(1016)

            ' These controls are loaded only for HGM9560, the only model for which Load leaves
            ' GroupBox5 visible.
            If InitValue(0) = "HGM9560" Then
                MyControl5.CTrackValue = IndataConfig(1058)
                MyControl6.CTrackValue = IndataConfig(1059)
                ComboBox5.SelectedIndex = IndataConfig(1060)
            End If

            MyControl9.CTrackValue = IndataConfig(1038)
            MyControl8.CTrackValue = IndataConfig(1039)

            If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Then MyControl10.CTrackValue = IndataConfig(1046)

            If InitValue(0) = "HGM9580" Then
                ComboBox4.SelectedIndex = IndataConfig(1057)
                ComboBox6.SelectedIndex = IndataConfig(1050)
                CheckBox2.Checked = IIf(IndataConfig(1054) = 1, True, False)
                MyControl12.CTrackValue = IndataConfig(1055)
                MyControl11.CTrackValue = IndataConfig(1056)
                CheckBox3.Checked = IIf(IndataConfig(1051) = 1, True, False)
                MyControl14.CTrackValue = IndataConfig(1052)
                MyControl13.CTrackValue = IndataConfig(1053)

            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub WriteValue()

        ' Each control goes back to the same index ReadValue loaded it from. A combo with no
        ' selection stores -1, its SelectedIndex.
        IndataConfig(1007) = MyControl1.CTrackValue
        IndataConfig(1008) = ComboBox1.SelectedIndex
        IndataConfig(1004) = ComboBox2.SelectedIndex

        IndataConfig(999) = IIf(CheckBox1.Checked = True, 1, 0)
        IndataConfig(1000) = MyControl2.CTrackValue
        IndataConfig(1028) = MyControl7.CTrackValue

        IndataConfig(1005) = MyControl3.CTrackValue
        IndataConfig(1006) = MyControl4.CTrackValue
        IndataConfig(1016) = ComboBox3.SelectedIndex

        ' The model tests match those in ReadValue, so hidden controls never overwrite entries
        ' that belong to another model.
        If InitValue(0) = "HGM9560" Then
            IndataConfig(1058) = MyControl5.CTrackValue
            IndataConfig(1059) = MyControl6.CTrackValue
            IndataConfig(1060) = ComboBox5.SelectedIndex
        End If

        IndataConfig(1038) = MyControl9.CTrackValue
        IndataConfig(1039) = MyControl8.CTrackValue
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Then IndataConfig(1046) = MyControl10.CTrackValue

        If InitValue(0) = "HGM9580" Then
            IndataConfig(1057) = ComboBox4.SelectedIndex
            IndataConfig(1050) = ComboBox6.SelectedIndex
            IndataConfig(1054) = IIf(CheckBox2.Checked = True, 1, 0)
            IndataConfig(1055) = MyControl12.CTrackValue
            IndataConfig(1056) = MyControl11.CTrackValue
            IndataConfig(1051) = IIf(CheckBox3.Checked = True, 1, 0)
            IndataConfig(1052) = MyControl14.CTrackValue
            IndataConfig(1053) = MyControl13.CTrackValue
        End If

    End Sub

    Private Sub Linguister()

        ' Language 1 sets English captions and 2 sets Chinese ones. Any other value keeps the
        ' captions set at design time, although LoadData gives Chinese items for 0.
        If InitValue(1) = 1 Then
            GroupBox1.Text = "MSC Link"
            MyControl1.CName = "MSC Number"
            Label1.Text = "Too Few Modules Action"
            GroupBox2.Text = "Load Demand"
            Label2.Text = "Starting Options"
            CheckBox1.Text = "Balance Engine Hours"
            MyControl2.CName = "Hours"
            MyControl7.CName = "Generator Number"
            GroupBox4.Text = "Calling Other Generator"
            MyControl3.CName = "Calling for More Sets"
            MyControl4.CName = "Calling for Less Sets"
            Label3.Text = "MSC Baud Rate"
            GroupBox5.Text = "Minimum Number of Sets Not Reached"
            MyControl5.CName = "Minimum Number of Sets"
            MyControl6.CName = "Start Request Delay"
            GroupBox6.Text = "Share Ratio"
            MyControl9.CName = "Share Ratio(kW)"
            MyControl8.CName = "Share Ratio(kvar)"
            MyControl10.CName = "Start All Time"
            Label5.Text = "Action"
            GroupBox7.Text = "Other"
            Label4.Text = "Control Prior"
            Label6.Text = "MSC1/2 Level"
            CheckBox2.Text = "MSC1 PT"
            MyControl12.CName = "Primary"
            MyControl11.CName = "Secondary"
            CheckBox3.Text = "MSC2 PT"
            MyControl14.CName = "Primary"
            MyControl13.CName = "Secondary"
        ElseIf InitValue(1) = 2 Then
            GroupBox1.Text = "多機通訊鏈路"
            MyControl1.CName = "多機通訊數量"
            Label1.Text = "太少模塊時報警動作"
            GroupBox2.Text = "運行時加載方案"
            Label2.Text = "開機選項"
            CheckBox1.Text = "均衡發動機運行時間"
            MyControl2.CName = "運行時間"
            MyControl7.CName = "運行機組個數"
            GroupBox4.Text = "調度其他發電機組"
            MyControl3.CName = "開機的最大負載百分比"
            MyControl4.CName = "停機的最小負載百分比"
            Label3.Text = "MSC 通訊速率"
            GroupBox5.Text = "最少開機機組"
            MyControl5.CName = "最少開機機組數量"
            MyControl6.CName = "請求開機延時"
            Label5.Text = "報警動作"
            GroupBox6.Text = "均分係數"
            MyControl9.CName = "均分係數(kW)"
            MyControl8.CName = "均分係數(kvar)"
            MyControl10.CName = "全部開機時間"
            GroupBox7.Text = "其他"
            Label4.Text = "優先控制母排"
            Label6.Text = "MSC1/2等級"
            CheckBox2.Text = "MSC1變壓器使能"
            MyControl12.CName = "MSC1初級"
            MyControl11.CName = "MSC1次級"
            CheckBox3.Text = "MSC2變壓器使能"
            MyControl14.CName = "MSC2初級"
            MyControl13.CName = "MSC2次級"
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        ' Panel10 is usable only while CheckBox3 is ticked, and ReadValue sets that box from
        ' IndataConfig(1051) for HGM9580.
        Panel10.Enabled = CheckBox3.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Panel9 follows CheckBox2 in the same way, and ReadValue sets that box from
        ' IndataConfig(1054) for HGM9580.
        Panel9.Enabled = CheckBox2.Checked
    End Sub


End Class
