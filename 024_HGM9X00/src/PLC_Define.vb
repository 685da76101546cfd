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

    ' The condition, calendar, button and instrument lists are the HGM9500N's (part 018):
    ' its bus list for the bus models, its mains list for the others.
    Public Str_ConditionType_E() As String = Global.HGM9500N.PLC_Define.Str_ConditionType_E
    Public Str_ConditionType_C() As String = Global.HGM9500N.PLC_Define.Str_ConditionType_C
    Public Str_ConditionType_TW() As String = Global.HGM9500N.PLC_Define.Str_ConditionType_TW
    Public Str_Polarity_E() As String = Global.HGM9500N.PLC_Define.Str_Polarity_E
    Public Str_Polarity_C() As String = Global.HGM9500N.PLC_Define.Str_Polarity_C
    Public Str_Polarity_TW() As String = Global.HGM9500N.PLC_Define.Str_Polarity_TW
    Public Str_Week_C() As String = Global.HGM9500N.PLC_Define.Str_Week_C
    Public Str_Week_E() As String = Global.HGM9500N.PLC_Define.Str_Week_E
    Public Str_Week_TW() As String = Global.HGM9500N.PLC_Define.Str_Week_TW
    Public Str_Month_C() As String = Global.HGM9500N.PLC_Define.Str_Month_C
    Public Str_Month_E() As String = Global.HGM9500N.PLC_Define.Str_Month_E
    Public Str_Month_TW() As String = Global.HGM9500N.PLC_Define.Str_Month_TW
    Public Str_Day_C() As String = Global.HGM9500N.PLC_Define.Str_Day_C
    Public Str_Day_E() As String = Global.HGM9500N.PLC_Define.Str_Day_E
    Public Str_Day_TW() As String = Global.HGM9500N.PLC_Define.Str_Day_TW
    Public Str_WeekInMonth_C() As String = Global.HGM9500N.PLC_Define.Str_WeekInMonth_C
    Public Str_WeekInMonth_E() As String = Global.HGM9500N.PLC_Define.Str_WeekInMonth_E
    Public Str_WeekInMonth_TW() As String = Global.HGM9500N.PLC_Define.Str_WeekInMonth_TW
    Public Str_Button_20_C() As String = Global.HGM9500N.PLC_Define.Str_Button_20_C
    Public Str_Button_20_E() As String = Global.HGM9500N.PLC_Define.Str_Button_20_E
    Public Str_Button_20_TW() As String = Global.HGM9500N.PLC_Define.Str_Button_20_TW
    Public Str_Button_10_C() As String = Global.HGM9500N.PLC_Define.Str_Button_10_C
    Public Str_Button_10_E() As String = Global.HGM9500N.PLC_Define.Str_Button_10_E
    Public Str_Button_10_TW() As String = Global.HGM9500N.PLC_Define.Str_Button_10_TW
    Public Str_Operator_C() As String = Global.HGM9500N.PLC_Define.Str_Operator_C
    Public Str_InstrumentBus_C() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_10_C
    Public Str_InstrumentBus_E() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_10_E
    Public Str_InstrumentBus_TW() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_10_TW
    Public Str_Instrument_C() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_20_C
    Public Str_Instrument_E() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_20_E
    Public Str_Instrument_TW() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_20_TW

    ''' <summary>The MPU(CAN) models' list; declared after the mains list it takes.</summary>
    Public Str_Instrument9300CAN_C() As String = Str_Instrument_C
    Public Str_Instrument9300CAN_E() As String = Str_Instrument_E
    Public Str_Instrument9300CAN_TW() As String = Str_Instrument_TW

End Module
