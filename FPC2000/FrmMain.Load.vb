' Handles the main window's startup, opening a controller configuration file, tree selection,
' closing, a hidden key sequence and the choice of module addresses. Load publishes this form's
' controls into shared NorleNix.Common fields, builds the controller object in Define.CurrentContr
' and checks the menu items that match the serial port settings. OpenFile replaces that controller
' only when the file names a different controller, then has it load the file. Tree selections go
' to whichever controller is current, so Load must run first. Define.InitValue(0) holds the
' controller name and Define.InitValue(1) picks the UI language: 0 simplified Chinese, 2
' traditional Chinese, 1 English.
Imports NorleNix
Imports NorleNix.PubFunc
Imports FPC2000.HGM7200MainF
Imports NorleNix.ComConst
Imports FPC2000M_D
Imports FPC1000M_D
Imports System.Xml
Imports System.IO.Ports
Imports NorleNix.Mod_QRcode


Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form


   ''' <summary>
   ''' The ConName element selects the controller family. Every FPC1000 variant builds FPC1000M_D
   ''' and every FPC2000 variant builds FPC2000M_D. InitValue(0) stores the exact ConName, so
   ''' opening "FPC1000D" while "FPC1000" is current still creates a new controller and reloads the
   ''' tree.
   ''' </summary>
   Private Sub OpenFile(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click

        Dim openf As OpenFileDialog = New OpenFileDialog()


        openf.Filter = "config.hgm|*.hgm|config.lgm|*.lgm"
        If openf.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim xdoc1 As New XmlDocument
            ' With no resolver, the document cannot pull in external DTDs or entities while it
            ' loads.
            xdoc1.XmlResolver = Nothing
            Try


                xdoc1.Load(openf.FileName)
                ' If there is no ConName node, xNode is Nothing and reading InnerText throws, so
                ' the Catch shows the same file type error.
                Dim xNode As XmlNode = xdoc1.SelectSingleNode("//ConName")
                Dim ContrTree As String = xNode.InnerText
                Select Case ContrTree
                    Case "FPC1000M", "FPC1000", "FPC1000D", "FPC1000T"
                        If (Define.InitValue(0) <> ContrTree) Then
                            Define.InitValue(0) = ContrTree
                            Define.CurrentContr = New FPC1000M_D.FPC1000M_D("FPC1000M", True)
                            Define.CurrentContr.LoadTree(TreeView1)
                        End If
                    Case "FPC2000M", "FPC2000", "FPC2000D"
                        If (Define.InitValue(0) <> ContrTree) Then
                            Define.InitValue(0) = ContrTree
                            Define.CurrentContr = New FPC2000M_D.FPC2000M_D("FPC2000M", True)
                            Define.CurrentContr.LoadTree(TreeView1)
                        End If
                    Case Else
                        MsgBox(Common.Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                        Exit Sub
                End Select

                ' When LoadFile reports failure, the path box and window title keep their previous
                ' contents. The new controller and tree built above stay in place.
                If Not Define.CurrentContr.LoadFile(openf.FileName) Then
                    MsgBox(Common.Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
                    Exit Sub
                End If
                Me.ToolStripTextBox4.Text = openf.FileName
                Me.ToolStripTextBox4.Visible = True
                Me.ToolStripLabel4.Text = IIf(Define.InitValue(1) = 1, "Config File:", "配置文件：")
                Me.ToolStripLabel4.Visible = True

                ' Example: with ConName "FPC2000D" the title becomes "FPC2000  V" followed by the
                ' product version.
                If Define.InitValue(0) = "FPC1000M" Or Define.InitValue(0) = "FPC1000" Or Define.InitValue(0) = "FPC1000D" Or Define.InitValue(0) = "FPC1000T" Then

                    Me.Text = "FPC1000  V" + Application.ProductVersion

                ElseIf Define.InitValue(0) = "FPC2000M" Or Define.InitValue(0) = "FPC2000" Or Define.InitValue(0) = "FPC2000D" Then
                    Me.Text = "FPC2000  V" + Application.ProductVersion
                Else
                    Me.Text = NorleNix.Common.ContrConfigName + "  V" + Application.ProductVersion
                End If


            Catch ex As Exception
                MsgBox(Common.Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.提示))
            Finally
                xdoc1 = Nothing
            End Try
        End If

    End Sub

    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
         Define.CurrentContr.TreeViewEvents(e)
    End Sub

    ''' <summary>
    ''' Settings are saved before the prompt, so they are written even when the user cancels. OK
    ''' ends the whole program at once with End, and Cancel keeps the form open.
    ''' </summary>
    Public Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Common.SaveConfig()

        Dim result As MsgBoxResult = MsgBox(Common.Info(ParaSet.info_Text.退出), vbOKCancel + vbInformation, Common.Info(ParaSet.info_Text.提示))
        If result = vbOK Then
            e.Cancel = False
            End
        Else
            If result = MsgBoxResult.Cancel Then
                e.Cancel = True
            End If

        End If

    End Sub

    Private Sub FrmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    End Sub

    ''' <summary>
    ''' KeyName records a key sequence. Chr(10) is a line feed and Chr(26) is Ctrl+Z. Any other
    ''' character clears KeyName, so only J followed directly by Z from an empty state matches. A
    ''' doubled line feed gives "JJZ", which never matches until another key resets it.
    ''' </summary>
    Private Sub FrmMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = Chr(10) Then
            Define.KeyName = Define.KeyName + "J"
        ElseIf e.KeyChar = Chr(26) Then
            Define.KeyName = Define.KeyName + "Z"
        Else
            Define.KeyName = ""
        End If

        If Define.KeyName = "JZ" Then

            ' The calibration entry is a toggle under Nodes(2). If extra children exist, up to two
            ' are removed from index 1 and selection moves to Nodes(1). Otherwise a "DataAdjust"
            ' node is appended in the current language and selected.
            If TreeView1.Nodes(2).Nodes.Count > 1 Then
                TreeView1.Nodes(2).Nodes(1).Remove()
                If TreeView1.Nodes(2).Nodes.Count > 1 Then
                    TreeView1.Nodes(2).Nodes(1).Remove()
                End If


                TreeView1.SelectedNode = TreeView1.Nodes(1)
            Else
                If Define.InitValue(1) = 0 Then
                    TreeView1.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
                ElseIf Define.InitValue(1) = 2 Then
                    TreeView1.Nodes(2).Nodes.Add("DataAdjust", "數據校準")
                Else
                    TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
                End If

                TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
            End If


            ' Clearing KeyName means the next toggle needs the full sequence again.
            Define.KeyName = ""

        End If


    End Sub

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Tmp As String = Diagnostics.Process.GetCurrentProcess.ProcessName
        ' preIns is not used after this point, and Tmp is only reset.
        Dim preIns() As Process = Process.GetProcessesByName(Tmp)
        If preIns.Length >= 0 Then
            Tmp = Nothing
        End If


        NorleNix.Common.isLoadPicture = False

        ' The shared serial settings get 9600 baud and two stop bits before ReadInitValue loads
        ' the saved initial values.
        NorleNix.Common.COM = Define.COM
        NorleNix.Common.COM.BaudRate = 9600
        NorleNix.Common.COM.StopBits = StopBits.Two
        NorleNix.Common.COMShow.StopBits = StopBits.Two
        NorleNix.Common.FrmSelectCurve = New frm_SelectCurve()
        Common.ReadInitValue() ''初始化变量

        Dim intI As Integer = 0
        Dim strArr(253) As String  '0x00 delete
        ' Each slot holds its own index plus one: strArr(0)="1" through strArr(253)="254". Both
        ' address lists therefore offer 1 to 254.
        For intI = 1 To 254
            strArr(intI - 1) = intI
        Next
        Me.MainModAddr.Items.AddRange(strArr)
        Me.ShowModAddr.Items.AddRange(strArr)


        ' Other code reaches this form, its progress bars, menus and cancel button through these
        ' shared Common references.
        NorleNix.Common.Frm_MDI = Me
        NorleNix.Common.TopLable = Label1
        NorleNix.Common.ProgressBar = Me.ToolStripProgressBar1
        NorleNix.Common.ProgressBarFont = Me.ToolStripProgressBar2
        NorleNix.Common.ToolStripStatusLabel4 = Me.ToolStripStatusLabel4
        NorleNix.Common.MainMenu = Me.MenuStrip
        NorleNix.Common.MainTool = Me.ToolStrip
        NorleNix.Common.BtnCancel = Me.TLSBtnCancel

        打开dat文件ToolStripMenuItem.Visible = False
        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False

        Call SetDisplayShow(True)

        ' The controller is set to "FPC2000M" whatever ReadInitValue loaded, so the Select below
        ' always creates FPC2000M_D.
        Define.InitValue(0) = "FPC2000M"

        Select Case Define.InitValue(0)
            Case "FPC2000M"
                Define.CurrentContr = New FPC2000M_D.FPC2000M_D(Define.InitValue(0), True)
                Call SetDisplayShow(True)
        End Select

        HGM7200MainF.Works()

        ComCheck() ''串口自动更新

        ReadPrintConfig() '读取打印设置
        Display_MenuTypeName(Define.InitValue(0))

        ' The tree is emptied here. The language menu click below runs before Nodes(0) is expanded
        ' and selected.
        TreeView1.Nodes.Clear()

        If Define.InitValue(1) = 0 Then
            中文ToolStripMenuItem.PerformClick()
        ElseIf Define.InitValue(1) = 2 Then
            繁体中文ToolStripMenuItem.PerformClick()
        ElseIf Define.InitValue(1) = 1 Then
            英文ToolStripMenuItem.PerformClick()
        End If


        LFlag = True
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)
        WindowState = FormWindowState.Maximized

        AdjustIPAddrPosition()

        NorleNix.Common.warnFrm95 = New Frm_DownLoadPic95
        NorleNix.Common.warnFrm = New Frm_DownLoadPic
        Me.ToolStripMenuItem6.Checked = True
        Me.ToolStripMenuItem5.Checked = False


        ' These menu checks mirror Define.COM. A baud rate outside the four listed values leaves
        ' all four checks unchanged.
        If Define.COM.BaudRate = 2400 Then
            Me.BpsToolStripMenuItem.Checked = True
            Me.BpsToolStripMenuItem1.Checked = False
            Me.BpsToolStripMenuItem2.Checked = False
            Me.BpsToolStripMenuItem3.Checked = False
        ElseIf Define.COM.BaudRate = 4800 Then
            Me.BpsToolStripMenuItem.Checked = False
            Me.BpsToolStripMenuItem1.Checked = True
            Me.BpsToolStripMenuItem2.Checked = False
            Me.BpsToolStripMenuItem3.Checked = False
        ElseIf Define.COM.BaudRate = 9600 Then
            Me.BpsToolStripMenuItem.Checked = False
            Me.BpsToolStripMenuItem1.Checked = False
            Me.BpsToolStripMenuItem2.Checked = True
            Me.BpsToolStripMenuItem3.Checked = False
        ElseIf Define.COM.BaudRate = 19200 Then
            Me.BpsToolStripMenuItem.Checked = False
            Me.BpsToolStripMenuItem1.Checked = False
            Me.BpsToolStripMenuItem2.Checked = False
            Me.BpsToolStripMenuItem3.Checked = True
        End If

        ' Parity checks follow the same pattern, and Mark or Space parity changes none of them.
        If Define.COM.Parity = Parity.None Then
            Me.无校验ToolStripMenuItem.Checked = True
            Me.奇校验ToolStripMenuItem.Checked = False
            Me.偶校验ToolStripMenuItem.Checked = False
        ElseIf Define.COM.Parity = Parity.Odd Then
            Me.无校验ToolStripMenuItem.Checked = False
            Me.奇校验ToolStripMenuItem.Checked = True
            Me.偶校验ToolStripMenuItem.Checked = False
        ElseIf Define.COM.Parity = Parity.Even Then
            Me.无校验ToolStripMenuItem.Checked = False
            Me.奇校验ToolStripMenuItem.Checked = False
            Me.偶校验ToolStripMenuItem.Checked = True
        End If

        PicDefine.warnFrm7200 = New Frm_DownLoadPic7200

    End Sub

    Private Sub TSCModAddress_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowModAddr.SelectedIndexChanged
        NorleNix.Common.ModAddrShow = CByte(Val(ShowModAddr.Text))

    End Sub

    ''' <summary>
    ''' Typed values outside 1 to 254, or non-numeric text, become 1. For example, "300" turns
    ''' ModAddrShow into 1 and the text is rewritten. The caret then moves to the end so typing can
    ''' continue.
    ''' </summary>
    Private Sub TSCModAddress_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowModAddr.TextChanged
        NorleNix.Common.ModAddrShow = IIf(Val(ShowModAddr.Text) > 254 Or Val(ShowModAddr.Text) < 1, 1, Val(ShowModAddr.Text))

        If ShowModAddr.Text <> Str(NorleNix.Common.ModAddrShow) Then ShowModAddr.Text = Val(NorleNix.Common.ModAddrShow)
        ShowModAddr.SelectionStart = ShowModAddr.Text.Length
    End Sub

    ''' <summary>
    ''' The list holds only "1" to "254", so CByte always fits a selected item. The address is kept
    ''' in both Define and Common.
    ''' </summary>
    Private Sub ToolStripTextBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainModAddr.SelectedIndexChanged
        Define.ModAddr = CByte(MainModAddr.Text)
        NorleNix.Common.ModAddr = Define.ModAddr
    End Sub
End Class
