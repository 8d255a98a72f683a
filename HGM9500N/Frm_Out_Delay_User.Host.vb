''' <summary>
''' Frm_Out_Delay_User serves the trees of several models. A model other than HGM9500N sets
''' OutputConfig to its own output block (a BigConfig with the same five entries per output from
''' entry 20) and ReadValueFlagOf to its ReadValueFlag before opening the page; otherwise the page
''' works on HGM9500N's BigConfig_Output.
''' </summary>
Partial Public Class Frm_Out_Delay_User
    Public Shared OutputConfig As Object
    Public Shared ReadValueFlagOf As Func(Of Boolean)

    Private ReadOnly Property BigConfig_Output As Object
        Get
            Return If(OutputConfig, Define_9500N.BigConfig_Output)
        End Get
    End Property

    Private ReadOnly Property ReadValueFlag As Boolean
        Get
            If ReadValueFlagOf IsNot Nothing Then Return ReadValueFlagOf()
            Return Define_9500N.ReadValueFlag
        End Get
    End Property
End Class
