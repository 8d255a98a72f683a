''' <summary>
''' DrawLadder: rebuilds the ladder of the open Frm_PLC from program rows (the
''' inverse of Frm_PLC.WriteValue). Logic rows (an instruction list: LD/LDNOT open a contact,
''' AND/ANDNOT and OR/ORNOT join one in series or parallel, ANDLD/ORLD join the two last blocks)
''' become a condition tree on a rung panel, the output rows its coils (a LineSize9 row ends the
''' rung), label rows a PLC_Label (6 characters a row, byte 3 the row count), variable rows a
''' PLC_Variable; the filler row ends the program. Contacts are decoded by RestoreNode.
''' </summary>
Partial Module Mod_PLCReadWrite

    ''' <summary>Implemented where the editor can work for another model's program (HGM9800N).</summary>
    Partial Private Sub GetHostCount(ByRef Count As Integer)
    End Sub

    ''' <summary>Implemented where the editor's own rows mark their kinds with other codes (HGM9X00): a copy in Enum_LineID's.</summary>
    Partial Private Sub ToLineKinds(ByRef Data(,) As Byte)
    End Sub

    ''' <summary>Implemented by each part: the name of measured quantity Index in the list its Frm_Variable shows.</summary>
    Partial Private Sub GetMeasureName(ByVal Index As Integer, ByRef Name As String)
    End Sub

    Public Sub DrawLadder(ByVal Data(,) As Byte, ByVal Count As Integer)
        If Count < 0 Then
            Count = PLC_Count
            GetHostCount(Count)
        End If
        ToLineKinds(Data)
        Count = Math.Min(Count, Data.GetLength(0))
        Dim Editor As Frm_PLC = Frm_PLC
        Editor.FLPMain.SuspendLayout()
        For Each c As Control In Editor.FLPMain.Controls.Cast(Of Control).ToArray
            Editor.FLPMain.Controls.Remove(c)
            c.Dispose()
        Next
        PLC_Information.PLC_InfoList.Clear()
        PLC_Condition_Node.CurrentNode = Nothing
        PLC_OUT_Node.CurrentOUT = Nothing
        Dim Stack As New Stack(Of PLC_Condition_Node)
        Dim Rung As Panel = Nothing
        Dim i As Integer = 0
        While i < Count
            Select Case Data(i, 2)
                Case Enum_LineID.Logic_Definition
                    If Data(i, 3) <= LogicType.ORNOT Then
                        Dim Leaf As New PLC_Condition_Node
                        RestoreNode(Leaf, i, Data)
                        Leaf.NodePolarity = If(Data(i, 3) Mod 2 = 1, Enum_NodePolarity.NormallyClosed, Enum_NodePolarity.NormallyOpen)
                        Leaf.SetNodeColor(Enum_NodeColor.Blank)
                        Select Case CType(Data(i, 3), LogicType)
                            Case LogicType.LD, LogicType.LDNOT
                                Stack.Push(Leaf)
                            Case LogicType.AND_, LogicType.ANDNOT
                                Stack.Push(JoinNodes(Enum_NodeType.AND_S, Stack.Pop, Leaf))
                            Case Else
                                Stack.Push(JoinNodes(Enum_NodeType.OR_P, Stack.Pop, Leaf))
                        End Select
                    ElseIf Stack.Count >= 2 Then
                        Dim B As PLC_Condition_Node = Stack.Pop, A As PLC_Condition_Node = Stack.Pop
                        Stack.Push(JoinNodes(If(Data(i, 3) = LogicType.ANDLD, Enum_NodeType.AND_S, Enum_NodeType.OR_P), A, B))
                    End If
                Case Enum_LineID.OUT_Definition
                    If Rung Is Nothing AndAlso Stack.Count > 0 Then
                        Rung = Editor.NewRungPanel()
                        Dim Root As PLC_Condition_Node = Stack.Pop
                        Stack.Clear()
                        Root.MiddleTreeToLadder(Root, Rung)
                    End If
                    If Data(i, 3) = Enum_LineSize.LineSize9 Then
                        If Rung IsNot Nothing Then PLC_Information.FindInfoClass(Rung).CreateOUTLadder()
                        Rung = Nothing
                    ElseIf Rung IsNot Nothing Then
                        Dim Coil As New PLC_OUT_Node
                        Select Case Data(i, 4)
                            Case OutID.OUT_OUT_Flag
                                Coil.OUTType = Enum_OutType.SetFlag + Data(i, 7)
                                Coil.FlagValue = Data(i, 5)
                            Case OutID.OUT_OUT_Counter
                                Coil.OUTType = Enum_OutType.IncrementCounter + Data(i, 7)
                                Coil.CounterValue = Data(i, 5)
                            Case OutID.OUT_OUT_Timer
                                Coil.OUTType = Enum_OutType.TimerDelay
                                Coil.TimerValue = Data(i, 5)
                            Case OutID.OUT_OUT_FUN
                                Coil.OUTType = Enum_OutType.TriggerFunction
                                Coil.FunValue = Data(i, 5)
                            Case Else
                                Coil.OUTType = Enum_OutType.ResetAlarm
                                Coil.AlarmValue = Data(i, 5) + Data(i, 6) * 256
                        End Select
                        Coil.LblTop.Text = OutText(Coil)
                        Coil.SetNodeColor(Enum_NodeColor.Blank)
                        Dim Info As PLC_Information = PLC_Information.FindInfoClass(Rung)
                        Info.InsertToOUTList(Coil, CByte(Info.PLC_OUT_NodeList.Count))
                    End If
                Case Enum_LineID.Label_Definition
                    Dim Rows As Integer = Math.Max(1, CInt(Data(i, 3)))
                    Dim Text As New System.Text.StringBuilder
                    For r As Integer = 0 To Rows - 1
                        If i + r >= Count Then Exit For
                        For c As Integer = 0 To 5
                            Text.Append(ChrW(Data(i + r, 4 + c * 2) * 256 + Data(i + r, 5 + c * 2)))
                        Next
                    Next
                    Dim Lbl As PLC_Label = Editor.NewLabelControl()
                    Lbl.LblText = Text.ToString.Trim
                    i += Rows - 1
                Case Enum_LineID.Variable_Definition
                    Dim Var As PLC_Variable = Editor.NewVariableControl()
                    Var.VarIndex = Data(i, 4)
                    Var.VarXType = Data(i, 5)
                    Var.VarXVarIndex = Data(i, 6)
                    Var.VarXConstValue = CUInt(Data(i, 6)) + CUInt(Data(i, 7)) * 256UI + CUInt(Data(i, 8)) * 65536UI + CUInt(Data(i, 9)) * 16777216UI
                    Var.VarXMeasureIndex = CInt(Var.VarXConstValue And &H7FFFFFFFUI)
                    Var.VarOperate = Data(i, 10)
                    Var.VarYType = Data(i, 11)
                    Var.VarYVarIndex = Data(i, 12)
                    Var.VarYConstValue = CUInt(Data(i, 12)) + CUInt(Data(i, 13)) * 256UI + CUInt(Data(i, 14)) * 65536UI + CUInt(Data(i, 15)) * 16777216UI
                    Var.VarYMeasureIndex = CInt(Var.VarYConstValue And &H7FFFFFFFUI)
                    Var.VarName = "X" & (Var.VarIndex + 1)
                    Var.Label2.Text = VariableText(Var)
                Case Else
                    Exit While
            End Select
            i += 1
        End While
        Editor.FLPMain.ResumeLayout()
    End Sub

    ''' <summary>A and B joined in series (AND_S) or in parallel (OR_P); a group of the same kind takes the other's children.</summary>
    Private Function JoinNodes(ByVal Kind As Enum_NodeType, ByVal A As PLC_Condition_Node, ByVal B As PLC_Condition_Node) As PLC_Condition_Node
        Dim Group As PLC_Condition_Node
        If A.NodeType = Kind Then
            Group = A
        Else
            Group = New PLC_Condition_Node(Kind)
            Group.AddNode(A)
            A.ParentNode = Group
        End If
        If B.NodeType = Kind Then
            For Each Child As PLC_Condition_Node In B.PCNodeList.ToArray
                Group.AddNode(Child)
                Child.ParentNode = Group
            Next
            B.Dispose()
        Else
            Group.AddNode(B)
            B.ParentNode = Group
        End If
        Return Group
    End Function

    ''' <summary>The caption of a variable as its editor's OK (Frm_Variable) gives it, from the same names: "X3 = X1 + 250".</summary>
    Private Function VariableText(ByVal Var As PLC_Variable) As String
        Dim X As String = OperandText(Var.VarXType, Var.VarXVarIndex, Var.VarXConstValue, Var.VarXMeasureIndex)
        Dim Y As String = OperandText(Var.VarYType, Var.VarYVarIndex, Var.VarYConstValue, Var.VarYMeasureIndex)
        Dim Op As String = PLC_Define.Str_Variable_Operator_C(Var.VarOperate)
        Select Case Var.VarOperate
            Case Variable_Operator.最大, Variable_Operator.最小, Variable_Operator.平均值
                Return Var.VarName & " = " & Op & "(" & X & "," & Y & ")"
            Case Variable_Operator.绝对值
                Return Var.VarName & " = " & Op & "(" & X & ")"
            Case Else
                Return Var.VarName & " = " & X & " " & Op & " " & Y
        End Select
    End Function

    ''' <summary>An operand as the editor's list shows it: a variable "X1", a constant, or a measured quantity's name.</summary>
    Private Function OperandText(ByVal Type As Variable_Type, ByVal VarIndex As Integer, ByVal ConstValue As UInteger, ByVal MeasureIndex As Integer) As String
        Select Case Type
            Case Variable_Type.变量
                Return "X" & (VarIndex + 1)
            Case Variable_Type.常量
                Return CStr(ConstValue)
            Case Else
                Dim Name As String = ""
                GetMeasureName(MeasureIndex, Name)
                Return Name
        End Select
    End Function

    ''' <summary>The caption of a coil as the output editor (Frm_PLC_OUT) gives it: its flag, counter, timer or function and number.</summary>
    Private Function OutText(ByVal Coil As PLC_OUT_Node) As String
        Select Case Coil.OUTType
            Case Enum_OutType.SetFlag, Enum_OutType.ResetFlag, Enum_OutType.ToggleFlag, Enum_OutType.DriveFlag
                Return GetLanStr("标志 ", "Flag# ", "標誌 ") & (Coil.FlagValue + 1)
            Case Enum_OutType.IncrementCounter, Enum_OutType.DecrementCounter, Enum_OutType.ResetCounter
                Return GetLanStr("计数器 ", "Counter# ", "計數器 ") & (Coil.CounterValue + 1)
            Case Enum_OutType.TimerDelay
                Return GetLanStr("定时器 ", "Timer# ", "定時器 ") & (Coil.TimerValue + 1)
            Case Enum_OutType.TriggerFunction
                Return GetLanStr("功能函数 ", "Function# ", "功能函數 ") & (Coil.FunValue + 1)
            Case Else
                Return PLC_Define.GetAlarmValue(Coil.AlarmValue)
        End Select
    End Function
End Module

Partial Module Mod_PLCReadWrite
    ''' <summary>Sets a contact's captions from its fields, as a program read back shows them.</summary>
    Friend Sub ShowNodeText(ByVal Node As PLC_Condition_Node)
        Dim Row(0, 15) As Byte
        Dim Index As Short = -1
        PLC_Condition_Node.LaddertoI(Node, Row, Index)
        RestoreNode(Node, 0, Row)
    End Sub
End Module
