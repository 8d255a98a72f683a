''' <summary>
''' Plain parameter page for a configuration block that has no page of its own: one EditConfig_
''' per entry, bound both ways to the block's IndataValue like the sibling pages (read on Load and
''' when re-enabled with the read flag set, stored when re-enabled otherwise and on close).
''' Block is any part's BigConfig (it is used through ConfigList(i).IndataValue/Address), so every
''' model can open it for its own blocks; Names gives the captions (else the register address) and
''' ReadFlag the model's ReadValueFlag.
''' </summary>
Public Class Frm_ConfigPage
    Inherits System.Windows.Forms.Form

    Private ReadOnly Block As Object
    Private ReadOnly Names() As String
    Private ReadOnly First As Integer
    Private ReadOnly Count As Integer
    Private ReadOnly ReadFlag As Func(Of Boolean)
    Private ReadOnly Panel1 As New FlowLayoutPanel
    Private ReadOnly Edits As New List(Of UserControl.EditConfig_)

    Public Sub New()
        Me.New(Nothing)
    End Sub

    Public Sub New(ByVal Block As Object, Optional ByVal Names() As String = Nothing, Optional ByVal First As Integer = 0, _
                   Optional ByVal Count As Integer = -1, Optional ByVal ReadFlag As Func(Of Boolean) = Nothing)
        Me.Block = Block
        Me.Names = Names
        Me.First = First
        If Count < 0 AndAlso Block IsNot Nothing Then Count = Block.ConfigList.Count - First
        Me.Count = Math.Max(Count, 0)
        Me.ReadFlag = If(ReadFlag, Function() Define_9500N.ReadValueFlag)
        Panel1.Dock = DockStyle.Fill
        Panel1.AutoScroll = True
        Panel1.FlowDirection = FlowDirection.TopDown
        Panel1.WrapContents = False
        Controls.Add(Panel1)
        ClientSize = New Size(760, 480)
        For i As Integer = 0 To Me.Count - 1
            Dim Edit As New UserControl.EditConfig_
            If Names IsNot Nothing AndAlso i < Names.Length Then
                Edit.CName = Names(i)
            Else
                Edit.CName = CStr(Block.ConfigList(First + i).Address)
            End If
            Edit.CUnit = ""
            Edit.CRange = "(0-65535)"
            Edits.Add(Edit)
            Panel1.Controls.Add(Edit)
        Next
    End Sub

    Private Sub Frm_ConfigPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadValue()
    End Sub

    Private Sub Frm_ConfigPage_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadFlag() Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_ConfigPage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Public Sub ReadValue()
        For i As Integer = 0 To Edits.Count - 1
            Edits(i).CValue = Block.ConfigList(First + i).IndataValue
        Next
    End Sub

    Public Sub WriteValue()
        For i As Integer = 0 To Edits.Count - 1
            Block.ConfigList(First + i).IndataValue = CUShort(Edits(i).CValue)
        Next
    End Sub
End Class
