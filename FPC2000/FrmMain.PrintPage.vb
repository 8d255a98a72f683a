' Builds the main window's printout, menu actions, navigation panel behaviour and the
' HGM9000-family navigation tree. InitValue(1) selects the language for the print header and the
' tree: 0 gives simplified Chinese text, 2 traditional Chinese, and other values English.
' InitValue(0) holds the model name, which picks the tree builder, the nodes it adds and the
' window title. Printing reads lines from the shared streamToPrint one page per PrintPage call,
' with PageNum counting pages across those calls. Panel1's visibility is driven by the splitter
' hover and the pin image through the shared TreeFix flag.
Imports System.Drawing.Printing
Imports System.IO
Imports NorleNix.Common
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler that draws one page per call from streamToPrint, continuing where the
    ''' previous call stopped reading. Each page holds two columns of printFont lines under a title
    ''' and a page number.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As System.Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim x, lines, y As Integer
        Dim halflines As Integer = 0
        Dim yPos As Single = 0
        Dim leftMargin As Single
        Dim topMargin As Single
        Dim line As String = Nothing
        ' Calculate the number of lines per page.
        x = 0
        ' Both margins are shifted 50 units up and left, so drawing starts outside the printer's
        ' margin rectangle.
        leftMargin = ev.MarginBounds.Left - 50
        topMargin = ev.MarginBounds.Top - 50
        line = Nothing
        ' Rows per column are the margin height divided by the font's line height, rounded by
        ' CInt, plus 7. Example: height 900 and line height 18 give 50 + 7 = 57 rows.
        lines = CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)) + 7

        ' Lines per page across both columns. The first half of the count fills the left column
        ' and the second half fills the right one, so 57 rows give 114 lines.
        halflines = lines * 2

        ' Incremented once per call, so the header shows the count of pages drawn since PageNum
        ' was last set.
        PageNum += 1

        ' The three branches share one layout. They differ only in header text and, for English,
        ' in the right column's offset.
        If InitValue(1) = 0 Then
            Using titleFont As New Font("Arial", 14), pageFont As New Font("Arial", 10), headFormat As New StringFormat
                ' The title sits at a fixed y of 10. The page number is placed at
                ' MarginBounds.Width - 100, which is measured from the page edge and not from the
                ' left margin.
                ev.Graphics.DrawString("HGM9XXX模块配置清单", titleFont, Brushes.Black, leftMargin, 10, headFormat)
                ev.Graphics.DrawString("第" & PageNum & "页", pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30, headFormat)
            End Using
            ' Reads at most halflines lines. A Nothing from ReadLine means the stream is exhausted
            ' and ends the page early.
            Do While x < halflines


                line = streamToPrint.ReadLine()
                If line Is Nothing Then
                    Exit Do
                End If
                ' halflines is always even, so the Double division halflines / 2 is exact and the
                ' split falls between whole rows.
                If x < halflines / 2 Then
                    ' Calculate the vertical position.
                    yPos = topMargin + (x * _
                       printFont.GetHeight(ev.Graphics))
                    ' Write the line.

                    ev.Graphics.DrawString(line, printFont, _
                       Brushes.Black, leftMargin, yPos, New StringFormat)
                Else


                    ' Subtracting the half count restarts the row index for the right column. With
                    ' 57 rows, x = 60 draws on row 3, 300 units right of the left column.
                    yPos = topMargin + ((x - halflines / 2) * _
                       printFont.GetHeight(ev.Graphics))
                    ' Write the line.
                    ev.Graphics.DrawString(line, printFont, _
                       Brushes.Black, leftMargin + 300, yPos, New StringFormat)
                End If
                ' Counts lines consumed from the stream, which equals rows drawn because the loop
                ' exits before counting a Nothing.
                x += 1

            Loop
        ElseIf InitValue(1) = 2 Then
            ' Traditional Chinese header. The column layout below matches the simplified Chinese
            ' branch.
            Using titleFont As New Font("Arial", 14), pageFont As New Font("Arial", 10), headFormat As New StringFormat
                ev.Graphics.DrawString("HGM9XXX模塊配置清單", titleFont, Brushes.Black, leftMargin, 10, headFormat)
                ev.Graphics.DrawString("第" & PageNum & "頁", pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30, headFormat)
            End Using
            Do While x < halflines


                line = streamToPrint.ReadLine()
                If line Is Nothing Then
                    Exit Do
                End If
                If x < halflines / 2 Then
                    ' Calculate the vertical position.
                    yPos = topMargin + (x * _
                       printFont.GetHeight(ev.Graphics))
                    ' Write the line.

                    ev.Graphics.DrawString(line, printFont, _
                       Brushes.Black, leftMargin, yPos, New StringFormat)
                Else


                    yPos = topMargin + ((x - halflines / 2) * _
                       printFont.GetHeight(ev.Graphics))
                    ' Write the line.
                    ev.Graphics.DrawString(line, printFont, _
                       Brushes.Black, leftMargin + 300, yPos, New StringFormat)
                End If
                x += 1

            Loop

        Else
            ' Covers every InitValue(1) other than 0 and 2, including 1.
            Using titleFont As New Font("Arial", 14), pageFont As New Font("Arial", 10), headFormat As New StringFormat
                ev.Graphics.DrawString("HGM9XXX Configuration", titleFont, Brushes.Black, leftMargin, 10, headFormat)
                ev.Graphics.DrawString("Page " & PageNum, pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30, headFormat)
            End Using
            Do While x < halflines


                line = streamToPrint.ReadLine()
                If line Is Nothing Then
                    Exit Do
                End If
                If x < halflines / 2 Then
                    ' Calculate the vertical position.
                    yPos = topMargin + (x * _
                       printFont.GetHeight(ev.Graphics))
                    ' Write the line.

                    ev.Graphics.DrawString(line, printFont, _
                       Brushes.Black, leftMargin, yPos, New StringFormat)
                Else


                    ' The English right column sits 400 units right, not 300, giving wider
                    ' left-column text more room.
                    yPos = topMargin + ((x - halflines / 2) * _
                       printFont.GetHeight(ev.Graphics))
                    ' Write the line.
                    ev.Graphics.DrawString(line, printFont, _
                       Brushes.Black, leftMargin + 400, yPos, New StringFormat)
                End If
                x += 1

            Loop
        End If
        ' Checked after drawing, so a page that consumes exactly the last line ends the job
        ' without an extra blank page.
        If Not streamToPrint.EndOfStream Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
            ' The completion message is shown from inside the final PrintPage call.
            MsgBox(Info(ParaSet.info_Text.打印完毕), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' Replaces the current MDI child fr with Frm_Translate. Clearing the tree selection leaves no
    ''' tree node shown as active.
    ''' </summary>
    Private Sub 系统工具TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统工具TToolStripMenuItem.Click
        fr.Close()
        TreeView1.SelectedNode = Nothing
        fr = Frm_Translate
        Label1.Text = 系统工具TToolStripMenuItem.Text
        ' Uses the raw model name, unlike the language handler, which drops the trailing M for
        ' FPC1000M and FPC2000M.
        Me.Text = InitValue(0) & "  V" & Application.ProductVersion

        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
        ' Embeds the form as an MDI child of this window. Without a control box and maximized, it
        ' fills the client area and has no close button of its own.
        fr.MdiParent = Me
        fr.ControlBox = False
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub


    ''' <summary>
    ''' When the address changes in IP mode, any open client is disconnected and discarded, and
    ''' OpenCom is called to reconnect. If no client exists, the change does nothing here.
    ''' </summary>
    Private Sub IpAddr1_IpAddr_ValueChange(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IpAddr1.IpAddr_ValueChange
        If NorleNix.Common.ComStyle = NorleNix.Common.ComTypeEnum.IP Then
            If NorleNix.Common.TCPClient IsNot Nothing Then
                NorleNix.Common.TCPClient.DisConnect()
                NorleNix.Common.TCPClient = Nothing
                OpenCom()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles both traditional Chinese menu items, so the check marks of both menu sets are
    ''' updated together.
    ''' </summary>
    Private Sub 繁体中文ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 繁体中文ToolStripMenuItem1.Click, 繁体中文ToolStripMenuItem.Click

        Try
            英文ToolStripMenuItem.Checked = False
            中文ToolStripMenuItem.Checked = False
            繁体中文ToolStripMenuItem.Checked = True
            英文EnglishToolStripMenuItem.Checked = False
            简体中文ToolStripMenuItem.Checked = False
            繁体中文ToolStripMenuItem1.Checked = True

            ' The value 2 is what pd_PrintPage and the tree builders test for traditional Chinese
            ' text.
            InitValue(1) = 2
            NorleNix.Common.Language = NorleNix.Common._Language.Chinese_TW
            ' The two address boxes are copied before changeLanguage relabels the form and are
            ' written back afterwards.
            ModAddr1 = ShowModAddr.Text
            ModAddr = MainModAddr.Text
            changeLanguage("zh-TW", Me)
            ' For FPC1000M and FPC2000M the title drops the trailing M. Other model names appear
            ' unchanged.
            If InitValue(0) = "FPC1000M" Then
                Me.Text = "FPC1000" & "  V" & Application.ProductVersion
            ElseIf InitValue(0) = "FPC2000M" Then
                Me.Text = "FPC2000" & "  V" & Application.ProductVersion
            Else
                Me.Text = InitValue(0) & "  V" & Application.ProductVersion
            End If
            CurrentContr.LoadTree(TreeView1)
            ShowModAddr.Text = ModAddr1
            MainModAddr.Text = ModAddr
            ComCheck()
            ' Return inside Try still runs the Finally block, so repositioning and name setup
            ' happen on success and on error.
            Return
        Catch ex As Exception
            MsgBox(ex.Message)
            Return
        Finally
            ' Runs on both paths, after any error message has been shown.
            AdjustIPAddrPosition()
            Init_StrName()
        End Try
    End Sub
    ''' <summary>
    ''' Draws a "&lt;" arrow when SplitState is True and "&gt;" otherwise. The arrow is offset 8
    ''' left and 20 up from the splitter's centre.
    ''' </summary>
    Private Sub DrawSplit()
        Dim gs As Graphics
        ' CreateGraphics paints outside the Paint cycle, so the arrow lasts only until the
        ' splitter next repaints.
        gs = Splitter1.CreateGraphics
        Dim MyFont As New Font("宋体", 14)
        Dim MyBrush As New SolidBrush(Color.Black)
        ' Clearing to the splitter's own colour erases the previous arrow before the new one is
        ' drawn.
        gs.Clear(Splitter1.BackColor)
        If SplitState Then
            gs.DrawString("<", MyFont, MyBrush, Splitter1.Width / 2 - 8, Splitter1.Height / 2 - 20)
        Else
            gs.DrawString(">", MyFont, MyBrush, Splitter1.Width / 2 - 8, Splitter1.Height / 2 - 20)
        End If
        gs.Dispose()
        MyFont.Dispose()
        MyBrush.Dispose()
    End Sub

    Private Sub Splitter1_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter1.MouseCaptureChanged
    End Sub

    Private Sub Splitter1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Splitter1.MouseMove

    End Sub

    Private Sub Splitter1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Splitter1.MouseUp

    End Sub

    Private Sub Splitter1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Splitter1.Paint

    End Sub

    Private Sub FrmMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
    End Sub

    Private Sub FrmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    ''' <summary>
    ''' Only when the tree is not pinned does each mouse entry flip Panel1. Entering twice therefore
    ''' shows and then hides it.
    ''' </summary>
    Private Sub Splitter1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter1.MouseEnter
        If TreeFix = False Then

            If Panel1.Visible = False Then
                Panel1.Visible = True
            Else
                Panel1.Visible = False
            End If
        End If

    End Sub


    ''' <summary>
    ''' Keeps the pin image at the splitter's top-left corner as the splitter moves.
    ''' </summary>
    Private Sub Splitter1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter1.LocationChanged
        PictureBox1.Location = New Point(Splitter1.Location.X, Splitter1.Location.Y)
    End Sub

    ''' <summary>
    ''' Toggles the pin. Pinning shows Panel1 and stops splitter hovers from hiding it, while
    ''' unpinning hides Panel1 at once. The image changes to match each state.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        If TreeFix = True Then
            TreeFix = False
            Panel1.Visible = False
            PictureBox1.Image = My.Resources.unfix
        Else
            TreeFix = True
            Panel1.Visible = True
            PictureBox1.Image = My.Resources.fix
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Hover highlight with alpha 230. The leave handler restores an opaque colour.
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(230, 220, 210, 255)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(255, 215, 228, 242)

    End Sub

    Public Sub Display_MenuTypeName(ByVal tsmstring As String)
    End Sub

    ''' <summary>
    ''' After OK, only FPC1000M, FPC1000T and FPC1000D get a fresh controller. Cancel and other
    ''' models do nothing.
    ''' </summary>
    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)

        Select Case MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(ParaSet.info_Text.警告))

            Case MsgBoxResult.Ok
                Select Case InitValue(0)

                    Case "FPC1000M", "FPC1000T", "FPC1000D"
                        With ToolStripTextBox4
                            .Text = ""
                            .Visible = False
                        End With
                        ToolStripLabel4.Visible = False

                        ' The current child form is closed before the controller is replaced, so
                        ' no child stays open from the old controller.
                        NorleNix.Common.fr.Close()
                        ' The new controller receives the model name and True, and the tree is
                        ' then rebuilt from it.
                        CurrentContr = New FPC1000M_D.FPC1000M_D(InitValue(0), True)

                        CurrentContr.LoadTree(TreeView1)

                        系统工具TToolStripMenuItem.Visible = True

                End Select
        End Select
    End Sub

    Private Sub 打开dat文件ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 打开dat文件ToolStripMenuItem.Click

        ' Starts ReadLog.exe from the application folder, passing the language value InitValue(1)
        ' as its argument.
        System.Diagnostics.Process.Start(IO.Path.Combine(Application.StartupPath, "ReadLog.exe"), InitValue(1))

    End Sub
    'MODBUS协议的1P2Pnode的添加方式
    Public Sub TreeLanguage()

        ' Chooses the tree builder by model name. An unmatched name leaves the tree untouched.
        Select Case InitValue(0)
            Case "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9410", "HGM9420"
                HGM9000_Basic()
            Case "HGM9510", "HGM9520"
                HGM9000_9510_20()
            Case "HGM9610", "HGM9620"
                HGM9000_9610_20()
            Case "HGM9560"
                HGM9000_9560()
            Case "HGM9580"
                HGM9000_9580()
            Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                HGM9000_9300MPU()
            Case "HGM9120"
                HGM9000_9120()
            Case "HGM9530", "HGM9540"
                HGM9000_9530_40()
        End Select

    End Sub
    ''' <summary>
    ''' Rebuilds the three root nodes for the basic HGM9000 models in the language given by
    ''' InitValue(1). Keyed children let later steps find a node by key and add its sub-items. For a
    ''' language value other than 0, 1 or 2, the tree is not cleared and only EndUpdate runs.
    ''' </summary>
    Public Sub HGM9000_Basic()

        If InitValue(1) = 0 Then
            ' The tree is cleared first so the root indexes 0, 1 and 2 used below are the nodes
            ' added here.
            TreeView1.Nodes.Clear()
            ' Suspends redrawing until EndUpdate at the end of the method, so the tree repaints
            ' once.
            TreeView1.BeginUpdate()
            TreeView1.Nodes.Add("模块配置")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模块设置")
                ' Among the models dispatched here, only HGM9220, HGM9320 and HGM9420 end in "20".
                ' This matches the explicit list that adds the Mains children.
                If InitValue(0).EndsWith("20") Then
                    .Add("Mains", "市电设置")
                End If
                .Add("Timer", "定时器设置")
                .Add("Engine", "发动机设置")
                .Add("Gen", "发电机设置")
                .Add("Load", "负载设置")
                .Add("Switch", "开关设置")
                .Add("Sensor", "模拟传感器设置")
                .Add("Input", "开关量输入口设置")
                .Add("Output", "继电器输出口设置")
                .Add("Scheduled Run", "定时开机设置")
                .Add("Scheduled Not Run", "定时不开机设置")
                .Add("Maintenance", "维护设置")
                ' GSM settings appear only for the 93xx and 94xx models.
                If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                    .Add("GSM", "GSM设置")
                End If

                .Add("Alternative", "选择性配置")
            End With
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
                ' Nodes("Mains") finds the child by key. It is only reached for models that got
                ' the keyed Mains node above.
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市电选项")
                    .Add("市电电压")
                    .Add("市电频率")
                End With
            End If


            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("发动机选项")
                .Add("发动机电池电压")
                .Add("转速设置")

            End With

            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("发电机选项")
                .Add("发电机电压")

                .Add("发电机频率")

            End With

            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("温度传感器")

                .Add("压力传感器")

                .Add("燃油位传感器")
                .Add("可编程传感器1")
                .Add("可编程传感器2")

            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("继电器输出口设置")
                .Add("自定义时间段输出1")
                .Add("自定义时间段输出2")
                .Add("自定义时间段输出3")
                .Add("自定义时间段输出4")
                .Add("自定义时间段输出5")
                .Add("自定义时间段输出6")
                .Add("自定义组合输出1-2")
                .Add("自定义组合输出3-4")
                .Add("自定义组合输出5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            ' Root nodes are addressed by position, so the order of these Add calls fixes which
            ' index is monitoring and which is calibration.
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("远程控制")
                .Add("发电机组状态")
                .Add("数据显示")
                .Add("历史记录及模块信息")
            End With
            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The extra calibration child appears only when the shared PNodeIndex and ChildIndex
            ' are 2 and 1 at build time. Rebuilding with other values drops it.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If

        ElseIf InitValue(1) = 2 Then
            TreeView1.Nodes.Clear()
            TreeView1.BeginUpdate()
            ' Traditional Chinese mirror of the branch above, with the same keys, conditions and
            ' node order.
            TreeView1.Nodes.Add("模塊配置")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "模塊設置")
                If InitValue(0).EndsWith("20") Then
                    .Add("Mains", "市電設置")
                End If
                .Add("Timer", "定時器設置")
                .Add("Engine", "發動機設置")
                .Add("Gen", "發電機設置")
                .Add("Load", "負載設置")
                .Add("Switch", "開關設置")
                .Add("Sensor", "模擬傳感器設置")
                .Add("Input", "開關量輸入口設置")
                .Add("Output", "繼電器輸出口設置")
                .Add("Scheduled Run", "定時開機設置")
                .Add("Scheduled Not Run", "定時不開機設置")
                .Add("Maintenance", "維護設置")
                If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                    .Add("GSM", "GSM設置")
                End If

                .Add("Alternative", "選擇性配置")
            End With
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("市電選項")
                    .Add("市電電壓")
                    .Add("市電頻率")
                End With
            End If


            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("發動機選項")
                .Add("發動機電池電壓")
                .Add("轉速設置")

            End With

            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("發電機選項")
                .Add("發電機電壓")

                .Add("發電機頻率")

            End With

            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("溫度傳感器")

                .Add("壓力傳感器")

                .Add("燃油位傳感器")
                .Add("可編程傳感器1")
                .Add("可編程傳感器2")

            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("繼電器輸出口設置")
                .Add("自定義時間段輸出1")
                .Add("自定義時間段輸出2")
                .Add("自定義時間段輸出3")
                .Add("自定義時間段輸出4")
                .Add("自定義時間段輸出5")
                .Add("自定義時間段輸出6")
                .Add("自定義組合輸出1-2")
                .Add("自定義組合輸出3-4")
                .Add("自定義組合輸出5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Alternative").Nodes
                .Add("配置1")
                .Add("配置2")
                .Add("配置3")
            End With

            TreeView1.Nodes.Add("模塊監控")
            With TreeView1.Nodes(1).Nodes
                .Add("遠程控制")
                .Add("發電機組狀態")
                .Add("數據顯示")
                .Add("歷史記錄及模塊信息")
            End With
            TreeView1.Nodes.Add("模塊校準")
            TreeView1.Nodes(2).Nodes.Add("日期/時間及累計數據")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("數據校準")
            End If
        ElseIf InitValue(1) = 1 Then
            ' English branch. Mains is chosen by explicit model names rather than by the "20"
            ' suffix.
            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Module")
            With TreeView1.Nodes(0).Nodes
                .Add("Module", "Module Settings")
                If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
                    .Add("Mains", "Mains")
                End If
                .Add("Timer", "Timers")
                .Add("Engine", "Engine")
                .Add("Gen", "Generator")
                .Add("Load", "Load")
                .Add("Switch", "Switch")
                .Add("Sensor", "Sensor")
                .Add("Input", "Digital Inputs")
                .Add("Output", "Relay Outputs")
                .Add("Scheduled Run", "Scheduled Run")
                .Add("Scheduled Not Run", "Scheduled Not Run")
                .Add("Maintenance", "Maintenance")
                If InitValue(0) = "HGM9310" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9410" Or InitValue(0) = "HGM9420" Then
                    .Add("GSM", "GSM")
                End If

                ' The English key is "Alternative Config" rather than "Alternative", and the
                ' lookup below must use the same key.
                .Add("Alternative Config", "Alternative Config")
            End With
            If InitValue(0) = "HGM9220" Or InitValue(0) = "HGM9320" Or InitValue(0) = "HGM9420" Then
                With TreeView1.Nodes(0).Nodes("Mains").Nodes
                    .Add("Mains Options")
                    .Add("Mains Voltage")
                    .Add("Mains Frequency")
                End With
            End If

            With TreeView1.Nodes(0).Nodes("Engine").Nodes
                .Add("Engine Options")
                .Add("Engine Battery Voltage")
                .Add("Speed Settings")

            End With

            With TreeView1.Nodes(0).Nodes("Gen").Nodes
                .Add("Gen Options")
                .Add("Gen Voltage")
                .Add("Gen Frequency")

            End With
            With TreeView1.Nodes(0).Nodes("Sensor").Nodes
                .Add("Temperature Sensor")
                .Add("Pressure Sensor")
                .Add("Fuel Level Sensor")
                .Add("Flexible Sensor 1")
                .Add("Flexible Sensor 2")
            End With

            With TreeView1.Nodes(0).Nodes("Output").Nodes
                .Add("Relay Outputs")
                .Add("User Defined Period 1")
                .Add("User Defined Period 2")
                .Add("User Defined Period 3")
                .Add("User Defined Period 4")
                .Add("User Defined Period 5")
                .Add("User Defined Period 6")
                .Add("User Defined Combined 1-2")
                .Add("User Defined Combined 3-4")
                .Add("User Defined Combined 5-6")
            End With

            With TreeView1.Nodes(0).Nodes("Alternative Config").Nodes
                .Add("Configuration 1")
                .Add("Configuration 2")
                .Add("Configuration 3")
            End With



            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("Remote Control")
                .Add("Generator Status")
                .Add("Data Display")
                .Add("Event Log and Module Info")
            End With


            TreeView1.Nodes.Add("Module Calibrate")
            TreeView1.Nodes(2).Nodes.Add("Date/Time and Accumulation")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
            End If

        End If

        ' Runs for every language branch and releases the redraw suspension started in the Chinese
        ' branches.
        TreeView1.EndUpdate()
    End Sub



End Class
