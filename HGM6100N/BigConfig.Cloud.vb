''' <summary>The 6100N's cloud write (Cloud_RWData_6100N) adds this to the parameter block class (HGM400N's BigConfig.vb).</summary>
Partial Public Class BigConfig
    ''' <summary>
    ''' 写完后把IndataValue当作模块中的值(ModValue), 下次只写有变化的内容
    ''' </summary>
    Public Sub IndataValue_to_ModValue()
        For Each constStr As Config In ConfigList
            constStr.ModValue = constStr.IndataValue
        Next
    End Sub
End Class
