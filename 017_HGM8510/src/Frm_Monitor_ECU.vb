''' <summary>
''' Shows live ECU readings on a monitor page and refreshes them on every tick of Timer1. Loading
''' the form enables the timer and fills the caption labels once through Linguister, chosen by
''' NorleNix.Common.Language. Each tick first raises NorleNix.Common.ComCmd.ReadMonitorData. It then
''' either blanks every value label through InitLabel or formats selected entries of
''' Define_8510.TealTimeData_ECU into value labels with NorleNix.SharedFun helpers. Values are
''' formatted only when the first engine configuration entry is non-zero and no communication error
''' is flagged. Data reaches the form only through those shared fields, and the only thing the form
''' writes back is the read flag.
''' </summary>
Public Class Frm_Monitor_ECU

    ''' <summary>
    ''' Despite its name, this handler runs on this form's own Load event, and it is the only place
    ''' the timer is started and the captions are set.
    ''' </summary>
    Private Sub Frm_AIN24_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Nothing in this class disables the timer again, so ticks keep arriving for as long as
        ' the form lives.
        Timer1.Enabled = True
        Linguister()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '调接口
        NorleNix.Common.ComCmd.ReadMonitorData = True
        ' A zero ModValue in the first engine configuration entry switches the whole page off:
        ' every value shows "---" and GroupBox1 is disabled. Any other value re-enables the box,
        ' so the page recovers on its own at the next tick once the setting changes.
        If Define_8510.BigConfig_Engine.ConfigList(0).ModValue = 0 Then
            InitLabel()
            GroupBox1.Enabled = False
            ' Leaving here skips both the error check and every array read for this tick.
            Exit Sub
        Else
            GroupBox1.Enabled = True
        End If
        ' A communication error blanks the values but leaves GroupBox1 enabled, so the two failure
        ' states look different to the user. Because this test comes after the configuration test,
        ' the error flag is never consulted while ModValue is zero.
        If NorleNix.Common.ComData_Err Then
            InitLabel()
            Exit Sub
        End If
        ' Each label reads one fixed index of Define_8510.TealTimeData_ECU. Indices 0 to 19 fill
        ' twenty labels in order through GetTempValue with a second argument of 0. The array must
        ' hold at least 70 entries, since index 69 is read below.
        Label35.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(0), 0)
        Label1.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(1), 0)
        Label3.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(2), 0)
        Label5.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(3), 0)
        Label7.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(4), 0)
        Label9.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(5), 0)
        Label11.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(6), 0)
        Label13.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(7), 0)
        Label15.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(8), 0)
        Label17.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(9), 0)
        Label19.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(10), 0)
        Label21.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(11), 0)
        Label23.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(12), 0)
        Label25.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(13), 0)
        Label27.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(14), 0)
        Label29.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(15), 0)
        Label33.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(16), 0)
        Label36.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(17), 0)
        Label38.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(18), 0)
        Label40.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(19), 0)
        ' From here the indices are out of order and some are skipped, for example 50, 51, 56, 57
        ' and then 63. The statement order has no effect on the display, because each line writes
        ' only its own label. Units are appended here only to GetMonitorValue results;
        ' GetTempValue and GetPressValue results get no suffix in this form.
        Label97.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(50), 1, False) & "%"
        Label98.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(51), 0)
        ' The second argument to GetMonitorValue is 1 for some readings and -1 for others, such as
        ' this one. Keep the same argument when moving a reading to another label, so that it is
        ' formatted the same way.
        Label102.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(56), -1, False) & "%"
        Label108.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(57), -1, False) & "%"
        Label109.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(63), 1, False) & "%"
        Label110.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(64), 0)
        Label111.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(68), -1, False) & "g/h"
        ' GetPressValue is called with the same trailing arguments, 1, False and -1, everywhere in
        ' this form.
        Label112.Text = NorleNix.SharedFun.GetPressValue(Define_8510.TealTimeData_ECU(69), 1, False, -1)
        Label95.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(20), 1, False) & "%"
        Label93.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(21), 1, False) & "%"
        ' Indices 22, 24, 27 and 52 are shown as bare numbers with no unit appended.
        Label91.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(22), -1, False)
        Label89.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(23), 1, False) & "%"
        Label87.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(24), -1, False)
        ' Index 27 follows 24, so entries 25 and 26 are not shown on this page.
        Label85.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(27), -1, False)
        Label83.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(28), 1, False) & "%"
        Label81.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(29), 1, False) & "%"
        ' Indices 30, 31 and 47 get "kPa" appended, while the other pressure-like readings go
        ' through GetPressValue with no suffix.
        Label79.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(30), 1, False) & "kPa"
        Label77.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(31), 1, False) & "kPa"
        Label75.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(32), 0)
        Label73.Text = NorleNix.SharedFun.GetPressValue(Define_8510.TealTimeData_ECU(33), 1, False, -1)
        Label71.Text = NorleNix.SharedFun.GetPressValue(Define_8510.TealTimeData_ECU(34), 1, False, -1)
        Label69.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(35), 1, False) & "%"
        Label67.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(37), 0)
        Label61.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(38), 0)
        Label60.Text = NorleNix.SharedFun.GetPressValue(Define_8510.TealTimeData_ECU(39), 1, False, -1)
        Label59.Text = NorleNix.SharedFun.GetPressValue(Define_8510.TealTimeData_ECU(41), 1, False, -1)
        Label58.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(42), 0)
        Label57.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(43), 0)
        Label52.Text = NorleNix.SharedFun.GetPressValue(Define_8510.TealTimeData_ECU(44), 1, False, -1)
        Label51.Text = NorleNix.SharedFun.GetTempValue(Define_8510.TealTimeData_ECU(45), 0)
        Label50.Text = NorleNix.SharedFun.GetPressValue(Define_8510.TealTimeData_ECU(46), 1, False, -1)
        Label49.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(47), 1, False) & "kPa"
        ' Indices 48 and 49 get a "V" suffix.
        Label42.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(48), 1, False) & "V"
        Label48.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(49), 1, False) & "V"
        Label99.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(52), -1, False)
        ' Index 40 is read last even though 39 and 41 are read earlier. This works because no line
        ' depends on another.
        Label100.Text = NorleNix.SharedFun.GetMonitorValue(Define_8510.TealTimeData_ECU(40), 1, False) & "%"

    End Sub
    ''' <summary>
    ''' Blanks exactly the 56 value labels that Timer1_Tick fills, in the same order. A reading
    ''' added to the tick needs a matching line here, or its label keeps its last value while the
    ''' page is off or in error.
    ''' </summary>
    Private Sub InitLabel()
        Label35.Text = "---"
        Label1.Text = "---"
        Label3.Text = "---"
        Label5.Text = "---"
        Label7.Text = "---"
        Label9.Text = "---"
        Label11.Text = "---"
        Label13.Text = "---"
        Label15.Text = "---"
        Label17.Text = "---"
        Label19.Text = "---"
        Label21.Text = "---"
        Label23.Text = "---"
        Label25.Text = "---"
        Label27.Text = "---"
        Label29.Text = "---"
        Label33.Text = "---"
        Label36.Text = "---"
        Label38.Text = "---"
        Label40.Text = "---"
        Label97.Text = "---"
        Label98.Text = "---"
        Label102.Text = "---"
        Label108.Text = "---"
        Label109.Text = "---"
        Label110.Text = "---"
        Label111.Text = "---"
        Label112.Text = "---"
        Label95.Text = "---"
        Label93.Text = "---"
        Label91.Text = "---"
        Label89.Text = "---"
        Label87.Text = "---"
        Label85.Text = "---"
        Label83.Text = "---"
        Label81.Text = "---"
        Label79.Text = "---"
        Label77.Text = "---"
        Label75.Text = "---"
        Label73.Text = "---"
        Label71.Text = "---"
        Label69.Text = "---"
        Label67.Text = "---"
        Label61.Text = "---"
        Label60.Text = "---"
        Label59.Text = "---"
        Label58.Text = "---"
        Label57.Text = "---"
        Label52.Text = "---"
        Label51.Text = "---"
        Label50.Text = "---"
        Label49.Text = "---"
        Label42.Text = "---"
        Label48.Text = "---"
        Label99.Text = "---"
        Label100.Text = "---"
    End Sub
    ''' <summary>
    ''' Captions are set once, at load. Changing NorleNix.Common.Language while the page is open
    ''' does not relabel it. Only caption labels are set here; value labels belong to the timer.
    ''' </summary>
    Private Sub Linguister()
        ' Language 0 selects Simplified Chinese captions and 2 selects Traditional Chinese; any
        ' other value, 1 included, falls through to English. Each branch sets the same 56 caption
        ' labels, none of which the timer or InitLabel ever writes.
        If NorleNix.Common.Language = 0 Then
            Label30.Text = "缸温1"
            Label2.Text = "缸温2"
            Label4.Text = "缸温3"
            Label6.Text = "缸温4"
            Label8.Text = "缸温5"
            Label10.Text = "缸温6"
            Label12.Text = "缸温7"
            Label14.Text = "缸温8"
            Label16.Text = "缸温9"
            Label18.Text = "缸温10"
            Label20.Text = "缸温11"
            Label22.Text = "缸温12"
            Label24.Text = "缸温13"
            Label26.Text = "缸温14"
            Label28.Text = "缸温15"
            Label31.Text = "缸温16"
            Label32.Text = "缸温17"
            Label34.Text = "缸温18"
            Label37.Text = "缸温19"
            Label39.Text = "缸温20"
            Label44.Text = "油门位置"
            Label45.Text = "冷却液温度2"
            Label101.Text = "DPF烟尘量"
            Label103.Text = "DPF灰烬量"
            Label104.Text = "DEF箱液位"
            Label105.Text = "DEF箱温度"
            Label106.Text = "DEF供应量"
            Label107.Text = "DEF供应压力"
            Label96.Text = "节气门1开度"
            Label94.Text = "节气门2开度"
            Label92.Text = "增压器旁路命令"
            Label90.Text = "增压器旁路位置"
            Label88.Text = "增压器旁路目标"
            Label86.Text = "燃料流量"
            Label84.Text = "燃料阀1位置"
            Label82.Text = "燃料阀2位置"
            Label80.Text = "燃料进口压力"
            Label78.Text = "燃料压力差"
            Label76.Text = "进气歧管2温度"
            Label74.Text = "增压器1压力"
            Label72.Text = "增压器2压力"
            Label70.Text = "排气氧含量"
            Label68.Text = "增压器机油温度"
            Label66.Text = "中冷器温度"
            Label65.Text = "燃料供应压力"
            Label64.Text = "大气压力"
            Label63.Text = "大气温度"
            Label62.Text = "进气口温度"
            Label56.Text = "进气歧管压力"
            Label55.Text = "进气歧管温度"
            Label54.Text = "进气口压力"
            Label53.Text = "空滤压力差"
            Label41.Text = "ECU电池电压"
            Label43.Text = "ECU开关电压"
            Label46.Text = "等待开机灯"
            Label47.Text = "机油位"
        ElseIf NorleNix.Common.Language = 2 Then
            Label30.Text = "缸溫1"
            Label2.Text = "缸溫2"
            Label4.Text = "缸溫3"
            Label6.Text = "缸溫4"
            Label8.Text = "缸溫5"
            Label10.Text = "缸溫6"
            Label12.Text = "缸溫7"
            Label14.Text = "缸溫8"
            Label16.Text = "缸溫9"
            Label18.Text = "缸溫10"
            Label20.Text = "缸溫11"
            Label22.Text = "缸溫12"
            Label24.Text = "缸溫13"
            Label26.Text = "缸溫14"
            Label28.Text = "缸溫15"
            Label31.Text = "缸溫16"
            Label32.Text = "缸溫17"
            Label34.Text = "缸溫18"
            Label37.Text = "缸溫19"
            Label39.Text = "缸溫20"
            Label44.Text = "油門位置"
            Label45.Text = "冷卻液溫度2"
            Label101.Text = "DPF煙塵量"
            Label103.Text = "DPF灰燼量"
            Label104.Text = "DEF箱液位"
            Label105.Text = "DEF箱溫度"
            Label106.Text = "DEF供應量"
            Label107.Text = "DEF供應壓力"
            Label96.Text = "節氣門1開度"
            Label94.Text = "節氣門2開度"
            Label92.Text = "增壓器旁路命令"
            Label90.Text = "增壓器旁路位置"
            Label88.Text = "增壓器旁路目標"
            Label86.Text = "燃料流量"
            Label84.Text = "燃料閥1位置"
            Label82.Text = "燃料閥2位置"
            Label80.Text = "燃料進口壓力"
            Label78.Text = "燃料壓力差"
            Label76.Text = "進氣歧管2溫度"
            Label74.Text = "增壓器1壓力"
            Label72.Text = "增壓器2壓力"
            Label70.Text = "排氣氧含量"
            Label68.Text = "增壓器機油溫度"
            Label66.Text = "中冷器溫度"
            Label65.Text = "燃料供應壓力"
            Label64.Text = "大氣壓力"
            Label63.Text = "大氣溫度"
            Label62.Text = "進氣口溫度"
            Label56.Text = "進氣歧管壓力"
            Label55.Text = "進氣歧管溫度"
            Label54.Text = "進氣口壓力"
            Label53.Text = "空濾壓力差"
            Label41.Text = "ECU電池電壓"
            Label43.Text = "ECU開關電壓"
            Label46.Text = "等待開機燈"
            Label47.Text = "機油位"
        Else
            Label30.Text = "Cylinder Temp 1"
            Label2.Text = "Cylinder Temp 2"
            Label4.Text = "Cylinder Temp 3"
            Label6.Text = "Cylinder Temp 4"
            Label8.Text = "Cylinder Temp 5"
            Label10.Text = "Cylinder Temp 6"
            Label12.Text = "Cylinder Temp 7"
            Label14.Text = "Cylinder Temp 8"
            Label16.Text = "Cylinder Temp 9"
            Label18.Text = "Cylinder Temp 10"
            Label20.Text = "Cylinder Temp 11"
            Label22.Text = "Cylinder Temp 12"
            Label24.Text = "Cylinder Temp 13"
            Label26.Text = "Cylinder Temp 14"
            Label28.Text = "Cylinder Temp 15"
            Label31.Text = "Cylinder Temp 16"
            Label32.Text = "Cylinder Temp 17"
            Label34.Text = "Cylinder Temp 18"
            Label37.Text = "Cylinder Temp 19"
            Label39.Text = "Cylinder Temp 20"
            Label44.Text = "Throttle Position"
            Label45.Text = "Coolant Temp.2"
            Label101.Text = "DPF Soot"
            Label103.Text = "DPF Ash"
            Label104.Text = "DEF Level"
            Label105.Text = "DEF Temperature"
            Label106.Text = "DEF Supply"
            Label107.Text = "DEF Supply Pressure"
            Label96.Text = "Throttle Percentage 1"
            Label94.Text = "Throttle Percentage 2"
            Label92.Text = "Supercharger Bypass Command"
            Label90.Text = "Supercharger Bypass Position"
            Label88.Text = "Supercharger Bypass Target"
            Label86.Text = "Fuel Flow"
            Label84.Text = "Fuel Valve 1 Position"
            Label82.Text = "Fuel Valve 2 Position"
            Label80.Text = "Fuel Inlet Pressure"
            Label78.Text = "Fuel Pressure Difference"
            Label76.Text = "Inlet Mainfold 2 Temp"
            Label74.Text = "Supercharger 1 Pressure"
            Label72.Text = "Supercharger 2 Pressure"
            Label70.Text = "Outlet Oxygen Content"
            Label68.Text = "Supercharger Oil Temp."
            Label66.Text = "Intercooler Temperature"
            Label65.Text = "Fuel Supply Press"
            Label64.Text = "Atmospheric Pressure"
            Label63.Text = "Atmospheric Temperature"
            Label62.Text = "Inlet Temperature"
            Label56.Text = "Inlet Mainfold Pressure"
            Label55.Text = "Inlet Mainfold Temp"
            Label54.Text = "Inlet Pressure"
            Label53.Text = "Air Filter Pressure Diff"
            Label41.Text = "ECU Battery Voltage"
            Label43.Text = "ECU Switch Voltage"
            Label46.Text = "Start Wait Lamp"
            Label47.Text = "Oil Level"
        End If
    End Sub


End Class
