Option Strict On
''' <summary>
''' Stored as a Byte. Blank lines do not affect numbering, so HalfRow_Str is 7.
''' </summary>
Public Enum UserPageEnum_NodeType As Byte

    NoDragMove      '不可拖动
    FullPage_Alarm  '满页
    FullPage_UserPage  '满页
    StatusRow       '状态行
    FullRow_Str     '满行字串
    FullRow_Icon    '满行图标
    FullRow_Value   '满行参数

    HalfRow_Str     '半行字串
    HalfRow_Icon    '半行行图标
    HalfRow_Value   '半行参数
    ' The user-page editor names the full-row (two-column) and half-row (one-column) kinds so.
    ASSIGNMENTCOMBOX = FullRow_Str
    ASSIGNMENTINPUT = FullRow_Icon
    CELLTEXT = FullRow_Value
    ASSIGNMENTLABEL = HalfRow_Str
    SELECTCOMBOX = HalfRow_Icon
    SELECTINPUT = HalfRow_Value


End Enum
