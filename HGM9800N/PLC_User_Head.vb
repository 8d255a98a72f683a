''' <summary>
''' A header control that sits on a ladder panel and acts for that panel's whole ladder. Clicking it
''' or LineA refreshes the grid background of the parent panel. Pic1 deletes the panel and its data
''' after confirmation. Pic2 exports the ladder to a .plc text file. Both look up the ladder's data
''' with PLC_Information.FindInfoClass, keyed by the parent Panel.
''' </summary>
Public Class PLC_User_Head
    Public Const Len As Int32 = 90
    Public  InfoClass As PLC_Information

    Private Sub PLC_User_Head_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, LineA.Click
        SetGridBackground(CType(Parent, Panel))
    End Sub

    Private Sub PLC_User_Head_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Pic1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic1.Click
        ' Cancel leaves everything untouched. Only OK goes on to clear the selection and delete.
        If MsgBox(Info(ParaSet_9800N.info_Text.确定删除吗), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(ParaSet_9800N.info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        tempi = 0
        SetCurrentNodeNothing()
        ' Removing the panel from its container does not change this control's own Parent, so the
        ' lookup on the next line still finds the panel's PLC_Information.
        Parent.Parent.Controls.Remove(Parent)
        PLC_Information.FindInfoClass(CType(Parent, Panel)).DeleteFromInfoList()
    End Sub

    Private Sub Pic2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Pic2.Click
        Dim FileSave As New SaveFileDialog
        Dim FileNo As Integer = 0
        Dim i, j As Integer
        FileSave.FileName = ""
        FileSave.Filter = "PLC(*.plc)|*.plc"
        If FileSave.ShowDialog <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        Try
            ' The name must be at least 5 characters and end in ".plc", compared
            ' case-insensitively. Otherwise the method returns without writing anything or showing
            ' any message.
            If Strings.Len(FileSave.FileName) < 5 Then
                Exit Sub
            End If
            If LCase(Mid(FileSave.FileName, Strings.Len(FileSave.FileName) - 3, 4)) <> ".plc" Then
                Exit Sub
            End If

            ' There are 800 rows of 16 bytes each. The ladder conditions fill the first rows, then
            ' one row per output node, then one terminating row.
            Dim temp(799, 15) As Byte
            Dim LadderInfo As PLC_Information = PLC_Information.FindInfoClass(CType(Parent, Panel))
            ' The index starts at -1, and each row is written only after the index is incremented.
            ' The output loop carries on from whatever index LaddertoI leaves.
            Dim temp1 As Integer = -1
            PLC_Condition_Node.LaddertoI(LadderInfo.FirstLeafNode.RootNode, temp, temp1)
            Dim nodelist As List(Of PLC_OUT_Node) = PLC_Information.FindInfoClass(CType(Parent, Panel)).PLC_OUT_NodeList
            For Each node As PLC_OUT_Node In nodelist
                temp1 += 1
                ' Bytes 0 and 1 hold the 1-based row number, low byte first. For example, index
                ' 299 gives row 300, which is stored as 44 and 1.
                temp(temp1, 0) = CByte((temp1 + 1) And 255)
                temp(temp1, 1) = CByte((temp1 + 1) >> 8)
                temp(temp1, 2) = &H1
                ' Byte 3 is 8 for an output row. The terminating row below uses 9 instead.
                temp(temp1, 3) = &H8
                ' Byte 4 picks the category: 0 is flag, 1 is counter, 2 is timer, 3 is function
                ' and 4 is action. Byte 5 holds the value, and byte 7 holds the sub-operation
                ' within the category.
                Select Case CType(node.OUTType, Enum_OutType)
                    Case Enum_OutType.FLASET1OUT
                        temp(temp1, 4) = 0
                        temp(temp1, 5) = CByte(node.FlagValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 0
                    Case Enum_OutType.FLASET2OUT
                        temp(temp1, 4) = 0
                        temp(temp1, 5) = CByte(node.FlagValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 1
                    Case Enum_OutType.FLASET3OUT
                        temp(temp1, 4) = 0
                        temp(temp1, 5) = CByte(node.FlagValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 2
                    Case Enum_OutType.FLARESETOUT
                        temp(temp1, 4) = 0
                        temp(temp1, 5) = CByte(node.FlagValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 3
                    Case Enum_OutType.COUNTERSETOUT
                        temp(temp1, 4) = 1
                        temp(temp1, 5) = CByte(node.CounterValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 0
                    Case Enum_OutType.COUNTERADDOUT
                        temp(temp1, 4) = 1
                        temp(temp1, 5) = CByte(node.CounterValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 1
                    Case Enum_OutType.COUNTERRESETOUT
                        temp(temp1, 4) = 1
                        temp(temp1, 5) = CByte(node.CounterValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 2
                    Case Enum_OutType.TIMERSETOUT
                        temp(temp1, 4) = 2
                        temp(temp1, 5) = CByte(node.TimerValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 0
                    Case Enum_OutType.FUNOUT
                        temp(temp1, 4) = 3
                        temp(temp1, 5) = CByte(node.FunValue)
                        temp(temp1, 6) = 0
                        temp(temp1, 7) = 0
                    Case Enum_OutType.ACTIONOUT     '0x04,动作输出
                        temp(temp1, 4) = 4
                        ' The action value is split across two bytes: the low byte goes in byte 5
                        ' and the high byte in byte 6.
                        temp(temp1, 5) = CByte(node.AlarmValue And 255)
                        temp(temp1, 6) = CByte(node.AlarmValue >> 8)
                        temp(temp1, 7) = 0
                End Select
                ' Bytes 8 to 15 are always zero for output rows.
                For j = 8 To 15
                    temp(temp1, j) = 0
                Next
            Next
            ' This closing row marks the end of the table and is written after all the output
            ' rows.
            temp1 += 1
            temp(temp1, 0) = CByte((temp1 + 1) And 255)
            temp(temp1, 1) = CByte((temp1 + 1) >> 8)
            temp(temp1, 2) = &H1
            temp(temp1, 3) = &H9
            For j = 4 To 15
                temp(temp1, j) = 0
            Next
            FileNo = FreeFile()
            FileOpen(FileNo, FileSave.FileName, OpenMode.Output)
            ' Each byte is printed as decimal text on its own line, so every row takes 16 lines of
            ' the file.
            For i = 0 To temp1
                For j = 0 To 15
                    Print(FileNo, temp(i, j) & vbNewLine)
                Next
            Next
            MsgBox(Info(ParaSet_9800N.info_Text.文件保存成功), MsgBoxStyle.Exclamation, Info(ParaSet_9800N.info_Text.保存))
        Catch ex As Exception
            MsgBox(Info(ParaSet_9800N.info_Text.错误))
        Finally
            FileClose(FileNo)
        End Try
    End Sub
End Class
