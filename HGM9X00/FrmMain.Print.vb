' Builds a plain-text listing of the controller settings held in IndataConfig, writes it to a
' temporary file beside the executable, and then sends that file to the printer. InitValue(1)
' picks one of three label sets: 0 gives simplified Chinese text, 2 gives traditional Chinese
' text, and any other value gives English. The same choice later decides which encoding reads the
' file back. Each setting index k becomes a "name=value" line stored in the string2 array at a
' computed slot, so the printed order follows slot order rather than index order. Model-specific
' blocks then add slots from 500 upward. The second Try passes the file to pd_PrintPage through
' the streamToPrint, printFont and PageNum state it sets up.
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports System.Text

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

	'打印 
    Private Sub printButton_Click()
        ' string2 starts with slots 0 to 500 and fixes the print order. Slots 0–143 hold indices
        ' 0–143. Slots 144–146 hold indices 151, 258 and 266. Slots 148–258 hold the remapped
        ' block from 277 upward, and slots 261–271 hold indices 684–694. Slots 147, 259, 260 and
        ' 272–500 are never filled by the loops, and the print loop skips them.
        Dim filenum As Integer, lineout As String, string2(500) As String, k As Integer
        ' position holds the target slot for the current index. Every path that reaches the store
        ' sets it first; paths that would leave it stale jump to the continue label instead.
        Dim position As Integer
        ' num2 is the running slot counter for the extra model block that starts after slot 499.
        Dim num1 As Long, num2 As Long, num3 As Long
        Try
            ' FreeFile returns an unused number for the legacy VB file calls below. Both the
            ' success path and the Catch close that same number.
            filenum = FreeFile()
            ' OpenMode.Output creates the file or truncates an existing one, so each run starts
            ' from an empty listing. The reader in the second Try must use this same path.
            FileOpen(filenum, Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", OpenMode.Output)
            ReadWriteFlag = False
            fr.Enabled = False
            fr.Enabled = True
            ' The three language branches below differ only in label text and in whether they call
            ' the _C, _TW or _E converter family. Any change to the slot mapping has to be made in
            ' all three.
            If InitValue(1) = 0 Then
                ' The header line is written straight to the file before any slot, so it is always
                ' the first printed line. InitValue(0) is the model string that is tested again
                ' after the loops.
                Print(filenum, "控制器型号=" & InitValue(0) & vbCrLf)
                ' The loop bound is 694, so the branches below only ever see indices 0 through
                ' 694.
                For k = 0 To 694
                    ' Indices 277 to 683 form the block whose raw values may be shown signed.
                    ' Every other index is formatted unsigned in the Else branch.
                    If (k >= 277 And k < 684) Then
                        ' Values of 32768 and above go through Cint16. Smaller values are printed
                        ' through CUInt.
                        If IndataConfig(k) >= 32768 Then
                            lineout = GetName(k) & "=" & Cint16(IndataConfig(k))
                        Else
                            lineout = GetName(k) & "=" & CUInt(IndataConfig(k))
                        End If
                        ' Each range is shifted down by its own offset so the ranges pack into
                        ' consecutive slots. For example, 277 − 129 gives slot 148 and 281 gives
                        ' 152. Then 285 − 132 continues at 153, and the last range ends at 597 −
                        ' 339 = slot 258.
                        If (k >= 277 And k <= 281) Then
                            position = k - 129
                        ElseIf (k >= 285 And k <= 292) Then
                            position = k - 132
                        ElseIf (k >= 319 And k <= 329) Then
                            position = k - 158
                        ElseIf (k >= 333 And k <= 335) Then
                            position = k - 161
                        ElseIf (k >= 340 And k <= 343) Then
                            position = k - 165
                        ElseIf (k >= 370 And k <= 372) Then
                            position = k - 191
                        ElseIf (k >= 383 And k <= 386) Then
                            position = k - 201
                        ElseIf (k >= 413 And k <= 433) Then
                            position = k - 227
                        ElseIf (k >= 460 And k <= 476) Then
                            position = k - 253
                        ElseIf (k >= 503 And k <= 507) Then
                            position = k - 279
                        ElseIf (k >= 518 And k <= 522) Then
                            position = k - 289
                        ElseIf (k >= 533 And k <= 537) Then
                            position = k - 299
                        ElseIf (k >= 548 And k <= 552) Then
                            position = k - 309
                        ElseIf (k >= 563 And k <= 567) Then
                            position = k - 319
                        ElseIf (k >= 578 And k <= 582) Then
                            position = k - 329
                        ElseIf (k >= 593 And k <= 597) Then
                            position = k - 339
                        Else
                            ' Indices inside 277–683 that fall between the listed ranges, such as
                            ' 282–284 or 600–683, skip the store and never reach the file.
                            GoTo labelcontinue
                        End If
                        ' lineout already holds the plain number. A case only needs to replace it
                        ' when the value should be shown as a word or converted text.
                        Select Case k
                            ' These on/off flags become words only for the values 0 and 1. Any
                            ' other value keeps the numeric text built above.
                            Case 280, 286, 290, 320, 324, 334, 341, 384, 414, 421, 424, 427, 431, 464, 467, 470, 474
                                If IndataConfig(k) = 0 Then
                                    lineout = GetName(k) & "=" & "不使能"
                                ElseIf IndataConfig(k) = 1 Then
                                    lineout = GetName(k) & "=" & "使能"
                                End If
                            Case 278
                                ' Index 278 passes its raw value to ConfigControl.Temperature_C,
                                ' and whatever that returns becomes the right-hand side.
                                lineout = GetName(k) & "=" & ConfigControl.Temperature_C(IndataConfig(k))
                            ' These action-type indices share Action_C, the same converter used
                            ' for indices 44, 121, 129 and 134 in the lower block.
                            Case 279, 330, 373, 420, 463, 507, 522, 537, 582, 597
                                lineout = GetName(k) & "=" & Action_C(IndataConfig(k))
                            ' 328 has an empty case, so it keeps the plain number even though it
                            ' lies inside a mapped range.
                            Case 328
                            Case 329
                                lineout = GetName(k) & "=" & ConfigControl.Pressure_C(IndataConfig(k))
                            Case 372
                                lineout = GetName(k) & "=" & Percentage_C(IndataConfig(k))
                            Case 418, 461
                                lineout = GetName(k) & "=" & SensorType_C(IndataConfig(k))
                            Case 419, 462
                                ' 419 and 462 are formatted by the sensor type stored one index
                                ' earlier, at 418 or 461. Types 0 and 1 use the temperature
                                ' converter, 2 the pressure converter and 3 the percentage
                                ' converter; any other type leaves the number. Example: if
                                ' IndataConfig(418) is 2, slot 192 (419 − 227) receives the
                                ' pressure text.
                                Select Case IndataConfig(k - 1)
                                    Case 0, 1
                                        lineout = GetName(k) & "=" & ConfigControl.Temperature_C(IndataConfig(k))
                                    Case 2
                                        lineout = GetName(k) & "=" & ConfigControl.Pressure_C(IndataConfig(k))
                                    Case 3
                                        lineout = GetName(k) & "=" & Percentage_C(IndataConfig(k))
                                End Select
                            ' The input-related indices come in groups starting at 503, 518, 533
                            ' and so on, 15 apart. Within a group, the offsets +1, +2 and +3 use
                            ' the input, input-AV and input-range converters.
                            Case 504, 519, 534, 549, 564, 579, 594
                                lineout = GetName(k) & "=" & ConfigControl.Input_C(IndataConfig(k))
                            Case 505, 520, 535, 550, 580, 595
                                lineout = GetName(k) & "=" & InputAv_C(IndataConfig(k))
                            Case 506, 521, 536, 581, 596
                                lineout = GetName(k) & "=" & InputRanage_C(IndataConfig(k))
                            ' This list keeps the numeric text. Select Case stops at the first
                            ' match, so a value listed both here and in an earlier case is handled
                            ' by the earlier case.
                            Case 281 To 289, 291 To 319, 321 To 327, 331 To 333, 335 To 340, 342 To 372, 374 To 383, 385 To 413, 415 To 417, 422, 423, 425, 426, _
                                428 To 460, 465, 466, 468 To 503, 508 To 518, 523 To 533, 538 To 548, 551 To 563, 565 To 578, 583 To 593
                        End Select
                    Else
                        ' Outside 277–683 the value is always shown through CUInt and never
                        ' through Cint16, so 65535 prints as 65535.
                        lineout = GetName(k) & "=" & CUInt(IndataConfig(k))
                        ' Indices 0–143 map one-to-one onto slots 0–143.
                        If k <= 143 Then
                            position = k
                            Select Case k
                                ' Indices 0 and 77 share the MainsType_C converter.
                                Case 0, 77                                                              '主板供电类型  起动模式
                                    lineout = GetName(k) & "=" & MainsType_C(IndataConfig(k))
                                ' The same 0/1-only rule as the flags in the upper block applies
                                ' here.
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, 95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    If IndataConfig(k) = 0 Then
                                        lineout = GetName(k) & "=" & "不使能"
                                    ElseIf IndataConfig(k) = 1 Then
                                        lineout = GetName(k) & "=" & "使能"
                                    End If
                                Case 44, 121, 129, 134
                                    lineout = GetName(k) & "=" & Action_C(IndataConfig(k))                      '动作 123 如常开/常闭
                                Case 39                                                                        '发动机类型
                                    lineout = GetName(k) & "=" & EngineType_C(IndataConfig(k))
                                Case 73
                                    ' Index 73 is spelled out inline. Values 0 to 6 each get a
                                    ' fixed label combining up to three terms; values above 6 keep
                                    ' the number.
                                    Select Case Val(IndataConfig(k))
                                        Case 0
                                            lineout = GetName(k) & "=" & "发电频率"
                                        Case 1
                                            lineout = GetName(k) & "=" & "转速"
                                        Case 2
                                            lineout = GetName(k) & "=" & "发电频率+转速"
                                        Case 3
                                            lineout = GetName(k) & "=" & "机油压力"
                                        Case 4
                                            lineout = GetName(k) & "=" & "发电频率+机油压力"
                                        Case 5
                                            lineout = GetName(k) & "=" & "转速+机油压力"
                                        Case 6
                                            lineout = GetName(k) & "=" & "发电频率+转速+机油压力"
                                    End Select
                                Case 142
                                    lineout = GetName(k) & "=" & ShangDianModule_C(IndataConfig(k))
                                Case 144
                                    lineout = GetName(k) & "=" & Language_C(IndataConfig(k))
                                Case 1, 2, 3, 4, 6 To 7, 9 To 11, 13 To 15, 17 To 19, 21 To 23, 26 To 38, 40 To 43, 46 To 47, 49 To 50, 52 To 54, 56 To 59, 61 To 63, _
                                     65 To 72, 74 To 76, 78 To 82, 84 To 85, 87 To 88, 90 To 91, 93 To 94, 96 To 97, 99 To 101, 103 To 105, 107 To 109, 111 To 113, _
                                     116 To 118, 120, 122 To 124, 126 To 128, 131 To 133, 135 To 138, 141, 143
                            End Select
                        ElseIf k = 151 Or k = 258 Or k = 266 Then
                            ' These three flags are packed into slots 144, 145 and 146: 151 − 7,
                            ' 258 − 113 and 266 − 113 − 7. Only 0 and 1 become words.
                            Select Case k
                                Case 151
                                    position = k - 7
                                Case 258
                                    position = k - 113
                                Case 266
                                    position = k - 113 - 7
                            End Select
                            If IndataConfig(k) = 0 Then
                                lineout = GetName(k) & "=" & "不使能"
                            ElseIf IndataConfig(k) = 1 Then
                                lineout = GetName(k) & "=" & "使能"
                            End If
                        ElseIf (k >= 684 And k <= 695) Then
                            ' The whole 684–695 range uses one offset, 84 + 60 + 26 + 253 = 423.
                            ' So 684 lands in slot 261 and 694 in slot 271. Even indices use
                            ' OutputAv_C and odd ones ConfigControl.Output_C.
                            position = k - 84 - 60 - 26 - 253
                            Select Case k
                                Case 684, 686, 688, 690, 692, 694
                                    lineout = GetName(k) & "=" & OutputAv_C(IndataConfig(k))
                                Case 685, 687, 689, 691, 693, 695
                                    lineout = GetName(k) & "=" & ConfigControl.Output_C(IndataConfig(k))
                            End Select
                        Else
                            ' Every other index below 277, such as 144–150 or 152–257, is dropped
                            ' without being stored.
                            GoTo labelcontinue
                        End If
                    End If
                    ' The store happens after all rewriting. Because the slot is computed, the
                    ' output order does not depend on the order k runs in.
                    string2(position) = lineout
labelcontinue:
                Next k
            ElseIf InitValue(1) = 2 Then
                ' The traditional Chinese branch uses exactly the same ranges, offsets and slots
                ' as the simplified branch. Only the _TW converters and the label text differ.
                Print(filenum, "控制器型號=" & InitValue(0) & vbCrLf)
                For k = 0 To 694                                        '277-694
                    If (k >= 277 And k < 684) Then
                        If IndataConfig(k) >= 32768 Then
                            lineout = GetName(k) & "=" & Cint16(IndataConfig(k))
                        Else
                            lineout = GetName(k) & "=" & CUInt(IndataConfig(k))
                        End If
                        ' These offsets must stay identical to the other two branches, or the same
                        ' setting would print in different places per language.
                        If (k >= 277 And k <= 281) Then
                            position = k - 129
                        ElseIf (k >= 285 And k <= 292) Then
                            position = k - 132
                        ElseIf (k >= 319 And k <= 329) Then
                            position = k - 158
                        ElseIf (k >= 333 And k <= 335) Then
                            position = k - 161
                        ElseIf (k >= 340 And k <= 343) Then
                            position = k - 165
                        ElseIf (k >= 370 And k <= 372) Then
                            position = k - 191
                        ElseIf (k >= 383 And k <= 386) Then
                            position = k - 201
                        ElseIf (k >= 413 And k <= 433) Then
                            position = k - 227
                        ElseIf (k >= 460 And k <= 476) Then
                            position = k - 253
                        ElseIf (k >= 503 And k <= 507) Then
                            position = k - 279
                        ElseIf (k >= 518 And k <= 522) Then
                            position = k - 289
                        ElseIf (k >= 533 And k <= 537) Then
                            position = k - 299
                        ElseIf (k >= 548 And k <= 552) Then
                            position = k - 309
                        ElseIf (k >= 563 And k <= 567) Then
                            position = k - 319
                        ElseIf (k >= 578 And k <= 582) Then
                            position = k - 329
                        ElseIf (k >= 593 And k <= 597) Then
                            position = k - 339
                        Else
                            ' labelcontinue2 applies the same skip rule as the first branch.
                            GoTo labelcontinue2
                        End If
                        Select Case k
                            Case 280, 286, 290, 320, 324, 334, 341, 384, 414, 421, 424, 427, 431, 464, 467, 470, 474
                                If IndataConfig(k) = 0 Then
                                    lineout = GetName(k) & "=" & "不使能"
                                ElseIf IndataConfig(k) = 1 Then
                                    lineout = GetName(k) & "=" & "使能"
                                End If
                            Case 278
                                lineout = GetName(k) & "=" & ConfigControl.Temperature_TW(IndataConfig(k))
                            Case 279, 330, 373, 420, 463, 507, 522, 537, 582, 597
                                lineout = GetName(k) & "=" & Action_TW(IndataConfig(k))
                            Case 328
                            Case 329
                                lineout = GetName(k) & "=" & ConfigControl.Pressure_TW(IndataConfig(k))
                            Case 372
                                lineout = GetName(k) & "=" & Percentage_TW(IndataConfig(k))
                            Case 418, 461
                                lineout = GetName(k) & "=" & SensorType_TW(IndataConfig(k))
                            Case 419, 462
                                ' The sensor type at k − 1 again selects the converter for 419 and
                                ' 462.
                                Select Case IndataConfig(k - 1)
                                    Case 0, 1
                                        lineout = GetName(k) & "=" & ConfigControl.Temperature_TW(IndataConfig(k))
                                    Case 2
                                        lineout = GetName(k) & "=" & ConfigControl.Pressure_TW(IndataConfig(k))
                                    Case 3
                                        lineout = GetName(k) & "=" & Percentage_TW(IndataConfig(k))
                                End Select
                            Case 504, 519, 534, 549, 564, 579, 594
                                lineout = GetName(k) & "=" & ConfigControl.Input_TW(IndataConfig(k))
                            Case 505, 520, 535, 550, 580, 595
                                lineout = GetName(k) & "=" & InputAv_TW(IndataConfig(k))
                            Case 506, 521, 536, 581, 596
                                lineout = GetName(k) & "=" & InputRanage_TW(IndataConfig(k))
                            Case 281 To 289, 291 To 319, 321 To 327, 331 To 333, 335 To 340, 342 To 372, 374 To 383, 385 To 413, 415 To 417, 422, 423, 425, 426, _
                                428 To 460, 465, 466, 468 To 503, 508 To 518, 523 To 533, 538 To 548, 551 To 563, 565 To 578, 583 To 593
                        End Select
                    Else
                        lineout = GetName(k) & "=" & CUInt(IndataConfig(k))
                        ' Slots 0–143 again mirror indices 0–143 directly.
                        If k <= 143 Then
                            position = k
                            Select Case k
                                Case 0, 77                                                              '主板供电类型  起动模式
                                    lineout = GetName(k) & "=" & MainsType_TW(IndataConfig(k))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, 95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    If IndataConfig(k) = 0 Then
                                        lineout = GetName(k) & "=" & "不使能"
                                    ElseIf IndataConfig(k) = 1 Then
                                        lineout = GetName(k) & "=" & "使能"
                                    End If
                                Case 44, 121, 129, 134
                                    lineout = GetName(k) & "=" & Action_TW(IndataConfig(k))
                                Case 39
                                    lineout = GetName(k) & "=" & EngineType_TW(IndataConfig(k))
                                Case 73
                                    Select Case Val(IndataConfig(k))
                                        Case 0
                                            lineout = GetName(k) & "=" & "發電頻率"
                                        Case 1
                                            lineout = GetName(k) & "=" & "轉速"
                                        Case 2
                                            lineout = GetName(k) & "=" & "發電頻率+轉速"
                                        Case 3
                                            lineout = GetName(k) & "=" & "機油壓力"
                                        Case 4
                                            lineout = GetName(k) & "=" & "發電頻率+機油壓力"
                                        Case 5
                                            lineout = GetName(k) & "=" & "轉速+機油壓力"
                                        Case 6
                                            lineout = GetName(k) & "=" & "發電頻率+轉速+機油壓力"
                                    End Select
                                Case 142
                                    lineout = GetName(k) & "=" & ShangDianModule_TW(IndataConfig(k))
                                Case 144
                                    lineout = GetName(k) & "=" & Language_TW(IndataConfig(k))
                                Case 1, 2, 3, 4, 6 To 7, 9 To 11, 13 To 15, 17 To 19, 21 To 23, 26 To 38, 40 To 43, 46 To 47, 49 To 50, 52 To 54, 56 To 59, 61 To 63, _
                                     65 To 72, 74 To 76, 78 To 82, 84 To 85, 87 To 88, 90 To 91, 93 To 94, 96 To 97, 99 To 101, 103 To 105, 107 To 109, 111 To 113, _
                                     116 To 118, 120, 122 To 124, 126 To 128, 131 To 133, 135 To 138, 141, 143
                            End Select
                        ElseIf k = 151 Or k = 258 Or k = 266 Then
                            ' The same three flag indices fill slots 144–146.
                            Select Case k
                                Case 151
                                    position = k - 7
                                Case 258
                                    position = k - 113
                                Case 266
                                    position = k - 113 - 7
                            End Select
                            If IndataConfig(k) = 0 Then
                                lineout = GetName(k) & "=" & "不使能"
                            ElseIf IndataConfig(k) = 1 Then
                                lineout = GetName(k) & "=" & "使能"
                            End If
                        ElseIf (k >= 684 And k <= 695) Then
                            ' The same 423 offset places outputs 684–694 in slots 261–271.
                            position = k - 84 - 60 - 26 - 253
                            Select Case k
                                Case 684, 686, 688, 690, 692, 694
                                    lineout = GetName(k) & "=" & OutputAv_TW(IndataConfig(k))
                                Case 685, 687, 689, 691, 693, 695
                                    lineout = GetName(k) & "=" & ConfigControl.Output_TW(IndataConfig(k))
                            End Select
                        Else
                            GoTo labelcontinue2
                        End If
                    End If
                    ' The store is again skipped for every index that jumped to labelcontinue2.
                    string2(position) = lineout
labelcontinue2:
                Next k
            Else
                ' The English branch runs for any InitValue(1) other than 0 or 2, including
                ' unexpected values.
                Print(filenum, "Controller Type=" & InitValue(0) & vbCrLf)
                For k = 0 To 694                                        '277-694
                    If (k >= 277 And k < 684) Then
                        If IndataConfig(k) >= 32768 Then
                            lineout = GetName(k) & "=" & Cint16(IndataConfig(k))
                        Else
                            lineout = GetName(k) & "=" & CUInt(IndataConfig(k))
                        End If
                        ' The same packing offsets as the Chinese branches; 277 still goes to slot
                        ' 148.
                        If (k >= 277 And k <= 281) Then
                            position = k - 129
                        ElseIf (k >= 285 And k <= 292) Then
                            position = k - 132
                        ElseIf (k >= 319 And k <= 329) Then
                            position = k - 158
                        ElseIf (k >= 333 And k <= 335) Then
                            position = k - 161
                        ElseIf (k >= 340 And k <= 343) Then
                            position = k - 165
                        ElseIf (k >= 370 And k <= 372) Then
                            position = k - 191
                        ElseIf (k >= 383 And k <= 386) Then
                            position = k - 201
                        ElseIf (k >= 413 And k <= 433) Then
                            position = k - 227
                        ElseIf (k >= 460 And k <= 476) Then
                            position = k - 253
                        ElseIf (k >= 503 And k <= 507) Then
                            position = k - 279
                        ElseIf (k >= 518 And k <= 522) Then
                            position = k - 289
                        ElseIf (k >= 533 And k <= 537) Then
                            position = k - 299
                        ElseIf (k >= 548 And k <= 552) Then
                            position = k - 309
                        ElseIf (k >= 563 And k <= 567) Then
                            position = k - 319
                        ElseIf (k >= 578 And k <= 582) Then
                            position = k - 329
                        ElseIf (k >= 593 And k <= 597) Then
                            position = k - 339
                        Else
                            ' Unmapped indices in 277–683 skip the store, as in the other
                            ' branches.
                            GoTo labelcontinue3
                        End If
                        ' The English on/off words below still apply only to the values 0 and 1.
                        Select Case k
                            Case 280, 286, 290, 320, 324, 334, 341, 384, 414, 421, 424, 427, 431, 464, 467, 470, 474
                                If IndataConfig(k) = 0 Then
                                    lineout = GetName(k) & "=" & "Disable"
                                ElseIf IndataConfig(k) = 1 Then
                                    lineout = GetName(k) & "=" & "Enable"
                                End If
                            Case 278
                                lineout = GetName(k) & "=" & ConfigControl.Temperature_E(IndataConfig(k))
                            Case 279, 330, 373, 420, 463, 507, 522, 537, 582, 597
                                lineout = GetName(k) & "=" & Action_E(IndataConfig(k))
                            Case 328
                            Case 329
                                lineout = GetName(k) & "=" & ConfigControl.Pressure_E(IndataConfig(k))
                            Case 372
                                lineout = GetName(k) & "=" & Percentage_E(IndataConfig(k))
                            Case 418, 461
                                lineout = GetName(k) & "=" & SensorType_E(IndataConfig(k))
                            Case 419, 462
                                ' The sensor type at k − 1 selects the English temperature,
                                ' pressure or percentage converter.
                                Select Case IndataConfig(k - 1)
                                    Case 0, 1
                                        lineout = GetName(k) & "=" & ConfigControl.Temperature_E(IndataConfig(k))
                                    Case 2
                                        lineout = GetName(k) & "=" & ConfigControl.Pressure_E(IndataConfig(k))
                                    Case 3
                                        lineout = GetName(k) & "=" & Percentage_E(IndataConfig(k))
                                End Select
                            Case 504, 519, 534, 549, 564, 579, 594
                                lineout = GetName(k) & "=" & ConfigControl.Input_E(IndataConfig(k))
                            Case 505, 520, 535, 550, 580, 595
                                lineout = GetName(k) & "=" & InputAv_E(IndataConfig(k))
                            Case 506, 521, 536, 581, 596
                                lineout = GetName(k) & "=" & InputRanage_E(IndataConfig(k))
                            Case 281 To 289, 291 To 319, 321 To 327, 331 To 333, 335 To 340, 342 To 372, 374 To 383, 385 To 413, 415 To 417, 422, 423, 425, 426, _
                                    428 To 460, 465, 466, 468 To 503, 508 To 518, 523 To 533, 538 To 548, 551 To 563, 565 To 578, 583 To 593
                        End Select
                    Else
                        lineout = GetName(k) & "=" & CUInt(IndataConfig(k))
                        ' Slots 0–143 mirror indices 0–143 in English too.
                        If k <= 143 Then
                            position = k
                            Select Case k
                                Case 0, 77                                                              '主板供电类型  起动模式
                                    lineout = GetName(k) & "=" & MainsType_E(IndataConfig(k))
                                Case 5, 8, 12, 16, 20, 24, 25, 45, 48, 51, 55, 60, 64, 68, 83, 86, 89, 92, 95, 98, 102, 106, 110, 114, 115, 119, 125, 130, 139, 140
                                    If IndataConfig(k) = 0 Then
                                        lineout = GetName(k) & "=" & "Disable"
                                    ElseIf IndataConfig(k) = 1 Then
                                        lineout = GetName(k) & "=" & "Enable"
                                    End If
                                Case 44, 121, 129, 134
                                    lineout = GetName(k) & "=" & Action_E(IndataConfig(k))
                                Case 39
                                    lineout = GetName(k) & "=" & EngineType_E(IndataConfig(k))
                                Case 73
                                    ' Values outside 0–6 keep the numeric text.
                                    Select Case Val(IndataConfig(k))
                                        Case 0
                                            lineout = GetName(k) & "=" & "Frequency"
                                        Case 1
                                            lineout = GetName(k) & "=" & "Speed"
                                        Case 2
                                            lineout = GetName(k) & "=" & "Speed+Frequency"
                                        Case 3
                                            lineout = GetName(k) & "=" & "Oil Pressure"
                                        Case 4
                                            lineout = GetName(k) & "=" & "OP+Frequency"
                                        Case 5
                                            lineout = GetName(k) & "=" & "OP+Speed"
                                        Case 6
                                            lineout = GetName(k) & "=" & "OP+Speed+Frequency"
                                    End Select
                                Case 142
                                    lineout = GetName(k) & "=" & ShangDianModule_E(IndataConfig(k))
                                Case 144
                                    lineout = GetName(k) & "=" & Language_E(IndataConfig(k))
                                Case 1, 2, 3, 4, 6 To 7, 9 To 11, 13 To 15, 17 To 19, 21 To 23, 26 To 38, 40 To 43, 46 To 47, 49 To 50, 52 To 54, 56 To 59, 61 To 63, _
                                     65 To 72, 74 To 76, 78 To 82, 84 To 85, 87 To 88, 90 To 91, 93 To 94, 96 To 97, 99 To 101, 103 To 105, 107 To 109, 111 To 113, _
                                     116 To 118, 120, 122 To 124, 126 To 128, 131 To 133, 135 To 138, 141, 143
                            End Select
                        ElseIf k = 151 Or k = 258 Or k = 266 Then
                            ' The same three flags go to slots 144–146 with English words.
                            Select Case k
                                Case 151
                                    position = k - 7
                                Case 258
                                    position = k - 113
                                Case 266
                                    position = k - 113 - 7
                            End Select
                            If IndataConfig(k) = 0 Then
                                lineout = GetName(k) & "=" & "Disable"
                            ElseIf IndataConfig(k) = 1 Then
                                lineout = GetName(k) & "=" & "Enable"
                            End If
                        ElseIf (k >= 684 And k <= 695) Then
                            ' Outputs again land in slots 261–271 through the 423 offset.
                            position = k - 84 - 60 - 26 - 253
                            Select Case k
                                Case 684, 686, 688, 690, 692, 694
                                    lineout = GetName(k) & "=" & OutputAv_E(IndataConfig(k))
                                Case 685, 687, 689, 691, 693, 695
                                    lineout = GetName(k) & "=" & ConfigControl.Output_E(IndataConfig(k))
                            End Select
                        Else
                            GoTo labelcontinue3
                        End If
                    End If
                    ' Only indices that were not skipped reach this store.
                    string2(position) = lineout
labelcontinue3:
                Next k
            End If
            ' Only these five model strings, matched by exact string equality, get the extra block
            ' of lines.
            If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9560" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                num1 = string2.GetUpperBound(0)                              '数组的上界
                ' num2 starts at 499 and is incremented before each store, so the first extra line
                ' goes into slot 500, which the loops above never fill.
                num2 = 499
                ' The new size fits the block exactly. 900–933 gives 34 indices and 958–1061 gives
                ' 104, so 138 lines fill slots 500 to 637. Preserve keeps slots 0–500 as built
                ' above.
                ReDim Preserve string2(637)
                '输出系统编程
                lineout = Nothing
                For k = 900 To 1061                                          '901-1061
                    ' Indices 934–957 are excluded here. They are the network and SD card values
                    ' printed only for the models checked after this block.
                    If (k >= 900 And k < 934) Or (k >= 958) Then
                        num2 = num2 + 1
                        ' Same signed rule as the parameter block: only values of 32768 and above
                        ' go through Cint16.
                        If IndataConfig(k) >= 32768 Then
                            lineout = GetName(k) & "=" & Cint16(IndataConfig(k))
                        Else
                            lineout = GetName(k) & "=" & CUInt(IndataConfig(k))
                        End If
                        '告警动作
                        Select Case k
                            ' Index 900 goes through the AlarmAction converter for the current
                            ' language.
                            Case 900
                                If InitValue(1) = 0 Then
                                    lineout = GetName(k) & "=" & AlarmAction_C(IndataConfig(k))
                                ElseIf InitValue(1) = 2 Then
                                    lineout = GetName(k) & "=" & AlarmAction_TW(IndataConfig(k))
                                Else
                                    lineout = GetName(k) & "=" & AlarmAction_E(IndataConfig(k))
                                End If
                            ' These indices use the same action converters as the action settings
                            ' in the loops above.
                            Case 923, 928, 933, 1003, 1008, 1014, 1025                                                               ''""动作""0常开1常闭
                                If InitValue(1) = 0 Then
                                    lineout = GetName(k) & "=" & Action_C(IndataConfig(k))
                                ElseIf InitValue(1) = 2 Then
                                    lineout = GetName(k) & "=" & Action_TW(IndataConfig(k))
                                Else
                                    lineout = GetName(k) & "=" & Action_E(IndataConfig(k))
                                End If
                            ' Unlike the 0/1 checks above, IIf treats every nonzero value as
                            ' enabled. Simplified and traditional use the same words here.
                            Case 901, 904, 907, 910, 913, 916, 919, 924, 929, 999            ''''  是否使能选项
                                If InitValue(1) = 0 Then
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "不使能", "使能")
                                ElseIf InitValue(1) = 2 Then
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "不使能", "使能")
                                Else
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "Disable", "Enable")
                                End If

                            ' For 964, zero gives the relay label and any nonzero value gives the
                            ' analogue label.
                            Case 964
                                If InitValue(1) = 0 Then
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "内部继电器", "内部模拟量")
                                ElseIf InitValue(1) = 2 Then
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "內部繼電器", "內部模擬量")
                                Else
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "Internal relays", "Internal analogue")
                                End If
                            ' For 972, values 0, 1 and 2 become words. Any other value leaves an
                            ' empty right-hand side ("name=") instead of the number.
                            Case 972
                                If InitValue(1) = 0 Then
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "无"
                                        Case 1
                                            lineout = GetName(k) & "=" & "内部继电器"
                                        Case 2
                                            lineout = GetName(k) & "=" & "内部模拟量"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                ElseIf InitValue(1) = 2 Then
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "無"
                                        Case 1
                                            lineout = GetName(k) & "=" & "內部繼電器"
                                        Case 2
                                            lineout = GetName(k) & "=" & "內部模擬量"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                Else
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "None"
                                        Case 1
                                            lineout = GetName(k) & "=" & "Internal relays"
                                        Case 2
                                            lineout = GetName(k) & "=" & "Internal analogue"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                End If
                            ' 996 follows the same pattern as 972: three known values, and an
                            ' empty value otherwise.
                            Case 996
                                If InitValue(1) = 0 Then
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "无"
                                        Case 1
                                            lineout = GetName(k) & "=" & "调整额定频率"
                                        Case 2
                                            lineout = GetName(k) & "=" & "调整中心点"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                ElseIf InitValue(1) = 2 Then
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "無"
                                        Case 1
                                            lineout = GetName(k) & "=" & "調整額定頻率"
                                        Case 2
                                            lineout = GetName(k) & "=" & "調整中心點"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                Else
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "None"
                                        Case 1
                                            lineout = GetName(k) & "=" & "Adjust to nominal frequency"
                                        Case 2
                                            lineout = GetName(k) & "=" & "Adjust centre point"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                End If
                            ' 997 mirrors 996 but with a voltage label for value 1.
                            Case 997

                                If InitValue(1) = 0 Then
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "无"
                                        Case 1
                                            lineout = GetName(k) & "=" & "调整额定电压"
                                        Case 2
                                            lineout = GetName(k) & "=" & "调整中心点"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                ElseIf InitValue(1) = 2 Then
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "無"
                                        Case 1
                                            lineout = GetName(k) & "=" & "調整額定電壓"
                                        Case 2
                                            lineout = GetName(k) & "=" & "調整中心點"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                Else
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "None"
                                        Case 1
                                            lineout = GetName(k) & "=" & "Adjust to nominal voltage"
                                        Case 2
                                            lineout = GetName(k) & "=" & "Adjust centre point"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                End If

                            ' For 1004, zero and nonzero select the two start-mode texts.
                            Case 1004
                                If InitValue(1) = 0 Then
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "全部开机", "按需求开机")
                                ElseIf InitValue(1) = 2 Then
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "全部開機", "按需求開機")
                                Else
                                    lineout = GetName(k) & "=" & IIf(IndataConfig(k) = 0, "Start all sets initially", "Start sets as load requires")
                                End If
                            ' For 1009, values 0 to 2 select a mode word; anything else prints an
                            ' empty value.
                            Case 1009
                                If InitValue(1) = 0 Then
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "发电控制模式"
                                        Case 1
                                            lineout = GetName(k) & "=" & "市电控制模式"
                                        Case 2
                                            lineout = GetName(k) & "=" & "负载接收模式"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                ElseIf InitValue(1) = 2 Then
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "發電控制模式"
                                        Case 1
                                            lineout = GetName(k) & "=" & "市電控制模式"
                                        Case 2
                                            lineout = GetName(k) & "=" & "負載接收模式"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                Else
                                    Select Case IndataConfig(k)
                                        Case 0
                                            lineout = GetName(k) & "=" & "Bus"
                                        Case 1
                                            lineout = GetName(k) & "=" & "Mains"
                                        Case 2
                                            lineout = GetName(k) & "=" & "Takeover"
                                        Case Else
                                            lineout = GetName(k) & "="
                                    End Select
                                End If
                        End Select
                        ' Every index that passes the filter is stored, so slots advance one per
                        ' index with no gaps. Adding or removing an index here shifts every later
                        ' slot and must be matched by the ReDim size.
                        string2(num2) = lineout
                    End If
                Next k
                '*************************样机最后一组写值1061************************
            End If
            ' The model strings here and in the block above do not overlap, so at most one of the
            ' two ReDim calls runs.
            If InitValue(0) = "HGM9610" Or InitValue(0) = "HGM9620" Then
                num3 = string2.GetUpperBound(0)
                ' The new size gives slots 500–506 for the seven fixed lines. Slot 507 stays
                ' Nothing and the print loop skips it.
                ReDim Preserve string2(507)
                lineout = Nothing
                If InitValue(1) = 0 Then
                    ' The network flag uses IIf, so any nonzero value reads as enabled.
                    string2(500) = "网络使能=" & IIf(IndataConfig(934) = 0, "不使能", "使能")
                    string2(501) = "模块MAC地址 =" & CUInt(IndataConfig(935)) & "." & CUInt(IndataConfig(936)) & "." & CUInt(IndataConfig(937)) & "." & CUInt(IndataConfig(938))
                    string2(502) = "模块ip地址 =" & CUInt(IndataConfig(941)) & "." & CUInt(IndataConfig(942)) & "." & CUInt(IndataConfig(943)) & "." & CUInt(IndataConfig(944))
                    string2(503) = "子网掩码 =" & CUInt(IndataConfig(945)) & "." & CUInt(IndataConfig(946)) & "." & CUInt(IndataConfig(947)) & "." & CUInt(IndataConfig(948))
                    string2(504) = "网关地址 =" & CUInt(IndataConfig(949)) & "." & CUInt(IndataConfig(950)) & "." & CUInt(IndataConfig(951)) & "." & CUInt(IndataConfig(952))
                    string2(505) = "DNS地址 =" & CUInt(IndataConfig(953)) & "." & CUInt(IndataConfig(954)) & "." & CUInt(IndataConfig(955)) & "." & CUInt(IndataConfig(956))
                    string2(506) = "SD卡使能=" & IIf(IndataConfig(957) = 0, "不使能", "使能")
                ElseIf InitValue(1) = 2 Then
                    ' The traditional Chinese labels fill the same seven slots from the same
                    ' indices.
                    string2(500) = "網絡使能=" & IIf(IndataConfig(934) = 0, "不使能", "使能")
                    string2(501) = "模塊MAC地址 =" & CUInt(IndataConfig(935)) & "." & CUInt(IndataConfig(936)) & "." & CUInt(IndataConfig(937)) & "." & CUInt(IndataConfig(938))
                    string2(502) = "模塊ip地址 =" & CUInt(IndataConfig(941)) & "." & CUInt(IndataConfig(942)) & "." & CUInt(IndataConfig(943)) & "." & CUInt(IndataConfig(944))
                    string2(503) = "子網掩碼 =" & CUInt(IndataConfig(945)) & "." & CUInt(IndataConfig(946)) & "." & CUInt(IndataConfig(947)) & "." & CUInt(IndataConfig(948))
                    string2(504) = "網關地址 =" & CUInt(IndataConfig(949)) & "." & CUInt(IndataConfig(950)) & "." & CUInt(IndataConfig(951)) & "." & CUInt(IndataConfig(952))
                    string2(505) = "DNS地址 =" & CUInt(IndataConfig(953)) & "." & CUInt(IndataConfig(954)) & "." & CUInt(IndataConfig(955)) & "." & CUInt(IndataConfig(956))
                    string2(506) = "SD卡使能=" & IIf(IndataConfig(957) = 0, "不使能", "使能")
                Else
                    ' The English labels fill the same seven slots from the same indices.
                    string2(500) = "Network=" & IIf(IndataConfig(934) = 0, "Disable", "Enable")
                    string2(501) = "MAC =" & CUInt(IndataConfig(935)) & "." & CUInt(IndataConfig(936)) & "." & CUInt(IndataConfig(937)) & "." & CUInt(IndataConfig(938))
                    string2(502) = "IP Address =" & CUInt(IndataConfig(941)) & "." & CUInt(IndataConfig(942)) & "." & CUInt(IndataConfig(943)) & "." & CUInt(IndataConfig(944))
                    string2(503) = "Subnet mask =" & CUInt(IndataConfig(945)) & "." & CUInt(IndataConfig(946)) & "." & CUInt(IndataConfig(947)) & "." & CUInt(IndataConfig(948))
                    string2(504) = "Gateway =" & CUInt(IndataConfig(949)) & "." & CUInt(IndataConfig(950)) & "." & CUInt(IndataConfig(951)) & "." & CUInt(IndataConfig(952))
                    string2(505) = "DNS =" & CUInt(IndataConfig(953)) & "." & CUInt(IndataConfig(954)) & "." & CUInt(IndataConfig(955)) & "." & CUInt(IndataConfig(956))
                    string2(506) = "SD card=" & IIf(IndataConfig(957) = 0, "Disable", "Enable")
                End If
            End If
            Dim num As Integer
            ' num4 is the final upper bound: 637 or 507 when a model block ran, otherwise 500.
            Dim num4 As Integer = string2.GetUpperBound(0)
            For num = 0 To num4
                ' Empty slots, such as the gaps at 147, 259 and 260 and the unused tail, are
                ' skipped, so the file gets no blank lines for them.
                If string2(num) Is Nothing Then
                Else
                    ' Only the very last slot is written without a trailing CrLf. When that slot
                    ' is Nothing, as with the default bound 500, the last printed line keeps its
                    ' CrLf.
                    If num = string2.GetUpperBound(0) Then
                        Print(filenum, string2(num))
                    Else
                        Print(filenum, string2(num) & vbCrLf)
                    End If
                End If
            Next
            ' FileClose takes an array of file numbers. Closing here writes the listing out before
            ' the second Try opens the same file for reading.
            Dim filenumber() As Integer = {filenum}
            FileClose(filenumber)
        Catch Excepiton As Exception
            Dim filenumber() As Integer = {filenum}
            FileClose(filenumber)
            MsgBox(Info(ParaSet.info_Text.打印发生错误))
            Exit Sub
        End Try
        Try
            '打印的不仅仅是中文，所以应该使用Encoding类
            If InitValue(1) = 0 Then
                ' The reader encoding follows the same InitValue(1) choice as the labels, so
                ' GB2312 is used for the simplified text.
                streamToPrint = New IO.StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("GB2312"))
            ElseIf InitValue(1) = 2 Then
                ' Big5 is used for the traditional Chinese labels.
                streamToPrint = New IO.StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm", System.Text.Encoding.GetEncoding("big5"))
            Else
                ' With no encoding given, StreamReader checks for a byte order mark and otherwise
                ' reads UTF-8.
                streamToPrint = New IO.StreamReader(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm")
            End If
            ' streamToPrint and printFont are form-level state read by pd_PrintPage, so both must
            ' be set before Print is called.
            printFont = New Font("Arial", 10)
            Dim pd As Printing.PrintDocument = New Printing.PrintDocument
            ' pd_PrintPage handles every page of this document.
            AddHandler pd.PrintPage, AddressOf pd_PrintPage
            ' PageNum is reset so page counting starts at zero for each print job.
            PageNum = 0
            ' PrintDocument.Print raises PrintPage for all pages before returning, so the stream
            ' can be closed right after it.
            pd.Print()

            '关闭打开的文件
            streamToPrint.Close()
        Catch Excepiton As Exception
            ' The reader is closed only when one was created, covering errors raised while opening
            ' the file or during printing.
            If streamToPrint IsNot Nothing Then streamToPrint.Close()
            MsgBox(Info(ParaSet.info_Text.打印发生错误))
            Exit Sub
        End Try
    End Sub
End Class
