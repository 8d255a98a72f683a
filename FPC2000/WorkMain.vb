' Drives the device polling loop and keeps the selected controller model in step with what the
' device reports. HGM7200_Main is a step machine keyed on the shared WorkNum counter. Each call
' advances the counter by one, and a pending calibration write or Ucode read jumps it to 11 or 15.
' Step 1 resets the command flags in Define.ComCmd and opens the port. ReadMonitor pulls three
' register blocks into Define.ContorlType, RealTimeData and BitData, and on any failure it sets
' WorkNum to 0 so the next step call restarts at step 1. SetControlUI reads the model code at
' RealTimeData(170) and chooses the model name and menu from it.
Imports System.Array

Module WorkMain


    '-------------------------------------------------------------------------------
    '函数名:  HGM7200_Main
    '功  能:  小循环，
    '-------------------------------------------------------------------------------
    Public Sub HGM7200_Main()

        ' WorkNum is shared module state. A value of 0 means restart, so the increment lands on
        ' step 1; any other value moves on to the next step.
        WorkNum += 1

        ' A pending calibration write is checked before the Ucode read, so step 11 wins when both
        ' are requested. Either override replaces the incremented value for this call.
        If Define.ComCmd.WriteJZData > 0 Then
            WorkNum = 11                      '写校准数据
        ElseIf Define.ComCmd.ReadUcode = True Then
            WorkNum = 15                      '读Ucode
        End If

        Select Case WorkNum
            Case 1
                ' Step 1 returns every command flag to its start state. It also sets ReadUcode, so
                ' on the next call the check above forces WorkNum to 15 as long as that flag is
                ' still set.
                Define.ComCmd.RConfig = False
                Define.ComCmd.WConfig = False
                Define.ComCmd.WriteFlag = False
                Define.ComCmd.WriteChars = False
                Define.ComCmd.RData = 0
                Define.ComCmd.RLCDDisPlay = True     '读取相关参数
                Define.ComCmd.RModeConfig = True     '是否读取机型配置
                Define.ComCmd.ReadUcode = True
                Define.ComCmd.WriteJZData = 0
                Define.ComCmd.RemoteControl = 0
                Define.ComCmd.WritePLC = False
                Define.ComCmd.WritePicture = False
                FrmMain.TLSBtnCancel.Visible = False

                ' The port is opened only while no communication error is flagged. A failed open,
                ' or an error that is already flagged, sets WorkNum to 0 so the next call runs
                ' step 1 again.
                If NorleNix.Common.Com_Err = False Then
                    If OpenCom() = False Then
                        WorkNum = 0
                        ' Exiting here skips the ReDim below, so after a failed open RealTimeData
                        ' keeps its previous size and contents.
                        Exit Sub
                    End If
                Else
                    WorkNum = 0
                End If
                ' Sizing RealTimeData to 266 entries (0 to 265) clears it and makes sure index 170
                ' exists. SetControlUI and GetZiku read that index, and it is present even before
                ' the first successful ReadMonitor.
                ReDim Define.RealTimeData(265)


            Case 2


            Case 3

            Case 4

            Case 5

            Case 6


            Case 7

            Case 8

            Case 9


            Case 10


            Case 11

            Case 12


            Case 13


            Case 14


            Case 15


            ' Any WorkNum outside 1 to 15 is reset to 1 and no work is done this call, so the next
            ' call runs step 2 rather than repeating step 1. For example, a WorkNum of 15 with no
            ' pending override becomes 16 and lands here.
            Case Else
                WorkNum = 1


        End Select


    End Sub

    ''' <summary>
    ''' Reads three blocks in a fixed order and copies each one out of InData before the next
    ''' ReadWriteData call refills it. A failed read stops at once, sets WorkNum to 0 and returns
    ''' False. Blocks read before the failure stay updated and later ones keep their old values; for
    ''' example, a failure on the third read leaves RealTimeData fresh but BitData unchanged.
    ''' </summary>
    Public Function ReadMonitor() As Boolean
        Dim Ret As Boolean = False
        Dim i As Integer
        If Common.ReadWriteData(ModAddr, 3, Mod_ComProtocol.CompanyJZAddr, 1, 0) = False Then
            WorkNum = 0
            Return False

        End If
        ' The single value read from CompanyJZAddr becomes the control type.
        Define.ContorlType = InData(0)

        ' 266 values from JianKongAddr fill RealTimeData(0) to RealTimeData(265), including the
        ' model code at index 170.
        If Common.ReadWriteData(ModAddr, 3, Mod_ComProtocol.JianKongAddr, 266, 0) = False Then
            WorkNum = 0
            Return False

        End If


        ' The ReDim comes only after the read has succeeded, so a failed read leaves the previous
        ' RealTimeData intact.
        ReDim Define.RealTimeData(265)
        For i = 0 To 265
            RealTimeData(i) = CType(InData(i), UInt16)
        Next

        ' The third block starts at address 0 and yields 52 values for BitData(0) to BitData(51).
        If Common.ReadWriteData(ModAddr, 3, 0, 52, 0) = False Then
            WorkNum = 0
            Return False

        End If


        ReDim Define.BitData(51)
        For i = 0 To 51
            BitData(i) = CType(InData(i), UInt16)
        Next
        Ret = True

        Return Ret
    End Function
    ''' <summary>
    ''' Maps the model code at RealTimeData(170) to a model name in InitValue(0) and, when asked, to
    ''' the main window's menu. Each branch acts only when the name differs from the current one, so
    ''' repeated calls with the same code do nothing. With ifChangeUI False the name is updated
    ''' silently, and a later call with True then finds a matching name and leaves the menu alone
    ''' too. A code with no branch leaves everything unchanged.
    ''' </summary>
    Public Sub SetControlUI(Optional ByVal ifChangeUI As Boolean = True)
        If Define.RealTimeData(170) = 9210 Then
            If Not Define.InitValue(0) = "HGM9210" Then
                Define.InitValue(0) = "HGM9210"

                If ifChangeUI Then
                    ' InitValue(0) is set before the menu label is refreshed and the item is
                    ' clicked, so both see the new name.
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9210MenuItem.PerformClick()
                End If
            End If


        ElseIf Define.RealTimeData(170) = 9220 Then
            If Not Define.InitValue(0) = "HGM9220" Then
                Define.InitValue(0) = "HGM9220"

                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9220MenuItem.PerformClick()
                End If
            End If


        ElseIf Define.RealTimeData(170) = 9310 Then
            If Not Define.InitValue(0) = "HGM9310" Then
                Define.InitValue(0) = "HGM9310"

                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9310MenuItem.PerformClick()
                End If

            End If

        ElseIf Define.RealTimeData(170) = 9320 Then
            If Not Define.InitValue(0) = "HGM9320" Then
                Define.InitValue(0) = "HGM9320"

                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9320MenuItem.PerformClick()
                End If

            End If

        ElseIf Define.RealTimeData(170) = 9410 Then
            ' This branch and the ones after it put the work in an Else under an empty Then. The
            ' effect is the same as the If Not form used above.
            If Define.InitValue(0) = "HGM9410" Then

            Else
                Define.InitValue(0) = "HGM9410"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9410MenuItem.PerformClick()
                End If
            End If

        ElseIf Define.RealTimeData(170) = 9420 Then
            If (Define.InitValue(0) = "HGM9420") Then

            Else
                Define.InitValue(0) = "HGM9420"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9420MenuItem.PerformClick()
                End If
            End If

        ElseIf Define.RealTimeData(170) = 9510 Then
            If (Define.InitValue(0) = "HGM9510") Then

            Else
                Define.InitValue(0) = "HGM9510"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9510MenuItem.PerformClick()
                End If

            End If

        ElseIf Define.RealTimeData(170) = 9520 Then
            If (Define.InitValue(0) = "HGM9520") Then

            Else
                Define.InitValue(0) = "HGM9520"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9520MenuItem.PerformClick()
                End If
            End If

        ElseIf Define.RealTimeData(170) = 9610 Then
            If (Define.InitValue(0) = "HGM9610") Then

            Else
                Define.InitValue(0) = "HGM9610"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9610MenuItem.PerformClick()
                End If
            End If

        ElseIf Define.RealTimeData(170) = 9620 Then
            If (Define.InitValue(0) = "HGM9620") Then

            Else
                Define.InitValue(0) = "HGM9620"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9620MenuItem.PerformClick()
                End If
            End If

        ElseIf Define.RealTimeData(170) = 9560 Then
            If (Define.InitValue(0) = "HGM9560") Then

            Else
                Define.InitValue(0) = "HGM9560"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9560MenuItem.PerformClick()
                End If
            End If

        ElseIf Define.RealTimeData(170) = 9580 Then
            If (Define.InitValue(0) = "HGM9580") Then

            Else
                Define.InitValue(0) = "HGM9580"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9580MenuItem.PerformClick()
                End If
            End If

        ElseIf Define.RealTimeData(170) = 9120 Then
            If (Define.InitValue(0) = "HGM9120") Then

            Else
                Define.InitValue(0) = "HGM9120"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9120MenuItem.PerformClick()
                End If
            End If

        ElseIf Define.RealTimeData(170) = 9311 Then
            ' Codes 9311 and 9321 do not spell out their names: they map to the MPU(CAN) variants.
            ' For example, code 9311 with InitValue(0) set to "HGM9310" changes the name to
            ' "HGM9310MPU(CAN)" and clicks HGM9310MPUMenuItem.
            If Not Define.InitValue(0) = "HGM9310MPU(CAN)" Then
                Define.InitValue(0) = "HGM9310MPU(CAN)"

                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9310MPUMenuItem.PerformClick()
                End If

            End If

        ElseIf Define.RealTimeData(170) = 9321 Then
            If Not Define.InitValue(0) = "HGM9320MPU(CAN)" Then
                Define.InitValue(0) = "HGM9320MPU(CAN)"

                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9320MPUMenuItem.PerformClick()
                End If

            End If
        ElseIf Define.RealTimeData(170) = 9530 Then
            If (Define.InitValue(0) = "HGM9530") Then

            Else
                Define.InitValue(0) = "HGM9530"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9530ToolStripMenuItem.PerformClick()
                End If
            End If
        ElseIf Define.RealTimeData(170) = 9540 Then
            ' The same code also decides where GetZiku gets glyphs: codes above 9500, such as 9530
            ' and 9540, take its 24 by 24 path.
            If (Define.InitValue(0) = "HGM9540") Then

            Else
                Define.InitValue(0) = "HGM9540"
                If ifChangeUI Then
                    FrmMain.Display_MenuTypeName(Define.InitValue(0))
                    FrmMain.HGM9540ToolStripMenuItem.PerformClick()
                End If
            End If
        End If

    End Sub
End Module
