' Turns the controller's alarm bits into five category lists on the real-time form and refreshes
' their headers. AlarmsDisplay reads the shared bit table BitDataN, the per-action category table
' ActionType and two fields of RealTimeData, then builds a fresh table of action names. It reloads
' only the lists whose rows differ from the ActionStr snapshot, then stores the new table as the
' snapshot. Each header label shows a category name with its item count and swaps its colors on
' every call, so calling the method repeatedly makes non-empty categories flash. When ComData_Err
' or Com_Err is set, everything is hidden and the snapshot is left untouched.
Imports NorleNix.My.Resources

Imports NorleNix
Imports HGM9X00.Define

Partial Public Class Frm_实时1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Alarms snapshot from the previous call, same 6 x 816 shape; AlarmsDisplay compares against it
    ''' to decide which lists to rebuild.
    ''' </summary>
    Public ActionStr(5, 815) As String '动作记录'

    ''' <summary>
    ''' ListBox1 to ListBox5 show rows 0 to 4 of the alarm table in order; Label43 to Label47 are
    ''' their headers, in the same order.
    ''' </summary>
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label

    ''' <summary>
    ''' Builds the alarm table from the latest bits on each call, so BitDataN and RealTimeData must
    ''' already hold current data; the previous call's ActionStr decides which lists get reloaded.
    ''' </summary>
    Public Sub AlarmsDisplay()

        ' Row is the alarm category from ActionType (0 shutdown to 4 indication); each row has room
        ' for every action, filled from slot 0 upward in action-number order.
        Dim Alarms(5, 815) As String
        ' StrData(i) is the display name of action i, taken from GetActionName at an offset of 16,
        ' so action 0 gets name 16.
        Dim StrData(815) As String
        ' number(k) counts the names placed in row k so far, so it is both the next free slot of
        ' that row and the item count its list receives.
        Dim number(5) As Byte
        ' On a communication error the lists keep their items but are hidden, and ActionStr is not
        ' updated, so after recovery a list reloads only if its row differs from the last stored
        ' snapshot.
        If ComData_Err Or Com_Err Then
            ListBox1.Visible = False
            ListBox2.Visible = False
            ListBox3.Visible = False
            ListBox4.Visible = False
            ListBox5.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            Label46.Visible = False
            Label47.Visible = False
            Exit Sub
        End If
        Dim i, j As UInt16
        For i = 0 To UBound(StrData)
            StrData(i) = GetActionName(16 + i)
        Next i

        '0-543号动作报警'
        For i = 0 To 543
            ' Each status word holds 16 actions: action i is bit i Mod 16 of word i \ 16 + 1, so
            ' action 37 is bit 5 of word 3; word 0 is never read here.
            If BitDataN(i \ 16 + 1, i Mod 16) Then
                Alarms(ActionType(i), number(ActionType(i))) = StrData(i)
                number(ActionType(i)) = CByte(number(ActionType(i)) + 1)
            End If
        Next

        '752-799号动作'
        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            ' Actions 752 to 799 are read only when RealTimeData(170) is 9311 or 9321 and
            ' RealTimeData(171) is at least 47; otherwise their names never enter the table.
            If RealTimeData(171) >= 47 Then
                For i = 752 To 799
                    If BitDataN(i \ 16 + 1, i Mod 16) Then
                        Alarms(ActionType(i), number(ActionType(i))) = StrData(i)
                        number(ActionType(i)) = CByte(number(ActionType(i)) + 1)
                    End If
                Next
            End If
        End If

        '752-815号动作'
        If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            ' Same rule for actions 752 to 815 when the values are 9530 or 9540 and at least 52;
            ' actions 544 to 751 are not read in any case.
            If RealTimeData(171) >= 52 Then
                For i = 752 To 815
                    If BitDataN(i \ 16 + 1, i Mod 16) Then
                        Alarms(ActionType(i), number(ActionType(i))) = StrData(i)
                        number(ActionType(i)) = CByte(number(ActionType(i)) + 1)
                    End If
                Next
            End If
        End If

        ' Every slot of the row is compared; on any difference the whole list is reloaded with
        ' all number(0) names.
        For i = 0 To UBound(Alarms, 2)
            ' VB string comparison treats an unset slot like an empty string, so unused slots
            ' match, and with no change the list is left untouched, keeping its items and
            ' selection.
            If ActionStr(0, i) <> Alarms(0, i) Then
                ListBox1.Items.Clear()
                ' When number(0) is 0 the loop adds nothing, so a category whose alarms all
                ' cleared ends with an empty list.
                For j = 1 To number(0)
                    ListBox1.Items.Add(Alarms(0, j - 1))
                Next
                Exit For
            End If
        Next
        For i = 0 To UBound(Alarms, 2)
            If ActionStr(1, i) <> Alarms(1, i) Then
                ListBox2.Items.Clear()
                For j = 1 To number(1)
                    ListBox2.Items.Add(Alarms(1, j - 1))
                Next
                Exit For
            End If
        Next
        For i = 0 To UBound(Alarms, 2)
            If ActionStr(2, i) <> Alarms(2, i) Then
                ListBox3.Items.Clear()
                For j = 1 To number(2)
                    ListBox3.Items.Add(Alarms(2, j - 1))
                Next
                Exit For
            End If
        Next
        For i = 0 To UBound(Alarms, 2)
            If ActionStr(3, i) <> Alarms(3, i) Then
                ListBox4.Items.Clear()
                For j = 1 To number(3)
                    ListBox4.Items.Add(Alarms(3, j - 1))
                Next
                Exit For
            End If
        Next
        For i = 0 To UBound(Alarms, 2)
            If ActionStr(4, i) <> Alarms(4, i) Then
                ListBox5.Items.Clear()
                For j = 1 To number(4)
                    ListBox5.Items.Add(Alarms(4, j - 1))
                Next
                Exit For
            End If
        Next

        ' Alarms is a new local array on every call, so ActionStr can simply refer to it; nothing
        ' changes this table afterwards.
        ActionStr = Alarms

        '停机报警'
        If ListBox1.Items.Count = 0 Then
            ' An empty category hides both its header and its list.
            Label43.Visible = False
            ListBox1.Visible = False
        Else
            ' InitValue(1) picks the header text: 0 gives simplified Chinese, 2 traditional
            ' Chinese, 1 English; any other value leaves the previous text in place.
            If InitValue(1) = 0 Then
                Label43.Text = "停机报警" + " (" + CStr(ListBox1.Items.Count) + ")"
            ElseIf InitValue(1) = 2 Then
                Label43.Text = "停機報警" + " (" + CStr(ListBox1.Items.Count) + ")"
            ElseIf InitValue(1) = 1 Then
                Label43.Text = "Shutdown" + " (" + CStr(ListBox1.Items.Count) + ")"
            End If
            Label43.Visible = True
            ' Reading the current back color and swapping it alternates between white text on red
            ' and red text on white at each call, which makes the header blink while the list is
            ' non-empty.
            If Label43.BackColor = System.Drawing.Color.Red Then
                Label43.BackColor = System.Drawing.Color.White
                Label43.ForeColor = System.Drawing.Color.Red

            Else
                Label43.BackColor = System.Drawing.Color.Red
                Label43.ForeColor = System.Drawing.Color.White
            End If
            ListBox1.Visible = True
        End If

        '跳闸停机'
        If ListBox2.Items.Count = 0 Then
            Label44.Visible = False
            ListBox2.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label44.Text = "跳闸停机" + " (" + CStr(ListBox2.Items.Count) + ")"
            ElseIf InitValue(1) = 2 Then
                Label44.Text = "跳閘停機" + " (" + CStr(ListBox2.Items.Count) + ")"
            ElseIf InitValue(1) = 1 Then
                ' The doubled ampersand shows as a single & because a label treats a single & as a
                ' mnemonic marker.
                Label44.Text = "Trip&&Stop" + " (" + CStr(ListBox2.Items.Count) + ")"
            End If
            Label44.Visible = True
            If Label44.BackColor = System.Drawing.Color.Purple Then
                Label44.BackColor = System.Drawing.Color.White
                Label44.ForeColor = System.Drawing.Color.Purple
            Else
                Label44.BackColor = System.Drawing.Color.Purple
                Label44.ForeColor = System.Drawing.Color.White
            End If
            ListBox2.Visible = True
        End If

        '分闸报警'
        If ListBox3.Items.Count = 0 Then
            Label45.Visible = False
            ListBox3.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label45.Text = "分闸报警" + " (" + CStr(ListBox3.Items.Count) + ")"
            ElseIf InitValue(1) = 2 Then
                Label45.Text = "分閘報警" + " (" + CStr(ListBox3.Items.Count) + ")"
            ElseIf InitValue(1) = 1 Then
                Label45.Text = "Trip" + " (" + CStr(ListBox3.Items.Count) + ")"
            End If
            Label45.Visible = True
            If Label45.BackColor = System.Drawing.Color.Olive Then
                Label45.BackColor = System.Drawing.Color.White
                Label45.ForeColor = System.Drawing.Color.Olive
            Else
                Label45.BackColor = System.Drawing.Color.Olive
                Label45.ForeColor = System.Drawing.Color.White
            End If
            ListBox3.Visible = True
        End If

        '警告'
        If ListBox4.Items.Count = 0 Then
            Label46.Visible = False
            ListBox4.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label46.Text = "警告" + " (" + CStr(ListBox4.Items.Count) + ")"
            ElseIf InitValue(1) = 2 Then
                Label46.Text = "警告" + " (" + CStr(ListBox4.Items.Count) + ")"
            ElseIf InitValue(1) = 1 Then
                Label46.Text = "Warn" + " (" + CStr(ListBox4.Items.Count) + ")"
            End If
            Label46.Visible = True
            ' Unlike the other headers the text stays black here; only the back color alternates
            ' between yellow and white.
            If Label46.BackColor = System.Drawing.Color.Yellow Then
                Label46.BackColor = System.Drawing.Color.White
                Label46.ForeColor = System.Drawing.Color.Black
            Else
                Label46.BackColor = System.Drawing.Color.Yellow
                Label46.ForeColor = System.Drawing.Color.Black
            End If
            ListBox4.Visible = True
        End If

        '指示'
        If ListBox5.Items.Count = 0 Then
            Label47.Visible = False
            ListBox5.Visible = False
        Else
            If InitValue(1) = 0 Then
                Label47.Text = "指示" + " (" + CStr(ListBox5.Items.Count) + ")"
            ElseIf InitValue(1) = 2 Then
                Label47.Text = "指示" + " (" + CStr(ListBox5.Items.Count) + ")"
            ElseIf InitValue(1) = 1 Then
                Label47.Text = "Indication" + " (" + CStr(ListBox5.Items.Count) + ")"
            End If
            Label47.Visible = True
            If Label47.BackColor = System.Drawing.Color.LimeGreen Then
                Label47.BackColor = System.Drawing.Color.White
                Label47.ForeColor = System.Drawing.Color.LimeGreen
            Else
                Label47.BackColor = System.Drawing.Color.LimeGreen
                Label47.ForeColor = System.Drawing.Color.White
            End If
            ListBox5.Visible = True
        End If
    End Sub

End Class
