''' <summary>
''' Node polarity stored as a Byte; an unset value reads as NormallyOpen.
''' </summary>
Public Enum Enum_NodePolarity As Byte
    NormallyOpen = 0
    NormallyClosed = 1
End Enum
