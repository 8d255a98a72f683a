' Provides an editable caption: Label1 shows the text and TextBox1 edits it. A click swaps them,
' and Enter or loss of focus swaps them back. The shared Current_Label allows only one label in
' edit mode at a time. A click also clears any selected condition panel, condition node or output
' node, so only one element looks selected.
Imports NorleNix.Common

Partial Public Class PLC_Label

    ''' <summary>
    ''' Holds the label last put into edit mode; the next label click replaces it, and deleting that
    ''' label clears it.
    ''' </summary>
    Public Shared Current_Label As PLC_Label
    Private _LblText As String
    ''' <summary>
    ''' Reads TextBox1 because the setter and the click handler keep it matching Label1.
    ''' </summary>
    Public Property LblText()
        Get
            Return TextBox1.Text
        End Get

        Set(ByVal value)
            TextBox1.Text = value
            Me.Label1.Text = value
        End Set
    End Property

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        If PLC_Condition_Node.CurrentPNL IsNot Nothing Then
            PLC_Condition_Node.CurrentPNL.BackgroundImage = Nothing
            PLC_Condition_Node.CurrentPNL = Nothing
        End If

        If PLC_Condition_Node.CurrentNode IsNot Nothing Then
            PLC_Condition_Node.CurrentNode.SetNodeColor(Enum_NodeColor.Blank)
            PLC_Condition_Node.CurrentNode = Nothing
        End If

        If PLC_OUT_Node.CurrentOUT IsNot Nothing Then
            PLC_OUT_Node.CurrentOUT.SetNodeColor(Enum_NodeColor.Blank)
            PLC_OUT_Node.CurrentOUT = Nothing
        End If


        If Current_Label IsNot Nothing Then
            Current_Label.SetLabelShow()
            Current_Label = Nothing
        End If

        Current_Label = Me
        Me.Label1.Visible = False
        ' Copies the shown text into the box so editing starts from it.
        Me.TextBox1.Text = Me.Label1.Text
        Me.TextBox1.Visible = True
        Me.TextBox1.Focus()

    End Sub

    Private Sub TextBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            SetLabelShow()
        End If
    End Sub

    Private Sub TextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        Me.TextBox1.Visible = False
        Me.Label1.Text = Me.TextBox1.Text
        Me.Label1.Visible = True
    End Sub

    Private Sub PLC_Label_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Label1.Visible = True
        Me.TextBox1.Visible = False
        ' Sets a default caption only for the two Chinese language settings; for any other setting
        ' the text is left unchanged.
        If Language = _Language.中文 Then
            Me.Label1.Text = "标签"
            Me.TextBox1.Text = "标签"
        ElseIf Language = _Language.繁体中文 Then
            Me.Label1.Text = "標籤"
            Me.TextBox1.Text = "標籤"
        End If
    End Sub

    Public Sub SetLabelShow()
        Me.TextBox1.Visible = False
        Me.Label1.Text = TextBox1.Text
        Me.Label1.Visible = True
    End Sub

    Private Sub Pic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic1.Click
        ' The label is removed only after OK in the confirmation box; clearing Current_Label stops
        ' it from pointing at a disposed control.
        If MsgBox(Common_9800N.Info(ParaSet_9800N.info_Text.确定删除吗), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common_9800N.Info(ParaSet_9800N.info_Text.警告)) = MsgBoxResult.Ok Then
            Me.Parent.Controls.Remove(Me)
            If Current_Label Is Me Then Current_Label = Nothing
            Me.Dispose()
        End If
    End Sub

End Class
