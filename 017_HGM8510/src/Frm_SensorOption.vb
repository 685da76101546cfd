' Edits a group of sensor settings: three combo boxes, five check boxes and ten edit controls,
' each tied to a fixed entry of BigConfig_Sensor.ConfigList. ReadValue copies those entries into
' the controls, and WriteValue copies the controls back to the same indices. Loading reads,
' closing writes, and re-enabling the form reads or writes depending on the shared ReadValueFlag.
' Each check box enables or disables its panel of edit controls. Button3 fills the shared
' CurveDefine fields and opens Frm_curve as a modal dialog.
Imports NorleNix
Public Class Frm_SensorOption

    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled acts, and ReadValueFlag picks the direction: True refreshes
        ' the controls from the store, False saves the controls into it.
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Saves the controls on close, so edits reach ConfigList without a separate save step.
        WriteValue()
    End Sub

    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AddComboItem runs before ReadValue because SelectedIndex only accepts -1 or an index
        ' inside the list; an empty box would throw on the first assignment in ReadValue.
        AddComboItem(Me.ComboBox1, Sensor_C, Sensor_TW, Sensor_E)
        AddComboItem(Me.ComboBox2, Sensor_C, Sensor_TW, Sensor_E)
        AddComboItem(Me.ComboBox3, Sensor_C, Sensor_TW, Sensor_E)
        ' Labels are set before ReadValue, so Button3 later copies the localized Label5 text.
        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        ' One Try covers every assignment, so the first failure, such as an out-of-range index,
        ' skips all the controls after it and only shows a message box.
        Try
            Me.ComboBox1.SelectedIndex = BigConfig_Sensor.ConfigList(352).IndataValue
            Me.ComboBox2.SelectedIndex = BigConfig_Sensor.ConfigList(353).IndataValue
            Me.ComboBox3.SelectedIndex = BigConfig_Sensor.ConfigList(354).IndataValue

            ' Only a stored 1 checks the box; 0, 2 or any other value leaves it unchecked. Setting
            ' Checked fires CheckedChanged only when the value actually changes, and that handler
            ' then sets Panel3.Enabled.
            Me.CheckBox1.Checked = IIf(BigConfig_Sensor.ConfigList(49).IndataValue = 1, True, False)
            ' Entries 50, 51, 54, 55, 156 and 157 go through SharedFun.Cint16 here and through
            ' SharedFun.Cuint16 in WriteValue, while 52, 56, 158 and 356 are copied unchanged. If
            ' you change one side of such a pair, change the other to match.
            Me.EditConfig_1.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(50).IndataValue)
            Me.EditConfig_2.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(51).IndataValue)
            Me.EditConfig_3.CValue = BigConfig_Sensor.ConfigList(52).IndataValue

            Me.CheckBox2.Checked = IIf(BigConfig_Sensor.ConfigList(53).IndataValue = 1, True, False)
            Me.EditConfig_4.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(54).IndataValue)
            Me.EditConfig_5.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(55).IndataValue)
            Me.EditConfig_6.CValue = BigConfig_Sensor.ConfigList(56).IndataValue

            Me.CheckBox3.Checked = IIf(BigConfig_Sensor.ConfigList(155).IndataValue = 1, True, False)
            Me.EditConfig_7.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(156).IndataValue)
            Me.EditConfig_8.CValue = SharedFun.Cint16(BigConfig_Sensor.ConfigList(157).IndataValue)
            Me.EditConfig_9.CValue = BigConfig_Sensor.ConfigList(158).IndataValue

            Me.CheckBox4.Checked = IIf(BigConfig_Sensor.ConfigList(355).IndataValue = 1, True, False)
            Me.EditConfig_10.CValue = BigConfig_Sensor.ConfigList(356).IndataValue

            Me.CheckBox5.Checked = IIf(BigConfig_Sensor.ConfigList(357).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' SelectedIndex is -1 when no item is selected, and that -1 is stored as it is.
            BigConfig_Sensor.ConfigList(352).IndataValue = Me.ComboBox1.SelectedIndex
            BigConfig_Sensor.ConfigList(353).IndataValue = Me.ComboBox2.SelectedIndex
            BigConfig_Sensor.ConfigList(354).IndataValue = Me.ComboBox3.SelectedIndex

            ' A check box is stored as 1 or 0, so a value read as 2 is written back as 0.
            BigConfig_Sensor.ConfigList(49).IndataValue = IIf(Me.CheckBox1.Checked, 1, 0)
            ' These indices and conversions mirror ReadValue one for one. Adding a field to only
            ' one of the two methods breaks the round trip through ConfigList.
            BigConfig_Sensor.ConfigList(50).IndataValue = SharedFun.Cuint16(Me.EditConfig_1.CValue)
            BigConfig_Sensor.ConfigList(51).IndataValue = SharedFun.Cuint16(Me.EditConfig_2.CValue)
            BigConfig_Sensor.ConfigList(52).IndataValue = Me.EditConfig_3.CValue

            BigConfig_Sensor.ConfigList(53).IndataValue = IIf(Me.CheckBox2.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(54).IndataValue = SharedFun.Cuint16(Me.EditConfig_4.CValue)
            BigConfig_Sensor.ConfigList(55).IndataValue = SharedFun.Cuint16(Me.EditConfig_5.CValue)
            BigConfig_Sensor.ConfigList(56).IndataValue = Me.EditConfig_6.CValue

            BigConfig_Sensor.ConfigList(155).IndataValue = IIf(Me.CheckBox3.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(156).IndataValue = SharedFun.Cuint16(Me.EditConfig_7.CValue)
            BigConfig_Sensor.ConfigList(157).IndataValue = SharedFun.Cuint16(Me.EditConfig_8.CValue)
            BigConfig_Sensor.ConfigList(158).IndataValue = Me.EditConfig_9.CValue

            BigConfig_Sensor.ConfigList(355).IndataValue = IIf(Me.CheckBox4.Checked, 1, 0)
            BigConfig_Sensor.ConfigList(356).IndataValue = Me.EditConfig_10.CValue

            BigConfig_Sensor.ConfigList(357).IndataValue = IIf(Me.CheckBox5.Checked, 1, 0)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub


    Public Sub Linguister()
        ' Language 0 selects Simplified Chinese text, 2 selects Traditional Chinese, and any other
        ' value falls through to English.
        If Common.Language = 0 Then
            Me.GroupBox6.Text = "关联传感器"
            Me.Label1.Text = "加热器关联传感器"
            Me.Label2.Text = "冷却器关联传感器"
            Me.Label3.Text = "燃油泵关联传感器"
            'Heater
            Me.CheckBox1.Text = "加热器控制"
            Me.EditConfig_1.CName = "打开"
            Me.EditConfig_2.CName = "关闭"
            Me.EditConfig_3.CName = "最长加热时间"
            'Cooler
            Me.CheckBox2.Text = "冷却器控制"
            Me.EditConfig_4.CName = "打开"
            Me.EditConfig_5.CName = "关闭"
            Me.EditConfig_6.CName = "最长冷却时间"
            'Fuel
            Me.CheckBox3.Text = "燃油泵输出"
            Me.EditConfig_7.CName = "打开"
            Me.EditConfig_8.CName = "关闭"
            Me.EditConfig_9.CName = "最大输出延时值"
            Me.CheckBox4.Text = "油箱容积使能"
            Me.EditConfig_10.CName = "油箱容积"

            Me.CheckBox5.Text = "油耗设置使能"
            Me.Label5.Text = "油耗曲线"
        ElseIf Common.Language = 2 Then
            Me.GroupBox6.Text = "關聯傳感器"
            Me.Label1.Text = "加熱器關聯傳感器"
            Me.Label2.Text = "冷卻器關聯傳感器"
            Me.Label3.Text = "燃油泵關聯傳感器"
            'Heater
            Me.CheckBox1.Text = "加熱器控制"
            Me.EditConfig_1.CName = "打開"
            Me.EditConfig_2.CName = "關閉"
            Me.EditConfig_3.CName = "最長加熱時間"
            'Cooler
            Me.CheckBox2.Text = "冷却器控制"
            Me.EditConfig_4.CName = "打開"
            Me.EditConfig_5.CName = "關閉"
            Me.EditConfig_6.CName = "最長冷却時間"
            'Fuel
            Me.CheckBox3.Text = "燃油泵輸出"
            Me.EditConfig_7.CName = "打開"
            Me.EditConfig_8.CName = "關閉"
            Me.EditConfig_9.CName = "最大輸出延時值"
            Me.CheckBox4.Text = "油箱容積使能"
            Me.EditConfig_10.CName = "油箱容積"

            Me.CheckBox5.Text = "油耗設置使能"
            Me.Label5.Text = "油耗曲綫"
        Else
            Me.GroupBox6.Text = "Correlation Sensor Setting"
            Me.Label1.Text = "Heater Control"
            Me.Label2.Text = "Cooler Control"
            Me.Label3.Text = "Fuel Pump"

            'Heater
            Me.CheckBox1.Text = "Heater Control"
            Me.EditConfig_1.CName = "On"
            Me.EditConfig_2.CName = "Off"
            Me.EditConfig_3.CName = "Delay"

            'Cooler
            Me.CheckBox2.Text = "Cooler Control"
            Me.EditConfig_4.CName = "On"
            Me.EditConfig_5.CName = "Off"
            Me.EditConfig_6.CName = "Delay"

            'Fuel
            Me.CheckBox3.Text = "Fuel pump control"
            Me.EditConfig_7.CName = "On"
            Me.EditConfig_8.CName = "Off"
            Me.EditConfig_9.CName = "Delay"
            Me.CheckBox4.Text = "Fuel Tank Capacity Enable"
            Me.EditConfig_10.CName = "Fuel Tank Capacity"

            Me.CheckBox5.Text = "Fuel Economy Enable"
            Me.Label5.Text = "Fuel Economy Curve"
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The panel follows the box, so its edit controls are only editable while the box is
        ' checked. The same pattern pairs CheckBox2 with Panel4, CheckBox3 with Panel03, CheckBox4
        ' with Panel6 and CheckBox5 with Panel5.
        Me.Panel3.Enabled = Me.CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel4.Enabled = Me.CheckBox2.Checked
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.Panel03.Enabled = Me.CheckBox3.Checked
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Me.Panel6.Enabled = Me.CheckBox4.Checked
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Me.Panel5.Enabled = Me.CheckBox5.Checked
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' All CurveDefine fields are set before the dialog is created, and the caption and name
        ' both take Label5's text as Linguister last set it.
        CurveDefine.Curve_Caption = Me.Label5.Text

        CurveDefine.Curve_Type = _Curve_Type.油耗
        CurveDefine.Curve_DefineName = _Curve_DefineName.油耗曲线
        CurveDefine.Curve_Name = Me.Label5.Text
        CurveDefine.Curve_Pro_BaseX = 358
        CurveDefine.Curve_Pro_BaseY = 366
        ' The fuel curve has no list of its own on this screen: the index is the heater sensor's,
        ' so the line after the dialog gives the heater box its own choice back.
        CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        Dim Frm As New Frm_curve
        ' ShowDialog blocks until the curve dialog closes, so the next line runs only after the
        ' user leaves that form.
        Frm.ShowDialog()
        Me.ComboBox1.SelectedIndex = CurveDefine.Curve_Index
        ' Close runs after the dialog has already been dismissed.
        Frm.Close()
    End Sub

End Class
