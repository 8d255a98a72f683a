' Shows a reference language pack beside a chosen pack so the chosen pack's lines can be edited
' and saved. Opening a pack clears the grid and reads the reference pack for the current UI
' language into column 1, with line numbers in column 0. It then reads the chosen file into column
' 2, matching lines by row index. Saving writes column 2 back one line per row as UTF-16 text,
' either to the opened path kept in LanguagePath or to a new file.
Imports System.IO
Public Class Frm_Translate
    Private FileDir As String
    Private StandardDir As String

    ''' <summary>
    ''' Captions follow the current UI language, and Column1's header names the reference language.
    ''' Write stays disabled until a pack opens without error.
    ''' </summary>
    Private Sub Frm_Translate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If (NorleNix.Common.Language = NorleNix.Common._Language.Chinese) Then
            Text = "写入语言包"
            Button1.Text = "语言选择"
            Button2.Text = "保存"
            Button3.Text = "另存为"
            Button4.Text = "写入"
            Column1.HeaderText = "中文"
        ElseIf (NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese) Then
            Text = "寫入語言包"
            Button1.Text = "語言選擇"
            Button2.Text = "保存"
            Button3.Text = "另存爲"
            Button4.Text = "寫入"
            Column1.HeaderText = "中文"
        Else
            Text = "Language pack"
            Button1.Text = "Language"
            Button2.Text = "Save"
            Button3.Text = "Save As"
            Button4.Text = "Write"
            Column1.HeaderText = "English"
        End If
        SetLangDirs()
        ' Sorting is off on every column, so row r always matches line r of both files, which
        ' saving depends on.
        DataGridView1.Columns(1).ReadOnly = True
        DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.RowHeadersVisible = False
        Button4.Enabled = False
    End Sub

    ''' <summary>
    ''' Reads the file as UTF-16, placing line i in row i of ColumnIndex. Any read error is
    ''' swallowed, so rows read before it stay filled.
    ''' </summary>
    Private Sub FillDataGridView(ByVal filename As String, ByVal ColumnIndex As Int32)
        Dim sr As StreamReader
        Dim i As Int32
        Dim StrLine As String = ""
        Dim list As List(Of String)
        Dim EditCell(21) As String
        list = New List(Of String)
        Dim Item As String = ""
        i = 0
        sr = My.Computer.FileSystem.OpenTextFileReader(filename, New System.Text.UnicodeEncoding())
        Try
            Do While sr.Peek >= 0
                StrLine = sr.ReadLine()
                ' Rows are only added here; choosing a pack clears the grid first.
                If DataGridView1.RowCount <= i Then DataGridView1.RowCount = i + 1
                ' For example, the third line (i = 2) lands in row 2, and column 0 shows 3 when
                ' filling the reference column.
                DataGridView1(ColumnIndex, i).Value = StrLine.ToString
                If ColumnIndex = 1 Then
                    DataGridView1(0, i).Value = i + 1
                End If
                i = i + 1
            Loop
        Catch ex As Exception
        Finally
            ' The reader is closed in Finally, whether or not reading failed.
            sr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the file (append is False) with one line per grid row from column 2, each passed
    ''' through GetStrByByteNum with 22 and False.
    ''' </summary>
    Private Sub SaveOtherChange(ByVal filename As String)
        Dim writerIntoRegion As StreamWriter
        Dim r As Int32
        Dim StrLine As String = ""
        writerIntoRegion = Nothing
        Try
            writerIntoRegion = My.Computer.FileSystem.OpenTextFileWriter(filename, False, New System.Text.UnicodeEncoding())
            For r = 0 To DataGridView1.RowCount - 1
                ' An empty cell converts to an empty string, so it still writes a line and the
                ' line count stays equal to the row count.
                StrLine = NorleNix.SharedFun.GetStrByByteNum(Convert.ToString(DataGridView1(2, r).Value), 22, False)
                writerIntoRegion.WriteLine(StrLine)
                StrLine = ""
            Next
            writerIntoRegion.Close()

            ' The success message shows only after the writer closes; any failure skips it
            ' silently.
            MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.文件保存成功), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common_7200N.Info(ParaSet_7200N.info_Text.提示))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim op As New OpenFileDialog()
        Dim str As String = ""
        Dim ss As UInt16 = 0
        Dim strLine As String = ""
        Dim i As Int32

        Try
            op.Filter = "LanguageName.lang|*.lang"
            op.InitialDirectory = Application.StartupPath + FileDir
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        If op.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim sFileName As String
            Try
                sFileName = op.FileName
                ' Stored so Save later writes back to this same file.
                LanguagePath = sFileName
                ' The grid is cleared so rows from an earlier pack don't linger, then the
                ' reference pack fills first to set row count and numbering.
                DataGridView1.Rows.Clear()
                If NorleNix.Common.Language = NorleNix.Common._Language.Chinese Then
                    FillDataGridView(Application.StartupPath + StandardDir + "\Chinese.lang", 1)
                ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese Then
                    FillDataGridView(Application.StartupPath + StandardDir + "\TraditionalChinese.lang", 1)
                Else
                    FillDataGridView(Application.StartupPath + StandardDir + "\English.lang", 1)
                End If
                FillDataGridView(sFileName, 2)
                ' For example, a path ending "\French.lang" gives "French", which becomes the
                ' edited column's header.
                LanguageNameStr = op.FileName.Substring(op.FileName.LastIndexOf("\") + 1).Replace(".lang", "").ToString()
                Column2.HeaderText = LanguageNameStr
                FileClose(i)
                Button2.Enabled = True
                Button3.Enabled = True
                Button4.Enabled = True
            Catch ex As Exception
                ' On error Write is disabled again, though rows filled before the failure remain.
                MsgBox(Common_7200N.Info(ParaSet_7200N.info_Text.打开文件时出错), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common_7200N.Info(ParaSet_7200N.info_Text.提示))
                FileClose(i)
                Button4.Enabled = False
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Save As writes column 2 to a new path and asks before replacing an existing file.
    ''' LanguagePath is left as is, so Save still targets the opened file.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim op As New SaveFileDialog()
        Dim str As String = ""
        Dim ss As UInt16 = 0
        Dim strLine As String = ""
        Try
            op.Filter = "LanguageName.lang|*.lang"
            op.OverwritePrompt = True
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        If op.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            SaveOtherChange(op.FileName)
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SaveOtherChange(LanguagePath)
    End Sub

    Private Sub Frm_Translate_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter

    End Sub
End Class
