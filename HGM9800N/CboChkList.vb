' Presents a list of checkable items as a drop-down whose state is a UInt32 bitmask, where item
' index i maps to bit i. Clicking the text box or picture box shows or hides the list and resizes
' the control to fit. Checking items rebuilds the mask and assigns it back through Value. The
' Value setter then syncs every check box and writes the checked item texts, comma-joined, into
' the text box. Items must be added with AddItem or AddRangeItem in bit order before Value means
' anything.
Imports NorleNix.Common

Public Class CboChkList

    Private _Value As UInt32

    Public Property Value() As UInt32
        Get
            Return _Value
        End Get
        Set(ByVal Value As UInt32)
            _Value = Value
            TextBox1.Text = ""
            For i As Integer = 0 To CheckedListBox1.Items.Count - 1
                ' Bit i of the mask drives item i, so Value = 5 (binary 101) checks items 0 and 2
                ' and shows "first,third". Set bits above the item count stay in _Value but are
                ' not shown.
                If ((_Value >> i) And 1) = 1 Then
                    CheckedListBox1.SetItemChecked(i, True)
                    TextBox1.Text = TextBox1.Text & IIf(TextBox1.Text = "", "", ",") & CheckedListBox1.GetItemText(CheckedListBox1.Items(i))
                Else
                    CheckedListBox1.SetItemChecked(i, False)
                End If
            Next
            ' A zero mask would leave the text empty, so a language-dependent placeholder is shown
            ' instead.
            If _Value = 0 Then
                If Language = _Language.Chinese Then
                    TextBox1.Text = "未使用"
                ElseIf Language = _Language.CHFT Then
                    TextBox1.Text = "未使用"
                Else
                    TextBox1.Text = "No Used"
                End If
            End If
        End Set
    End Property


    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' The MouseDown and MouseEnter handlers swap between two images for the pressed and hover
        ' looks.
        PictureBox1.Image = My.Resources.XLK
    End Sub
    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources.XLK1
    End Sub
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.XLK
    End Sub
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        PictureBox1.Image = My.Resources.XLK1
    End Sub

    Private Sub CboChkList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckedListBox1.Visible = False
        ' The control starts collapsed to the text box height, with the list hidden.
        Me.Height = TextBox1.Height
    End Sub

    Private Sub CboChkList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        TextBox1.Width = Me.Width
        CheckedListBox1.Width = Me.Width
    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click, TextBox1.Click
        If CheckedListBox1.Visible = False Then
            SetCheckListBoxHeight()
            CheckedListBox1.Visible = True
            ' The control grows by the list height so the list shows under the text box. The list
            ' height is set first.
            Me.Height = TextBox1.Height + CheckedListBox1.Height
        Else
            CheckedListBox1.Visible = False
            Me.Height = TextBox1.Height
        End If
    End Sub


    Public Sub ClearItems()
        CheckedListBox1.Items.Clear()
    End Sub
    Public Sub AddItem(ByVal Value As Object)
        CheckedListBox1.Items.Add(Value)
    End Sub
    Public Sub AddRangeItem(ByVal Value As Object())
        CheckedListBox1.Items.AddRange(Value)
    End Sub
    ''' <summary>
    ''' The height is 22 pixels per item, capped at five rows. For example, 3 items give 66 pixels
    ''' and 8 items give 110 pixels with scrolling.
    ''' </summary>
    Private Sub SetCheckListBoxHeight()
        Dim g As Graphics
        g = CheckedListBox1.CreateGraphics
        g.Dispose()
        Dim linechar As Integer
        linechar = 22
        If CheckedListBox1.Items.Count < 5 Then
            CheckedListBox1.Height = CheckedListBox1.Items.Count * linechar
        Else
            CheckedListBox1.Height = 5 * linechar
        End If
    End Sub

    ''' <summary>
    ''' Lets callers collapse the list from outside, for example when focus moves elsewhere. It does
    ''' nothing if the list is already hidden.
    ''' </summary>
    Public Sub HideCheckedListBox()
        If CheckedListBox1.Visible = True Then
            CheckedListBox1.Visible = False
            Me.Height = TextBox1.Height
        End If
    End Sub

    ''' <summary>
    ''' This runs on both selection change and key release, so toggling with the keyboard also
    ''' updates the mask.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged, CheckedListBox1.KeyUp
        Dim valuetemp As UInt32
        valuetemp = 0
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1 Step 1
            If CheckedListBox1.GetItemChecked(i) = True Then

                ' Each checked index adds 2^i. With items 0 and 3 checked, the result is 1 + 8 =
                ' 9.
                valuetemp += Math.Pow(2, i)

            End If
        Next
        ' Assigning through the property re-runs the setter, which reapplies the checks and
        ' refreshes the text.
        Me.Value = valuetemp
    End Sub
End Class
