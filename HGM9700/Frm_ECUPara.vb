' Shows the sixteen-bit value in entry 62 of the engine configuration list as fourteen check
' boxes, one per bit. When the form loads, ReadValue unpacks the stored word into CB1–CB14. When
' the form closes, WriteValue packs the boxes back into that entry. When the form is re-enabled,
' Define_9700.ReadValueFlag decides which of the two runs. Linguister only sets the captions for
' the current language, so the bit-to-box mapping is the same in every language.
Imports NorleNix.Common
Public Class Frm_ECUPara
    ''' <summary>
    ''' Runs only when the form becomes enabled; disabling it does nothing. A true flag reloads the
    ''' boxes from the stored word, and a false flag saves the boxes into it.
    ''' </summary>
    Private Sub Frm_ECU_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If Define_9700.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saving on close keeps the user's edits in ConfigList(62) after the form is gone.
    ''' </summary>
    Private Sub Frm_ECU_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Captions are set before the boxes are filled from the stored word.
    ''' </summary>
    Private Sub Frm_ECU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Linguister()
        ReadValue()
    End Sub

#Region "读取写入"
    ''' <summary>
    ''' Bit k of the word drives box CB(k+1). For example, a stored &amp;H0005 checks CB1 and CB3
    ''' and clears the rest. Bits 14 and 15 are not shown.
    ''' </summary>
    Private Sub ReadValue()
        Try
            Dim nIndex As UShort = 0
            nIndex = Define_9700.BigConfig_Engine.ConfigList(62).IndataValue

            ' Shifting the unsigned value right and taking Mod 2 isolates a single bit as 0 or 1.
            Me.CB1.Checked = ((nIndex >> 0) Mod 2 = 1)
            Me.CB2.Checked = ((nIndex >> 1) Mod 2 = 1)
            Me.CB3.Checked = ((nIndex >> 2) Mod 2 = 1)
            Me.CB4.Checked = ((nIndex >> 3) Mod 2 = 1)
            Me.CB5.Checked = ((nIndex >> 4) Mod 2 = 1)
            Me.CB6.Checked = ((nIndex >> 5) Mod 2 = 1)
            Me.CB7.Checked = ((nIndex >> 6) Mod 2 = 1)
            Me.CB8.Checked = ((nIndex >> 7) Mod 2 = 1)
            Me.CB9.Checked = ((nIndex >> 8) Mod 2 = 1)
            Me.CB10.Checked = ((nIndex >> 9) Mod 2 = 1)
            Me.CB11.Checked = ((nIndex >> 10) Mod 2 = 1)
            Me.CB12.Checked = ((nIndex >> 11) Mod 2 = 1)
            Me.CB13.Checked = ((nIndex >> 12) Mod 2 = 1)
            Me.CB14.Checked = ((nIndex >> 13) Mod 2 = 1)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!Please Read Config Again.", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' The word is rebuilt from zero rather than edited from the stored value, so every bit comes
    ''' only from the boxes and the two fixed bits below.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Dim nIndex As UShort = 0

            ' Because nIndex starts at zero, the And branch only keeps the bit clear. IIf
            ' evaluates both branches and returns an Object, which is converted back to UShort on
            ' assignment. With only CB1 and CB3 checked, these lines give &H0005.
            nIndex = IIf(Me.CB1.Checked = True, nIndex Or &H1, nIndex And &HFFFE)
            nIndex = IIf(Me.CB2.Checked = True, nIndex Or &H2, nIndex And &HFFFD)
            nIndex = IIf(Me.CB3.Checked = True, nIndex Or &H4, nIndex And &HFFFB)
            nIndex = IIf(Me.CB4.Checked = True, nIndex Or &H8, nIndex And &HFFF7)
            nIndex = IIf(Me.CB5.Checked = True, nIndex Or &H10, nIndex And &HFFEF)
            nIndex = IIf(Me.CB6.Checked = True, nIndex Or &H20, nIndex And &HFFDF)
            nIndex = IIf(Me.CB7.Checked = True, nIndex Or &H40, nIndex And &HFFBF)
            nIndex = IIf(Me.CB8.Checked = True, nIndex Or &H80, nIndex And &HFF7F)
            nIndex = IIf(Me.CB9.Checked = True, nIndex Or &H100, nIndex And &HFEFF)
            nIndex = IIf(Me.CB10.Checked = True, nIndex Or &H200, nIndex And &HFDFF)
            nIndex = IIf(Me.CB11.Checked = True, nIndex Or &H400, nIndex And &HFBFF)
            nIndex = IIf(Me.CB12.Checked = True, nIndex Or &H800, nIndex And &HF7FF)
            nIndex = IIf(Me.CB13.Checked = True, nIndex Or &H1000, nIndex And &HEFFF)
            nIndex = IIf(Me.CB14.Checked = True, nIndex Or &H2000, nIndex And &HDFFF)

            ' Bits 14 and 15 are always set on save, so the &H0005 example is stored as &HC005.
            ' ReadValue ignores these two bits when loading.
            nIndex = nIndex Or &H4000
            nIndex = nIndex Or &H8000

            ' This is the only line that writes to the configuration entry; if an earlier line
            ' throws, the entry keeps its old value.
            Define_9700.BigConfig_Engine.ConfigList(62).IndataValue = nIndex
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Chooses captions from the global Language setting: Chinese and Taiwanese get their own text,
    ''' and any other value falls through to English.
    ''' </summary>
    Public Sub Linguister()
        If Language = _Language.Chinese Then
            Me.CheckBox1.Text = "ECU数据智能显示"
            Me.GroupBox1.Text = "ECU数据显示配置1"
            Me.CB1.Text = "机油温度"
            Me.CB2.Text = "燃油温度"
            Me.CB3.Text = "燃油压力"
            Me.CB4.Text = "进气口温度"
            Me.CB5.Text = "排气口温度"
            Me.CB6.Text = "涡轮压力"
            Me.CB7.Text = "冷却液压力"
            Me.CB8.Text = "冷却液位"
            Me.CB9.Text = "燃油消耗"
            Me.CB10.Text = "累计燃油消耗"
            Me.CB11.Text = "负载百分比"
            Me.CB12.Text = "大气压力"
            Me.CB13.Text = "空气入口温度"
            Me.CB14.Text = "充电机D+"
        ElseIf Language = _Language.Taiwanese Then
            Me.CheckBox1.Text = "ECU數據智能顯示"
            Me.GroupBox1.Text = "ECU數據顯示配置1"
            Me.CB1.Text = "機油溫度"
            Me.CB2.Text = "燃油溫度"
            Me.CB3.Text = "燃油壓力"
            Me.CB4.Text = "進氣口溫度"
            Me.CB5.Text = "排氣口溫度"
            Me.CB6.Text = "渦輪壓力"
            Me.CB7.Text = "冷卻液壓力"
            Me.CB8.Text = "冷卻液位"
            Me.CB9.Text = "燃油消耗"
            Me.CB10.Text = "累計燃油消耗"
            Me.CB11.Text = "負載百分比"
            Me.CB12.Text = "大氣壓力"
            Me.CB13.Text = "空氣入口溫度"
            Me.CB14.Text = "充電機D+"
        Else
            Me.CheckBox1.Text = "ECU Data Smart Display"
            Me.GroupBox1.Text = "ECU Data Display Config 1"
            Me.CB1.Text = "Oil Temperature"
            Me.CB2.Text = "Fuel Temperature"
            Me.CB3.Text = "Fuel Pressure"
            Me.CB4.Text = "Inlet Temperature"
            Me.CB5.Text = "Exhaust Temperature"
            Me.CB6.Text = "Turbo Pressure"
            Me.CB7.Text = "Coolant Pressure"
            Me.CB8.Text = "Coolant Level"
            Me.CB9.Text = "Fuel Consumption"
            Me.CB10.Text = "Total Fuel Consum."
            Me.CB11.Text = "Precent Load"
            Me.CB12.Text = "Barometric Pre."
            Me.CB13.Text = "Air Inlet Temp."
            Me.CB14.Text = "Charger D+"
        End If
    End Sub
End Class
