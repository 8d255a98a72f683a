Imports NorleNix

''' <summary>
''' The form of the 400N setting pages (Frm_Module, Frm_Mains, Frm_Gens ...):
''' one EditConfig_ per value or one ComboBox per choice (lists from ParaSet_400N), each bound to one
''' entry of a BigConfig table. Like Frm_Timer, values are read on load and on re-enabling after a
''' read (ReadValueFlag), and written back on re-enabling otherwise and on closing.
''' </summary>
Public Class Frm_ConfigPage
    Inherits System.Windows.Forms.Form

    Private Class Item
        Public Table As BigConfig
        Public Index As Integer
        Public Edit As UserControl.EditConfig_
        Public Combo As ComboBox
        Public Check As CheckBox
    End Class

    Private Items As New List(Of Item)
    Protected FlowLayoutPanel1 As FlowLayoutPanel

    Sub New()
        FlowLayoutPanel1 = New FlowLayoutPanel
        FlowLayoutPanel1.FlowDirection = FlowDirection.TopDown
        FlowLayoutPanel1.WrapContents = False
        FlowLayoutPanel1.AutoSize = True
        FlowLayoutPanel1.Location = New Point(6, 6)
        Me.Controls.Add(FlowLayoutPanel1)
        Me.ClientSize = New Size(760, 480)
    End Sub

    Private Shared Function Lan(ByVal C As String, ByVal TW As String, ByVal E As String) As String
        If Language = _Language.中文 Then Return C
        If Language = _Language.繁體中文 Then Return TW
        Return E
    End Function

    ''' <summary>
    ''' A number: EditConfig_ on the stored value. Scale 10 shows a value kept in tenths with one
    ''' decimal (the slider holds the stored value, the number box value/Scale, as EditConfig_ does).
    ''' </summary>
    Protected Sub AddValue(ByVal Table As BigConfig, ByVal Index As Integer, ByVal C As String, ByVal TW As String, ByVal E As String,
                           Optional ByVal Unit As String = "", Optional ByVal Min As Integer = 0, Optional ByVal Max As Integer = 65535,
                           Optional ByVal Scale As Integer = 1)
        Dim ed As New UserControl.EditConfig_
        ed.CName = Lan(C, TW, E)
        ed.CNTScale = Scale
        ed.CNumIncrement = 1 / Scale
        ed.CNumMax = Max / Scale
        ed.CNumMin = Min / Scale
        ed.CNumPoint = If(Scale = 1, 0, 1)
        ed.CRange = "(" & Min / Scale & "-" & Max / Scale & ")" & Unit
        ed.CTrackMax = Max
        ed.CTrackMin = Min
        ed.CUnit = Unit
        ed.CViewStyle = UserControl.EditConfig_.CVType.CView
        ed.Size = New Size(702, 27)
        FlowLayoutPanel1.Controls.Add(ed)
        Items.Add(New Item With {.Table = Table, .Index = Index, .Edit = ed})
    End Sub

    ''' <summary>A choice: ComboBox whose index is the stored value.</summary>
    Protected Sub AddChoice(ByVal Table As BigConfig, ByVal Index As Integer, ByVal C As String, ByVal TW As String, ByVal E As String,
                            ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Dim p As New Panel With {.Size = New Size(702, 27)}
        Dim lb As New Label With {.Text = Lan(C, TW, E), .Location = New Point(3, 6), .Size = New Size(300, 18)}
        Dim cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(310, 2), .Size = New Size(300, 20)}
        Common_400N.AddComboItem(cb, Str_C, Str_TW, Str_E)
        p.Controls.Add(lb)
        p.Controls.Add(cb)
        FlowLayoutPanel1.Controls.Add(p)
        Items.Add(New Item With {.Table = Table, .Index = Index, .Combo = cb})
    End Sub

    ''' <summary>An on/off setting stored as 1/0.</summary>
    Protected Sub AddCheck(ByVal Table As BigConfig, ByVal Index As Integer, ByVal C As String, ByVal TW As String, ByVal E As String)
        Dim ck As New CheckBox With {.Text = Lan(C, TW, E), .Size = New Size(702, 24)}
        FlowLayoutPanel1.Controls.Add(ck)
        Items.Add(New Item With {.Table = Table, .Index = Index, .Check = ck})
    End Sub

    Private Sub Frm_ConfigPage_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Not Me.Enabled Then Exit Sub
        If ReadValueFlag Then
            ReadValue()
        Else
            WriteValue()
        End If
    End Sub

    Private Sub Frm_ConfigPage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_ConfigPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReadValue()
    End Sub

    Protected Overridable Sub ReadValue()
        Try
            For Each it As Item In Items
                Dim v As UInt16 = it.Table.ConfigList(it.Index).IndataValue
                If it.Edit IsNot Nothing Then it.Edit.CValue = v
                If it.Combo IsNot Nothing Then it.Combo.SelectedIndex = IIf(v < it.Combo.Items.Count, v, -1)
                If it.Check IsNot Nothing Then it.Check.Checked = (v = 1)
            Next
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Protected Overridable Sub WriteValue()
        Try
            For Each it As Item In Items
                If it.Edit IsNot Nothing Then it.Table.ConfigList(it.Index).IndataValue = it.Edit.CValue
                If it.Combo IsNot Nothing AndAlso it.Combo.SelectedIndex >= 0 Then it.Table.ConfigList(it.Index).IndataValue = it.Combo.SelectedIndex
                If it.Check IsNot Nothing Then it.Table.ConfigList(it.Index).IndataValue = IIf(it.Check.Checked, 1, 0)
            Next
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

End Class
