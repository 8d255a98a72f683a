''' <summary>
''' Shows up to sixty sampled measurement rows for one recorded event in a 25-column grid. It also
''' lets the user export the grid to a fixed-width text file and opens a curve window for the
''' numeric data. On load, the event record array arrives through Tag and the grid headers are
''' localised. Each row is then displayed and, when its first value is not "-", converted into a
''' column of the Points matrix. Points is the state shared between loading and the curve button,
''' which passes it on through the curve window's Tag, while export reads only what is in the grid.
''' </summary>
Public Class Frm_Data
    ''' <summary>
    ''' Event record array taken from the form's Tag on load; its length decides whether anything is
    ''' shown and sizes the first allocation of Points.
    ''' </summary>
    Dim tempData() As Define_9530N._MoreEventRecord
    ''' <summary>
    ''' Numeric series matrix: the first index is the measured quantity (0 to 23 follow grid columns
    ''' 1 to 24), the second is the sample position, counting only rows whose first value was not
    ''' "-".
    ''' </summary>
    Dim Points(,) As Double
    ''' <summary>
    ''' Localises the form first so headers are in place before rows are filled; an empty Tag array
    ''' stops after hiding the event label, leaving the grid unfilled and Points unallocated.
    ''' </summary>
    Private Sub Frm_Data_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()

        tempData = Me.Tag
        If tempData.Length = 0 Then
            Label1.Visible = False
            Exit Sub
        End If
        Dim i As Integer
        Dim index As Integer
        ' Grid size is fixed at 60 rows by 25 columns: a 1-based sample number plus 24 measured
        ' quantities, filled from MoreEventRecord entries 0 to 59.
        DataGridView1.RowCount = 60
        DataGridView1.ColumnCount = 25
        ' Row index 49, the fiftieth sample, gets a red background.
        DataGridView1.Rows(49).DefaultCellStyle.BackColor = Color.Red
        Me.GroupBox18.Text = GroupBox18.Text
        ' Caption joins the selected event's item text, date and time, separated by spaces.
        Label1.Text = Define_9530N.EventRecord(Define_9530N.selectID).EventItem & "   " & EventRecord(selectID).EventDate & " " & EventRecord(selectID).EventTime
        ' One column is allocated per element of the Tag array; after the loop the second
        ' dimension is trimmed to the number of samples actually converted.
        ReDim Points(24, tempData.Length - 1)
        ' Layout stays suspended while the 1500 cells are written and is resumed after the loop.
        DataGridView1.SuspendLayout()
        For i = 0 To 59
            DataGridView1.Item(0, i).Value = i + 1
            DataGridView1.Item(1, i).Value = MoreEventRecord(i).市电UA
            DataGridView1.Item(2, i).Value = MoreEventRecord(i).市电UB
            DataGridView1.Item(3, i).Value = MoreEventRecord(i).市电UC
            DataGridView1.Item(4, i).Value = MoreEventRecord(i).市电UAB
            DataGridView1.Item(5, i).Value = MoreEventRecord(i).市电UBC
            DataGridView1.Item(6, i).Value = MoreEventRecord(i).市电UCA
            DataGridView1.Item(7, i).Value = MoreEventRecord(i).市电频率
            DataGridView1.Item(8, i).Value = MoreEventRecord(i).发电UA
            DataGridView1.Item(9, i).Value = MoreEventRecord(i).发电UB
            DataGridView1.Item(10, i).Value = MoreEventRecord(i).发电UC
            DataGridView1.Item(11, i).Value = MoreEventRecord(i).发电UAB
            DataGridView1.Item(12, i).Value = MoreEventRecord(i).发电UBC
            DataGridView1.Item(13, i).Value = MoreEventRecord(i).发电UCA
            DataGridView1.Item(14, i).Value = MoreEventRecord(i).发电频率
            DataGridView1.Item(15, i).Value = MoreEventRecord(i).A相电流
            DataGridView1.Item(16, i).Value = MoreEventRecord(i).B相电流
            DataGridView1.Item(17, i).Value = MoreEventRecord(i).C相电流
            DataGridView1.Item(18, i).Value = MoreEventRecord(i).水温温度值
            DataGridView1.Item(19, i).Value = MoreEventRecord(i).油压值
            DataGridView1.Item(20, i).Value = MoreEventRecord(i).液位值
            DataGridView1.Item(21, i).Value = MoreEventRecord(i).转速
            DataGridView1.Item(22, i).Value = MoreEventRecord(i).电池电压
            DataGridView1.Item(23, i).Value = MoreEventRecord(i).有功功率
            DataGridView1.Item(24, i).Value = MoreEventRecord(i).无功功率
            ' Rows whose bus UA field is "-" are still displayed but add no point, so index
            ' advances only for converted rows; e.g. if samples 0 to 9 hold "-" and the rest hold
            ' values, Points column 0 comes from sample 10.
            If MoreEventRecord(i).市电UA <> "-" Then
                ' Val parses the leading numeric part of each string and yields 0 when there is
                ' none, so non-numeric text becomes zero instead of raising an error.
                Points(0, index) = Val(MoreEventRecord(i).市电UA)
                Points(1, index) = Val(MoreEventRecord(i).市电UB)
                Points(2, index) = Val(MoreEventRecord(i).市电UC)
                Points(3, index) = Val(MoreEventRecord(i).市电UAB)
                Points(4, index) = Val(MoreEventRecord(i).市电UBC)
                Points(5, index) = Val(MoreEventRecord(i).市电UCA)
                Points(6, index) = Val(MoreEventRecord(i).市电频率)
                Points(7, index) = Val(MoreEventRecord(i).发电UA)
                Points(8, index) = Val(MoreEventRecord(i).发电UB)
                Points(9, index) = Val(MoreEventRecord(i).发电UC)
                Points(10, index) = Val(MoreEventRecord(i).发电UAB)
                Points(11, index) = Val(MoreEventRecord(i).发电UBC)
                Points(12, index) = Val(MoreEventRecord(i).发电UCA)
                Points(13, index) = Val(MoreEventRecord(i).发电频率)
                Points(14, index) = Val(MoreEventRecord(i).A相电流)
                Points(15, index) = Val(MoreEventRecord(i).B相电流)
                Points(16, index) = Val(MoreEventRecord(i).C相电流)
                Points(17, index) = Val(MoreEventRecord(i).水温温度值)
                Points(18, index) = Val(MoreEventRecord(i).油压值)
                Points(19, index) = Val(MoreEventRecord(i).液位值)
                Points(20, index) = Val(MoreEventRecord(i).转速)
                Points(21, index) = Val(MoreEventRecord(i).电池电压)
                Points(22, index) = Val(MoreEventRecord(i).有功功率)
                Points(23, index) = Val(MoreEventRecord(i).无功功率)
                index = index + 1
            End If
        Next
        DataGridView1.ResumeLayout()
        ' Preserve keeps the filled values while shrinking only the last dimension, the only one
        ' VB lets it change; with no converted rows the upper bound becomes -1, leaving zero
        ' sample columns.
        ReDim Preserve Points(24, index - 1)
    End Sub


    ''' <summary>
    ''' Writes the headers and every grid cell as space-padded columns to a text file the user
    ''' picks; any exception is shown in a message box with its full text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim iCaptionLength As Integer
            Dim SaveFilePath As String

            ' The first cell holds the sample number 1 once rows are loaded, so a blank value
            ' there is treated as nothing to save.
            If Trim(DataGridView1.Rows(0).Cells(0).Value) = "" Then
                MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.没有要保存的内容), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
                Exit Sub
            End If

            Dim f As New System.Windows.Forms.SaveFileDialog
            ' Language 0 and 2 get the same Chinese filter text; any other value gets the English
            ' one.
            If NorleNix.Common.Language = 0 Then
                f.Filter = "文本文件(.txt)|*.txt"
            ElseIf NorleNix.Common.Language = 2 Then
                f.Filter = "文本文件(.txt)|*.txt"
            Else
                f.Filter = "File(.txt)|*.txt"
            End If

            If f.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            SaveFilePath = f.FileName
            ' FreeFile picks an unused file number, and Output mode creates the file or overwrites
            ' an existing one.
            Dim iFileNum As Integer = FreeFile()
            FileOpen(iFileNum, SaveFilePath, OpenMode.Output)
            ' The inner Finally closes the file number even when writing fails, before the outer
            ' Catch reports the error.
            Try
            For i = 0 To DataGridView1.Columns.Count - 1
                Dim CaptionString As String = DataGridView1.Columns(i).HeaderText
                ' Headers are two lines split by vbLf; replacing it with a space keeps each header
                ' on one output line.
                CaptionString = CaptionString.Replace(vbLf, " ")
                ' Padding counts bytes in the system default encoding, not characters, so
                ' double-byte text lines up: on a code page where "序号" is 4 bytes for 2
                ' characters, PadRight(10 - 4 + 2) gives 8 characters, which is 10 bytes wide.
                iCaptionLength = System.Text.Encoding.Default.GetBytes(CaptionString).Length
                ' The number column is 10 bytes wide and every other column 15; a value already
                ' wider than its column is written unpadded, pushing later columns to the right.
                If i = 0 Then
                    Print(iFileNum, CaptionString.PadRight(10 - iCaptionLength + Len(CaptionString)))
                Else
                    Print(iFileNum, CaptionString.PadRight(15 - iCaptionLength + Len(CaptionString)))
                End If
            Next
            ' vbCrLf ends the header line, since Print adds no line break of its own.
            Print(iFileNum, vbCrLf)
            For i = 0 To DataGridView1.Rows.Count - 1
                For j = 0 To DataGridView1.Columns.Count - 1
                    ' Each cell goes through ToString, so a cell whose Value is Nothing raises an
                    ' exception that ends the export there, with the file closed and the error
                    ' shown.
                    Dim strValue As String = DataGridView1.Item(j, i).Value.ToString.Trim
                    Dim iValueLength As Integer = System.Text.Encoding.Default.GetBytes(strValue).Length
                    If j = 0 Then
                        Print(iFileNum, strValue.PadRight(10 - iValueLength + Len(strValue)))
                    Else
                        Print(iFileNum, strValue.PadRight(15 - iValueLength + Len(strValue)))
                    End If
                Next
                Print(iFileNum, vbCrLf)
            Next
            Finally
                FileClose(iFileNum)
            End Try
            MsgBox(Common_9530N.Info(ParaSet_9530N.info_Text.保存历史记录成功), MsgBoxStyle.Information, Common_9530N.Info(ParaSet_9530N.info_Text.提示))
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the curve window modally with the Points matrix in its Tag; does nothing when the
    ''' event had no records, which is also the case where Points was never allocated.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If tempData.Length = 0 Then
            Exit Sub
        End If
        Dim Frm As New Frm_DataCurve
        Frm.Tag = Points
        Frm.ShowDialog()
        ' Runs only after the modal curve window has been dismissed.
        Frm.Close()
    End Sub

    ''' <summary>
    ''' Sets the form caption, group caption, grid headers and button labels from
    ''' NorleNix.Common.Language: 0 gives simplified Chinese, 2 traditional Chinese, and any other
    ''' value English.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = 0 Then
            Me.Text = "数据记录"
            Me.GroupBox18.Text = "数据记录"
            With DataGridView1
                .Columns(0).HeaderText = "序号"
                ' vbLf splits the header over two lines in the grid; the export turns it back into
                ' a space.
                .Columns(1).HeaderText = "母排" & vbLf & "UA(V)"
                .Columns(2).HeaderText = "母排" & vbLf & "UB(V)"
                .Columns(3).HeaderText = "母排" & vbLf & "UC(V)"
                .Columns(4).HeaderText = "母排" & vbLf & "UAB(V)"
                .Columns(5).HeaderText = "母排" & vbLf & "UBC(V)"
                .Columns(6).HeaderText = "母排" & vbLf & "UCA(V)"
                .Columns(7).HeaderText = "母排" & vbLf & "Fre.(Hz)"
                .Columns(8).HeaderText = "发电" & vbLf & "UA(V)"
                .Columns(9).HeaderText = "发电" & vbLf & "UB(V)"
                .Columns(10).HeaderText = "发电" & vbLf & "UC(V)"
                .Columns(11).HeaderText = "发电" & vbLf & "UAB(V)"
                .Columns(12).HeaderText = "发电" & vbLf & "UBC(V)"
                .Columns(13).HeaderText = "发电" & vbLf & "UCA(V)"
                .Columns(14).HeaderText = "发电" & vbLf & "Fre.(Hz)"

                ' Columns 15 to 17 are not retitled in any branch, so they keep the headers they
                ' already have.
                .Columns(18).HeaderText = "水温"
                .Columns(19).HeaderText = "油压"
                .Columns(20).HeaderText = "燃油位"
                .Columns(21).HeaderText = "转速"
                .Columns(22).HeaderText = "电池电压"
                .Columns(23).HeaderText = "有功功率"
                .Columns(24).HeaderText = "无功功率"
            End With
            Me.Button1.Text = "曲线分析"
            Me.Button2.Text = "导出到文本"
            Me.Button3.Text = "退出"
        ElseIf NorleNix.Common.Language = 2 Then
            Me.Text = "數據記錄"
            Me.GroupBox18.Text = "數據記錄"
            With DataGridView1
                .Columns(0).HeaderText = "序號"
                .Columns(1).HeaderText = "母排" & vbLf & "UA(V)"
                .Columns(2).HeaderText = "母排" & vbLf & "UB(V)"
                .Columns(3).HeaderText = "母排" & vbLf & "UC(V)"
                .Columns(4).HeaderText = "母排" & vbLf & "UAB(V)"
                .Columns(5).HeaderText = "母排" & vbLf & "UBC(V)"
                .Columns(6).HeaderText = "母排" & vbLf & "UCA(V)"
                .Columns(7).HeaderText = "母排" & vbLf & "Fre.(Hz)"
                .Columns(8).HeaderText = "發電" & vbLf & "UA(V)"
                .Columns(9).HeaderText = "發電" & vbLf & "UB(V)"
                .Columns(10).HeaderText = "發電" & vbLf & "UC(V)"
                .Columns(11).HeaderText = "發電" & vbLf & "UAB(V)"
                .Columns(12).HeaderText = "發電" & vbLf & "UBC(V)"
                .Columns(13).HeaderText = "發電" & vbLf & "UCA(V)"
                .Columns(14).HeaderText = "發電" & vbLf & "Fre.(Hz)"

                .Columns(18).HeaderText = "水溫"
                .Columns(19).HeaderText = "油壓"
                .Columns(20).HeaderText = "燃油位"
                .Columns(21).HeaderText = "轉速"
                .Columns(22).HeaderText = "電池電壓"
                .Columns(23).HeaderText = "有功功率"
                .Columns(24).HeaderText = "無功功率"
            End With
            Me.Button1.Text = "曲綫分析"
            Me.Button2.Text = "導出到文本"
            Me.Button3.Text = "退出"
        Else
            Me.Text = "Data Log"
            Me.GroupBox18.Text = "Data Log"
            With DataGridView1
                .Columns(0).HeaderText = "No."
                .Columns(1).HeaderText = "Bus" & vbLf & "UA(V)"
                .Columns(2).HeaderText = "Bus" & vbLf & "UB(V)"
                .Columns(3).HeaderText = "Bus" & vbLf & "UC(V)"
                .Columns(4).HeaderText = "Bus" & vbLf & "UAB(V)"
                .Columns(5).HeaderText = "Bus" & vbLf & "UBC(V)"
                .Columns(6).HeaderText = "Bus" & vbLf & "UCA(V)"
                .Columns(7).HeaderText = "Bus" & vbLf & "Fre.(Hz)"
                .Columns(8).HeaderText = "Gens" & vbLf & "UA(V)"
                .Columns(9).HeaderText = "Gens" & vbLf & "UB(V)"
                .Columns(10).HeaderText = "Gens" & vbLf & "UC(V)"
                .Columns(11).HeaderText = "Gens" & vbLf & "UAB(V)"
                .Columns(12).HeaderText = "Gens" & vbLf & "UBC(V)"
                .Columns(13).HeaderText = "Gens" & vbLf & "UCA(V)"
                .Columns(14).HeaderText = "Gens" & vbLf & "Fre.(Hz)"

                .Columns(18).HeaderText = "Temp"
                .Columns(19).HeaderText = "Press"
                .Columns(20).HeaderText = "Level"
                .Columns(21).HeaderText = "Speed"
                .Columns(22).HeaderText = "Battery"
                .Columns(23).HeaderText = "kW"
                .Columns(24).HeaderText = "kvar"
            End With
            Me.Button1.Text = "Curve"
            Me.Button2.Text = "Export"
            Me.Button3.Text = "Exit"
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
