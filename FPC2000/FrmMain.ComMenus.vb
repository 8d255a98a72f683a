' Menu and toolbar handlers on the main form that change serial-port settings and switch the
' active controller model. The stop-bit, baud-rate and parity handlers write the chosen value into
' both NorleNix.Common.COMShow and NorleNix.Common.COM (stop bits also into Define.COM). They then
' read the value back, tick the matching menu item and untick its siblings, so each group behaves
' like a radio set. SetDisplayShow shows or hides the display-port toolstrip controls. The two
' model handlers, after an OK confirmation, build a new FPC1000M_D or FPC2000M_D into
' Define.CurrentContr, reload TreeView1 from it and run ComCheck.
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports NorleNix.My.Resources
Imports System.Threading.Thread
Imports FPC2000.Common
Imports NorleNix
Imports FPC2000M_D
Imports FPC1000M_D
Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

#End Region


	Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
		' Define.COM is written first and the other two port objects copy from it, so all three
		' hold the same stop-bit value.
		Define.COM.StopBits = StopBits.One
		NorleNix.Common.COMShow.StopBits = Define.COM.StopBits
		NorleNix.Common.COM.StopBits = Define.COM.StopBits
		' Only items 5 and 6 form the stop-bit pair, and ticking one unticks the other.
		If Define.COM.StopBits = StopBits.One Then
			ToolStripMenuItem5.Checked = True
			ToolStripMenuItem6.Checked = False
		End If
	End Sub

	Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
		' Same three-way copy as the One handler, with StopBits.Two.
		Define.COM.StopBits = StopBits.Two
		NorleNix.Common.COMShow.StopBits = Define.COM.StopBits
		NorleNix.Common.COM.StopBits = Define.COM.StopBits

		If Define.COM.StopBits = StopBits.Two Then
			ToolStripMenuItem6.Checked = True
			ToolStripMenuItem5.Checked = False
		End If
	End Sub

	''' <summary>
	''' True shows the display-port label, combo and separator plus one address field chosen by port
	''' type; False hides all seven controls, including both address fields.
	''' </summary>
	Private Sub SetDisplayShow(ByVal display As Boolean)
		Select Case display
			Case True
				TslLabelDisplay.Visible = True
				PortCboShow.Visible = True
				ToolStripSeparator6.Visible = True
				' Index 0 or the text "USB" needs no address, so the IP and module-address fields
				' are both hidden. Or evaluates both tests.
				If PortCboShow.SelectedIndex = 0 Or PortCboShow.Text = "USB" Then
					ToolStripLabel7.Visible = False
					IpAddr2.Visible = False
					TSLableModAddress.Visible = False
					ShowModAddr.Visible = False
				ElseIf Define.PortShowSelectItemStr.StartsWith("COM") Then
					ToolStripLabel7.Visible = False
					IpAddr2.Visible = False
					TSLableModAddress.Visible = True
					ShowModAddr.Visible = True
				Else
					ToolStripLabel7.Visible = True
					IpAddr2.Visible = True
					TSLableModAddress.Visible = False
					ShowModAddr.Visible = False
				End If
				' Runs after the visibility changes so the IP field is placed according to which
				' controls are now shown.
				AdjustIPAddr2Position()
			Case False
				TslLabelDisplay.Visible = False
				PortCboShow.Visible = False
				ToolStripLabel7.Visible = False
				IpAddr2.Visible = False
				ShowModAddr.Visible = False
				TSLableModAddress.Visible = False
				ToolStripSeparator6.Visible = False
		End Select
	End Sub

	Private Sub ToolStripTextBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainModAddr.Click

	End Sub

	''' <summary>
	''' Despite its name, this handler runs on the FPC1000 menu item and loads the FPC1000M
	''' controller.
	''' </summary>
	Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FPC1000ToolStripMenuItem.Click


		' Cancel leaves the current controller, tree and menus untouched.
		If MsgBox(Common.Info(ParaSet.info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
			系统工具TToolStripMenuItem.Visible = False
			打印PToolStripMenuItem.Visible = False
			打开dat文件ToolStripMenuItem.Visible = False
			' NorleNix.Common.fr is closed before the new controller replaces Define.CurrentContr.
			NorleNix.Common.fr.Close()


			' InitValue(0) holds the model name that is passed to the controller constructor.
			Define.InitValue(0) = "FPC1000M"
			Define.CurrentContr = New FPC1000M_D.FPC1000M_D(Define.InitValue(0), True)
			' The tree is rebuilt from the new controller, so nodes from the previous model are
			' not kept.
			Define.CurrentContr.LoadTree(TreeView1)
			' Gives, for example, "FPC1000  V" followed by the assembly's product version.
			Me.Text = "FPC1000  V" & Application.ProductVersion
			ComCheck()
			' After ComCheck, text box 4 and its label are hidden and the box is cleared, so no
			' old value carries over to the new model.
			ToolStripTextBox4.Visible = False
			ToolStripLabel4.Visible = False
			ToolStripTextBox4.Text = ""
			Define.fr.Close()
		End If
	End Sub

	Private Sub IpAddr2_IpAddr_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles IpAddr2.IpAddr_ValueChange
		' Each IP edit reopens the display connection through Common.OpenComShow, so the display
		' link follows the new address.
		Call Common.OpenComShow()
	End Sub

	Private Sub IpAddr2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IpAddr2.Load

	End Sub

	Private Sub BpsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BpsToolStripMenuItem.Click
		' The five Bps items form the baud group 2400, 4800, 9600, 19200 and 38400. Each handler
		' sets both port objects to its rate.
		NorleNix.Common.COMShow.BaudRate = 2400
		NorleNix.Common.COM.BaudRate = 2400
		' COMShow is read back, and on a match this item is ticked and the other four are
		' unticked.
		If NorleNix.Common.COMShow.BaudRate = 2400 Then
			BpsToolStripMenuItem.Checked = True
			BpsToolStripMenuItem1.Checked = False
			BpsToolStripMenuItem2.Checked = False
			BpsToolStripMenuItem3.Checked = False
			BpsToolStripMenuItem4.Checked = False
		End If
	End Sub

	Private Sub BpsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BpsToolStripMenuItem1.Click
		'判断选中的波特率
		NorleNix.Common.COMShow.BaudRate = 4800
		NorleNix.Common.COM.BaudRate = 4800
		If NorleNix.Common.COMShow.BaudRate = 4800 Then
			BpsToolStripMenuItem.Checked = False
			BpsToolStripMenuItem1.Checked = True
			BpsToolStripMenuItem2.Checked = False
			BpsToolStripMenuItem3.Checked = False
			BpsToolStripMenuItem4.Checked = False
		End If
	End Sub

	Private Sub BpsToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BpsToolStripMenuItem2.Click
		' Same pattern at 9600: BpsToolStripMenuItem2 is ticked and the rest of the group is
		' unticked.
		NorleNix.Common.COMShow.BaudRate = 9600
		NorleNix.Common.COM.BaudRate = 9600
		If NorleNix.Common.COMShow.BaudRate = 9600 Then
			BpsToolStripMenuItem.Checked = False
			BpsToolStripMenuItem1.Checked = False
			BpsToolStripMenuItem2.Checked = True
			BpsToolStripMenuItem3.Checked = False
			BpsToolStripMenuItem4.Checked = False
		End If
	End Sub

	Private Sub BpsToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BpsToolStripMenuItem3.Click
		NorleNix.Common.COMShow.BaudRate = 19200
		NorleNix.Common.COM.BaudRate = 19200
		If NorleNix.Common.COMShow.BaudRate = 19200 Then
			BpsToolStripMenuItem.Checked = False
			BpsToolStripMenuItem1.Checked = False
			BpsToolStripMenuItem2.Checked = False
			BpsToolStripMenuItem3.Checked = True
			BpsToolStripMenuItem4.Checked = False
		End If
	End Sub

	Private Sub BpsToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BpsToolStripMenuItem4.Click
		NorleNix.Common.COMShow.BaudRate = 38400
		NorleNix.Common.COM.BaudRate = 38400
		If NorleNix.Common.COMShow.BaudRate = 38400 Then
			BpsToolStripMenuItem.Checked = False
			BpsToolStripMenuItem1.Checked = False
			BpsToolStripMenuItem2.Checked = False
			BpsToolStripMenuItem3.Checked = False
			BpsToolStripMenuItem4.Checked = True
		End If
	End Sub

	Private Sub 无校验ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 无校验ToolStripMenuItem.Click
		' The three parity items form their own group. Both port objects get the value, and the
		' read-back from COMShow decides the ticks.
		NorleNix.Common.COMShow.Parity = Parity.None
		NorleNix.Common.COM.Parity = Parity.None
		If NorleNix.Common.COMShow.Parity = Parity.None Then
			无校验ToolStripMenuItem.Checked = True
			奇校验ToolStripMenuItem.Checked = False
			偶校验ToolStripMenuItem.Checked = False
		End If
	End Sub

	Private Sub 奇校验ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 奇校验ToolStripMenuItem.Click
		'判断选中的奇偶校验位
		NorleNix.Common.COMShow.Parity = Parity.Odd
		NorleNix.Common.COM.Parity = Parity.Odd
		If NorleNix.Common.COMShow.Parity = Parity.Odd Then
			无校验ToolStripMenuItem.Checked = False
			奇校验ToolStripMenuItem.Checked = True
			偶校验ToolStripMenuItem.Checked = False
		End If
	End Sub

	Private Sub 偶校验ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 偶校验ToolStripMenuItem.Click
		NorleNix.Common.COMShow.Parity = Parity.Even
		NorleNix.Common.COM.Parity = Parity.Even
		If NorleNix.Common.COMShow.Parity = Parity.Even Then
			无校验ToolStripMenuItem.Checked = False
			奇校验ToolStripMenuItem.Checked = False
			偶校验ToolStripMenuItem.Checked = True
		End If
	End Sub

	''' <summary>
	''' The generic New command, the FPC2000 item and split button 2 all lead here, so New always
	''' starts an FPC2000M controller.
	''' </summary>
	Private Sub FPC2000ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, FPC2000ToolStripMenuItem.Click, ToolStripSplitButton2.Click

		If MsgBox(Common.Info(ParaSet.info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Common.Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
			系统工具TToolStripMenuItem.Visible = False
			打印PToolStripMenuItem.Visible = False
			打开dat文件ToolStripMenuItem.Visible = False
			NorleNix.Common.fr.Close()


			' The same sequence as the FPC1000 handler, but with the FPC2000M model name and
			' class.
			Define.InitValue(0) = "FPC2000M"
			Define.CurrentContr = New FPC2000M_D.FPC2000M_D(Define.InitValue(0), True)
			Define.CurrentContr.LoadTree(TreeView1)
			Me.Text = "FPC2000  V" & Application.ProductVersion
			ComCheck()
			ToolStripTextBox4.Visible = False
			ToolStripLabel4.Visible = False
			ToolStripTextBox4.Text = ""
			Define.fr.Close()
		End If
	End Sub


End Class
