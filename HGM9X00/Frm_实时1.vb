' A real-time monitoring form that, on load, sets a command flag, starts its display timer, runs
' the action and alarm-name setup, then labels the digital inputs and outputs. InputOutput picks
' between two label sources using the communication error flags. When either flag is set, it
' writes fixed port names in the language chosen by InitValue(1) and hides every output button.
' Otherwise it builds each label from the port number plus a name looked up from the port's
' ModConfig slot. It then shows a button pair only for outputs whose configured source is 26.
Partial Public Class Frm_实时1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    ''' <summary>
    ''' Overwritten from ModConfig(0) on every InputOutput call, so it reflects the configuration as
    ''' of the last call.
    ''' </summary>
    Dim MainsACSystem As UShort              'Three phase(L1-L2-L3) or single phase(L1-N)
    ''' <summary>
    ''' Overwritten from ModConfig(77) on every InputOutput call, alongside MainsACSystem.
    ''' </summary>
    Dim GensACSystem As UShort 'Three phase(L1-L2-L3) or single phase(L1-N)
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button

    Private Sub Frm_实时1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before the display timer is enabled, so the flag is already true when the first tick
        ' runs.
        ComCmd.RModeConfig = True
        TmrDisplay.Enabled = True
        GroupBox11.Enabled = False                                  '定义信息区为不可用
        ' These two setup calls run before InputOutput, which reads ModConfig and RealTimeData to
        ' build the I/O labels.
        Call HGM_Action_Init()                                      '动作初始化
        Call AlarmName(False)                                       '设置报警名称
        Call InputOutput()                                          '输入输出设置

        ' Exact string comparison against four model names: "HGM9520" shows GroupBox4, while
        ' "HGM9550" or any other value hides it. VB's Or evaluates all four comparisons.
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then
            GroupBox4.Visible = True
        Else
            GroupBox4.Visible = False
        End If
    End Sub
    '---------输入输出信号更改显示状态--------------------2010年12月07日 
    Private Sub InputOutput()

        Call Check_MonitoringControl()                          '检测用户自定义时显示哪一行

        ' Both AC system values are read here rather than at load, so a later call to InputOutput
        ' picks up a changed configuration.
        MainsACSystem = ModConfig(0)
        GensACSystem = ModConfig(77)

        ' Only a stored value of exactly 1 shows GroupBox3; 0, 2 or anything else hides it.
        ' Label90 follows the same visibility.
        GroupBox3.Visible = IIf(ModConfig(267) = 1, True, False)
        Label90.Visible = GroupBox3.Visible
        '------------------------------------------------
        '    1 2 端子 定制输入 9521 9522 有定制输入端子6 7
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            If InitValue(1) = 0 Then
                Label52.Text = "输入口 6"
                Label51.Text = "输入口 7"
                Label24.Text = "输出口 5"
                Label82.Text = "输出口 6"
            ElseIf InitValue(1) = 2 Then
                Label52.Text = "輸入口 6"
                Label51.Text = "輸入口 7"
                Label24.Text = "輸出口 5"
                Label82.Text = "輸出口 6"
            ElseIf InitValue(1) = 1 Then
                Label52.Text = "Input 6"
                Label51.Text = "Input 7"
                Label24.Text = "Output 5"
                Label82.Text = "Output 6"
            End If
        Else
            ' Each input's ModConfig slot lies 15 after the previous one, from 504 upwards. Input
            ' 6 is therefore 504 + 5×15 = 579 and input 8 is 609. The slot's value is looked up
            ' through DInItemStr and prefixed with the port number.
            Label52.Text = "6  " & DInItemStr(ModConfig(579))
            Label51.Text = "7  " & DInItemStr(ModConfig(594))
            ' Output slots step by 2 from 685, so output 5 is 685 + 4×2 = 693 and output 6 is 695,
            ' each resolved through OutItemStr.
            Label24.Text = "5  " & OutItemStr(ModConfig(693)) '输出口5定制控制源
            Label82.Text = "6  " & OutItemStr(ModConfig(695)) '输出口6定制控制源
            ' Input 8 is shown for any model code above 9510, or for exactly 9311 or 9321. For
            ' example, 9520 shows it, while 9510 hides it because the test is strictly greater. In
            ' the error branch, Label50 and PictureBox8 keep whatever visibility they had before.
            If RealTimeData(170) > 9510 Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then   '20111008定制型号
                Label50.Text = "8  " & DInItemStr(ModConfig(609))
                Label50.Visible = True
                PictureBox8.Visible = True
            Else
                Label50.Visible = False
                PictureBox8.Visible = False
            End If
        End If
        ' Set in both branches so inputs 6 and 7 and outputs 5 and 6 are visible whichever label
        ' source was used.
        Label52.Visible = True
        Label51.Visible = True
        Label24.Visible = True
        Label82.Visible = True
        '-----------------------------------------------
        'OPEN 1 2
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            ' Same language selection as above, applied to inputs 1–5 and outputs 1–4. An
            ' InitValue(1) outside 0–2 leaves the old text in place.
            If InitValue(1) = 0 Then
                Label56.Text = "输入口 1"
                Label66.Text = "输入口 2"
                Label55.Text = "输入口 3"
                Label54.Text = "输入口 4"
                Label53.Text = "输入口 5"
                Label42.Text = "输出口 1"
                Label21.Text = "输出口 2"
                Label22.Text = "输出口 3"
                Label23.Text = "输出口 4"
            ElseIf InitValue(1) = 2 Then
                Label56.Text = "輸入口 1"
                Label66.Text = "輸入口 2"
                Label55.Text = "輸入口 3"
                Label54.Text = "輸入口 4"
                Label53.Text = "輸入口 5"
                Label42.Text = "輸出口 1"
                Label21.Text = "輸出口 2"
                Label22.Text = "輸出口 3"
                Label23.Text = "輸出口 4"
            ElseIf InitValue(1) = 1 Then
                Label56.Text = "Input 1"
                Label66.Text = "Input 2"
                Label55.Text = "Input 3"
                Label54.Text = "Input 4"
                Label53.Text = "Input 5"
                Label42.Text = "Output 1"
                Label21.Text = "Output 2"
                Label22.Text = "Output 3"
                Label23.Text = "Output 4"
            End If
            ' Without live configuration no output source can be checked, so all twelve buttons
            ' are hidden. PictureBoxes 6, 7, 18 and 19 are not touched on this path.
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button6.Visible = False
            Button7.Visible = False
            Button8.Visible = False
            Button9.Visible = False
            Button10.Visible = False
            Button11.Visible = False
            Button12.Visible = False


        Else
            ' Inputs 1–5 use slots 504, 519, 534, 549 and 564, continuing the 15-step pattern that
            ' reaches 579 for input 6.
            Label56.Text = "1  " & DInItemStr(ModConfig(504))
            Label66.Text = "2  " & DInItemStr(ModConfig(519))
            Label55.Text = "3  " & DInItemStr(ModConfig(534))
            Label54.Text = "4  " & DInItemStr(ModConfig(549))
            Label53.Text = "5  " & DInItemStr(ModConfig(564))
            Label42.Text = "1  " & OutItemStr(ModConfig(685)) '输出口1定制控制源
            Label21.Text = "2  " & OutItemStr(ModConfig(687)) '输出口2定制控制源
            Label22.Text = "3  " & OutItemStr(ModConfig(689)) '输出口3定制控制源
            Label23.Text = "4  " & OutItemStr(ModConfig(691)) '输出口4定制控制源
            ' Each output owns one button pair: output 1 uses Buttons 1/2, output 2 uses 3/4, and
            ' so on up to output 6 with 11/12. A pair is shown only when that output's slot holds
            ' 26; for example, ModConfig(689) = 26 shows Buttons 5 and 6.
            If ModConfig(685) = 26 Then
                Button1.Visible = True
                Button2.Visible = True
            Else
                Button1.Visible = False
                Button2.Visible = False
            End If
            If ModConfig(687) = 26 Then
                Button3.Visible = True
                Button4.Visible = True
            Else
                Button3.Visible = False
                Button4.Visible = False
            End If
            If ModConfig(689) = 26 Then
                Button5.Visible = True
                Button6.Visible = True
            Else
                Button5.Visible = False
                Button6.Visible = False
            End If
            If ModConfig(691) = 26 Then
                Button7.Visible = True
                Button8.Visible = True
            Else
                Button7.Visible = False
                Button8.Visible = False
            End If
            ' Outputs 5 and 6 use the same test on slots 693 and 695, so their button pairs depend
            ' on the configuration just like outputs 1–4.
            If ModConfig(693) = 26 Then
                Button9.Visible = True
                Button10.Visible = True
            Else
                Button9.Visible = False
                Button10.Visible = False
            End If
            If ModConfig(695) = 26 Then
                Button11.Visible = True
                Button12.Visible = True
            Else
                Button11.Visible = False
                Button12.Visible = False
            End If
            ' These picture boxes are made visible only when live configuration was read. The
            ' error branch never hides them again, so they keep their state from an earlier
            ' successful call.
            PictureBox6.Visible = True
            PictureBox7.Visible = True
            PictureBox18.Visible = True
            PictureBox19.Visible = True
        End If
        '----------------------------------------------------------
    End Sub
End Class
