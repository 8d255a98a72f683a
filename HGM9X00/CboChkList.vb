''' <summary>
''' A user control that works as a drop-down checklist: clicking the text box or the picture box
''' shows or hides the CheckedListBox under it and grows or shrinks the control's height to match.
''' Checking items turns the checked indexes into a UInt32 bitmask, with item i as bit i, and stores
''' it through Value. Setting Value checks the matching items and writes their texts, joined by
''' commas, into the text box, or a placeholder when the mask is zero. Items have to be added before
''' Value is set, because the setter only walks the items that already exist and ignores higher
''' bits.
''' </summary>
Public Class CboChkList

    Private _Value As UInt32

    Sub New()

        ' 此调用是Windows窗体设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
      
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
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

    Private Sub CboChkList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckedListBox1.Visible = False
        Me.Height = TextBox1.Height

    End Sub

    Private Sub CboChkList_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        TextBox1.Width = Me.Width
        CheckedListBox1.Width = Me.Width
    End Sub
    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click, PictureBox1.Click

        If CheckedListBox1.Visible = False Then  '添加判断，如果处于失效状态则重新显示一遍
            SetCheckListBoxHeight()
            CheckedListBox1.Visible = True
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
    Public Sub AddRangeItem(ByVal Value() As Object)
        CheckedListBox1.Items.AddRange(Value)
    End Sub
    Private Sub SetCheckListBoxHeight()
        Dim g As Graphics = CheckedListBox1.CreateGraphics()
        g.Dispose()
        Dim ItemHeight As Integer = 22
        If CheckedListBox1.Items.Count < 5 Then
            CheckedListBox1.Height = CheckedListBox1.Items.Count * ItemHeight
        Else
            CheckedListBox1.Height = 5 * ItemHeight
        End If
    End Sub

    Public Sub HideCheckedListBox()
        If CheckedListBox1.Visible Then
            CheckedListBox1.Visible = False
            Me.Height = TextBox1.Height
        End If
    End Sub

    Private Sub CheckedListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckedListBox1.SelectedIndexChanged, CheckedListBox1.KeyUp
        Dim vl As UInt32 = 0
        Dim i As Integer
        For i = 0 To CheckedListBox1.Items.Count - 1
            If CheckedListBox1.GetItemChecked(i) Then
                vl = vl + 2 ^ i
            End If
        Next
        Value = vl
    End Sub

    Property Value() As UInt32
        Get
            Return _Value
        End Get
        Set(ByVal Value As UInt32)
            _Value = Value
            TextBox1.Text = ""
            Dim i As Integer
            For i = 0 To CheckedListBox1.Items.Count - 1
                If ((_Value >> i) And 1) = 1 Then
                    CheckedListBox1.SetItemChecked(i, True)
                    TextBox1.Text = IIf(TextBox1.Text = "", "", TextBox1.Text + ",") & CheckedListBox1.GetItemText(CheckedListBox1.Items.Item(i))
                Else
                    CheckedListBox1.SetItemChecked(i, False)
                End If
            Next
            If _Value = 0 Then
                If Define.InitValue(1) = 0 Then
                    TextBox1.Text = "未使用"
                ElseIf Define.InitValue(1) = 2 Then
                    TextBox1.Text = "未使用"
                Else
                    TextBox1.Text = "No Used"
                End If
            End If

        End Set
    End Property
End Class
