''' <summary>
''' Byte enums for page and node kinds. NewPage and Nullpage share value 0, naming the empty
''' add-page page.
''' </summary>
Public Enum Enum_PageType As Byte
    NewPage = 0
    Nullpage = NewPage ' the empty "add page" page
    NormalPage
    FullPage_Alarm
    FullPage_UserPage
End Enum
Public Enum Enum_NodeType As Byte
    NoDragMove = 0
    FullPage_Alarm
    FullPage_UserPage
    StatusRow
    FullRow_Str
    FullRow_Icon
    FullRow_Value
    HalfRow_Str
    HalfRow_Icon
    HalfRow_Value
End Enum
