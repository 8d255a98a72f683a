<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ReadLog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ReadLog))
        Me.AxTChart1 = New AxTeeChart.AxTChart()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_FuelConsumption = New System.Windows.Forms.Label()
        Me.lbl_TurboPressure = New System.Windows.Forms.Label()
        Me.lbl_kbc2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_dl_A = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lbl_CoolantPressure = New System.Windows.Forms.Label()
        Me.lbl_OilTemperature = New System.Windows.Forms.Label()
        Me.lbl_DY_Charger = New System.Windows.Forms.Label()
        Me.lbl_sd_UAB = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_fd_UCA = New System.Windows.Forms.Label()
        Me.Label501 = New System.Windows.Forms.Label()
        Me.lbl_ExhaustTemperature = New System.Windows.Forms.Label()
        Me.lbl_kbc1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lbl_Kvar = New System.Windows.Forms.Label()
        Me.lbl_sd_UC = New System.Windows.Forms.Label()
        Me.lbl_fd_HZ = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lbl_CoolantLevel = New System.Windows.Forms.Label()
        Me.lbl_DY_Battery = New System.Windows.Forms.Label()
        Me.lbl_sd_UBC = New System.Windows.Forms.Label()
        Me.lbl_sd_UB = New System.Windows.Forms.Label()
        Me.lbl_KV = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lbl_fd_UA = New System.Windows.Forms.Label()
        Me.lbl_fd_UBC = New System.Windows.Forms.Label()
        Me.lbl_dl_B = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbl_FuelPressure = New System.Windows.Forms.Label()
        Me.lbl_Temp = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label502 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_InletTemperature = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbl_Level = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_sd_HZ = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lbl_KW = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lbl_fd_UC = New System.Windows.Forms.Label()
        Me.lbl_sd_UCA = New System.Windows.Forms.Label()
        Me.lbl_speed = New System.Windows.Forms.Label()
        Me.lbl_PF = New System.Windows.Forms.Label()
        Me.lbl_sd_UA = New System.Windows.Forms.Label()
        Me.lbl_dl_Earth = New System.Windows.Forms.Label()
        Me.lbl_fd_UB = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lbl_dl_Negative = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.lbl_dl_C = New System.Windows.Forms.Label()
        Me.lbl_fd_UAB = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lbl_FuelTemperature = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lbl_Oil = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ListBox7 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListSafetyStop = New System.Windows.Forms.ListBox()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.ListSafetyTrip = New System.Windows.Forms.ListBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button8 = New System.Windows.Forms.Button()
        CType(Me.AxTChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxTChart1
        '
        resources.ApplyResources(Me.AxTChart1, "AxTChart1")
        Me.AxTChart1.Name = "AxTChart1"
        Me.AxTChart1.OcxState = CType(resources.GetObject("AxTChart1.OcxState"), System.Windows.Forms.AxHost.State)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.lbl_FuelConsumption)
        Me.Panel2.Controls.Add(Me.lbl_TurboPressure)
        Me.Panel2.Controls.Add(Me.lbl_kbc2)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.lbl_dl_A)
        Me.Panel2.Controls.Add(Me.lblTime)
        Me.Panel2.Controls.Add(Me.lbl_CoolantPressure)
        Me.Panel2.Controls.Add(Me.lbl_OilTemperature)
        Me.Panel2.Controls.Add(Me.lbl_DY_Charger)
        Me.Panel2.Controls.Add(Me.lbl_sd_UAB)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lbl_fd_UCA)
        Me.Panel2.Controls.Add(Me.Label501)
        Me.Panel2.Controls.Add(Me.lbl_ExhaustTemperature)
        Me.Panel2.Controls.Add(Me.lbl_kbc1)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.lbl_Kvar)
        Me.Panel2.Controls.Add(Me.lbl_sd_UC)
        Me.Panel2.Controls.Add(Me.lbl_fd_HZ)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.Label33)
        Me.Panel2.Controls.Add(Me.lbl_CoolantLevel)
        Me.Panel2.Controls.Add(Me.lbl_DY_Battery)
        Me.Panel2.Controls.Add(Me.lbl_sd_UBC)
        Me.Panel2.Controls.Add(Me.lbl_sd_UB)
        Me.Panel2.Controls.Add(Me.lbl_KV)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.lbl_fd_UA)
        Me.Panel2.Controls.Add(Me.lbl_fd_UBC)
        Me.Panel2.Controls.Add(Me.lbl_dl_B)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.lbl_FuelPressure)
        Me.Panel2.Controls.Add(Me.lbl_Temp)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.Label502)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.lbl_InletTemperature)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.lbl_Level)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.lbl_sd_HZ)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.lbl_KW)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.lbl_fd_UC)
        Me.Panel2.Controls.Add(Me.lbl_sd_UCA)
        Me.Panel2.Controls.Add(Me.lbl_speed)
        Me.Panel2.Controls.Add(Me.lbl_PF)
        Me.Panel2.Controls.Add(Me.lbl_sd_UA)
        Me.Panel2.Controls.Add(Me.lbl_dl_Earth)
        Me.Panel2.Controls.Add(Me.lbl_fd_UB)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.lbl_dl_Negative)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.lbl_dl_C)
        Me.Panel2.Controls.Add(Me.lbl_fd_UAB)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.lbl_FuelTemperature)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.lbl_Oil)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Name = "Panel2"
        '
        'lbl_FuelConsumption
        '
        resources.ApplyResources(Me.lbl_FuelConsumption, "lbl_FuelConsumption")
        Me.lbl_FuelConsumption.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FuelConsumption.ForeColor = System.Drawing.Color.White
        Me.lbl_FuelConsumption.Name = "lbl_FuelConsumption"
        '
        'lbl_TurboPressure
        '
        resources.ApplyResources(Me.lbl_TurboPressure, "lbl_TurboPressure")
        Me.lbl_TurboPressure.BackColor = System.Drawing.Color.Transparent
        Me.lbl_TurboPressure.ForeColor = System.Drawing.Color.White
        Me.lbl_TurboPressure.Name = "lbl_TurboPressure"
        '
        'lbl_kbc2
        '
        resources.ApplyResources(Me.lbl_kbc2, "lbl_kbc2")
        Me.lbl_kbc2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_kbc2.ForeColor = System.Drawing.Color.White
        Me.lbl_kbc2.Name = "lbl_kbc2"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Name = "Label5"
        '
        'Label58
        '
        resources.ApplyResources(Me.Label58, "Label58")
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Name = "Label58"
        '
        'Label56
        '
        resources.ApplyResources(Me.Label56, "Label56")
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Name = "Label56"
        '
        'Label57
        '
        resources.ApplyResources(Me.Label57, "Label57")
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Name = "Label57"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Name = "Label1"
        '
        'lbl_dl_A
        '
        resources.ApplyResources(Me.lbl_dl_A, "lbl_dl_A")
        Me.lbl_dl_A.BackColor = System.Drawing.Color.Transparent
        Me.lbl_dl_A.ForeColor = System.Drawing.Color.White
        Me.lbl_dl_A.Name = "lbl_dl_A"
        '
        'lblTime
        '
        resources.ApplyResources(Me.lblTime, "lblTime")
        Me.lblTime.BackColor = System.Drawing.Color.Transparent
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Name = "lblTime"
        '
        'lbl_CoolantPressure
        '
        resources.ApplyResources(Me.lbl_CoolantPressure, "lbl_CoolantPressure")
        Me.lbl_CoolantPressure.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CoolantPressure.ForeColor = System.Drawing.Color.White
        Me.lbl_CoolantPressure.Name = "lbl_CoolantPressure"
        '
        'lbl_OilTemperature
        '
        resources.ApplyResources(Me.lbl_OilTemperature, "lbl_OilTemperature")
        Me.lbl_OilTemperature.BackColor = System.Drawing.Color.Transparent
        Me.lbl_OilTemperature.ForeColor = System.Drawing.Color.White
        Me.lbl_OilTemperature.Name = "lbl_OilTemperature"
        '
        'lbl_DY_Charger
        '
        resources.ApplyResources(Me.lbl_DY_Charger, "lbl_DY_Charger")
        Me.lbl_DY_Charger.BackColor = System.Drawing.Color.Transparent
        Me.lbl_DY_Charger.ForeColor = System.Drawing.Color.White
        Me.lbl_DY_Charger.Name = "lbl_DY_Charger"
        '
        'lbl_sd_UAB
        '
        resources.ApplyResources(Me.lbl_sd_UAB, "lbl_sd_UAB")
        Me.lbl_sd_UAB.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sd_UAB.ForeColor = System.Drawing.Color.White
        Me.lbl_sd_UAB.Name = "lbl_sd_UAB"
        '
        'Label29
        '
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Name = "Label29"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Name = "Label11"
        '
        'Label52
        '
        resources.ApplyResources(Me.Label52, "Label52")
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.ForeColor = System.Drawing.Color.White
        Me.Label52.Name = "Label52"
        '
        'Label48
        '
        resources.ApplyResources(Me.Label48, "Label48")
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Name = "Label48"
        '
        'Label55
        '
        resources.ApplyResources(Me.Label55, "Label55")
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Name = "Label55"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Name = "Label3"
        '
        'lbl_fd_UCA
        '
        resources.ApplyResources(Me.lbl_fd_UCA, "lbl_fd_UCA")
        Me.lbl_fd_UCA.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fd_UCA.ForeColor = System.Drawing.Color.White
        Me.lbl_fd_UCA.Name = "lbl_fd_UCA"
        '
        'Label501
        '
        resources.ApplyResources(Me.Label501, "Label501")
        Me.Label501.BackColor = System.Drawing.Color.Transparent
        Me.Label501.ForeColor = System.Drawing.Color.White
        Me.Label501.Name = "Label501"
        '
        'lbl_ExhaustTemperature
        '
        resources.ApplyResources(Me.lbl_ExhaustTemperature, "lbl_ExhaustTemperature")
        Me.lbl_ExhaustTemperature.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ExhaustTemperature.ForeColor = System.Drawing.Color.White
        Me.lbl_ExhaustTemperature.Name = "lbl_ExhaustTemperature"
        '
        'lbl_kbc1
        '
        resources.ApplyResources(Me.lbl_kbc1, "lbl_kbc1")
        Me.lbl_kbc1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_kbc1.ForeColor = System.Drawing.Color.White
        Me.lbl_kbc1.Name = "lbl_kbc1"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Name = "Label21"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Name = "Label19"
        '
        'Label32
        '
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Name = "Label32"
        '
        'lbl_Kvar
        '
        resources.ApplyResources(Me.lbl_Kvar, "lbl_Kvar")
        Me.lbl_Kvar.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Kvar.ForeColor = System.Drawing.Color.White
        Me.lbl_Kvar.Name = "lbl_Kvar"
        '
        'lbl_sd_UC
        '
        resources.ApplyResources(Me.lbl_sd_UC, "lbl_sd_UC")
        Me.lbl_sd_UC.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sd_UC.ForeColor = System.Drawing.Color.White
        Me.lbl_sd_UC.Name = "lbl_sd_UC"
        '
        'lbl_fd_HZ
        '
        resources.ApplyResources(Me.lbl_fd_HZ, "lbl_fd_HZ")
        Me.lbl_fd_HZ.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fd_HZ.ForeColor = System.Drawing.Color.White
        Me.lbl_fd_HZ.Name = "lbl_fd_HZ"
        '
        'Label42
        '
        resources.ApplyResources(Me.Label42, "Label42")
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Name = "Label42"
        '
        'Label33
        '
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Name = "Label33"
        '
        'lbl_CoolantLevel
        '
        resources.ApplyResources(Me.lbl_CoolantLevel, "lbl_CoolantLevel")
        Me.lbl_CoolantLevel.BackColor = System.Drawing.Color.Transparent
        Me.lbl_CoolantLevel.ForeColor = System.Drawing.Color.White
        Me.lbl_CoolantLevel.Name = "lbl_CoolantLevel"
        '
        'lbl_DY_Battery
        '
        resources.ApplyResources(Me.lbl_DY_Battery, "lbl_DY_Battery")
        Me.lbl_DY_Battery.BackColor = System.Drawing.Color.Transparent
        Me.lbl_DY_Battery.ForeColor = System.Drawing.Color.White
        Me.lbl_DY_Battery.Name = "lbl_DY_Battery"
        '
        'lbl_sd_UBC
        '
        resources.ApplyResources(Me.lbl_sd_UBC, "lbl_sd_UBC")
        Me.lbl_sd_UBC.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sd_UBC.ForeColor = System.Drawing.Color.White
        Me.lbl_sd_UBC.Name = "lbl_sd_UBC"
        '
        'lbl_sd_UB
        '
        resources.ApplyResources(Me.lbl_sd_UB, "lbl_sd_UB")
        Me.lbl_sd_UB.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sd_UB.ForeColor = System.Drawing.Color.White
        Me.lbl_sd_UB.Name = "lbl_sd_UB"
        '
        'lbl_KV
        '
        resources.ApplyResources(Me.lbl_KV, "lbl_KV")
        Me.lbl_KV.BackColor = System.Drawing.Color.Transparent
        Me.lbl_KV.ForeColor = System.Drawing.Color.White
        Me.lbl_KV.Name = "lbl_KV"
        '
        'Label40
        '
        resources.ApplyResources(Me.Label40, "Label40")
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Name = "Label40"
        '
        'Label51
        '
        resources.ApplyResources(Me.Label51, "Label51")
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.ForeColor = System.Drawing.Color.White
        Me.Label51.Name = "Label51"
        '
        'lbl_fd_UA
        '
        resources.ApplyResources(Me.lbl_fd_UA, "lbl_fd_UA")
        Me.lbl_fd_UA.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fd_UA.ForeColor = System.Drawing.Color.White
        Me.lbl_fd_UA.Name = "lbl_fd_UA"
        '
        'lbl_fd_UBC
        '
        resources.ApplyResources(Me.lbl_fd_UBC, "lbl_fd_UBC")
        Me.lbl_fd_UBC.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fd_UBC.ForeColor = System.Drawing.Color.White
        Me.lbl_fd_UBC.Name = "lbl_fd_UBC"
        '
        'lbl_dl_B
        '
        resources.ApplyResources(Me.lbl_dl_B, "lbl_dl_B")
        Me.lbl_dl_B.BackColor = System.Drawing.Color.Transparent
        Me.lbl_dl_B.ForeColor = System.Drawing.Color.White
        Me.lbl_dl_B.Name = "lbl_dl_B"
        '
        'Label50
        '
        resources.ApplyResources(Me.Label50, "Label50")
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Name = "Label50"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Name = "Label13"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Name = "Label27"
        '
        'lbl_FuelPressure
        '
        resources.ApplyResources(Me.lbl_FuelPressure, "lbl_FuelPressure")
        Me.lbl_FuelPressure.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FuelPressure.ForeColor = System.Drawing.Color.White
        Me.lbl_FuelPressure.Name = "lbl_FuelPressure"
        '
        'lbl_Temp
        '
        resources.ApplyResources(Me.lbl_Temp, "lbl_Temp")
        Me.lbl_Temp.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Temp.ForeColor = System.Drawing.Color.White
        Me.lbl_Temp.Name = "lbl_Temp"
        '
        'Label36
        '
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Name = "Label36"
        '
        'Label49
        '
        resources.ApplyResources(Me.Label49, "Label49")
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Name = "Label49"
        '
        'Label502
        '
        resources.ApplyResources(Me.Label502, "Label502")
        Me.Label502.BackColor = System.Drawing.Color.Transparent
        Me.Label502.ForeColor = System.Drawing.Color.White
        Me.Label502.Name = "Label502"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Name = "Label9"
        '
        'lbl_InletTemperature
        '
        resources.ApplyResources(Me.lbl_InletTemperature, "lbl_InletTemperature")
        Me.lbl_InletTemperature.BackColor = System.Drawing.Color.Transparent
        Me.lbl_InletTemperature.ForeColor = System.Drawing.Color.White
        Me.lbl_InletTemperature.Name = "lbl_InletTemperature"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Name = "Label23"
        '
        'lbl_Level
        '
        resources.ApplyResources(Me.lbl_Level, "lbl_Level")
        Me.lbl_Level.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Level.ForeColor = System.Drawing.Color.White
        Me.lbl_Level.Name = "lbl_Level"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Name = "Label20"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Name = "Label14"
        '
        'Label38
        '
        resources.ApplyResources(Me.Label38, "Label38")
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Name = "Label38"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Name = "Label17"
        '
        'lbl_sd_HZ
        '
        resources.ApplyResources(Me.lbl_sd_HZ, "lbl_sd_HZ")
        Me.lbl_sd_HZ.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sd_HZ.ForeColor = System.Drawing.Color.White
        Me.lbl_sd_HZ.Name = "lbl_sd_HZ"
        '
        'Label34
        '
        resources.ApplyResources(Me.Label34, "Label34")
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Name = "Label34"
        '
        'lbl_KW
        '
        resources.ApplyResources(Me.lbl_KW, "lbl_KW")
        Me.lbl_KW.BackColor = System.Drawing.Color.Transparent
        Me.lbl_KW.ForeColor = System.Drawing.Color.White
        Me.lbl_KW.Name = "lbl_KW"
        '
        'Label39
        '
        resources.ApplyResources(Me.Label39, "Label39")
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Name = "Label39"
        '
        'lbl_fd_UC
        '
        resources.ApplyResources(Me.lbl_fd_UC, "lbl_fd_UC")
        Me.lbl_fd_UC.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fd_UC.ForeColor = System.Drawing.Color.White
        Me.lbl_fd_UC.Name = "lbl_fd_UC"
        '
        'lbl_sd_UCA
        '
        resources.ApplyResources(Me.lbl_sd_UCA, "lbl_sd_UCA")
        Me.lbl_sd_UCA.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sd_UCA.ForeColor = System.Drawing.Color.White
        Me.lbl_sd_UCA.Name = "lbl_sd_UCA"
        '
        'lbl_speed
        '
        resources.ApplyResources(Me.lbl_speed, "lbl_speed")
        Me.lbl_speed.BackColor = System.Drawing.Color.Transparent
        Me.lbl_speed.ForeColor = System.Drawing.Color.White
        Me.lbl_speed.Name = "lbl_speed"
        '
        'lbl_PF
        '
        resources.ApplyResources(Me.lbl_PF, "lbl_PF")
        Me.lbl_PF.BackColor = System.Drawing.Color.Transparent
        Me.lbl_PF.ForeColor = System.Drawing.Color.White
        Me.lbl_PF.Name = "lbl_PF"
        '
        'lbl_sd_UA
        '
        resources.ApplyResources(Me.lbl_sd_UA, "lbl_sd_UA")
        Me.lbl_sd_UA.BackColor = System.Drawing.Color.Transparent
        Me.lbl_sd_UA.ForeColor = System.Drawing.Color.White
        Me.lbl_sd_UA.Name = "lbl_sd_UA"
        '
        'lbl_dl_Earth
        '
        resources.ApplyResources(Me.lbl_dl_Earth, "lbl_dl_Earth")
        Me.lbl_dl_Earth.BackColor = System.Drawing.Color.Transparent
        Me.lbl_dl_Earth.ForeColor = System.Drawing.Color.White
        Me.lbl_dl_Earth.Name = "lbl_dl_Earth"
        '
        'lbl_fd_UB
        '
        resources.ApplyResources(Me.lbl_fd_UB, "lbl_fd_UB")
        Me.lbl_fd_UB.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fd_UB.ForeColor = System.Drawing.Color.White
        Me.lbl_fd_UB.Name = "lbl_fd_UB"
        '
        'Label31
        '
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Name = "Label31"
        '
        'lbl_dl_Negative
        '
        resources.ApplyResources(Me.lbl_dl_Negative, "lbl_dl_Negative")
        Me.lbl_dl_Negative.BackColor = System.Drawing.Color.Transparent
        Me.lbl_dl_Negative.ForeColor = System.Drawing.Color.White
        Me.lbl_dl_Negative.Name = "lbl_dl_Negative"
        '
        'Label45
        '
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Name = "Label45"
        '
        'lbl_dl_C
        '
        resources.ApplyResources(Me.lbl_dl_C, "lbl_dl_C")
        Me.lbl_dl_C.BackColor = System.Drawing.Color.Transparent
        Me.lbl_dl_C.ForeColor = System.Drawing.Color.White
        Me.lbl_dl_C.Name = "lbl_dl_C"
        '
        'lbl_fd_UAB
        '
        resources.ApplyResources(Me.lbl_fd_UAB, "lbl_fd_UAB")
        Me.lbl_fd_UAB.BackColor = System.Drawing.Color.Transparent
        Me.lbl_fd_UAB.ForeColor = System.Drawing.Color.White
        Me.lbl_fd_UAB.Name = "lbl_fd_UAB"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Name = "Label15"
        '
        'lbl_FuelTemperature
        '
        resources.ApplyResources(Me.lbl_FuelTemperature, "lbl_FuelTemperature")
        Me.lbl_FuelTemperature.BackColor = System.Drawing.Color.Transparent
        Me.lbl_FuelTemperature.ForeColor = System.Drawing.Color.White
        Me.lbl_FuelTemperature.Name = "lbl_FuelTemperature"
        '
        'Label44
        '
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        '
        'lbl_Oil
        '
        resources.ApplyResources(Me.lbl_Oil, "lbl_Oil")
        Me.lbl_Oil.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Oil.ForeColor = System.Drawing.Color.White
        Me.lbl_Oil.Name = "lbl_Oil"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Name = "Label25"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Name = "Label7"
        '
        'Label43
        '
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        '
        'GroupBox13
        '
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.Controls.Add(Me.ListBox7)
        Me.GroupBox13.Controls.Add(Me.ListBox1)
        Me.GroupBox13.Controls.Add(Me.Label16)
        Me.GroupBox13.Controls.Add(Me.Label12)
        Me.GroupBox13.Controls.Add(Me.Label2)
        Me.GroupBox13.Controls.Add(Me.ListSafetyStop)
        Me.GroupBox13.Controls.Add(Me.ListBox2)
        Me.GroupBox13.Controls.Add(Me.ListSafetyTrip)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.ListBox3)
        Me.GroupBox13.Controls.Add(Me.Label18)
        Me.GroupBox13.Controls.Add(Me.ListBox4)
        Me.GroupBox13.Controls.Add(Me.Label4)
        Me.GroupBox13.Controls.Add(Me.Label6)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Red
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        '
        'ListBox7
        '
        resources.ApplyResources(Me.ListBox7, "ListBox7")
        Me.ListBox7.FormattingEnabled = True
        Me.ListBox7.Name = "ListBox7"
        '
        'ListBox1
        '
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Name = "ListBox1"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Crimson
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Name = "Label16"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.OliveDrab
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Name = "Label12"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Olive
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Name = "Label2"
        '
        'ListSafetyStop
        '
        resources.ApplyResources(Me.ListSafetyStop, "ListSafetyStop")
        Me.ListSafetyStop.FormattingEnabled = True
        Me.ListSafetyStop.Name = "ListSafetyStop"
        '
        'ListBox2
        '
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Name = "ListBox2"
        '
        'ListSafetyTrip
        '
        resources.ApplyResources(Me.ListSafetyTrip, "ListSafetyTrip")
        Me.ListSafetyTrip.FormattingEnabled = True
        Me.ListSafetyTrip.Name = "ListSafetyTrip"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Yellow
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Name = "Label46"
        '
        'ListBox3
        '
        resources.ApplyResources(Me.ListBox3, "ListBox3")
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Name = "ListBox3"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LimeGreen
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Name = "Label18"
        '
        'ListBox4
        '
        resources.ApplyResources(Me.ListBox4, "ListBox4")
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Name = "ListBox4"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Red
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Purple
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Name = "Label6"
        '
        'DateTimePicker1
        '
        resources.ApplyResources(Me.DateTimePicker1, "DateTimePicker1")
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Name = "DateTimePicker1"
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Name = "Label8"
        '
        'Button5
        '
        resources.ApplyResources(Me.Button5, "Button5")
        Me.Button5.BackgroundImage = My.Resources.Resources.right04
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button5.Name = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.BackgroundImage = My.Resources.Resources.left2
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.BackgroundImage = My.Resources.Resources.right3
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.BackgroundImage = My.Resources.Resources.left01
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        resources.ApplyResources(Me.Button6, "Button6")
        Me.Button6.Name = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Name = "Label10"
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowGroups = False
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.List
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ComboBox1
        '
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {resources.GetString("ComboBox1.Items"), resources.GetString("ComboBox1.Items1"), resources.GetString("ComboBox1.Items2")})
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Button8
        '
        resources.ApplyResources(Me.Button8, "Button8")
        Me.Button8.Name = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Frm_ReadLog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxTChart1)
        Me.Name = "Frm_ReadLog"
        CType(Me.AxTChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AxTChart1 As AxTeeChart.AxTChart
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_sd_UAB As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_kbc2 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents lbl_dl_A As System.Windows.Forms.Label
    Friend WithEvents lbl_DY_Charger As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents lbl_fd_UCA As System.Windows.Forms.Label
    Friend WithEvents lbl_kbc1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lbl_Kvar As System.Windows.Forms.Label
    Friend WithEvents lbl_fd_HZ As System.Windows.Forms.Label
    Friend WithEvents lbl_DY_Battery As System.Windows.Forms.Label
    Friend WithEvents lbl_sd_UB As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents lbl_fd_UBC As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Level As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbl_KW As System.Windows.Forms.Label
    Friend WithEvents lbl_fd_UC As System.Windows.Forms.Label
    Friend WithEvents lbl_speed As System.Windows.Forms.Label
    Friend WithEvents lbl_sd_UA As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents lbl_fd_UAB As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Oil As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lbl_dl_C As System.Windows.Forms.Label
    Friend WithEvents lbl_fd_UB As System.Windows.Forms.Label
    Friend WithEvents lbl_PF As System.Windows.Forms.Label
    Friend WithEvents lbl_sd_UCA As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lbl_sd_HZ As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label502 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Temp As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_dl_B As System.Windows.Forms.Label
    Friend WithEvents lbl_fd_UA As System.Windows.Forms.Label
    Friend WithEvents lbl_KV As System.Windows.Forms.Label
    Friend WithEvents lbl_sd_UBC As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbl_sd_UC As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label501 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox7 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_dl_Negative As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lbl_dl_Earth As System.Windows.Forms.Label
    Friend WithEvents lbl_FuelConsumption As System.Windows.Forms.Label
    Friend WithEvents lbl_TurboPressure As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents lbl_CoolantPressure As System.Windows.Forms.Label
    Friend WithEvents lbl_OilTemperature As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lbl_ExhaustTemperature As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents lbl_CoolantLevel As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents lbl_FuelPressure As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lbl_InletTemperature As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lbl_FuelTemperature As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ListSafetyStop As System.Windows.Forms.ListBox
    Friend WithEvents ListSafetyTrip As System.Windows.Forms.ListBox
End Class
