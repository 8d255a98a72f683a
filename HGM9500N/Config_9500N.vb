' Keeps runs of consecutive controller registers, each register carrying three values: the default
' given at construction (InitValue), the value the program edits (IndataValue) and the last value
' read from the controller (ModValue). ReadConfig loads a block with a function-3 read into the
' shared InData array and fills both read and edit values. ReadModValue refreshes only the
' controller copy. WriteConfig sends only the registers whose edited value differs from that copy,
' so a read should come first; otherwise the comparison is against the construction defaults.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.IO.Ports
Imports System.Security.Cryptography

''' <summary>
''' A block of consecutive registers starting at Addr, one Config per register.
''' </summary>
''' <summary>
''' (HGM9500N copy of the sibling HGM9800N block class.)
''' </summary>
Friend Class BigConfig
    Private _Addr As UInt32
    Private _Name As String
    Private _ReadValue As Boolean
    Private _ConfigList As New List(Of Config)

    Public Property Addr() As UInt32
        Get
            Return _Addr
        End Get
        Set(ByVal Value As UInt32)
            _Addr = Value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property
    Public Property IfRWValue() As Boolean
        Get
            Return _ReadValue
        End Get
        Set(ByVal Value As Boolean)
            _ReadValue = Value
        End Set
    End Property
    Public Property ConfigList() As List(Of Config)
        Get
            Return _ConfigList
        End Get
        Set(ByVal Value As List(Of Config))
            _ConfigList = Value
        End Set
    End Property

    ''' <summary>
    ''' InitValue needs at least ConfigNum entries, and the registers take addresses Addr + i. For
    ''' example, Addr 1000 and ConfigNum 45 give registers 1000 through 1044, which must fit the
    ''' UInt16 Address.
    ''' </summary>
    Public Sub New(ByVal InitValue() As UInt16, ByVal BigConfigAddr As UInt32, ByVal ConfigNum As Int16, ByVal _Name As String)
        Addr = BigConfigAddr
        Name = _Name
        Dim tempConfig As Config
        For i As Integer = 0 To ConfigNum - 1
            tempConfig = New Config()
            tempConfig.InitValue = InitValue(i)
            tempConfig.IndataValue = InitValue(i)
            tempConfig.ModValue = InitValue(i)
            tempConfig.Address = Addr + i
            ConfigList.Add(tempConfig)
        Next
    End Sub

    Public Function ReadConfig() As Boolean
        If ConfigList Is Nothing Then Return False
        ' Reads ConfigList.Count registers starting at Addr; the results land in InData from index
        ' 0, in list order.
        If Common_9500N.ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count, 0, -1) Then
            For i = 0 To ConfigList.Count - 1
                CType(ConfigList(i), Config).IndataValue = InData(i)
                CType(ConfigList(i), Config).ModValue = InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    Public Function ReadModValue() As Boolean
        If ConfigList Is Nothing Then Return False
        If Common_9500N.ReadWriteData(NorleNix.Common.ModAddr, 3, Addr, ConfigList.Count, 0, -1) Then
            For i = 0 To ConfigList.Count - 1
                CType(ConfigList(i), Config).ModValue = InData(i)
            Next
            Return True
        Else
            Return False
        End If
    End Function

    Public Function WriteConfig(ByVal BarValue As Byte, ByVal AvgBar As Byte) As Boolean
        ' Spreads this block's share of the progress bar over its entries. For example, AvgBar 20
        ' over 45 entries gives about 0.444 per entry, so after entry 9 the bar shows BarValue +
        ' 4.
        Dim AvgValue As Double = AvgBar / ConfigList.Count
        For i As Int16 = 0 To ConfigList.Count - 1
            If CType(ConfigList(i), Config).IndataValue <> CType(ConfigList(i), Config).ModValue Then
                ' CancelFlag is checked only for entries that actually need writing.
                If NorleNix.Common.CancelFlag = False Then

                    ' Each changed register is written singly with function 6, addressed to device
                    ' 0 rather than ModAddr; ModValue is not updated, so a repeat call resends
                    ' until the block is read again.
                    If Common_9500N.ReadWriteData(0, 6, CType(ConfigList(i), Config).Address, CType(ConfigList(i), Config).IndataValue, 0, -1) = False Then

                        If MsgBox("写入数据失败 Write failed", MsgBoxStyle.RetryCancel Or MsgBoxStyle.Exclamation) = MsgBoxResult.Retry Then
                            ' Decrementing i makes Next revisit the same entry, so Retry resends
                            ' it until it succeeds or Cancel is chosen.
                            i -= 1
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
            End If
            NorleNix.Common.ProgressBar.Value = BarValue + CInt(i * AvgValue)
        Next
        Return True
    End Function


    ''' <summary>
    ''' Only the edited values return to the defaults; ModValue keeps the last read, so a following
    ''' WriteConfig sends each default that differs from the controller.
    ''' </summary>
    Public Sub InitValue()

        For Each ele As Config In Me.ConfigList
            ele.IndataValue = ele.InitValue
        Next
    End Sub
End Class

''' <summary>
''' One register of a block: its address and its default, edited and controller-read values.
''' </summary>
Friend Class Config
    Private _Name As String
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal Value As String)
            _Name = Value
        End Set
    End Property
    Private _Address As UInt16
    Public Property Address() As UInt16
        Get
            Return _Address
        End Get
        Set(ByVal Value As UInt16)
            _Address = Value
        End Set
    End Property
    Private _InitValue As UInt16
    Public Property InitValue() As UInt16
        Get
            Return _InitValue
        End Get
        Set(ByVal Value As UInt16)
            _InitValue = Value
        End Set
    End Property
    Private _ModValue As UInt16
    Public Property ModValue() As UInt16
        Get
            Return _ModValue
        End Get
        Set(ByVal Value As UInt16)
            _ModValue = Value
        End Set
    End Property
    Private _IndataValue As UInt16
    Public Property IndataValue() As UInt16
        Get
            Return _IndataValue
        End Get
        Set(ByVal Value As UInt16)
            _IndataValue = Value
        End Set
    End Property
End Class
