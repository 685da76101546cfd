''' <summary>
''' The PLC editor's lists and alarm choices of the HGM9000 family. The lists are those of the sibling
''' HGM9500N (part 018), whose instrument numbering the units in Mod_PLCReadWrite.GetUnit follow:
''' the bus models (9510 to 9540) name the bus values, the others the mains values. The MPU(CAN)
''' models take the mains list.
''' </summary>
Module PLC_Define
    Public MarkLine As PictureBox
    ''' <summary>
    ''' Byte, so it holds 0 to 255 only.
    ''' </summary>
    Public InsertLocation As Byte
    ''' <summary>
    ''' Seven lists, indexes 0 to 6, one per PLCAlarmType value. Only the array is created here, so
    ''' each element is Nothing until InitPLCAlarmStr fills it.
    ''' </summary>
    Public PLCAlarmStr(6) As List(Of AlarmItem) '不同报警类型分类

    ''' <summary>
    ''' Key is the alarm code and Value the full display label. ToString returns Value, so anything
    ''' that shows the item through ToString shows the label rather than the type name. Being a
    ''' Structure, it is copied on assignment, and a default instance has Key 0 and Value Nothing.
    ''' </summary>
    Public Structure AlarmItem 'Key不会重复，Dictionary不用多一个Key,搜索快速
        Public Sub New(K As Integer, V As String)
            Key = K
            Value = V
        End Sub

        Public Key As Integer
        Public Value As String

        Public Overrides Function ToString() As String
            Return Value
        End Function
    End Structure

    ''' <summary>
    ''' Each value is both the PLCAlarmStr index and the key block, with value * 240 as the block
    ''' base. So 跳闸3 = 2 starts at 480 and 警告7 = 6 at 1440. Renumbering or inserting a member moves
    ''' every key of the types after it.
    ''' </summary>
    Public Enum PLCAlarmType 'PLC中设定的报警类型
        报警停机1 = 0
        跳闸停机2 = 1
        跳闸3 = 2
        安全跳闸停机4 = 3
        安全跳闸5 = 4
        闭锁6 = 5
        警告7 = 6
    End Enum

    ''' <summary>
    ''' Fills the seven alarm lists the PLC outputs choose from with the controller's alarms
    ''' (GetActionName from 16 on, as the monitor names them), in the language of InitValue(1). The
    ''' key of alarm index in type t is index + t * 240, from index 240 on plus 1440, as the
    ''' controller numbers them; at most 480 alarms keep the keys apart.
    ''' </summary>
    Public Sub InitPLCAlarmStr()
        Dim Words()() As String = {New String() {"报警停机", "跳闸停机", "跳闸", "安全跳闸停机", "安全跳闸", "闭锁", "警告"},
                                   New String() {"Shutdown", "Trip and Stop", "Trip", "Safety Stop", "Safety Trip", "Block", "Warning"},
                                   New String() {"報警停機", "跳閘停機", "跳閘", "安全跳閘停機", "安全跳閘", "閉鎖", "警告"}}
        Dim Lan As Integer = Val(InitValue(1))
        If Lan < 0 Or Lan > 2 Then Lan = 1
        Dim count As Integer = 0
        If GetActionName IsNot Nothing Then count = Math.Min(480, GetActionName.Length - 16)
        For t As Integer = 0 To 6
            PLCAlarmStr(t) = New List(Of AlarmItem)
            For index As Integer = 0 To count - 1
                PLCAlarmStr(t).Add(New AlarmItem(index + If(index >= 240, 1440, 0) + t * 240, "[" & Words(Lan)(t) & Format(index, "000") & "]-" & GetActionName(16 + index)))
            Next
        Next
    End Sub

    Public Str_ConditionType_E() As String =
        {
        "Flag test", _
        "Counter test", _
        "Timer test", _
        "Instrumentation value", _
         "Variable test", _
         "Time of day", _
        "Day of week", _
        "Day of month", _
        "Week in the month", _
        "Month", _
        "Year", _
        "Button press", _
        "Cycle timer", _
        "Parameter", _
        "Communication"
        }

    Public Str_ConditionType_C() As String =
        {
        "标志", _
        "计数器", _
        "定时器", _
        "测量量", _
        "变量", _
        "时间", _
        "星期", _
        "日期", _
        "第几周", _
        "月份", _
        "年", _
        "按钮", _
         "周期定时器", _
         "配置量", _
         "通信量"
        }

    Public Str_ConditionType_TW() As String =
    {
        "標誌", _
        "計數器", _
        "定時器", _
        "測量量", _
        "變量", _
        "時間", _
        "星期", _
        "日期", _
        "第幾周", _
        "月份", _
        "年", _
        "按鈕", _
        "周期定時器", _
        "配置量", _
        "通信量"
    }

    Public Str_Polarity_E() As String =
        {
        "Normally open", _
        "Normally closed"
        }

    Public Str_Polarity_C() As String =
        {
        "常开", _
        "常闭"
        }

    Public Str_Polarity_TW() As String =
        {
        "常開", _
        "常閉"
        }

    Public Str_Week_C() As String =
        {
        "星期日", _
        "星期一", _
        "星期二", _
        "星期三", _
        "星期四", _
        "星期五", _
        "星期六"
        }

    Public Str_Week_E() As String =
        {
        "Sunday", _
        "Monday", _
        "Tuesday", _
        "Wednesday", _
        "Thursday", _
        "Friday", _
        "Saturday"
        }

    Public Str_Week_TW() As String =
        {"星期日", _
        "星期一", _
        "星期二", _
        "星期三", _
        "星期四", _
        "星期五", _
        "星期六"
        }

    Public Str_Month_C() As String =
       {
       "01", _
        "02", _
        "03", _
        "04", _
        "05", _
        "06", _
        "07", _
        "08", _
        "09", _
        "10", _
        "11", _
        "12"
        }

    Public Str_Month_E() As String =
       {
       "January", _
        "February", _
        "March", _
        "April", _
        "May", _
        "June", _
        "July", _
        "August", _
        "September", _
        "October", _
        "November", _
        "December"
        }

    Public Str_Month_TW() As String =
      {
       "01", _
        "02", _
        "03", _
        "04", _
        "05", _
        "06", _
        "07", _
        "08", _
        "09", _
        "10", _
        "11", _
        "12"
        }

    Public Str_Day_C() As String =
       {
"1号" , "2号" , "3号" , "4号" , "5号" , "6号" , "7号" , "8号" , "9号" , "10号" , _
"11号" , "12号" , "13号" , "14号" , "15号" , "16号" , "17号" , "18号" , "19号" , "20号" , _
"21号" , "22号" , "23号" , "24号" , "25号" , "26号" , "27号" , "28号" , "29号" , "30号", "31号" _
    }

    Public Str_Day_E() As String =
         {
"1st" , "2nd" , "3rd" , "4th" , "5th" , "6th" , "7th" , "8th" , "9th" , "10th" , _
"11th" , "12th" , "13th" , "14th" , "15th" , "16th" , "17th" , "18th" , "19th" , "20th" , _
"21st" , "22nd" , "23rd" , "24th" , "25th" , "26th" , "27th" , "28th" , "29th" , "30th", "31st" _
       }

    Public Str_Day_TW() As String =
        {
"1號" , "2號" , "3號" , "4號" , "5號" , "6號" , "7號" , "8號" , "9號" , "10號" , _
"11號" , "12號" , "13號" , "14號" , "15號" , "16號" , "17號" , "18號" , "19號" , "20號" , _
"21號" , "22號" , "23號" , "24號" , "25號" , "26號" , "27號" , "28號" , "29號" , "30號", "31號" _
        }

    Public Str_WeekInMonth_C() As String =
        {
        "第一周","第二周", "第三周", "第四周", "第五周"
            }

    Public Str_WeekInMonth_E() As String =
        {
        "Week 1", "Week 2", _
"Week 3", "Week 4", "Week 5"
            }

    Public Str_WeekInMonth_TW() As String =
       {
            "第一周", _
"第二周", "第三周", "第四周", "第五周"
       }

    Public Str_Button_20_C() As String =
        {
        "停机键", "手动键", "消音键", "开机键", "发电合/分闸", "市电合/分闸", "向上键", "向下键", "向左键", "向右键", "确定键", "取消键", "自动键", "Fn键"
    }

    Public Str_Button_20_E() As String =
        {
        "STOP", "MANU", "Alarm Mute", "START", "GEN Break", "MAINS Break", "UP", "DOWN", "LEFT", "RIGHT", "SEL", "ESC", "AUTO", "Fn"
    }

    Public Str_Button_20_TW() As String =
        {
        "停機鍵", "手動鍵", "消音鍵", "開機鍵", "發電合/分閘", "市電合/分閘", "向上鍵", "向下鍵", "向左鍵", "向右鍵", "確定鍵", "取消鍵", "自動鍵", "Fn键"
    }

    Public Str_Button_10_C() As String =
       {
       "停机键", "手动键", "消音键", "开机键", "发电合闸", "发电分闸", "向上键", "向下键", "向左键", "向右键", "确定键", "取消键", "自动键", "Fn键"
   }

    Public Str_Button_10_E() As String =
        {
        "STOP", "MANU", "Alarm Mute", "START", "Gen Open", "Gen Closed", "UP", "DOWN", "LEFT", "RIGHT", "SEL", "ESC", "AUTO", "Fn"
    }

    Public Str_Button_10_TW() As String =
        {
        "停機鍵", "手動鍵", "消音鍵", "開機鍵", "發電合閘", "發電分閘", "向上鍵", "向下鍵", "向左鍵", "向右鍵", "確定鍵", "取消鍵", "自動鍵", "Fn键"
    }

    Public Str_Operator_C() As String =
    {"<",
     "<=",
     "=",
     ">",
     ">=",
      "< X <"}

    Public Str_InstrumentBus_C() As String =
     {
         "母排Uab", _
         "母排Ubc", _
         "母排Uca", _
         "母排Ua", _
         "母排Ub", _
         "母排Uc", _
         "母排频率", _
         "发电Uab", _
        "发电Ubc", _
        "发电Uca", _
        "发电Ua", _
        "发电Ub", _
        "发电Uc", _
        "发电频率", _
        "电流Ia", _
        "电流Ib", _
        "电流Ic", _
        "接地电流", _
        "A相有功功率", _
        "B相有功功率", _
        "C相有功功率", _
        "总有功功率", _
        "A相无功功率", _
        "B相无功功率", _
        "C相无功功率", _
        "总无功功率", _
        "A相视在功率", _
        "B相视在功率", _
        "C相视在功率", _
        "总视在功率", _
        "A相功率因数", _
        "B相功率因数", _
        "C相功率因数", _
        "平均功率因数", _
        "转速", _
        "电池电压", _
        "温度传感器", _
        "油压传感器", _
        "燃油位传感器", _
         "可编程传感器1", _
        "可编程传感器2", _
        "模块累计kWh", _
        "模块累计kvarh", _
        "模块累计kVAh", _
         "用户kWh累计A", _
        "用户kWh累计B", _
        "充电电压", _
         "模块累计运行小时", _
        "模块累计开机次数", _
        "用户运行小时A", _
        "用户开机次数A", _
        "用户运行小时B", _
        "用户开机次数B", _
        "多机组有功功率", _
        "多机组无功功率", _
        "扩展AIN24模块1传感器15", _
        "扩展AIN24模块1传感器16", _
        "扩展AIN24模块1传感器17", _
        "扩展AIN24模块1传感器18", _
        "扩展AIN24模块1传感器19", _
        "扩展AIN24模块1传感器20", _
        "扩展AIN24模块1传感器21", _
        "扩展AIN24模块1传感器22", _
        "扩展AIN24模块1传感器23", _
        "扩展AIN24模块1传感器24", _
        "扩展AIN24模块2传感器15", _
        "扩展AIN24模块2传感器16", _
        "扩展AIN24模块2传感器17", _
        "扩展AIN24模块2传感器18", _
        "扩展AIN24模块2传感器19", _
        "扩展AIN24模块2传感器20", _
        "扩展AIN24模块2传感器21", _
        "扩展AIN24模块2传感器22", _
        "扩展AIN24模块2传感器23", _
        "扩展AIN24模块2传感器24", _
        "扩展AIN8传感器1", _
        "扩展AIN8传感器2", _
        "扩展AIN8传感器3", _
        "扩展AIN8传感器4", _
        "扩展AIN8传感器5", _
        "扩展AIN8传感器6", _
        "扩展AIN8传感器7", _
        "扩展AIN8传感器8", _
        "机油温度", _
        "燃油温度", _
        "燃油压力", _
        "冷却液位", _
        "冷却液压力", _
        "排气口温度", _
        "负载百分比", _
        "燃油消耗", _
        "累计燃油消耗", _
        "机油位", _
        "中冷器温度", _
        "增压器机油温度", _
        "增压器旁路位置", _
        "燃料进口压力", _
        "燃料压力差", _
        "节气门1开度", _
        "节气门2开度", _
        "进气歧管压力", _
        "进气歧管温度", _
        "进气口压力", _
        "空滤压力差", _
        "排气氧含量", _
        "增压器1压力", _
        "增压器2压力", _
        "大气压力", _
        "大气温度", _
        "进气口温度", _
        "ECU电池电压", _
        "ECU开关电压", _
        "燃料阀1位置", _
        "燃料阀2位置", _
        "油门位置", _
        "DEF箱液位", _
        "DEF箱温度", _
        "DEF供应量", _
        "DEF供应压力", _
        "DPF烟尘量", _
        "DPF灰烬量", _
        "气缸1温度", _
        "气缸2温度", _
        "气缸3温度", _
        "气缸4温度", _
        "气缸5温度", _
        "气缸6温度", _
        "气缸7温度", _
        "气缸8温度", _
        "气缸9温度", _
        "气缸10温度", _
        "气缸11温度", _
        "气缸12温度", _
        "气缸13温度", _
        "气缸14温度", _
        "气缸15温度", _
        "气缸16温度", _
        "气缸17温度", _
        "气缸18温度", _
        "气缸19温度", _
        "气缸20温度", _
        "ECU温度", _
        "点火正时ExonGas", _
        "空燃比ExonGas", _
        "燃气压力", _
        "燃气温度", _
        "排气背压", _
        "节气门开度命令", _
        "发动机运行时间", _
        "点火正时KINGBAND", _
        "空燃比KINGBAND", _
        "节气门2开度KINGBAND", _
        "甲烷浓度", _
        "燃气流量", _
        "闭环修正系数", _
        "Lambda测量值", _
        "AIN23 1转速", _
        "AIN23 1缸温1", _
        "AIN23 1缸温2", _
        "AIN23 1缸温3", _
        "AIN23 1缸温4", _
        "AIN23 1缸温5", _
        "AIN23 1缸温6", _
        "AIN23 1缸温7", _
        "AIN23 1缸温8", _
        "AIN23 1缸温9", _
        "AIN23 1缸温10", _
        "AIN23 1可编程传感器11", _
        "AIN23 1可编程传感器12", _
        "AIN23 1可编程传感器13", _
        "AIN23 1可编程传感器14", _
        "AIN23 1可编程传感器15", _
        "AIN23 1可编程传感器16", _
        "AIN23 1可编程传感器17", _
        "AIN23 1可编程传感器18", _
        "AIN23 1可编程传感器19", _
        "AIN23 1可编程传感器20", _
        "AIN23 1可编程传感器21", _
        "AIN23 1可编程传感器22", _
        "AIN23 1可编程传感器23", _
        "AIN23 2转速", _
        "AIN23 2缸温1", _
        "AIN23 2缸温2", _
        "AIN23 2缸温3", _
        "AIN23 2缸温4", _
        "AIN23 2缸温5", _
        "AIN23 2缸温6", _
        "AIN23 2缸温7", _
        "AIN23 2缸温8", _
        "AIN23 2缸温9", _
        "AIN23 2缸温10", _
        "AIN23 2可编程传感器11", _
        "AIN23 2可编程传感器12", _
        "AIN23 2可编程传感器13", _
        "AIN23 2可编程传感器14", _
        "AIN23 2可编程传感器15", _
        "AIN23 2可编程传感器16", _
        "AIN23 2可编程传感器17", _
        "AIN23 2可编程传感器18", _
        "AIN23 2可编程传感器19", _
        "AIN23 2可编程传感器20", _
        "AIN23 2可编程传感器21", _
        "AIN23 2可编程传感器22", _
        "AIN23 2可编程传感器23", _
        "MIO14 1转速", _
        "MIO14 2转速", _
        "MIO14 1可编程传感器1", _
        "MIO14 1可编程传感器2", _
        "MIO14 2可编程传感器1", _
        "MIO14 2可编程传感器2"}

    Public Str_InstrumentBus_E() As String =
     {
         "Bus Uab", _
         "Bus Ubc", _
         "Bus Uca", _
         "Bus Ua", _
         "Bus Ub", _
         "Bus Uc", _
         "Bus Frequency", _
         "Generator Uab", _
         "Generator Ubc", _
         "Generator Uca", _
         "Generator Ua", _
         "Generator Ub", _
         "Generator Uc", _
         "Generator Frequency", _
         "Current Ia", _
         "Current Ib", _
         "Current Ic", _
         "Zero Current", _
         "A-phase Active Power", _
         "B-phase Active Power", _
         "C-phase Active Power", _
         "Total Active Power", _
         "A-phase Reactive Power", _
         "B-phase Reactive Power", _
         "C-phase Reactive Power", _
         "Total Reactive Power", _
         "A-phase Apparent Power", _
         "B-phase Apparent Power", _
         "C-phase Apparent Power", _
         "Total Apparent Power", _
         "A-phase Power Factor", _
         "B-phase Power Factor", _
         "C-phase Power Factor", _
         "Average Power Factor", _
         "Speed", _
         "Plant Battery ", _
         "Temperature Sensor", _
         "Pressure Sensor", _
         "Fuel Level Sensor", _
         "Flexible Sensor 1", _
         "Flexible Sensor 2", _
         "Total kWh", _
         "Total kvarh", _
         "Total kVAh", _
         "User Total kWh A", _
         "User Total kWh B", _
         "Charge Voltage", _
         "Total Run Time", _
         "Total Start Times", _
         "User Run Time A", _
         "User Start Times A", _
         "User Run Time B", _
         "User Start Times B", _
         "Multi Power kW", _
         "Multi Power kvar", _
         "Exp AIN24 1 Sensor 15", _
         "Exp AIN24 1 Sensor 16", _
         "Exp AIN24 1 Sensor 17", _
         "Exp AIN24 1 Sensor 18", _
         "Exp AIN24 1 Sensor 19", _
         "Exp AIN24 1 Sensor 20", _
         "Exp AIN24 1 Sensor 21", _
         "Exp AIN24 1 Sensor 22", _
         "Exp AIN24 1 Sensor 23", _
         "Exp AIN24 1 Sensor 24", _
         "Exp AIN24 2 Sensor 15", _
         "Exp AIN24 2 Sensor 16", _
         "Exp AIN24 2 Sensor 17", _
         "Exp AIN24 2 Sensor 18", _
         "Exp AIN24 2 Sensor 19", _
         "Exp AIN24 2 Sensor 20", _
         "Exp AIN24 2 Sensor 21", _
         "Exp AIN24 2 Sensor 22", _
         "Exp AIN24 2 Sensor 23", _
         "Exp AIN24 2 Sensor 24", _
         "Exp AIN8 Sensor 1", _
        "Exp AIN8 Sensor 2", _
        "Exp AIN8 Sensor 3", _
        "Exp AIN8 Sensor 4", _
        "Exp AIN8 Sensor 5", _
        "Exp AIN8 Sensor 6", _
        "Exp AIN8 Sensor 7", _
        "Exp AIN8 Sensor 8", _
        "Oil Temperature", _
        "Fuel Temperature", _
        "Fuel Pressure", _
        "Coolant Level", _
        "Coolant Pressure", _
        "Exhaust Temperature", _
        "Precent Load", _
        "Fuel Consumption", _
        "Total Fuel Cons", _
        "Oil Level", _
        "Intercooler", _
        "Turbo Oil", _
        "Turbo Bypass Pos", _
        "Fuel Intake Abs", _
        "Fuel Different", _
        "Throttle Volve 1", _
        "Throttle Volve 2", _
        "Intake Manifold", _
        "Intake Manifold", _
        "Intake Air", _
        "Air Filter Diff", _
        "Exhaust Oxygen", _
        "Turbo 1 Pressure", _
        "Turbo 2 Pressure", _
        "Barometric", _
        "Ambient Air", _
        "Inlet Temperature", _
        "ECU Battery", _
        "Key Switch", _
        "Fuel Position 1", _
        "Fuel Position 2", _
        "Acc Pedal", _
        "DEF Tank Volume", _
        "DEF Tank Temp", _
        "DEF Dosing", _
        "DEF Doser Press", _
        "DPF Soot Load", _
        "DPF Ash Load", _
        "Cylinder 1 Temperature", _
        "Cylinder 2 Temperature", _
        "Cylinder 3 Temperature", _
        "Cylinder 4 Temperature", _
        "Cylinder 5 Temperature", _
        "Cylinder 6 Temperature", _
        "Cylinder 7 Temperature", _
        "Cylinder 8 Temperature", _
        "Cylinder 9 Temperature", _
        "Cylinder 10 Temperature", _
        "Cylinder 11 Temperature", _
        "Cylinder 12 Temperature", _
        "Cylinder 13 Temperature", _
        "Cylinder 14 Temperature", _
        "Cylinder 15 Temperature", _
        "Cylinder 16 Temperature", _
        "Cylinder 17 Temperature", _
        "Cylinder 18 Temperature", _
        "Cylinder 19 Temperature", _
        "Cylinder 20 Temperature", _
        "ECU Temperature", _
        "Ignition Timing(65 Exon-Gas)", _
        "Air-Fuel Ratio(65 Exon-Gas)", _
        "Gas Pressure", _
        "Gas Temp", _
        "Exhaust back press", _
        "Throttle Command", _
        "ECU Run Hour", _
        "Ignition Timing（33 KING BAND）", _
        "Air-Fuel Ratio（33 KING BAND）", _
        "Throttle Volve 2（33 KING BAND）", _
        "MethanePercent", _
        "Gas Flow Rate", _
        "CL Correct coef.", _
        "Lambda Value", _
        "AIN23 1 Speed", _
        "AIN23 1 Cylinder Temp 1", _
        "AIN23 1 Cylinder Temp 2", _
        "AIN23 1 Cylinder Temp 3", _
        "AIN23 1 Cylinder Temp 4", _
        "AIN23 1 Cylinder Temp 5", _
        "AIN23 1 Cylinder Temp 6", _
        "AIN23 1 Cylinder Temp 7", _
        "AIN23 1 Cylinder Temp 8", _
        "AIN23 1 Cylinder Temp 9", _
        "AIN23 1 Cylinder Temp 10", _
        "AIN23 1 Flexible Sensor 11", _
        "AIN23 1 Flexible Sensor 12", _
        "AIN23 1 Flexible Sensor 13", _
        "AIN23 1 Flexible Sensor 14", _
        "AIN23 1 Flexible Sensor 15", _
        "AIN23 1 Flexible Sensor 16", _
        "AIN23 1 Flexible Sensor 17", _
        "AIN23 1 Flexible Sensor 18", _
        "AIN23 1 Flexible Sensor 19", _
        "AIN23 1 Flexible Sensor 20", _
        "AIN23 1 Flexible Sensor 21", _
        "AIN23 1 Flexible Sensor 22", _
        "AIN23 1 Flexible Sensor 23", _
        "AIN23 2 Speed", _
        "AIN23 2 Cylinder Temp 1", _
        "AIN23 2 Cylinder Temp 2", _
        "AIN23 2 Cylinder Temp 3", _
        "AIN23 2 Cylinder Temp 4", _
        "AIN23 2 Cylinder Temp 5", _
        "AIN23 2 Cylinder Temp 6", _
        "AIN23 2 Cylinder Temp 7", _
        "AIN23 2 Cylinder Temp 8", _
        "AIN23 2 Cylinder Temp 9", _
        "AIN23 2 Cylinder Temp 10", _
        "AIN23 2 Flexible Sensor 11", _
        "AIN23 2 Flexible Sensor 12", _
        "AIN23 2 Flexible Sensor 13", _
        "AIN23 2 Flexible Sensor 14", _
        "AIN23 2 Flexible Sensor 15", _
        "AIN23 2 Flexible Sensor 16", _
        "AIN23 2 Flexible Sensor 17", _
        "AIN23 2 Flexible Sensor 18", _
        "AIN23 2 Flexible Sensor 19", _
        "AIN23 2 Flexible Sensor 20", _
        "AIN23 2 Flexible Sensor 21", _
        "AIN23 2 Flexible Sensor 22", _
        "AIN23 2 Flexible Sensor 23", _
        "MIO14 1 Speed", _
        "MIO14 2 Speed", _
        "MIO14 1 Flexible Sensor 1", _
        "MIO14 1 Flexible Sensor 2", _
        "MIO14 2 Flexible Sensor 1", _
        "MIO14 2 Flexible Sensor 2"
        }

    Public Str_InstrumentBus_TW() As String =
         {
         "母排Uab", _
         "母排Ubc", _
         "母排Uca", _
         "母排Ua", _
         "母排Ub", _
         "母排Uc", _
         "母排頻率", _
         "發電Uab", _
        "發電Ubc", _
        "發電Uca", _
        "發電Ua", _
        "發電Ub", _
        "發電Uc", _
        "發電頻率", _
        "電流Ia", _
        "電流Ib", _
        "電流Ic", _
        "接地電流", _
        "A相有功功率", _
        "B相有功功率", _
        "C相有功功率", _
        "總有功功率", _
        "A相無功功率", _
        "B相無功功率", _
        "C相無功功率", _
        "總無功功率", _
        "A相視在功率", _
        "B相視在功率", _
        "C相視在功率", _
        "總視在功率", _
        "A相功率因數", _
        "B相功率因數", _
        "C相功率因數", _
        "平均功率因數", _
        "轉速", _
        "電池電壓", _
        "溫度感測器", _
        "油壓感測器", _
        "燃油位感測器", _
         "可程式設計感測器1", _
        "可程式設計感測器2", _
        "模組累計kWh", _
        "模組累計kvarh", _
        "模組累計kVAh", _
         "用戶kWh累計A", _
        "用戶kWh累計B", _
        "充電電壓", _
         "模組累計運行小時", _
        "模組累計開機次數", _
        "用戶運行小時A", _
        "用戶開機次數A", _
        "用戶運行小時B", _
        "用戶開機次數B", _
        "多機組有功功率", _
        "多機組無功功率", _
        "擴展AIN24模塊1傳感器15", _
        "擴展AIN24模塊1傳感器16", _
        "擴展AIN24模塊1傳感器17", _
        "擴展AIN24模塊1傳感器18", _
        "擴展AIN24模塊1傳感器19", _
        "擴展AIN24模塊1傳感器20", _
        "擴展AIN24模塊1傳感器21", _
        "擴展AIN24模塊1傳感器22", _
        "擴展AIN24模塊1傳感器23", _
        "擴展AIN24模塊1傳感器24", _
        "擴展AIN24模塊2傳感器15", _
        "擴展AIN24模塊2傳感器16", _
        "擴展AIN24模塊2傳感器17", _
        "擴展AIN24模塊2傳感器18", _
        "擴展AIN24模塊2傳感器19", _
        "擴展AIN24模塊2傳感器20", _
        "擴展AIN24模塊2傳感器21", _
        "擴展AIN24模塊2傳感器22", _
        "擴展AIN24模塊2傳感器23", _
        "擴展AIN24模塊2傳感器24", _
        "擴展AIN8感測器1", _
        "擴展AIN8感測器2", _
        "擴展AIN8感測器3", _
        "擴展AIN8感測器4", _
        "擴展AIN8感測器5", _
        "擴展AIN8感測器6", _
        "擴展AIN8感測器7", _
        "擴展AIN8感測器8", _
        "機油溫度", _
        "燃油溫度", _
        "燃油壓力", _
        "冷卻液位", _
        "冷卻液壓力", _
        "排氣口溫度", _
        "負載百分比", _
        "燃油消耗", _
        "累計燃油消耗", _
        "機油位", _
        "中冷器溫度", _
        "增壓器機油溫度", _
        "增壓器旁路位置", _
        "燃料進口壓力", _
        "燃料壓力差", _
        "節氣門1開度", _
        "節氣門2開度", _
        "進氣歧管壓力", _
        "進氣歧管溫度", _
        "進氣口壓力", _
        "空濾壓力差", _
        "排氣氧含量", _
        "增壓器1壓力", _
        "增壓器2壓力", _
        "大氣壓力", _
        "大氣溫度", _
        "進氣口溫度", _
        "ECU電池電壓", _
        "ECU開關電壓", _
        "燃料閥1位置", _
        "燃料閥2位置", _
        "油門位置", _
        "DEF箱液位", _
        "DEF箱溫度", _
        "DEF供應量", _
        "DEF供應壓力", _
        "DPF煙塵量", _
        "DPF灰燼量", _
        "氣缸1溫度", _
        "氣缸2溫度", _
        "氣缸3溫度", _
        "氣缸4溫度", _
        "氣缸5溫度", _
        "氣缸6溫度", _
        "氣缸7溫度", _
        "氣缸8溫度", _
        "氣缸9溫度", _
        "氣缸10溫度", _
        "氣缸11溫度", _
        "氣缸12溫度", _
        "氣缸13溫度", _
        "氣缸14溫度", _
        "氣缸15溫度", _
        "氣缸16溫度", _
        "氣缸17溫度", _
        "氣缸18溫度", _
        "氣缸19溫度", _
        "氣缸20溫度", _
        "ECU溫度", _
        "點火正時ExonGas", _
        "空燃比ExonGas", _
        "燃氣壓力", _
        "燃氣溫度", _
        "排氣背壓", _
        "節氣門開度命令", _
        "發動機運行時間", _
        "點火正時KINGBAND", _
        "空燃比KINGBAND", _
        "節氣門2開度KINGBAND", _
        "甲烷濃度", _
        "燃氣流量", _
        "閉環修正系數", _
        "Lambda测量值", _
        "AIN23 1转速", _
        "AIN23 1缸温1", _
        "AIN23 1缸温2", _
        "AIN23 1缸温3", _
        "AIN23 1缸温4", _
        "AIN23 1缸温5", _
        "AIN23 1缸温6", _
        "AIN23 1缸温7", _
        "AIN23 1缸温8", _
        "AIN23 1缸温9", _
        "AIN23 1缸温10", _
        "AIN23 1可编程传感器11", _
        "AIN23 1可编程传感器12", _
        "AIN23 1可编程传感器13", _
        "AIN23 1可编程传感器14", _
        "AIN23 1可编程传感器15", _
        "AIN23 1可编程传感器16", _
        "AIN23 1可编程传感器17", _
        "AIN23 1可编程传感器18", _
        "AIN23 1可编程传感器19", _
        "AIN23 1可编程传感器20", _
        "AIN23 1可编程传感器21", _
        "AIN23 1可编程传感器22", _
        "AIN23 1可编程传感器23", _
        "AIN23 2转速", _
        "AIN23 2缸温1", _
        "AIN23 2缸温2", _
        "AIN23 2缸温3", _
        "AIN23 2缸温4", _
        "AIN23 2缸温5", _
        "AIN23 2缸温6", _
        "AIN23 2缸温7", _
        "AIN23 2缸温8", _
        "AIN23 2缸温9", _
        "AIN23 2缸温10", _
        "AIN23 2可编程传感器11", _
        "AIN23 2可编程传感器12", _
        "AIN23 2可编程传感器13", _
        "AIN23 2可编程传感器14", _
        "AIN23 2可编程传感器15", _
        "AIN23 2可编程传感器16", _
        "AIN23 2可编程传感器17", _
        "AIN23 2可编程传感器18", _
        "AIN23 2可编程传感器19", _
        "AIN23 2可编程传感器20", _
        "AIN23 2可编程传感器21", _
        "AIN23 2可编程传感器22", _
        "AIN23 2可编程传感器23", _
        "MIO14 1转速", _
        "MIO14 2转速", _
        "MIO14 1可编程传感器1", _
        "MIO14 1可编程传感器2", _
        "MIO14 2可编程传感器1", _
        "MIO14 2可编程传感器2"}

    Public Str_Instrument_C() As String =
   {
       "市电Uab", _
       "市电Ubc", _
       "市电Uca", _
       "市电Ua", _
       "市电Ub", _
       "市电Uc", _
       "市电频率", _
       "发电Uab", _
        "发电Ubc", _
        "发电Uca", _
        "发电Ua", _
        "发电Ub", _
        "发电Uc", _
        "发电频率", _
        "电流Ia", _
        "电流Ib", _
        "电流Ic", _
        "接地电流", _
        "A相有功功率", _
        "B相有功功率", _
        "C相有功功率", _
        "总有功功率", _
        "A相无功功率", _
        "B相无功功率", _
        "C相无功功率", _
        "总无功功率", _
        "A相视在功率", _
        "B相视在功率", _
        "C相视在功率", _
        "总视在功率", _
        "A相功率因数", _
        "B相功率因数", _
        "C相功率因数", _
        "平均功率因数", _
        "转速", _
        "电池电压", _
        "温度传感器", _
        "油压传感器", _
        "燃油位传感器", _
         "可编程传感器1", _
        "可编程传感器2", _
        "模块累计kWh", _
        "模块累计kvarh", _
        "模块累计kVAh", _
         "用户kWh累计A", _
        "用户kWh累计B", _
        "充电电压", _
         "模块累计运行小时", _
        "模块累计开机次数", _
        "用户运行小时A", _
        "用户开机次数A", _
        "用户运行小时B", _
        "用户开机次数B", _
        "多机组有功功率", _
        "多机组无功功率", _
        "扩展AIN24模块1传感器15", _
        "扩展AIN24模块1传感器16", _
        "扩展AIN24模块1传感器17", _
        "扩展AIN24模块1传感器18", _
        "扩展AIN24模块1传感器19", _
        "扩展AIN24模块1传感器20", _
        "扩展AIN24模块1传感器21", _
        "扩展AIN24模块1传感器22", _
        "扩展AIN24模块1传感器23", _
        "扩展AIN24模块1传感器24", _
        "扩展AIN24模块2传感器15", _
        "扩展AIN24模块2传感器16", _
        "扩展AIN24模块2传感器17", _
        "扩展AIN24模块2传感器18", _
        "扩展AIN24模块2传感器19", _
        "扩展AIN24模块2传感器20", _
        "扩展AIN24模块2传感器21", _
        "扩展AIN24模块2传感器22", _
        "扩展AIN24模块2传感器23", _
        "扩展AIN24模块2传感器24", _
        "扩展AIN8传感器1", _
        "扩展AIN8传感器2", _
        "扩展AIN8传感器3", _
        "扩展AIN8传感器4", _
        "扩展AIN8传感器5", _
        "扩展AIN8传感器6", _
        "扩展AIN8传感器7", _
        "扩展AIN8传感器8", _
        "机油温度", _
        "燃油温度", _
        "燃油压力", _
        "冷却液位", _
        "冷却液压力", _
        "排气口温度", _
        "负载百分比", _
        "燃油消耗", _
        "累计燃油消耗", _
        "机油位", _
        "中冷器温度", _
        "增压器机油温度", _
        "增压器旁路位置", _
        "燃料进口压力", _
        "燃料压力差", _
        "节气门1开度", _
        "节气门2开度", _
        "进气歧管压力", _
        "进气歧管温度", _
        "进气口压力", _
        "空滤压力差", _
        "排气氧含量", _
        "增压器1压力", _
        "增压器2压力", _
        "大气压力", _
        "大气温度", _
        "进气口温度", _
        "ECU电池电压", _
        "ECU开关电压", _
        "燃料阀1位置", _
        "燃料阀2位置", _
        "油门位置", _
        "DEF箱液位", _
        "DEF箱温度", _
        "DEF供应量", _
        "DEF供应压力", _
        "DPF烟尘量", _
        "DPF灰烬量", _
        "气缸1温度", _
        "气缸2温度", _
        "气缸3温度", _
        "气缸4温度", _
        "气缸5温度", _
        "气缸6温度", _
        "气缸7温度", _
        "气缸8温度", _
        "气缸9温度", _
        "气缸10温度", _
        "气缸11温度", _
        "气缸12温度", _
        "气缸13温度", _
        "气缸14温度", _
        "气缸15温度", _
        "气缸16温度", _
        "气缸17温度", _
        "气缸18温度", _
        "气缸19温度", _
        "气缸20温度", _
        "ECU温度", _
        "点火正时ExonGas", _
        "空燃比ExonGas", _
        "燃气压力", _
        "燃气温度", _
        "排气背压", _
        "节气门开度命令", _
        "发动机运行时间", _
        "点火正时KINGBAND", _
        "空燃比KINGBAND", _
        "节气门2开度KINGBAND", _
        "甲烷浓度", _
        "燃气流量", _
        "闭环修正系数", _
        "Lambda测量值", _
        "AIN23 1转速", _
        "AIN23 1缸温1", _
        "AIN23 1缸温2", _
        "AIN23 1缸温3", _
        "AIN23 1缸温4", _
        "AIN23 1缸温5", _
        "AIN23 1缸温6", _
        "AIN23 1缸温7", _
        "AIN23 1缸温8", _
        "AIN23 1缸温9", _
        "AIN23 1缸温10", _
        "AIN23 1可编程传感器11", _
        "AIN23 1可编程传感器12", _
        "AIN23 1可编程传感器13", _
        "AIN23 1可编程传感器14", _
        "AIN23 1可编程传感器15", _
        "AIN23 1可编程传感器16", _
        "AIN23 1可编程传感器17", _
        "AIN23 1可编程传感器18", _
        "AIN23 1可编程传感器19", _
        "AIN23 1可编程传感器20", _
        "AIN23 1可编程传感器21", _
        "AIN23 1可编程传感器22", _
        "AIN23 1可编程传感器23", _
        "AIN23 2转速", _
        "AIN23 2缸温1", _
        "AIN23 2缸温2", _
        "AIN23 2缸温3", _
        "AIN23 2缸温4", _
        "AIN23 2缸温5", _
        "AIN23 2缸温6", _
        "AIN23 2缸温7", _
        "AIN23 2缸温8", _
        "AIN23 2缸温9", _
        "AIN23 2缸温10", _
        "AIN23 2可编程传感器11", _
        "AIN23 2可编程传感器12", _
        "AIN23 2可编程传感器13", _
        "AIN23 2可编程传感器14", _
        "AIN23 2可编程传感器15", _
        "AIN23 2可编程传感器16", _
        "AIN23 2可编程传感器17", _
        "AIN23 2可编程传感器18", _
        "AIN23 2可编程传感器19", _
        "AIN23 2可编程传感器20", _
        "AIN23 2可编程传感器21", _
        "AIN23 2可编程传感器22", _
        "AIN23 2可编程传感器23", _
        "MIO14 1转速", _
        "MIO14 2转速", _
        "MIO14 1可编程传感器1", _
        "MIO14 1可编程传感器2", _
        "MIO14 2可编程传感器1", _
        "MIO14 2可编程传感器2"}

    Public Str_Instrument_E() As String =
    {
        "Mains Uab", _
        "Mains Ubc", _
        "Mains Uca", _
        "Mains Ua", _
        "Mains Ub", _
        "Mains Uc", _
        "Mains Frequency", _
        "Generator Uab", _
        "Generator Ubc", _
        "Generator Uca", _
        "Generator Ua", _
        "Generator Ub", _
        "Generator Uc", _
        "Generator Frequency", _
        "Current Ia", _
        "Current Ib", _
        "Current Ic", _
        "Zero Current", _
        "A-phase Active Power", _
        "B-phase Active Power", _
        "C-phase Active Power", _
        "Total Active Power", _
        "A-phase Reactive Power", _
        "B-phase Reactive Power", _
        "C-phase Reactive Power", _
        "Total Reactive Power", _
        "A-phase Apparent Power", _
        "B-phase Apparent Power", _
        "C-phase Apparent Power", _
        "Total Apparent Power", _
        "A-phase Power Factor", _
        "B-phase Power Factor", _
        "C-phase Power Factor", _
        "Average Power Factor", _
        "Speed", _
        "Plant Battery ", _
        "Temperature Sensor", _
        "Pressure Sensor", _
        "Fuel Level Sensor", _
        "Flexible Sensor 1", _
        "Flexible Sensor 2", _
        "Total kWh", _
        "Total kvarh", _
        "Total kVAh", _
        "User Total kWh A", _
        "User Total kWh B", _
        "Charge Voltage", _
        "Total Run Time", _
        "Total Start Times", _
        "User Run Time A", _
        "User Start Times A", _
        "User Run Time B", _
        "User Start Times B", _
        "Multi Power kW", _
        "Multi Power kvar", _
        "Exp AIN24 1 Sensor 15", _
        "Exp AIN24 1 Sensor 16", _
        "Exp AIN24 1 Sensor 17", _
        "Exp AIN24 1 Sensor 18", _
        "Exp AIN24 1 Sensor 19", _
        "Exp AIN24 1 Sensor 20", _
        "Exp AIN24 1 Sensor 21", _
        "Exp AIN24 1 Sensor 22", _
        "Exp AIN24 1 Sensor 23", _
        "Exp AIN24 1 Sensor 24", _
        "Exp AIN24 2 Sensor 15", _
        "Exp AIN24 2 Sensor 16", _
        "Exp AIN24 2 Sensor 17", _
        "Exp AIN24 2 Sensor 18", _
        "Exp AIN24 2 Sensor 19", _
        "Exp AIN24 2 Sensor 20", _
        "Exp AIN24 2 Sensor 21", _
        "Exp AIN24 2 Sensor 22", _
        "Exp AIN24 2 Sensor 23", _
        "Exp AIN24 2 Sensor 24", _
        "Exp AIN8 Sensor 1", _
        "Exp AIN8 Sensor 2", _
        "Exp AIN8 Sensor 3", _
        "Exp AIN8 Sensor 4", _
        "Exp AIN8 Sensor 5", _
        "Exp AIN8 Sensor 6", _
        "Exp AIN8 Sensor 7", _
        "Exp AIN8 Sensor 8", _
        "Oil Temperature", _
        "Fuel Temperature", _
        "Fuel Pressure", _
        "Coolant Level", _
        "Coolant Pressure", _
        "Exhaust Temperature", _
        "Precent Load", _
        "Fuel Consumption", _
        "Total Fuel Cons", _
        "Oil Level", _
        "Intercooler", _
        "Turbo Oil", _
        "Turbo Bypass Pos", _
        "Fuel Intake Abs", _
        "Fuel Different", _
        "Throttle Volve 1", _
        "Throttle Volve 2", _
        "Intake Manifold", _
        "Intake Manifold", _
        "Intake Air", _
        "Air Filter Diff", _
        "Exhaust Oxygen", _
        "Turbo 1 Pressure", _
        "Turbo 2 Pressure", _
        "Barometric", _
        "Ambient Air", _
        "Inlet Temperature", _
        "ECU Battery", _
        "Key Switch", _
        "Fuel Position 1", _
        "Fuel Position 2", _
        "Acc Pedal", _
        "DEF Tank Volume", _
        "DEF Tank Temp", _
        "DEF Dosing", _
        "DEF Doser Press", _
        "DPF Soot Load", _
        "DPF Ash Load", _
        "Cylinder 1 Temperature", _
        "Cylinder 2 Temperature", _
        "Cylinder 3 Temperature", _
        "Cylinder 4 Temperature", _
        "Cylinder 5 Temperature", _
        "Cylinder 6 Temperature", _
        "Cylinder 7 Temperature", _
        "Cylinder 8 Temperature", _
        "Cylinder 9 Temperature", _
        "Cylinder 10 Temperature", _
        "Cylinder 11 Temperature", _
        "Cylinder 12 Temperature", _
        "Cylinder 13 Temperature", _
        "Cylinder 14 Temperature", _
        "Cylinder 15 Temperature", _
        "Cylinder 16 Temperature", _
        "Cylinder 17 Temperature", _
        "Cylinder 18 Temperature", _
        "Cylinder 19 Temperature", _
        "Cylinder 20 Temperature", _
        "ECU Temperature", _
        "Ignition Timing(65 Exon-Gas)", _
        "Air-Fuel Ratio(65 Exon-Gas)", _
        "Gas Pressure", _
        "Gas Temp", _
        "Exhaust back press", _
        "Throttle Command", _
        "ECU Run Hour", _
        "Ignition Timing（33 KING BAND）", _
        "Air-Fuel Ratio（33 KING BAND）", _
        "Throttle Volve 2（33 KING BAND）", _
        "MethanePercent", _
        "Gas Flow Rate", _
        "CL Correct coef.", _
        "Lambda Value", _
        "AIN23 1 Speed", _
        "AIN23 1 Cylinder Temp 1", _
        "AIN23 1 Cylinder Temp 2", _
        "AIN23 1 Cylinder Temp 3", _
        "AIN23 1 Cylinder Temp 4", _
        "AIN23 1 Cylinder Temp 5", _
        "AIN23 1 Cylinder Temp 6", _
        "AIN23 1 Cylinder Temp 7", _
        "AIN23 1 Cylinder Temp 8", _
        "AIN23 1 Cylinder Temp 9", _
        "AIN23 1 Cylinder Temp 10", _
        "AIN23 1 Flexible Sensor 11", _
        "AIN23 1 Flexible Sensor 12", _
        "AIN23 1 Flexible Sensor 13", _
        "AIN23 1 Flexible Sensor 14", _
        "AIN23 1 Flexible Sensor 15", _
        "AIN23 1 Flexible Sensor 16", _
        "AIN23 1 Flexible Sensor 17", _
        "AIN23 1 Flexible Sensor 18", _
        "AIN23 1 Flexible Sensor 19", _
        "AIN23 1 Flexible Sensor 20", _
        "AIN23 1 Flexible Sensor 21", _
        "AIN23 1 Flexible Sensor 22", _
        "AIN23 1 Flexible Sensor 23", _
        "AIN23 2 Speed", _
        "AIN23 2 Cylinder Temp 1", _
        "AIN23 2 Cylinder Temp 2", _
        "AIN23 2 Cylinder Temp 3", _
        "AIN23 2 Cylinder Temp 4", _
        "AIN23 2 Cylinder Temp 5", _
        "AIN23 2 Cylinder Temp 6", _
        "AIN23 2 Cylinder Temp 7", _
        "AIN23 2 Cylinder Temp 8", _
        "AIN23 2 Cylinder Temp 9", _
        "AIN23 2 Cylinder Temp 10", _
        "AIN23 2 Flexible Sensor 11", _
        "AIN23 2 Flexible Sensor 12", _
        "AIN23 2 Flexible Sensor 13", _
        "AIN23 2 Flexible Sensor 14", _
        "AIN23 2 Flexible Sensor 15", _
        "AIN23 2 Flexible Sensor 16", _
        "AIN23 2 Flexible Sensor 17", _
        "AIN23 2 Flexible Sensor 18", _
        "AIN23 2 Flexible Sensor 19", _
        "AIN23 2 Flexible Sensor 20", _
        "AIN23 2 Flexible Sensor 21", _
        "AIN23 2 Flexible Sensor 22", _
        "AIN23 2 Flexible Sensor 23", _
        "MIO14 1 Speed", _
        "MIO14 2 Speed", _
        "MIO14 1 Flexible Sensor 1", _
        "MIO14 1 Flexible Sensor 2", _
        "MIO14 2 Flexible Sensor 1", _
        "MIO14 2 Flexible Sensor 2"
 }

    Public Str_Instrument_TW() As String =
         {
         "市電Uab", _
         "市電Ubc", _
         "市電Uca", _
         "市電Ua", _
         "市電Ub", _
         "市電Uc", _
         "市電頻率", _
         "發電Uab", _
        "發電Ubc", _
        "發電Uca", _
        "發電Ua", _
        "發電Ub", _
        "發電Uc", _
        "發電頻率", _
        "電流Ia", _
        "電流Ib", _
        "電流Ic", _
        "接地電流", _
        "A相有功功率", _
        "B相有功功率", _
        "C相有功功率", _
        "總有功功率", _
        "A相無功功率", _
        "B相無功功率", _
        "C相無功功率", _
        "總無功功率", _
        "A相視在功率", _
        "B相視在功率", _
        "C相視在功率", _
        "總視在功率", _
        "A相功率因數", _
        "B相功率因數", _
        "C相功率因數", _
        "平均功率因數", _
        "轉速", _
        "電池電壓", _
        "溫度感測器", _
        "油壓感測器", _
        "燃油位感測器", _
         "可程式設計感測器1", _
        "可程式設計感測器2", _
        "模組累計kWh", _
        "模組累計kvarh", _
        "模組累計kVAh", _
         "用戶kWh累計A", _
        "用戶kWh累計B", _
        "充電電壓", _
         "模組累計運行小時", _
        "模組累計開機次數", _
        "用戶運行小時A", _
        "用戶開機次數A", _
        "用戶運行小時B", _
        "用戶開機次數B", _
        "多機組有功功率", _
        "多機組無功功率", _
        "擴展AIN24模塊1傳感器15", _
        "擴展AIN24模塊1傳感器16", _
        "擴展AIN24模塊1傳感器17", _
        "擴展AIN24模塊1傳感器18", _
        "擴展AIN24模塊1傳感器19", _
        "擴展AIN24模塊1傳感器20", _
        "擴展AIN24模塊1傳感器21", _
        "擴展AIN24模塊1傳感器22", _
        "擴展AIN24模塊1傳感器23", _
        "擴展AIN24模塊1傳感器24", _
        "擴展AIN24模塊2傳感器15", _
        "擴展AIN24模塊2傳感器16", _
        "擴展AIN24模塊2傳感器17", _
        "擴展AIN24模塊2傳感器18", _
        "擴展AIN24模塊2傳感器19", _
        "擴展AIN24模塊2傳感器20", _
        "擴展AIN24模塊2傳感器21", _
        "擴展AIN24模塊2傳感器22", _
        "擴展AIN24模塊2傳感器23", _
        "擴展AIN24模塊2傳感器24", _
        "擴展AIN8感測器1", _
        "擴展AIN8感測器2", _
        "擴展AIN8感測器3", _
        "擴展AIN8感測器4", _
        "擴展AIN8感測器5", _
        "擴展AIN8感測器6", _
        "擴展AIN8感測器7", _
        "擴展AIN8感測器8", _
        "機油溫度", _
        "燃油溫度", _
        "燃油壓力", _
        "冷卻液位", _
        "冷卻液壓力", _
        "排氣口溫度", _
        "負載百分比", _
        "燃油消耗", _
        "累計燃油消耗", _
        "機油位", _
        "中冷器溫度", _
        "增壓器機油溫度", _
        "增壓器旁路位置", _
        "燃料進口壓力", _
        "燃料壓力差", _
        "節氣門1開度", _
        "節氣門2開度", _
        "進氣歧管壓力", _
        "進氣歧管溫度", _
        "進氣口壓力", _
        "空濾壓力差", _
        "排氣氧含量", _
        "增壓器1壓力", _
        "增壓器2壓力", _
        "大氣壓力", _
        "大氣溫度", _
        "進氣口溫度", _
        "ECU電池電壓", _
        "ECU開關電壓", _
        "燃料閥1位置", _
        "燃料閥2位置", _
        "油門位置", _
        "DEF箱液位", _
        "DEF箱溫度", _
        "DEF供應量", _
        "DEF供應壓力", _
        "DPF煙塵量", _
        "DPF灰燼量", _
        "氣缸1溫度", _
        "氣缸2溫度", _
        "氣缸3溫度", _
        "氣缸4溫度", _
        "氣缸5溫度", _
        "氣缸6溫度", _
        "氣缸7溫度", _
        "氣缸8溫度", _
        "氣缸9溫度", _
        "氣缸10溫度", _
        "氣缸11溫度", _
        "氣缸12溫度", _
        "氣缸13溫度", _
        "氣缸14溫度", _
        "氣缸15溫度", _
        "氣缸16溫度", _
        "氣缸17溫度", _
        "氣缸18溫度", _
        "氣缸19溫度", _
        "氣缸20溫度", _
        "ECU溫度", _
        "點火正時ExonGas", _
        "空燃比ExonGas", _
        "燃氣壓力", _
        "燃氣溫度", _
        "排氣背壓", _
        "節氣門開度命令", _
        "發動機運行時間", _
        "點火正時KINGBAND", _
        "空燃比KINGBAND", _
        "節氣門2開度KINGBAND", _
        "甲烷濃度", _
        "燃氣流量", _
        "閉環修正系數", _
        "Lambda测量值", _
        "AIN23 1转速", _
        "AIN23 1缸温1", _
        "AIN23 1缸温2", _
        "AIN23 1缸温3", _
        "AIN23 1缸温4", _
        "AIN23 1缸温5", _
        "AIN23 1缸温6", _
        "AIN23 1缸温7", _
        "AIN23 1缸温8", _
        "AIN23 1缸温9", _
        "AIN23 1缸温10", _
        "AIN23 1可编程传感器11", _
        "AIN23 1可编程传感器12", _
        "AIN23 1可编程传感器13", _
        "AIN23 1可编程传感器14", _
        "AIN23 1可编程传感器15", _
        "AIN23 1可编程传感器16", _
        "AIN23 1可编程传感器17", _
        "AIN23 1可编程传感器18", _
        "AIN23 1可编程传感器19", _
        "AIN23 1可编程传感器20", _
        "AIN23 1可编程传感器21", _
        "AIN23 1可编程传感器22", _
        "AIN23 1可编程传感器23", _
        "AIN23 2转速", _
        "AIN23 2缸温1", _
        "AIN23 2缸温2", _
        "AIN23 2缸温3", _
        "AIN23 2缸温4", _
        "AIN23 2缸温5", _
        "AIN23 2缸温6", _
        "AIN23 2缸温7", _
        "AIN23 2缸温8", _
        "AIN23 2缸温9", _
        "AIN23 2缸温10", _
        "AIN23 2可编程传感器11", _
        "AIN23 2可编程传感器12", _
        "AIN23 2可编程传感器13", _
        "AIN23 2可编程传感器14", _
        "AIN23 2可编程传感器15", _
        "AIN23 2可编程传感器16", _
        "AIN23 2可编程传感器17", _
        "AIN23 2可编程传感器18", _
        "AIN23 2可编程传感器19", _
        "AIN23 2可编程传感器20", _
        "AIN23 2可编程传感器21", _
        "AIN23 2可编程传感器22", _
        "AIN23 2可编程传感器23", _
        "MIO14 1转速", _
        "MIO14 2转速", _
        "MIO14 1可编程传感器1", _
        "MIO14 1可编程传感器2", _
        "MIO14 2可编程传感器1", _
        "MIO14 2可编程传感器2"}

    ''' <summary>The MPU(CAN) models' list; declared after the mains list it takes.</summary>
    Public Str_Instrument9300CAN_C() As String = Str_Instrument_C
    Public Str_Instrument9300CAN_E() As String = Str_Instrument_E
    Public Str_Instrument9300CAN_TW() As String = Str_Instrument_TW

End Module
