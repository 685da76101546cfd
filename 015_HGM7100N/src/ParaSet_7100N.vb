''' <summary>
''' Fixed display tables of the HGM7100N screens. Each list is a triple: _C Simplified Chinese, _TW
''' Traditional Chinese and _E English, of one length and order, an entry's position being the
''' controller code it stands for.
''' </summary>
Module ParaSet_7100N
    ''' <summary>The messages, each the index of its text in info_Text_C, _TW and _E.</summary>
    Public Enum info_Text
        写入数据失败
        打开文件时出错
        提示
        读取配置完成
        模块配置写入完成
        未连接
    End Enum
    Public info_Text_C() As String = {"写入数据失败!", "打开文件时出错!", "提示", "读取配置完成!", "模块配置写入完成!", "通讯故障"}
    Public info_Text_TW() As String = {"寫入數據失敗!", "打開文件時出錯!", "提示", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障"}
    Public info_Text_E() As String = {"The download data failure!", "An error occurs as the document is opened!", "Info", "Read configuration completed!", "Write configuration completed!", "COM Err"}

    ''' <summary>AC system of the generator.</summary>
    Public MainsType_C() As String = {"三相四线(3P4W)", "三相三线(3P3W)", "二相三线(2P3W)", "单相二线(1P2W)"}
    Public MainsType_TW() As String = {"三相四綫(3P4W)", "三相三綫(3P3W)", "二相三綫(2P3W)", "單相二綫(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>Over current delay: definite or inverse time.</summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    Public DelayType_E() As String = {"DMT", "IDMT"}
    ''' <summary>Action of a load protection.</summary>
    Public Load_Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机"}
    Public Load_Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機"}
    Public Load_Action_E() As String = {"Warn", "Shutdown", "ELE Trip", "Trip"}
    ''' <summary>Scheduled run: off load or on load, and its period.</summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    Public DaiZai_E() As String = {"Off Load", "On Load"}
    Public Cycle_C() As String = {"每月", "每周", "每天", "自定义每周"}
    Public Cycle_TW() As String = {"每月", "每周", "每天", "自定義每周"}
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily", "Custom Weekly"}
    ''' <summary>Index = weekday, Sunday first.</summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>Index = day of the month minus 1.</summary>
    Public Day_C() As String = {"1号", "2号", "3号", "4号", "5号", "6号", "7号", "8号", "9号", "10号", "11号", "12号", "13号", "14号", "15号", "16号", "17号", "18号", "19号", "20号", "21号",
                    "22号", "23号", "24号", "25号", "26号", "27号", "28号", "29号", "30号", "31号"}
    Public Day_TW() As String = {"1號", "2號", "3號", "4號", "5號", "6號", "7號", "8號", "9號", "10號", "11號", "12號", "13號", "14號", "15號", "16號", "17號", "18號", "19號", "20號", "21號",
                    "22號", "23號", "24號", "25號", "26號", "27號", "28號", "29號", "30號", "31號"}
    Public Day_E() As String = {"1st", "2nd", "3rd", "4th", "5th", "6th", "7th", "8th", "9th", "10th", "11th", "12th", "13th", "14th", "15th", "16th", "17th", "18th", "19th", "20th", "21st",
                    "22nd", "23rd", "24th", "25th", "26th", "27th", "28th", "29th", "30th", "31st"}
    ''' <summary>Role of this set in the master and slave cycle.</summary>
    Public Master_Obey_C() As String = {"备机", "主机"}
    Public Master_Obey_TW() As String = {"備機", "主機"}
    Public Master_Obey_E() As String = {"Obey", "Master"}
    ''' <summary>The port the master and slave cycle runs over; the same names in every language.</summary>
    Public Com_Select_C() As String = {"RS485", "LAN"}
End Module
