''' <summary>
''' The texts the HES7120-PV screens and messages show, in the three languages.
''' </summary>
Module ParaSet_HES7120PV
    ''' <summary>
    ''' The inverter models, the same list as the HES9510: the two-digit prefix equals the index.
    ''' </summary>
    Public NBQType_C() As String = {"00 首航", "01 保留", "02 华为", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", _
                                    "30 保留", "31 保留", "32 保留", "33 保留", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", "47 保留", "48 保留", "49 保留"}
    ''' <summary>
    ''' Same length and order as NBQType_C and NBQType_E, so one stored index picks the matching
    ''' entry in every language; 50 entries cover indices 0 to 49.
    ''' </summary>
    Public NBQType_TW() As String = {"00 首航", "01 保留", "02 華為", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 保留", "21 保留", "22 保留", "23 保留", "24 保留", "25 保留", "26 保留", "27 保留", "28 保留", "29 保留", _
                                     "30 保留", "31 保留", "32 保留", "33 保留", "34 保留", "35 保留", "36 保留", "37 保留", "38 保留", "39 保留", "40 保留", "41 保留", "42 保留", "43 保留", "44 保留", "45 保留", "46 保留", "47 保留", "48 保留", "49 保留"}
    ''' <summary>
    ''' A stored type above 49 has no entry in any of the three lists.
    ''' </summary>
    Public NBQType_E() As String = {"00 Sofarsolar", "01 Reserved", "02 Huawei Sofar", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved", "16 Reserved", "17 Reserved", "18 Reserved", "19 Reserved", "20 Reserved", "21 Reserved", "22 Reserved", "23 Reserved", "24 Reserved", "25 Reserved", "26 Reserved", "27 Reserved", "28 Reserved", "29 Reserved", _
                                    "30 Reserved", "31 Reserved", "32 Reserved", "33 Reserved", "34 Reserved", "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 Reserved", "40 Reserved", "41 Reserved", "42 Reserved", "43 Reserved", "44 Reserved", "45 Reserved", "46 Reserved", "47 Reserved", "48 Reserved", "49 Reserved"}

    ''' <summary>The DC channel, stored 1-based: index i shows i + 1.</summary>
    Public NBQZLTD_C() As String = {"1", "2", "3", "4"}
    ''' <summary>
    ''' The channel texts are the same in all three languages but are kept as three arrays to fit
    ''' the three-list pattern that AddComboItem takes.
    ''' </summary>
    Public NBQZLTD_TW() As String = {"1", "2", "3", "4"}
    ''' <summary>
    ''' With four entries, only stored values 0 to 3 have a channel to show; for example, 2 shows
    ''' "3".
    ''' </summary>
    Public NBQZLTD_E() As String = {"1", "2", "3", "4"}

    ''' <summary>The action on an inverter communication failure, as on the HES9510.</summary>
    Public Action_C() As String = {"无", "警告", "闭锁", "安全跳闸", "安全跳闸停机", "跳闸", "跳闸停机", "报警停机"}
    ''' <summary>
    ''' Eight actions, indices 0 to 7, in the same order in each language, so a stored action code
    ''' is an index into whichever list is shown.
    ''' </summary>
    Public Action_TW() As String = {"無", "警告", "閉鎖", "安全跳閘", "安全跳閘停機", "跳閘", "跳閘停機", "報警停機"}
    ''' <summary>
    ''' The English texts must stay aligned index for index with the Chinese lists above.
    ''' </summary>
    Public Action_E() As String = {"None", "Warning", "Block", "Safety Trip", "Safety Stop", "Trip", "Trip and Stop", "Shutdown"}

    ''' <summary>The inverter port: 0 RS485, 1 TCP/IP; the same in every language.</summary>
    Public NBQPort_C() As String = {"RS485", "TCP/IP"}

    ''' <summary>
    ''' Each member's underlying value, 0 to 4, is the index into the three info_Text arrays below,
    ''' so members and array entries must keep the same order and count.
    ''' </summary>
    Public Enum info_Text
        提示
        读取配置完成
        读取数据失败
        写入配置完成
        写入数据失败
    End Enum
    ''' <summary>
    ''' The message arrays are private and are reached only through Info.
    ''' </summary>
    Private ReadOnly info_Text_C() As String = {"提示", "读取配置完成!", "读取数据失败!", "写入配置完成!", "写入数据失败!"}
    Private ReadOnly info_Text_TW() As String = {"提示", "讀取配置完成!", "讀取數據失敗!", "寫入配置完成!", "寫入數據失敗!"}
    Private ReadOnly info_Text_E() As String = {"Info", "Read configuration completed!", "Read data failed!", "Write configuration completed!", "Write data failed!"}

    ''' <summary>
    ''' Picks the array for the current Language and indexes it with the enum value; for example,
    ''' 写入数据失败 is 4, so an English user sees "Write data failed!".
    ''' </summary>
    Public Function Info(ByVal inftxt As info_Text) As String
        If Language = _Language.简体中文 Then
            Return info_Text_C(inftxt)
        ElseIf Language = _Language.繁体中文 Then
            Return info_Text_TW(inftxt)
        Else
            Return info_Text_E(inftxt)
        End If
    End Function
End Module
