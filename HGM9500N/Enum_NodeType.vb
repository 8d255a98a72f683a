''' <summary>
''' Leaf is 0, and AND_S and OR_P count up to 1 and 2, stored as a Byte.
''' </summary>
Public Enum Enum_NodeType As Byte
    Leaf = 0
    AND_S
    OR_P
End Enum
