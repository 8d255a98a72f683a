''' <summary>
''' Shared helpers and scratch fields for the PLC editing screens. They clear the current selection
''' held by the node, output, label and variable holders. They also place the insertion marker line
''' relative to a control, and wait a number of milliseconds while still processing window messages.
''' </summary>
Module CommonFun
    Public tempi As Integer
    Public tempStr As String
    Public strTree As String

    Public Sub SetGridBackground(ByVal pnl As System.Windows.Forms.Panel)


    End Sub
    ''' <summary>
    ''' Each holder's visual state is reset before its reference is cleared, so no item stays
    ''' highlighted once nothing is selected.
    ''' </summary>
    Public Sub SetCurrentNodeNothing()
        If Not PLC_Condition_Node.CurrentPNL Is Nothing Then
            PLC_Condition_Node.CurrentPNL.BackgroundImage = Nothing
            PLC_Condition_Node.CurrentPNL = Nothing
        End If
        If Not PLC_Condition_Node.CurrentNode Is Nothing Then
            PLC_Condition_Node.CurrentNode.SetNodeColor(Enum_NodeColor.Blank)
            PLC_Condition_Node.CurrentNode = Nothing
        End If
        If Not PLC_OUT_Node.CurrentOUT Is Nothing Then
            PLC_OUT_Node.CurrentOUT.SetNodeColor(Enum_NodeColor.Blank)
            PLC_OUT_Node.CurrentOUT = Nothing
        End If
        If Not PLC_Label.Current_Label Is Nothing Then
            PLC_Label.Current_Label.SetLabelShow()
            PLC_Label.Current_Label = Nothing
        End If
        If Not PLC_Variable.CurrentVar Is Nothing Then
            PLC_Variable.CurrentVar = Nothing
        End If
    End Sub

    Public Sub SetPicLineLocation(ByVal Con As System.Windows.Forms.Control, ByVal Loc As Byte)
        ' Loc 0 means above the control and 1 means below. Any other value is treated as 0.
        If Loc <> 0 And Loc <> 1 Then
            Loc = 0
        End If
        If Loc = 0 Then
            ' The line is centred on the control's top edge but clamped at 0. With a line height
            ' of 10, Y = 3 gives 0 and Y = 40 gives 35.
            PLC_Define.MarkLine.Location = New System.Drawing.Point(5, IIf(Con.Location.Y - PLC_Define.MarkLine.Height / 2 < 0, 0, Con.Location.Y - PLC_Define.MarkLine.Height / 2))
        Else
            ' The line is centred on the bottom edge, so Y = 40 and Height = 20 give 55 with a
            ' line height of 10.
            PLC_Define.MarkLine.Location = New System.Drawing.Point(5, Con.Location.Y + Con.Height - PLC_Define.MarkLine.Height / 2)
        End If

        ' The chosen side is stored so a later insert knows whether to go before or after the
        ' control.
        PLC_Define.InsertLocation = Loc
        PLC_Define.MarkLine.Visible = True
        PLC_Define.MarkLine.BringToFront()
    End Sub

    Public Sub SetFLPMainVerticalScrollBottom(ByVal con As System.Windows.Forms.Control)

    End Sub

    ''' <summary>
    ''' num is in milliseconds, since one tick is 100 ns, so 500 waits 5,000,000 ticks. DoEvents
    ''' keeps the UI responding, so other event handlers can run during the wait.
    ''' </summary>
    Public Sub DelayTime(ByVal num As Long)
        Dim pres As DateTime = DateTime.Now
        Dim now As DateTime
        Do
            System.Windows.Forms.Application.DoEvents()
            now = DateTime.Now
        Loop While now.Ticks - pres.Ticks < num * 10000

    End Sub

End Module
