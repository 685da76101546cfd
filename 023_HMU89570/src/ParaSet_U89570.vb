''' <summary>
''' The HMU8-9570's texts in the three languages: messages, the settings' list items and the
''' monitoring screen's states and alarms.
''' </summary>
Module ParaSet_U89570
    Public Enum info_Text
        提示
        误差太大_不能写入
        读取配置完成
        读取数据失败
        写入配置完成
        写入数据失败
    End Enum
    Private ReadOnly info_Text_C() As String = {"提示", "误差太大,不能写入!", "读取配置完成!", "读取数据失败!", "写入配置完成!", "写入数据失败!"}
    Private ReadOnly info_Text_TW() As String = {"提示", "誤差太大,不能寫入!", "讀取配置完成!", "讀取數據失敗!", "寫入配置完成!", "寫入數據失敗!"}
    Private ReadOnly info_Text_E() As String = {"Info", "Error too large, not written!", "Read configuration completed!", "Read data failed!", "Write configuration completed!", "Write data failed!"}

    Public Function Info(ByVal inftxt As info_Text) As String
        Return Common_U89570.GetStr(inftxt, info_Text_C, info_Text_TW, info_Text_E)
    End Function

    ''' <summary>What a device does when its communication fails; the index is the stored value.</summary>
    Public Action_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸", "跳闸停机", "报警停机"}
    Public Action_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘", "跳閘停機", "報警停機"}
    Public Action_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>The number before the colon equals the index; 0 turns the port off.</summary>
    Public Comm_Port_C() As String = {"0:不使能", "1:RS485(1)", "2:RS485(2)"}
    Public Comm_Port_TW() As String = {"0:不使能", "1:RS485(1)", "2:RS485(2)"}
    Public Comm_Port_E() As String = {"0:Disable", "1:RS485(1)", "2:RS485(2)"}

    ''' <summary>Inverter models 00 to 49, the prefix equal to the index; only 00 and 02 carry a name.</summary>
    Public NBQType_C() As String = TypeList(New String() {"首航", "保留", "华为"}, "保留")
    Public NBQType_TW() As String = TypeList(New String() {"首航", "保留", "華為"}, "保留")
    Public NBQType_E() As String = TypeList(New String() {"Sofarsolar", "Reserved", "Huawei"}, "Reserved")
    ''' <summary>Converter models 00 to 49, numbered like the inverter models.</summary>
    Public BLQType_C() As String = TypeList(New String() {}, "保留")
    Public BLQType_TW() As String = TypeList(New String() {}, "保留")
    Public BLQType_E() As String = TypeList(New String() {}, "Reserved")

    Public BatState_C() As String = {"静置", "充电", "放电"}
    Public BatState_TW() As String = {"靜置", "充電", "放電"}
    Public BatState_E() As String = {"Idle", "Charging", "Discharging"}
    Public GenState_C() As String = {"待机", "运行", "故障"}
    Public GenState_TW() As String = {"待機", "運行", "故障"}
    Public GenState_E() As String = {"At Rest", "Running", "Fault"}
    Public GenMode_C() As String = {"停机模式", "手动模式", "自动模式"}
    Public GenMode_TW() As String = {"停機模式", "手動模式", "自動模式"}
    Public GenMode_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}
    Public AppMode_C() As String = {"光储柴", "光柴", "光储"}
    Public AppMode_TW() As String = {"光儲柴", "光柴", "光儲"}
    Public AppMode_E() As String = {"PV+PCS+GEN", "PV+GEN", "PV+PCS"}

    ''' <summary>The system alarm word: the communication failures of the three devices the settings name.</summary>
    Public SysAlarm_C() As String = {"逆变器通讯失败", "变流器通讯失败", "机组通讯失败"}
    Public SysAlarm_TW() As String = {"逆變器通訊失敗", "變流器通訊失敗", "機組通訊失敗"}
    Public SysAlarm_E() As String = {"Inverter Comm Fail", "Converter Comm Fail", "GEN Comm Fail"}
    ''' <summary>A device's own alarm word, bit by bit.</summary>
    Public DevAlarm_C() As String = BitList("告警位")
    Public DevAlarm_TW() As String = BitList("告警位")
    Public DevAlarm_E() As String = BitList("Alarm Bit ")

    Private Function TypeList(ByVal Names() As String, ByVal Reserved As String) As String()
        Dim List(49) As String
        For i As Integer = 0 To 49
            List(i) = Format(i, "00") & " " & If(i < Names.Length, Names(i), Reserved)
        Next
        Return List
    End Function

    Private Function BitList(ByVal Prefix As String) As String()
        Dim List(15) As String
        For i As Integer = 0 To 15
            List(i) = Prefix & i
        Next
        Return List
    End Function
End Module
