''' <summary>
''' Holds a fixed catalogue of measurement items, each an integer index with a display name in
''' simplified Chinese, traditional Chinese and English, plus a record type for placing one item.
''' Position i of IndexArrs and of each name array refers to the same item, so index 155 at position
''' 0 pairs with "Mains UAB". The enum declares the same indexes by name and adds controller-time
''' and software-version entries that the arrays leave out.
''' </summary>
Module Mod_HXZ

    ''' <summary>
    ''' Declaration order is not numeric order: 不平衡电流 = 239 sits between 203 and 204, and the arrays
    ''' below follow this declared order rather than sorting by value.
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

        ''' <summary>
        ''' Phase currents take consecutive indexes, unlike the voltage and frequency entries above,
        ''' whose indexes step by two.
        ''' </summary>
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

        '模拟采集值
        温度传感器 = 255
        油压传感器 = 257
        液位传感器 = 259
        可编程1传感器 = 261
        可编程2传感器 = 263

        '3.5寸测控
        冷却液位 = 268
        机油温度 = 269
        冷却液压力 = 270
        燃油压力 = 271
        燃油温度 = 272
        进气口温度 = 273
        排气口温度 = 274
        涡轮压力 = 275
        燃油消耗 = 276

        '控制器时间
        控制器时间年 = 331
        控制器时间月 = 332
        控制器时间日 = 333
        控制器时间星期 = 334
        控制器时间时 = 335
        控制器时间分 = 336
        控制器时间秒 = 337

        '程序版本
        软件版本 = 324

    End Enum


    ''' <summary>
    ''' Holds 40 entries. Any added item must go in at the same position here and in all three name
    ''' arrays, or names shift onto the wrong index.
    ''' </summary>
    Public IndexArrs() As Integer = {155, 157, 159, 161, 163, 165, 170, 175, 177, 179, 181, 183, 185, 190, 201, 202, 203, 239, 204, 215, 223, 231, 236, 247, 248, 249, 255, 257, 259, 261, 263, 268, 269, 270, 271, 272, 273, 274, 275, 276}
    Public HXZ_Display_Item_C() As String = New String() {"市电UAB", "市电UBC", "市电UCA", "市电UA", "市电UB", "市电UC", "市电频率", _
                                                         "发电UAB", "发电UBC", "发电UCA", "发电UA", "发电UB", "发电UC", "发电频率", _
                                                         "A相电流", "B相电流", "C相电流", "不平衡电流", "接地故障电流", _
                                                         "总有功功率", "总无功功率", "总视在功率", "平均功率因数", "发动机转速", "电池电压", "充电机电压", _
                                                         "温度传感器", "油压传感器", "液位传感器", "可编程1传感器", "可编程2传感器", _
                                                         "冷却液位", "机油温度", "冷却液压力", "燃油压力", "燃油温度", "进气口温度", "排气口温度", "涡轮压力", "燃油消耗"}
    ''' <summary>
    ''' Uses the same 40 positions as HXZ_Display_Item_C, with names in traditional Chinese.
    ''' </summary>
    Public HXZ_Display_Item_TW() As String = New String() {"市電UAB", "市電UBC", "市電UCA", "市電UA", "市電UB", "市電UC", "市電頻率", _
                                                         "發電UAB", "發電UBC", "發電UCA", "發電UA", "發電UB", "發電UC", "發電頻率", _
                                                         "A相電流", "B相電流", "C相電流", "不平衡電流", "接地故障電流", _
                                                         "總有功功率", "總無功功率", "總視在功率", "平均功率因數", "發動機轉速", "電池電壓", "充電機電壓", _
                                                         "溫度傳感器", "油壓傳感器", "液位傳感器", "可編程1傳感器", "可編程2傳感器", _
                "冷却液位", "機油溫度", "冷却液壓力", "燃油壓力", "燃油溫度", "進氣口溫度", "排氣口溫度", "渦輪壓力", "燃油消耗"}

    ''' <summary>
    ''' Uses the same 40 positions with English names; position 17 pairs with index 239.
    ''' </summary>
    Public HXZ_Display_Item_E() As String = New String() {"Mains UAB", "Mains UBC", "Mains UCA", "Mains UA", "Mains UB", "Mains UC", "Mains Frequency", _
                                                         "Gen UAB", "Gen UBC", "Gen UCA", "Gen UA", "Gen UB", "Gen UC", "Gen Frequency", _
                                                         "Current A", "Current B", "Current C", "Negative Seq Current", "Earth Fault Current", _
                                                         "Total Active Power", "Total Reactive Power", "Total Apparent Power", "Average Power Factor", "Engine Speed", "Battery Voltage", "Charger Voltage", _
                                                          "Temperature Sensor", "Pressure Sensor", "Fuel Level Sensor", "Flexible Sensor 1", "Flexible Sensor 2", _
                                                          "Coolant Level", "Oil Temperature", "Coolant Pressure", "Fuel Pressure", "Fuel Temperature", "Inlet Temperature", "Exhaust Temperature", "Turbo Pressure", "Fuel Consumption"}

    Public Structure HXZItem_Info
        Dim ListviewItem_ID As Byte
        ''' <summary>
        ''' UInt16 can hold any index declared above, up to 337, which a Byte could not because it
        ''' stops at 255.
        ''' </summary>
        Dim ArrItem_Index As UInt16
        ''' <summary>
        ''' SByte allows negative values, from -128 to 127.
        ''' </summary>
        Dim Series_ID As SByte
    End Structure

End Module
