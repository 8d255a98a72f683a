''' <summary>
''' Four display styles stored as Bytes 0 to 3; an unset value reads as Display_Normal.
''' </summary>
Public Enum Enum_NodeDisplayType As Byte
    Display_Normal = 0
    Display_Last = 1
    Display_Line = 2
    Display_LineLast = 3
End Enum
