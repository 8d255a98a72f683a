''' <summary>
''' Edits entries 46 to 50 of BigConfig_1000: the current transformer ratio, full-load current,
''' over-current percentage and delay edits, and the combo stored in entry 50. Load fills the combo,
''' sets the captions for the active language and then copies the table into the controls. Closing
''' the form, or re-enabling it with ReadValueFlag False, copies the controls back. When
''' EditConfig_1, 2, 4 or 5 changes, EditConfig_5's text is rebuilt to show its percentage together
''' with the current in amps that percentage works out to.
''' </summary>
Public Class Frm_Loads
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

        ' Runs only when the page is re-enabled; ReadValueFlag decides whether the table or the
        ' page wins.
        If Me.Enabled Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing always pushes the current edits into the shared table.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Items must exist before ReadValue sets SelectedIndex, or that assignment throws.
        AddComboItem(Me.ComboBox1, OverCurrentAction_C, OverCurrentAction_TW, OverCurrentAction_E)
        Call Linguister()
        ReadValue()
    End Sub
    ''' <summary>
    ''' Each control takes one entry: 46 goes to EditConfig_3, 47 to EditConfig_4, 48 to
    ''' EditConfig_5, 49 to EditConfig_6 and 50 to the combo. WriteValue uses the same pairs in the
    ''' other direction.
    ''' </summary>
    Private Sub ReadValue()
        Try
            '------------相关变量初始化---------------
            With Me
                .EditConfig_3.CValue = BigConfig_1000.ConfigList(46).IndataValue
                .EditConfig_4.CValue = BigConfig_1000.ConfigList(47).IndataValue
                .EditConfig_5.CValue = BigConfig_1000.ConfigList(48).IndataValue
                .EditConfig_6.CValue = BigConfig_1000.ConfigList(49).IndataValue
                ' The stored value is the combo index itself, so the item order added in Load must
                ' match the controller's codes. An out-of-range value throws here.
                .ComboBox1.SelectedIndex = BigConfig_1000.ConfigList(50).IndataValue
            End With
            '------------------------------------------
        Catch ex As Exception
            ' A failure on any line skips the lines after it. For example, an error on entry 48
            ' leaves EditConfig_6 and the combo showing their old values, and the error is only
            ' reported, not rethrown.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try
            With Me
                ' An exception on any entry stops the later ones. For example, one on entry 50
                ' leaves entry 49 unwritten while 46 to 48 are already stored.
                BigConfig_1000.ConfigList(46).IndataValue = .EditConfig_3.CValue
                BigConfig_1000.ConfigList(47).IndataValue = .EditConfig_4.CValue
                BigConfig_1000.ConfigList(48).IndataValue = .EditConfig_5.CValue
                ' A combo with nothing selected gives -1, which is not written.
                If .ComboBox1.SelectedIndex >= 0 Then
                    BigConfig_1000.ConfigList(50).IndataValue = .ComboBox1.SelectedIndex
                End If
                BigConfig_1000.ConfigList(49).IndataValue = .EditConfig_6.CValue
            End With
        Catch ex As Exception
            ' The error is shown but not rethrown, so the closing or re-enabling that called
            ' WriteValue still goes on.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#Region "多国语言设置"
    ''' <summary>
    ''' Any language other than the two Chinese variants falls through to English.
    ''' </summary>
    Public Sub Linguister()
        ' Both Chinese branches set the same captions as the English branch, so every language
        ' labels the same set of controls.
        If NorleNix.Common.Language = NorleNix.Common._Language.H_Chinese Then
            Me.GroupBox6.Text = "电流保护"
            Me.EditConfig_3.CName = "电流互感器变比"
            Me.EditConfig_4.CName = "满载电流"
            Me.EditConfig_5.CName = "过流百分比"
            Me.EditConfig_6.CName = "过流延时"
            Me.Label2.Text = "过流类型"
            Me.EditConfig_7.CName = "延时倍率"
            Me.GroupBox1.Text = "过功率保护"
            Me.Label1.Text = "过功率动作"
            Me.EditConfig_2.CName = "过功率阈值"
            Me.EditConfig_1.CName = "过功率返回值"
            Me.EditConfig_9.CName = "过功率延时值"

            Me.Label4.Text = "备注："
            ' The note tells the user how the full-load value scales on older controllers. Nothing
            ' in this form rescales EditConfig_4 for it, so the reduced value is entered by hand.
            Me.Label3.Text = "如果连接的是V1.5以下版本的控制器，设置满载电流时缩小10倍，比如上位机设置成50.0A写入下位机后，下位机是500A，50.0A-->500A"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.F_Chinese Then
            Me.GroupBox6.Text = "電流保護"
            Me.EditConfig_3.CName = "電流互感器變比"
            Me.EditConfig_4.CName = "滿載電流"
            Me.EditConfig_5.CName = "過流百分比"
            Me.EditConfig_6.CName = "過流延時"
            Me.Label2.Text = "過流類型"
            Me.EditConfig_7.CName = "延時倍率"

            Me.GroupBox1.Text = "過功率保護"
            Me.Label1.Text = "過功率動作"
            Me.EditConfig_2.CName = "過功率閾值"
            Me.EditConfig_1.CName = "過功率返回值"
            Me.EditConfig_9.CName = "過功率延時值"

            Me.Label4.Text = "備註："
            Me.Label3.Text = "如果連接的是V1.5以下版本的控制器，設置滿載電流時縮小10倍，比如上位機設置成50.0A寫入下位機後，下位機是500A，50.0A-->500A"
        Else

            ' The English captions reuse "Set Value" and "Delay" in both groups, so only the group
            ' titles tell the current settings apart from the overload ones.
            Me.GroupBox6.Text = "Current Alarms"
            Me.EditConfig_3.CName = "Current Transform"
            Me.EditConfig_4.CName = "Full Load Rating"
            Me.EditConfig_5.CName = "Set Value"
            Me.EditConfig_6.CName = "Delay"
            Me.Label2.Text = "Type"
            Me.EditConfig_7.CName = "Multiply"

            Me.GroupBox1.Text = "Overload Protection"
            Me.Label1.Text = "Overload Action"
            Me.EditConfig_2.CName = "Set Value"
            Me.EditConfig_1.CName = "Return"
            Me.EditConfig_9.CName = "Delay"


            Me.Label4.Text = "Remark:"
            Me.Label3.Text = "When the controller of below version 1.5 is connected, please set the full load rating smaller 10 times; e.g. set it 50.0A on PC and when it is written on the controller, it shall be 500A; 50.0A-->500A"

        End If
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds EditConfig_5's text from the present values of EditConfig_4 and EditConfig_5,
    ''' whichever of its two wired edits raised the change.
    ''' </summary>
    Private Sub EditConfig_4_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange, EditConfig_2.CValueChange
        ' CValue of EditConfig_4 is stored times 10 (one decimal place), so dividing by 1000
        ' removes both that scale and the percent. For example, 500 (50.0 A) at 80 % gives 500 *
        ' 80 / 1000 = 40.0 A.
        EditConfig_5.CView = CStr(EditConfig_5.CValue) & "%(" & NorleNix.SharedFun.GetDoubleNum(Me.EditConfig_4.CValue * Me.EditConfig_5.CValue / 1000, 1, 0) & "A)"
    End Sub

    ''' <summary>
    ''' Builds the same text as the handler above, so the amps figure follows a change of percentage
    ''' (or of EditConfig_1) as well as of full-load current. With 0 % the product is 0.
    ''' </summary>
    Private Sub EditConfig_5_CValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange, EditConfig_1.CValueChange
        EditConfig_5.CView = CStr(EditConfig_5.CValue) & "%(" & NorleNix.SharedFun.GetDoubleNum(Me.EditConfig_4.CValue * Me.EditConfig_5.CValue / 1000, 1, 0) & "A)"
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged, ComboBox2.SelectedIndexChanged

    End Sub

    Private Sub EditConfig_4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditConfig_4.Load

    End Sub
End Class
