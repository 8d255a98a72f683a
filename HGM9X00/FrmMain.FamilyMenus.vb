Imports System.IO
Imports HGM6100LT
Imports HGM1790N
Imports HGM4000N
Imports HGM4100LT
Imports NorleNix

Imports HGM400N
Imports HGM6100N
Imports HGM7100N
Imports HGM9500N
Imports HGM9800N
Imports Microsoft.VisualBasic.ControlChars

Imports HGM9X00.Common
Imports HGM7200N
Imports HGM9530N
Imports HGM9400N

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region "主菜单切换键"
    ''' <summary>
    ''' Handles the menu commands that switch the form to a chosen controller model, plus some
    ''' status-bar and cancel-button behaviour. Most handlers follow one sequence: ask for
    ''' confirmation, hide three menus, close NorleNix.Common.fr, store the model name in
    ''' InitValue(0), build the matching family class, load its tree into TreeView1, retitle the
    ''' window, run ComCheck, hide the ToolStripTextBox4 pair and close Define.fr. SetContrClass
    ''' does the same name-to-class mapping from CurrentMonitorModuleName. TmrAlarm_Tick flashes a
    ''' status label whose text and colour follow NorleNix.Common.AlarmType. This first handler
    ''' converts an existing .hgm file through the HGM400N class and does not switch the controller.
    ''' </summary>
    Private Sub HGM420NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM420NToolStripMenuItem.Click
        Dim MyOpenFileDialog As New OpenFileDialog
        Dim strPath As String = ""
        Dim bankNum As UInt16 = 0
        Dim pageSize As UInt16 = 0
        ' Only files ending in .hgm are listed. The text before the pipe is the label the dialog
        ' shows.
        MyOpenFileDialog.Filter = "config.hgm|*.hgm"

        If MyOpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim strArray As String
            strPath = MyOpenFileDialog.FileName
            ' The whole file is read as text. That same string is used for the header check and is
            ' also passed to ConvertConfigFile.
            Dim p As String = File.ReadAllText(strPath)
            Dim tmpStr As String = p
            ' Mid is 1-based, so this takes the first 10 characters as the file's header. A file
            ' shorter than 10 characters gives a shorter string, which cannot match any of the
            ' accepted headers.
            strArray = Mid(tmpStr, 1, 10)

            Dim falg As Boolean

            ' The file is rejected only when its header equals none of the three accepted strings.
            ' A rejected file shows the file-type error and nothing is converted.
            If strArray <> "HGM400CAN0" And strArray <> "HGM4000000" And strArray <> "HGM410C000" Then
                MsgBox(Common.Info(info_Text.文件类型错误), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common.Info(info_Text.提示))
                Exit Sub
            End If
            ' The object is always built as "HGM420N", whichever of the three headers was found.
            ' The True flag is the same one SetContrClass forwards as ifSetContrName.
            Dim currentContr5 As New HGM400N.HGM400N("HGM420N", True)
            ' The conversion result is a Boolean. Only True shows the localized saved message;
            ' anything else shows a plain "Fail" box.
            falg = currentContr5.ConvertConfigFile(strPath, p)
            If falg = True Then
                MsgBox(Common.Info(info_Text.文件保存成功), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Common.Info(info_Text.提示))
            Else
                MsgBox("Fail")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds an HGM1790N controller and is bound to two menu items, so both behave identically.
    ''' Each model handler below repeats this body and differs only in the model string, the class,
    ''' and whether the system-tools menu is shown.
    ''' </summary>
    Private Sub HGM1790NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM1790NToolStripMenuItem.Click, HGM1790NToolStripMenuItem1.Click
        ' Choosing Cancel leaves the current controller, tree and menus untouched. Only OK
        ' continues to replace them.
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        ' NorleNix.Common.fr is closed before the new controller is created, so the old one's
        ' window does not outlive the switch.
        NorleNix.Common.fr.Close()
        ' The model name must be stored before the constructor runs, because InitValue(0) is
        ' passed straight into it.
        InitValue(0) = "HGM1790N"
        ' The new instance replaces CurrentContr. From here on, every later use of CurrentContr
        ' refers to the HGM1790N family.
        CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)
        ' The new controller's LoadTree is given TreeView1, so the tree is rebuilt only after the
        ' controller exists.
        CurrentContr.LoadTree(TreeView1)
        ' The title is read after construction and LoadTree, so it shows whatever ContrConfigName
        ' holds at that point. The result is "iGMP6-", then that name, two spaces, "V" and the
        ' product version.
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ' ComCheck is called only after CurrentContr has been replaced, so it runs against the new
        ' model.
        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ' The text box is cleared as well as hidden, so no value from the previous model remains
        ' if it is shown again.
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub


    ''' <summary>
    ''' Each tick in which an alarm is active flips the label's visibility, which makes it blink at
    ''' the timer's interval. Text and background colour are chosen from AlarmType.
    ''' </summary>
    Private Sub TmrAlarm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrAlarm.Tick

        ' When OtherContr is False the label is left exactly as it is, including any state from an
        ' earlier tick.
        If OtherContr = False Then
            Exit Sub
        End If

        ' With ComStyle equal to 4, or when ComData_Err is set (next check), the label is hidden
        ' and no alarm type is examined.
        If NorleNix.Common.ComStyle = 4 Then
            ToolStripStatusLabel6.Visible = False
            Exit Sub
        End If
        If NorleNix.Common.ComData_Err = True Then
            ToolStripStatusLabel6.Visible = False
            Exit Sub
        End If

        With ToolStripStatusLabel6
            If NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Stop Then

                ' This flips visibility rather than forcing it on. Two consecutive Stop ticks
                ' therefore give shown, then hidden.
                If .Visible = True Then .Visible = False Else .Visible = True

                .Text = Common.Info(info_Text.停机报警) '中文版显示

                .ForeColor = Color.White
                .BackColor = Color.Red

            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Trip Then

                If .Visible = True Then .Visible = False Else .Visible = True

                .Text = Common.Info(info_Text.跳闸停机) '中文版显示

                .ForeColor = Color.White
                .BackColor = Color.Purple

            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.TrpNoSdAlm Then

                If .Visible = True Then .Visible = False Else .Visible = True

                .Text = Common.Info(info_Text.跳闸不停机报警) '中文版显示

                .ForeColor = Color.White
                .BackColor = Color.Olive

            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.CommTrip Then

                If .Visible = True Then .Visible = False Else .Visible = True

                .Text = Common.Info(info_Text.公共安全跳闸停机报警) '中文版显示

                .ForeColor = Color.White
                .BackColor = Color.IndianRed

            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.CommTripNoSdAlm Then

                If .Visible = True Then .Visible = False Else .Visible = True

                .Text = Common.Info(info_Text.公共安全跳闸报警) '中文版显示

                .ForeColor = Color.White
                .BackColor = Color.YellowGreen

            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.CommBlock Then

                If .Visible = True Then .Visible = False Else .Visible = True

                .Text = Common.Info(info_Text.公共闭锁报警) '中文版显示

                .ForeColor = Color.White
                .BackColor = Color.LimeGreen

            ElseIf NorleNix.Common.AlarmType = NorleNix.Common._AlarmType.Warning Then
                If .Visible = True Then .Visible = False Else .Visible = True

                ' Only these two module names use a hard-coded text chosen by InitValue(1): the
                ' values 0 and 2 give "警告", and any other value gives "Warning". Every other
                ' module uses the localized Common.Info text.
                If CurrentMonitorModuleName = "HGM9410N/LT" Or CurrentMonitorModuleName = "HGM9420N/LT" Then
                    If InitValue(1) = 0 Then
                        .Text = "警告"
                    ElseIf InitValue(1) = 2 Then
                        .Text = "警告"
                    Else
                        .Text = "Warning"
                    End If
                Else
                    .Text = Common.Info(info_Text.警告报警) '中文版显示
                End If
                ' Warning is the only case drawn with black text, on yellow.
                .ForeColor = Color.Black
                .BackColor = Color.Yellow

            Else
                ' Any AlarmType not listed above clears the text and hides the label, which stops
                ' the blinking.
                .Text = ""
                .Visible = False
            End If

        End With
    End Sub
    ''' <summary>
    ''' Both HGMToolStripMenuItem1 and HGM4010NToolStripMenuItem run this handler, and both produce
    ''' an HGM4010N/NC/CAN controller.
    ''' </summary>
    Private Sub HGMToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGMToolStripMenuItem1.Click, HGM4010NToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM4010N/NC/CAN"
        CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub

    Private Sub HGM4020NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM4020NToolStripMenuItem.Click, HGM4020NToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM4020N/NC/CAN"
        ' HGM4020N uses the same HGM4000N class as HGM4010N. Only the name string passed to the
        ' constructor separates the two models.
        CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub

    ''' <summary>
    ''' Replaces the caller's variable, through ByRef, with a new instance of the family class for
    ''' CurrentMonitorModuleName. For example, "HGM6120LT" gives HGM6100LT, and "HGM9410N/LT" gives
    ''' HGM9400N. A name that matches no Case leaves contr as it was. The names must match exactly,
    ''' including suffixes such as "/NC/CAN" or "/HMB9700". ifSetContrName is forwarded unchanged to
    ''' every constructor.
    ''' </summary>
    Private Sub SetContrClass(ByRef contr As NorleNix.Common, Optional ByVal ifSetContrName As Boolean = True)
        Select Case CurrentMonitorModuleName
            Case "HPC9800"
                contr = New HGM9800N.HGM9800N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM7110N", "HGM7120N"
                contr = New HGM7100N.HGM7100N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM6110N/NC/CAN", "HGM6120N/NC/CAN"
                contr = New HGM6100N.HGM6100N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM6110LT", "HGM6120LT"
                contr = New HGM6100LT.HGM6100LT(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM410N", "HGM420N"
                contr = New HGM400N.HGM400N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM1790N"
                contr = New HGM1790N.HGM1790N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN"
                contr = New HGM4000N.HGM4000N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM9530N/HMB9700"
                contr = New HGM9530N.HGM9530N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM4100LT"
                contr = New HGM4100LT.HGM4100LT(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM7220S", "HGM7220N"
                contr = New HGM7200N.HGM7200N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM9510N", "HGM9520N"
                contr = New HGM9500N.HGM9500N(CurrentMonitorModuleName, ifSetContrName)
            Case "HGM9410N/LT", "HGM9420N/LT"
                contr = New HGM9400N.HGM9400N(CurrentMonitorModuleName, ifSetContrName)
            Case "HES7120-PV"
                contr = New HES7120_PV.HES7120_PV(CurrentMonitorModuleName, ifSetContrName)
        End Select
    End Sub

    ''' <summary>
    ''' Unlike most handlers, this one shows the system-tools menu. The HGM7120N, HGM7220S and
    ''' HGM7220N handlers do the same.
    ''' </summary>
    Private Sub HGM7110NToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7110NToolStripMenuItem1.Click, HGM7110NToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = True
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM7110N"
        ' HGM7110N and HGM7120N share the HGM7100N class and are told apart only by the name
        ' passed in.
        CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()

    End Sub
    Private Sub HGM7120NToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HGM7120NToolStripMenuItem.Click, HGM7120NToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = True
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM7120N"
        CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()

    End Sub
    ''' <summary>
    ''' This handler and HPC9820ToolStripMenuItem_Click below build the same HPC9800 controller with
    ''' the same name, so their two menu items end in the same state.
    ''' </summary>
    Private Sub HPC9810ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGMToolStripMenuItem2.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HPC9800"
        CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""

        Define.fr.Close()
    End Sub

    Private Sub HPC9820ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM98XXNToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HPC9800"
        CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub

    Private Sub ToolStripProgressBar2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripProgressBar2.VisibleChanged
        ' Status label 4 is shown and hidden together with progress bar 2, so the two always
        ' appear as a pair.
        Me.ToolStripStatusLabel4.Visible = Me.ToolStripProgressBar2.Visible
    End Sub

    Private Sub HGM6110LTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM6110LTToolStripMenuItem.Click, HGM6110LTToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM6110LT"
        CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub

    Private Sub HGM6120LTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM6120LTToolStripMenuItem.Click, HGM6120LTToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM6120LT"
        CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub
    Private Sub HGM9530NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9530NToolStripMenuItem.Click, HGM9530NToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM9530N/HMB9700"
        CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub
    ''' <summary>
    ''' Hovering recolours the cancel button, and MouseLeave restores DodgerBlue.
    ''' </summary>
    Private Sub TLSBtnCancel_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.MouseEnter
        TLSBtnCancel.BackColor = Color.OliveDrab
    End Sub

    Private Sub TLSBtnCancel_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.MouseLeave
        TLSBtnCancel.BackColor = Color.DodgerBlue
    End Sub

    Private Sub HGM4100LTToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM4100LTToolStripMenuItem1.Click, HGM4100LTToolStripMenuItem.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM4100LT"
        CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub

    ''' <summary>
    ''' Bound to the HGM7220S menu items, so it builds an HGM7220S controller through the HGM7200N
    ''' class.
    ''' </summary>
    Private Sub HGM7210NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7220SToolStripMenuItem.Click, HGM7220SToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = True
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM7220S"
        CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub

    Private Sub HGM7220NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM7220NToolStripMenuItem.Click, HGM7220NToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = True
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM7220N"
        ' HGM7220N shares the HGM7200N class with HGM7220S and also shows the system-tools menu.
        CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub
    Private Sub HGM9510NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9510NToolStripMenuItem.Click, HGM9510NToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM9510N"
        ' HGM9510N and HGM9520N share the HGM9500N class. The name string is what tells them
        ' apart.
        CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub

    Private Sub HGM9520NToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9520NToolStripMenuItem.Click, HGM9520NToolStripMenuItem1.Click
        If MsgBox(Common.Info(info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False

        NorleNix.Common.fr.Close()
        InitValue(0) = "HGM9520N"
        CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)
        CurrentContr.LoadTree(TreeView1)
        Me.Text = "iGMP6-" & NorleNix.Common.ContrConfigName & "  V" & Application.ProductVersion

        ComCheck()
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ToolStripTextBox4.Text = ""
        Define.fr.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Cancelling requires confirmation. Only OK changes any state.
    ''' </summary>
    Private Sub TLSBtnCancel_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TLSBtnCancel.ButtonClick
        If MsgBox(Common.Info(info_Text.确定要取消), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(info_Text.警告)) = MsgBoxResult.Ok Then
            ' Two separate flags are set: Define.CancelFlag, an integer, is cleared to 0, and
            ' NorleNix.Common.CancelFlag, a Boolean, is set to True. Both are written before
            ' DoEvents runs.
            Define.CancelFlag = 0
            NorleNix.Common.CancelFlag = True
            ' DoEvents processes the window messages already queued before this handler returns.
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

End Class
