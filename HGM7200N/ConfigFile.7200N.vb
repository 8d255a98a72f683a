''' <summary>The 7200N's cloud write (Cloud_RWData_7200N) adds this to the parameter block class (HGM7100N's ConfigFile.vb).</summary>
Partial Public Class BigConfig
    ' After a cloud write the values on the controller equal the edited ones.
    Public Sub IndataValue_to_ModValue()
        For Each tempConfig As Config In ConfigList
            tempConfig.ModValue = tempConfig.IndataValue
        Next
    End Sub
End Class
