''' <summary>
''' Holds controller type identifiers in pairs, each UInt16 code followed by its display text; in
''' most pairs the code equals the name's digits.
''' </summary>
Public Class ContrType
    Public Const HGM9120 As UInt16 = 9120
    Public Const HGM9120_Str As String = "HGM9120"
    Public Const HGM9210 As UInt16 = 9210
    Public Const HGM9210_Str As String = "HGM9210"
    Public Const HGM9220 As UInt16 = 9220
    Public Const HGM9220_Str As String = "HGM9220"
    Public Const HGM9310 As UInt16 = 9310
    Public Const HGM9310_Str As String = "HGM9310"
    Public Const HGM9320 As UInt16 = 9320
    Public Const HGM9320_Str As String = "HGM9320"
    ''' <summary>
    ''' The MPU variants use the base code plus one (9310 + 1 = 9311, 9320 + 1 = 9321), which keeps
    ''' them distinct from the plain types. Their text adds a (CAN) suffix.
    ''' </summary>
    Public Const HGM9310MPU As UInt16 = 9311
    Public Const HGM9310MPU_Str As String = "HGM9310MPU(CAN)"
    Public Const HGM9320MPU As UInt16 = 9321
    Public Const HGM9320MPU_Str As String = "HGM9320MPU(CAN)"
    Public Const HGM9410 As UInt16 = 9410
    Public Const HGM9410_Str As String = "HGM9410"
    Public Const HGM9420 As UInt16 = 9420
    Public Const HGM9420_Str As String = "HGM9420"
    Public Const HGM9510 As UInt16 = 9510
    Public Const HGM9510_Str As String = "HGM9510"
    Public Const HGM9520 As UInt16 = 9520
    Public Const HGM9520_Str As String = "HGM9520"
    Public Const HGM9560 As UInt16 = 9560
    Public Const HGM9560_Str As String = "HGM9560"
    Public Const HGM9580 As UInt16 = 9580
    Public Const HGM9580_Str As String = "HGM9580"
    Public Const HGM9610 As UInt16 = 9610
    Public Const HGM9610_Str As String = "HGM9610"
    Public Const HGM9620 As UInt16 = 9620
    Public Const HGM9620_Str As String = "HGM9620"
    ''' <summary>
    ''' Codes are not declared in numeric order: 9530 and 9540 come after 9620.
    ''' </summary>
    Public Const HGM9530 As UInt16 = 9530
    Public Const HGM9530_Str As String = "HGM9530"
    Public Const HGM9540 As UInt16 = 9540
    Public Const HGM9540_Str As String = "HGM9540"
End Class
