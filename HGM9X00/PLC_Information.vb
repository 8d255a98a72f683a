''' <summary>
''' Holds the layout state of one ladder rung drawn on a panel. This state covers the output nodes,
''' the horizontal and vertical connector lists, and one vertical bar that joins the outputs.
''' Outputs are queued with InsertToOUTList. CreateOUTLadder then places them in a column to the
''' right of the condition area, whose width it reads from the root reached through FirstLeafNode.
''' DeleteFromInfoList removes this instance from the shared PLC_InfoList. FindInfoClass gets an
''' instance back from a panel's Tag.
''' </summary>
Public Class PLC_Information

    Public ParentPNL As Panel '容器控件
    Public PLC_OUT_NodeList As New List(Of PLC_OUT_Node)
    Public HorizontalLineList As New List(Of PLC_Condition_Node) '包含连接线的标签实例,横线


    Public VerticalLineList As New List(Of Label) '包含连接线的标签实例,竖线

    Public OldLineH As New List(Of PLC_Condition_Node)
    Public OldLineV As New List(Of Label)

    ''' <summary>
    ''' Created once per instance and reused, so repeated layouts move the same bar instead of
    ''' adding new ones.
    ''' </summary>
    Private OUTVerticalLine As New Label '用于连接多个输出

    Private _FirstLeafNode As PLC_Condition_Node
    Public Shared PLC_InfoList As New List(Of PLC_Information)


    ''' <summary>
    ''' Scans the panel for a condition node shown as normal or last, then follows FirstNode links
    ''' from its root down to a leaf. Returns Nothing when no such node exists. The loop has no
    ''' depth limit, so every FirstNode chain must end in a leaf.
    ''' </summary>
    Public ReadOnly Property FirstLeafNode As PLC_Condition_Node
        Get

            For Each i As Object In ParentPNL.Controls
                If i.GetType Is GetType(PLC_Condition_Node) Then
                    With CType(i, PLC_Condition_Node)
                        If .NodeDisplayType = Enum_NodeDisplayType.Display_Normal Or .NodeDisplayType = Enum_NodeDisplayType.Display_Last Then
                            Dim N As PLC_Condition_Node = .RootNode
                            While True
                                If N.NodeType = Enum_NodeType.Leaf Then
                                    Return N
                                End If
                                N = N.FirstNode
                            End While
                        End If
                    End With
                End If
            Next
            Return Nothing
        End Get
    End Property
    Public Sub InsertToInfoList(Optional Loc As Byte = 0)

    End Sub

    Public Sub DeleteFromInfoList()
        If PLC_InfoList.Contains(Me) Then PLC_InfoList.Remove(Me)
    End Sub

    ''' <summary>
    ''' Loc is zero-based and must not exceed the current count, as List.Insert requires.
    ''' </summary>
    Public Sub InsertToOUTList(value As PLC_OUT_Node, Loc As Byte)
        PLC_OUT_NodeList.Insert(Loc, value)

    End Sub


    Public Sub DeleteFromOUTList(value As PLC_OUT_Node)
        If PLC_OUT_NodeList.Contains(value) Then PLC_OUT_NodeList.Remove(value)
    End Sub

    Public Sub CreateOUTLadder()
        '把所有的OUT放入待排列的表格
        If PLC_OUT_NodeList.Count > 0 Then
            Try
                ' The Finally block resumes layout and refreshes the panel even when placement
                ' throws.
                ParentPNL.SuspendLayout()
                '寻找OUT的起始位置,并创建第一个OUT
                Dim R As PLC_Condition_Node = FirstLeafNode.RootNode
                ' With XMaxNums = 3 the column starts at 90 + 2 * 101 + 128 = 420.
                Dim OUTLocaltion As Point = New Point(90 + (R.XMaxNums - 1) * 101 + 128, 0)
                If Not ParentPNL.Controls.Contains(PLC_OUT_NodeList(0)) Then ParentPNL.Controls.Add(PLC_OUT_NodeList(0))
                PLC_OUT_NodeList(0).Location = OUTLocaltion

                'OUT的建立
                Dim i As Int32
                For i = 1 To PLC_OUT_NodeList.Count - 1
                    If Not ParentPNL.Controls.Contains(PLC_OUT_NodeList(i)) Then ParentPNL.Controls.Add(PLC_OUT_NodeList(i))
                    ' Each later output is one 79-pixel row lower, so i = 2 lands at Y = 158.
                    ' Adding only missing controls lets a rerun reposition without duplicating.
                    PLC_OUT_NodeList(i).Location = New Point(OUTLocaltion.X, (79 * i))

                Next
                If Not ParentPNL.Controls.Contains(OUTVerticalLine) Then ParentPNL.Controls.Add(OUTVerticalLine)

                OUTVerticalLine.BackColor = Color.Black
                OUTVerticalLine.Width = 3
                ' Starts half a row down (39.5 - 2), near the middle of the first output. With
                ' three outputs the height is 2 * 79 = 158, reaching the last one, and a single
                ' output gives zero height.
                OUTVerticalLine.Location = New Point(OUTLocaltion.X, OUTLocaltion.Y + 39.5 - 2)
                OUTVerticalLine.Height = (PLC_OUT_NodeList.Count - 1) * 79
                OUTVerticalLine.BringToFront()
            Catch ex As Exception
                MsgBox(ex.ToString)
            Finally
                ParentPNL.ResumeLayout()
                ParentPNL.Refresh()
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Expects the panel's Tag to hold that panel's PLC_Information instance.
    ''' </summary>
    Public Shared Function FindInfoClass(PNL As Panel) As PLC_Information

        Return PNL.Tag

    End Function

End Class
