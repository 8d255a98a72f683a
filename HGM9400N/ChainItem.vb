''' <summary>
''' Holds one run of consecutive character codes in the packed font's linked lookup chain.
''' </summary>
Friend Class ChainItem
    Public unicodeStart As UShort = 0
    Public unicodeEnd As UShort = 0
    Public AddressCurrent As UInt32 = 0
    Public AddressDic As UInt32 = 0
    Public AddressNext As UInt32 = 0
End Class
