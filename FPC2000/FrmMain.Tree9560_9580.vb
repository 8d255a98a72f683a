' Rebuilds the form's TreeView navigation menu for two device variants, picking label language
' from InitValue(1): 0 gives Simplified Chinese labels, 2 Traditional Chinese and 1 English. Each
' method clears the tree and adds three roots in fixed order (configuration, monitoring,
' calibration), then fills in their children. Second-level configuration nodes get string keys so
' that their own children can be added through a key lookup. HGM9000_9580 builds a reduced subset
' of the HGM9000_9560 menu. Both methods read PNodeIndex and ChildIndex to decide whether a
' calibration data node appears, and both end with EndUpdate.
Option Strict Off
Option Explicit On

Imports NorleNix.Resources
Imports NorleNix.My
Imports System.Threading
Imports System.IO.Ports
Imports NorleNix.Com
Imports NorleNix.My.Resources

Partial Public Class FrmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Builds the full menu: fourteen keyed configuration pages, with sub-pages under the Mains,
	''' Gen, Output, Alternative, Sync and SyncAdjust nodes, plus the monitoring and calibration
	''' roots.
	''' </summary>
	Public Sub HGM9000_9560()
		If InitValue(1) = 0 Then
			TreeView1.Nodes.Clear()
			' Suspends redrawing while the nodes are added; it pairs with the single EndUpdate at
			' the end of the method.
			TreeView1.BeginUpdate()

			TreeView1.Nodes.Add("模块配置")
			With TreeView1.Nodes.Item(0).Nodes
				' The first argument is the key used by the Item(key) lookups below, and the
				' second is the shown text. The keys stay in English whatever the display
				' language.
				.Add("Module", "模块设置")
				.Add("Mains", "市电设置")
				.Add("Timer", "定时器设置")
				.Add("Voltage", "供电电池电压")
				.Add("Gen", "母排设置")
				.Add("Switch", "开关设置")
				.Add("Input", "开关量输入口设置")
				.Add("Output", "继电器输出口设置")
				.Add("Scheduled Run", "定时开机设置")
				.Add("Scheduled Not Run", "定时不开机设置")
				.Add("Maintenance", "维护设置")
				.Add("Alternative", "选择性配置")
				.Add("Sync", "同步设置")
				.Add("SyncAdjust", "同步校准")
			End With


			' Item("Mains") finds the node by key. If no node had that key it would return
			' Nothing, and the .Nodes access would throw.
			With TreeView1.Nodes.Item(0).Nodes.Item("Mains").Nodes
				.Add("市电选项")
				.Add("市电电压")
				.Add("市电频率")
				.Add("电流/功率")
				' Only this child gets a key, MainSync, so it can be found by name; its siblings
				' have no key. Child positions follow the Add order, so inserting a node shifts
				' every later sibling's index.
				.Add("MainSync", "市电解列")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Gen").Nodes
				.Add("母排选项")
				.Add("母排电流")
				.Add("母排功率")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Output").Nodes
				.Add("继电器输出口设置")
				.Add("自定义组合输出1-2")
				.Add("自定义组合输出3-4")
				.Add("自定义组合输出5-6")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Alternative").Nodes
				.Add("配置1")
				.Add("配置2")
				.Add("配置3")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Sync").Nodes
				.Add("同步检测")
				.Add("多机同步")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("SyncAdjust").Nodes
				.Add("多机通讯")
				.Add("同步控制")
				.Add("负载控制")
				.Add("负载大小")
			End With
			' The roots are addressed as Item(0), Item(1) and Item(2), which holds only because
			' they are added in this order right after the Clear.
			TreeView1.Nodes.Add("模块监控")
			With TreeView1.Nodes.Item(1).Nodes
				.Add("远程控制")
				.Add("模块状态")
				.Add("电量显示")
				.Add("历史记录及模块信息")
			End With
			TreeView1.Nodes.Add("模块校准")
			TreeView1.Nodes.Item(2).Nodes.Add("日期/时间及累计数据")
			' The data calibration node is added only when the two stored indices equal 2 and 1,
			' which is the very position (third root, second child) the node takes once added.
			' Otherwise the calibration root keeps a single child. And evaluates both comparisons.
			If PNodeIndex = 2 And ChildIndex = 1 Then
				TreeView1.Nodes.Item(2).Nodes.Add("数据校准")
			End If


		ElseIf InitValue(1) = 2 Then
			' Same tree shape and same keys as the branch above, with Traditional Chinese labels.
			TreeView1.Nodes.Clear()
			TreeView1.BeginUpdate()

			TreeView1.Nodes.Add("模塊配置")
			With TreeView1.Nodes.Item(0).Nodes
				.Add("Module", "模塊設置")
				.Add("Mains", "市電設置")
				.Add("Timer", "定時器設置")
				.Add("Voltage", "供電電池電壓")
				.Add("Gen", "母排設置")
				.Add("Switch", "開關設置")
				.Add("Input", "開關量輸入口設置")
				.Add("Output", "繼電器輸出口設置")
				.Add("Scheduled Run", "定時開機設置")
				.Add("Scheduled Not Run", "定時不開機設置")
				.Add("Maintenance", "維護設置")
				.Add("Alternative", "選擇性配置")
				.Add("Sync", "同步設置")
				.Add("SyncAdjust", "同步校準")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Mains").Nodes
				.Add("市電選項")
				.Add("市電電壓")
				.Add("市電頻率")
				.Add("電流/功率")
				.Add("MainSync", "市電解列")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Gen").Nodes
				.Add("母排選項")
				.Add("母排電流")
				.Add("母排功率")
			End With

			With TreeView1.Nodes.Item(0).Nodes.Item("Output").Nodes
				.Add("繼電器輸出口設置")
				.Add("自定義組合輸出1-2")
				.Add("自定義組合輸出3-4")
				.Add("自定義組合輸出5-6")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Alternative").Nodes
				.Add("配置1")
				.Add("配置2")
				.Add("配置3")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Sync").Nodes
				.Add("同步檢測")
				.Add("多機同步")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("SyncAdjust").Nodes
				.Add("多機通訊")
				.Add("同步控制")
				.Add("負載控制")
				.Add("負載大小")
			End With
			TreeView1.Nodes.Add("模塊監控")
			With TreeView1.Nodes.Item(1).Nodes
				.Add("遠程控制")
				.Add("模塊狀態")
				.Add("電量顯示")
				.Add("歷史記錄及模塊信息")
			End With
			TreeView1.Nodes.Add("模塊校準")


			TreeView1.Nodes.Item(2).Nodes.Add("日期/時間及累計數據")
			If PNodeIndex = 2 And ChildIndex = 1 Then
				TreeView1.Nodes.Item(2).Nodes.Add("數據校準")
			End If
		ElseIf InitValue(1) = 1 Then
			' English labels with the same tree shape as the Chinese branches.
			TreeView1.Nodes.Clear()
			TreeView1.Nodes.Add("Module")
			With TreeView1.Nodes.Item(0).Nodes
				.Add("Module", "Module Settings")
				.Add("Mains", "Mains")
				.Add("Timer", "Timers")
				.Add("Voltage", "Battery Voltage")
				.Add("Gen", "Bus")
				.Add("Switch", "Switch")
				.Add("Input", "Digital Inputs")
				.Add("Output", "Relay Outputs")
				.Add("Scheduled Run", "Scheduled Run")
				.Add("Scheduled Not Run", "Scheduled Not Run")
				.Add("Maintenance", "Maintenance")
				' Here the key is "Alternative Config", not "Alternative" as in the Chinese
				' branches. Any lookup of this node by key must use the key of the active
				' language, as the Item call further down does.
				.Add("Alternative Config", "Alternative Config")
				.Add("Sync", "Sync")
				.Add("SyncAdjust", "Sync Calibration")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Mains").Nodes
				.Add("Mains Options")
				.Add("Mains Voltage")
				.Add("Mains Frequency")
				.Add("Current/Power")
				.Add("MainSync", "Mains Decoupling")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Gen").Nodes
				.Add("Bus Options")
				.Add("Bus Current")
				.Add("Bus Power")
			End With

			With TreeView1.Nodes.Item(0).Nodes.Item("Output").Nodes
				.Add("Relay Outputs")
				.Add("User Defined Combined 1-2")
				.Add("User Defined Combined 3-4")
				.Add("User Defined Combined 5-6")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Alternative Config").Nodes
				.Add("Configuration 1")
				.Add("Configuration 2")
				.Add("Configuration 3")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Sync").Nodes
				.Add("Check Sync")
				.Add("Multi Sync")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("SyncAdjust").Nodes
				.Add("MSC")
				.Add("Sync Control")
				.Add("Load Control")
				.Add("Load Levels")
			End With
			TreeView1.Nodes.Add("Module Monitoring")
			With TreeView1.Nodes.Item(1).Nodes
				.Add("Remote Control")
				.Add("Module Status")
				.Add("Electricity Display")
				.Add("Event Log and Module Info")
			End With
			TreeView1.Nodes.Add("Module Calibrate")

			TreeView1.Nodes.Item(2).Nodes.Add("Date/Time and Accumulation")
			If PNodeIndex = 2 And ChildIndex = 1 Then
				TreeView1.Nodes.Item(2).Nodes.Add("Data Calibrate")
			End If
		End If

		' Runs after every branch. When InitValue(1) is not 0, 1 or 2, the tree is neither cleared
		' nor rebuilt and only this call executes.
		TreeView1.EndUpdate()

	End Sub

	''' <summary>
	''' Builds the smaller menu with eight keyed configuration pages. The Mains, Timer, scheduling,
	''' maintenance and alternative pages are absent, and SyncAdjust has two sub-pages instead of
	''' four.
	''' </summary>
	Public Sub HGM9000_9580()
		If InitValue(1) = 0 Then
			TreeView1.Nodes.Clear()
			TreeView1.BeginUpdate()

			TreeView1.Nodes.Add("模块配置")
			With TreeView1.Nodes.Item(0).Nodes
				.Add("Module", "模块设置")
				.Add("Voltage", "供电电池电压")
				.Add("Gen", "母排设置")
				.Add("Switch", "开关设置")
				.Add("Input", "开关量输入口设置")
				.Add("Output", "继电器输出口设置")
				.Add("Sync", "同步设置")
				.Add("SyncAdjust", "同步校准")
			End With


			With TreeView1.Nodes.Item(0).Nodes.Item("Output").Nodes
				.Add("继电器输出口设置")
				.Add("自定义组合输出1-2")
				.Add("自定义组合输出3-4")
				.Add("自定义组合输出5-6")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Sync").Nodes
				.Add("同步检测")
				.Add("多机同步")
			End With
			' These are the first two of the four sync-calibration sub-pages the other method
			' builds, so they keep indices 0 and 1.
			With TreeView1.Nodes.Item(0).Nodes.Item("SyncAdjust").Nodes
				.Add("多机通讯")
				.Add("同步控制")
			End With
			TreeView1.Nodes.Add("模块监控")
			With TreeView1.Nodes.Item(1).Nodes
				.Add("远程控制")
				.Add("模块状态")
				.Add("电量显示")
				.Add("历史记录及模块信息")
			End With
			TreeView1.Nodes.Add("模块校准")
			' Unlike the other method, this calibration child is labelled for date and time only,
			' without accumulated data.
			TreeView1.Nodes.Item(2).Nodes.Add("日期/时间")
			If PNodeIndex = 2 And ChildIndex = 1 Then
				TreeView1.Nodes.Item(2).Nodes.Add("数据校准")
			End If


		ElseIf InitValue(1) = 2 Then
			' Same tree shape and keys as the branch above, with Traditional Chinese labels.
			TreeView1.Nodes.Clear()
			TreeView1.BeginUpdate()
			TreeView1.Nodes.Add("模塊配置")
			With TreeView1.Nodes.Item(0).Nodes
				.Add("Module", "模塊設置")
				.Add("Voltage", "供電電池電壓")
				.Add("Gen", "母排設置")
				.Add("Switch", "開關設置")
				.Add("Input", "開關量輸入口設置")
				.Add("Output", "繼電器輸出口設置")
				.Add("Sync", "同步設置")
				.Add("SyncAdjust", "同步校準")
			End With


			With TreeView1.Nodes.Item(0).Nodes.Item("Output").Nodes
				.Add("繼電器輸出口設置")
				.Add("自定義組合輸出1-2")
				.Add("自定義組合輸出3-4")
				.Add("自定義組合輸出5-6")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Sync").Nodes
				.Add("同步檢測")
				.Add("多機同步")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("SyncAdjust").Nodes
				.Add("多機通訊")
				.Add("同步控制")
			End With
			TreeView1.Nodes.Add("模塊監控")
			With TreeView1.Nodes.Item(1).Nodes
				.Add("遠程控制")
				.Add("模塊狀態")
				.Add("電量顯示")
				.Add("歷史記錄及模塊信息")
			End With
			TreeView1.Nodes.Add("模塊校準")
			TreeView1.Nodes.Item(2).Nodes.Add("日期/時間")
			If PNodeIndex = 2 And ChildIndex = 1 Then
				TreeView1.Nodes.Item(2).Nodes.Add("數據校準")
			End If
		ElseIf InitValue(1) = 1 Then
			' English labels. This variant has no alternative-configuration node, so every key
			' here matches the Chinese branches.
			TreeView1.Nodes.Clear()
			TreeView1.Nodes.Add("Module")
			With TreeView1.Nodes.Item(0).Nodes
				.Add("Module", "Module Settings")
				.Add("Voltage", "Battery Voltage")
				.Add("Gen", "Bus")
				.Add("Switch", "Switch")
				.Add("Input", "Digital Inputs")
				.Add("Output", "Relay Outputs")
				.Add("Sync", "Sync")
				.Add("SyncAdjust", "Sync Calibration")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Output").Nodes
				.Add("Relay Outputs")
				.Add("User Defined Combined 1-2")
				.Add("User Defined Combined 3-4")
				.Add("User Defined Combined 5-6")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("Sync").Nodes
				.Add("Check Sync")
				.Add("Multi Sync")
			End With
			With TreeView1.Nodes.Item(0).Nodes.Item("SyncAdjust").Nodes
				.Add("MSC")
				.Add("Sync Control")
			End With
			TreeView1.Nodes.Add("Module Monitoring")
			With TreeView1.Nodes.Item(1).Nodes
				.Add("Remote Control")
				.Add("Module Status")
				.Add("Electricity Display")
				.Add("Event Log and Module Info")
			End With
			TreeView1.Nodes.Add("Module Calibrate")
			TreeView1.Nodes.Item(2).Nodes.Add("Date/Time")
			' Same index test as in HGM9000_9560; when it passes, the added node sits at root 2,
			' child 1.
			If PNodeIndex = 2 And ChildIndex = 1 Then
				TreeView1.Nodes.Item(2).Nodes.Add("Data Calibrate")
			End If
		End If

		' Like the call in HGM9000_9560, it runs whatever InitValue(1) holds, even when no branch
		' rebuilt the tree.
		TreeView1.EndUpdate()
	End Sub

End Class
