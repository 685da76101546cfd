''' <summary>
''' Edits one flexible sensor of an MIO14 expansion module by moving its settings between the
''' on-screen controls and the shared Define.IndataConfig array and Define.Config_string name
''' fields. Every setting sits at a base offset plus Define.FlexSensor8 * 43 plus Define.MIO14Module
''' * 217, so those two selectors must be set before the form reads or writes. ReadValue fills the
''' controls and WriteValue copies them back. Both run from Load, EnabledChanged (direction chosen
''' by Define.ReadWriteFlag) and FormClosed. Sensor_select rebuilds the curve list and the value
''' editors' units and limits whenever the sensor type changes, and Button1 hands the curve list to
''' Frm_curveMIO14.
''' </summary>
Public Class Frm_EXPSensorMIO14
    '*******************************************************************
    '                  模块窗体初始化
    '*******************************************************************
    Private flagcombobox1 As Boolean                                   '强制生效
    ''' <summary>
    ''' Unit family chosen by Sensor_select: 1 for temperature (sensor type 0 or 1), 2 for pressure
    ''' (type 2) and 3 for percentage (type 3). It keeps its previous value if the type index falls
    ''' outside 0 to 3.
    ''' </summary>
    Private Curve_Type_Loc As Integer
    ''' <summary>
    ''' Define.ReadWriteFlag decides the direction. When it is set, the controls are reloaded from
    ''' the shared array; otherwise the controls are pushed into it. The curve button stays off
    ''' while the curve list is at index 0.
    ''' </summary>
    Private Sub Frm_EXPSensorAIN8_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Define.ReadWriteFlag Then
            ReadValue()
            If Me.ComboBox2.SelectedIndex = 0 Then
                Me.Button1.Enabled = False
            Else
                Me.Button1.Enabled = True
            End If
        Else
            WriteValue()
        End If
    End Sub
    '从控件到变量 = 为了写到控制器
    Private Sub Frm_EXPSensorAIN8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing commits the controls once more, so edits made since the last WriteValue reach
        ' Define.IndataConfig even if EnabledChanged never fired.
        WriteValue()
    End Sub
    Private Sub Frm_EXPSensorAIN8_FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The group caption copies Label1 of FrmMain.
        Me.GroupBox1.Text = FrmMain.Label1.Text
        ' InitForm fills the lists and clears flagcombobox1, so the lists exist before ReadValue
        ' assigns indexes into them.
        InitForm()
        ' Set only after InitForm, so from here on a sensor type change in ComboBox1 rebuilds the
        ' curve list through Sensor_select.
        flagcombobox1 = True
        Linguister()
        ' When ReadValue selects the stored sensor type it can raise
        ' ComboBox1_SelectedIndexChanged, which runs Sensor_select before ReadValue calls it
        ' again. The stored curve index is applied after both.
        ReadValue()
        ' Repeats the unused-state panel rule after reading, so a sensor of type 0 leaves panels 6
        ' and 9 disabled.
        If Me.ComboBox1.SelectedIndex = 0 Then    '处于“无效”状态
            Me.Panel6.Enabled = False
            Me.Panel9.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Only captions and editor names are set here. Simplified and traditional Chinese get their
    ''' own strings, and every other language value falls through to English.
    ''' </summary>
    Public Sub Linguister()
        ' Captions follow NorleNix.Common.Language, while the list contents in InitForm and
        ' Sensor_select follow Define.InitValue(1).
        If NorleNix.Common.Language = NorleNix.Common._Language.语言简体 Then
            Me.Label1.Text = "传感器类型"
            Me.Label18.Text = "自定义传感器名称"
            Me.Label2.Text = "曲线类型"
            Me.Label3.Text = "开路动作"
            Me.EditConfig_2.CName = "阈值"
            Me.EditConfig_3.CName = "延时值"
            Me.EditConfig_5.CName = "阈值"
            Me.EditConfig_4.CName = "延时值"
            Me.EditConfig_7.CName = "阈值"
            Me.EditConfig_8.CName = "返回值"
            Me.EditConfig_6.CName = "延时值"
            Me.EditConfig_11.CName = "阈值"
            Me.EditConfig_9.CName = "返回值"
            Me.EditConfig_10.CName = "延时值"
            Me.CheckBox4.Text = "过高停机"
            Me.CheckBox2.Text = "过低停机"
            Me.CheckBox3.Text = "过高警告"
            Me.CheckBox1.Text = "过低警告"
        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.语言繁体 Then
            Me.Label1.Text = "傳感器類型"
            Me.Label18.Text = "自定義傳感器名稱"
            Me.Label2.Text = "曲線類型"
            Me.Label3.Text = "開路動作"
            Me.EditConfig_2.CName = "閾值"
            Me.EditConfig_3.CName = "延時值"
            Me.EditConfig_5.CName = "閾值"
            Me.EditConfig_4.CName = "延時值"
            Me.EditConfig_7.CName = "閾值"
            Me.EditConfig_8.CName = "返回值"
            Me.EditConfig_6.CName = "延時值"
            Me.EditConfig_11.CName = "閾值"
            Me.EditConfig_9.CName = "返回值"
            Me.EditConfig_10.CName = "延時值"
            Me.CheckBox4.Text = "過高停機"
            Me.CheckBox2.Text = "過低停機"
            Me.CheckBox3.Text = "過高警告"
            Me.CheckBox1.Text = "過低警告"
        Else
            Me.Label1.Text = "Sensor Type"
            Me.Label18.Text = "User Configured"
            Me.Label2.Text = "Curve Type"
            Me.Label3.Text = "Open Circuit Action"
            Me.EditConfig_2.CName = "Set Value"
            Me.EditConfig_3.CName = "Delay"
            Me.EditConfig_5.CName = "Set Value"
            Me.EditConfig_4.CName = "Delay"
            Me.EditConfig_7.CName = "Set Value"
            Me.EditConfig_8.CName = "Return"
            Me.EditConfig_6.CName = "Delay"
            Me.EditConfig_11.CName = "Set Value"
            Me.EditConfig_9.CName = "Return"
            Me.EditConfig_10.CName = "Delay"
            Me.CheckBox4.Text = "High Shutdown"
            Me.CheckBox2.Text = "Low Shutdown"
            Me.CheckBox3.Text = "High Warning"
            Me.CheckBox1.Text = "Low Warning"
        End If
    End Sub
    '*******************************************************************
    '                  用户触发事件
    '*******************************************************************
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        ' Each alarm checkbox enables only the panel holding its value editors. WriteValue still
        ' stores those editors' values when the box is cleared.
        Me.Panel5.Enabled = CheckBox4.Checked
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Me.Panel2.Enabled = CheckBox2.Checked
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Me.Panel3.Enabled = CheckBox3.Checked
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel4.Enabled = CheckBox1.Checked
    End Sub
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The caption joins the form title and the sensor type text for the curve window.
        Define.Curve_Caption = Me.Text + "--" + Me.ComboBox1.Text
        ' Maps the sensor type to the curve window's type: index 1 gives 0, index 2 gives 1, and
        ' any other index (3, or 0 for the unused state) gives 2.
        If ComboBox1.SelectedIndex = 1 Then
            Define.Curve_Type = 0
        ElseIf ComboBox1.SelectedIndex = 2 Then
            Define.Curve_Type = 1
        Else
            Define.Curve_Type = 2
        End If

        ' Passes the ComboBox2 control object rather than its index, so the curve window works on
        ' this form's curve list itself.
        Define.Curve_CommBox = ComboBox2
        ' Modal, so this form resumes only after the curve window is dismissed.
        Frm_curveMIO14.ShowDialog()
        Frm_curveMIO14.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the three drop-down lists for the language in Define.InitValue(1): 0 gives
    ''' simplified Chinese, 2 traditional Chinese and any other value English. Chinese names are
    ''' capped at 10 characters and English names at 20. ComboBox3 always ends with a no-action
    ''' entry after the two ParaSet actions, and its index is what gets stored.
    ''' </summary>
    Private Sub InitForm()
        Me.ComboBox1.Items.Clear()
        Me.ComboBox2.Items.Clear()
        Me.ComboBox3.Items.Clear()
        ' Cleared while the lists are rebuilt; Load sets it again after InitForm returns, so
        ' ComboBox1 changes made here do not run Sensor_select.
        flagcombobox1 = False
        ' Reenabled here; Load and Sensor_select disable them again for an unused sensor.
        Panel6.Enabled = True
        Panel9.Enabled = True

        If Define.InitValue(1) = 0 Then   '中文
            Me.TextBox1.MaxLength = 10
            Me.ComboBox3.Items.Add(ParaSet.Action_C(0))
            Me.ComboBox3.Items.Add(ParaSet.Action_C(1))
            Me.ComboBox3.Items.Add("无动作")
            Me.ComboBox1.Items.AddRange(ParaSet.SensorType_C)
            ' Return skips the English fill below; without it the lists would get a second set of
            ' entries.
            Return

        ElseIf Define.InitValue(1) = 2 Then    '繁体
            Me.TextBox1.MaxLength = 10
            Me.ComboBox3.Items.Add(ParaSet.Action_TW(0))
            Me.ComboBox3.Items.Add(ParaSet.Action_TW(1))
            Me.ComboBox3.Items.Add("無動作")
            Me.ComboBox1.Items.AddRange(ParaSet.SensorType_TW)
            Return
        End If

        '如果不是中文 即是英文
        Me.TextBox1.MaxLength = 20
        Me.ComboBox3.Items.Add(ParaSet.Action_E(0))
        Me.ComboBox3.Items.Add(ParaSet.Action_E(1))
        Me.ComboBox3.Items.Add("None")
        Me.ComboBox1.Items.AddRange(ParaSet.SensorType_E)

    End Sub
    ''' <summary>
    ''' Copies one sensor's settings from Define.IndataConfig into the controls. The offsets run
    ''' from 3324 to 3340 inside a 43-slot block per sensor and a 217-slot block per module. For
    ''' example, sensor 1 on module 1 reads its type from 3324 + 43 + 217 = 3584. Numeric slots feed
    ''' Checked directly, so any nonzero value ticks a box.
    ''' </summary>
    Private Sub ReadValue()
        Dim configname As String = ""
        Dim oldconfigname As String = ""
        oldconfigname = ""
        Try
            '下拉菜单
            ComboBox1.SelectedIndex = Define.IndataConfig(3324 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            Sensor_select()      'sensor select
            ' Set after Sensor_select, which leaves the list at index 1; this replaces that index
            ' with the stored curve.
            ComboBox2.SelectedIndex = Define.IndataConfig(3325 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            ' Index into the three open-circuit entries built by InitForm.
            ComboBox3.SelectedIndex = Define.IndataConfig(3326 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            '高高
            CheckBox4.Checked = Define.IndataConfig(3327 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_2.CValue = Define.IndataConfig(3328 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_3.CValue = Define.IndataConfig(3329 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            '高
            CheckBox3.Checked = Define.IndataConfig(3333 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            ' High warning uses four slots (enable, set value, return, delay) and comes after the
            ' three low shutdown slots at 3330-3332, so the offsets here are not in screen order.
            EditConfig_7.CValue = Define.IndataConfig(3334 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_8.CValue = Define.IndataConfig(3335 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_6.CValue = Define.IndataConfig(3336 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            '低低
            CheckBox2.Checked = Define.IndataConfig(3330 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_5.CValue = Define.IndataConfig(3331 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_4.CValue = Define.IndataConfig(3332 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            '低1
            CheckBox1.Checked = Define.IndataConfig(3337 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_11.CValue = Define.IndataConfig(3338 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_9.CValue = Define.IndataConfig(3339 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            EditConfig_10.CValue = Define.IndataConfig(3340 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217)
            'textbox
            If Define.MIO14Module = 0 Then
                ' Module 0 uses the first module's name strings, and any other module uses the
                ' second module's. Only programmable sensors 1 and 2 have a name field, so any
                ' other sensor leaves configname empty and gets the prompt.
                Select Case Define.FlexSensor8
                    Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                        configname = Define.Config_string.MIO14_1传感器1字符串
                    Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                        configname = Define.Config_string.MIO14_1传感器2字符串
                End Select
            Else
                Select Case Define.FlexSensor8
                    Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                        configname = Define.Config_string.MIO14_2传感器1字符串
                    Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                        configname = Define.Config_string.MIO14_2传感器2字符串
                End Select
            End If
            Me.TextBox1.Text = Trim(configname)
            ' An empty name is replaced by a grey prompt instead of leaving the box blank.
            If Len(Trim(Me.TextBox1.Text)) = 0 Then
                Me.TextBox1.Text = Common.Info(ParaSet.info_Text.输入传感器名称)
                Me.TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
            Else
                Me.TextBox1.ForeColor = Color.Black
            End If
        Catch exp As Exception
            ' Any failure is reported and the method returns before the panel sync below, leaving
            ' the panels as they were.
            MsgBox(Me.Text + "   " + Common.Info(ParaSet.info_Text.读取配置数据错误))
            Return
        Finally

        End Try
        ' Sets the panels directly, because assigning Checked a value it already has raises no
        ' CheckedChanged; the handlers alone would not cover every box.
        Me.Panel5.Enabled = CheckBox4.Checked
        Me.Panel2.Enabled = CheckBox2.Checked
        Me.Panel3.Enabled = CheckBox3.Checked
        Me.Panel4.Enabled = CheckBox1.Checked
    End Sub
    ''' <summary>
    ''' Mirror of ReadValue. It writes each control back into the same slots of Define.IndataConfig,
    ''' storing checkboxes as 1 or 0 and combo boxes as their selected index, then stores the
    ''' trimmed name.
    ''' </summary>
    Public Sub WriteValue()
        Dim configname As String = ""
        Dim str As String = ""
        Dim str3 As String
        Dim index, slidesensorindex As UShort
        Dim modelsensorindex As UShort = &H1FFUS
        Dim currentsensorindex As UShort = &H1FFUS
        Dim commsensorindex As UShort = &H1FFUS
        index = 0US
        slidesensorindex = 0US
        str3 = ""
        Try
            ' An unselected combo box stores -1 here, since SelectedIndex is -1 when nothing is
            ' chosen.
            Define.IndataConfig(3324 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.ComboBox1.SelectedIndex
            Define.IndataConfig(3325 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.ComboBox2.SelectedIndex
            Define.IndataConfig(3326 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.ComboBox3.SelectedIndex
            '高高
            Define.IndataConfig(3327 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = IIf(Me.CheckBox4.Checked = True, 1, 0)
            Define.IndataConfig(3328 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_2.CValue
            Define.IndataConfig(3329 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_3.CValue
            '高
            Define.IndataConfig(3333 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = IIf(Me.CheckBox3.Checked = True, 1, 0)
            Define.IndataConfig(3334 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_7.CValue
            Define.IndataConfig(3335 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_8.CValue
            Define.IndataConfig(3336 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_6.CValue
            '低低
            Define.IndataConfig(3330 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = IIf(Me.CheckBox2.Checked = True, 1, 0)
            Define.IndataConfig(3331 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_5.CValue
            Define.IndataConfig(3332 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_4.CValue
            '低1
            Define.IndataConfig(3337 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = IIf(Me.CheckBox1.Checked = True, 1, 0)
            Define.IndataConfig(3338 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_11.CValue
            Define.IndataConfig(3339 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_9.CValue
            Define.IndataConfig(3340 + Define.FlexSensor8 * 43 + Define.MIO14Module * 217) = Me.EditConfig_10.CValue
            ' Text equal to the prompt in any of the three languages, not only the current one, is
            ' stored as an empty name. Otherwise the trimmed text is stored and also written back
            ' to the box.
            If (Me.TextBox1.Text <> ParaSet.info_Text_C(50)) And (Me.TextBox1.Text <> ParaSet.info_Text_TW(50)) And (Me.TextBox1.Text <> ParaSet.info_Text_E(50)) Then
                configname = Trim(Me.TextBox1.Text)
                Me.TextBox1.Text = configname
            Else
                configname = ""
            End If

            ' The name goes to the string field for this module and sensor. Sensor numbers other
            ' than 1 and 2 match no case and leave every name unchanged.
            If Define.MIO14Module = 0 Then
                Select Case Define.FlexSensor8
                    Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                        Define.Config_string.MIO14_1传感器1字符串 = configname
                        Exit Sub
                    Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                        Define.Config_string.MIO14_1传感器2字符串 = configname
                        Exit Sub
                End Select
            Else
                Select Case Define.FlexSensor8
                    Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器1
                        Define.Config_string.MIO14_2传感器1字符串 = configname
                    Case Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
                        Define.Config_string.MIO14_2传感器2字符串 = configname
                End Select
            End If

        Catch ex As Exception
            ' Shows the full exception text. Slots written before the failure keep their new
            ' values.
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Guarded by flagcombobox1, so list rebuilding in InitForm does not run Sensor_select before
    ''' Load is ready.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If flagcombobox1 Then
            Sensor_select()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds ComboBox2 for the sensor type in ComboBox1 and the language in Define.InitValue(1),
    ''' where 0 is simplified Chinese, 1 English and 2 traditional Chinese; other values add no
    ''' items. It then sets the unit, step, decimals, scale, upper limit and range text of the six
    ''' value editors and leaves the four delay editors unchanged.
    ''' </summary>
    Private Sub Sensor_select()

        Me.GroupBox1.Enabled = True
        Me.ComboBox2.Tag = Me.ComboBox2.SelectedIndex
        Me.ComboBox2.Items.Clear()
        Me.Panel8.Visible = True
        Me.Panel9.Visible = True
        If Define.InitValue(1) = 0 Then   '中文
            Select Case Me.ComboBox1.SelectedIndex
                ' Type 0 (the unused state) and type 1 both get the temperature curve list, so the
                ' curve index still has a list to select from while the sensor is unused.
                Case 0
                    Me.ComboBox2.Items.AddRange(ParaSet.TemperatureMIO14_C)
                    Curve_Type_Loc = 1
                Case 1
                    Me.ComboBox2.Items.AddRange(ParaSet.TemperatureMIO14_C)
                    Curve_Type_Loc = 1
                Case 2
                    Me.ComboBox2.Items.AddRange(ParaSet.PressureMIO14_C)
                    Curve_Type_Loc = 2
                Case 3
                    Me.ComboBox2.Items.AddRange(ParaSet.PercentageMIO14_C)
                    Curve_Type_Loc = 3
            End Select
        ElseIf Define.InitValue(1) = 1 Then     '英文
            Select Case Me.ComboBox1.SelectedIndex
                Case 0
                    Me.ComboBox2.Items.AddRange(ParaSet.TemperatureMIO14_E)
                    Curve_Type_Loc = 1
                Case 1
                    Me.ComboBox2.Items.AddRange(ParaSet.TemperatureMIO14_E)
                    Curve_Type_Loc = 1
                Case 2
                    Me.ComboBox2.Items.AddRange(ParaSet.PressureMIO14_E)
                    Curve_Type_Loc = 2
                Case 3
                    Me.ComboBox2.Items.AddRange(ParaSet.PercentageMIO14_E)
                    Curve_Type_Loc = 3
            End Select
        ElseIf Define.InitValue(1) = 2 Then    '繁体
            Select Case Me.ComboBox1.SelectedIndex
                Case 0
                    Me.ComboBox2.Items.AddRange(ParaSet.TemperatureMIO14_TW)
                    Curve_Type_Loc = 1
                Case 1
                    Me.ComboBox2.Items.AddRange(ParaSet.TemperatureMIO14_TW)
                    Curve_Type_Loc = 1
                Case 2
                    Me.ComboBox2.Items.AddRange(ParaSet.PressureMIO14_TW)
                    Curve_Type_Loc = 2
                Case 3
                    Me.ComboBox2.Items.AddRange(ParaSet.PercentageMIO14_TW)
                    Curve_Type_Loc = 3
            End Select
        End If
        ' Selects index 1 and copies it into Tag, replacing the index saved before the list was
        ' cleared, so the later reselect from Tag also lands on 1. ReadValue restores the stored
        ' curve after this returns.
        Me.ComboBox2.SelectedIndex = 1
        Me.ComboBox2.Tag = Me.ComboBox2.SelectedIndex
        If Me.ComboBox1.SelectedIndex <> 3 Then
            Me.Button1.Enabled = True
        Else
            Me.Button1.Enabled = False
        End If
        Me.ComboBox2.Enabled = True
        Me.ComboBox1.Tag = Me.ComboBox1.SelectedIndex
        Me.ComboBox2.SelectedIndex = Me.ComboBox2.Tag
        ' Type 0 is the unused state, which disables panels 6 and 9; every other type reenables
        ' them.
        If ComboBox1.SelectedIndex = 0 Then    '处于“无效”状态
            Me.Panel6.Enabled = False
            Me.Panel9.Enabled = False
        ElseIf ComboBox1.SelectedIndex <> 0 Then   '处于除了“无效”的其他状态
            Me.Panel6.Enabled = True
            Me.Panel9.Enabled = True
        End If
        ' Limits depend only on Curve_Type_Loc, not on the language.
        Select Case Curve_Type_Loc
            Case 1
                ' Temperature uses whole degrees with step 1 and scale 1. The high-side editors
                ' (high shutdown value, high warning value and its return) allow 0-6000, and the
                ' low-side editors allow 0-4000.
                Me.EditConfig_2.CNumPoint = 0
                Me.EditConfig_5.CNumPoint = 0
                Me.EditConfig_7.CNumPoint = 0
                Me.EditConfig_8.CNumPoint = 0
                Me.EditConfig_11.CNumPoint = 0
                Me.EditConfig_9.CNumPoint = 0
                Me.EditConfig_2.CNumIncrement = 1
                Me.EditConfig_5.CNumIncrement = 1
                Me.EditConfig_7.CNumIncrement = 1
                Me.EditConfig_8.CNumIncrement = 1
                Me.EditConfig_11.CNumIncrement = 1
                Me.EditConfig_9.CNumIncrement = 1
                Me.EditConfig_2.CNTScale = 1
                Me.EditConfig_5.CNTScale = 1
                Me.EditConfig_7.CNTScale = 1
                Me.EditConfig_8.CNTScale = 1
                Me.EditConfig_11.CNTScale = 1
                Me.EditConfig_9.CNTScale = 1
                Me.EditConfig_2.CTrackMax = 6000
                Me.EditConfig_5.CTrackMax = 4000
                Me.EditConfig_7.CTrackMax = 6000
                Me.EditConfig_8.CTrackMax = 6000
                Me.EditConfig_11.CTrackMax = 4000
                Me.EditConfig_9.CTrackMax = 4000
                Me.EditConfig_2.CUnit = "°C"
                Me.EditConfig_5.CUnit = "°C"
                Me.EditConfig_7.CUnit = "°C"
                Me.EditConfig_8.CUnit = "°C"
                Me.EditConfig_11.CUnit = "°C"
                Me.EditConfig_9.CUnit = "°C"
                Me.EditConfig_2.CRange = "(0-6000)°C"
                Me.EditConfig_5.CRange = "(0-4000)°C"
                Me.EditConfig_7.CRange = "(0-6000)°C"
                Me.EditConfig_8.CRange = "(0-6000)°C"
                Me.EditConfig_11.CRange = "(0-4000)°C"
                Me.EditConfig_9.CRange = "(0-4000)°C"
            ' Builds the range text from each editor's current CTrackMax rather than from fixed
            ' numbers.
            Case 10

                Me.EditConfig_2.CUnit = "°C"
                Me.EditConfig_5.CUnit = "°C"
                Me.EditConfig_7.CUnit = "°C"
                Me.EditConfig_8.CUnit = "°C"
                Me.EditConfig_11.CUnit = "°C"
                Me.EditConfig_9.CUnit = "°C"
                Me.EditConfig_2.CRange = "(0-" & Me.EditConfig_2.CTrackMax & ")°C"
                Me.EditConfig_5.CRange = "(0-" & Me.EditConfig_5.CTrackMax & ")°C"
                Me.EditConfig_7.CRange = "(0-" & Me.EditConfig_7.CTrackMax & ")°C"
                Me.EditConfig_8.CRange = "(0-" & Me.EditConfig_8.CTrackMax & ")°C"
                Me.EditConfig_11.CRange = "(0-" & Me.EditConfig_11.CTrackMax & ")°C"
                Me.EditConfig_9.CRange = "(0-" & Me.EditConfig_9.CTrackMax & ")°C"
            Case 2
                ' Pressure uses whole kPa with step 1 and scale 1, and all six editors share the
                ' same upper limit.
                Me.EditConfig_2.CNumPoint = 0
                Me.EditConfig_5.CNumPoint = 0
                Me.EditConfig_7.CNumPoint = 0
                Me.EditConfig_8.CNumPoint = 0
                Me.EditConfig_11.CNumPoint = 0
                Me.EditConfig_9.CNumPoint = 0
                Me.EditConfig_2.CNumIncrement = 1
                Me.EditConfig_5.CNumIncrement = 1
                Me.EditConfig_7.CNumIncrement = 1
                Me.EditConfig_8.CNumIncrement = 1
                Me.EditConfig_11.CNumIncrement = 1
                Me.EditConfig_9.CNumIncrement = 1
                Me.EditConfig_2.CNTScale = 1
                Me.EditConfig_5.CNTScale = 1
                Me.EditConfig_7.CNTScale = 1
                Me.EditConfig_8.CNTScale = 1
                Me.EditConfig_11.CNTScale = 1
                Me.EditConfig_9.CNTScale = 1

                Me.EditConfig_2.CUnit = "kPa"
                Me.EditConfig_5.CUnit = "kPa"
                Me.EditConfig_7.CUnit = "kPa"
                Me.EditConfig_8.CUnit = "kPa"
                Me.EditConfig_11.CUnit = "kPa"
                Me.EditConfig_9.CUnit = "kPa"
                ' CTrackMax is set back to the designer limit of 1000 for pressure, and the
                ' range text follows it.
                Me.EditConfig_2.CTrackMax = 1000
                Me.EditConfig_5.CTrackMax = 1000
                Me.EditConfig_7.CTrackMax = 1000
                Me.EditConfig_8.CTrackMax = 1000
                Me.EditConfig_11.CTrackMax = 1000
                Me.EditConfig_9.CTrackMax = 1000
                Me.EditConfig_2.CRange = "(0-" & Me.EditConfig_2.CTrackMax & ")kPa"
                Me.EditConfig_5.CRange = "(0-" & Me.EditConfig_5.CTrackMax & ")kPa"
                Me.EditConfig_7.CRange = "(0-" & Me.EditConfig_7.CTrackMax & ")kPa"
                Me.EditConfig_8.CRange = "(0-" & Me.EditConfig_8.CTrackMax & ")kPa"
                Me.EditConfig_11.CRange = "(0-" & Me.EditConfig_11.CTrackMax & ")kPa"
                Me.EditConfig_9.CRange = "(0-" & Me.EditConfig_9.CTrackMax & ")kPa"
            Case 3
                ' Percentage uses one decimal, step 0.1 and scale 10. CTrackMax 1000 is a raw
                ' limit, and the range text divides it by 10 and formats it with one decimal, so
                ' 1000 shows as (0-100.0)%.
                Me.EditConfig_2.CNumPoint = 1
                Me.EditConfig_5.CNumPoint = 1
                Me.EditConfig_7.CNumPoint = 1
                Me.EditConfig_8.CNumPoint = 1
                Me.EditConfig_11.CNumPoint = 1
                Me.EditConfig_9.CNumPoint = 1
                Me.EditConfig_2.CNumIncrement = 0.1
                Me.EditConfig_5.CNumIncrement = 0.1
                Me.EditConfig_7.CNumIncrement = 0.1
                Me.EditConfig_8.CNumIncrement = 0.1
                Me.EditConfig_11.CNumIncrement = 0.1
                Me.EditConfig_9.CNumIncrement = 0.1
                Me.EditConfig_2.CNTScale = 10
                Me.EditConfig_5.CNTScale = 10
                Me.EditConfig_7.CNTScale = 10
                Me.EditConfig_8.CNTScale = 10
                Me.EditConfig_11.CNTScale = 10
                Me.EditConfig_9.CNTScale = 10
                Me.EditConfig_2.CUnit = "%"
                Me.EditConfig_5.CUnit = "%"
                Me.EditConfig_7.CUnit = "%"
                Me.EditConfig_8.CUnit = "%"
                Me.EditConfig_11.CUnit = "%"
                Me.EditConfig_9.CUnit = "%"

                Me.EditConfig_2.CTrackMax = 1000
                Me.EditConfig_5.CTrackMax = 1000
                Me.EditConfig_7.CTrackMax = 1000
                Me.EditConfig_8.CTrackMax = 1000
                Me.EditConfig_11.CTrackMax = 1000
                Me.EditConfig_9.CTrackMax = 1000
                Me.EditConfig_2.CRange = "(0-" + Format(Me.EditConfig_2.CTrackMax / 10, "0.0") + ")" + "%"
                Me.EditConfig_5.CRange = "(0-" + Format(Me.EditConfig_5.CTrackMax / 10, "0.0") + ")" + "%"
                Me.EditConfig_7.CRange = "(0-" + Format(Me.EditConfig_7.CTrackMax / 10, "0.0") + ")" + "%"
                Me.EditConfig_8.CRange = "(0-" + Format(Me.EditConfig_8.CTrackMax / 10, "0.0") + ")" + "%"
                Me.EditConfig_11.CRange = "(0-" + Format(Me.EditConfig_11.CTrackMax / 10, "0.0") + ")" + "%"
                Me.EditConfig_9.CRange = "(0-" + Format(Me.EditConfig_9.CTrackMax / 10, "0.0") + ")" + "%"
                Me.Button1.Enabled = True
        End Select
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Keeps Tag equal to the current curve index after any change, including changes made by
        ' Sensor_select and ReadValue.
        Me.ComboBox2.Tag = Me.ComboBox2.SelectedIndex
    End Sub
    ''' <summary>
    ''' Puts the grey prompt back when the box is left empty or holds only spaces; a non-empty name
    ''' is left as typed.
    ''' </summary>
    Private Sub TextBox1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        If Len(Trim(Me.TextBox1.Text)) = 0 Then
            Me.TextBox1.Text = Common.Info(ParaSet.info_Text.输入传感器名称)
            Me.TextBox1.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub
    Private Sub TextBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox1.MouseClick
        ' Clears the box when it holds the prompt in any of the three languages, so the user types
        ' into an empty black field; a real name is left alone.
        If (Me.TextBox1.Text = ParaSet.info_Text_C(50)) Or (Me.TextBox1.Text = ParaSet.info_Text_E(50)) Or (Me.TextBox1.Text = ParaSet.info_Text_TW(50)) Then
            Me.TextBox1.Text = ""
            Me.TextBox1.ForeColor = Color.Black
        End If
    End Sub
End Class
