''' <summary>
''' Pairs 42 readings with integer indices and with labels in Simplified Chinese, Traditional
''' Chinese and English. IndexArrs and the three label arrays are parallel lists. Each index equals
''' the enum member named like its Chinese label. An edit to one list needs the same edit at the
''' same position in the others.
''' </summary>
Module Mod_HXZ
    ''' <summary>
    ''' The order follows the labels, not the numbers: 239 sits between 203 and 204, and 246 follows
    ''' 249, so IndexArrs(17) = 239 pairs with the unbalance current label.
    ''' </summary>
    Public IndexArrs() As Integer = {155, 157, 159, 161, 163, 165, 170, 175, 177, 179, 181, 183, 185, 190, 201, 202, 203, 239, 204, 215, 223, 231, 236, 247, 248, 249, 246, 255, 257, _
    259, 261, 263, 265, 268, 269, 270, 271, 272, 273, 274, 275, 276}
    ''' <summary>
    ''' ArrItem_Index is UInt16 because indices reach 276, past the Byte range; Series_ID is signed,
    ''' so it holds -128 to 127.
    ''' </summary>
    Public Structure HXZItem_Info
        Public ListviewItem_ID As Byte
        Public ArrItem_Index As UInt16
        Public Series_ID As SByte
    End Structure
    ''' <summary>
    ''' Besides the 42 indices in IndexArrs, this also names clock fields 331 to 337 and a version
    ''' index 324, which have no position in IndexArrs or the label arrays.
    ''' </summary>
    Public Enum Enum_Item_Index
        市电UAB = 155
        市电UBC = 157
        市电UCA = 159
        市电UA = 161
        市电UB = 163
        市电UC = 165
        市电频率 = 170
        发电UAB = 175
        发电UBC = 177
        发电UCA = 179
        发电UA = 181
        发电UB = 183
        发电UC = 185
        发电频率 = 190
        A相电流 = 201
        B相电流 = 202
        C相电流 = 203
        不平衡电流 = 239
        接地故障电流 = 204
        总有功功率 = 215
        总无功功率 = 223
        总视在功率 = 231
        平均功率因数 = 236
        发动机转速 = 247
        电池电压 = 248
        充电机电压 = 249
        DC电压 = 246
        温度传感器 = 255
        油压传感器 = 257
        液位传感器 = 259
        可编程1传感器 = 261
        可编程2传感器 = 263
        可编程3传感器 = 265
        冷却液位 = 268
        机油温度 = 269
        冷却液压力 = 270
        燃油压力 = 271
        燃油温度 = 272
        进气口温度 = 273
        排气口温度 = 274
        涡轮压力 = 275
        燃油消耗 = 276
        控制器时间年 = 331
        控制器时间月 = 332
        控制器时间日 = 333
        控制器时间星期 = 334
        控制器时间时 = 335
        控制器时间分 = 336
        控制器时间秒 = 337
        软件版本 = 324
    End Enum
    ''' <summary>
    ''' Simplified Chinese labels, in IndexArrs order.
    ''' </summary>
    Public HXZ_Display_Item_C() As String = New String() {"市电UAB", "市电UBC", "市电UCA", "市电UA", "市电UB", "市电UC", "市电频率", "发电UAB", "发电UBC", "发电UCA", "发电UA", "发电UB", "发电UC", "发电频率", _
    "A相电流", "B相电流", "C相电流", "不平衡电流", "接地故障电流", "总有功功率", "总无功功率", "总视在功率", "平均功率因数", "发动机转速", "电池电压", "充电机电压", "DC电压", "温度传感器", "油压传感器", _
    "液位传感器", "可编程1传感器", "可编程2传感器", "可编程3传感器", "冷却液位", "机油温度", "冷却液压力", "燃油压力", "燃油温度", "进气口温度", "排气口温度", "涡轮压力", "燃油消耗"}
    ''' <summary>
    ''' Traditional Chinese labels, in the same order as the Simplified set.
    ''' </summary>
    Public HXZ_Display_Item_TW() As String = New String() {"市電UAB", "市電UBC", "市電UCA", "市電UA", "市電UB", "市電UC", "市電頻率", "發電UAB", "發電UBC", "發電UCA", "發電UA", "發電UB", "發電UC", "發電頻率", _
    "A相電流", "B相電流", "C相電流", "不平衡電流", "接地故障電流", "總有功功率", "總無功功率", "總視在功率", "平均功率因數", "發動機轉速", "電池電壓", "充電機電壓", "DC電壓", "溫度傳感器", "油壓傳感器", _
    "液位傳感器", "可編程1傳感器", "可編程2傳感器", "可編程3傳感器", "冷却液位", "機油溫度", "冷却液壓力", "燃油壓力", "燃油溫度", "進氣口溫度", "排氣口溫度", "渦輪壓力", "燃油消耗"}
    ''' <summary>
    ''' English labels, in the same order; for example, position 26, "DC Voltage", pairs with index
    ''' 246.
    ''' </summary>
    Public HXZ_Display_Item_E() As String = New String() {"Mains UAB", "Mains UBC", "Mains UCA", "Mains UA", "Mains UB", "Mains UC", "Mains Frequency", "Gen UAB", "Gen UBC", "Gen UCA", "Gen UA", "Gen UB", "Gen UC", "Gen Frequency", _
    "Current A", "Current B", "Current C", "Negative Seq Current", "Earth Fault Current", "Total Active Power", "Total Reactive Power", "Total Apparent Power", "Average Power Factor", "Engine Speed", "Battery Voltage", "Charger Voltage", "DC Voltage", "Temperature Sensor", "Pressure Sensor", _
    "Fuel Level Sensor", "Flexible Sensor 1", "Flexible Sensor 2", "Flexible Sensor 3", "Coolant Level", "Oil Temperature", "Coolant Pressure", "Fuel Pressure", "Fuel Temperature", "Inlet Temperature", "Exhaust Temperature", "Turbo Pressure", "Fuel Consumption"}

End Module
