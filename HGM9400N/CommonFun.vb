''' <summary>
''' Module-level helpers and public scratch fields shared across the program: clearing every
''' "current" selection held by the PLC classes, placing the insertion marker line next to a
''' control, and a wait that keeps the message loop running.
''' </summary>
Module CommonFun
    Public tempi As Integer
    Public tempStr As String
    Public strTree As String
    Public Sub SetGridBackground(ByVal pnl As Panel)
    End Sub
    ''' <summary>
    ''' Each selection is first restored visually (background removed, node colour set to Blank,
    ''' label shown again) and then set to Nothing, so nothing stays highlighted.
    ''' </summary>
    Public Sub SetCurrentNodeNothing()
        If PLC_Condition_Node.CurrentPNL IsNot Nothing Then
            PLC_Condition_Node.CurrentPNL.BackgroundImage = Nothing
            PLC_Condition_Node.CurrentPNL = Nothing
        End If
        If PLC_Condition_Node.CurrentNode IsNot Nothing Then PLC_Condition_Node.CurrentNode.SetNodeColor(Enum_NodeColor.Blank) : PLC_Condition_Node.CurrentNode = Nothing
        If PLC_OUT_Node.CurrentOUT IsNot Nothing Then PLC_OUT_Node.CurrentOUT.SetNodeColor(Enum_NodeColor.Blank) : PLC_OUT_Node.CurrentOUT = Nothing
        If PLC_Label.Current_Label IsNot Nothing Then PLC_Label.Current_Label.SetLabelShow() : PLC_Label.Current_Label = Nothing
        '将点击处变量设置为空
        If PLC_Variable.CurrentVar IsNot Nothing Then PLC_Variable.CurrentVar = Nothing

    End Sub
    ''' <summary>
    ''' Any Loc other than 0 or 1 is treated as 0. Loc 0 centres the line on Con's top edge, clamped
    ''' at 0; Loc 1 centres it on the bottom edge. For a 4 px line and Con at Y = 40 with height 20,
    ''' that gives 38 or 58.
    ''' </summary>
    Public Sub SetPicLineLocation(ByVal Con As Control, ByVal Loc As Byte)
        If Loc <> 0 And Loc <> 1 Then
            Loc = 0
        End If
        If Loc = 0 Then
            PLC_Define.MarkLine.Location = New Point(5, IIf(Con.Location.Y - PLC_Define.MarkLine.Height / 2 < 0, 0, Con.Location.Y - PLC_Define.MarkLine.Height / 2))

        Else
            PLC_Define.MarkLine.Location = New Point(5, CType(Con.Location.Y + Con.Height - PLC_Define.MarkLine.Height / 2, Integer))
        End If
        PLC_Define.InsertLocation = Loc

        PLC_Define.MarkLine.Visible = True

        PLC_Define.MarkLine.BringToFront()

    End Sub

    Public Sub SetFLPMainVerticalScrollBottom(ByVal con As Control)

    End Sub
    ''' <summary>
    ''' num is in milliseconds, because one tick is 100 ns and num * 10000 converts it to ticks.
    ''' DoEvents lets other events run during the wait.
    ''' </summary>
    Sub DelayTime(ByVal num As Long)
        Dim t1, t2 As Long
        t1 = Date.Now.Ticks
        Do
            Application.DoEvents()
            t2 = Date.Now.Ticks
        Loop Until t2 - t1 >= (num * 10000)
    End Sub


End Module
