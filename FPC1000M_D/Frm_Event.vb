' Shows the device event log in a grid and lets the user ask for it to be read, ask for it to be
' cleared, or save it to a CSV file. Reading and clearing only set flags on ComCmd; the grid is
' filled and emptied through UI_ReadLog and UI_ClearDatagridView, which can be called from any
' thread.
Imports NorleNix
Imports NorleNix.Common

Public Class Frm_Event

    Public Delegate Sub De_ClearDatagridView()
    Public Delegate Sub dClearDataGridView()
    Public Delegate Sub De_ReadLog()
    ''' <summary>
    ''' Empties the grid first, so a new read does not add to old rows, then sets the read flag.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView1.RowCount >= 1 Then
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        End If
        ComCmd.ReadEventLog = True
    End Sub

#Region "多语言"


    ''' <summary>
    ''' Invoke is synchronous, so a worker thread calling this waits until ReadLog has finished on
    ''' the grid's thread.
    ''' </summary>
    Public Sub UI_ReadLog()
        If DataGridView1.InvokeRequired Then
            DataGridView1.Invoke(New De_ReadLog(AddressOf ReadLog))
        Else
            ReadLog()
        End If
    End Sub
    Public Sub UI_ClearDatagridView()
        If DataGridView1.InvokeRequired Then
            DataGridView1.Invoke(New De_ClearDatagridView(AddressOf ClearDatagridView))
        Else
            ClearDatagridView()
        End If
    End Sub

    Public Sub ClearDatagridView()
        If DataGridView1.InvokeRequired Then
            Me.Invoke(New dClearDataGridView(AddressOf ClearDatagridView))
        End If
        DataGridView1.Rows.Clear()
        DataGridView1.Refresh()

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Only OK sets the clear flag; Cancel leaves the stored log alone.
        If MsgBox(Info(ParaSet_FPC1000M_D.info_Text.清除历史记录提示), vbOKCancel + vbCritical, Info(ParaSet_FPC1000M_D.info_Text.警告)) = vbOK Then
            '清除事件记录
            ComCmd.ClrEventLog = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the visible column headers, then each row's visible cells, with a comma after each
    ''' value. Two visible columns "A" and "B" give the line "A,B,". Values are written as they are,
    ''' without quoting.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim strpath As String
        Dim I As Integer = 0
        Dim J As Integer
        Dim intFile As Integer
        Try
            ' An empty first cell in the first row counts as nothing to save.
            If Trim(DataGridView1.Rows.Item(0).Cells(0).Value) = "" Then
                MsgBox(Info(ParaSet_FPC1000M_D.info_Text.没有要保存的内容), vbOKOnly + vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
                Return
            End If
            Dim openFileDialog1 As New SaveFileDialog
            ' Language 0 and 2 share the Chinese filter text; every other value uses English.
            If Common.Language = 0 Then
                openFileDialog1.Filter = "文本文件(.csv)|*.csv"
            ElseIf Common.Language = 2 Then
                openFileDialog1.Filter = "文本文件(.csv)|*.csv"
            Else
                openFileDialog1.Filter = "File(.csv)|*.csv"
            End If
            If openFileDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            strpath = openFileDialog1.FileName
            ' intFile stays 0 until a file number is taken here, so the handler below closes a
            ' file only if one was opened.
            intFile = FreeFile()
            FileOpen(intFile, strpath, OpenMode.Output)
            Dim nByteNums As Int32
            For I = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns.Item(I).Visible = False Then
                Else
                    Dim strHeaderText As String = DataGridView1.Columns.Item(I).HeaderText
                    nByteNums = System.Text.Encoding.Default.GetBytes(strHeaderText).Length
                    Print(intFile, strHeaderText + ",")
                End If
            Next
            Print(intFile, vbCrLf)
            For I = 0 To DataGridView1.Rows.Count - 1
                For J = 0 To DataGridView1.Columns.Count - 1
                    Dim myCell As DataGridViewCell = DataGridView1.Item(J, I)
                    ' Hidden cells write nothing, as their headers are skipped; an empty cell
                    ' writes its comma alone.
                    If myCell.Visible = False Then
                    ElseIf myCell.Value Is Nothing Then
                        Print(intFile, ",")
                    Else
                        Dim strCellText As String = myCell.Value.ToString
                        nByteNums = System.Text.Encoding.Default.GetBytes(strCellText).Length
                        Print(intFile, strCellText + ",")
                    End If
                Next
                Print(intFile, vbCrLf)
            Next
            FileClose(intFile)

            MsgBox(Info(ParaSet_FPC1000M_D.info_Text.保存历史记录成功), vbOKOnly + vbInformation, Info(ParaSet_FPC1000M_D.info_Text.提示))
        Catch ex As Exception
            If intFile <> 0 Then FileClose(intFile)
            MsgBox(ex.ToString)
        End Try
    End Sub

#End Region
  
    ''' <summary>
    ''' Moving the pointer over the panel, the grid or the form itself moves focus to CheckBox1.
    ''' </summary>
    Private Sub DataGridView1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter, DataGridView1.MouseEnter, MyBase.MouseEnter
        CheckBox1.Focus()
    End Sub
End Class
