' Models one ladder rung drawn on a panel: its output nodes, its condition node graphics, its
' vertical connector lines and backup copies of those lists. CreateOUTLadder places the output
' nodes in one column to the right of the widest condition row and joins them with one vertical
' bar. The width of that column comes from the root node reached through FirstLeafNode. Output
' nodes should be added through InsertToOUTList so that each one holds a reference back to this
' object. FindInfoClass gets this object back from a panel's Tag.
Imports NorleNix.Common

Public Class PLC_Information
    Public Shared PLC_InfoList As New List(Of PLC_Information)
    Public ParentPNL As Panel

    '一组逻辑图形，第一个表达式结果，输出到输出节点
    Public PLC_OUT_NodeList As New List(Of PLC_OUT_Node)
    '一组逻辑图形
    Public HorizontalLineList As New List(Of PLC_Condition_Node)
    '图形中的竖线
    Public VerticalLineList As New List(Of Label)

    '备份图形
    Public OldLineH As New List(Of PLC_Condition_Node)
    Public OldLineV As New List(Of Label)

    ''' <summary>
    ''' Created once and reused by every CreateOUTLadder call, which adds it to the panel only the
    ''' first time.
    ''' </summary>
    Private OUTVerticalLine As New Label
    Private _FirstLeafNode As PLC_Condition_Node

    ''' <summary>
    ''' Takes the first condition node on the panel shown as Normal or Last, goes to its RootNode,
    ''' then follows FirstNode down until it reaches a Leaf; returns Nothing when the panel has no
    ''' such node.
    ''' </summary>
    ReadOnly Property FirstLeafNode() As PLC_Condition_Node
        '不采用赋值的方法，而是在编辑时进行遍历搜索，
        '这样，复制粘贴时就不需要刷新这个值了，根节点更换也不影响查找了。
        Get
            For Each c In ParentPNL.Controls
                If c.GetType Is GetType(PLC_Condition_Node) Then
                    Dim sNode As PLC_Condition_Node = c
                    If sNode.NodeDisplayType = Enum_NodeDisplayType.Display_Normal Or sNode.NodeDisplayType = Enum_NodeDisplayType.Display_Last Then
                        Dim RootNode As PLC_Condition_Node = sNode.RootNode
                        While 1 = 1
                            If RootNode.NodeType = Enum_NodeType.Leaf Then
                                Return RootNode
                            Else
                                RootNode = RootNode.FirstNode
                            End If
                        End While
                    End If
                End If
            Next
            Return Nothing
        End Get
    End Property

    Sub InsertToInfoList(Optional ByVal Loc As Byte = 0)
    End Sub

    Sub DeleteFromInfoList()
        If PLC_InfoList.Contains(Me) Then
            PLC_InfoList.Remove(Me)
        End If
    End Sub

    ''' <summary>
    ''' Loc must be from 0 to the current count, or List.Insert throws.
    ''' </summary>
    Sub InsertToOUTList(ByVal value As PLC_OUT_Node, ByVal Loc As Byte)
        PLC_OUT_NodeList.Insert(Loc, value)
        value.PLC_InfoClass = Me
    End Sub

    Sub DeleteFromOUTList(ByVal value As PLC_OUT_Node)
        If PLC_OUT_NodeList.Contains(value) Then
            PLC_OUT_NodeList.Remove(value)
        End If
    End Sub

    ''' <summary>
    ''' Does nothing when there are no output nodes; any exception is shown in a message box, and
    ''' layout is resumed and the panel repainted either way.
    ''' </summary>
    Sub CreateOUTLadder()
        Dim i As Integer
        If PLC_OUT_NodeList.Count > 0 Then
            Try
                ParentPNL.SuspendLayout()
                Dim RootNode = Me.FirstLeafNode.RootNode
                '最长的一条横线的Location 
                Dim FirstPt As Point
                ' For example, with XMaxNums = 3, X = 90 + 2 * 101 + 128 = 420.
                FirstPt = New Point(90 + (RootNode.XMaxNums - 1) * 101 + 128, 0)

                If Not ParentPNL.Controls.Contains(PLC_OUT_NodeList(0)) Then
                    ParentPNL.Controls.Add(PLC_OUT_NodeList(0))
                End If
                PLC_OUT_NodeList(0).Location = FirstPt

                For i = 1 To PLC_OUT_NodeList.Count - 1
                    If Not ParentPNL.Controls.Contains(PLC_OUT_NodeList(i)) Then
                        ParentPNL.Controls.Add(PLC_OUT_NodeList(i))
                    End If
                    ' Rows are 79 pixels apart, so output 2 sits at Y = 158.
                    PLC_OUT_NodeList(i).Location = New Point(FirstPt.X, i * 79)
                Next

                If Not ParentPNL.Controls.Contains(OUTVerticalLine) Then
                    ParentPNL.Controls.Add(OUTVerticalLine)
                End If

                Me.OUTVerticalLine.BackColor = Color.Black
                OUTVerticalLine.Width = 3
                ' CInt(39.5 - 2) rounds 37.5 to 38, near the middle of the first row; the height
                ' (Count - 1) * 79, which is 158 for three outputs, reaches the same offset in the
                ' last row.
                Me.OUTVerticalLine.Location = New Point(FirstPt.X, CInt(FirstPt.Y + 79 / 2 - 2))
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

    Shared Function FindInfoClass(ByVal PNL As Panel) As PLC_Information
        If PNL.Tag IsNot Nothing Then
            Return PNL.Tag
        Else
            Return Nothing
        End If
    End Function
End Class


Public Class PLC_NodeClass
    Public Property ConditionType As Enum_NodeConditionType

    Public Property Polarity As Integer
        Get
        End Get
        Set(ByVal value As Integer)
        End Set
    End Property

End Class
