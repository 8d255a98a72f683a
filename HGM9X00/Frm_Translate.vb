' Loads a translated language pack beside a reference text file for the current device model and
' UI language, lets the user edit the translations, and saves them or sends them to the device.
' Load sets the captions from InitValue(1) and picks the pack folder from the model in
' InitValue(0). Button1 fills column 1 with the reference lines and column 2 with the pack, then
' enables Button2. Button2 passes each translation through WriteZiKu and then saves through
' SaveOtherChange, driving the progress bar from 0 to 15 and then from 15 to 30. Button3 saves the
' same text to a new file.
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic
Imports NorleNix

Public Class Frm_Translate
    ''' <summary>
    ''' Subfolder under the application folder, used as the starting directory of both file dialogs;
    ''' set once in Load from the model name.
    ''' </summary>
    Dim FileDir As String
    Private Sub Frm_Translate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' InitValue(1) selects the UI language: 0 gives Simplified Chinese, 2 gives Traditional
        ' Chinese, and any other number gives English.
        If CDbl(InitValue(1)) = 0 Then    '中文
            Me.Text = "写入语言包"
            Button1.Text = "语言选择"
            Button2.Text = "写入"
            Column1.HeaderText = "中文"
        ElseIf CDbl(InitValue(1)) = 2 Then    '中文
            Me.Text = "寫入語言包"
            Button1.Text = "語言選擇"
            Button2.Text = "寫入"
            Column1.HeaderText = "中文"
        Else       '英语
            Me.Text = "Language pack"
            Button1.Text = "Language"
            Button2.Text = "Write"
            Column1.HeaderText = "English"
        End If

        ' The model test is the HGM95 or HGM96 prefix, or one of two exact MPU(CAN) names.
        ' Button1_Click repeats the same test to pick the reference file, so the two must change
        ' together.
        If InitValue(0).StartsWith("HGM95") Then
            FileDir = "\HighMultiLang"
        ElseIf InitValue(0).StartsWith("HGM96") Then
            FileDir = "\HGM9600Lang"
        ElseIf InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            FileDir = "\HGM9300MPUCANLang"
        Else
            FileDir = "\Multilanguage"
        End If

        ' Inserting the image column at index 0 moves the reference text to index 1, made
        ' read-only here, and the editable pack text to index 2. Every other method in this form
        ' addresses the columns by these numbers.
        Dim Column As DataGridViewImageColumn = New DataGridViewImageColumn()
        Column.Image = My.Resources.NEW0
        Column.Width = My.Resources.NEW0.Width + 10
        DataGridView1.Columns.Insert(0, Column)
        DataGridView1.RowHeadersDefaultCellStyle.Padding = New Padding(DataGridView1.RowHeadersWidth)
        DataGridView1.Columns(1).ReadOnly = True
        DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        ' Stays disabled until Button1_Click has loaded both files without error.
        Button2.Enabled = False
    End Sub
    ''' <summary>
    ''' Reads the file as UTF-16 (UnicodeEncoding), one line per grid row, into column ColumnIndex.
    ''' A missing file throws before the Try, so the caller's handler sees it. A read error stops
    ''' silently and keeps the rows read so far.
    ''' </summary>
    Private Sub FillDataGridView(ByVal filename As String, ByVal ColumnIndex As Integer)
        Dim ReadLine As String = ""
        Dim str(21) As String

        Dim ist As List(Of String) = New List(Of String)()
        Dim st As String = ""

        Dim i As Integer

        Dim MyReader As System.IO.StreamReader

        i = 0
        MyReader = My.Computer.FileSystem.OpenTextFileReader(filename, New UnicodeEncoding())
        Try
            Do While MyReader.Peek() >= 0
                ReadLine = MyReader.ReadLine         '  ReadLine是指所读取文件中的一行
                ' Rows are matched by line number, so line i of the reference file and line i of
                ' the pack share a row. The grid only grows here; Button1_Click empties it before a
                ' pack loads, so rows beyond a shorter pack stay empty.
                If (DataGridView1.RowCount <= i) Then
                    DataGridView1.RowCount = i + 1
                End If
                DataGridView1.Item(ColumnIndex, i).Value = ReadLine.ToString



                i += 1
            Loop

        Catch ex As Exception
            MyReader.Close()
            Exit Sub
        Finally
            MyReader.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes column 2 as UTF-16, one line per row, with each line cut to a display width of 22
    ''' units. It then reloads column 2 from the written file, so the grid shows exactly what was
    ''' saved.
    ''' </summary>
    Private Sub SaveOtherChange(ByVal filename As String)
        Dim theChar As Char
        Dim i, k As Integer

        Dim Str As String = ""
        Dim MyWriter As StreamWriter
        MyWriter = Nothing
        Try
            MyWriter = My.Computer.FileSystem.OpenTextFileWriter(filename, False, New UnicodeEncoding())

            For i = 0 To DataGridView1.RowCount - 1
                Dim RowLen As Integer = Len(Convert.ToString(DataGridView1.Item(2, i).Value))
                Dim CurrentLen As Integer = 0
                For k = 0 To RowLen - 1
                    theChar = Convert.ToString(DataGridView1.Item(2, i).Value).Substring(k, 1)
                    ' A character counts as 2 units when Asc returns a negative value and it sorts
                    ' above ChrW(256); any other character counts as 1.
                    If Asc(theChar) < 0 And theChar > ChrW(256) Then     '表示汉字
                        CurrentLen += 2
                    Else    '表示数字或字母
                        CurrentLen += 1
                    End If


                    ' Example: 21 one-unit letters reach 21 units. A following two-unit character
                    ' would make 23, so a space is written in its place and the line stops. Ten
                    ' two-unit characters plus one more reach exactly 22, so that last one is
                    ' kept.
                    If CurrentLen < 22 Then
                        Str &= theChar
                    ElseIf (CurrentLen = 22) Then  '显示22个字符
                        Str &= theChar
                        Exit For
                    Else
                        Str &= " "
                        Exit For
                    End If
                Next
                MyWriter.WriteLine(Str)
                Str = ""
                ' Maps row i onto 15 to 30, continuing from where Button2's loop stopped. With 101
                ' rows, row 50 gives 15 + 750 \ 100 = 22.
                FrmMain.ToolStripProgressBar1.Value = 15 + i * 15 \ (DataGridView1.RowCount - 1)

            Next

            MyWriter.Close()

            ' Reloading from the saved file also replaces the user's unsaved text with the
            ' truncated version.
            FillDataGridView(filename, 2)

        Catch ex As Exception
            If MyWriter IsNot Nothing Then MyWriter.Close()
            ' On a write error, the grid is not reloaded and keeps the text as the user typed it.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
            Exit Sub
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Sending requires both connection error flags to be clear.
        If ComData_Err Or Com_Err Then
            MsgBox(Common.Info(ParaSet.info_Text.未连接), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
        Else
            ' Only a USB port raises WriteLangString and ReturnFlag and disables Button2. On other
            ' ports the message is shown, but the character pass and the save below still run.
            If InitValue(2) = "USB" Then
                ComCmd.WriteLangString = True
                ReturnFlag = True
                Button2.Enabled = False
            Else
                If CDbl(InitValue(1)) = 0 Then
                    MsgBox("仅当端口通过USB连接时可用!")
                ElseIf CDbl(InitValue(1)) = 2 Then
                    MsgBox("僅當端口通過USB連接時可用!")
                Else
                    MsgBox("This function is available,only when the ports via the USB connection!")
                End If

            End If
            FrmMain.ToolStripProgressBar1.Visible = True

            ' Clears the shared buffers that are checked after the WriteZiKu pass, and records
            ' StrWord's length before the pass in Wi.
            ByteNum = ""
            ZK_Num_OHZ = 0
            OtherStrWord = ""
            MenuString = ""
            OtherStrWordUcode = ""
            Wi = Len(StrWord)

            For icount As Integer = 0 To DataGridView1.RowCount - 1
                WriteZiKu(Convert.ToString(DataGridView1.Item(2, icount).Value), False)
                ' This first pass fills the progress bar from 0 to 15; SaveOtherChange continues
                ' from 15 to 30.
                FrmMain.ToolStripProgressBar1.Value = icount * 15 \ (DataGridView1.RowCount - 1)
            Next

            ' The character-write flags are raised only when the pass left text in OtherStrWord.
            If Len(OtherStrWord) <> 0 Then
                LabelStrWord = ""
                ComCmd.WriteFlag = True
                ComCmd.WriteChars = True
            End If

            ' Overwrites the pack file chosen in Button1_Click with the truncated lines.
            SaveOtherChange(LanguagePath)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ff As New OpenFileDialog
        Dim filen As String = ""
        Dim filembt As UShort = 0
        Dim dtaa As String = ""
        Dim ch As Int32

        Try
            ff.Filter = "LanguageName.lang|*.lang"
            ff.InitialDirectory = Application.StartupPath + FileDir

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        If ff.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try
                Dim FilePathName As String = ff.FileName
                ' LanguagePath is set before loading, so it keeps the chosen path even if the load
                ' below fails.
                LanguagePath = FilePathName
                DataGridView1.Rows.Clear()

                ' The reference file lives in the application folder and is chosen by UI language
                ' plus the same model test as Load. It loads before the pack, so its lines set the
                ' row order.
                If CDbl(InitValue(1)) = 0 Then
                    If InitValue(0).StartsWith("HGM95") Then
                        FillDataGridView(Application.StartupPath + "\ChineseH.lang", 1)
                    ElseIf InitValue(0).StartsWith("HGM96") Then
                        FillDataGridView(Application.StartupPath + "\ChineseHGM9600.lang", 1)
                    ElseIf (InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)") Then
                        FillDataGridView(Application.StartupPath + "\ChineseHGM9300MPUCAN.lang", 1)
                    Else
                        FillDataGridView(Application.StartupPath + "\Chinese.lang", 1)
                    End If
                ElseIf CDbl(InitValue(1)) = 2 Then
                    If InitValue(0).StartsWith("HGM95") Then
                        FillDataGridView(Application.StartupPath + "\TraditionalChineseH.lang", 1)
                    ElseIf InitValue(0).StartsWith("HGM96") Then
                        FillDataGridView(Application.StartupPath + "\TraditionalChineseHGM9600.lang", 1)
                    ElseIf (InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)") Then
                        FillDataGridView(Application.StartupPath + "\TraditionalChineseHGM9300MPUCAN.lang", 1)
                    Else
                        FillDataGridView(Application.StartupPath + "\TraditionalChinese.lang", 1)
                    End If

                Else
                    If InitValue(0).StartsWith("HGM95") Then
                        FillDataGridView(Application.StartupPath + "\EnglishH.lang", 1)
                    ElseIf InitValue(0).StartsWith("HGM96") Then
                        FillDataGridView(Application.StartupPath + "\EnglishHGM9600.lang", 1)
                    ElseIf (InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)") Then
                        FillDataGridView(Application.StartupPath + "\EnglishHGM9300MPUCAN.lang", 1)
                    Else
                        FillDataGridView(Application.StartupPath + "\English.lang", 1)
                    End If

                End If

                FillDataGridView(FilePathName, 2)
                ' The header drops the folder and every ".lang" occurrence: "C:\Packs\French.lang"
                ' becomes "French".
                LanguageNameStr = ff.FileName.Substring(ff.FileName.LastIndexOf("\") + 1).Replace(".lang", "").ToString
                Column2.HeaderText = LanguageNameStr

                FileClose(ch)
                Button2.Enabled = True
            Catch ex As Exception
                ' Any failure, including a missing reference file, shows the error and leaves
                ' Button2 disabled. Rows already loaded stay in the grid.
                MsgBox(Common.Info(ParaSet.info_Text.打开文件时出错), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                FileClose(ch)
                Button2.Enabled = False
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Saves the grid to a user-chosen file. LanguagePath is left unchanged, so Button2 still
    ''' writes to the pack loaded in Button1_Click.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim dg As New SaveFileDialog
        Dim filen As String = ""
        Dim filembt As UShort = 0
        Dim dtaa As String = ""

        Try
            dg.Filter = "LanguageName.lang|*.lang"
            ' This dialog starts from the current directory, while Button1_Click starts from the
            ' application folder.
            dg.InitialDirectory = System.IO.Directory.GetCurrentDirectory + FileDir
            dg.OverwritePrompt = True

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        If dg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            filen = dg.FileName


            SaveOtherChange(filen)

        End If
    End Sub
End Class
