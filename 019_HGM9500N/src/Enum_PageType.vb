''' <summary>
''' Members after NewPage count up implicitly, so FullPage_UserPage is 3.
''' </summary>
Public Enum Enum_PageType As Byte
    NewPage = 0
    NormalPage
    FullPage_Alarm
    FullPage_UserPage
End Enum
