''' <summary>
''' A header strip on a ladder-program panel that lets the user delete that panel or export its
''' program to a .plc text file. Deleting asks for confirmation, clears the current node selection,
''' removes the parent panel from its container and drops its information entry. Saving builds a
''' table of 16-byte records: the ladder condition rows first, then one record per output node, then
''' a closing record. It then writes every byte as a decimal text line. The PLC_Information found
''' from the parent panel supplies both the ladder tree and the output list.
''' </summary>
Public Class PLC_User_Head
#Region "初始化"
    Public Const Len As Integer = 90 '输入-输出-功能的高度
    Public InfoClass As PLC_Information
#End Region

#Region "事件定义"

    ''' <summary>
    ''' Clicking the header or LineA only resets the grid background of the parent panel.
    ''' </summary>
    Private Sub PLC_User_Head_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, LineA.Click
        SetGridBackground(Me.Parent)
    End Sub

    Private Sub PLC_User_Head_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub Pic1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic1.Click

        ' Nothing changes unless the user presses OK; Cancel leaves the panel and its information
        ' entry in place.
        If (MsgBox(Common.Info(ParaSet.info_Text.确定删除吗), MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, Common.Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok) Then

            tempi = 0 '串口数据无BACK
            SetCurrentNodeNothing()
            ' The panel that holds this header is removed from its own container, not just the
            ' header itself.
            Me.Parent.Parent.Controls.Remove(Me.Parent)
            PLC_Information.FindInfoClass(Me.Parent).DeleteFromInfoList()

        End If
    End Sub

    Private Sub Pic2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pic2.Click '保存文件
        Dim saveFileDialog0 As New SaveFileDialog()
        Dim fp, j, k As Integer
        fp = 0

        ' Room for 800 records (rows 0 to 799) of 16 bytes each; condition rows, output records
        ' and the closing record together must fit in these rows.
        Dim mCHAR(799, 15) As Byte
        Dim LastLine As Integer

        With saveFileDialog0

            .FileName = "" '设置几个默认值
            .Filter = "PLC(*.plc)|*.plc"
            If (.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                Try
                    ' The name must have at least five characters and end in ".plc" in any letter
                    ' case, or the save ends silently; the Finally block still runs.
                    If Strings.Len(.FileName) < 5 Then Exit Sub
                    If LCase(Mid(.FileName, Strings.Len(.FileName) - 3, 4)) <> ".plc" Then Exit Sub

                    Dim LadderControlProject As PLC_Information
                    LadderControlProject = PLC_Information.FindInfoClass(Me.Parent)

                    ' Output records start at the row after LastLine, so a starting value of -1
                    ' puts the first record at row 0 when no condition rows are written.
                    LastLine = -1
                    PLC_Condition_Node.LaddertoI(LadderControlProject.FirstLeafNode.RootNode, mCHAR, LastLine)

                    '输出
                    Dim li As List(Of PLC_OUT_Node)
                    li = PLC_Information.FindInfoClass(Me.Parent).PLC_OUT_NodeList

                    Dim pn As PLC_OUT_Node

                    Dim EquNum As Integer

                    EquNum = LastLine
                    For Each pn In li

                        EquNum = EquNum + 1
                        ' Bytes 0 and 1 hold the 1-based record number, low byte first: row 299
                        ' gives 300 = &H12C, so byte 0 is &H2C and byte 1 is 1.
                        mCHAR(EquNum, 0) = (EquNum + 1) And &HFF
                        mCHAR(EquNum, 1) = (EquNum + 1) >> 8
                        ' Bytes 2 and 3 set to 1 and 8 mark the record as an output record.
                        mCHAR(EquNum, 2) = 1 'ctrlLength
                        mCHAR(EquNum, 3) = 8 'ctrlType
                        '根据输出类型，写入数据

                        Select Case pn.OUTType
                            Case Enum_OutType.SetFlag
                                mCHAR(EquNum, 4) = (0)
                                mCHAR(EquNum, 5) = (pn.FlagValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 0
                            Case Enum_OutType.ResetFlag
                                mCHAR(EquNum, 4) = (0)
                                mCHAR(EquNum, 5) = (pn.FlagValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 1
                            Case Enum_OutType.ToggleFlag
                                mCHAR(EquNum, 4) = (0)
                                mCHAR(EquNum, 5) = (pn.FlagValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 2
                            Case Enum_OutType.DriveFlag
                                mCHAR(EquNum, 4) = (0)
                                mCHAR(EquNum, 5) = (pn.FlagValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 3
                            Case Enum_OutType.IncrementCounter
                                mCHAR(EquNum, 4) = (1)
                                mCHAR(EquNum, 5) = (pn.CounterValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 0
                            Case Enum_OutType.DecrementCounter
                                mCHAR(EquNum, 4) = (1)
                                mCHAR(EquNum, 5) = (pn.CounterValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 1
                            Case Enum_OutType.ResetCounter
                                mCHAR(EquNum, 4) = (1)
                                mCHAR(EquNum, 5) = (pn.CounterValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 2

                            Case Enum_OutType.TimerDelay
                                mCHAR(EquNum, 4) = (2)
                                mCHAR(EquNum, 5) = (pn.TimerValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 0
                            Case Enum_OutType.TriggerFunction
                                mCHAR(EquNum, 4) = (3)
                                mCHAR(EquNum, 5) = (pn.FunValue)
                                mCHAR(EquNum, 6) = 0
                                mCHAR(EquNum, 7) = 0

                            Case Enum_OutType.ResetAlarm
                                mCHAR(EquNum, 4) = (4)
                                ' Only the alarm value spans two bytes, low then high: 300 gives
                                ' 44 in byte 5 and 1 in byte 6.
                                mCHAR(EquNum, 5) = (pn.AlarmValue And &HFF)
                                mCHAR(EquNum, 6) = (pn.AlarmValue >> 8)
                                mCHAR(EquNum, 7) = 0

                        End Select
                        ' Bytes 8 to 15 are not used by any output type and are written as zero.
                        For j = 8 To 15
                            mCHAR(EquNum, j) = 0
                        Next
                    Next

                    ' A closing record of type 9 with all data bytes zero follows the last output,
                    ' and its number continues the same sequence.
                    EquNum = EquNum + 1
                    mCHAR(EquNum, 0) = (EquNum + 1) And &HFF
                    mCHAR(EquNum, 1) = (EquNum + 1) >> 8
                    mCHAR(EquNum, 2) = 1
                    mCHAR(EquNum, 3) = 9

                    For j = 4 To 15
                        mCHAR(EquNum, j) = 0
                    Next
                    'Local Storage

                    fp = FreeFile()
                    ' Output mode creates the file or overwrites an existing one.
                    FileOpen(fp, saveFileDialog0.FileName, OpenMode.Output)

                    '存储过程

                    For j = 0 To EquNum
                        For k = 0 To 15
                            Print(fp, mCHAR(j, k) & vbCrLf)
                        Next
                    Next

                    MsgBox(Common.Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.保存))

                Catch ex As Exception
                    MsgBox(Common.Info(ParaSet.info_Text.错误), MsgBoxStyle.OkOnly)
                Finally
                    FileClose(fp)
                End Try
            End If
        End With
    End Sub
#End Region

End Class
