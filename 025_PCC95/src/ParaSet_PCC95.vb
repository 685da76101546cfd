''' <summary>
''' The texts of the PCC95 in the three languages: the messages Info picks by info_Text, the item
''' lists of the combo boxes (indexed by the register values they show) and the alarm texts.
''' Lists whose entries no screen names carry numbered texts.
''' </summary>
Module ParaSet_PCC95

    Public Enum info_Text
        通讯失败
        读取数据失败
        写入数据失败
        提示
        读取配置完成
        模块配置写入完成
        开始
        暂停
        继续
        文件保存成功
        错误
    End Enum
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "提示", "读取配置完成!", "模块配置写入完成!", "开始", "暂停", "继续", "文件保存成功!", "错误!"}
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "提示", "讀取配置完成!", "模塊配置寫入完成!", "開始", "暫停", "繼續", "文件保存成功!", "錯誤!"}
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "Write data failure!", "Info", "Read configuration completed!", "Write configuration completed!", "Start", "Pause", "Resume", "File saved!", "Error!"}

    ''' <summary>The actions of an alarm or a communication failure, the same list as the other families'.</summary>
    Public Action_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸", "跳闸停机", "报警停机"}
    Public Action_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘", "跳閘停機", "報警停機"}
    Public Action_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}
    Public MainsType_C() As String = {"三相四线(3P4W)", "三相三线(3P3W)", "两相三线(2P3W)", "单相二线(1P2W)"}
    Public MainsType_TW() As String = {"三相四綫(3P4W)", "三相三綫(3P3W)", "兩相三綫(2P3W)", "單相二綫(1P2W)"}
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>The CAN baud rates (BMS and PCS CAN通信波特率).</summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}
    ''' <summary>The ports the BMS and the PCS blocks hold settings for: RS485 (ID), CAN (baud rate), TCP/IP (address and port).</summary>
    Public Com_Type_C() As String = {"RS485", "CAN", "TCP/IP"}
    Public Com_Type_TW() As String = {"RS485", "CAN", "TCP/IP"}
    Public Com_Type_E() As String = {"RS485", "CAN", "TCP/IP"}
    Public BMS_Type_C() As String = Numbered("BMS型号", 16)
    Public BMS_Type_TW() As String = Numbered("BMS型號", 16)
    Public BMS_Type_E() As String = Numbered("BMS Model", 16)
    Public PCS_Type_C() As String = Numbered("PCS型号", 16)
    Public PCS_Type_TW() As String = Numbered("PCS型號", 16)
    Public PCS_Type_E() As String = Numbered("PCS Model", 16)
    Public PCS_AC_Para_C() As String = Numbered("交流参数", 2)
    Public PCS_AC_Para_TW() As String = Numbered("交流參數", 2)
    Public PCS_AC_Para_E() As String = Numbered("AC Parameter", 2)

    ''' <summary>
    ''' The alarm texts by code (0 to 239) within an alarm type; the code of bit b of status word
    ''' w of a type's 15 words is (w - first word) * 16 + b.
    ''' </summary>
    Public AlarmStr_C() As String = Numbered("报警", 240)
    Public AlarmStr_TW() As String = Numbered("報警", 240)
    Public AlarmStr_E() As String = Numbered("Alarm", 240)

    ''' <summary>Count texts "Name 0", "Name 1" and so on.</summary>
    Private Function Numbered(ByVal Name As String, ByVal Count As Integer) As String()
        Dim Items(Count - 1) As String
        For i As Integer = 0 To Count - 1
            Items(i) = Name & " " & i
        Next
        Return Items
    End Function

End Module
