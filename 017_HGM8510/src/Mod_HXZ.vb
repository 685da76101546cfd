' Defines the catalogue of displayable measurement items: an enum giving each item's index, an
' integer array listing those same indices in display order, and three label arrays (Simplified
' Chinese, Traditional Chinese, English). Position i in IndexArrs pairs with position i in each
' label array, so all four arrays must be edited together and kept at 41 entries. The controller
' time fields and software version exist only in the enum and have no list entry or label.
Imports NorleNix


Module Mod_HXZ
    ''' <summary>
    ''' Values are indices written in hex, and the decimal comments give the same numbers, e.g.
    ''' &amp;HAA = 170 and &amp;H14B = 331.
    ''' </summary>
    Public Enum Enum_Item_Index
        市电UAB = &H9B
        市电UBC = &H9D
        市电UCA = &H9F
        市电UA = &HA1
        市电UB = &HA3
        市电UC = &HA5
        市电频率 = &HAA '170 市电频率

        发电UAB = &HAF
        发电UBC = &HB1
        发电UCA = &HB3
        发电UA = &HB5
        发电UB = &HB7
        发电UC = &HB9
        发电频率 = &HBE ' 190 发电频率

        ''' <summary>
        ''' Phase currents take consecutive indices 201 to 203. The unbalance item (&amp;HEF = 239)
        ''' comes before the earth-fault item (&amp;HCC = 204), both here and in IndexArrs, so this
        ''' order is not ascending.
        ''' </summary>
        A相电流 = &HC9
        B相电流 = &HCA
        C相电流 = &HCB
        不平衡电流 = &HEF
        接地故障电流 = &HCC
        总有功功率 = &HD7
        总无功功率 = &HDF
        总视在功率 = &HE7
        平均功率因数 = &HEC
        发动机转速 = &HF7
        电池电压 = &HF8
        充电机电压 = &HF9
        可编程1传感器 = &HFF
        可编程2传感器 = &H101
        可编程3传感器 = &H103
        可编程4传感器 = &H105
        可编程5传感器 = &H107
        可编程6传感器 = &H109
        冷却液位 = &H10C
        机油温度 = &H10D
        冷却液压力 = &H10E
        燃油压力 = &H10F
        燃油温度 = &H110
        进气口温度 = &H111
        排气口温度 = &H112
        涡轮压力 = &H113
        燃油消耗 = &H114

        '   控制器时间   年月日周时分秒  331 332 333 334 335 336 337
        控制器时间年 = &H14B
        控制器时间月 = &H14C
        控制器时间日 = &H14D
        控制器时间星期 = &H14E
        控制器时间时 = &H14F
        控制器时间分 = &H150
        控制器时间秒 = &H151

        软件版本 = &H144

    End Enum

    ''' <summary>
    ''' ArrItem_Index is a UInt16 so it can hold every enum value up to &amp;H151 = 337, which a
    ''' Byte could not. Series_ID is signed, with a range of -128 to 127.
    ''' </summary>
    Public Structure HXZItem_Info
        Public ListviewItem_ID As Byte
        Public ArrItem_Index As UInt16
        Public Series_ID As SByte
    End Structure


    ''' <summary>
    ''' Enum values in display order, written in decimal. Entry 0 is 155 (&amp;H9B, 市电UAB), entry 17
    ''' is 239 and entry 18 is 204, matching the label arrays rather than numeric order.
    ''' </summary>
    Public IndexArrs() As Integer = {155, 157, 159, 161, 163, 165, 170, 175, 177, 179, 181, 183, 185, 190, 201, 202, 203, 239, 204, 215, 223, 231, 236, 247, 248, 249, 255, 257, 259, 261, 263, 265, 268, 269, 270, 271, 272, 273, 274, 275, 276}
    ''' <summary>
    ''' Simplified Chinese labels, where label i names the item whose index is IndexArrs(i).
    ''' </summary>
    Public HXZ_Display_Item_C() As String = {"市电UAB", "市电UBC", "市电UCA", "市电UA", "市电UB", "市电UC", "市电频率", _
                                             "发电UAB", "发电UBC", "发电UCA", "发电UA", "发电UB", "发电UC", "发电频率", _
                                             "A相电流", "B相电流", "C相电流", "不平衡电流", "接地故障电流", _
                                             "总有功功率", "总无功功率", "总视在功率", "平均功率因数", _
                                             "发动机转速", "电池电压", "充电机电压", _
                                             "可编程1传感器", "可编程2传感器", "可编程3传感器", "可编程4传感器", "可编程5传感器", "可编程6传感器", _
                                             "冷却液位", "机油温度", "冷却液压力", _
                                             "燃油压力", "燃油温度", "进气口温度", "排气口温度", "涡轮压力", "燃油消耗"}

    ''' <summary>
    ''' Traditional Chinese labels, in the same order as the Simplified set.
    ''' </summary>
    Public HXZ_Display_Item_TW() As String = {"市電UAB", "市電UBC", "市電UCA", "市電UA", "市電UB", "市電UC", "市電頻率", _
                                             "發電UAB", "發電UBC", "發電UCA", "發電UA", "發電UB", "發電UC", "發電頻率", _
                                             "A相電流", "B相電流", "C相電流", "不平衡電流", "接地故障電流", _
                                             "總有功功率", "總無功功率", "總視在功率", "平均功率因數", _
                                             "發動機轉速", "電池電壓", "充電機電壓", _
                                             "可編程1傳感器", "可編程2傳感器", "可編程3傳感器", "可編程4傳感器", "可編程5傳感器", "可編程6傳感器", _
                                             "冷却液位", "機油溫度", "冷却液壓力", _
                                             "燃油壓力", "燃油溫度", "進氣口溫度", "排氣口溫度", "渦輪壓力", "燃油消耗"}


    ''' <summary>
    ''' English labels in the same 41 positions, e.g. position 17, "Negative Seq Current", labels
    ''' index 239.
    ''' </summary>
    Public HXZ_Display_Item_E() As String = {"Mains UAB", "Mains UBC", "Mains UCA", "Mains UA", "Mains UB", "Mains UC", "Mains Frequency", _
                                             "Gen UAB", "Gen UBC", "Gen UCA", "Gen UA", "Gen UB", "Gen UC", "Gen Frequency", _
                                             "Current A", "Current B", "Current C", "Negative Seq Current", "Earth Fault Current", _
                                             "Total Active Power", "Total Reactive Power", "Total Apparent Power", "Average Power Factor", _
                                             "Engine Speed", "Battery Voltage", "Charger Voltage", _
                                             "Flexible Sensor 1", "Flexible Sensor 2", "Flexible Sensor 3", "Flexible Sensor 4", "Flexible Sensor 5", "Flexible Sensor 6", _
                                             "Coolant Level", "Oil Temperature", "Coolant Pressure", _
                                             "Fuel Pressure", "Fuel Temperature", "Inlet Temperature", "Exhaust Temperature", "Turbo Pressure", "Fuel Consumption"}


End Module
