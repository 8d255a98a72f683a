''' <summary>
''' IP地址输入控件: four octet boxes separated by dots (members
''' Addr1..Addr4, IpAddress and IpAddr_ValueChange).
''' </summary>
Public Class IpAddr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The four octet boxes, index 0 being the first octet. Each box's Tag holds its index, so the
    ''' shared handlers can tell which octet raised them and reach the box after it.
    ''' </summary>
    Private ReadOnly txtAddr(3) As TextBox
    ''' <summary>
    ''' True only while SetAddr writes a box's text. txtAddr_TextChanged then skips the 255 cap, the
    ''' jump to the next box and IpAddr_ValueChange, so a value set from code raises no event.
    ''' </summary>
    Private IsSetting As Boolean = False

    ''' <summary>
    ''' Raised when the user changes one of the four octets.
    ''' </summary>
    Public Event IpAddr_ValueChange As EventHandler

    Public Sub New()
        Me.BorderStyle = BorderStyle.Fixed3D
        Me.BackColor = SystemColors.Window
        Me.Size = New Size(151, 21)
        For i As Integer = 3 To 0 Step -1
            Dim t As New TextBox
            t.BorderStyle = BorderStyle.None
            t.MaxLength = 3
            t.TextAlign = HorizontalAlignment.Center
            t.Text = "0"
            t.Tag = i
            txtAddr(i) = t
            AddHandler t.KeyPress, AddressOf txtAddr_KeyPress
            AddHandler t.TextChanged, AddressOf txtAddr_TextChanged
            AddHandler t.Leave, AddressOf txtAddr_Leave
        Next
        ' Boxes and dot labels are added alternately (box 0, dot, box 1, dot, box 2, dot, box 3).
        ' LayoutBoxes relies on this Controls order, because it places each child to the right of
        ' the one before it.
        For i As Integer = 0 To 3
            Me.Controls.Add(txtAddr(i))
            If i < 3 Then
                Dim dot As New Label
                dot.Text = "."
                dot.AutoSize = False
                dot.TextAlign = ContentAlignment.BottomCenter
                dot.BackColor = Color.Transparent
                dot.Tag = "dot" & i
                Me.Controls.Add(dot)
            End If
        Next
        LayoutBoxes()
    End Sub

    Private Sub LayoutBoxes()
        ' Setting BackColor and Size in New already calls LayoutBoxes through the overrides below,
        ' before the first loop has filled the array. The empty slot ends the call until the boxes
        ' exist.
        If txtAddr(0) Is Nothing Then Exit Sub
        ' Each box gets a quarter of the client width left after the three 6-pixel dots, and never
        ' less than 12. For example, a client width of 147 gives (147 - 18) \ 4 = 32.
        Dim w As Integer = Math.Max(12, (Me.ClientSize.Width - 3 * 6) \ 4)
        Dim x As Integer = 0
        For Each c As Control In Me.Controls
            ' Every child takes the control's font and fore colour. Only the text boxes take its
            ' back colour; the dots keep their transparent back colour.
            c.Font = Me.Font
            c.ForeColor = Me.ForeColor
            If TypeOf c Is TextBox Then
                c.BackColor = Me.BackColor
                ' Each box keeps its own height and is centred vertically. Math.Max pins it to the
                ' top when it is taller than the client area.
                c.SetBounds(x, Math.Max(0, (Me.ClientSize.Height - c.Height) \ 2), w, c.Height)
                x += w
            Else
                ' Each dot spans the full client height, so its BottomCenter alignment puts the
                ' "." on the same baseline as the digits.
                c.SetBounds(x, 0, 6, Me.ClientSize.Height)
                x += 6
            End If
        Next
    End Sub

    ''' <summary>Also after the form's auto-scaling has moved the boxes.</summary>
    Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
        MyBase.OnLayout(e)
        LayoutBoxes()
    End Sub

    Protected Overrides Sub OnFontChanged(ByVal e As EventArgs)
        MyBase.OnFontChanged(e)
        LayoutBoxes()
    End Sub

    Protected Overrides Sub OnBackColorChanged(ByVal e As EventArgs)
        MyBase.OnBackColorChanged(e)
        LayoutBoxes()
    End Sub

    Protected Overrides Sub OnForeColorChanged(ByVal e As EventArgs)
        MyBase.OnForeColorChanged(e)
        LayoutBoxes()
    End Sub

    Private Function GetAddr(ByVal i As Integer) As Long
        Dim v As Long
        ' Text that does not parse, such as an empty box or pasted non-digits, reads as 0.
        If Long.TryParse(txtAddr(i).Text, v) Then Return v
        Return 0
    End Function

    Private Sub SetAddr(ByVal i As Integer, ByVal value As Long)
        IsSetting = True
        ' And 255 keeps only the low 8 bits: 256 becomes 0, 300 becomes 44 and -1 becomes 255.
        ' Typing instead caps the value at 255 in txtAddr_TextChanged.
        txtAddr(i).Text = CStr(value And 255)
        IsSetting = False
    End Sub

    <ComponentModel.Description("IP地址第1段")> _
    Public Property Addr1() As Long
        Get
            Return GetAddr(0)
        End Get
        Set(ByVal value As Long)
            SetAddr(0, value)
        End Set
    End Property

    <ComponentModel.Description("IP地址第2段")> _
    Public Property Addr2() As Long
        Get
            Return GetAddr(1)
        End Get
        Set(ByVal value As Long)
            SetAddr(1, value)
        End Set
    End Property

    <ComponentModel.Description("IP地址第3段")> _
    Public Property Addr3() As Long
        Get
            Return GetAddr(2)
        End Get
        Set(ByVal value As Long)
            SetAddr(2, value)
        End Set
    End Property

    <ComponentModel.Description("IP地址第4段")> _
    Public Property Addr4() As Long
        Get
            Return GetAddr(3)
        End Get
        Set(ByVal value As Long)
            SetAddr(3, value)
        End Set
    End Property

    ''' <summary>
    ''' The address as "a.b.c.d". Setting it fills the four octets from the dotted text.
    ''' </summary>
    <ComponentModel.Description("IP地址")> _
    Public Property IpAddress() As String
        Get
            ' Built from the parsed octets, so an empty box shows as 0.
            Return Addr1 & "." & Addr2 & "." & Addr3 & "." & Addr4
        End Get
        Set(ByVal value As String)
            Dim parts() As String = If(value, "").Split("."c)
            For i As Integer = 0 To 3
                Dim v As Long = 0
                If i < parts.Length Then Long.TryParse(parts(i).Trim, v)
                SetAddr(i, v)
            Next
        End Set
    End Property

    ' 只允许输入数字; 输入"."跳到下一段
    Private Sub txtAddr_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        Dim i As Integer = CInt(CType(sender, TextBox).Tag)
        ' The "." itself is never inserted. It moves focus to the next box and selects its text so
        ' the next digit replaces it; in the last box it is simply dropped.
        If e.KeyChar = "."c Then
            e.Handled = True
            If i < 3 Then txtAddr(i + 1).Focus() : txtAddr(i + 1).SelectAll()
        ElseIf Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            ' Control characters such as Backspace still pass, so the user can edit; every other
            ' non-digit is swallowed.
            e.Handled = True
        End If
    End Sub

    Private Sub txtAddr_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If IsSetting Then Exit Sub
        Dim t As TextBox = CType(sender, TextBox)
        ' The octet comes from the box's Tag. On the line after this, a value over 255 (e.g. a
        ' typed 300) is rewritten to "255" through SetAddr, which does not re-enter this handler.
        ' The caret is then put back at the end, because setting Text moves it.
        Dim i As Integer = CInt(t.Tag)
        ' 每段最大255
        If GetAddr(i) > 255 Then SetAddr(i, 255) : t.SelectionStart = t.Text.Length
        ' After a third digit typed at the end, focus moves on to the next box. A capped "255"
        ' also meets this test, so it advances too; the last box never does.
        If t.Text.Length = 3 AndAlso t.SelectionStart = 3 AndAlso i < 3 Then txtAddr(i + 1).Focus() : txtAddr(i + 1).SelectAll()
        ' Raised for every user edit that reaches this line, including a capped one. Focus may
        ' already have moved to the next box by now.
        RaiseEvent IpAddr_ValueChange(Me, e)
    End Sub

    Private Sub txtAddr_Leave(ByVal sender As Object, ByVal e As EventArgs)
        Dim t As TextBox = CType(sender, TextBox)
        ' A box left empty is refilled with "0" through SetAddr, so this raises no
        ' IpAddr_ValueChange.
        If t.Text = "" Then SetAddr(CInt(t.Tag), 0)
    End Sub
End Class
