' Edits the cloud-server settings held in BigConfig_Network.ConfigList: site name, server URL,
' password, port, longitude, latitude, altitude and two data intervals. ReadValue copies list
' entries into the controls and WriteValue copies them back, using the same entry indexes and
' splitting 32-bit values into high and low words across two entries. Loading, closing and
' re-enabling the form decide which of the two runs. Coordinates appear both as decimal degrees in
' TextBox5/TextBox6 and as degree, minute and second spinners, kept in step through pase1 and
' pase2, while key and text handlers limit input and clamp ranges.
Imports NorleNix
Public Class Frm_Cloud
    ''' <summary>
    ''' Last in-range longitude from TextBox5, restored when a new entry passes ±180; being a Long
    ''' it holds whole degrees only.
    ''' </summary>
    Dim longitude As Long = 0
    Dim latitude As Long = 0
    Const charSet As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZabcedfghijklmnopqrstuvwxyz"
    Const portCharSet As String = "0123456789"
    Const latitudeCharSet As String = "-.0123456789"
    Dim isOpen As Boolean = False
    ''' <summary>
    ''' Re-entry guards: the spinner handlers set sibling spinners, which fires the same handler
    ''' again, and these flags make that nested call return at once.
    ''' </summary>
    Dim Handled1 As Boolean = False
    Dim Handled2 As Boolean = False
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Acts only on re-enabling: the shared ReadValueFlag picks whether the controls reload
        ' from ConfigList or push their edits into it.
        If Me.Enabled Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves edits into ConfigList when the form closes.
        WriteValue()
    End Sub

    Private Sub Frm_Moudle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Eye icon starts with the password box background; labels are set before the values are
        ' read.
        PictureBox1.BackColor = TextBox0.BackColor
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' Any exception, such as a spinner value outside its control range, stops the copy part
        ' way and only shows a message box; controls already filled keep their new values.
        Try
            ' The numeric argument pairs here must stay identical to those in WriteValue so both
            ' sides use the same entries.
            ComboBox2.Text = UnicodeToChar(BigConfig_Network.ConfigList, 20, 0)   '站点名称

            TextBox2.Text = AsciiToChar(BigConfig_Network.ConfigList, 40, 20)    '服务器URL
            TextBox0.Text = AsciiToChar(BigConfig_Network.ConfigList, 16, 50)    '密码等；
            TextBox4.Text = BigConfig_Network.ConfigList(58).IndataValue   '端口号；下面为经度纬度
            Dim pase As Double() = New Double(3) {0, 0, 0, 0}
            ' Entry 60 is the high word and 59 the low word, as WriteValue splits them; the result
            ' is micro-degrees, e.g. 113500000 / 1000000 = 113.5.
            Dim hy As Double = CU16toInt32(BigConfig_Network.ConfigList(60).IndataValue, BigConfig_Network.ConfigList(59).IndataValue, True) / 1000000
            pase = pase2(hy)
            ' Setting the spinners fires NumericUpDown1_ValueChanged, which rewrites TextBox5 from
            ' degrees, minutes and seconds; the Format below then overwrites it with the exact
            ' stored value, so it must stay after the spinner assignments.
            NumericUpDown1.Value = pase(0) '度
            NumericUpDown2.Value = pase(1) '分
            ' Floating-point error in pase2 can leave seconds a hair under 60; capping at 59.9999
            ' keeps them below a full minute.
            If pase(2) > 59.9999 Then pase(2) = 59.9999
            NumericUpDown3.Value = pase(2) '秒
            TextBox5.Text = Format(hy, "0.000000") '经度
            hy = CU16toInt32(BigConfig_Network.ConfigList(62).IndataValue, BigConfig_Network.ConfigList(61).IndataValue, True) / 1000000
            pase = pase2(hy)
            NumericUpDown4.Value = pase(0) '度
            NumericUpDown5.Value = pase(1) '分
            If pase(2) > 59.9999 Then pase(2) = 59.9999
            NumericUpDown6.Value = pase(2) '秒
            TextBox6.Text = Format(hy, "0.000000") '纬度

            ' Altitude is also a high/low word pair, entries 64 and 63, but unscaled.
            EditConfig_3.CValue = CU16toInt32(BigConfig_Network.ConfigList(64).IndataValue, BigConfig_Network.ConfigList(63).IndataValue, True) '海拔
            EditConfig_2.CValue = BigConfig_Network.ConfigList(65).IndataValue  '历史数据间隔
            EditConfig_1.CValue = BigConfig_Network.ConfigList(66).IndataValue '实时数据间隔

        Catch Ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    Private Sub WriteValue()
        Try

            CharToUnicode(BigConfig_Network.ConfigList, 20, 0, ComboBox2.Text)     '站点名

            CharToAscii(BigConfig_Network.ConfigList, 40, 20, TextBox2.Text, 0)    '云端　Url
            CharToAscii(BigConfig_Network.ConfigList, 16, 50, TextBox0.Text, 0)    '密码等；
            ' Port goes in straight from the text, already capped at 65535 by
            ' TextBox4_TextChanged.
            BigConfig_Network.ConfigList(58).IndataValue = TextBox4.Text     ' 端口号
            Dim r As UInt32
            ' Decimal degrees times 1000000 become a 32-bit integer, e.g. 113.5 gives 113500000;
            ' the upper 16 bits go to entry 60 and the lower 16 bits to entry 59.
            r = CUint32(Val(TextBox5.Text) * 1000000) '经度
            BigConfig_Network.ConfigList(60).IndataValue = r >> 16
            BigConfig_Network.ConfigList(59).IndataValue = r And &HFFFF
            r = CUint32(Val(TextBox6.Text) * 1000000) '纬度
            BigConfig_Network.ConfigList(62).IndataValue = r >> 16
            BigConfig_Network.ConfigList(61).IndataValue = r And &HFFFF
            r = CUint32(EditConfig_3.CValue)  '海拔

            BigConfig_Network.ConfigList(64).IndataValue = r >> 16
            BigConfig_Network.ConfigList(63).IndataValue = r And &HFFFF
            BigConfig_Network.ConfigList(65).IndataValue = EditConfig_2.CValue '历史数据间隔
            BigConfig_Network.ConfigList(66).IndataValue = EditConfig_1.CValue  '实时数据间隔

        Catch Ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Picks Simplified or Traditional Chinese from Common.Language; any other language falls back
    ''' to English.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.SC Then
            GroupBox1.Text = "云服务设置"
            Label2.Text = "模块密码"
            Label5.Text = "站点名称"
            Label1.Text = "服务器URL"
            Label3.Text = "服务器端口"
            Label4.Text = "经度 (°)"
            Label6.Text = "纬度 (°)"
            EditConfig_1.CName = "实时数据间隔"
            EditConfig_2.CName = "历史数据间隔"
            EditConfig_3.CName = "海拔"

        ElseIf Common.Language = Common._Language.TC Then
            GroupBox1.Text = "雲服務設置"
            Label2.Text = "模塊密碼"
            Label5.Text = "站點名稱"
            Label1.Text = "服務器URL"
            Label3.Text = "服務器端口"
            Label4.Text = "經度 (°)"
            Label6.Text = "緯度 (°)"
            EditConfig_1.CName = "實時數據間隔"
            EditConfig_2.CName = "歷史數據間隔"
            EditConfig_3.CName = "海拔"
        Else
            GroupBox1.Text = "Server Setting"
            Label2.Text = "PassWord"
            Label5.Text = "Site Name"
            Label1.Text = "Sit URL"
            Label3.Text = "Port"
            Label4.Text = "Longitude(°)"
            Label6.Text = "Latitude(°)"
            EditConfig_1.CName = "Onlin Date Rest Time"
            EditConfig_2.CName = "History Date Rest Time"
            EditConfig_3.CName = "Altitude"
        End If
    End Sub


    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' isOpen True means the password is shown in clear; each click flips it and swaps the eye
        ' image.
        If isOpen = True Then
            isOpen = False
            PictureBox1.Image = My.Resources.闭眼
            TextBox0.PasswordChar = "*"
        Else
            isOpen = True
            PictureBox1.Image = My.Resources.睁眼
            ' Clearing PasswordChar shows the text unmasked.
            TextBox0.PasswordChar = ""
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Faint hover tint with alpha 10; MouseLeave puts back the password box colour.
        PictureBox1.BackColor = Color.FromArgb(10, 249, 207, 148)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = TextBox0.BackColor
    End Sub

    Private Sub TextBox0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox0.KeyPress
        ' And binds tighter than Or, so a key is rejected when it is outside charSet and not
        ' Backspace, or when it is % or '; setting Handled keeps it out of the box.
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> ControlChars.Back Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If portCharSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> ControlChars.Back Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        ' Ports are 16-bit, so anything above 65535 becomes 65535; the reassignment fires this
        ' handler once more but then passes.
        If Val(TextBox4.Text) > 65535 Then
            TextBox4.Text = 65535
        End If
    End Sub

    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress, TextBox6.KeyPress
        ' Shared by both coordinate boxes: only minus, decimal point, digits and Backspace get
        ' through.
        If latitudeCharSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> ControlChars.Back Or e.KeyChar = "%" Or e.KeyChar = "'" Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        Dim number As Double = Val(TextBox5.Text)
        ' Out-of-range text reverts to the remembered longitude and in-range text updates it; Val
        ' reads the leading number, so an empty box or a lone "-" gives 0 and passes.
        If number > 180 Or number < -180 Then
            number = longitude
            TextBox5.Text = number
        Else
            longitude = number
        End If
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        Dim number As Double = Val(TextBox6.Text)
        If number > 90 Or number < -90 Then
            number = latitude
            TextBox6.Text = number
        Else
            latitude = number
        End If
    End Sub

    Private Sub TextBox0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox0.TextChanged
        ' The same 16 is passed to CharToAscii for the password.
        ChkTxtMaxByte(sender, 16)
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' The same 40 is passed to CharToAscii for the URL.
        ChkTxtMaxByte(sender, 40)
    End Sub

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged, NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged
        If Handled1 Then Exit Sub
        Handled1 = True
        ' At ±180 degrees nothing may be added, so minutes and seconds reset to 0 while the guard
        ' stops their own ValueChanged from re-running this.
        If NumericUpDown1.Value >= 180 Or NumericUpDown1.Value <= -180 Then
            NumericUpDown2.Value = 0
            NumericUpDown3.Value = 0
        End If
        Handled1 = False
        Handled1 = True
        If NumericUpDown1.Value >= 180 Or NumericUpDown1.Value <= -180 Then
            NumericUpDown2.Value = 0
            NumericUpDown3.Value = 0
        End If
        Handled1 = False
        ' Example: 113°, 30', 0" gives 113.5, written to TextBox5 with six decimals, which then
        ' runs its range check.
        Dim number As Double = pase1(NumericUpDown1.Value, NumericUpDown2.Value, NumericUpDown3.Value, 180)
        TextBox5.Text = Format(number, "0.000000")
    End Sub

    Private Sub NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, NumericUpDown6.ValueChanged
        If Handled2 Then Exit Sub
        Handled2 = True
        ' Same rule for latitude at ±90 degrees.
        If NumericUpDown4.Value >= 90 Or NumericUpDown4.Value <= -90 Then
            NumericUpDown5.Value = 0
            NumericUpDown6.Value = 0
        End If
        Handled2 = False
        Handled2 = True
        If NumericUpDown4.Value >= 90 Or NumericUpDown4.Value <= -90 Then
            NumericUpDown5.Value = 0
            NumericUpDown6.Value = 0
        End If
        Handled2 = False
        Dim number As Double = pase1(NumericUpDown4.Value, NumericUpDown5.Value, NumericUpDown6.Value, 90)
        TextBox6.Text = Format(number, "0.000000")
    End Sub

    ''' <summary>
    ''' Converts degrees, minutes and seconds to decimal degrees; the sign comes from D alone and
    ''' minutes and seconds add to its magnitude, so -113°30'0" gives -113.5. At or beyond ±Max,
    ''' minutes and seconds are ignored.
    ''' </summary>
    Function pase1(ByVal D As Double, ByVal F As Double, ByVal M As Double, Optional ByVal Max As Integer = 180) As Double
        If D >= Max Or D <= -1 * Max Then
            F = 0
            M = 0
        End If
        Dim ss As Integer = -1
        If D >= 0 Then ss = 1
        D = Math.Abs(D)
        Dim number As Double = 0
        number = (M / 60 / 60 + F / 60 + D) * ss
        Return number
    End Function

    ''' <summary>
    ''' Inverse of pase1: whole degrees, whole minutes and remaining seconds, with the sign on the
    ''' degrees only. For 113.5: degrees 113, Fen 30, minutes 30, seconds 0.
    ''' </summary>
    Function pase2(ByVal P As Double) As Double()
        Dim ss As Integer = -1
        If P > 0 Then ss = 1
        P = Math.Abs(P)
        Dim Sec As Double
        Dim Mint As Double
        Dim dou(3) As Double
        Dim Dree As Double
        Dree = Fix(P)

        Dim Fen As Double = (P - Dree) * 60
        Mint = Fix(Fen)
        Fen = (Fen - Mint) * 60
        Sec = Fen
        ' Seconds never go below 0.00036, so 113.5 returns seconds 0.00036 rather than 0.
        If Sec < 0.00036 Then Sec = 0.00036
        dou(0) = Dree * ss
        dou(1) = Mint
        dou(2) = Sec
        Return dou
    End Function

    Private Sub ComboBox31_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        ' The 40-byte site name check runs only while the form is enabled.
        If Not Me.Enabled Then
            Exit Sub
        End If
        Dim tb As ComboBox = sender
        ChkTxtMaxByte(tb, 40)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

    End Sub
End Class
