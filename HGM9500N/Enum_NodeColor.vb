''' <summary>
''' Three node colours stored as a Byte; an unset value reads as Blank.
''' </summary>
Public Enum Enum_NodeColor As Byte
    Blank = 0
    Red = 1
    Blue = 2
End Enum
