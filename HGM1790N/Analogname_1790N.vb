''' <summary>
''' Live words (RealTimeData, by the Monitor enum) that the calibration page reads, named as that
''' page names them: the 1790N measures one generator voltage (UA) and one current (A).
''' </summary>
Public Enum Analogname_1790N
    Volt_Gen_BC = Mod_Enum_1790N.Monitor.发电UA
    Current_Load_A = Mod_Enum_1790N.Monitor.A相电流
    Sensor1 = Mod_Enum_1790N.Monitor.水温电阻值
    Sensor2 = Mod_Enum_1790N.Monitor.油压电阻值
    Sensor3 = Mod_Enum_1790N.Monitor.液位电阻值
    BatVolt = Mod_Enum_1790N.Monitor.电池电压
End Enum

''' <summary>
''' Calibration words (JZSJData, by the Adjust enum) that the calibration page reads.
''' </summary>
Public Enum Adjustname_1790N
    Sensor1D = Mod_Enum_1790N.Adjust.水温电阻型系数
    Sensor2D = Mod_Enum_1790N.Adjust.油压电阻型系数
    Sensor3D = Mod_Enum_1790N.Adjust.液位电阻型系数
    DCVolt = Mod_Enum_1790N.Adjust.电池电压系数
End Enum
