''' <summary>
''' The display timer of the HGM9120 generator status page, which nothing joined: like the other
''' status page's TmrDisplay_Tick it asks for the extended parameters and refreshes the page from
''' the live data - inputs and outputs, the control-type indicators and the flexible sensor names.
''' </summary>
Partial Class Frm_实时1_9120
    Inherits System.Windows.Forms.Form

    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TmrDisplay.Tick
        ComCmd.RModeConfig = True     '表示开始设置扩展参数
        Call InputOutput()
        Call ControlTypeVisible()
        SensorName("可编程传感器1")
        SensorName("可编程传感器2")
    End Sub
End Class
