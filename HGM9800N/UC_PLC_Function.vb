''' <summary>
''' One PLC function row of Frm_PLC_Function (20 on the page): function, polarity, action and
''' active range lists, the display text and the delay (TrackBar1, 0-3600 s, shown in Label7).
''' The page fills the lists and captions and reads and writes the values; FunName is the number
''' shown in the row's frame.
''' </summary>
Public Class UC_PLC_Function
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents GroupBox1 As New GroupBox
    Friend WithEvents Label1 As New Label
    Friend WithEvents Label2 As New Label
    Friend WithEvents Label3 As New Label
    Friend WithEvents Label4 As New Label
    Friend WithEvents Label5 As New Label
    Friend WithEvents Label6 As New Label
    Friend WithEvents Label7 As New Label
    Friend WithEvents ComboBox1 As New ComboBox
    Friend WithEvents ComboBox2 As New ComboBox
    Friend WithEvents ComboBox3 As New ComboBox
    Friend WithEvents ComboBox4 As New ComboBox
    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents TrackBar1 As New TrackBar

    ''' <summary>
    ''' Lays out the four label and list pairs in a two-column grid: Row Mod 2 picks the column (370
    ''' px apart) and Row \ 2 picks the line (30 px apart). For example, Row 3 places Label4 at
    ''' (380, 50) and ComboBox4 at (455, 48).
    ''' </summary>
    Public Sub New()
        Size = New Size(750, 137)
        GroupBox1.Dock = DockStyle.Fill
        Controls.Add(GroupBox1)
        Dim Row As Integer = 0
        For Each Pair As Object() In New Object()() {New Object() {Label1, ComboBox1}, New Object() {Label2, ComboBox2}, _
                                                      New Object() {Label3, ComboBox3}, New Object() {Label4, ComboBox4}}
            Dim L As Label = Pair(0), C As ComboBox = Pair(1)
            L.Location = New Point(10 + (Row Mod 2) * 370, 20 + (Row \ 2) * 30)
            L.Size = New Size(70, 20)
            C.Location = New Point(85 + (Row Mod 2) * 370, 18 + (Row \ 2) * 30)
            C.Size = New Size(270, 22)
            ' DropDownList lets the user pick only items the page has filled in, so no free text
            ' can be typed into these lists.
            C.DropDownStyle = ComboBoxStyle.DropDownList
            GroupBox1.Controls.Add(L)
            GroupBox1.Controls.Add(C)
            Row += 1
        Next
        Label5.Location = New Point(10, 82) : Label5.Size = New Size(70, 20)
        TextBox1.Location = New Point(85, 80) : TextBox1.Size = New Size(270, 22)
        Label6.Location = New Point(380, 82) : Label6.Size = New Size(70, 20)
        TrackBar1.Location = New Point(455, 76) : TrackBar1.Size = New Size(200, 45)
        ' Minimum stays at its default of 0, so ticks every 300 split 0 to 3600 into 12 intervals.
        TrackBar1.Maximum = 3600 : TrackBar1.TickFrequency = 300
        Label7.Location = New Point(660, 82) : Label7.Size = New Size(80, 20)
        GroupBox1.Controls.AddRange(New Control() {Label5, TextBox1, Label6, TrackBar1, Label7})
        ' Set here because ValueChanged does not fire while the value stays at its initial 0.
        Label7.Text = "0s"
    End Sub

    ''' <summary>
    ''' The number has no field of its own: it is stored as GroupBox1's caption and read back from
    ''' it.
    ''' </summary>
    Public Property FunName() As String
        Get
            Return GroupBox1.Text
        End Get
        Set(ByVal value As String)
            GroupBox1.Text = value
        End Set
    End Property

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        ' Runs for values set in code as well as by dragging, so a value of 125 shows as "125s".
        Label7.Text = TrackBar1.Value & "s"
    End Sub
End Class
