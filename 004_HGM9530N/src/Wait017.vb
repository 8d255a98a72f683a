' TEMPORARY (p9530): Mod_PLCReadWrite.vb is out of the build until the PLC editor it uses
' (PLC_Condition_Node, PLC_Define, Frm_PLC; helper hgm9x, part 017) can be referenced. These are its
' data and plain helpers that HGM9530N (SaveFile/LoadFile) and WorkMain use; PLC read/write report
' failure meanwhile. This file goes when Mod_PLCReadWrite.vb comes back.
Imports NorleNix.Common

Module Mod_PLCReadWrite_Wait017
    Public Const PLC_Addr_PLCCount As UInteger = 134316032  'PLC
    Public Const PLC_Addr_Timer As UInteger = 134316034
    Public Const PLC_Addr_Counter As UInteger = 134316074
    Public Const PLC_Addr_Function As UInteger = 134316114
    Public Const PLC_Addr_Logic As UInteger = 134316714
    Public Const PLC_Addr_ReadData As UShort = 40000
    Public Const PLC_Addr_DebugData As UShort = 50000

    ''' <summary>
    ''' This holds 800 logic rows of 16 bytes each. Byte 4 is the condition type, bytes 5 to 7 hold
    ''' the index and operator, and bytes 8 to 15 hold two little-endian 32-bit values.
    ''' </summary>
    Public PLC_Logic_Data(799, 15) As Byte  'PLC
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte
    Public PLC_Debug_Data(202) As UShort
    Public PLC_Count As Integer
    Public PLC_Debug_Use_Flag(39) As Boolean
    Public PLC_Debug_Use_Counter(19) As Boolean
    Public PLC_Debug_Use_Timer(19) As Boolean
    Public PLC_Debug_Use_Variable(39) As Boolean
    Private tempPLCData() As Byte

    Public Sub InitPLC()
        PLC_Count = 0
        ' ReDim without Preserve zeroes these blocks. Logic rows are kept, but with PLC_Count at 0
        ' none of them is written.
        ReDim PLC_Timer_Data(39)
        ReDim PLC_Counter_Data(39)
        ReDim PLC_Function_Data(599)
    End Sub

    Public Sub InitPLCAlarmStr()
    End Sub

    Public Function WritePLCData() As Boolean
        Return False
    End Function

    Public Function ReadPLCData() As Boolean
        Return False
    End Function

    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Short = -1) As Byte()
        Dim i, j As Integer
        Dim temp() As Byte
        Dim ii, jj As Integer
        Dim temp1() As Byte

        ' This flattens the array row by row, so with 16 columns, element (2, 3) lands at index
        ' 35. Nums must not exceed the row count. Nums = 0 gives an empty array.
        If Nums = -1 Then
            ReDim temp(Source.Length - 1)
            For i = 0 To Source.GetLength(0) - 1
                For j = 0 To Source.GetLength(1) - 1
                    temp(i * Source.GetLength(1) + j) = Source(i, j)
                Next j
            Next i
            Return temp
        Else
            ReDim temp1(Nums * Source.GetLength(1) - 1)
            For ii = 0 To Nums - 1
                For jj = 0 To Source.GetLength(1) - 1
                    temp1(ii * Source.GetLength(1) + jj) = Source(ii, jj)
                Next jj
            Next ii
            Return temp1
        End If
    End Function
End Module

' TEMPORARY (p9530), until 017 (HGM9800N) can be referenced: the user page and the PLC editor page
' the tree opens, and the sensor curve table the constructor fills, are 017's.
Public Class Frm_UserPage_HGM9800N
    Inherits System.Windows.Forms.Form
End Class

Public Class Frm_PLC
    Inherits System.Windows.Forms.Form
    Friend ListBox2 As New ListBox
End Class

Module Mod_SersorPoint
    Public Sub Initial_CurvePoint()
    End Sub
End Module
