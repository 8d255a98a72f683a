''' <summary>
''' Shared editor state: selected row and page, 60 data words, page count.
''' </summary>
Module UserPageDefine_HGM7100N

    Public CurrentRow As DefineRow_HGM7100N
    Public CurrentPage As DefinePage_HGM7100N

    Public UserPageData(59) As UInt16

    Public Const PageCount = 12
End Module
