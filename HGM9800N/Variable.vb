Option Strict On
Option Explicit On

''' <summary>
''' Byte values follow declared order, from 0 for 加号 to 8 for 平均值.
''' </summary>
Public Enum Variable_Operator As Byte
    加号
    减号
    乘号
    除号
    取余
    绝对值
    最大
    最小
    平均值
End Enum
Public Enum Variable_Type As Byte

    变量
    常量
    测量量
    ' The ladder editor names them in English.
    Variable = 变量
    Custom = 常量
    Measure = 测量量

End Enum
