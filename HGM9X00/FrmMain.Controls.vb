' Prints the configuration list as two columns of lines per page, with a heading and page number
' in simplified Chinese, traditional Chinese or English. It also handles several menu, splitter
' and toolbar events of the main MDI form. InitValue(0) holds the controller model name and picks
' the branch in most handlers; InitValue(1) holds the language code (0 simplified, 2 traditional,
' anything else English), which printing, the language switch and the log reader all read. The
' current MDI child is kept in fr, or in NorleNix.Common.fr for other controller families, and
' each handler closes the old child before showing another. pd_PrintPage reads from the shared
' streamToPrint and only ever adds to PageNum, so both must be ready before a print job starts.
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    '定义打印所用的字体
    '定义打印中需要的文件流，它与所要操作的文本文件相关

    '记录页面数

    '处理要打印的文本文件的页面信息
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs)

        ' Number of lines drawn on this page so far; the first half of lpp lines goes in the left
        ' column and the rest in the right column.
        Dim count As Integer = 0 '累计行数
        Dim line As String '当前行
        ' Y coordinate of the line being drawn.
        Dim countfinsh As Single = 0 '累计高度
        Dim lpp As Integer '一页的总行数
        Dim leftmargin As Single '左边界
        Dim topmargin As Single  '顶部边界
        Dim titleFont As New Font("Arial", 14)
        Dim pageFont As New Font("Arial", 10)

        ' lpp is computed below from the printable height and the print font.
        lpp = 0

        '边界
        leftmargin = ev.MarginBounds.Left - 50
        ' Both origins sit 50 units left of and above the margin box, so text starts outside the
        ' printer's default margins.
        topmargin = ev.MarginBounds.Top - 50

        line = Nothing

        'ev.MarginBounds.Height: 中文字体16比较合适/28   英文数字字体10比较合适/25
        lpp = ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)  '求出一页共可以输出的行数
        ' Seven extra rows per column go past the margin height, e.g. 56 becomes 63.
        lpp = lpp + 7
        ' Doubled to cover both columns, e.g. 63 becomes 126 lines per page. The result is always
        ' even, so lpp / 2 splits it exactly.
        lpp = lpp * 2

        '打印页码加1
        PageNum = PageNum + 1

        '中文打印
        If InitValue(1) = 0 Then
            ' Title and page number use fixed Y positions (10 and 30) whatever the margins are.
            ' The page number is placed 100 units left of the margin width.
            ev.Graphics.DrawString("HGM9XXX模块配置清单", titleFont, Brushes.Black, leftmargin, 10)
            ev.Graphics.DrawString("第" & PageNum & "页", pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30)

            ' Each pass consumes one line of the shared stream, so the next page carries on from
            ' where this one stopped.
            While count < lpp
                line = streamToPrint.ReadLine() '读取流中的一行数据
                If line Is Nothing Then
                    Exit While '如果已到末尾，则退出打印
                End If

                '第一列打印
                If count < (lpp / 2) Then
                    ' Left column: row index equals count, e.g. count 5 is drawn at topmargin + 5
                    ' line heights.
                    countfinsh = topmargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, leftmargin, countfinsh)

                Else
                    '第二列打印
                    countfinsh = topmargin + ((count - (lpp / 2)) * printFont.GetHeight(ev.Graphics))
                    ' Right column, offset 300 units: the row restarts at 0, e.g. with lpp 126,
                    ' count 63 becomes row 0.
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, leftmargin + 300, countfinsh)
                End If
                ' The counter advances only after a line was actually read and drawn.
                count = count + 1

            End While

            '繁体中文打印
        ElseIf InitValue(1) = 2 Then
            ' Traditional Chinese uses the same layout as simplified Chinese; only the heading
            ' text differs.
            ev.Graphics.DrawString("HGM9XXX模塊配置清單", titleFont, Brushes.Black, leftmargin, 10)
            ev.Graphics.DrawString("第" & PageNum & "頁", pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30)
            While count < lpp
                line = streamToPrint.ReadLine() '读取流中的一行数据
                If line Is Nothing Then
                    Exit While '如果已到末尾，则退出打印
                End If

                '第一列打印
                If count < (lpp / 2) Then
                    countfinsh = topmargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, leftmargin, countfinsh)

                Else
                    '第二列打印
                    countfinsh = topmargin + ((count - (lpp / 2)) * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, leftmargin + 300, countfinsh)
                End If
                count = count + 1
            End While
        Else
            '英文打印
            ev.Graphics.DrawString("HGM9XXX Configuration", titleFont, Brushes.Black, leftmargin, 10)
            ' The English heading is drawn at the same positions as the Chinese ones.
            ev.Graphics.DrawString("Page " & PageNum, pageFont, Brushes.Black, ev.MarginBounds.Width - 100, 30)
            While count < lpp
                line = streamToPrint.ReadLine() '读取流中的一行数据
                If line Is Nothing Then
                    Exit While '如果已到末尾，则退出打印
                End If

                '第一列打印
                If count < (lpp / 2) Then
                    countfinsh = topmargin + (count * printFont.GetHeight(ev.Graphics))
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, leftmargin, countfinsh)

                Else
                    '第二列打印
                    countfinsh = topmargin + ((count - (lpp / 2)) * printFont.GetHeight(ev.Graphics))
                    ' The English right column sits 400 units from the left instead of 300.
                    ev.Graphics.DrawString(line, printFont, Brushes.Black, leftmargin + 400, countfinsh)
                End If
                count = count + 1
            End While
        End If
        ' Only the per-page fonts are released here; printFont is shared by every page and stays
        ' alive.
        titleFont.Dispose()
        pageFont.Dispose()

        ' More pages are requested while unread text remains. If the stream ends exactly when the
        ' page fills, no blank page follows, and the completion message appears once, after the
        ' last page.
        If Not (streamToPrint.EndOfStream) Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False

            MsgBox(Info(info_Text.打印完毕), MsgBoxStyle.Information, Info(info_Text.提示))
        End If

    End Sub

    ''' <summary>
    ''' Shows the translation form that matches the model's family as the single maximized MDI
    ''' child.
    ''' </summary>
    Private Sub 系统工具TToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 系统工具TToolStripMenuItem.Click
        ' The current child form is closed before the translation form is assigned to fr, so
        ' only one MDI child is shown (the other families' pages are NorleNix.Common.fr).
        fr.Close()
        NorleNix.Common.fr.Close()
        ' Clearing the selection removes the tree highlight while the tool page is shown.
        TreeView1.SelectedNode = Nothing  '//去蓝色背景色
        ' Models in the 7100, 7200, 9400 and HES7120-PV families each use their own translation
        ' form. Every other model falls back to the project's default Frm_Translate instance.
        If InitValue(0) = "HGM7110N" Or (InitValue(0) = "HGM7120N") Or InitValue(0) = "HGM7100" Then
            fr = New HGM7100N.Frm_Translate
        ElseIf InitValue(0) = "HGM7220S" Or InitValue(0) = "HGM7220N" Then
            fr = New HGM7200N.Frm_Translate
        ElseIf InitValue(0) = "HGM9410N/LT" Or InitValue(0) = "HGM9420N/LT" Then
            fr = New HGM9400N.Frm_Translate
        ElseIf InitValue(0) = "HES7120-PV" Then
            fr = New HES7120_PV.Frm_Translate
        Else
            fr = Frm_Translate
        End If

        Label1.Text = 系统工具TToolStripMenuItem.Text
        ' The window title is rebuilt from the model name and the application version.
        Text = "iGMP6-" & InitValue(0) & "  " & "V" & Application.ProductVersion

        '设置子窗口自动调整,如果不设置，会出现闪烁
        fr.AutoScroll = True
        fr.AutoSize = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink

        ' The child is embedded in this form with no control box and fills the client area.
        fr.MdiParent = Me
        fr.ControlBox = False

        fr.WindowState = FormWindowState.Maximized

        fr.Show()

    End Sub

    ''' <summary>
    ''' A new IP address only matters in TCP client mode with a live client. That client is
    ''' disconnected, dropped and reopened through Common.OpenCom; if no client exists, nothing
    ''' reconnects.
    ''' </summary>
    Private Sub IpAddr1_IpAddr_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles IpAddr1.IpAddr_ValueChange
        If NorleNix.Common.ComStyle = NorleNix.Common.ComType.TcpClient Then
            If Not (NorleNix.Common.TCPClient Is Nothing) Then
                NorleNix.Common.TCPClient.DisConnect()
                NorleNix.Common.TCPClient = Nothing
                Common.OpenCom()
            End If
        Else
            '不用理睬
        End If
    End Sub

    ''' <summary>
    ''' Handles both traditional Chinese menu items and keeps the check marks of the two language
    ''' menus in step.
    ''' </summary>
    Private Sub 繁体中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 繁体中文ToolStripMenuItem.Click, 繁体中文ToolStripMenuItem1.Click
        Try
            英文ToolStripMenuItem.Checked = False
            中文ToolStripMenuItem.Checked = False
            繁体中文ToolStripMenuItem.Checked = True

            英文EnglishToolStripMenuItem.Checked = False
            简体中文ToolStripMenuItem.Checked = False
            繁体中文ToolStripMenuItem1.Checked = True

            ' Code 2 is the value that pd_PrintPage and the Finally block below treat as
            ' traditional Chinese.
            InitValue(1) = 2
            NorleNix.Common.Language = NorleNix.Common._Language.繁体中文

            ' These HGM9xxx models are translated by this form's own tree code. All other models
            ' go through CurrentContr.
            Select Case InitValue(0)
                Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", _
                     "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"

                    ' If LFlag is False, only the tree and form text are translated. If it is
                    ' True, the open child is closed first, and only the calibration form is
                    ' reopened afterwards.
                    If Not LFlag Then
                        TreeLanguage()
                        Common.changeLanguage("zh-TW", Me)
                    Else
                        fr.Close()
                        TreeLanguage()
                        Common.changeLanguage("zh-TW", Me)
                        ' A child other than the calibration form, including the About form, stays
                        ' closed after the language change.
                        If Not (fr.Name = "Frm_Calibrate_VoltCurrent") And Not (fr.Name = "Frm_About") Then

                        ElseIf (fr.Name = "Frm_Calibrate_VoltCurrent") Then
                            ' HGM9120 has its own calibration form; the other listed models share
                            ' Frm_Calibrate_VoltCurrent.
                            If InitValue(0) = "HGM9120" Then
                                fr = Frm_Calibrate_VoltCurrent_9120
                            Else
                                fr = Frm_Calibrate_VoltCurrent
                            End If
                            ' The calibration title is set to the same English text whatever
                            ' language was chosen.
                            fr.Text = "Data Calibrate"
                            Label1.Text = "Data Calibrate"
                            Text = InitValue(0)

                            '设置子窗口自动调整,如果不设置，会出现闪烁
                            fr.AutoScroll = True
                            fr.AutoSize = True
                            fr.AutoSizeMode = AutoSizeMode.GrowAndShrink
                            fr.MdiParent = Me
                            fr.ControlBox = False
                            fr.WindowState = FormWindowState.Maximized
                            fr.Show()
                        End If
                        ' Selects the first root node, so the tree shows a selection again after
                        ' the switch.
                        TreeView1.Nodes(0).Expand()
                        TreeView1.SelectedNode = TreeView1.Nodes(0)
                    End If
                    ' The alarm name tables and PLC alarm strings are rebuilt so they pick up the
                    ' new language.
                    Initial_Value.AlarmName(False)
                    PLC_Define.InitPLCAlarmStr()

                Case Else

                    Common.changeLanguage("zh-TW", Me)

                    ' For the other families the title uses ContrConfigName, and the tree is
                    ' rebuilt by the current controller object.
                    Text = "iGMP6-" + ContrConfigName + "  " + "V" & Application.ProductVersion
                    CurrentContr.LoadTree(TreeView1)

            End Select

        Catch ex As Exception
            ' A failure only shows its message; the Finally block still runs.
            MsgBox(ex.Message)
        Finally
            ' The IP control is moved to 360 for either Chinese setting and to 400 otherwise.
            If InitValue(1) = 0 Or InitValue(1) = 2 Then   '中文/繁体中文
                IpAddr1.Left = 360
            Else
                IpAddr1.Left = 400  '英文长，所以要调整位置
            End If

            ' In Cloud mode the read and write configuration buttons are enabled again.
            If ToolStripSplitButton1.Text = "Cloud" Then
                TLSBtn_ReadConfig.Enabled = True
                TLSBtn_WriteConfig.Enabled = True
            End If

            '重新初始化列表中的语言
            Initial_Value.Init_StrName()
        End Try
    End Sub

    Private Sub DrawSplit()
        ' The Using block disposes the graphics, font and brush. Because the drawing comes from
        ' CreateGraphics, it is lost on the next repaint of the splitter.
        Using g As Graphics = Splitter1.CreateGraphics, font As New Font("宋体", 14), blackBrush As New SolidBrush(Color.Black)
        g.Clear(Splitter1.BackColor)

        ' SplitState selects the arrow. The glyph is placed 8 units left of and 20 units above the
        ' splitter's centre.
        If SplitState Then
            g.DrawString("<", font, blackBrush, (Splitter1.Width / 2) - 8, Splitter1.Height / 2 - 20)
        Else
            g.DrawString(">", font, blackBrush, (Splitter1.Width / 2) - 8, Splitter1.Height / 2 - 20)
        End If
        End Using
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

    Private Sub FrmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    ''' <summary>
    ''' While the tree is not pinned (TreeFix False), each mouse entry on the splitter toggles the
    ''' panel. Entering once shows it, and entering again hides it.
    ''' </summary>
    Private Sub Splitter1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter1.MouseEnter
        If Not TreeFix Then
            If Not Panel1.Visible Then
                Panel1.Visible = True
            Else
                Panel1.Visible = False
            End If
        End If

    End Sub

    Private Sub Splitter1_LocationChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Splitter1.LocationChanged
        ' The pin picture follows the splitter's top-left corner.
        PictureBox1.Location = New Point(Splitter1.Location.X, Splitter1.Location.Y)
    End Sub

    ''' <summary>
    ''' Toggles pinning. When pinned the panel stays visible and splitter hovering has no effect;
    ''' when unpinned the panel is hidden until the next hover.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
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
        ' Hover highlight; MouseLeave restores the normal background.
        Me.PictureBox1.BackColor = Color.FromArgb(230, 220, 210, 255)
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        Me.PictureBox1.BackColor = Color.FromArgb(255, 215, 228, 242)
    End Sub

    Public Sub Display_MenuTypeName(ByVal tsmstring As String)

    End Sub

    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton2.ButtonClick
        ' Pressing Cancel in the confirmation leaves the configuration untouched.
        If MsgBox(Info(info_Text.新建), MsgBoxStyle.Exclamation Or MsgBoxStyle.OkCancel, Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        ' Models not listed in any Case do nothing after confirmation.
        Select Case InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", _
                 "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                ' For HGM9xxx models the working configuration is reset, the defaults in
                ' Initconfig are laid out, the current control is set, and the defaults are copied
                ' into IndataConfig in that order.
                fr.Close()
                PLC_Count = 0
                Initial_Value.IndataConfig_Init()
                ToLayout(Initconfig)
                Common.SetCurrentControl()
                Initconfig.CopyTo(IndataConfig, 0)
                Text = InitValue(0)
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                ToolStripTextBox4.Text = ""
                系统工具TToolStripMenuItem.Visible = True

                Display_MenuTypeName(InitValue(0))

                ' The communication check and tree translation run only after the configuration
                ' has been reset.
                ComCheck()

                TreeLanguage()

                TreeView1.Nodes(0).Expand()
                ' Selects the first child of the first root node, so the tree must have at least
                ' one child there.
                TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(0)

            ' Every other family follows the same pattern: clear and hide the extra text box and
            ' its label, close the family's child form, create a fresh controller object for the
            ' model and rebuild the tree from it.
            Case "HPC9800"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HGM7110N", "HGM7120N", "HGM7100"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)
                系统工具TToolStripMenuItem.Visible = True

            Case "HGM6110N/NC/CAN", "HGM6120N/NC/CAN"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HGM6110LT", "HGM6120LT"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HGM410N", "HGM420N"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM400N.HGM400N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HGM1790N"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HGM9530N/HMB9700"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HGM4100LT"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HGM7220S", "HGM7220N"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)
                系统工具TToolStripMenuItem.Visible = True

            Case "HGM9410N/LT", "HGM9420N/LT"
                系统工具TToolStripMenuItem.Visible = True

                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)

                CurrentContr.LoadTree(TreeView1)

            Case "HGM9510N", "HGM9520N"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)

            Case "HES7120-PV"
                ToolStripTextBox4.Text = ""
                ToolStripTextBox4.Visible = False
                ToolStripLabel4.Visible = False
                NorleNix.Common.fr.Close()
                CurrentContr = New HES7120_PV.HES7120_PV(InitValue(0), True)
                CurrentContr.LoadTree(TreeView1)
                系统工具TToolStripMenuItem.Visible = True

        End Select
    End Sub

    Private Sub 打开dat文件ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打开dat文件ToolStripMenuItem.Click
        ' Starts ReadLog.exe from the application folder and passes the language code as its
        ' argument.
        Process.Start(IO.Path.Combine(Application.StartupPath, "ReadLog.exe"), InitValue(1))
    End Sub
End Class
