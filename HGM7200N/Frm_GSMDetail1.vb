' Lets the user pick which readings an SMS reply includes, shown as checkboxes in GroupBox1 whose
' states are stored as bits in configuration words starting at ConfigList index 96. Load sets
' captions from the list for the current language and shows every entry except three named ones.
' It then hooks one shared CheckedChanged handler on each box and loads the stored bits. OK writes
' the bits back and closes, while Cancel closes without writing. Checkbox i, list entry i and bit
' i all rely on the controls being held in the same order.
Imports NorleNix
Imports NorleNix.SharedFun
Public Class Frm_GSMDetail1


    Private Sub Frm_GSMDetail1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        Try

            If (Common.Language = Common._Language.中文) Then
                Me.Text = "短信回传内容设置"
                Me.Button1.Text = "确定"
                Me.Button2.Text = "取消"
                Me.CheckBox0.Text = "全选"

                For i = 0 To UBound(ParaSet_7200N.GSMBack_C)

                    If (ParaSet_7200N.GSMBack_C(i) <> "机房温度" And ParaSet_7200N.GSMBack_C(i) <> "ATS状态" And ParaSet_7200N.GSMBack_C(i) <> "电池组电压") Then
                        ' Controls(i) is matched to list entry i by position in the collection.
                        Me.GroupBox1.Controls(i).Visible = True
                        Me.GroupBox1.Controls(i).Text = ParaSet_7200N.GSMBack_C(i)
                    End If

                Next

            ElseIf (Common.Language = Common._Language.繁体) Then

                Me.Text = "短信回傳內容設置"
                Me.Button1.Text = "確定"
                Me.Button2.Text = "取消"
                Me.CheckBox0.Text = "全選"
                For i = 0 To UBound(ParaSet_7200N.GSMBack_TW)
                    If (ParaSet_7200N.GSMBack_TW(i) <> "機房溫度" And ParaSet_7200N.GSMBack_TW(i) <> "ATS狀態" And ParaSet_7200N.GSMBack_TW(i) <> "電池組電壓") Then
                        Me.GroupBox1.Controls(i).Visible = True
                        Me.GroupBox1.Controls(i).Text = ParaSet_7200N.GSMBack_TW(i)
                    End If
                Next

            Else

                Me.Text = "Back Content Settings"
                Me.Button1.Text = "Ok"
                Me.Button2.Text = "Exit"
                Me.CheckBox0.Text = "Select All"
                For i = 0 To UBound(ParaSet_7200N.GSMBack_E)
                    If (ParaSet_7200N.GSMBack_E(i) <> "Room Temperature" And ParaSet_7200N.GSMBack_E(i) <> "ATS State" And ParaSet_7200N.GSMBack_E(i) <> "Pile Volt") Then
                        Me.GroupBox1.Controls(i).Visible = True
                        Me.GroupBox1.Controls(i).Text = ParaSet_7200N.GSMBack_E(i)
                    End If
                Next
            End If

            Dim obj As Object
            Dim box As CheckBox
            ' The cast expects only checkboxes in GroupBox1; any other control throws, and the
            ' Catch below reports it, leaving later boxes unhooked.
            For Each obj In Me.GroupBox1.Controls
                box = CType(obj, CheckBox)
                AddHandler box.CheckedChanged, AddressOf CheckBoxs_CheckedChanged
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Runs outside the Try, so a read error is not caught here.
        ReadValue()
    End Sub

    Public Sub CheckBoxs_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

        If CType(sender, CheckBox).Checked() Then
            CType(sender, CheckBox).ForeColor = Color.Red
        Else
            ' Unchecking any single item clears "select all", so it never shows as checked while
            ' some item is off.
            CheckBox0.Checked = False
            CType(sender, CheckBox).ForeColor = Color.Black
        End If
    End Sub
    Sub ReadValue()
        Dim i = 0
        ' Item i maps to bit (i Mod 16) of word 96 + i \ 16; for example i = 17 reads bit 1 of
        ' word 97. The Chinese list's length sets the count for every language.
        For i = 0 To UBound(ParaSet_7200N.GSMBack_C)
            CType(GroupBox1.Controls.Item(i), CheckBox).Checked = _
                 CBool(CUShort(BigConfig_GSM_1700.ConfigList(96 + i \ 16).IndataValue >> (i Mod 16) And CUShort(1)))

        Next i

    End Sub

    Private Sub MultiControls_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.MouseEnter, Button1.MouseEnter

        Dim temp As System.Windows.Forms.Button = CType(sender, System.Windows.Forms.Button)
        temp.Cursor = Cursors.Hand
        ToolTip1.SetToolTip(temp, temp.Text)

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        Dim i = 0
        Dim obj As Object
        For Each obj In Me.GroupBox1.Controls
            ' Only items 0–16 and item 20 are written back; other items keep their stored bits.
            ' For example, i = 16 sets bit 0 of word 97 and i = 20 sets bit 4 of word 97.
            If (i <= 16) Then
                BigConfig_GSM_1700.ConfigList(96 + i \ 16).IndataValue = BitSet(obj.Checked(), BigConfig_GSM_1700.ConfigList(96 + i \ 16).IndataValue, i Mod 16)

            End If
            If (i = 20) Then
                BigConfig_GSM_1700.ConfigList(96 + i \ 16).IndataValue = BitSet(obj.Checked(), BigConfig_GSM_1700.ConfigList(96 + i \ 16).IndataValue, i Mod 16)

            End If
            i = i + 1
        Next
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub CheckBox0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox0.Click
        Dim obj As Object
        For Each obj In Me.GroupBox1.Controls
            If (CheckBox0.Checked = True) Then
                obj.Checked = True

            Else
                obj.Checked = False

            End If

        Next
    End Sub
End Class
