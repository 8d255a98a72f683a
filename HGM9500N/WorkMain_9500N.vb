Imports NorleNix

''' <summary>
''' Polling loop of HGM9500N, one step a call, as in the sibling models: case 1 clears the
''' command flags, case 2 reads the status word, case 3 runs a remote-control command, case 4
''' reads the configuration (RConfig), case 5 writes it with the PLC communication variables
''' (WConfig), case 6 writes the PLC
''' communication variables (WritePLC). A failure sets WorkNum 0, so the next call starts again.
''' </summary>
Friend Module WorkMain_9500N
    Public RealTimeData(0) As UInt16

    Sub Main_BigCycle()
        WorkNum = WorkNum + 1
        Select Case WorkNum
            Case 1
                Common.ComCmd.RConfig = False
                Common.ComCmd.WConfig = False
                Common.ComCmd.WritePLC = False
                Common.ComCmd.RemoteControl = 0
                Common.ProgressBar.Visible = False
                Common.ProgressBar.Value = 0
                If Not Common.Com_Err Then Common.Com_Refresh = True
            Case 2
                If ReadWriteData(Common.ModAddr, 3, 0, 1, 0, -1) = False Then
                    WorkNum = 0
                    Exit Sub
                End If
                RealTimeData(0) = InData(0)
            Case 3
                If Common.ComCmd.RemoteControl = 0 Then Exit Sub
                ' RemoteControl holds the coil number plus one.
                If ReadWriteData(Common.ModAddr, 5, Common.ComCmd.RemoteControl - 1, &HFF00, 0, -1) = False Then WorkNum = 0
                Common.ComCmd.RemoteControl = 0
            Case 4
                If Not Common.ComCmd.RConfig Then Exit Sub
                Common.ComCmd.RConfig = False
                Common.ProgressBar.Visible = True
                Dim Blocks() As BigConfig = AllBigConfig()
                For i As Integer = 0 To Blocks.Length - 1
                    Common.ProgressBar.Value = i * 90 \ Blocks.Length
                    If Blocks(i).ReadConfig() = False Then
                        WorkNum = 0
                        Common.ProgressBar.Visible = False
                        MsgBox("读取数据失败 Read failed", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Next
                If ReadPLC_CommRT() = False Then
                    WorkNum = 0
                    Common.ProgressBar.Visible = False
                    MsgBox("读取数据失败 Read failed", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Common.ProgressBar.Value = 100
                Common.ProgressBar.Visible = False
                ' The open page reloads from the configuration just read.
                ReadValueFlag = True
                Common.fr.Enabled = False
                Common.fr.Enabled = True
                ReadValueFlag = False
            Case 5
                If Not Common.ComCmd.WConfig Then Exit Sub
                Common.ComCmd.WConfig = False
                ' As on the sibling models, the controller's password (module entry 3) must be known
                ' before anything is written.
                If ReadWriteData(Common.ModAddr, 3, Addr_Config_Module + 3US, 1, 0, -1) = False Then
                    WorkNum = 0
                    MsgBox("写入数据失败 Write failed", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                If InData(0) <> ContrPassword AndAlso Val(InputBox("输入密码 Input Password", "HGM9500N")) <> InData(0) Then
                    Exit Sub
                End If
                ' The open page stores its edits first.
                ReadValueFlag = False
                Common.fr.Enabled = False
                Common.fr.Enabled = True
                Common.ProgressBar.Visible = True
                Common.ProgressBar.Value = 0
                Dim Blocks() As BigConfig = AllBigConfig()
                Dim Avg As Byte = 90 \ Blocks.Length
                For i As Integer = 0 To Blocks.Length - 1
                    ' Only values that differ from the controller's are written.
                    If Blocks(i).ReadModValue() = False OrElse Blocks(i).WriteConfig(i * Avg, Avg) = False Then
                        WorkNum = 0
                        Common.ProgressBar.Visible = False
                        MsgBox("写入数据失败 Write failed", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Next
                ' The PLC communication variables are part of the configuration written.
                If WritePLC_CommRT() = False Then
                    WorkNum = 0
                    MsgBox("写入数据失败 Write failed", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Common.ProgressBar.Value = 100
                Common.ProgressBar.Visible = False
            Case 6
                If Not Common.ComCmd.WritePLC Then Exit Sub
                Common.ComCmd.WritePLC = False
                If WritePLC_CommRT() = False Then
                    WorkNum = 0
                    MsgBox("写入数据失败 Write failed", MsgBoxStyle.Exclamation)
                End If
            Case Else
                WorkNum = 1
        End Select
    End Sub
End Module
