''' <summary>
''' 一个配置的信息
''' </summary>
''' <remarks></remarks>
Public Class Config
    Property Name As String
    Property Address As UInt16   '地址
    Property InitValue As UInt16  '初始值
    Property ModValue As UInt16   '输入值,有可能没有保存在发电机
    ''' <summary>
    ''' WriteConfig sends this value wherever it differs from ModValue.
    ''' </summary>
    Property IndataValue As UInt16   '已保存在发电机的值
End Class
