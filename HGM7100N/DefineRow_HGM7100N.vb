''' <summary>
''' One item placed on a user page of the LCD page editor: its picture, its text and the tree node
''' it came from (NodeType, NodeIndex). It is dragged from the item tree onto a DefinePage_HGM7100N,
''' can be dragged again to another cell, and removes itself with DeleteMe.
''' </summary>
Public Class DefineRow_HGM7100N
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents PictureBox1 As New System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As New System.Windows.Forms.Label
    Friend WithEvents BtnDelete As New System.Windows.Forms.Button

    Public NodeType As Enum_NodeType
    Public NodeIndex As UInt16
    Public ParentPage As DefinePage_HGM7100N

    Public Sub New()
        PictureBox1.Size = New Size(16, 16)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.Dock = DockStyle.Left
        Label1.Dock = DockStyle.Fill
        Label1.TextAlign = ContentAlignment.MiddleLeft
        BtnDelete.Text = "X"
        BtnDelete.Size = New Size(18, 18)
        BtnDelete.Dock = DockStyle.Right
        BtnDelete.Visible = False
        Controls.Add(Label1)
        Controls.Add(PictureBox1)
        Controls.Add(BtnDelete)
        Margin = New Padding(0)
        Dock = DockStyle.Fill
        Height = 20
    End Sub

    Public Sub New(ByVal _NodeType As Enum_NodeType)
        Me.New()
        NodeType = _NodeType
    End Sub

    Public Property DispalyText() As String
        Get
            Return Label1.Text
        End Get
        Set(ByVal value As String)
            Label1.Text = value
        End Set
    End Property

    ''' <summary>Shows the delete button on the row that is picked, hides it otherwise.</summary>
    Public Sub SetButtonVisible(Optional ByVal isShow As Boolean = False)
        BtnDelete.Visible = isShow
    End Sub

    Public Sub DeleteMe()
        If Parent IsNot Nothing Then Parent.Controls.Remove(Me)
        If UserPageDefine_HGM7100N.CurrentRow Is Me Then UserPageDefine_HGM7100N.CurrentRow = Nothing
        Dispose()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        DeleteMe()
    End Sub

    ' Picking a row makes it the current one; dragging it moves it to another cell of a page.
    Private Sub Row_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Label1.MouseDown, PictureBox1.MouseDown, Me.MouseDown
        If UserPageDefine_HGM7100N.CurrentRow IsNot Nothing AndAlso UserPageDefine_HGM7100N.CurrentRow IsNot Me Then
            UserPageDefine_HGM7100N.CurrentRow.SetButtonVisible(False)
        End If
        UserPageDefine_HGM7100N.CurrentRow = Me
        SetButtonVisible(True)
        If e.Button = MouseButtons.Left Then DoDragDrop(Me, DragDropEffects.Move)
    End Sub
End Class
