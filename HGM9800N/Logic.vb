Option Strict On
Option Explicit On
''' <summary>
''' Values run 0 to 9 in declared order. And, Or and End are VB keywords, hence the trailing
''' underscore.
''' </summary>
Public Enum LogicType
    LD      '常开触点              
    LDNOT   '常闭触点
    AND_    '串联常开触点
    ANDNOT  '串联常闭触点
    OR_     '并联常开触点
    ORNOT   '并联常闭触点
    ANDLD   '串联连接模块
    ORLD    '并联连接模块
    OUT     '线圈
    END_    '结束
End Enum

'发送到设备的数据分配
Public Enum SaveType
    标签
    逻辑
    变量
    结束
End Enum
