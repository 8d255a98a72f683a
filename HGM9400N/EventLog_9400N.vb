Imports System.Math

''' <summary>
''' Event log, mains event records and hardware faults of HGM9400N, read by the polling loop
''' (WorkMain_9400N) and shown by Frm_Event.
''' Event log: count and newest index at 10000, then 4 words a record (type and item, year/month,
''' day/hour, minute/second). Hardware faults: count at 12000, then 30 words a record.
''' </summary>
Module EventLog_9400N
    Private Const Addr_EventLog As UInt16 = 10000
    Private Const Addr_MoreEvent As UInt16 = 30000
    Private Const Addr_HardwareFault As UInt16 = 12000

    Public Function ReadEventlog() As Boolean
        Try
            ' The first read takes only the two header words, the record count and the newest
            ' index, so the size of the second read is known before it is made.
            If ReadWriteData(ModAddr, 3, Addr_EventLog, 2, Nothing, 40, 60) = False Then Return False
            Dim Total As Integer = InData(0)
            Dim Newest As Integer = InData(1)
            ReDim EventRecord(Total - 1)
            ' A count of 0 leaves EventRecord empty and skips the record read.
            If Total = 0 Then Return True
            If ReadWriteData(ModAddr, 3, Addr_EventLog + 2, CUShort(Total * 4), Nothing, 60, 90) = False Then Return False
            For i As Integer = 0 To Total - 1
                ' The first word of each 4-word record packs the event kind in its high byte and
                ' the item in its low byte; for example, &H0203 gives kind 2 (close/open event)
                ' and item 3.
                Dim Kind As Integer = InData(i * 4) >> 8, Item As Integer = InData(i * 4) And &HFF
                With EventRecord(i)
                    Select Case Kind
                        Case 0
                            .EventType = Info(ParaSet_9400N.info_Text.开停机事件)
                            .EventItem = GetLanString(Item, StartEvent_C, StartEvent_TW, StartEvent_E)
                        Case 1
                            .EventType = Info(ParaSet_9400N.info_Text.停机报警事件)
                            .EventItem = GetLanString(Item, AlarmStr_C, AlarmStr_TW, AlarmStr_E)
                        Case 2
                            .EventType = Info(ParaSet_9400N.info_Text.合分闸事件)
                            .EventItem = GetLanString(Item, Close_Open_Events_C, Close_Open_Events_TW, Close_Open_Events_E)
                        Case Else
                            .EventType = Info(ParaSet_9400N.info_Text.状态切换)
                            .EventItem = GetLanString(Item, State_Change_C, State_Change_TW, State_Change_E)
                    End Select
                    ' The date takes year and month from the second word and the day from the high
                    ' byte of the third word; the year is two digits with "20" prefixed.
                    .EventDate = "20" & Format(InData(i * 4 + 1) >> 8, "00") & "-" & Format(InData(i * 4 + 1) And &HFF, "00") & "-" & Format(InData(i * 4 + 2) >> 8, "00")
                    ' The time takes the hour from the low byte of the third word and the minute
                    ' and second from the two bytes of the fourth.
                    .EventTime = Format(InData(i * 4 + 2) And &HFF, "00") & ":" & Format(InData(i * 4 + 3) >> 8, "00") & ":" & Format(InData(i * 4 + 3) And &HFF, "00")
                End With
            Next
            ' Newest first: the ring is read from the newest record backwards.
            If Newest > 0 AndAlso Newest < Total Then
                Array.Reverse(EventRecord, 0, Newest)
                Array.Reverse(EventRecord, Newest, Total - Newest)
            Else
                ' When Newest is 0 or not below Total, the whole array is reversed instead.
                Array.Reverse(EventRecord)
            End If
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' This runs on success, failure and the early returns alike, so the page is always
            ' told that the read ended.
            RaiseReadOver()
        End Try
    End Function

    Public Function ClearEvent() As Boolean
        ' Function code 6 writes one register; both the count and the newest index are set to 0.
        If ReadWriteData(0, 6, Addr_EventLog, 0, Nothing, -1, -1) = False Then Return False
        If ReadWriteData(0, 6, Addr_EventLog + 1US, 0, Nothing, -1, -1) = False Then Return False
        ' The local list is emptied only after both writes succeeded.
        ReDim EventRecord(-1)
        RaiseClearEvent()
        Return True
    End Function

    ''' <summary>Header of the mains event records; the detail of the newest follows at MoreEventRecord_SmallAddr.</summary>
    Public Function ReadMoreEventlog_Big() As Boolean
        If ReadWriteData(ModAddr, 3, Addr_MoreEvent, 6, Nothing, -1, -1) = False Then Return False
        For i As Integer = 0 To 5
            MoreEventRecord_Big(i) = InData(i)
        Next
        ' Each detail record is 25 words after the 6-word header, and header word 1 selects the
        ' record; for example, a value of 2 gives 30000 + 6 + 50 = 30056.
        MoreEventRecord_SmallAddr = Addr_MoreEvent + 6UI + CUInt(MoreEventRecord_Big(1)) * 25UI
        Return True
    End Function

    Public Function ReadMoreEventlog_Small(ByVal StartAddr As UInt32) As Boolean
        ' StartAddr is normally the MoreEventRecord_SmallAddr computed by ReadMoreEventlog_Big.
        If ReadWriteData(ModAddr, 3, StartAddr, 25, Nothing, -1, -1) = False Then Return False
        For i As Integer = 0 To 24
            MoreEventRecord_Small(i) = InData(i)
        Next
        Return True
    End Function

    Public Function ClearMoreEvent() As Boolean
        Return ReadWriteData(0, 6, Addr_MoreEvent, 0, Nothing, -1, -1)
    End Function

    ''' <summary>Hardware fault records: the fields of _HardwareFault in order, one word each.</summary>
    Public Function ReadHardwareFault() As Boolean
        Try
            If ReadWriteData(ModAddr, 3, Addr_HardwareFault, 1, Nothing, -1, -1) = False Then Return False
            ' At most 20 records are read, whatever count the controller reports.
            Dim Total As Integer = Min(CInt(InData(0)), 20)
            Dim Fields() As System.Reflection.FieldInfo = GetType(_HardwareFault).GetFields()
            ReDim HardwareFault(Total - 1)
            For r As Integer = 0 To Total - 1
                ' Record r starts after the count word at 12001 + r × 30; for example, r = 2
                ' starts at 12061.
                If ReadWriteData(ModAddr, 3, CUInt(Addr_HardwareFault + 1 + r * 30), 30, Nothing, -1, -1) = False Then Return False
                ' The structure is boxed so that FieldInfo.SetValue changes this copy; setting a
                ' field on an unboxed structure would be lost. The CType below copies it back.
                Dim Record As Object = HardwareFault(r)
                For f As Integer = 0 To Min(Fields.Length, 30) - 1
                    ' Each word is stored as its decimal text.
                    Fields(f).SetValue(Record, CStr(InData(f)))
                Next
                HardwareFault(r) = CType(Record, _HardwareFault)
            Next
            Return True
        Catch ex As Exception
            Return False
        Finally
            ' This is raised whether the read succeeded or failed.
            RaiseReadHardwareFault()
        End Try
    End Function
End Module
