' Shared helpers for the editor's selection state and the insertion marker. SetCurrentNodeNothing
' clears the current-selection fields kept on several classes, and SetPicLineLocation moves the
' shared marker line to a control's top or bottom edge and records which side was chosen. The
' public temp fields are module-wide, so any code can read or overwrite them.
Imports System.Net.Sockets
Module CommonFun
    Public tempi As Integer
    Public tempStr As String
    Public strTree As String

    Public Sub SetGridBackground(ByVal pnl As Panel)

    End Sub


    ''' <summary>
    ''' Each selection is first restored visually (background removed, colour set to Blank, label
    ''' reshown) and only then set to Nothing. Once the reference is cleared, the old highlight
    ''' could no longer be reached and would stay on screen.
    ''' </summary>
    Public Sub SetCurrentNodeNothing()
        If (PLC_Condition_Node.CurrentPNL IsNot Nothing) Then
            PLC_Condition_Node.CurrentPNL.BackgroundImage = Nothing
            PLC_Condition_Node.CurrentPNL = Nothing
        End If
        If (PLC_Condition_Node.CurrentNode <> Nothing) Then
            PLC_Condition_Node.CurrentNode.SetNodeColor(Enum_NodeColor.Blank)
            PLC_Condition_Node.CurrentNode = Nothing
        End If
        If PLC_OUT_Node.CurrentOUT IsNot Nothing Then
            PLC_OUT_Node.CurrentOUT.SetNodeColor(Enum_NodeColor.Blank)
            PLC_OUT_Node.CurrentOUT = Nothing
        End If
        If (PLC_Label.Current_Label IsNot Nothing) Then
            PLC_Label.Current_Label.SetLabelShow()
            PLC_Label.Current_Label = Nothing
        End If

        If (PLC_Variable.CurrentVar IsNot Nothing) Then
            PLC_Variable.CurrentVar = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Loc0:Left,1:Right
    ''' </summary>
    ''' <param name="Con"></param>
    ''' <param name="Loc"></param>
    ''' <remarks></remarks>
    Public Sub SetPicLineLocation(ByVal Con As Control, ByVal Loc As Byte)
        ' Any value other than 0 or 1 falls back to 0, the top edge.
        If Loc <> 0 And Loc <> 1 Then Loc = 0
        If Loc = 0 Then
            ' Centres the line on the control's top edge at x = 5 and clamps it at 0. For example,
            ' Y = 4 and a line height of 10 give 4 - 5 = -1, so the line is placed at 0.
            PLC_Define.MarkLine.Location = New Point(5, IIf(Con.Location.Y - PLC_Define.MarkLine.Height / 2 < 0, 0, Con.Location.Y - PLC_Define.MarkLine.Height / 2))
        Else
            ' Centres the line on the control's bottom edge. There is no clamp here, since this
            ' edge is at or below the top edge.
            PLC_Define.MarkLine.Location = New Point(5, Con.Location.Y + Con.Height - PLC_Define.MarkLine.Height / 2)
        End If
        ' Records the chosen side in PLC_Define.InsertLocation, where other code can read it.
        PLC_Define.InsertLocation = Loc
        PLC_Define.MarkLine.Visible = True
        PLC_Define.MarkLine.BringToFront()
    End Sub
    Public Sub SetFLPMainVerticalScrollBottom(ByVal con As Control)
    End Sub
End Module
