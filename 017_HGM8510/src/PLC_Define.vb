''' <summary>
''' The PLC logic's alarm choices and the texts its conditions show, as in the family's other
''' controllers (the lists are those of the HGM9500N's PLC editor; the instrument list is its bus
''' list, whose numbering Mod_PLCReadWrite.GetUnit follows).
''' </summary>
Module PLC_Define
    ''' <summary>Key is the alarm code and Value the label shown; ToString gives Value.</summary>
    Public Structure AlarmItem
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

    ''' <summary>Each value is the PLCAlarmStr index; value * 240 is the base of its codes.</summary>
    Public Enum PLCAlarmType
        报警停机1 = 0
        跳闸停机2 = 1
        跳闸3 = 2
        安全跳闸停机4 = 3
        安全跳闸5 = 4
        闭锁6 = 5
        警告7 = 6
    End Enum

    ''' <summary>The seven alarm lists, one per PLCAlarmType; Nothing until InitPLCAlarmStr runs.</summary>
    Public PLCAlarmStr(6) As List(Of AlarmItem)

    Private ReadOnly TypeStr_C() As String = {"报警停机", "跳闸停机", "跳闸", "安全跳闸停机", "安全跳闸", "闭锁", "警告"}
    Private ReadOnly TypeStr_TW() As String = {"報警停機", "跳閘停機", "跳閘", "安全跳閘停機", "安全跳閘", "閉鎖", "警告"}
    Private ReadOnly TypeStr_E() As String = {"Shutdown", "Trip and Stop", "Trip", "Safety Stop", "Safety Trip", "Block", "Warning"}

    ''' <summary>
    ''' Rebuilds the seven lists in the current language from the controller's alarm texts. The item
    ''' of alarm index n in type t has the code n + t * 240, and from index 240 on 1440 more, and the
    ''' label "[type nnn]-alarm text".
    ''' </summary>
    Public Sub InitPLCAlarmStr()
        Dim TypeStr() As String = GetLanList(TypeStr_C, TypeStr_TW, TypeStr_E)
        Dim AlarmStr() As String = GetLanList(ParaSet_8510.AlarmStr_C, ParaSet_8510.AlarmStr_TW, ParaSet_8510.AlarmStr_E)
        For t As Integer = 0 To 6
            PLCAlarmStr(t) = New List(Of AlarmItem)
            For index As Integer = 0 To ParaSet_8510.AlarmStr_C.Length - 1
                Dim Offset As Integer = If(index >= 240, 1440, 0)
                PLCAlarmStr(t).Add(New AlarmItem(index + Offset + t * 240, "[" & TypeStr(t) & Format(index, "000") & "]-" & AlarmStr(index)))
            Next
        Next
    End Sub

    Private Function GetLanList(ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As String()
        If Language = _Language.简体中文 Then Return Str_C
        If Language = _Language.繁体中文 Then Return Str_TW
        Return Str_E
    End Function

    ' The calendar, button, communication and instrument lists are the HGM9500N's (part 018), its
    ' bus list for the instruments.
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
    Public Str_CommRT() As String = Global.HGM9500N.PLC_Define.Str_CommRT
    Public Str_Operator_C() As String = Global.HGM9500N.PLC_Define.Str_Operator_C
    Public Str_InstrumentBus_C() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_10_C
    Public Str_InstrumentBus_E() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_10_E
    Public Str_InstrumentBus_TW() As String = Global.HGM9500N.PLC_Define.Str_InstrumentBus_10_TW
End Module
