' Keeps a shared monitoring flag in Common.ComCmd raised for as long as this form is open, and
' declares the form's labels and group boxes. On load it sets ReadMonitorData to True, starts
' Timer1 and runs one tick at once, calls Linguister, then picks a tab page from
' Common.MainConnContrType. On close it sets the flag back to False. The two handlers must stay
' paired so that the flag never outlives the form.
Imports NorleNix

Partial Public Class Frm_Power_821
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets handlers in this class bind to these controls through Handles clauses. Each
    ''' field is Nothing until a control is assigned to it.
    ''' </summary>
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt5 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Txt4 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label

    ''' <summary>
    ''' It handles Me.FormClosed in spite of its name, so it runs however the form gets closed and
    ''' undoes the True set in Load.
    ''' </summary>
    Private Sub Frm_ModuleInfo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Common.ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' The flag is raised before the timer starts, so the first tick already sees ReadMonitorData
    ''' as True.
    ''' </summary>
    Private Sub Frm_ModuleInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '模块设置信息 所需采集的信息
        '帮定页面实时刷新 
        Common.ComCmd.ReadMonitorData = True
        '页面启动
        Timer1.Enabled = True
        ' A Windows Forms Timer first fires only after its Interval has elapsed. Calling the
        ' handler directly fills the page at once instead of one interval later.
        Timer1_Tick(sender, e)
        Linguister()
        ' The comparison is exact and case-sensitive under the default Option Compare Binary. Any
        ' other controller type leaves TabControl1 on the page it already shows.
        If Common.MainConnContrType = "FPC1000M" Then
            Me.TabControl1.SelectedIndex = 0
        ElseIf Common.MainConnContrType = "FPC1000T" Then
            Me.TabControl1.SelectedIndex = 1
        End If
    End Sub

End Class
