Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.SharedFun

''' <summary>
''' The extended event log read of the HGM6100N and HGM6100LT (their _EventRecord keeps the measurements);
''' the rest of the module is Common_6100N.vb, which HGM1790N builds too.
''' </summary>
Partial Module Common_6100N

    ''' <summary>
    ''' Newer units (see WorkMain_6100N case 7) keep, after the same type/item/date/time words, the
    ''' measurements named in _EventRecord: 17 words per event, 21 in all, from 10002.
    ''' </summary>
    Public Function ReadMoreEventlog() As Boolean
        ' Event n starts at word n * 21 of the reply, so the third event (n = 2) begins at word
        ' 42.
        Const RecordLen As Integer = 21
        Try
            ProgressBar.Visible = True
            ProgressBar.Value = 40
            ' The two registers at EventAddr give the stored event count and the write index, and
            ' the index later decides how the records are reordered.
            If ReadWriteData(ModAddr, &H3, EventAddr, 2, 0) = False Then Return False
            Dim EventCount As Short = InData(0)
            Dim EventIndex As Short = InData(1)
            ' An empty log gives a zero-length EventRecord and counts as success, and the Finally
            ' block still raises ReadOverEvent on this return.
            If EventCount = 0 Then
                ReDim EventRecord(-1)
                Return True
            End If
            ' The records follow right after the two header registers, and ReadWriteData splits
            ' long reads: 5 events (105 registers) over serial go out as 100 and then 5.
            If ReadWriteData(ModAddr, 3, EventAddr + 2, RecordLen * EventCount, 0) = False Then Return False
            ProgressBar.Value = 85
            Dim Words() As UShort = InData
            ReDim EventRecord(EventCount - 1)
            For n As Integer = 0 To EventCount - 1
                Dim i As Integer = n * RecordLen
                With EventRecord(n)
                    ' The high byte of the first word picks the event kind, and the low byte
                    ' indexes the localized item list.
                    Select Case Words(i) >> 8
                        Case 0
                            .EventType = Info(ParaSet_6100N.info_Text.开停机事件)
                            .EventItem = GetLanString(Words(i) Mod 256, ParaSet_6100N.StartEvent_C, ParaSet_6100N.StartEvent_TW, ParaSet_6100N.StartEvent_E)
                        Case 1
                            .EventType = Info(ParaSet_6100N.info_Text.停机报警事件)
                            .EventItem = GetLanString(Words(i) Mod 256, ParaSet_6100N.EventShutDown_C, ParaSet_6100N.EventShutDown_TW, ParaSet_6100N.EventShutDown_E)
                        Case Else
                            .EventType = " "
                            .EventItem = " "
                    End Select
                    ' Word 1 holds the year and month, and the high byte of word 2 holds the day,
                    ' so a word 1 of &H1803 gives "2024-03".
                    .EventDate = "20" & Right(Format(Words(i + 1) >> 8, "00"), 2) & "-" & Right(Format(Words(i + 1) Mod 256, "00"), 2) & "-" & Right(Format(Words(i + 2) >> 8, "00"), 2)
                    .EventTime = Format(Words(i + 2) Mod 256, "00") & ":" & Format(Words(i + 3) >> 8, "00") & ":" & Format(Words(i + 3) Mod 256, "00")
                    .市电UAB = Words(i + 4) : .市电UBC = Words(i + 5) : .市电UCA = Words(i + 6)
                    ' These values arrive in tenths, so a raw 500 shows as "50.0".
                    .市电频率 = Format(Words(i + 7) / 10, "0.0")
                    .发电UAB = Words(i + 8) : .发电UBC = Words(i + 9) : .发电UCA = Words(i + 10)
                    .发电频率 = Format(Words(i + 11) / 10, "0.0")
                    .A相电流 = Format(Words(i + 12) / 10, "0.0") : .B相电流 = Format(Words(i + 13) / 10, "0.0") : .C相电流 = Format(Words(i + 14) / 10, "0.0")
                    ' The four values on this line keep the raw register values, with no scaling.
                    .水温温度值 = Words(i + 15) : .油压值 = Words(i + 16) : .液位值 = Words(i + 17) : .转速 = Words(i + 18)
                    .电池电压 = Format(Words(i + 19) / 10, "0.0")
                    .有功功率 = Format(Words(i + 20) / 10, "0.0")
                End With
            Next
            ' Same order rule as ReadEventlog.
            If EventCount < 99 OrElse EventIndex = 0 Then
                Array.Reverse(EventRecord)
            Else
                ' For a full log with a nonzero index, each side of EventIndex is reversed on its
                ' own; with index 40, entries 0–39 and 40–98 are each reversed in place.
                Array.Reverse(EventRecord, 0, EventIndex)
                Array.Reverse(EventRecord, EventIndex, EventCount - EventIndex)
            End If
            ProgressBar.Value = 100
            Return True
        Catch ex As Exception
            ' Any exception ends the read with False, for example a count too large for Short.
            Return False
        Finally
            RaiseEvent ReadOverEvent()
        End Try
    End Function

End Module
