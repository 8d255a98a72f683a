' Common_FPC2000M_D's routines that are this model's own: the link accepts only an FPC2000M main module,
' the event records hold AC voltage, chargers and batteries, and the font list is FPC2000D's.
' The rest of the module (Common_FPC2000M_D.vb) is built in FPC1000M_D too.
Imports System.Threading
Imports System.Text

Partial Module Common_FPC2000M_D

    ''' <summary>The main module this model's link accepts: an FPC2000M.</summary>
    Private Function MainContrTypeFits() As Boolean
        Return NorleNix.Common.MainConnContrType = "FPC2000M"
    End Function

    ''' <summary>
    ''' Reads a two-word header and then 16 words per record into EventRecord, reorders the array
    ''' and raises ReadOverEvent. Any failed read or exception returns False. A zero count returns
    ''' True with an empty array and no event.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim EventDate As String = ""
        Dim EventNum As Byte
        Dim Eventi, Eventj As Short
        Dim clearnum, mode As Short

        Try
            NorleNix.Common.ProgressBar.Value = 40
            ' ReadEventLogRecord selects base 30000, otherwise 10000. The header sits at the base
            ' and the records start two words after it.
            If NorleNix.Common.ComCmd.ReadEventLogRecord Then
                EventAddr = 30000
            Else
                EventAddr = 10000
            End If
            If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(NorleNix.Common.ModAddrShow, &H3, EventAddr, 2, Nothing, -1, -1) Then Return False
            NorleNix.Common.ProgressBar.Value = 60

            ' Header word 0 is the number of records, and word 1 is the index at which the
            ' reordering splits the array.
            clearnum = NorleNix.Common.InDataShow(0)
            mode = NorleNix.Common.InDataShow(1)
            If clearnum = 0 Then
                ReDim EventRecord(-1)
                Return True
            Else
                ReDim EventRecord(clearnum - 1)
            End If
            ' At 16 words per record, 20 records request 320 words.
            If Not NorleNix.Mod_ReadWriteData.ReadWriteDataShow(NorleNix.Common.ModAddrShow, &H3, EventAddr + 2, 16 * clearnum, Nothing, -1, -1) Then Return False
            NorleNix.Common.ProgressBar.Value = 85
            Eventj = 0
            For Eventi = 0 To clearnum * 16 - 1 Step 16
                ' EventNum is word 0's high byte, and the low byte indexes the warning or error
                ' text: &H0207 is class 2, error entry 7.
                EventNum = NorleNix.Common.InDataShow(Eventi) >> 8
                EventRecord(Eventj).EventType = NorleNix.SharedFun.GetLanString(EventNum, StartEvent_C, StartEvent_TW, StartEvent_E)
                ' EventDate holds the item text: warning text for class 3, error text for class 2,
                ' the class text for the rest.
                Select Case EventNum
                    Case 3
                        EventDate = NorleNix.SharedFun.GetLanString(NorleNix.Common.InDataShow(Eventi) Mod 256, EventWarn_C, EventWarn_TW, EventWarn_E)
                    Case 2
                        EventDate = NorleNix.SharedFun.GetLanString(NorleNix.Common.InDataShow(Eventi) Mod 256, EventErr_C, EventErr_TW, EventErr_E)
                    Case Else
                        EventDate = EventRecord(Eventj).EventType
                End Select
                EventRecord(Eventj).EventItem = EventDate
                ' Year, month and day come from word 1's low and high bytes and word 2's low byte.
                ' Right keeps the last two digits, so 105 shows as 05.
                EventRecord(Eventj).EventDate = "20" & Right(Format(NorleNix.Common.InDataShow(Eventi + 1) Mod 256, "00"), 2) & "-" & Right(Format(NorleNix.Common.InDataShow(Eventi + 1) >> 8, "00"), 2) & "-" & Right(Format(NorleNix.Common.InDataShow(Eventi + 2) Mod 256, "00"), 2)
                ' The hour is word 2's high byte, and the minute and second are word 3's low and
                ' high bytes, formatted without truncation.
                EventRecord(Eventj).EventTime = Format(NorleNix.Common.InDataShow(Eventi + 2) >> 8, "00") & ":" & Format(NorleNix.Common.InDataShow(Eventi + 3) Mod 256, "00") & ":" & Format(NorleNix.Common.InDataShow(Eventi + 3) >> 8, "00")
                EventRecord(Eventj).EventStartPress = getValue(NorleNix.Common.InDataShow(Eventi + 4))
                EventRecord(Eventj).EventStopPress = getValue(NorleNix.Common.InDataShow(Eventi + 5))
                EventRecord(Eventj).EventCurrentPress = getValue(NorleNix.Common.InDataShow(Eventi + 6))
                ' The AC voltage is kept whole. The charger and battery voltages below are tenths,
                ' so a raw 274 shows as 27.4.
                EventRecord(Eventj).ACVolt = NorleNix.Common.InDataShow(Eventi + 7)
                EventRecord(Eventj).Charge1Volt = Format(NorleNix.Common.InDataShow(Eventi + 8) / 10, "0.0")
                EventRecord(Eventj).Charge2Volt = Format(NorleNix.Common.InDataShow(Eventi + 9) / 10, "0.0")
                EventRecord(Eventj).Bat1Volt = Format(NorleNix.Common.InDataShow(Eventi + 10) / 10, "0.0")
                EventRecord(Eventj).Bat2Volt = Format(NorleNix.Common.InDataShow(Eventi + 11) / 10, "0.0")
                ' The charger currents pass through SharedFun.Cint16 before the divide by 10,
                ' unlike the voltages above.
                EventRecord(Eventj).Charge1Cur = Format(NorleNix.SharedFun.Cint16(NorleNix.Common.InDataShow(Eventi + 12)) / 10, "0.0")
                EventRecord(Eventj).Charge2Cur = Format(NorleNix.SharedFun.Cint16(NorleNix.Common.InDataShow(Eventi + 13)) / 10, "0.0")
                EventRecord(Eventj).EventMotoStart = IIf(NorleNix.Common.InDataShow(Eventi + 14) = 0, "STANDBY", "RUN")
                Eventj += 1
            Next
            NorleNix.Common.ProgressBar.Value = 95
            ' Fewer than 500 records, or mode 0, reverse the whole array. Otherwise indices below
            ' mode and from mode on are reversed separately: 600 records with mode 10 give 9 down
            ' to 0, then 599 down to 10. A mode outside 0 to clearnum throws and returns False.
            If clearnum < 500 Then
                Array.Reverse(EventRecord)
            Else
                If mode = 0 Then
                    Array.Reverse(EventRecord)
                Else
                    Array.Reverse(EventRecord, 0, mode)
                    Array.Reverse(EventRecord, mode, clearnum - mode)
                End If
            End If
            RaiseEvent ReadOverEvent()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' Both request flags are cleared on every exit path, returns and exceptions alike.
            NorleNix.Common.ComCmd.ReadEventLog = False
            NorleNix.Common.ComCmd.ReadEventLogRecord = False
        End Try
    End Function

    ''' <summary>
    ''' Reads the font list file beside the executable into StrWord. If the read fails, StrWord
    ''' remains empty after the message.
    ''' </summary>
    Public Sub ReadWords()
        StrWord = ""
        Try
            StrWord = System.IO.File.ReadAllText(Application.StartupPath + "\FPC2000DFont.txt")
        Catch ex As Exception
            MsgBox(Info(info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical, Info(info_Text.提示))
        End Try
    End Sub

End Module
