''' <summary>
''' Inline-editable text tag in which Label1 shows the text and TextBox1 edits it, with only one of
''' them visible at a time. Clicking the label clears every other selection in the editor, commits
''' whichever tag was being edited, and switches this one into edit mode. Pressing Enter or losing
''' focus copies the text back and shows the label again. The shared Current_Label records which tag
''' is in edit mode.
''' </summary>
Public Class PLC_Label
    Public Shared Current_Label As PLC_Label '当前焦点所在的Label
    Private _LblText As String
    ''' <summary>
    ''' Setting writes both controls so display and editor agree, while reading returns the editor's
    ''' text.
    ''' </summary>
    Public Property LblText As Object
        Get
            Return TextBox1.Text
        End Get
        Set(ByVal value As Object)
            TextBox1.Text = value
            Label1.Text = value


        End Set
    End Property


    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        ' Clears the highlighted panel, selected condition node and selected output, so only the
        ' tag being edited appears selected.
        If PLC_Condition_Node.CurrentPNL IsNot Nothing Then
            PLC_Condition_Node.CurrentPNL.BackgroundImage = Nothing
            PLC_Condition_Node.CurrentPNL = Nothing


        End If
        If PLC_Condition_Node.CurrentNode <> Nothing Then ''有节点选中时
            PLC_Condition_Node.CurrentNode.SetNodeColor(Enum_NodeColor.Blank)
            PLC_Condition_Node.CurrentNode = Nothing
        End If
        If PLC_OUT_Node.CurrentOUT IsNot Nothing Then
            PLC_OUT_Node.CurrentOUT.SetNodeColor(Enum_NodeColor.Blank)
            PLC_OUT_Node.CurrentOUT = Nothing
        End If

        ' Commits the tag edited before, so two tags never stay in edit mode together.
        If Current_Label IsNot Nothing Then
            Current_Label.SetLabelShow()
            Current_Label = Nothing
        End If
        Current_Label = Me

        Label1.Visible = False
        ' Refills the editor from the shown text before revealing it, which drops any text that
        ' was never committed.
        TextBox1.Text = Label1.Text
        TextBox1.Visible = True
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_KeyUp(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyUp
        If e.KeyCode = Keys.Enter Then
            SetLabelShow()
        End If

    End Sub

    Private Sub TextBox1_LostFocus(sender As Object, e As EventArgs) Handles TextBox1.LostFocus
        TextBox1.Visible = False
        Label1.Text = TextBox1.Text
        Label1.Visible = True

    End Sub

    Private Sub PLC_Label_Load(sender As Object, e As EventArgs) Handles Me.Load
        Label1.Visible = True
        TextBox1.Visible = False
        ' The default caption depends on the language setting, with 0 and 2 choosing the two
        ' captions below. Any other value keeps the designer text.
        If Define.InitValue(1) = 0 Then
            Label1.Text = "标签"
            TextBox1.Text = "标签"
        ElseIf Define.InitValue(1) = 2 Then
            Label1.Text = "標籤"
            TextBox1.Text = "標籤"
        End If
    End Sub


    Public Sub SetLabelShow()
        TextBox1.Visible = False
        Label1.Text = TextBox1.Text
        Label1.Visible = True
    End Sub

    Private Sub Pic1_Click(sender As Object, e As EventArgs) Handles Pic1.Click

        ' Deletes only after OK. The tag is detached and the shared reference cleared before
        ' Dispose, so Current_Label never points at a disposed control.
        If MsgBox(Common.Info(ParaSet.info_Text.确定删除吗), vbOKCancel + vbCritical + vbQuestion, Common.Info(ParaSet.info_Text.警告)) = vbOK Then
            Me.Parent.Controls.Remove(Me)
            If Current_Label Is Me Then
                Current_Label = Nothing
            End If
            Me.Dispose()

        End If

    End Sub
End Class
