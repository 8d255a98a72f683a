''' <summary>
''' A configuration page: one EditConfig_ per table entry, captioned by
''' the entry's name in the part's Mod_Enum (or its address where the enum names none), bound both
''' ways like the sibling pages (ReadValue on Load and when the main window reloads, WriteValue on
''' close and when the main window saves or writes).
''' </summary>
Public Class Frm_Table
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel1 As System.Windows.Forms.FlowLayoutPanel
    Private ReadOnly Tables As New List(Of BigConfig)
    Private ReadOnly Indexes As New List(Of Integer)
    Private ReadOnly Edits As New List(Of UserControl.EditConfig_)

    Public Sub New()
        Panel1 = New System.Windows.Forms.FlowLayoutPanel
        Panel1.Dock = DockStyle.Fill
        Panel1.AutoScroll = True
        Panel1.FlowDirection = FlowDirection.TopDown
        Panel1.WrapContents = False
        Me.Controls.Add(Panel1)
        Me.ClientSize = New Size(640, 480)
    End Sub

    ''' <summary>
    ''' Adds the entries First to Last of Table; Names is the enum whose members name its entries.
    ''' </summary>
    Protected Sub AddRange(ByVal Table As BigConfig, ByVal Names As Type, ByVal First As Integer, ByVal Last As Integer)
        For i As Integer = First To Last
            Dim Edit As New UserControl.EditConfig_
            Dim Name As String = Nothing
            If Names IsNot Nothing AndAlso [Enum].IsDefined(Names, i) Then Name = [Enum].GetName(Names, i)
            If Name Is Nothing Then Name = Table.Name
            Edit.CName = Name & " (" & Table.ConfigList(i).Address & ")"
            Edit.CUnit = ""
            Edit.CNumMin = 0 : Edit.CNumMax = 65535 : Edit.CNumIncrement = 1 : Edit.CNumPoint = 0
            Edit.CTrackMin = 0 : Edit.CTrackMax = 65535
            Edit.CRange = "(0-65535)"
            Edit.Name = "EditConfig_" & (Edits.Count + 1)
            Panel1.Controls.Add(Edit)
            Tables.Add(Table) : Indexes.Add(i) : Edits.Add(Edit)
        Next
    End Sub

    Private Sub Frm_Table_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Table_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Table_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ReadValue()
    End Sub

    Public Sub ReadValue()
        For n As Integer = 0 To Edits.Count - 1
            Edits(n).CValue = Tables(n).ConfigList(Indexes(n)).IndataValue
        Next
    End Sub

    Public Sub WriteValue()
        For n As Integer = 0 To Edits.Count - 1
            Tables(n).ConfigList(Indexes(n)).IndataValue = CUShort(Edits(n).CValue)
        Next
    End Sub
End Class
