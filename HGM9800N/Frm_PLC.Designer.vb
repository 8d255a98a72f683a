<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_PLC
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_PLC))
        Me.FLPMain = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.TSBOpen = New System.Windows.Forms.ToolStripButton()
        Me.TSBSearch = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PLC_NewLabel = New System.Windows.Forms.ToolStripButton()
        Me.PLC_NewVariable = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TSBTimer = New System.Windows.Forms.ToolStripButton()
        Me.TSBCounter = New System.Windows.Forms.ToolStripButton()
        Me.TSBFun = New System.Windows.Forms.ToolStripButton()
        Me.TSBDebug = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.SetFlag = New System.Windows.Forms.ToolStripButton()
        Me.ResetFlag = New System.Windows.Forms.ToolStripButton()
        Me.ToggleFlag = New System.Windows.Forms.ToolStripButton()
        Me.DriveFlag = New System.Windows.Forms.ToolStripButton()
        Me.IncrementCounter = New System.Windows.Forms.ToolStripButton()
        Me.DecrementCounter = New System.Windows.Forms.ToolStripButton()
        Me.ResetCounter = New System.Windows.Forms.ToolStripButton()
        Me.Delay = New System.Windows.Forms.ToolStripButton()
        Me.TriggerFunction = New System.Windows.Forms.ToolStripButton()
        Me.ResetAlarm = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.PLC_FlagTest = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Counter = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Timer = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Instrument = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Variable = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Time = New System.Windows.Forms.ToolStripButton()
        Me.PLC_DayOfWeek = New System.Windows.Forms.ToolStripButton()
        Me.PLC_DayOfMonth = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Week = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Month = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Year = New System.Windows.Forms.ToolStripButton()
        Me.PLC_Button = New System.Windows.Forms.ToolStripButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PicLine = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PicLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'FLPMain
        '
        resources.ApplyResources(Me.FLPMain, "FLPMain")
        Me.FLPMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.FLPMain.Name = "FLPMain"
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'ToolStrip3
        '
        resources.ApplyResources(Me.ToolStrip3, "ToolStrip3")
        Me.ToolStrip3.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSBOpen, Me.TSBSearch, Me.ToolStripSeparator2, Me.PLC_NewLabel, Me.PLC_NewVariable, Me.ToolStripSeparator1, Me.TSBTimer, Me.TSBCounter, Me.TSBFun, Me.TSBDebug})
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'TSBOpen
        '
        resources.ApplyResources(Me.TSBOpen, "TSBOpen")
        Me.TSBOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBOpen.Image = My.Resources.Resources.folder_13
        Me.TSBOpen.Margin = New System.Windows.Forms.Padding(0)
        Me.TSBOpen.Name = "TSBOpen"
        '
        'TSBSearch
        '
        Me.TSBSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBSearch.Image = My.Resources.Resources.PrintPreviewHS
        resources.ApplyResources(Me.TSBSearch, "TSBSearch")
        Me.TSBSearch.Name = "TSBSearch"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'PLC_NewLabel
        '
        Me.PLC_NewLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_NewLabel.Image = My.Resources.Resources.NoteHS
        resources.ApplyResources(Me.PLC_NewLabel, "PLC_NewLabel")
        Me.PLC_NewLabel.Name = "PLC_NewLabel"
        '
        'PLC_NewVariable
        '
        Me.PLC_NewVariable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_NewVariable.Image = My.Resources.Resources.xy
        resources.ApplyResources(Me.PLC_NewVariable, "PLC_NewVariable")
        Me.PLC_NewVariable.Name = "PLC_NewVariable"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'TSBTimer
        '
        Me.TSBTimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBTimer.Image = My.Resources.Resources.SetTimer
        resources.ApplyResources(Me.TSBTimer, "TSBTimer")
        Me.TSBTimer.Name = "TSBTimer"
        '
        'TSBCounter
        '
        Me.TSBCounter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBCounter.Image = My.Resources.Resources.SetCounter
        resources.ApplyResources(Me.TSBCounter, "TSBCounter")
        Me.TSBCounter.Name = "TSBCounter"
        '
        'TSBFun
        '
        Me.TSBFun.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBFun.Image = My.Resources.Resources.SetTriggerFunction
        resources.ApplyResources(Me.TSBFun, "TSBFun")
        Me.TSBFun.Name = "TSBFun"
        '
        'TSBDebug
        '
        Me.TSBDebug.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.TSBDebug.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TSBDebug.Image = My.Resources.Resources.ts
        resources.ApplyResources(Me.TSBDebug, "TSBDebug")
        Me.TSBDebug.Name = "TSBDebug"
        '
        'ToolStrip2
        '
        resources.ApplyResources(Me.ToolStrip2, "ToolStrip2")
        Me.ToolStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ToolStrip2.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SetFlag, Me.ResetFlag, Me.ToggleFlag, Me.DriveFlag, Me.IncrementCounter, Me.DecrementCounter, Me.ResetCounter, Me.Delay, Me.TriggerFunction, Me.ResetAlarm})
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'SetFlag
        '
        Me.SetFlag.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SetFlag.Image = My.Resources.Resources.SetFlag
        resources.ApplyResources(Me.SetFlag, "SetFlag")
        Me.SetFlag.Name = "SetFlag"
        '
        'ResetFlag
        '
        Me.ResetFlag.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResetFlag.Image = My.Resources.Resources.ResetFlag
        resources.ApplyResources(Me.ResetFlag, "ResetFlag")
        Me.ResetFlag.Name = "ResetFlag"
        '
        'ToggleFlag
        '
        Me.ToggleFlag.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToggleFlag.Image = My.Resources.Resources.ToggleFlag
        resources.ApplyResources(Me.ToggleFlag, "ToggleFlag")
        Me.ToggleFlag.Name = "ToggleFlag"
        '
        'DriveFlag
        '
        Me.DriveFlag.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DriveFlag.Image = My.Resources.Resources.DriveFlag
        resources.ApplyResources(Me.DriveFlag, "DriveFlag")
        Me.DriveFlag.Margin = New System.Windows.Forms.Padding(0)
        Me.DriveFlag.Name = "DriveFlag"
        '
        'IncrementCounter
        '
        Me.IncrementCounter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.IncrementCounter.Image = My.Resources.Resources.IncrementCounter
        resources.ApplyResources(Me.IncrementCounter, "IncrementCounter")
        Me.IncrementCounter.Name = "IncrementCounter"
        '
        'DecrementCounter
        '
        Me.DecrementCounter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DecrementCounter.Image = My.Resources.Resources.DecrementCounter
        resources.ApplyResources(Me.DecrementCounter, "DecrementCounter")
        Me.DecrementCounter.Name = "DecrementCounter"
        '
        'ResetCounter
        '
        Me.ResetCounter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResetCounter.Image = My.Resources.Resources.ResetCounter
        resources.ApplyResources(Me.ResetCounter, "ResetCounter")
        Me.ResetCounter.Name = "ResetCounter"
        '
        'Delay
        '
        Me.Delay.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Delay.Image = My.Resources.Resources.Delay
        resources.ApplyResources(Me.Delay, "Delay")
        Me.Delay.Name = "Delay"
        '
        'TriggerFunction
        '
        Me.TriggerFunction.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TriggerFunction.Image = My.Resources.Resources.TriggerFunction
        resources.ApplyResources(Me.TriggerFunction, "TriggerFunction")
        Me.TriggerFunction.Name = "TriggerFunction"
        '
        'ResetAlarm
        '
        Me.ResetAlarm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResetAlarm.Image = My.Resources.Resources.ResetAlarm
        resources.ApplyResources(Me.ResetAlarm, "ResetAlarm")
        Me.ResetAlarm.Name = "ResetAlarm"
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(48, 48)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PLC_FlagTest, Me.PLC_Counter, Me.PLC_Timer, Me.PLC_Instrument, Me.PLC_Variable, Me.PLC_Time, Me.PLC_DayOfWeek, Me.PLC_DayOfMonth, Me.PLC_Week, Me.PLC_Month, Me.PLC_Year, Me.PLC_Button})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        '
        'PLC_FlagTest
        '
        Me.PLC_FlagTest.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_FlagTest.Image = My.Resources.Resources.flag
        resources.ApplyResources(Me.PLC_FlagTest, "PLC_FlagTest")
        Me.PLC_FlagTest.Name = "PLC_FlagTest"
        '
        'PLC_Counter
        '
        Me.PLC_Counter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Counter.Image = My.Resources.Resources.Counter
        resources.ApplyResources(Me.PLC_Counter, "PLC_Counter")
        Me.PLC_Counter.Name = "PLC_Counter"
        '
        'PLC_Timer
        '
        Me.PLC_Timer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Timer.Image = My.Resources.Resources.Timer
        resources.ApplyResources(Me.PLC_Timer, "PLC_Timer")
        Me.PLC_Timer.Name = "PLC_Timer"
        '
        'PLC_Instrument
        '
        Me.PLC_Instrument.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Instrument.Image = My.Resources.Resources.Instrument
        resources.ApplyResources(Me.PLC_Instrument, "PLC_Instrument")
        Me.PLC_Instrument.Margin = New System.Windows.Forms.Padding(0)
        Me.PLC_Instrument.Name = "PLC_Instrument"
        '
        'PLC_Variable
        '
        Me.PLC_Variable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Variable.Image = My.Resources.Resources.Variable
        resources.ApplyResources(Me.PLC_Variable, "PLC_Variable")
        Me.PLC_Variable.Name = "PLC_Variable"
        '
        'PLC_Time
        '
        Me.PLC_Time.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Time.Image = My.Resources.Resources.Time
        resources.ApplyResources(Me.PLC_Time, "PLC_Time")
        Me.PLC_Time.Name = "PLC_Time"
        '
        'PLC_DayOfWeek
        '
        Me.PLC_DayOfWeek.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_DayOfWeek.Image = My.Resources.Resources.DayOfWeek
        resources.ApplyResources(Me.PLC_DayOfWeek, "PLC_DayOfWeek")
        Me.PLC_DayOfWeek.Name = "PLC_DayOfWeek"
        '
        'PLC_DayOfMonth
        '
        Me.PLC_DayOfMonth.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_DayOfMonth.Image = My.Resources.Resources.DayOfMonth
        resources.ApplyResources(Me.PLC_DayOfMonth, "PLC_DayOfMonth")
        Me.PLC_DayOfMonth.Name = "PLC_DayOfMonth"
        '
        'PLC_Week
        '
        Me.PLC_Week.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Week.Image = My.Resources.Resources.WeekInMonth
        resources.ApplyResources(Me.PLC_Week, "PLC_Week")
        Me.PLC_Week.Name = "PLC_Week"
        '
        'PLC_Month
        '
        Me.PLC_Month.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Month.Image = My.Resources.Resources.Month
        resources.ApplyResources(Me.PLC_Month, "PLC_Month")
        Me.PLC_Month.Name = "PLC_Month"
        '
        'PLC_Year
        '
        Me.PLC_Year.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Year.Image = My.Resources.Resources.Year
        resources.ApplyResources(Me.PLC_Year, "PLC_Year")
        Me.PLC_Year.Name = "PLC_Year"
        '
        'PLC_Button
        '
        Me.PLC_Button.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PLC_Button.Image = My.Resources.Resources.Button
        resources.ApplyResources(Me.PLC_Button, "PLC_Button")
        Me.PLC_Button.Name = "PLC_Button"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Goldenrod
        Me.Label2.Name = "Label2"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.ToolStrip3)
        Me.Panel1.Controls.Add(Me.ToolStrip2)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Name = "Panel1"
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Controls.Add(Me.FLPMain)
        Me.Panel3.Controls.Add(Me.PicLine)
        Me.Panel3.Name = "Panel3"
        '
        'PicLine
        '
        Me.PicLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.PicLine.Image = My.Resources.Resources.separate
        resources.ApplyResources(Me.PicLine, "PicLine")
        Me.PicLine.Name = "PicLine"
        Me.PicLine.TabStop = False
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Name = "ListBox1"
        '
        'ListBox2
        '
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Name = "ListBox2"
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.Button3)
        Me.Panel2.Controls.Add(Me.ListBox1)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.ListBox2)
        Me.Panel2.Name = "Panel2"
        '
        'Frm_PLC
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.KeyPreview = True
        Me.Name = "Frm_PLC"
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PicLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents PLC_FlagTest As System.Windows.Forms.ToolStripButton
    Friend WithEvents FLPMain As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PLC_Counter As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_Timer As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_Time As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_DayOfWeek As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_DayOfMonth As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_Week As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_Month As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_Button As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_Instrument As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_Variable As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_Year As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents SetFlag As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResetFlag As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToggleFlag As System.Windows.Forms.ToolStripButton
    Friend WithEvents DriveFlag As System.Windows.Forms.ToolStripButton
    Friend WithEvents IncrementCounter As System.Windows.Forms.ToolStripButton
    Friend WithEvents DecrementCounter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResetCounter As System.Windows.Forms.ToolStripButton
    Friend WithEvents Delay As System.Windows.Forms.ToolStripButton
    Friend WithEvents TriggerFunction As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResetAlarm As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents TSBCounter As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBTimer As System.Windows.Forms.ToolStripButton
    Friend WithEvents PLC_NewLabel As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents TSBSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PLC_NewVariable As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TSBFun As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TSBDebug As System.Windows.Forms.ToolStripButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PicLine As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
