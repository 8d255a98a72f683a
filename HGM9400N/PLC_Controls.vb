''' <summary>
''' Two user controls for a ladder-style PLC editor. PLC_User_Head sits at the top of a program
''' panel. Its delete picture removes that panel and its PLC_Information entry. Its save picture
''' turns the panel's ladder and output nodes into rows of 16 bytes and writes each byte as a
''' decimal text line to a .plc file. PLC_Variable is an operand box: it publishes itself through
''' the shared CurrentVar before opening Frm_Variable, and on a confirmed delete it removes itself
''' from its parent. Most click handlers call SetCurrentNodeNothing first, so no node stays
''' selected.
''' </summary>
Public Class PLC_User_Head
    Public Const Len As Integer = 90
    Public InfoClass As PLC_Information

    Private Sub PLC_User_Head_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click, LineA.Click
        ' The head and LineA share this handler, so a click on either repaints the background of
        ' the containing panel.
        SetGridBackground(Parent)
    End Sub

    Private Sub PLC_User_Head_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Pic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic1.Click
        ' Any result other than OK aborts, including closing the message box.
        If MsgBox(Info(info_Text.确定删除吗), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) <> MsgBoxResult.Ok Then
            Return
        End If
        tempi = 0
        SetCurrentNodeNothing()
        ' The panel is detached from its own parent first. This control is still the panel's
        ' child, so Parent still points to the detached panel and the lookup on the next line
        ' finds its info class.
        Parent.Parent.Controls.Remove(Parent)
        PLC_Information.FindInfoClass(Parent).DeleteFromInfoList()
    End Sub

    Private Sub Pic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic2.Click
        Dim dlgSaveModeFile As New SaveFileDialog
        With dlgSaveModeFile
            Dim j As Integer = 0
            Dim i As Integer = 0
            Dim ntfn As Integer = 0
            ' Clearing the name makes the dialog open with an empty file box.
            .FileName = ""
            .Filter = "PLC(*.plc)|*.plc"
            If .ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                Return
            End If
            Try
                ' The name must have at least five characters and end in ".plc" in any letter
                ' case. For "a.PLC", Len is 5, so Mid takes four characters from position 2,
                ' giving ".PLC", which LCase turns into ".plc". Any other name returns silently
                ' and nothing is written.
                If Strings.Len(.FileName) < 5 Then Return

                If LCase(Mid(.FileName, Strings.Len(.FileName) - 3, 4)) <> ".plc" Then
                    Return
                End If

                '文件合法 .子节点的数目不得大于 100个。内容按行排列，除了赋值和不带条件的逻辑函数外，所有的 FUN,均带有条件。
                '最大行数是256行。行号第1字节是小8位，第2字节是高4位。第2字节高4位是分隔，分隔行的行号为FFFh(固定为4095)
                '第3字节，改行条件的数目，若为0、有3条件型、有2条件型、4条件型、无条件型，循环有效函数，循环无效函数
                Dim Para(,) As Byte
                ' There are 690 rows of 16 bytes, all starting at zero. Writing past the last row
                ' throws, and the Catch below reports a generic error.
                ReDim Para(0 To 690 - 1, 0 To 15)

                Dim tmp As PLC_Information = PLC_Information.FindInfoClass(Parent)
                ' index starts at -1 so that the first pre-increment lands on row 0. After the
                ' call it takes whatever row LaddertoI leaves in j1, so output rows continue
                ' straight after the ladder rows.
                Dim index As Integer = -1
                Dim j1 As Short = CType(index, Short)
                PLC_Condition_Node.LaddertoI(tmp.FirstLeafNode.RootNode, Para, j1)
                index = j1

                For Each Ele As PLC_OUT_Node In PLC_Information.FindInfoClass(Parent).PLC_OUT_NodeList
                    index = index + 1
                    ' The row number is stored 1-based, low byte first. For index 299 the number
                    ' is 300 (0x12C), so byte 0 is 44 and byte 1 is 1.
                    Para(index, 0) = ((index + 1)) And &HFF
                    '前4位起始，后4位功能，第二字的前6位起始，后十位功能参数赋值
                    Para(index, 1) = ((index + 1) >> 8)
                    ' Every output row carries 1 and 8 in bytes 2 and 3. The closing row uses 9
                    ' instead.
                    Para(index, 2) = 1
                    Para(index, 3) = 8

                    ' Byte 4 picks a group and byte 7 an operation within it. Flags use group 0
                    ' (set 0, reset 1, toggle 2, drive 3). Counters use group 1 (increment 0,
                    ' decrement 1, reset 2). Timer delay is 2, trigger is 3, alarm reset is 4,
                    ' cycle timer is 5, parameter is 6 and CommRT is 7. A type matching no case
                    ' leaves bytes 4 to 15 at zero.
                    Select Case Ele.OUTType
                        Case Enum_OutType.SetFlag
                            Para(index, 4) = 0
                            ' A value outside 0 to 255 makes the Byte conversion throw. Control
                            ' then goes to the Catch before any file is opened.
                            Para(index, 5) = CType(Ele.FlagValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 0
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.DecrementCounter
                            Para(index, 4) = 1
                            Para(index, 5) = CType(Ele.CounterValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 1
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.CycleTimer
                            Para(index, 4) = 5
                            Para(index, 5) = CType(Ele.TimerValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 0
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.Parameter
                            Para(index, 4) = 6
                            ' The 16-bit address is split low byte first: 0x0123 gives 0x23 in
                            ' byte 5 and 0x01 in byte 6. ParaValue is split the same way into
                            ' bytes 8 and 9.
                            Para(index, 5) = CType(Ele.ParaAddress And &HFF, Byte)
                            Para(index, 6) = CType(Ele.ParaAddress >> 8, Byte)
                            Para(index, 7) = 0
                            Para(index, 8) = CType(Ele.ParaValue And &HFF, Byte)
                            Para(index, 9) = CType(Ele.ParaValue >> 8, Byte)
                            For i = 10 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.ResetFlag
                            Para(index, 4) = 0
                            Para(index, 5) = CType(Ele.FlagValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 1
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.DriveFlag
                            Para(index, 4) = 0
                            Para(index, 5) = CType(Ele.FlagValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 3
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.ToggleFlag
                            Para(index, 4) = 0
                            Para(index, 5) = CType(Ele.FlagValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 2
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.IncrementCounter
                            Para(index, 4) = 1
                            Para(index, 5) = CType(Ele.CounterValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 0
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.ResetCounter
                            Para(index, 4) = 1
                            Para(index, 5) = CType(Ele.CounterValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 2
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.TimerDelay
                            Para(index, 4) = 2
                            Para(index, 5) = CType(Ele.TimerValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 0
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.TriggerFunction
                            Para(index, 4) = 3
                            Para(index, 5) = CType(Ele.FunValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 0
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.ResetAlarm
                            Para(index, 4) = 4
                            ' The alarm number takes two bytes, low byte first, unlike the
                            ' one-byte flag, counter and timer values.
                            Para(index, 5) = CType(Ele.AlarmValue And &HFF, Byte)
                            Para(index, 6) = CType((Ele.AlarmValue >> 8), Byte)
                            Para(index, 7) = 0
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                        Case Enum_OutType.CommRT
                            Para(index, 4) = 7
                            ' CommRT takes its number from CounterValue.
                            Para(index, 5) = CType(Ele.CounterValue, Byte)
                            Para(index, 6) = 0
                            Para(index, 7) = 0
                            For i = 8 To 15 : Para(index, i) = 0 : Next
                    End Select

                Next
                '最后一行
                index = index + 1
                ' The closing row is numbered one past the last output row. Bytes 2 and 3 hold 1
                ' and 9, and all other bytes are zero.
                Para(index, 0) = ((index + 1)) And &HFF
                Para(index, 1) = ((index + 1) >> 8)
                Para(index, 2) = 1
                Para(index, 3) = 9
                For i = 4 To 15 : Para(index, i) = 0 : Next
                ntfn = FreeFile()
                ' Output mode creates the file or overwrites an existing one.
                FileOpen(ntfn, .FileName, OpenMode.Output)
                ' Rows go out in order, 16 lines per row, so the file has (index + 1) * 16 lines.
                ' Print adds no line break of its own, so vbCrLf supplies it.
                For j = 0 To index
                    For i = 0 To 15
                        Print(ntfn, CType(Para(j, i), String) & vbCrLf)
                    Next
                Next
                MsgBox(Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(info_Text.保存))
            Catch ex As Exception
                ' Every failure gets the same message. Finally then releases the file number.
                MsgBox(Info(info_Text.错误))
            Finally
                FileClose(ntfn)
            End Try
        End With
    End Sub
End Class

''' <summary>
''' Holds two operands, X and Y, and the operator between them. Each operand has a type plus fields
''' for a variable index, constant, measure index, parameter address and CommRT index.
''' </summary>
Public Class PLC_Variable
    ''' <summary>
    ''' Set just before Frm_Variable opens, so code running during the modal dialog can reach the
    ''' box being edited. It is never cleared afterwards.
    ''' </summary>
    Public Shared CurrentVar As PLC_Variable
    Public VarXType As Variable_Type
    Public VarXVarIndex As Byte
    Public VarXConstValue As UInt32
    Public VarXMeasureIndex As Integer
    Public VarXParameterAddress As UInt16
    Public VarXCommRTIndex As UInt16

    Public VarYType As Variable_Type
    Public VarYVarIndex As Byte
    Public VarYConstValue As UInt32
    Public VarYMeasureIndex As Integer
    Public VarYParameterAddress As UInt16
    Public VarYCommRTIndex As UInt16

    Public VarOperate As Variable_Operator

    Private _VarIndex As Byte
    ''' <summary>
    ''' 变量序号
    ''' </summary>
    <System.ComponentModel.Description("变量序号")> _
    Public Property VarIndex() As Byte
        Get
            Return _VarIndex
        End Get
        Set(ByVal value As Byte)
            _VarIndex = value
        End Set
    End Property
    Private _VarName As String
    <System.ComponentModel.Description("变量序号")> _
    Public Property VarName() As String
        Get
            Return _VarName
        End Get
        Set(ByVal value As String)
            _VarName = value
            ' Assigning the name also updates Label1, so the display always matches the property.
            Label1.Text = value
        End Set
    End Property


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SetCurrentNodeNothing()
        CurrentVar = Me
        ' ShowDialog blocks until the form closes. The Close call runs only after it returns.
        Frm_Variable.ShowDialog()
        Frm_Variable.Close()
    End Sub

    Private Sub PLC_Variable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub Pic1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic1.Click
        If MsgBox(Info(info_Text.确定删除吗), MsgBoxStyle.OkCancel + MsgBoxStyle.Exclamation, Info(info_Text.警告)) <> MsgBoxResult.Ok Then
            Return
        End If
        ' Unlike the head's delete, this only detaches the control and updates no info list.
        Parent.Controls.Remove(Me)
        SetCurrentNodeNothing()
    End Sub

    Private Sub Pic3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetCurrentNodeNothing()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        SetCurrentNodeNothing()
    End Sub

    Private Sub PLC_Variable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the 英文 and 繁体 settings change the caption. Any other language keeps the text
        ' Button1 already has.
        If NorleNix.Common.Language = NorleNix.Common._Language.英文 Then
            Button1.Text = "编辑"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.繁体 Then
            Button1.Text = "編輯"
        End If
    End Sub
End Class
