''' <summary>
''' Members after NewPage count up implicitly, so FullPage_UserPage is 3.
''' </summary>
Public Enum Enum_PageType As Byte
    NewPage = 0
    NormalPage
    FullPage_Alarm
    FullPage_UserPage
    ' The HGM9800N user-page editor names the empty page so.
    EmtryPage = NewPage
    ' ... and the HGM9400N one so.
    Null_PageType = NewPage
End Enum
