' A user control that works like a drop-down of check boxes: a text box shows the checked items'
' texts joined by commas, and clicking the text box or picture opens or closes the list under it,
' changing the control's height to fit. The checked state is held as a bitmask in Value, where bit
' i stands for item i. Setting Value updates the checks and the text. Changes made in the list
' build a new mask and assign it back through Value. Items should be added before Value is set,
' because bits beyond the item count stay in _Value but are never shown.
Imports NorleNix.Common
Public Class CboChkList
    Dim _Value As UInteger
    Public Property Value() As UInteger
        Get
            Return _Value
        End Get
        Set(ByVal Value As UInteger)
            _Value = Value
            Dim i As Integer
            TextBox1.Text = ""
            For i = 0 To CheckedListBox1.Items.Count - 1
                ' Shift binds tighter than And, so this tests bit i alone; Value = 5 (binary 101)
                ' checks items 0 and 2 and gives the text "A,C" for items A, B, C.
                If (_Value >> i And &H1) = 1 Then
                    CheckedListBox1.SetItemChecked(i, True)
                    TextBox1.Text = IIf(Me.TextBox1.Text = "", "", Me.TextBox1.Text + ",") & Me.CheckedListBox1.GetItemText(Me.CheckedListBox1.Items(i))
                Else
                    CheckedListBox1.SetItemChecked(i, False)
                End If
            Next
            '没有选中的时候
            If _Value = 0 Then
                If Language = _Language.Chinese Then
                    TextBox1.Text = "未使用"
                ElseIf Language = _Language.TraditionalChinese Then
                    TextBox1.Text = "未使用"
                Else
                    TextBox1.Text = "No Used"
                End If

            End If
        End Set
    End Property

    '=====================================================================================
    '函数名称：PictureBox1_MouseDown
    '=====================================================================================
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        ' Pressing or leaving the picture shows XLK, and entering or releasing it shows XLK1,
        ' giving a hover and press look.
        PictureBox1.Image = My.Resources.XLK
    End Sub
    '=====================================================================================
    '函数名称：PictureBox1_MouseEnter
    '=====================================================================================
    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        PictureBox1.Image = My.Resources.XLK1
    End Sub
    '=====================================================================================
    '函数名称：PictureBox1_MouseLeave
    '=====================================================================================
    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.XLK

    End Sub
    '=====================================================================================
    '函数名称：PictureBox1_MouseUp
    '=====================================================================================
    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        PictureBox1.Image = My.Resources.XLK1
    End Sub

    Private Sub CboChkList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CheckedListBox1.Visible = False
        ' Starts collapsed, so only the text box takes up space.
        Me.Height = Me.TextBox1.Height '缺省情况下的高度
    End Sub

    Private Sub CboChkList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.TextBox1.Width = Me.Width
        Me.CheckedListBox1.Width = Me.Width
    End Sub

    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click, PictureBox1.Click
        '设置下拉列表的高度
        If Me.CheckedListBox1.Visible = False Then '显示checklistbox
            ' The list height must be set before it is added to the control height below, or the
            ' control would keep the list's old size.
            SetCheckListBoxHeight()
            Me.CheckedListBox1.Visible = True
            Me.Height = Me.TextBox1.Height + Me.CheckedListBox1.Height
        Else '隐藏checklistbox
            Me.CheckedListBox1.Visible = False
            Me.Height = Me.TextBox1.Height '缺省情况下的高度
        End If
    End Sub

    ''' <summary>
    ''' Only the items are cleared; _Value keeps its old bits until Value is set again.
    ''' </summary>
    Public Sub ClearItems()
        Me.CheckedListBox1.Items.Clear()
    End Sub

    Public Sub AddItem(ByVal Value As Object)
        Me.CheckedListBox1.Items.Add(Value)
    End Sub

    Public Sub AddRangeItem(ByVal Value As Object())
        Me.CheckedListBox1.Items.AddRange(Value)
    End Sub

    ''' <summary>
    ''' Uses a fixed 22 px per row, capped at five rows: 3 items give 66 px, 8 items give 110 px,
    ''' and an empty list gives 0.
    ''' </summary>
    Private Sub SetCheckListBoxHeight()
        Dim g As Graphics
        g = CheckedListBox1.CreateGraphics
        g.Dispose()
        Dim lbH As Int32
        lbH = 22
        If Me.CheckedListBox1.Items.Count < 5 Then
            Me.CheckedListBox1.Height = Me.CheckedListBox1.Items.Count * lbH
        Else
            Me.CheckedListBox1.Height = 5 * lbH
        End If
    End Sub

    ''' <summary>
    ''' Lets the owner close the list from outside, for example when focus moves elsewhere; it does
    ''' nothing if the list is already closed.
    ''' </summary>
    Public Sub HideCheckedListBox()
        If Me.CheckedListBox1.Visible Then
            Me.CheckedListBox1.Visible = False
            Me.Height = Me.TextBox1.Height '缺省情况下的高度
        End If

    End Sub
    ''' <summary>
    ''' Also handles KeyUp, so checks toggled with the keyboard rebuild the mask too. With items 0
    ''' and 2 checked, Sum = 1 + 4 = 5. Assigning Me.Value then rewrites the checks and the text.
    ''' </summary>
    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged, CheckedListBox1.KeyUp
        Dim i As Integer
        Dim Sum As UInteger = 0
        '获得所有选中的显示数
        For i = 0 To Me.CheckedListBox1.Items.Count - 1
            If Me.CheckedListBox1.GetItemChecked(i) Then
                Sum = Sum + (2 ^ i)
            End If
        Next
        Me.Value = Sum

    End Sub
End Class
