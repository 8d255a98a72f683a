' Resets the shared Config_string object and fills in default display names for the eight AIN8
' expansion-module sensors. It chooses Simplified Chinese, English or Traditional Chinese text
' according to the selector in InitValue(1). The programmable display strings and the
' EXP_AIN8_Normal strings receive the same label for each sensor number, so the two sets start out
' identical.
Imports System.IO.Ports
Imports Microsoft.VisualBasic

Partial Module Initial_Value
    Sub Init_StrName()

        ' Config_string is replaced rather than edited, so every name set before this call is
        ' discarded, including fields this routine does not touch. Anything meant to override
        ' these defaults has to be applied after this call.
        Dim temp1 As _Config_string
        temp1 = New _Config_string
        Config_string = temp1

        ' Only the values 0, 1 and 2 are handled. Any other value matches no Case and leaves every
        ' field at whatever the new _Config_string instance starts with. For example, InitValue(1)
        ' = 1 gives sensor 3 the label "AIN8 Sensor 3".
        Select Case InitValue(1)
            Case 0
                Config_string.扩展AIN8模块可编程传感器1显示字符串 = "AIN8传感器1"
                Config_string.扩展AIN8模块可编程传感器2显示字符串 = "AIN8传感器2"
                Config_string.扩展AIN8模块可编程传感器3显示字符串 = "AIN8传感器3"
                Config_string.扩展AIN8模块可编程传感器4显示字符串 = "AIN8传感器4"
                Config_string.扩展AIN8模块可编程传感器5显示字符串 = "AIN8传感器5"
                Config_string.扩展AIN8模块可编程传感器6显示字符串 = "AIN8传感器6"
                Config_string.扩展AIN8模块可编程传感器7显示字符串 = "AIN8传感器7"
                Config_string.扩展AIN8模块可编程传感器8显示字符串 = "AIN8传感器8"

                ' The same labels are copied into the EXP_AIN8_Normal fields, keeping each
                ' sensor's two names equal at start-up.
                Config_string.EXP_AIN8_Normal_1 = "AIN8传感器1"
                Config_string.EXP_AIN8_Normal_2 = "AIN8传感器2"
                Config_string.EXP_AIN8_Normal_3 = "AIN8传感器3"
                Config_string.EXP_AIN8_Normal_4 = "AIN8传感器4"
                Config_string.EXP_AIN8_Normal_5 = "AIN8传感器5"
                Config_string.EXP_AIN8_Normal_6 = "AIN8传感器6"
                Config_string.EXP_AIN8_Normal_7 = "AIN8传感器7"
                Config_string.EXP_AIN8_Normal_8 = "AIN8传感器8"
            ' Case 2 uses the Traditional character 傳 where Case 0 uses the Simplified 传.
            Case 2
                Config_string.扩展AIN8模块可编程传感器1显示字符串 = "AIN8傳感器1"
                Config_string.扩展AIN8模块可编程传感器2显示字符串 = "AIN8傳感器2"
                Config_string.扩展AIN8模块可编程传感器3显示字符串 = "AIN8傳感器3"
                Config_string.扩展AIN8模块可编程传感器4显示字符串 = "AIN8傳感器4"
                Config_string.扩展AIN8模块可编程传感器5显示字符串 = "AIN8傳感器5"
                Config_string.扩展AIN8模块可编程传感器6显示字符串 = "AIN8傳感器6"
                Config_string.扩展AIN8模块可编程传感器7显示字符串 = "AIN8傳感器7"
                Config_string.扩展AIN8模块可编程传感器8显示字符串 = "AIN8傳感器8"

                Config_string.EXP_AIN8_Normal_1 = "AIN8傳感器1"
                Config_string.EXP_AIN8_Normal_2 = "AIN8傳感器2"
                Config_string.EXP_AIN8_Normal_3 = "AIN8傳感器3"
                Config_string.EXP_AIN8_Normal_4 = "AIN8傳感器4"
                Config_string.EXP_AIN8_Normal_5 = "AIN8傳感器5"
                Config_string.EXP_AIN8_Normal_6 = "AIN8傳感器6"
                Config_string.EXP_AIN8_Normal_7 = "AIN8傳感器7"
                Config_string.EXP_AIN8_Normal_8 = "AIN8傳感器8"
            ' The English labels put spaces around the word Sensor, while the Chinese labels run
            ' the number straight on.
            Case 1
                Config_string.扩展AIN8模块可编程传感器1显示字符串 = "AIN8 Sensor 1"
                Config_string.扩展AIN8模块可编程传感器2显示字符串 = "AIN8 Sensor 2"
                Config_string.扩展AIN8模块可编程传感器3显示字符串 = "AIN8 Sensor 3"
                Config_string.扩展AIN8模块可编程传感器4显示字符串 = "AIN8 Sensor 4"
                Config_string.扩展AIN8模块可编程传感器5显示字符串 = "AIN8 Sensor 5"
                Config_string.扩展AIN8模块可编程传感器6显示字符串 = "AIN8 Sensor 6"
                Config_string.扩展AIN8模块可编程传感器7显示字符串 = "AIN8 Sensor 7"
                Config_string.扩展AIN8模块可编程传感器8显示字符串 = "AIN8 Sensor 8"

                Config_string.EXP_AIN8_Normal_1 = "AIN8 Sensor 1"
                Config_string.EXP_AIN8_Normal_2 = "AIN8 Sensor 2"
                Config_string.EXP_AIN8_Normal_3 = "AIN8 Sensor 3"
                Config_string.EXP_AIN8_Normal_4 = "AIN8 Sensor 4"
                Config_string.EXP_AIN8_Normal_5 = "AIN8 Sensor 5"
                Config_string.EXP_AIN8_Normal_6 = "AIN8 Sensor 6"
                Config_string.EXP_AIN8_Normal_7 = "AIN8 Sensor 7"
                Config_string.EXP_AIN8_Normal_8 = "AIN8 Sensor 8"
        End Select


    End Sub

End Module
