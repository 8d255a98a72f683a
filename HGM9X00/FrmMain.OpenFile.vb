Imports NorleNix.Language

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a configuration file chosen by the user. Binary .lgm files and XML .hgm files are
    ''' handed to the controller class for their model. Text .hgm files are parsed here into
    ''' IndataConfig, the PLC arrays and the Config_string labels. An unknown model shows the
    ''' file-type warning and loads nothing.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        ' Holds the model name. The binary path appends 20 bytes to it one at a time, so it must
        ' start empty. The text path sets it from the first field that does not start with Ver.
        Dim sProductType As String = "" 'MOD类型
        ' In the text path this is the IndataConfig index for the next stored value. It grows by
        ' one for each stored field, plus shp after a label slot. In the binary path it is only
        ' the byte counter.
        Dim nBlock As UInt16 = 0        '总的配置数
        ' Counts only the fields holding "=" that are skipped as header before storing starts.
        ' Once it passes IDLeng it stops growing, and every later counted field is stored.
        Dim nIderror As UInt16 = 0      '版本不一致的个数
        ' Receives the label text for the current field. It is reassigned for every stored field,
        ' so a value never carries over from one field to the next.
        Dim sIDname As String = ""      '读出的ID名称
        ' Number of header fields before the model name.
        Dim IDLeng As UInt16 = 0
        Dim nModelNameLen As UInt16 = 0 'MOD名称的长度
        ' Stays 0 when the second pass finds no leading Ver field. A positive value is the only
        ' signal that a version header exists and adds one to IDLeng.
        Dim tmpVal As Double  '读出的版本号

        Dim sFile As String  '配置的路径 如e:\config.hgm

        ' One file number from FreeFile serves each pass. Each pass closes it before the next pass
        ' opens the same path again.
        Dim ID1 As Integer
        ' Holds the current field from Input. It is overwritten with the text after the first "="
        ' before it is tested or stored.
        Dim m_StrIn As String = ""

        ' Starts at 1.0, so a text file without a Ver field is treated as older than 2.0. Every
        ' field is then stored as read and every label slot is cleared.
        Dim oversion As New Version("1.0")

        ' The number of extra IndataConfig indexes a label slot uses up. It is reset to 0 before
        ' each stored field, so only the label cases below make it move.
        Dim shp As UInt16

        Dim ofd As New System.Windows.Forms.OpenFileDialog()
        nBlock = 0
        nModelNameLen = 0

        sProductType = ""
        IDLeng = 0
        shp = 0

        ' Each filter is a display text followed by a pattern. FilterIndex counts from 1, so 1 is
        ' the .hgm pair and 2 is the .lgm pair tested below.
        ofd.Filter = "config.hgm|*.hgm|" & _
             "config.lgm|*.lgm"

        ' A cancelled or closed dialog returns before any state, toolbar text or controller is
        ' touched.
        If ofd.ShowDialog(Me) <> DialogResult.OK Then
            Return
        End If

        ' The format follows the chosen filter, not the file's extension. The second filter always
        ' reads the file as binary.
        If ofd.FilterIndex = 2 Then
            Dim buffer() As Byte
            ' The whole file is read into memory at once. Only the first 20 bytes are read here;
            ' the rest is left to the controller's own LoadFile.
            buffer = My.Computer.FileSystem.ReadAllBytes(ofd.FileName)

            ' The first 20 bytes hold the model name, one character per byte. The file must be at
            ' least that long, since no length is checked. nBlock serves only as the loop counter
            ' here.
            For nBlock = 0 To &H13
                ' Chr turns each byte into one character. Trim below removes spaces only, so a
                ' name padded with any other byte value will not match the accepted names.
                sProductType = sProductType & Chr(buffer(nBlock))
            Next
            sProductType = Trim(sProductType)

            ' Only these two names are accepted in the binary path. Any other header, including an
            ' empty one, ends in the warning with nothing changed.
            If sProductType = "HGM9410N/LT" Or sProductType = "HGM9420N/LT" Then

                ' The controller and its tree are rebuilt only when the model changes, so
                ' reopening a file of the current model keeps the existing editor.
                If InitValue(0) <> sProductType Then
                    InitValue(0) = sProductType
                    ' The new controller replaces the previous CurrentContr, and LoadTree refills
                    ' TreeView1 for it. Parameters shown before are gone even if LoadFile then
                    ' fails.
                    CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)

                    CurrentContr.LoadTree(TreeView1)
                End If

                ' A failed load leaves the editor switched to the file's model.
                If CurrentContr.LoadFile(ofd.FileName) = False Then
                    ' Common.Info turns each info_Text key into display text, one for the message
                    ' and one for the title. The same pair is used for every failure in this
                    ' method.
                    MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.提示))
                    Return
                End If

                ' The path is shown only after LoadFile succeeds. A failed binary load leaves
                ' whatever path was shown before.
                ToolStripTextBox4.Text = ofd.FileName
                ToolStripTextBox4.Visible = True

                ' InitValue(1) = 1 selects the English label text.
                ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                ToolStripLabel4.Visible = True

                ' The window title is rebuilt from a fixed prefix, the configuration name held in
                ' Common, and the application's product version. This shows the newly loaded
                ' configuration.
                Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

            Else
                MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.提示))
                Return
            End If

        Else
            ' Set once any field holds <Controller>, which sends the file to the XML branch. It
            ' stays False for a file in the text format.
            Dim fl As Boolean = False
            sFile = ofd.FileName

            '开文件
            ID1 = FreeFile()
            ' First pass: a file with <Controller> in any field read by Input is treated as XML.
            ' Otherwise it is read as the text format.
            FileOpen(ID1, sFile, OpenMode.Input)
            '开始读文件
            While (Not EOF(ID1))
                ' Input reads one comma-delimited or line-delimited field at a time and removes
                ' surrounding quotes. A line with commas therefore gives several fields.
                Input(ID1, m_StrIn)
                ' The tag may appear anywhere in a field, not only as a whole line. The scan stops
                ' at the first match.
                If (Trim(m_StrIn).Contains("<Controller>") = True) Then
                    fl = True
                    Exit While
                End If
            End While
            ' The first pass closes the file before choosing a format, so the later passes each
            ' reopen the file and read it from the start.
            FileClose(ID1)

            '替换控制器时的判断
            If fl = False Then
                ' The path is shown before the model is known. The unknown-model branch below
                ' hides it again.
                ToolStripTextBox4.Text = sFile
                ToolStripTextBox4.Visible = True

                ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                ToolStripLabel4.Visible = True


                '开文件
                ID1 = FreeFile()
                FileOpen(ID1, sFile, OpenMode.Input)
                '开始读文件
                While (Not EOF(ID1))
                    ' The scan sees fields from the start of the file. Only leading Ver fields
                    ' come before the model name.
                    Input(ID1, m_StrIn)
                    ' With no "=" IndexOf returns -1, so Substring(0) keeps the whole field.
                    m_StrIn = m_StrIn.Substring(m_StrIn.IndexOf("=") + 1)
                    ' Leading fields that start with Ver give the file version. The first other
                    ' field is taken as the model name and stops the scan.
                    If Mid(m_StrIn, 1, 3) = "Ver" Then
                        ' Val reads the leading number of the text after Ver. For example "Ver2.1"
                        ' gives 2.1 and "Ver1.5" gives 1.5, so any readable version makes tmpVal
                        ' positive.
                        tmpVal = Val(Replace(m_StrIn, "Ver", ""))
                        ' The text after Ver must hold at least major and minor parts, or the
                        ' Version constructor throws outside any Try.
                        oversion = New Version(Replace(m_StrIn, "Ver", ""))
                    Else
                        ' This is the text after the first "=". For example a field "Type=ABC"
                        ' gives "ABC". A field with no "=" is taken whole.
                        sProductType = m_StrIn
                        ' The loop stops at the model name, so later fields are not read in this
                        ' pass. The file is closed after IDLeng is set.
                        Exit While
                    End If '判断是否是版本号
                End While

                ' IDLeng counts the header fields before the model name, here only the version
                ' field. It sets how many counted fields are skipped later.
                If tmpVal > 0 Then
                    ' Several Ver fields still add only one. The third pass skips IDLeng + 1
                    ' counted fields, so this count must match the header that comes before the
                    ' model name.
                    IDLeng = IDLeng + 1  '读出程序版本后
                End If

                FileClose(ID1)

                ' This list sets which text-format models are accepted. A name outside it goes to
                ' the Else branch, which hides the path and shows the warning.
                If sProductType = "HGM9220" Or sProductType = "HGM9210" _
                  Or sProductType = "HGM9310" Or sProductType = "HGM9320" _
                  Or sProductType = "HGM9410" Or sProductType = "HGM9420" _
                  Or sProductType = "HGM9510" Or sProductType = "HGM9520" _
                  Or sProductType = "HGM9610" Or sProductType = "HGM9620" _
                  Or sProductType = "HGM9560" Or sProductType = "HGM9580" _
                  Or sProductType = "HGM9120" Or sProductType = "HGM9310MPU(CAN)" _
                  Or sProductType = "HGM9320MPU(CAN)" Or sProductType = "HGM9530" _
                  Or sProductType = "HGM9540" _
                Then
                    ' InitValue(0) is set before the menu click. The click then runs the same
                    ' handler as choosing the model from the menu.
                    InitValue(0) = sProductType

                    ' Each of the seventeen names passed by the If above has exactly one case
                    ' here, so exactly one menu item is clicked.
                    Select Case InitValue(0)
                        Case "HGM9210"
                            ' PerformClick raises the item's Click event at once and runs its
                            ' handler to the end before this line returns. Whatever that handler
                            ' prepares is in place before the third pass.
                            HGM9210MenuItem.PerformClick()
                        Case "HGM9220"
                            HGM9220MenuItem.PerformClick()

                        Case "HGM9310"
                            HGM9310MenuItem.PerformClick()
                        Case "HGM9320"
                            HGM9320MenuItem.PerformClick()

                        Case "HGM9410"
                            HGM9410MenuItem.PerformClick()
                        Case "HGM9420"
                            HGM9420MenuItem.PerformClick()

                        Case "HGM9510"
                            HGM9510MenuItem.PerformClick()
                        Case "HGM9520"
                            HGM9520MenuItem.PerformClick()

                        Case "HGM9610"
                            HGM9610MenuItem.PerformClick()
                        Case "HGM9620"
                            HGM9620MenuItem.PerformClick()
                        Case "HGM9560"
                            HGM9560MenuItem.PerformClick()

                        Case "HGM9580"
                            HGM9580MenuItem.PerformClick()
                        Case "HGM9120"
                            HGM9120MenuItem.PerformClick()

                        Case "HGM9310MPU(CAN)"
                            HGM9310MPUMenuItem.PerformClick()
                        Case "HGM9320MPU(CAN)"
                            HGM9320MPUMenuItem.PerformClick()
                        Case "HGM9530"
                            HGM9530ToolStripMenuItem.PerformClick()
                        Case "HGM9540"
                            HGM9540ToolStripMenuItem.PerformClick()
                    End Select

                    '开文件
                    ID1 = FreeFile()
                    ' Third pass: the file is read again from the start to load the parameter
                    ' values, labels and PLC data.
                    FileOpen(ID1, sFile, OpenMode.Input)
                    '开始读文件
                    While (Not EOF(ID1))
                        ' This pass reads fields from the start again. The version and model
                        ' fields pass through the same code and are removed by the header skip
                        ' below.
                        Input(ID1, m_StrIn)
                        ' Fields without "=" are ignored and move neither nBlock nor nIderror.
                        If m_StrIn.IndexOf("=") = -1 Then
                            m_StrIn = m_StrIn
                        Else
                            ' Only the text after the first "=" is kept. A value that itself holds
                            ' "=" keeps everything after the first one.
                            m_StrIn = m_StrIn.Substring(m_StrIn.IndexOf("=") + 1)
                            ' The "[PLC]" marker is checked before the header skip. The PLC block
                            ' is read even if it appears before the skip count is reached.
                            If m_StrIn = "[PLC]" Then
                                ' The file must hold at least this many fields after the marker.
                                ' The array lengths set how many fields each PLC section uses, and
                                ' Input raises an error past the end of the file.
                                For j = 0 To PLC_Timer_Data.Length - 1
                                    Input(ID1, m_StrIn)
                                    ' A field without "=" still uses up this index and leaves the
                                    ' array entry as it was.
                                    If m_StrIn.IndexOf("=") = -1 Then
                                        m_StrIn = m_StrIn
                                    Else
                                        m_StrIn = m_StrIn.Substring(m_StrIn.IndexOf("=") + 1)
                                        ' Val gives 0 for text that does not start with a number.
                                        ' A timer field with a non-numeric value is stored as 0.
                                        PLC_Timer_Data(j) = Val(m_StrIn)
                                    End If
                                Next
                                ' The counter fields follow the timer fields directly. There is no
                                ' marker between sections, so a missing timer field shifts every
                                ' counter value by one.
                                For j = 0 To PLC_Counter_Data.Length - 1
                                    Input(ID1, m_StrIn)
                                    If m_StrIn.IndexOf("=") = -1 Then
                                        m_StrIn = m_StrIn
                                    Else
                                        m_StrIn = m_StrIn.Substring(m_StrIn.IndexOf("=") + 1)
                                        PLC_Counter_Data(j) = Val(m_StrIn)
                                    End If
                                Next

                                ' The function fields follow the counters. A label slot keeps its
                                ' text in Config_string, and every other slot gets the Val of its
                                ' field.
                                For j = 0 To PLC_Function_Data.Length - 1
                                    Input(ID1, m_StrIn)
                                    If m_StrIn.IndexOf("=") = -1 Then
                                        m_StrIn = m_StrIn
                                    Else
                                        m_StrIn = m_StrIn.Substring(m_StrIn.IndexOf("=") + 1)
                                        ' Every thirtieth slot from 10 holds a function's display
                                        ' label instead of a number. Function n sits at j = 10 +
                                        ' 30*(n-1), so function 2 is at j 40. The matching
                                        ' PLC_Function_Data entries are left unchanged.
                                        Select Case j
                                            Case 10
                                                With Config_string
                                                    .函数1显示字符串 = m_StrIn
                                                End With
                                            Case 40
                                                With Config_string
                                                    .函数2显示字符串 = m_StrIn
                                                End With
                                            Case 70
                                                With Config_string
                                                    .函数3显示字符串 = m_StrIn
                                                End With
                                            Case 100
                                                With Config_string
                                                    .函数4显示字符串 = m_StrIn
                                                End With
                                            Case 130
                                                With Config_string
                                                    .函数5显示字符串 = m_StrIn
                                                End With
                                            Case 160
                                                With Config_string
                                                    .函数6显示字符串 = m_StrIn
                                                End With
                                            Case 190
                                                With Config_string
                                                    .函数7显示字符串 = m_StrIn
                                                End With
                                            Case 220
                                                With Config_string
                                                    .函数8显示字符串 = m_StrIn
                                                End With
                                            Case 250
                                                With Config_string
                                                    .函数9显示字符串 = m_StrIn
                                                End With
                                            Case 280
                                                With Config_string
                                                    .函数10显示字符串 = m_StrIn
                                                End With
                                            Case 310
                                                With Config_string
                                                    .函数11显示字符串 = m_StrIn
                                                End With
                                            Case 340
                                                With Config_string
                                                    .函数12显示字符串 = m_StrIn
                                                End With
                                            Case 370
                                                With Config_string
                                                    .函数13显示字符串 = m_StrIn
                                                End With
                                            Case 400
                                                With Config_string
                                                    .函数14显示字符串 = m_StrIn
                                                End With
                                            Case 430
                                                With Config_string
                                                    .函数15显示字符串 = m_StrIn
                                                End With
                                            Case 460
                                                With Config_string
                                                    .函数16显示字符串 = m_StrIn
                                                End With
                                            Case 490
                                                With Config_string
                                                    .函数17显示字符串 = m_StrIn
                                                End With
                                            Case 520
                                                With Config_string
                                                    .函数18显示字符串 = m_StrIn
                                                End With
                                            Case 550
                                                With Config_string
                                                    .函数19显示字符串 = m_StrIn
                                                End With
                                            Case 580
                                                With Config_string
                                                    .函数20显示字符串 = m_StrIn
                                                End With
                                            Case Else
                                                ' For example j = 11, right after the first label
                                                ' slot, stores the Val of its field in
                                                ' PLC_Function_Data(11).
                                                PLC_Function_Data(j) = Val(m_StrIn)
                                        End Select
                                    End If
                                Next
                                ' The count field must follow the last function field directly.
                                Input(ID1, m_StrIn)
                                ' With no "=" IndexOf returns -1, so the whole field is kept and
                                ' passed to Val.
                                m_StrIn = m_StrIn.Substring(m_StrIn.IndexOf("=") + 1)
                                ' For example "Count=3" gives 3, and the next 48 fields are read
                                ' as logic bytes.
                                PLC_Count = Val(m_StrIn)
                                ' A count of zero or less ends reading, so nothing after the PLC
                                ' counts is loaded.
                                If PLC_Count <= 0 Then Exit While
                                ' Each logic row is sixteen bytes. A count of 3 reads 48 fields,
                                ' and row 2, byte 5 comes from t_plc_data(37). A Val result
                                ' outside 0 to 255 throws OverflowException on the Byte store, and
                                ' this branch has no Try around it.
                                Dim t_plc_data(PLC_Count * 16 - 1) As Byte
                                ' A field without "=" leaves its byte at 0, since the new array
                                ' starts zero-filled.
                                For j = 0 To PLC_Count * 16 - 1
                                    Input(ID1, m_StrIn)
                                    If m_StrIn.IndexOf("=") = -1 Then
                                        m_StrIn = m_StrIn
                                    Else
                                        m_StrIn = m_StrIn.Substring(m_StrIn.IndexOf("=") + 1)
                                        ' Val returns a Double, and converting it to Byte rounds
                                        ' it. For example "12" gives 12.
                                        t_plc_data(j) = Val(m_StrIn)
                                    End If
                                Next
                                Dim i As Integer, k As UInt16
                                ' PLC_Logic_Data must have at least PLC_Count rows of 16 columns.
                                For i = 0 To PLC_Count - 1
                                    For k = 0 To 16 - 1
                                        ' For example i = 2 and k = 3 copies t_plc_data(35).
                                        PLC_Logic_Data(i, k) = t_plc_data(i * 16 + k)
                                    Next
                                Next
                                ' The PLC block ends reading, so fields after the logic rows are
                                ' never read.
                                Exit While
                            End If

                            ' Only fields holding "=" are counted here, and the first IDLeng + 1
                            ' of them are skipped. With a version line IDLeng is 1, so the version
                            ' and model fields are skipped and the third counted field goes to
                            ' index 0.
                            If nIderror > IDLeng Then
                                ' Files below version 2.0 carry no labels, so sIDname stays empty
                                ' and every label slot below is cleared.
                                If oversion.CompareTo(New Version("2.0")) >= 0 Then
                                    ' The label text is the field after its "=". It is kept as
                                    ' text here, and only the Select below decides whether it goes
                                    ' into a label.
                                    sIDname = m_StrIn
                                Else
                                    sIDname = ""
                                End If
                                ' shp is reset before each stored field, so a label case affects
                                ' only the field it matches.
                                shp = 0
                                If oversion.CompareTo(New Version("2.0")) = 0 And nBlock = &H115 Then
                                    nBlock = &H115
                                End If
                                ' The case values are IndataConfig indexes, and a match marks the
                                ' field at that index as a label. The cases are not in numeric
                                ' order, which is fine because each value is matched on its own.
                                Select Case nBlock
                                    Case &H136
                                        Config_string.传感器1字符串 = sIDname
                                        ' Every case in this first group sets shp to 9. Under
                                        ' version 2.0 or later, each of these labels uses ten
                                        ' indexes and stores no number.
                                        shp = 9
                                    Case &H169
                                        Config_string.传感器2字符串 = sIDname
                                        shp = 9
                                    Case &H194
                                        Config_string.传感器3字符串 = sIDname
                                        shp = 9
                                    Case &H1C3
                                        Config_string.传感器4字符串 = sIDname
                                        shp = 9
                                    Case &H1EE
                                        Config_string.传感器5字符串 = sIDname
                                        shp = 9
                                    Case &H1FD
                                        Config_string.开关量输入口1显示字符串 = sIDname
                                        shp = 9
                                    Case &H20C
                                        Config_string.开关量输入口2显示字符串 = sIDname
                                        shp = 9
                                    Case &H21B
                                        Config_string.开关量输入口3显示字符串 = sIDname
                                        shp = 9
                                    Case &H22A
                                        Config_string.开关量输入口4显示字符串 = sIDname
                                        shp = 9
                                    Case &H239
                                        Config_string.开关量输入口5显示字符串 = sIDname
                                        shp = 9
                                    Case &H248
                                        Config_string.开关量输入口6显示字符串 = sIDname
                                        shp = 9
                                    Case &H257
                                        Config_string.开关量输入口7显示字符串 = sIDname
                                        shp = 9
                                    Case &H266
                                        Config_string.开关量输入口8显示字符串 = sIDname
                                        shp = 9
                                    Case &H275
                                        Config_string.开关量输入口9显示字符串 = sIDname
                                        shp = 9
                                    Case &H284
                                        Config_string.开关量输入口10显示字符串 = sIDname
                                        shp = 9
                                    Case &H293
                                        Config_string.开关量输入口11显示字符串 = sIDname
                                        shp = 9
                                    Case &H2A2
                                        Config_string.开关量输入口12显示字符串 = sIDname
                                        shp = 9
                                    Case &H658
                                        ' A label read as 8224 is stored as an empty label. The
                                        ' same rule holds for every case that follows.
                                        If sIDname = "8224" Then sIDname = ""
                                        ' From this case on shp stays 0. Under version 2.0 or
                                        ' later, the Val of the label text is also written at this
                                        ' index, and the next field goes to the very next index.
                                        Config_string.扩展AIN24模块1可编程传感器15显示字符串 = sIDname
                                    Case &H683
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器16显示字符串 = sIDname
                                    Case &H6AE
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器17显示字符串 = sIDname
                                    Case &H6D9
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器18显示字符串 = sIDname
                                    Case &H704
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器19显示字符串 = sIDname
                                    Case &H72F
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器20显示字符串 = sIDname
                                    Case &H75A
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器21显示字符串 = sIDname
                                    Case &H785
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器22显示字符串 = sIDname
                                    Case &H7B0
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器23显示字符串 = sIDname
                                    Case &H7DB
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块1可编程传感器24显示字符串 = sIDname
                                        '====================================
                                    Case &H80E
                                        ' The second group of these sensor labels uses the same
                                        ' spacing as the first group above, and the same
                                        ' empty-label rule.
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器15显示字符串 = sIDname
                                    Case &H839
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器16显示字符串 = sIDname
                                    Case &H864
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器17显示字符串 = sIDname
                                    Case &H88F
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器18显示字符串 = sIDname
                                    Case &H8BA
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器19显示字符串 = sIDname
                                    Case &H8E5
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器20显示字符串 = sIDname
                                    Case &H910
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器21显示字符串 = sIDname
                                    Case &H93B
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器22显示字符串 = sIDname
                                    Case &H966
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器23显示字符串 = sIDname
                                    Case &H991
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN24模块2可编程传感器24显示字符串 = sIDname
                                    Case &H522
                                        If sIDname = "8224" Then sIDname = ""
                                        ' These labels also leave shp at 0, so each one uses one
                                        ' index only.
                                        Config_string.扩展输入口1显示字符串 = sIDname
                                    Case &H531
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口2显示字符串 = sIDname
                                    Case &H540
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口3显示字符串 = sIDname
                                    Case &H54F
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口4显示字符串 = sIDname
                                    Case &H55E
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口5显示字符串 = sIDname
                                    Case &H56D
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口6显示字符串 = sIDname
                                    Case &H57C
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口7显示字符串 = sIDname
                                    Case &H58B
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口8显示字符串 = sIDname
                                    Case &H59A
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口9显示字符串 = sIDname
                                    Case &H5A9
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口10显示字符串 = sIDname
                                    Case &H5B8
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口11显示字符串 = sIDname
                                    Case &H5C7
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口12显示字符串 = sIDname
                                    Case &H5D6
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口13显示字符串 = sIDname
                                    Case &H5E5
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口14显示字符串 = sIDname
                                    Case &H5F4
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口15显示字符串 = sIDname
                                    Case &H603
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展输入口16显示字符串 = sIDname
                                    Case &HB1B
                                        If sIDname = "8224" Then sIDname = ""
                                        ' Consecutive cases in this group are ten indexes apart,
                                        ' for example &HB1B then &HB25. Since shp stays 0, the
                                        ' fields in between are stored as numbers.
                                        Config_string.扩展AIN8模块可编程传感器1显示字符串 = sIDname
                                    Case &HB25
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN8模块可编程传感器2显示字符串 = sIDname
                                    Case &HB2F
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN8模块可编程传感器3显示字符串 = sIDname
                                    Case &HB39
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN8模块可编程传感器4显示字符串 = sIDname
                                    Case &HB43
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN8模块可编程传感器5显示字符串 = sIDname
                                    Case &HB4D
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN8模块可编程传感器6显示字符串 = sIDname
                                    Case &HB57
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN8模块可编程传感器7显示字符串 = sIDname
                                    Case &HB61
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.扩展AIN8模块可编程传感器8显示字符串 = sIDname
                                    Case &HB8E
                                        If sIDname = "8224" Then sIDname = ""
                                        ' These four cases are &H2B indexes apart. Like the other
                                        ' cases after the first group, they set the label and
                                        ' leave shp at 0.
                                        Config_string.EXP_AIN8_Normal_1 = sIDname
                                    Case &HBB9
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.EXP_AIN8_Normal_2 = sIDname
                                    Case &HBE4
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.EXP_AIN8_Normal_3 = sIDname
                                    Case &HC0F
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.EXP_AIN8_Normal_4 = sIDname
                                    Case &HC3A
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.EXP_AIN8_Normal_5 = sIDname
                                    Case &HC65
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.EXP_AIN8_Normal_6 = sIDname
                                    Case &HC90
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.EXP_AIN8_Normal_7 = sIDname
                                    Case &HCBB
                                        If sIDname = "8224" Then sIDname = ""
                                        Config_string.EXP_AIN8_Normal_8 = sIDname
                                End Select
                                ' From version 2.0 a label slot sets shp to 9, so the index moves
                                ' ten slots in all and no value is stored for those slots. For
                                ' example, a label at &H136 puts the next value at &H140. Labels
                                ' that leave shp at 0 still store their Val at their own index.
                                If oversion.CompareTo(New Version("2.0")) >= 0 Then
                                    ' For a label in the first group with version 2.0 or later,
                                    ' nBlock moves nine here and one more below. For example &H136
                                    ' becomes &H13F and then &H140.
                                    nBlock += shp
                                    If shp = 0 Then
                                        ' Only a field that was not a shp label is stored. For
                                        ' example a field "X=25" at index 5 stores 25 at
                                        ' IndataConfig(5), and the next field goes to 6.
                                        IndataConfig(nBlock) = Val(m_StrIn)
                                    End If
                                Else
                                    ' Before version 2.0 every field is stored raw at the next
                                    ' index and shp is never added, so a label field takes one
                                    ' slot only. Its label was already set to empty above.
                                    IndataConfig(nBlock) = m_StrIn
                                End If
                                ' This runs for every stored field of any version. A label or
                                ' value field always moves at least one index.
                                nBlock = nBlock + 1
                            Else
                                ' The header skip counts only fields holding "=". For example with
                                ' no version field IDLeng is 0, so the model field is skipped and
                                ' the next counted field is stored at index 0.
                                nIderror = nIderror + 1
                            End If
                        End If
                    End While

                    ' The loop ends at the end of the file, at a zero or negative PLC count, or
                    ' after the logic rows. Each of these reaches this close.
                    FileClose(ID1)
                    ' This label is taken from GSM.ReadValueDes(40) after reading, not from the
                    ' file, so it replaces any value set before.
                    Config_string.GSM站点信息 = GSM.ReadValueDes(40)
                    ' ReadWriteFlag is True only while fr is turned off and on again. It is
                    ' cleared as soon as that returns.
                    ReadWriteFlag = True
                    fr.Enabled = False
                    fr.Enabled = True
                    ReadWriteFlag = False
                Else
                    ' Undo the path display made before the model check.
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False

                    MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.提示))
                    FileClose(ID1)
                End If
            Else

                '判断xml文件的第一行
                Dim xmlDoc As System.Xml.XmlDocument = New System.Xml.XmlDocument
                ' Every step of the XML path is inside this Try, including building the controller
                ' and LoadFile. Any error there ends in the same warning.
                Try

                    ' Any load, lookup or controller error ends in the same file-type warning.
                    ' This includes a missing ConName node, whose InnerText access throws.
                    xmlDoc.Load(ofd.FileName)
                    Dim ConName As System.Xml.XmlNode, sName As String
                    ' The XPath finds the first ConName element anywhere in the document. If there
                    ' is none, SelectSingleNode returns Nothing and the next line throws.
                    ConName = xmlDoc.SelectSingleNode("//ConName")
                    sName = ConName.InnerText

                    ' Each case builds the controller class for its family only when the stored
                    ' model name differs. A file for the current model reuses the existing
                    ' controller and tree.
                    Select Case sName
                        Case "HES7120-PV"
                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                ' The new controller replaces the previous one, and LoadTree
                                ' rebuilds TreeView1 from it before LoadFile fills in the values.
                                CurrentContr = New HES7120_PV.HES7120_PV(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        Case "HGM9510N", "HGM9520N"
                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        Case "HGM9410N/LT", "HGM9420N/LT"
                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        ' Both names load the HGM9530N/HMB9700 editor, and the stored model name
                        ' is always the combined one.
                        Case "HGM9530N/HMB9700", "HGM9530N"
                            ' The test uses the combined name, not sName. Opening a file with
                            ' either spelling while that model is current does not rebuild the
                            ' editor.
                            If InitValue(0) <> "HGM9530N/HMB9700" Then

                                InitValue(0) = "HGM9530N/HMB9700"

                                CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If

                        Case "HPC9800"
                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        ' Two names share one controller class. Switching between them still
                        ' rebuilds, because InitValue(0) keeps the exact name.
                        Case "HGM7110N", "HGM7120N"
                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        Case "HGM6110N/NC/CAN", "HGM6120N/NC/CAN"

                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        Case "HGM6110LT", "HGM6120LT"

                            If InitValue(0) <> sName Then
                                InitValue(0) = sName
                                CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
                                CurrentContr.LoadTree(TreeView1)
                            End If
                        Case "HGM410N", "HGM420N"
                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM400N.HGM400N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        Case "HGM1790N"
                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        ' Four spellings reach this case, but after widening only two stored names
                        ' remain.
                        Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN", "HGM4010N", "HGM4020N"

                            ' Short names are widened so both spellings give one stored model
                            ' name. Reopening either spelling then does not rebuild the editor.
                            If sName = "HGM4010N" Then sName = "HGM4010N/NC/CAN"
                            If sName = "HGM4020N" Then sName = "HGM4020N/NC/CAN"

                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        Case "HGM4100LT"

                            If InitValue(0) <> sName Then
                                InitValue(0) = sName
                                CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)
                                CurrentContr.LoadTree(TreeView1)
                            End If


                        ' Both names use the same controller class, and InitValue(0) keeps
                        ' whichever name the file gave.
                        Case "HGM7220S", "HGM7220N"

                            If InitValue(0) <> sName Then

                                InitValue(0) = sName

                                CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)

                                CurrentContr.LoadTree(TreeView1)
                            End If
                        ' The Return inside the Try still runs the Finally block. No controller or
                        ' tree is changed for an unknown name.
                        Case Else
                            MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.提示))
                            Return
                    End Select
                    ' A failed load leaves the editor switched to the file's model.
                    If CurrentContr.LoadFile(ofd.FileName) = False Then
                        MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.提示))
                        Return
                    End If

                    ' The path is shown only after a successful load. On failure the toolbar keeps
                    ' whatever path it showed before.
                    ToolStripTextBox4.Text = ofd.FileName
                    ToolStripTextBox4.Visible = True

                    ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                    ToolStripLabel4.Visible = True

                    Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion
                    ' Returning here still runs the Finally block before the method exits.
                    Return
                Catch ex As Exception
                    ' Every exception from the Try ends here, with the same warning used for an
                    ' unknown model. The exception details are not shown.
                    MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(info_Text.提示))
                    Return
                Finally
                    ' This runs on every way out of the Try, including each Return and the Catch.
                    xmlDoc = Nothing
                End Try

            End If
        End If


    End Sub

End Class
