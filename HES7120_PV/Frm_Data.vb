' Shows the detail samples of one recorded event in a 31-column grid, keeps a numeric copy of the
' same values for charting, and can export the visible grid as fixed-width text. Load first sets
' the captions through Linguister, then fills both the grid and the Points array from the shared
' MoreEventRecord array, while Label1 names the selected entry of EventRecord. The curve button
' hands Points to Frm_DataCurve through its Tag, so it relies on Load having run with a non-empty
' record set. Export reads back from the grid cells rather than from the records, so it writes
' exactly what the grid holds.
Imports NorleNix.Common


Public Class Frm_Data
    ''' <summary>
    ''' Series-major numeric copy of the grid: the first index is the series (0 to 29), the second
    ''' the sample. Series k mirrors grid column k+1. It stays Nothing when Load finds no records.
    ''' </summary>
    Dim Points(,) As Double

    ''' <summary>
    ''' Fills the grid and Points together in one pass, so a row in the grid and a sample index in
    ''' Points always refer to the same record.
    ''' </summary>
    Private Sub Frm_Data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before the empty check, so captions are set even when there is nothing to show. It
        ' indexes columns up to 30, so the grid must already have its 31 columns at this point.
        Linguister()
        ' With no records the label is hidden and Points is left unallocated; Button1 repeats this
        ' length check before using Points.
        If MoreEventRecord.Length = 0 Then
            Label1.Visible = False
            Exit Sub
        Else
            ' One row per record. Column 0 holds a sequence number and columns 1 to 30 hold one
            ' record field each.
            DataGridView1.RowCount = MoreEventRecord.Length
            DataGridView1.ColumnCount = 31
            ' Heading shows the event item, then three spaces, then the date and time separated by
            ' a single space.
            Label1.Text = EventRecord(selectID).EventItem _
                            + "   " + EventRecord(selectID).EventDate _
                            + " " + EventRecord(selectID).EventTime

            ' Sized from the record count on every load. For example, 50 records give a 30 by 50
            ' array, and Points(6, i) holds the same field as grid column 7 of row i.
            ReDim Points(29, MoreEventRecord.Length - 1)

            Dim i As Integer
            ' Layout is suspended while the 31 by n cells are written, so the grid is not laid out
            ' again for each cell.
            DataGridView1.SuspendLayout()
            For i = 0 To MoreEventRecord.Length - 1
                ' Sequence numbers are 1-based, so record 0 shows as 1. Export also uses this cell
                ' of row 0 to decide whether there is anything to save.
                DataGridView1.Item(0, i).Value = i + 1
                DataGridView1.Item(1, i).Value = MoreEventRecord(i).母排UA
                DataGridView1.Item(2, i).Value = MoreEventRecord(i).母排UB
                DataGridView1.Item(3, i).Value = MoreEventRecord(i).母排UC
                DataGridView1.Item(4, i).Value = MoreEventRecord(i).母排UAB
                DataGridView1.Item(5, i).Value = MoreEventRecord(i).母排UBC
                DataGridView1.Item(6, i).Value = MoreEventRecord(i).母排UCA
                DataGridView1.Item(7, i).Value = MoreEventRecord(i).母排频率
                DataGridView1.Item(8, i).Value = MoreEventRecord(i).PV_UA
                DataGridView1.Item(9, i).Value = MoreEventRecord(i).PV_UB
                DataGridView1.Item(10, i).Value = MoreEventRecord(i).PV_UC
                DataGridView1.Item(11, i).Value = MoreEventRecord(i).PV_UAB
                DataGridView1.Item(12, i).Value = MoreEventRecord(i).PV_UBC
                DataGridView1.Item(13, i).Value = MoreEventRecord(i).PV_UCA
                DataGridView1.Item(14, i).Value = MoreEventRecord(i).PV_频率
                DataGridView1.Item(15, i).Value = MoreEventRecord(i).PV_A相电流
                DataGridView1.Item(16, i).Value = MoreEventRecord(i).PV_B相电流
                DataGridView1.Item(17, i).Value = MoreEventRecord(i).PV_C相电流
                DataGridView1.Item(18, i).Value = MoreEventRecord(i).传感器1
                DataGridView1.Item(19, i).Value = MoreEventRecord(i).传感器2
                DataGridView1.Item(20, i).Value = MoreEventRecord(i).传感器3
                DataGridView1.Item(21, i).Value = MoreEventRecord(i).传感器4
                DataGridView1.Item(22, i).Value = MoreEventRecord(i).传感器5
                DataGridView1.Item(23, i).Value = MoreEventRecord(i).电源电压
                DataGridView1.Item(24, i).Value = MoreEventRecord(i).PV_有功功率
                DataGridView1.Item(25, i).Value = MoreEventRecord(i).PV_无功功率
                DataGridView1.Item(26, i).Value = MoreEventRecord(i).母排有功功率
                DataGridView1.Item(27, i).Value = MoreEventRecord(i).母排无功功率
                DataGridView1.Item(28, i).Value = MoreEventRecord(i).母排A相电流
                DataGridView1.Item(29, i).Value = MoreEventRecord(i).母排B相电流
                DataGridView1.Item(30, i).Value = MoreEventRecord(i).母排C相电流


                ' Val reads only the leading numeric part of its argument and returns 0 when there
                ' is none. For text such as "49.98Hz" this gives 49.98, and blank text gives 0, so
                ' such samples are charted as zero while the grid still shows the raw value.
                Points(0, i) = Val(MoreEventRecord(i).母排UA)
                Points(1, i) = Val(MoreEventRecord(i).母排UB)
                Points(2, i) = Val(MoreEventRecord(i).母排UC)
                Points(3, i) = Val(MoreEventRecord(i).母排UAB)
                Points(4, i) = Val(MoreEventRecord(i).母排UBC)
                Points(5, i) = Val(MoreEventRecord(i).母排UCA)
                Points(6, i) = Val(MoreEventRecord(i).母排频率)

                Points(7, i) = Val(MoreEventRecord(i).PV_UA)
                Points(8, i) = Val(MoreEventRecord(i).PV_UB)
                Points(9, i) = Val(MoreEventRecord(i).PV_UC)
                Points(10, i) = Val(MoreEventRecord(i).PV_UAB)
                Points(11, i) = Val(MoreEventRecord(i).PV_UBC)
                Points(12, i) = Val(MoreEventRecord(i).PV_UCA)
                Points(13, i) = Val(MoreEventRecord(i).PV_频率)
                Points(14, i) = Val(MoreEventRecord(i).PV_A相电流)
                Points(15, i) = Val(MoreEventRecord(i).PV_B相电流)
                Points(16, i) = Val(MoreEventRecord(i).PV_C相电流)

                Points(17, i) = Val(MoreEventRecord(i).传感器1)
                Points(18, i) = Val(MoreEventRecord(i).传感器2)
                Points(19, i) = Val(MoreEventRecord(i).传感器3)
                Points(20, i) = Val(MoreEventRecord(i).传感器4)
                Points(21, i) = Val(MoreEventRecord(i).传感器5)
                Points(22, i) = Val(MoreEventRecord(i).电源电压)

                ' Each Points index is one less than the grid column used for the same field
                ' above; keep both lists in step when adding or reordering fields.
                Points(23, i) = Val(MoreEventRecord(i).PV_有功功率)
                Points(24, i) = Val(MoreEventRecord(i).PV_无功功率)
                Points(25, i) = Val(MoreEventRecord(i).母排有功功率)
                Points(26, i) = Val(MoreEventRecord(i).母排无功功率)
                Points(27, i) = Val(MoreEventRecord(i).母排A相电流)
                Points(28, i) = Val(MoreEventRecord(i).母排B相电流)
                Points(29, i) = Val(MoreEventRecord(i).母排C相电流)
            Next
            DataGridView1.ResumeLayout()
        End If
    End Sub

    ''' <summary>
    ''' Writes the visible columns as fixed-width text: first a header line from the captions, then
    ''' one line per grid row.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Zero means no file number has been taken yet, so the handler below only closes a file
        ' after FreeFile has run.
        Dim hFile As Integer = 0
        Try
            Dim strCaption As String
            Dim i As Integer = 0
            ' An empty sequence cell in the first row is treated as an empty grid, and the user
            ' gets a message instead of a save dialog.
            If Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Info(info_Text.没有要保存的内容), MsgBoxStyle.Information, Info(info_Text.提示))
                Return
            End If

            Dim sdg As New SaveFileDialog
            ' The Chinese and traditional settings use the same filter text; any other language
            ' gets the English text.
            If Language = _Language.CN Then
                sdg.Filter = "文本文件(.txt)|*.txt"
            ElseIf Language = _Language.TW Then
                sdg.Filter = "文本文件(.txt)|*.txt"
            Else
                sdg.Filter = "File(.txt)|*.txt"
            End If
            ' Cancelling leaves before any file is opened, so nothing is created.
            If sdg.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
            Dim Pathname As String = sdg.FileName
            hFile = FreeFile()
            ' Output mode creates the file or overwrites an existing one.
            FileOpen(hFile, Pathname, OpenMode.Output)
            For i = 0 To DataGridView1.Columns.Count - 1
                ' Hidden columns are skipped both here and in the data rows, so header and data
                ' stay aligned.
                If DataGridView1.Columns(i).Visible Then
                    strCaption = DataGridView1.Columns(i).HeaderText
                    ' Captions contain line feeds that split them over two lines in the grid;
                    ' these become spaces so the header stays on one text line.
                    strCaption = strCaption.Replace(vbLf, " ")
                    ' The padding targets a width in bytes of the default code page, not in
                    ' characters. When that code page stores each Chinese character in two bytes,
                    ' "序号" has Len 2 and byteLen 4, so PadRight(10 - 4 + 2) gives 8 characters,
                    ' which are 4 bytes of text plus 6 spaces, for 10 bytes in all.
                    Dim byteLen As Integer = System.Text.Encoding.Default.GetBytes(strCaption).Length
                    ' The sequence column is 10 bytes wide and every other column 15. Text already
                    ' wider than this is written unpadded and untruncated, which moves the
                    ' following columns to the right.
                    If i = 0 Then
                        Print(hFile, strCaption.PadRight(10 - byteLen + Len(strCaption)))
                    Else
                        Print(hFile, strCaption.PadRight(15 - byteLen + Len(strCaption)))
                    End If
                End If
            Next
            ' Print adds no line end of its own, so each line is ended with an explicit CR LF.
            Print(hFile, ControlChars.CrLf)


            Dim c As Integer

            For i = 0 To DataGridView1.Rows.Count - 1
                For c = 0 To DataGridView1.Columns.Count - 1
                    If DataGridView1.Columns(c).Visible Then
                        ' Cell values are trimmed before padding, so any spaces in the source text
                        ' do not add to the column width.
                        strCaption = DataGridView1(c, i).Value.ToString.Trim
                        Dim byteLen As Integer = System.Text.Encoding.Default.GetBytes(strCaption).Length
                        If c = 0 Then
                            Print(hFile, strCaption.PadRight(10 - byteLen + Len(strCaption)))
                        Else
                            Print(hFile, strCaption.PadRight(15 - byteLen + Len(strCaption)))
                        End If
                    End If
                Next c
                Print(hFile, ControlChars.CrLf)
            Next i
            ' The success message is shown only after the file has been closed.
            FileClose(hFile)
            MsgBox(Info(info_Text.保存历史记录成功), MsgBoxStyle.Information, Info(info_Text.提示))

        Catch ex As Exception
            ' On any failure an open file number is released, and the full exception text is shown
            ' to the user.
            If hFile <> 0 Then FileClose(hFile)
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form; no state is saved.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the curve window over the numeric samples. The length check prevents passing a Points
    ''' array that Load never allocated.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        If MoreEventRecord.Length = 0 Then
            Exit Sub
        End If
        Dim dlg As New Frm_DataCurve
        ' The array reaches the curve form through its Tag, so that form reads the series-major
        ' layout set up in Load.
        dlg.Tag = Points
        dlg.ShowDialog()
        ' Disposed once the modal dialog returns, since ShowDialog does not dispose the form
        ' itself.
        dlg.Dispose()
    End Sub


    ''' <summary>
    ''' Sets the window, group box, column and button captions for the current Language, with three
    ''' branches: Chinese, traditional Chinese, and English for any other value.
    ''' </summary>
    Private Sub Linguister()
        If Language = _Language.CN Then
            Me.Text = "数据记录"

            GroupBox18.Text = "数据记录"
            ' Column indexes here must match the field mapping in Load. A caption moved to another
            ' index would label the wrong data.
            With DataGridView1
                .Columns(0).HeaderText = "序号"
                ' The line feed gives two-line headers in the grid; export turns it into a space.
                .Columns(1).HeaderText = "母排" + ControlChars.Lf + "UA(V)"
                .Columns(2).HeaderText = "母排" + ControlChars.Lf + "UB(V)"
                .Columns(3).HeaderText = "母排" + ControlChars.Lf + "UC(V)"
                .Columns(4).HeaderText = "母排" + ControlChars.Lf + "UAB(V)"
                .Columns(5).HeaderText = "母排" + ControlChars.Lf + "UBC(V)"
                .Columns(6).HeaderText = "母排" + ControlChars.Lf + "UCA(V)"
                .Columns(7).HeaderText = "母排" + ControlChars.Lf + "Fre.(Hz)"

                .Columns(8).HeaderText = "PV" + ControlChars.Lf + "UA(V)"
                .Columns(9).HeaderText = "PV" + ControlChars.Lf + "UB(V)"
                .Columns(10).HeaderText = "PV" + ControlChars.Lf + "UC(V)"
                .Columns(11).HeaderText = "PV" + ControlChars.Lf + "UAB(V)"
                .Columns(12).HeaderText = "PV" + ControlChars.Lf + "UBC(V)"
                .Columns(13).HeaderText = "PV" + ControlChars.Lf + "UCA(V)"
                .Columns(14).HeaderText = "PV" + ControlChars.Lf + "Fre.(Hz)"
                .Columns(15).HeaderText = "PV" + ControlChars.Lf + "IA(A)"
                .Columns(16).HeaderText = "PV" + ControlChars.Lf + "IB(A)"
                .Columns(17).HeaderText = "PV" + ControlChars.Lf + "IC(A)"

                .Columns(18).HeaderText = "传感器1"
                .Columns(19).HeaderText = "传感器2"
                .Columns(20).HeaderText = "传感器3"
                .Columns(21).HeaderText = "传感器4"
                .Columns(22).HeaderText = "传感器5"
                .Columns(23).HeaderText = "电源电压(V)"

                .Columns(24).HeaderText = "PV" + ControlChars.Lf + "kW"
                .Columns(25).HeaderText = "PV" + ControlChars.Lf + "kvar"
                .Columns(26).HeaderText = "母排" + ControlChars.Lf + "kW"
                .Columns(27).HeaderText = "母排" + ControlChars.Lf + "kvar"
                .Columns(28).HeaderText = "母排" + ControlChars.Lf + "IA(A)"
                .Columns(29).HeaderText = "母排" + ControlChars.Lf + "IB(A)"
                .Columns(30).HeaderText = "母排" + ControlChars.Lf + "IC(A)"
            End With
            Button1.Text = "曲线分析"
            Button2.Text = "导出到文本"
            Button3.Text = "退出"

        ElseIf Language = _Language.TW Then
            ' Same layout as the branch above, with traditional characters for the text.
            Me.Text = "數據記錄"

            GroupBox18.Text = "數據記錄"
            With DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "母排" + ControlChars.Lf + "UA(V)"
                .Columns(2).HeaderText = "母排" + ControlChars.Lf + "UB(V)"
                .Columns(3).HeaderText = "母排" + ControlChars.Lf + "UC(V)"
                .Columns(4).HeaderText = "母排" + ControlChars.Lf + "UAB(V)"
                .Columns(5).HeaderText = "母排" + ControlChars.Lf + "UBC(V)"
                .Columns(6).HeaderText = "母排" + ControlChars.Lf + "UCA(V)"
                .Columns(7).HeaderText = "母排" + ControlChars.Lf + "Fre.(Hz)"

                .Columns(8).HeaderText = "PV" + ControlChars.Lf + "UA(V)"
                .Columns(9).HeaderText = "PV" + ControlChars.Lf + "UB(V)"
                .Columns(10).HeaderText = "PV" + ControlChars.Lf + "UC(V)"
                .Columns(11).HeaderText = "PV" + ControlChars.Lf + "UAB(V)"
                .Columns(12).HeaderText = "PV" + ControlChars.Lf + "UBC(V)"
                .Columns(13).HeaderText = "PV" + ControlChars.Lf + "UCA(V)"
                .Columns(14).HeaderText = "PV" + ControlChars.Lf + "Fre.(Hz)"
                .Columns(15).HeaderText = "PV" + ControlChars.Lf + "IA(A)"
                .Columns(16).HeaderText = "PV" + ControlChars.Lf + "IB(A)"
                .Columns(17).HeaderText = "PV" + ControlChars.Lf + "IC(A)"

                .Columns(18).HeaderText = "傳感器1"
                .Columns(19).HeaderText = "傳感器2"
                .Columns(20).HeaderText = "傳感器3"
                .Columns(21).HeaderText = "傳感器4"
                .Columns(22).HeaderText = "傳感器5"
                .Columns(23).HeaderText = "電源電壓(V)"

                .Columns(24).HeaderText = "PV" + ControlChars.Lf + "kW"
                .Columns(25).HeaderText = "PV" + ControlChars.Lf + "kvar"
                .Columns(26).HeaderText = "母排" + ControlChars.Lf + "kW"
                .Columns(27).HeaderText = "母排" + ControlChars.Lf + "kvar"
                .Columns(28).HeaderText = "母排" + ControlChars.Lf + "IA(A)"
                .Columns(29).HeaderText = "母排" + ControlChars.Lf + "IB(A)"
                .Columns(30).HeaderText = "母排" + ControlChars.Lf + "IC(A)"
            End With
            Button1.Text = "曲綫分析"
            Button2.Text = "導出到文本"
            Button3.Text = "退出"
        Else
            ' Fallback for any language value other than the two above.
            Me.Text = "Data Log"

            GroupBox18.Text = "Data Log"
            With DataGridView1
                .Columns(0).HeaderText = "No."
                .Columns(1).HeaderText = "Bus" + ControlChars.Lf + "UA(V)"
                .Columns(2).HeaderText = "Bus" + ControlChars.Lf + "UB(V)"
                .Columns(3).HeaderText = "Bus" + ControlChars.Lf + "UC(V)"
                .Columns(4).HeaderText = "Bus" + ControlChars.Lf + "UAB(V)"
                .Columns(5).HeaderText = "Bus" + ControlChars.Lf + "UBC(V)"
                .Columns(6).HeaderText = "Bus" + ControlChars.Lf + "UCA(V)"
                .Columns(7).HeaderText = "Bus" + ControlChars.Lf + "Fre.(Hz)"

                .Columns(8).HeaderText = "PV" + ControlChars.Lf + "UA(V)"
                .Columns(9).HeaderText = "PV" + ControlChars.Lf + "UB(V)"
                .Columns(10).HeaderText = "PV" + ControlChars.Lf + "UC(V)"
                .Columns(11).HeaderText = "PV" + ControlChars.Lf + "UAB(V)"
                .Columns(12).HeaderText = "PV" + ControlChars.Lf + "UBC(V)"
                .Columns(13).HeaderText = "PV" + ControlChars.Lf + "UCA(V)"
                .Columns(14).HeaderText = "PV" + ControlChars.Lf + "Fre.(Hz)"
                .Columns(15).HeaderText = "PV" + ControlChars.Lf + "IA(A)"
                .Columns(16).HeaderText = "PV" + ControlChars.Lf + "IB(A)"
                .Columns(17).HeaderText = "PV" + ControlChars.Lf + "IC(A)"

                .Columns(18).HeaderText = "Sensor 1"
                .Columns(19).HeaderText = "Sensor 2"
                .Columns(20).HeaderText = "Sensor 3"
                .Columns(21).HeaderText = "Sensor 4"
                .Columns(22).HeaderText = "Sensor 5"
                .Columns(23).HeaderText = "Power Volt.(V)"

                .Columns(24).HeaderText = "PV" + ControlChars.Lf + "kW"
                .Columns(25).HeaderText = "PV" + ControlChars.Lf + "kvar"
                .Columns(26).HeaderText = "Bus" + ControlChars.Lf + "kW"
                .Columns(27).HeaderText = "Bus" + ControlChars.Lf + "kvar"
                .Columns(28).HeaderText = "Bus" + ControlChars.Lf + "IA(A)"
                .Columns(29).HeaderText = "Bus" + ControlChars.Lf + "IB(A)"
                .Columns(30).HeaderText = "Bus" + ControlChars.Lf + "IC(A)"
            End With
            Button1.Text = "Curve"
            Button2.Text = "Export"
            Button3.Text = "Exit"
        End If
    End Sub

    ''' <summary>
    ''' Handler has no body, so clicking cell content does nothing on this form.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub


End Class
