' Edits the programmable sensor input held in entry 67 of Define_3020.BigConfig_2000.ConfigList,
' whose IndataValue is used directly as the selected index of ComboBox3 (input type). ReadValue
' copies that entry into ComboBox3 and WriteValue copies it back; they run on load, on close, and
' whenever the form is re-enabled, with Define_3020.ReadValueFlag choosing the direction. A change
' of input type rebuilds the curve list in ComboBox1 and resets the captions, units and limits of
' the two threshold editors, while CheckBox2 switches only their wording. Button1 passes the
' choice to the curve dialog through the shared Define_3020.CurveDefine record, and Button2 uses
' the shared Common.FrmSelectCurve dialog.
Imports NorleNix

Public Class Frm_Sensor_3020


    ''' <summary>
    ''' Only the change to enabled does anything. A true ReadValueFlag reloads the screen from the
    ''' config entry, and a false flag saves the screen into it, so the flag must be set before the
    ''' form is re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            If Define_3020.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Saves the input type on close so the last selection reaches the shared config list even if
    ''' no re-enable happened after the user's change.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub


    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All three combo boxes are filled before ReadValue runs. Setting ComboBox3.SelectedIndex
        ' to a value past its item count would fail, and ComboBox1 needs items before any handler
        ' sets its index to 0.
        Common_3020.AddComboItem(Me.ComboBox1, ParaSet_3020.TemperatureS_C, ParaSet_3020.TemperatureS_TW, ParaSet_3020.TemperatureS_E)
        Common_3020.AddComboItem(Me.ComboBox2, ParaSet_3020.Sensor_Action_C, ParaSet_3020.Sensor_Action_TW, ParaSet_3020.Sensor_Action_E)
        Common_3020.AddComboItem(Me.ComboBox3, ParaSet_3020.SensorInputType_C, ParaSet_3020.SensorInputType_TW, ParaSet_3020.SensorInputType_E)

        ' Linguister must come before ReadValue. If ReadValue changes ComboBox3's index, its
        ' handler replaces the generic temperature captions from Linguister with captions for the
        ' loaded input type; the reverse order would leave temperature captions on a pressure or
        ' level input.
        Call Linguister()

        '显示数据
        Call ReadValue()

        ' Input type 0 always starts with curve 0, even when loading did not change ComboBox3's
        ' index and so did not raise its handler, which would otherwise do this.
        If Me.ComboBox3.SelectedIndex = 0 Then
            Me.ComboBox1.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' The stored value must be a valid index for ComboBox3 (or -1). A change of index raises
    ''' ComboBox3_SelectedIndexChanged, which rebuilds the rest of the screen.
    ''' </summary>
    Private Sub ReadValue()
        Me.ComboBox3.SelectedIndex = Define_3020.BigConfig_2000.ConfigList(67).IndataValue

    End Sub

    ''' <summary>
    ''' Stores -1 when nothing is selected. Any exception is shown in a message box instead of being
    ''' raised, so closing or re-enabling the form goes on.
    ''' </summary>
    Private Sub WriteValue()
        Try
            Define_3020.BigConfig_2000.ConfigList(67).IndataValue = Me.ComboBox3.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the fixed captions for Chinese and Taiwan, and uses English for every other language
    ''' value. Both threshold captions get the temperature warning wording whatever CheckBox2 and
    ''' ComboBox3 hold; the input-type handler later sets the right wording.
    ''' </summary>
    Public Sub Linguister()
        If Common.language = Common._Language.Chinese Then

            Me.GroupBox1.Text = "可编程传感器(与开关量输入口5共用一个输入口)"
            Me.Label3.Text = "输入类型"
            Me.Label1.Text = "曲线类型"
            Me.Label2.Text = "开路动作"
            Me.EditConfig_1.CName = "温度过高阈值(警告)"

            Me.EditConfig_2.CName = "温度高报警阈值"
            Me.CheckBox2.Text = "禁止停机使能"

        Else If Common.language = Common._Language.Taiwan Then
            Me.GroupBox1.Text = "可編程傳感器(與開關量輸入口5共用一個輸入口)"
            Me.Label3.Text = "輸入類型"
            Me.Label1.Text = "曲綫類型"
            Me.Label2.Text = "開路動作"
            Me.EditConfig_1.CName = "溫度過高閾值(警告)"

            Me.EditConfig_2.CName = "溫度高報警閾值"
            Me.CheckBox2.Text = "禁止停機使能"


        Else
            ' The English group caption differs in wording from the other two, but it names the
            ' same shared input.
            Me.GroupBox1.Text = "Flexible Sensor(or Digital input 5)"
            Me.Label3.Text = "Input Type"
            Me.Label1.Text = "Curve Type"
            Me.Label2.Text = "Open Circuit Action"
            Me.EditConfig_1.CName = "High Temp.(Warning)"

            Me.EditConfig_2.CName = "High Warning Value"

            Me.CheckBox2.Text = "Stop Inhibit"
        End If

    End Sub

    '用户定义
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Fills the shared CurveDefine record before opening the curve dialog, then reads
        ' Curve_Index back from it after the dialog closes, so this record is how the two forms
        ' exchange the curve selection.
        Define_3020.CurveDefine.Curve_Caption = Common.TopLable.Text
        Define_3020.CurveDefine.Curve_Index = Me.ComboBox1.SelectedIndex
        Define_3020.CurveDefine.Curve_Name = Me.ComboBox1.Text
        ' Sensor_Type is always the programmable kind for this form, and Sensor_Type_Specific
        ' below gives the actual input type.
        Define_3020.CurveDefine.Sensor_Type = Define_3020._Sensor_Type.可编程

        ' The user-defined entries sit at different positions in each curve list. Temperature and
        ' pressure use 1 (resistance), 9 (4-20mA) and 10 (0-5V); level uses 1, 4 and 5. For
        ' example, input type 3 with curve 4 gives Curve_User True and 自定义4_20mA, while input type
        ' 2 with curve 4 gives Curve_User False. Input type 0 matches no case, so Curve_User,
        ' Curve_DefineName and Sensor_Type_Specific keep whatever values an earlier click left.
        Select Case ComboBox3.SelectedIndex
            Case 1 To 2 '温度,油压
                Select Case Me.ComboBox1.SelectedIndex
                    ' Any other index sets Curve_User to False and leaves Curve_DefineName as it
                    ' was.
                    Case 1
                        '自定义曲线
                        Define_3020.CurveDefine.Curve_User = True
                        Define_3020.CurveDefine.Curve_DefineName = Define_3020._Curve_DefineName.自定义电阻曲线
                    Case 9
                        Define_3020.CurveDefine.Curve_User = True
                        Define_3020.CurveDefine.Curve_DefineName = Define_3020._Curve_DefineName.自定义4_20mA
                    Case 10
                        Define_3020.CurveDefine.Curve_User = True
                        Define_3020.CurveDefine.Curve_DefineName = Define_3020._Curve_DefineName.自定义0_5V
                    Case Else
                        Define_3020.CurveDefine.Curve_User = False
                End Select

                ' This branch only runs for indices 1 and 2, so anything other than 1 means
                ' pressure.
                If ComboBox3.SelectedIndex = 1 Then
                    Define_3020.CurveDefine.Sensor_Type_Specific = Define_3020._Sensor_Type.温度
                Else
                    Define_3020.CurveDefine.Sensor_Type_Specific = Define_3020._Sensor_Type.油压
                End If
            Case 3 '液位
                Define_3020.CurveDefine.Sensor_Type_Specific = Define_3020._Sensor_Type.液位

                Select Case Me.ComboBox1.SelectedIndex
                    Case 1
                        '自定义曲线
                        Define_3020.CurveDefine.Curve_User = True
                        Define_3020.CurveDefine.Curve_DefineName = Define_3020._Curve_DefineName.自定义电阻曲线
                    Case 4
                        Define_3020.CurveDefine.Curve_User = True
                        Define_3020.CurveDefine.Curve_DefineName = Define_3020._Curve_DefineName.自定义4_20mA
                    Case 5
                        Define_3020.CurveDefine.Curve_User = True
                        Define_3020.CurveDefine.Curve_DefineName = Define_3020._Curve_DefineName.自定义0_5V
                    Case Else
                        Define_3020.CurveDefine.Curve_User = False
                End Select
        End Select

        Dim frm3020 As New Frm_curve_3020
        frm3020.ShowDialog()
        ' Takes back the index the dialog left in CurveDefine. Setting it raises
        ' ComboBox1_SelectedIndexChanged, which refreshes the state of both buttons.
        Me.ComboBox1.SelectedIndex = Define_3020.CurveDefine.Curve_Index
        frm3020.Close()
    End Sub

    ''' <summary>
    ''' For input types 1 to 3, both curve buttons are off only when curve 0 is selected. For
    ''' example, pressure with curve 0 disables them, and pressure with curve 5 enables them. Input
    ''' type 0 matches no case here, so the buttons keep their previous state.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        Select Case ComboBox3.SelectedIndex
            Case 1 To 2 '温度,油压
                If Me.ComboBox1.SelectedIndex = 0 Then
                    Me.Button1.Enabled = False
                    Me.Button2.Enabled = False
                Else '用户定义
                    Me.Button1.Enabled = True
                    Me.Button2.Enabled = True
                End If
            Case 3 '液位
                Select Case Me.ComboBox1.SelectedIndex
                    Case 0
                        Me.Button1.Enabled = False
                        Me.Button2.Enabled = False
                    Case Else '用户定义
                        Me.Button1.Enabled = True
                        Me.Button2.Enabled = True
                End Select
        End Select
    End Sub


    ''' <summary>
    ''' Each case rebuilds ComboBox1 from the list for that input type and then selects 0. The reset
    ''' is needed because the old index may not exist in the new list, and it also raises the
    ''' ComboBox1 handler, which turns the buttons off. Captions follow the language and CheckBox2,
    ''' and the limits follow the input type: temperature 80 to 300 °C, pressure 0 to 400 kPa, level
    ''' 0 to 100 %.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Select Case ComboBox3.SelectedIndex
            ' Input type 0 disables Panel2 but keeps the temperature list and limits.
            ' EditConfig_1.Enabled is not touched, so it stays off if the previous type was level.
            Case 0
                Panel2.Enabled = False
                Common_3020.AddComboItem(Me.ComboBox1, ParaSet_3020.TemperatureS_C, ParaSet_3020.TemperatureS_TW, ParaSet_3020.TemperatureS_E)
                Me.ComboBox1.SelectedIndex = 0
                If Common.language = Common._Language.Chinese Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "温度过高阈值(警告)"
                        Me.EditConfig_2.CName = "温度高报警阈值"
                    Else
                        Me.EditConfig_1.CName = "温度过高阈值(停机)"
                        Me.EditConfig_2.CName = "温度高报警阈值"
                    End If

                ElseIf Common.language = Common._Language.Taiwan Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "溫度過高閾值(警告)"
                        Me.EditConfig_2.CName = "溫度高報警閾值"

                    Else
                        Me.EditConfig_1.CName = "溫度過高閾值(停機)"
                        Me.EditConfig_2.CName = "溫度高報警閾值"

                    End If

                Else '英文
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "High Temp.(Warning)"
                        Me.EditConfig_2.CName = "High Warning Value"

                    Else
                        Me.EditConfig_1.CName = "High Temp.(Shutdown)"
                        Me.EditConfig_2.CName = "High Warning Value"

                    End If
                End If
                ' The CRange text is kept in step with CTrackMin and CTrackMax by hand, so a
                ' change to one limit needs the same change in the text.
                Me.EditConfig_1.CRange = "(80-300)°C"
                Me.EditConfig_1.CUnit = "°C"
                Me.EditConfig_1.CTrackMax = 300
                Me.EditConfig_1.CTrackMin = 80

                Me.EditConfig_2.CRange = "(80-300)°C"
                Me.EditConfig_2.CUnit = "°C"
                Me.EditConfig_2.CTrackMax = 300
                Me.EditConfig_2.CTrackMin = 80


            Case 1  '温度
                Panel2.Enabled = True
                Common_3020.AddComboItem(Me.ComboBox1, ParaSet_3020.TemperatureS_C, ParaSet_3020.TemperatureS_TW, ParaSet_3020.TemperatureS_E)
                Me.ComboBox1.SelectedIndex = 0

                If Common.language = Common._Language.Chinese Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "温度过高阈值(警告)"
                        Me.EditConfig_2.CName = "温度高报警阈值"
                    Else
                        Me.EditConfig_1.CName = "温度过高阈值(停机)"
                        Me.EditConfig_2.CName = "温度高报警阈值"
                    End If
                ElseIf Common.language = Common._Language.Taiwan Then

                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "溫度過高閾值(警告)"
                        Me.EditConfig_2.CName = "溫度高報警閾值"

                    Else
                        Me.EditConfig_1.CName = "溫度過高閾值(停機)"
                        Me.EditConfig_2.CName = "溫度高報警閾值"

                    End If

                Else '英文
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "High Temp.(Warning)"
                        Me.EditConfig_2.CName = "High Warning Value"

                    Else
                        Me.EditConfig_1.CName = "High Temp.(Shutdown)"
                        Me.EditConfig_2.CName = "High Warning Value"

                    End If
                End If
                Me.EditConfig_1.CRange = "(80-300)°C"
                Me.EditConfig_1.CUnit = "°C"
                Me.EditConfig_1.CTrackMax = 300
                Me.EditConfig_1.CTrackMin = 80

                Me.EditConfig_2.CRange = "(80-300)°C"
                Me.EditConfig_2.CUnit = "°C"
                Me.EditConfig_2.CTrackMax = 300
                Me.EditConfig_2.CTrackMin = 80
                ' Turns EditConfig_1 back on in case the level input type disabled it earlier.
                Me.EditConfig_1.Enabled = True

            Case 2 '油压
                Panel2.Enabled = True
                ' Pressure has its own curve list, and the thresholds mean low values (trip when
                ' below) instead of high ones.
                Common_3020.AddComboItem(Me.ComboBox1, ParaSet_3020.PressureS_C, ParaSet_3020.PressureS_TW, ParaSet_3020.PressureS_E)
                Me.ComboBox1.SelectedIndex = 0

                If Common.language = Common._Language.Chinese Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "油压过低阈值(警告)"
                        Me.EditConfig_2.CName = "油压低警告阈值"

                    Else
                        Me.EditConfig_1.CName = "油压过低阈值(停机)"
                        Me.EditConfig_2.CName = "油压低警告阈值"

                    End If

                ElseIf Common.language = Common._Language.Taiwan Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "油壓過低閾值(警告)"
                        Me.EditConfig_2.CName = "油壓低警告閾值"

                    Else
                        Me.EditConfig_1.CName = "油壓過低閾值(停機)"
                        Me.EditConfig_2.CName = "油壓低警告閾值"

                    End If

                Else '英文
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "Low OP(Warning)"
                        Me.EditConfig_2.CName = "Low Warning Value"

                    Else
                        Me.EditConfig_1.CName = "Low OP(Shutdown)"
                        Me.EditConfig_2.CName = "Low Warning Value"

                    End If
                End If
                ' Pressure limits are 0 to 400 kPa for both editors.
                Me.EditConfig_1.CRange = "(0-400)kPa"
                Me.EditConfig_1.CUnit = "kPa"
                Me.EditConfig_1.CTrackMax = 400
                Me.EditConfig_1.CTrackMin = 0

                Me.EditConfig_2.CRange = "(0-400)kPa"
                Me.EditConfig_2.CUnit = "kPa"
                Me.EditConfig_2.CTrackMax = 400
                Me.EditConfig_2.CTrackMin = 0
                ' Turns EditConfig_1 back on in case the level input type disabled it earlier.
                Me.EditConfig_1.Enabled = True

            Case 3 '液位
                Panel2.Enabled = True
                ' Level uses its own curve list, so the user-defined positions in Button1_Click
                ' (1, 4, 5) refer to this list.
                Common_3020.AddComboItem(Me.ComboBox1, ParaSet_3020.LevelS_C, ParaSet_3020.LevelS_TW, ParaSet_3020.LevelS_E)
                Me.ComboBox1.SelectedIndex = 0

                If Common.language = Common._Language.Chinese Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "液位过低阈值(警告)"
                        Me.EditConfig_2.CName = "液位低警告阈值"

                    Else
                        Me.EditConfig_1.CName = "液位过低阈值(停机)"
                        Me.EditConfig_2.CName = "液位低警告阈值"

                    End If
                ElseIf Common.language = Common._Language.Taiwan Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "液位過低閾值(警告)"
                        Me.EditConfig_2.CName = "液位低警告閾值"

                    Else
                        Me.EditConfig_1.CName = "液位過低閾值(停機)"
                        Me.EditConfig_2.CName = "液位低警告閾值"

                    End If
                Else '英文
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "Low Level(Warning)"
                        Me.EditConfig_2.CName = "Low Warning Value"

                    Else
                        Me.EditConfig_1.CName = "Low Level(Shutdown)"
                        Me.EditConfig_2.CName = "Low Warning Value"

                    End If
                End If

                ' Level limits are 0 to 100 % for both editors.
                Me.EditConfig_1.CRange = "(0-100)%"
                Me.EditConfig_1.CUnit = "%"
                Me.EditConfig_1.CTrackMax = 100
                Me.EditConfig_1.CTrackMin = 0
                Me.EditConfig_2.CRange = "(0-100)%"
                Me.EditConfig_2.CUnit = "%"
                Me.EditConfig_2.CTrackMax = 100
                Me.EditConfig_2.CTrackMin = 0
                ' Level is the only input type that disables EditConfig_1, so only EditConfig_2's
                ' low-level warning threshold stays editable.
                Me.EditConfig_1.Enabled = False

        End Select

    End Sub

    ''' <summary>
    ''' Repeats the caption logic of ComboBox3_SelectedIndexChanged without touching lists or
    ''' limits. A checked box gives EditConfig_1 the warning wording and an unchecked box gives the
    ''' shutdown wording; EditConfig_2's caption is the same in both states. Any caption text
    ''' changed here must also be changed in that handler, and for the checked case in Linguister.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Select Case ComboBox3.SelectedIndex
            Case 0
                If Common.language = Common._Language.Chinese Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "温度过高阈值(警告)"
                        Me.EditConfig_2.CName = "温度高报警阈值"
                    Else
                        Me.EditConfig_1.CName = "温度过高阈值(停机)"
                        Me.EditConfig_2.CName = "温度高报警阈值"
                    End If

                ElseIf Common.language = Common._Language.Taiwan Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "溫度過高閾值(警告)"
                        Me.EditConfig_2.CName = "溫度高報警閾值"

                    Else
                        Me.EditConfig_1.CName = "溫度過高閾值(停機)"
                        Me.EditConfig_2.CName = "溫度高報警閾值"

                    End If

                Else '英文
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "High Temp.(Warning)"
                        Me.EditConfig_2.CName = "High Warning Value"

                    Else
                        Me.EditConfig_1.CName = "High Temp.(Shutdown)"
                        Me.EditConfig_2.CName = "High Warning Value"

                    End If
                End If

            ' Same captions as input type 0, because both use the temperature thresholds.
            Case 1  '温度
               
                If Common.language = Common._Language.Chinese Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "温度过高阈值(警告)"
                        Me.EditConfig_2.CName = "温度高报警阈值"
                    Else
                        Me.EditConfig_1.CName = "温度过高阈值(停机)"
                        Me.EditConfig_2.CName = "温度高报警阈值"
                    End If
                ElseIf Common.language = Common._Language.Taiwan Then

                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "溫度過高閾值(警告)"
                        Me.EditConfig_2.CName = "溫度高報警閾值"

                    Else
                        Me.EditConfig_1.CName = "溫度過高閾值(停機)"
                        Me.EditConfig_2.CName = "溫度高報警閾值"

                    End If

                Else '英文
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "High Temp.(Warning)"
                        Me.EditConfig_2.CName = "High Warning Value"

                    Else
                        Me.EditConfig_1.CName = "High Temp.(Shutdown)"
                        Me.EditConfig_2.CName = "High Warning Value"

                    End If
                End If
            ' Pressure captions describe low-value thresholds.
            Case 2 '油压
               
                If Common.language = Common._Language.Chinese Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "油压过低阈值(警告)"
                        Me.EditConfig_2.CName = "油压低警告阈值"

                    Else
                        Me.EditConfig_1.CName = "油压过低阈值(停机)"
                        Me.EditConfig_2.CName = "油压低警告阈值"

                    End If

                ElseIf Common.language = Common._Language.Taiwan Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "油壓過低閾值(警告)"
                        Me.EditConfig_2.CName = "油壓低警告閾值"

                    Else
                        Me.EditConfig_1.CName = "油壓過低閾值(停機)"
                        Me.EditConfig_2.CName = "油壓低警告閾值"

                    End If

                Else '英文
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "Low OP(Warning)"
                        Me.EditConfig_2.CName = "Low Warning Value"

                    Else
                        Me.EditConfig_1.CName = "Low OP(Shutdown)"
                        Me.EditConfig_2.CName = "Low Warning Value"

                    End If
                End If

            ' Level captions describe low-level thresholds.
            Case 3 '液位
              
                If Common.language = Common._Language.Chinese Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "液位过低阈值(警告)"
                        Me.EditConfig_2.CName = "液位低警告阈值"

                    Else
                        Me.EditConfig_1.CName = "液位过低阈值(停机)"
                        Me.EditConfig_2.CName = "液位低警告阈值"

                    End If
                ElseIf Common.language = Common._Language.Taiwan Then
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "液位過低閾值(警告)"
                        Me.EditConfig_2.CName = "液位低警告閾值"

                    Else
                        Me.EditConfig_1.CName = "液位過低閾值(停機)"
                        Me.EditConfig_2.CName = "液位低警告閾值"

                    End If
                Else '英文
                    If CheckBox2.Checked Then
                        Me.EditConfig_1.CName = "Low Level(Warning)"
                        Me.EditConfig_2.CName = "Low Warning Value"

                    Else
                        Me.EditConfig_1.CName = "Low Level(Shutdown)"
                        Me.EditConfig_2.CName = "Low Warning Value"

                    End If
                End If
        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Common.FrmSelectCurve.DialogResult = Windows.Forms.DialogResult.None ' Mono keeps the last answer when it is closed
        ' Only an OK result changes anything. A Cancel, or any other result, leaves the curve
        ' selection as it is.
        If Common.FrmSelectCurve.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' After a curve is chosen in the dialog, any index above 1 is moved to 1, and indices
            ' 0 and 1 stay as they are. For example, 9 becomes 1. The change raises
            ' ComboBox1_SelectedIndexChanged, which updates the buttons.
            If Me.ComboBox1.SelectedIndex > 1 Then
                Me.ComboBox1.SelectedIndex = 1
            End If

        End If
    End Sub
End Class
