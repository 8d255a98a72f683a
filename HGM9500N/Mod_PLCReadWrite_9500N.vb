''' <summary>
''' PLC communication variables of HGM9500N (T1-T20 and the register IDs), edited by
''' Frm_PLC_CommRT, kept in the .hgm file and written by WorkMain_9500N (WritePLC).
''' </summary>
Friend Module Mod_PLCReadWrite_9500N
    Public PLC_CommRT_Data(439) As Byte

    ''' <summary>
    ''' Writes the 440 bytes as 220 registers (function 6), two bytes each, low byte first; the
    ''' registers are read first and only those that differ are written, as the blocks do.
    ''' </summary>
    Public Function WritePLC_CommRT() As Boolean
        Dim Count As Integer = PLC_CommRT_Data.Length \ 2
        If ReadWriteData(Common.ModAddr, 3, Addr_PLC_CommRT, CUShort(Count), 0, -1) = False Then Return False
        Dim Controller() As UInt16 = CType(InData.Clone, UInt16())
        Common.ProgressBar.Visible = True
        For i As Integer = 0 To Count - 1
            Dim Value As UInt16 = PLC_CommRT_Data(i * 2) + PLC_CommRT_Data(i * 2 + 1) * 256
            If Value <> Controller(i) AndAlso ReadWriteData(Common.ModAddr, 6, Addr_PLC_CommRT + i, Value, 0, -1) = False Then
                Common.ProgressBar.Visible = False
                Return False
            End If
            Common.ProgressBar.Value = i * 100 \ Count
        Next
        Common.ProgressBar.Visible = False
        Return True
    End Function

    ''' <summary>Reads the 220 registers back into PLC_CommRT_Data.</summary>
    Public Function ReadPLC_CommRT() As Boolean
        If ReadWriteData(Common.ModAddr, 3, Addr_PLC_CommRT, PLC_CommRT_Data.Length \ 2, 0, -1) = False Then Return False
        For i As Integer = 0 To PLC_CommRT_Data.Length \ 2 - 1
            PLC_CommRT_Data(i * 2) = InData(i) And &HFF
            PLC_CommRT_Data(i * 2 + 1) = InData(i) >> 8
        Next
        Return True
    End Function
End Module
