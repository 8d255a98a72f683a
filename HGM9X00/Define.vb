' Keeps the program's shared state as module-level globals: the serial port, configuration and
' real-time word buffers, command flags, font and picture tables, language strings and controller
' objects. Every form can reach them without passing references. The GSM module packs a text
' string into IndataConfig, with its length at index 208 and its characters from 209 onward, and
' unpacks it again from the byte data for index 209. Both directions switch on IndataConfig(144):
' a value of 1 selects one byte per character, and any other value selects one UTF-16 code unit
' per word. IndataConfig is declared without a size, so it must be allocated before either GSM
' routine runs.
Imports System.IO.Ports


Module Define

    Public WithEvents fr As New System.Windows.Forms.Form
    ''' <summary>
    ''' Declared without New, so it stays Nothing until some code assigns it, unlike
    ''' CurrentMonitorContr, which is created when the module loads.
    ''' </summary>
    Public CurrentContr As NorleNix.Common
    Public CurrentMonitorContr As New NorleNix.Common
    '云平台启动(带 hostid 参数)时为 True; GuidStr 为本次启动的标识
    Public Cloud_Flag As Boolean
    Public GuidStr As String = ""
    ''' <summary>
    ''' Members 0 to 4 are the selectable actions, and 总数 = 5 equals their count, so it can size
    ''' arrays or bound loops over the other members.
    ''' </summary>
    Public Enum Action As Byte
        报警停机 = 0
        跳闸停机 = 1
        不停机 = 2
        警告 = 3
        指示 = 4
        总数 = 5
    End Enum
    Public ZK_Num_HZ, ZK_Num_OHZ, ZK_Num_OASC, ZK_Num_Label As Integer
    Public EventLog(,) As String
    Public GetName(), GetActionName(), GetValue() As String
    ''' <summary>
    ''' Flags for pending serial operations. Most are Boolean switches, but RemoteControl and RData
    ''' are Byte and WriteJZData is UInteger, so those three can carry a value rather than just on
    ''' or off.
    ''' </summary>
    Public Structure Cmd
        Public RConfig As Boolean 'Read Config
        Public WConfig As Boolean    'Write Config
        Public RemoteControl As Byte 'Write remote
        Public RData As Byte         'Read Real Time Data 
        Public RModeConfig As Boolean 'Read Mode config
        Public RLCDDisPlay As Boolean
        Public ClrEventLog As Boolean
        Public ReadEventLog As Boolean
        Public ReadJZData As Boolean
        Public WriteJZData As UInteger
        Public WriteFlag As Boolean
        Public WriteChars As Boolean
        Public WriteLangString As Boolean
        Public ReadUcode As Boolean
        Public WritePLC As Boolean
        Public ReadPLC As Boolean
        Public ReadPLCDebugData As Boolean
        Public WritePicture As Boolean
    End Structure
    ''' <summary>
    ''' Cmd is a Structure, so assigning ComCmd to a local variable copies it. A flag must be set on
    ''' ComCmd itself for other code to see it.
    ''' </summary>
    Public ComCmd As Cmd
    Public Enum Language
        简体中文 = 0
        英文 = 1
        繁体中文 = 2
    End Enum
    ''' <summary>
    ''' Numbers twenty programmable sensors from 0 to 19, ten per module, and 总数 = 20 gives the
    ''' count. For example, 扩展AIN24模块2可编程传感器15 = 10 is the first entry of the second module.
    ''' </summary>
    Public Enum FlexibleSensor_Num
        扩展AIN24模块1可编程传感器15 = 0
        扩展AIN24模块1可编程传感器16 = 1
        扩展AIN24模块1可编程传感器17 = 2
        扩展AIN24模块1可编程传感器18 = 3
        扩展AIN24模块1可编程传感器19 = 4
        扩展AIN24模块1可编程传感器20 = 5
        扩展AIN24模块1可编程传感器21 = 6
        扩展AIN24模块1可编程传感器22 = 7
        扩展AIN24模块1可编程传感器23 = 8
        扩展AIN24模块1可编程传感器24 = 9
        扩展AIN24模块2可编程传感器15 = 10
        扩展AIN24模块2可编程传感器16 = 11
        扩展AIN24模块2可编程传感器17 = 12
        扩展AIN24模块2可编程传感器18 = 13
        扩展AIN24模块2可编程传感器19 = 14
        扩展AIN24模块2可编程传感器20 = 15
        扩展AIN24模块2可编程传感器21 = 16
        扩展AIN24模块2可编程传感器22 = 17
        扩展AIN24模块2可编程传感器23 = 18
        扩展AIN24模块2可编程传感器24 = 19
        总数 = 20
    End Enum
    ''' <summary>
    ''' Eight entries numbered 0 to 7, with 总数 = 8 as the count.
    ''' </summary>
    Public Enum FlexibleSensor_Num8
        扩展AIN8模块可编程传感器1 = 0
        扩展AIN8模块可编程传感器2 = 1
        扩展AIN8模块可编程传感器3 = 2
        扩展AIN8模块可编程传感器4 = 3
        扩展AIN8模块可编程传感器5 = 4
        扩展AIN8模块可编程传感器6 = 5
        扩展AIN8模块可编程传感器7 = 6
        扩展AIN8模块可编程传感器8 = 7
        总数 = 8
    End Enum

#Region "===================程序级一些变量定义================================"

    ''' <summary>
    ''' These arrays are sized elsewhere, except RealTimeSync, whose upper bound 103 gives 104
    ''' words. In the GSM routines, IndataConfig(144) selects the text layout and entries 208 onward
    ''' hold the text.
    ''' </summary>
    Public InitConfig(), IndataConfig(), ModConfig(), RealTimeData(), BitData(), RealTimeSync(103), JZSJData() As UInt16

    Public ReadSyncFlag As Boolean = False
    Public RealTimeData_AIN8(7) As UInt16

    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As System.Windows.Forms.ComboBox
    Public JZDataBuf() As UInteger

    Public ReadWriteFlag As Boolean
    Public CRCL, CRCH As Byte
    Public InData() As UInt16
    Public ModAddr As Byte
    ''' <summary>
    ''' One shared SerialPort instance. Its settings and open state are visible to every caller.
    ''' </summary>
    Public COM As New SerialPort
    Public LCD_Buffer(87) As Byte
    ''' <summary>
    ''' VB bounds are inclusive, so Hzk is 1024×24 bytes, Ezk 246×12, Tzk 512×24 and Qzk 512×12.
    ''' </summary>
    Public Hzk(1023, 23) As Byte
    Public Ezk(245, 11) As Byte
    Public Tzk(511, 23) As Byte
    Public Qzk(511, 11) As Byte
    ''' <summary>
    ''' The seven names match InitValue(0) through InitValue(6) by index.
    ''' </summary>
    Public InitStr() As String = {"模块", "语言", "端口", "技术员1", "技术员2", "工程师", "Update"}
    Public InitValue(6) As String
    Public OtherStrWord, OtherStrAsc, LabelStrWord, MenuString, OtherStrWordUcode, OtherStrAscUcode, LabelStrWordUcode, StrWordUcode As String
    Public PicData(271, 59) As Byte
    Public StrWord As String

    Public WorkNum, DelayDisplayTime As Byte
    Public ReadWriteOneOnly As Boolean
    Public LcdBackColor As New SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New SolidBrush(Color.Black)
    ''' <summary>
    ''' Bounds (1,1) give a 2×2 table of strings.
    ''' </summary>
    Public OperatePW(1, 1) As String
    Public OperatePower As Byte
    Public CloseForm As String

    Public USB_Com As Boolean 'COM-USB两个类型

    Public KeyName As String
    Public RemoteContorlFlag As Byte = &H1 '预先定义遥控命令发送
    Public CancelFlag As Byte = &H1
    Public ContorlType As UInt16
    Public SpeedFlag As Boolean = True
    Public ActionType() As String
    Public ControlTypeFlag As Boolean = False
    Public SensorIndex, InputIndex As Byte
    Public ByteNum As String = ""
    Public Wi As Int16 = 0
    Public Si As Int16 = 0
    Public Oi As Int16 = 0
    Public Qi As Int16 = 0
    Public ReturnFlag As Boolean
    Public LanguageNameStr, LanguagePath As String
    Public WriteChinese, WriteOther As Boolean
    Public ConfigIndex As Byte
    ''' <summary>
    ''' Holds one display string per named item, and the single shared instance Config_string stores
    ''' them.
    ''' </summary>
    Structure _Config_string
        Dim 传感器1字符串, 传感器2字符串, 传感器3字符串, 传感器4字符串, 传感器5字符串, 开关量输入口1显示字符串, 开关量输入口2显示字符串, 开关量输入口3显示字符串, 开关量输入口4显示字符串, 开关量输入口5显示字符串, 开关量输入口6显示字符串, 开关量输入口7显示字符串, 开关量输入口8显示字符串, 开关量输入口9显示字符串, 开关量输入口10显示字符串, 开关量输入口11显示字符串, 开关量输入口12显示字符串 As String
        Dim 维护1报警显示字符串, 维护2报警显示字符串, 维护3报警显示字符串, 扩展输入口1显示字符串, 扩展输入口2显示字符串, 扩展输入口3显示字符串, 扩展输入口4显示字符串, 扩展输入口5显示字符串, 扩展输入口6显示字符串, 扩展输入口7显示字符串, 扩展输入口8显示字符串, 扩展输入口9显示字符串, 扩展输入口10显示字符串, 扩展输入口11显示字符串, 扩展输入口12显示字符串, 扩展输入口13显示字符串, 扩展输入口14显示字符串, 扩展输入口15显示字符串, 扩展输入口16显示字符串 As String
        Dim 扩展AIN24模块1可编程传感器15显示字符串, 扩展AIN24模块1可编程传感器16显示字符串, 扩展AIN24模块1可编程传感器17显示字符串, 扩展AIN24模块1可编程传感器18显示字符串, 扩展AIN24模块1可编程传感器19显示字符串, 扩展AIN24模块1可编程传感器20显示字符串, 扩展AIN24模块1可编程传感器21显示字符串, 扩展AIN24模块1可编程传感器22显示字符串, 扩展AIN24模块1可编程传感器23显示字符串, 扩展AIN24模块1可编程传感器24显示字符串 As String
        Dim 扩展AIN24模块2可编程传感器15显示字符串, 扩展AIN24模块2可编程传感器16显示字符串, 扩展AIN24模块2可编程传感器17显示字符串, 扩展AIN24模块2可编程传感器18显示字符串, 扩展AIN24模块2可编程传感器19显示字符串, 扩展AIN24模块2可编程传感器20显示字符串, 扩展AIN24模块2可编程传感器21显示字符串, 扩展AIN24模块2可编程传感器22显示字符串, 扩展AIN24模块2可编程传感器23显示字符串, 扩展AIN24模块2可编程传感器24显示字符串 As String
        Dim 函数1显示字符串, 函数2显示字符串, 函数3显示字符串, 函数4显示字符串, 函数5显示字符串, 函数6显示字符串, 函数7显示字符串, 函数8显示字符串, 函数9显示字符串, 函数10显示字符串, 函数11显示字符串, 函数12显示字符串, 函数13显示字符串, 函数14显示字符串, 函数15显示字符串, 函数16显示字符串, 函数17显示字符串, 函数18显示字符串, 函数19显示字符串, 函数20显示字符串, GSM站点信息 As String
        'HGM7200增加
        Dim 扩展AIN8模块可编程传感器1显示字符串, 扩展AIN8模块可编程传感器2显示字符串, 扩展AIN8模块可编程传感器3显示字符串, 扩展AIN8模块可编程传感器4显示字符串, 扩展AIN8模块可编程传感器5显示字符串, 扩展AIN8模块可编程传感器6显示字符串, 扩展AIN8模块可编程传感器7显示字符串, 扩展AIN8模块可编程传感器8显示字符串 As String
        'HGM6500N增加
        Dim EXP_AIN8_Normal_1, EXP_AIN8_Normal_2, EXP_AIN8_Normal_3, EXP_AIN8_Normal_4, EXP_AIN8_Normal_5, EXP_AIN8_Normal_6, EXP_AIN8_Normal_7, EXP_AIN8_Normal_8 As String
    End Structure

    Public Config_string As _Config_string
    Public WStrWordUcodeFlag As Boolean

    Public IfWriteConfig As Boolean
    Public WriteSync As Boolean = False
    Public WriteFlashZK_OK As Boolean
    ''' <summary>
    ''' ConfigControl is created at load, while MonitoringControl is Nothing until assigned.
    ''' </summary>
    Public ConfigControl As New Controller
    Public MonitoringControl As Controller
    Public NowWriteZK As Boolean = False
    Public Click_OnLineUpdate As Boolean = False
    Public FlexSensor As FlexibleSensor_Num
    Public FlexSensor8 As FlexibleSensor_Num8

    Public ReadAIN24Flag As Boolean = False
    Public ReadAIN8Flag As Boolean = False
    ''' <summary>
    ''' Upper bounds are inclusive, so these arrays hold 27, 31, 9 and 6 values. AIN24_15_19 below
    ''' holds 10.
    ''' </summary>
    Public AIN24_RValue(26) As UInt32
    Public AIN24_RXishu(30) As UInt32
    Public E01_RValue(8) As UInt16
    Public E01_RXishu(5) As UInt16
    Public FirstConnect As Boolean
    Public isLoadPicture As Boolean
    Public CurrentMonitorModuleName As String
    Public CurrentMonitorModuleVer As String
    Public ErrorFunNumFlag As Boolean = False
    Public AIN24_15_19(9) As UInt16
    Public OtherContr As Boolean

#End Region
#Region "======================文字参数定义=============================================================" 
    '中文常量段

    Public Const HGM7200_PY1 As Integer = 26
    ''' <summary>
    ''' These constants increase steadily, and PY_SUM repeats the last one, 3269.
    ''' </summary>
    Public Const HGM7200_PY2 As Integer = 39
    Public Const HGM7200_PY3 As Integer = 77
    Public Const HGM7200_PY4 As Integer = 116
    Public Const HGM7200_PY5 As Integer = 135
    Public Const HGM7200_PY6 As Integer = 142
    Public Const HGM7200_PY7 As Integer = 152
    Public Const HGM7200_PY8 As Integer = 259
    Public Const HGM7200_PY9 As Integer = 277
    Public Const HGM7200_PY10 As Integer = 504
    Public Const HGM7200_PY11 As Integer = 684
    Public Const HGM7200_PY12 As Integer = 870
    Public Const HGM7200_PY13 As Integer = 880
    Public Const HGM7200_PY14 As Integer = 890
    Public Const HGM7200_PY15 As Integer = 900
    Public Const HGM7200_PY16 As Integer = 919
    Public Const HGM7200_PY17 As Integer = 934
    Public Const HGM7200_PY18 As Integer = 958
    Public Const HGM7200_PY19 As Integer = 1062
    Public Const HGM7200_PY20 As Integer = 1068
    Public Const HGM7200_PY21 As Integer = 1158
    Public Const HGM7200_PY22 As Integer = 1183
    Public Const HGM7200_PY23 As Integer = 1247
    Public Const HGM7200_PY24 As Integer = 1307
    Public Const HGM7200_PY25 As Integer = 1549
    Public Const HGM7200_PY26 As Integer = 1583
    Public Const HGM7200_PY27 As Integer = 2021
    Public Const HGM7200_PY28 As Integer = 2459
    Public Const HGM7200_PY29 As Integer = 2463
    Public Const HGM7200_PY30 As Integer = 2563
    Public Const HGM7200_PY31 As Integer = 2923
    Public Const HGM7200_PY32 As Integer = 3269
    Public Const PY_SUM As Integer = 3269
#End Region

    Public Sub fr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr.MouseEnter

    End Sub

End Module

Module GSM

    ''' <summary>
    ''' A 49×2 table in which row i pairs GSMAction(i,0), always one of 20, 21, 22, 27, 29 or 34,
    ''' with GSMAction(i,1), a value from 0 to 15.
    ''' </summary>
    Public GSMAction(,) As Short = {{20, 0}, {20, 1}, {20, 2}, {20, 3}, {20, 4}, {20, 5}, {20, 6}, {20, 7}, _
                                    {20, 8}, {20, 9}, {20, 10}, {20, 11}, {20, 12}, {20, 13}, {20, 14}, {20, 15}, _
                                    {21, 0}, {21, 1}, {21, 4}, {21, 8}, {21, 9}, {21, 10}, {21, 12}, {21, 14}, _
                                    {22, 0}, {22, 2}, {22, 4}, {22, 5}, {22, 6}, {22, 8}, {22, 9}, {22, 10}, _
                                    {27, 0}, _
                                    {29, 0}, {29, 1}, {29, 2}, {29, 3}, {29, 4}, {29, 5}, {29, 6}, {29, 7}, _
                                    {34, 0}, {34, 1}, {34, 2}, {34, 3}, {34, 4}, {34, 5}, {34, 6}, {34, 7}}


    ''' <summary>
    ''' Rebuilds the stored text from 38 bytes, the same 19 words that WriteValueDes fills. The
    ''' bitint argument is not read. The layout that IndataConfig(144) selects decides how the bytes
    ''' become characters.
    ''' </summary>
    Public Function ReadValueDes(ByVal bitint As Integer) As String
        Dim str_return As String = ""
        Try
            Dim Byte1 As Byte
            Dim Byte2 As Byte
            Dim GSM_index As Byte = 0
            Dim GSM_Ucode_UniCode As UInt16
            'GSM必定存储在09xx寄存器后面的,09后面是可编程传感器
            Dim start_index As Byte = 0
            Dim index As Byte = 0
            Dim chardata1(18), chardata2(18) As Byte
            ' Byte-per-character layout. Bytes at even and odd offsets go into two separate
            ' 19-slot buffers, which are interleaved afterwards.
            If IndataConfig(144) = 1 Then
                While GSM_index < 19 * 2
                    Byte1 = Common.ByteData(209, GSM_index)
                    GSM_index = GSM_index + 1
                    ' A byte of &H80 or more takes the next byte with it. The pair writes a space
                    ' into both buffers, so both buffers stay the same length.
                    If Byte1 >= &H80 Then
                        Byte2 = Common.ByteData(209, GSM_index)
                        GSM_index = GSM_index + 1
                        GSM_Ucode_UniCode = Byte1
                        chardata1(start_index) = 32
                        start_index = start_index + 1
                        GSM_Ucode_UniCode = (GSM_Ucode_UniCode << 8) + Common.Cint16(Byte2)
                        chardata2(index) = 32
                        index = index + 1
                    ElseIf Byte1 = 0 Then
                    ElseIf GSM_index Mod 2 = 0 Then
                        ' GSM_index has already moved past this byte, so an even value here means
                        ' the byte came from an odd offset. Zero bytes are skipped and do not take
                        ' a slot.
                        chardata1(start_index) = Byte1
                        start_index = start_index + 1
                    Else
                        chardata2(index) = Byte1
                        index = index + 1
                    End If
                End While
                ' Emits chardata1 before chardata2 for each slot, which swaps each byte pair. For
                ' example, bytes "B","A","D","C" give chardata2 = B,D and chardata1 = A,C, so the
                ' result is "ABCD". Unfilled slots hold 0.
                GSM_index = 0
                While GSM_index < 19
                    str_return = str_return & Chr(chardata1(GSM_index)) & Chr(chardata2(GSM_index))
                    GSM_index = GSM_index + 1
                End While
                Return Trim(str_return)
            End If
            ' Unicode layout: each pair is low byte, then high byte. For example, &H41 followed by
            ' &H00 gives &H0041, which is "A". This produces 19 characters before trimming.
            While GSM_index < 19 * 2
                Byte1 = Common.ByteDataG(209, GSM_index)
                GSM_index = GSM_index + 1
                Byte2 = Common.ByteDataG(209, GSM_index)
                GSM_index = GSM_index + 1
                GSM_Ucode_UniCode = Byte1
                GSM_Ucode_UniCode = (Byte2 * &H100) + Common.Cint16(GSM_Ucode_UniCode)
                str_return = str_return & ChrW(GSM_Ucode_UniCode)
            End While
            Return Trim(str_return)
        Catch ex As Exception
            ' Any exception, such as a slot index passing 18, returns whatever has been built so
            ' far. In the first branch that is still empty.
            Return Trim(str_return)
        End Try
    End Function

    ''' <summary>
    ''' Inverse of ReadValueDes. It writes the trimmed length to IndataConfig(208) and the
    ''' characters to the following words. bitint bounds how far the word counter wdex2 may run, so
    ''' it sets how many words are written.
    ''' </summary>
    Public Sub WriteValueDes(ByVal GSMString As String, ByVal bitint As Integer)
        'PC端传感器BIT配置的                        发送数据的方式为GSMData(0-37)
        '单片机接受GSMDATA方式
        Dim wdex1 As Byte = 1
        Dim wdex2 As Byte = 1
        Dim tmpdata1, tmpdata2 As UInt16
        tmpdata1 = 0
        tmpdata2 = 0

        ' Treats Nothing as empty, so that Replace and Len below do not fail.
        If GSMString Is Nothing Then
            GSMString = ""
        End If
        GSMString = Trim(GSMString.Replace(vbNullChar, ""))

        ' Byte-per-character layout, matching the first branch of ReadValueDes.
        If IndataConfig(144) = 1 Then
            ' Empty text, or text equal to the entry-48 placeholder in any of the three languages,
            ' clears all 19 words instead of storing it.
            If GSMString <> ParaSet.info_Text_C(48) And GSMString <> ParaSet.info_Text_E(48) And GSMString <> ParaSet.info_Text_TW(48) And _
                GSMString <> "" Then
                Dim tmpcharsum As Char
                For Each tmpcharsum In GSMString
                    ' Code points above &H80 become spaces, so each remaining character fits in
                    ' one byte.
                    If AscW(tmpcharsum) > &H80 Then
                        GSMString = GSMString.Replace(tmpcharsum, " ")
                    End If
                Next
                GSMString = Trim(GSMString)
                IndataConfig(208) = Len(GSMString)
                ' wdex2 starts at 1 and grows by 2 per full pair, and each word goes to 208 +
                ' wdex2 \ 2. For "ABC", "AB" makes wdex2 3 and stores &H4241 in word 209. "C"
                ' alone adds only 1, making wdex2 4 and storing &H0043 in word 210. Padding words
                ' then follow.
                While wdex2 < bitint - 2
                    If wdex1 <= Len(GSMString) Then
                        If tmpdata2 > &H80 Then
                            tmpdata1 = (tmpdata2 And &HFF)
                        Else
                            tmpdata1 = Common.Cuint16(Asc(Mid(GSMString, wdex1, 1)))
                            wdex1 = wdex1 + 1
                            tmpdata2 = 0
                        End If
                        If wdex1 <= Len(GSMString) Then
                            wdex2 = wdex2 + 1
                            tmpdata2 = Common.Cuint16(Asc(Mid(GSMString, wdex1, 1)))
                            wdex1 = wdex1 + 1
                            If tmpdata2 > &H80 Then
                                tmpdata1 = ((tmpdata2 << 8) + (tmpdata1 >> 8))
                                wdex2 = wdex2 + 1
                            Else
                                tmpdata1 = tmpdata1 + (tmpdata2 << 8)
                                wdex2 = wdex2 + 1
                            End If
                        Else
                            tmpdata1 = 0 + tmpdata1
                            wdex2 = wdex2 + 1
                        End If
                        ' The first character goes in the low byte and the second in the high
                        ' byte.
                        IndataConfig(28 + 180 + wdex2 \ 2) = tmpdata1
                    Else
                        ' Once the text is used up, each further step adds 2 to wdex2 and writes a
                        ' zero word, unless tmpdata2 holds &H100 or more.
                        If tmpdata2 >= &H100 Then
                            tmpdata1 = (tmpdata2 And &HFF)
                            tmpdata2 = 0
                        Else
                            tmpdata1 = 0
                        End If
                        wdex2 = wdex2 + 2
                        tmpdata1 = 0 + (tmpdata1 << 8)
                        IndataConfig(28 + 180 + wdex2 \ 2) = tmpdata1
                    End If
                End While
            Else
                ' Clears the length word and words 209 to 227, the same 19 words that ReadValueDes
                ' reads.
                IndataConfig(28 + 180) = 0
                wdex1 = 1
                Do
                    IndataConfig(28 + 180 + wdex1) = 0
                    wdex1 = wdex1 + 1
                Loop Until wdex1 > 19

            End If
        Else


            ' Same placeholder test as above, but this layout stores one UTF-16 code unit per
            ' word.
            If GSMString <> ParaSet.info_Text_C(48) And GSMString <> ParaSet.info_Text_E(48) And GSMString <> ParaSet.info_Text_TW(48) And _
                GSMString <> "" Then
                ' The length counts characters, not words.
                IndataConfig(28 + 180) = Len(GSMString)
                ' wdex2 is raised by 2 before each store, so the first word is 208 + 3 \ 2 = 209.
                ' For example, bitint = 40 allows 19 stores, filling words 209 to 227.
                While wdex2 < bitint - 2
                    wdex2 = wdex2 + 2
                    If wdex1 <= Len(GSMString) Then
                        ' Format returns a five-digit string, which converts back to the same
                        ' numeric value when stored into the UInt16 word.
                        tmpdata1 = Format(Common.Cuint16(Common.Cint16(AscW(Mid(GSMString, wdex1, 1)))), "00000")
                        wdex1 = wdex1 + 1
                        IndataConfig(28 + 180 + wdex2 \ 2) = tmpdata1
                    Else
                        ' "00000" converts to 0, which pads unused words.
                        IndataConfig(28 + 180 + wdex2 \ 2) = "00000"
                    End If
                End While
            Else
                IndataConfig(28 + 180) = 0
                wdex1 = 1
                Do
                    IndataConfig(28 + 180 + wdex1) = "00000"
                    wdex1 = wdex1 + 1
                Loop Until wdex1 > 19

            End If

        End If
    End Sub

End Module
