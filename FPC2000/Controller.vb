Imports System.IO

''' <summary>
''' 控制器: the base of the built-in model classes (HGM91XX, HGM93XXMPU, HGM94XX, HGM95XX, HGM96XX,
''' HGM9560, HGM9580, HGM9530_40). It holds the model name and the string tables (inputs, outputs,
''' ATS states, sensor curves, PLC alarm strings) in the three languages; SetCurrentControl and
''' SetMonitoringControl pick the subclass for the model.
''' </summary>
Public Class Controller

    ''' <summary>
    ''' Backing field for ConName. It starts as an empty string, so reading ConName before anything
    ''' sets it gives "" rather than Nothing.
    ''' </summary>
    Private _ConName As String = ""
    Public Overridable Property ConName() As String
        Get
            Return _ConName
        End Get
        Set(ByVal value As String)
            _ConName = value
        End Set
    End Property

    ''' <summary>
    ''' Each string table in this class returns a new empty array on every read. Callers get Length
    ''' 0, not Nothing, unless a subclass overrides the property.
    ''' </summary>
    Public Overridable ReadOnly Property Input_C() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property Input_TW() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property Input_E() As String()
        Get
            Return New String() {}
        End Get
    End Property

    Public Overridable ReadOnly Property Output_C() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property Output_TW() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property Output_E() As String()
        Get
            Return New String() {}
        End Get
    End Property

    Public Overridable ReadOnly Property ATSState_C() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property ATSState_TW() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property ATSState_E() As String()
        Get
            Return New String() {}
        End Get
    End Property

    Public Overridable ReadOnly Property Pressure_C() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property Pressure_TW() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property Pressure_E() As String()
        Get
            Return New String() {}
        End Get
    End Property

    Public Overridable ReadOnly Property Temperature_C() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property Temperature_TW() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property Temperature_E() As String()
        Get
            Return New String() {}
        End Get
    End Property

    Public Overridable ReadOnly Property PLCAlarmStr_C() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property PLCAlarmStr_TW() As String()
        Get
            Return New String() {}
        End Get
    End Property
    Public Overridable ReadOnly Property PLCAlarmStr_E() As String()
        Get
            Return New String() {}
        End Get
    End Property

    ''' <summary>
    ''' Takes no arguments and sets no fields, so _ConName keeps its "" start value.
    ''' </summary>
    Public Sub New()
    End Sub

    '*******************************************************************
    '函 数 名：  Public Shared Function GetZiku24_24(ByVal StrUcode As UShort) As String
    '功    能：  根据字符Ucode获取24*24点阵字库数据(HGM95XX 及 9311/9321 用)
    '入口参数：  ByVal StrUcode As UInt16  ：点内码
    '出口参数：  此点内码对应的点阵库数据(72 字节, 十六进制)
    '*******************************************************************
    Public Shared Function GetZiku24_24(ByVal StrUcode As UInt16) As String
        Dim myStr As String = ""
        ' The font file is looked up next to the running executable and read again on each call,
        ' and nothing is kept between calls.
        Dim strtmp As String = Application.StartupPath & "\hzk24f.dat"    '打开字库
        ' Each code has a 72-byte record, counted from code 12288. For example, StrUcode 12289
        ' gives (12289 - 12288) * 72 = 72, the start of the second record, and any code below
        ' 12288 gives a negative offset.
        Dim ifindex As Long = (CLng(StrUcode) - 12288) * 72
        If Not File.Exists(strtmp) Then
            MsgBox(Common.Info(ParaSet.info_Text.缺少字库文件_请与厂家联系))
            ' When the file is missing, the user is told, and 144 "0" characters come back. That
            ' is the same length as a real result.
            Return New String("0"c, 144)
        End If
        Dim a() As Byte = File.ReadAllBytes(strtmp)
        ' 如果找不到此点阵数据，则给出默认数据
        If ifindex < 0 OrElse ifindex + 72 > a.Length Then
            ' A negative offset, or a record that would run past the end of the file, falls back
            ' to the same 144-zero string instead of throwing.
            Return New String("0"c, 144)
        End If
        ' The 72 bytes become two uppercase hex digits each, so byte 10 adds "0A" and the full
        ' result is 144 characters.
        For i As Integer = 0 To 71
            myStr = myStr & a(ifindex + i).ToString("X2")
        Next
        ' Every return path gives a string of exactly 144 hex characters, so callers can rely on
        ' that length.
        Return myStr
    End Function

End Class
