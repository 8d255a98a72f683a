' Writes the form's configuration to a text file whose name must end in ".hgm", one "name=value"
' line per entry. SaveFile checks the extension, calls the preparation routines and opens the file
' with the VB file-number API. It then writes a version line, a controller-type line, and one line
' per index from 0 to 3268; each value comes from IndataConfig or from a Config_string display
' string, and the key comes from GetName. For six listed controller models it adds a PLC block of
' timers, counters, functions and logic bytes. It returns True only when every step completes, and
' any exception closes the file number and returns False.
Partial Public Class FrmMain
    Inherits Form

#Region "保存BDD、HGM文件函数"

    ''' <summary>
    ''' Returns False without touching the disk when the name is shorter than five characters or
    ''' lacks the .hgm extension; otherwise it returns True only if the whole write finishes. The
    ''' Try block reads shared form state (InitValue, IndataConfig, GetName, Config_string and the
    ''' PLC arrays), so that state must be filled before the call.
    ''' </summary>
    Private Function SaveFile(ByVal FileName As String) As Boolean
        Dim FileNo As Integer
        ' i indexes the main configuration loop and is reused by every PLC loop below.
        Dim i As Int32 = 0
        ' False is the default result, so both early exits below report failure without another
        ' assignment.
        SaveFile = False

        ' Five characters is the shortest name that holds at least one character before the
        ' four-character extension; shorter names fall through to End If and return False.
        If Len(FileName) >= 5 Then
            ' Mid is 1-based, so starting at Len - 3 takes the last four characters: for "a.HGM"
            ' that is Mid(s, 2, 4) = ".HGM", which LCase turns into ".hgm", making the test
            ' case-insensitive.
            If LCase(Mid(FileName, Len(FileName) - 3, 4)) <> ".hgm" Then
                Exit Function
            End If
            Try
                '初始化文件内存地址空间数据
                Fun_Name_init()
                ' Fun_Name_init and ToLayout(GetName) run before the file is opened, and the loop
                ' below reads GetName(i) as each entry's key, so these calls must stay ahead of
                ' the writes.
                ToLayout(GetName)
                '返回并分配一个没有使用的文件号。
                FileNo = FreeFile()
                '打开输出文件可以写入。
                FileOpen(FileNo, FileName, OpenMode.Output)
                ' The file was just opened in Output mode, which creates it or empties an existing
                ' one, so from here on the old contents are gone whatever happens.
                ReadWriteFlag = False
                fr.Enabled = False
                fr.Enabled = True
                WriteValueDes(Config_string.GSM站点信息, 40)

                ' Print adds no line break of its own, so every entry appends vbNewLine; this
                ' first line records the four-part version of the running application.
                Print(FileNo, "File version=Ver" & My.Application.Info.Version.ToString & vbNewLine)

                ' The controller-type key has one of three spellings chosen by InitValue(1): 0
                ' gives the simplified Chinese key, 2 the traditional Chinese key, and any other
                ' value "Controller Type". The value is InitValue(0) in each case.
                If InitValue(1) = 0 Then
                    Print(FileNo, "控制器型号=" & InitValue(0) & vbNewLine)
                ElseIf InitValue(1) = 2 Then
                    Print(FileNo, "控制器型號=" & InitValue(0) & vbNewLine)
                Else
                    Print(FileNo, "Controller Type=" & InitValue(0) & vbNewLine)
                End If

                ' Walks all 3269 configuration indices in order, writing at most one
                ' "GetName(i)=value" line per index; the value is IndataConfig(i) unless a branch
                ' below substitutes a Config_string display string. Seventeen ten-index blocks
                ' collapse to one line each, so the loop writes 3269 - 17 × 9 = 3116 lines.
                For i = 0 To 3268
                    ' These 17 ranges each span exactly ten indices: 310–319, 361–370, 404–413,
                    ' 451–460 and 494–503, then 509 to 684 in steps of 15. Because i rises by one
                    ' into each range, it always enters at the first index, and only that index's
                    ' name is written, carrying the whole display string.
                    If i >= 310 And i < 320 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.传感器1字符串 & vbNewLine)
                        ' Adding 9 here plus the loop's own step of 1 moves i past the block. At i
                        ' = 310 this gives 319 and Next gives 320, so entries 311 to 319 are never
                        ' written. Any change to a range's bounds must keep this stride in step,
                        ' or stray indices get written or real ones skipped.
                        i = i + 9
                    ElseIf i >= 361 And i < 371 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.传感器2字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 404 And i < 414 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.传感器3字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 451 And i < 461 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.传感器4字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 494 And i < 504 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.传感器5字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 509 And i < 519 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口1显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 524 And i < 534 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口2显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 539 And i < 549 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口3显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 554 And i < 564 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口4显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 569 And i < 579 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口5显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 584 And i < 594 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口6显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 599 And i < 609 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口7显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 614 And i < 624 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口8显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 629 And i < 639 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口9显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 644 And i < 654 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口10显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 659 And i < 669 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口11显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i >= 674 And i < 684 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.开关量输入口12显示字符串 & vbNewLine)
                        i = i + 9
                    ElseIf i = 1624 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器15显示字符串 & vbNewLine)
                    ElseIf i = 1667 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器16显示字符串 & vbNewLine)
                    ElseIf i = 1710 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器17显示字符串 & vbNewLine)
                    ElseIf i = 1753 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器18显示字符串 & vbNewLine)
                    ElseIf i = 1796 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器19显示字符串 & vbNewLine)
                    ElseIf i = 1839 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器20显示字符串 & vbNewLine)
                    ElseIf i = 1882 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器21显示字符串 & vbNewLine)
                    ElseIf i = 1925 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器22显示字符串 & vbNewLine)
                    ElseIf i = 1968 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器23显示字符串 & vbNewLine)
                    ElseIf i = 2011 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块1可编程传感器24显示字符串 & vbNewLine)
                    ElseIf i = 2062 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器15显示字符串 & vbNewLine)
                    ElseIf i = 2105 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器16显示字符串 & vbNewLine)
                    ElseIf i = 2148 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器17显示字符串 & vbNewLine)
                    ElseIf i = 2191 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器18显示字符串 & vbNewLine)
                    ElseIf i = 2234 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器19显示字符串 & vbNewLine)
                    ElseIf i = 2277 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器20显示字符串 & vbNewLine)
                    ElseIf i = 2320 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器21显示字符串 & vbNewLine)
                    ElseIf i = 2363 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器22显示字符串 & vbNewLine)
                    ElseIf i = 2406 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器23显示字符串 & vbNewLine)
                    ElseIf i = 2449 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN24模块2可编程传感器24显示字符串 & vbNewLine)
                    ElseIf i = 1314 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口1显示字符串 & vbNewLine)
                    ElseIf i = 1329 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口2显示字符串 & vbNewLine)
                    ElseIf i = 1344 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口3显示字符串 & vbNewLine)
                    ElseIf i = 1359 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口4显示字符串 & vbNewLine)
                    ElseIf i = 1374 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口5显示字符串 & vbNewLine)
                    ElseIf i = 1389 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口6显示字符串 & vbNewLine)
                    ElseIf i = 1404 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口7显示字符串 & vbNewLine)
                    ElseIf i = 1419 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口8显示字符串 & vbNewLine)
                    ElseIf i = 1434 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口9显示字符串 & vbNewLine)
                    ElseIf i = 1449 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口10显示字符串 & vbNewLine)
                    ElseIf i = 1464 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口11显示字符串 & vbNewLine)
                    ElseIf i = 1479 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口12显示字符串 & vbNewLine)
                    ElseIf i = 1494 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口13显示字符串 & vbNewLine)
                    ElseIf i = 1509 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口14显示字符串 & vbNewLine)
                    ElseIf i = 1524 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口15显示字符串 & vbNewLine)
                    ElseIf i = 1539 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展输入口16显示字符串 & vbNewLine)
                    ElseIf i = 2843 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器1显示字符串 & vbNewLine)
                    ElseIf i = 2853 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器2显示字符串 & vbNewLine)
                    ElseIf i = 2863 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器3显示字符串 & vbNewLine)
                    ElseIf i = 2873 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器4显示字符串 & vbNewLine)
                    ElseIf i = 2883 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器5显示字符串 & vbNewLine)
                    ElseIf i = 2893 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器6显示字符串 & vbNewLine)
                    ElseIf i = 2903 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器7显示字符串 & vbNewLine)
                    ElseIf i = 2913 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.扩展AIN8模块可编程传感器8显示字符串 & vbNewLine)
                    ElseIf i = 2958 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_1 & vbNewLine)
                    ElseIf i = 3001 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_2 & vbNewLine)
                    ElseIf i = 3044 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_3 & vbNewLine)
                    ElseIf i = 3087 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_4 & vbNewLine)
                    ElseIf i = 3130 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_5 & vbNewLine)
                    ElseIf i = 3173 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_6 & vbNewLine)
                    ElseIf i = 3216 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_7 & vbNewLine)
                    ElseIf i = 3259 Then
                        Print(FileNo, GetName(i) & "=" & Config_string.EXP_AIN8_Normal_8 & vbNewLine)
                    Else
                        ' Every index not matched above is written with its stored value from
                        ' IndataConfig.
                        Print(FileNo, GetName(i) & "=" & IndataConfig(i) & vbNewLine)
                    End If
                Next i
                ' The PLC block is written only when InitValue(0) equals one of these six model
                ' names; for any other text, the file ends after the configuration lines.
                If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Or InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
                    '写PLC功能
                    Print(FileNo, "PLC=[PLC]" & vbNewLine)
                    ' Timer and counter entries are numbered from 1, so array element 0 becomes
                    ' "Timer1", and their counts follow the array lengths rather than a fixed
                    ' size.
                    For i = 0 To PLC_Timer_Data.Length - 1
                        Print(FileNo, "Timer" & i + 1 & "=" & PLC_Timer_Data(i) & vbNewLine)
                    Next
                    For i = 0 To PLC_Counter_Data.Length - 1
                        Print(FileNo, "Counter" & i + 1 & "=" & PLC_Counter_Data(i) & vbNewLine)
                    Next
                    ' Function entries use the same 1-based naming. Every 30th element starting at
                    ' 10 (10, 40, … 580) is written with one of twenty Config_string function
                    ' display strings instead of its array value: for example, i = 40 prints
                    ' "Function41=" followed by 函数2显示字符串. All other elements, including any past
                    ' 580, use PLC_Function_Data(i).
                    For i = 0 To PLC_Function_Data.Length - 1
                        Select Case i
                            Case 10
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数1显示字符串 & vbNewLine)
                            Case 40
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数2显示字符串 & vbNewLine)
                            Case 70
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数3显示字符串 & vbNewLine)
                            Case 100
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数4显示字符串 & vbNewLine)
                            Case 130
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数5显示字符串 & vbNewLine)
                            Case 160
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数6显示字符串 & vbNewLine)
                            Case 190
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数7显示字符串 & vbNewLine)
                            Case 220
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数8显示字符串 & vbNewLine)
                            Case 250
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数9显示字符串 & vbNewLine)
                            Case 280
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数10显示字符串 & vbNewLine)
                            Case 310
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数11显示字符串 & vbNewLine)
                            Case 340
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数12显示字符串 & vbNewLine)
                            Case 370
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数13显示字符串 & vbNewLine)
                            Case 400
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数14显示字符串 & vbNewLine)
                            Case 430
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数15显示字符串 & vbNewLine)
                            Case 460
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数16显示字符串 & vbNewLine)
                            Case 490
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数17显示字符串 & vbNewLine)
                            Case 520
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数18显示字符串 & vbNewLine)
                            Case 550
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数19显示字符串 & vbNewLine)
                            Case 580
                                Print(FileNo, "Function" & i + 1 & "=" & Config_string.函数20显示字符串 & vbNewLine)
                            Case Else
                                Print(FileNo, "Function" & i + 1 & "=" & PLC_Function_Data(i) & vbNewLine)
                        End Select
                    Next
                    ' The count line is written even when it is zero and always precedes any logic
                    ' data.
                    Print(FileNo, "PLC数量=" & PLC_Count & vbNewLine)

                    ' With PLC_Count = 0 no PLCData lines follow, so the count line closes the
                    ' file.
                    If PLC_Count > 0 Then
                        ' The logic comes from the byte array TwoToOneArray returns for
                        ' PLC_Logic_Data and PLC_Count, one byte per line written as a decimal
                        ' number and numbered from PLCData1.
                        Dim tempx As Byte() = TwoToOneArray(PLC_Logic_Data, PLC_Count)
                        For i = 0 To tempx.Length - 1
                            Print(FileNo, "PLCData" & i + 1 & "=" & tempx(i) & vbNewLine)
                        Next
                    End If
                End If

                ' The file is closed before the result is set to True, so True means the last
                ' Print and the close both succeeded.
                FileClose(FileNo)
                SaveFile = True
            Catch
                ' Any exception from the preparation calls, the open or a Print lands here. The
                ' file number is closed and False is returned, and lines already printed stay in
                ' the file.
                FileClose(FileNo)
                SaveFile = False
            End Try
        End If
    End Function

#End Region
End Class
