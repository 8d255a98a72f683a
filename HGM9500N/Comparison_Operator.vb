''' <summary>
''' Six comparison operators, each stored as one Byte, numbered 0 to 5.
''' </summary>
Public Enum Comparison_Operator As Byte
    小于 = 0
    小于等于 = 1
    等于 = 2
    大于 = 3
    大于等于 = 4
    大于小于 = 5
End Enum
