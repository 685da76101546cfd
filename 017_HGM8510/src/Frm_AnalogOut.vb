' Edits the settings of two analog outputs, AO1 and AO2, all stored in
' BigConfig_AnalogOutput.ConfigList. Each output has a function combo (ComboBox1/ComboBox3), whose
' index 3 enables that output's transmitter group, and a second combo (ComboBox2/ComboBox4) that
' decides the unit and scale of the transmitter's configure-min/max editors. Load fills the
' combos, applies captions for the current language, copies stored values into the controls
' through ReadValue and only then sets isload. WriteValue copies the controls back when the form
' closes. EnabledChanged uses the shared ReadValueFlag to choose between reading and writing each
' time the form is re-enabled.
Imports System.Windows.Forms

Imports NorleNix
Imports NorleNix.SharedFun
Imports UserControl

Public Class Frm_AnalogOut
    ''' <summary>
    ''' False until Load has finished; ComboBox2_SelectedIndexChanged ignores selection changes
    ''' while it is False, so setValue is not run by events raised during the first ReadValue.
    ''' </summary>
    Dim isload As Boolean
    ''' <summary>
    ''' Runs only when the form becomes enabled, not when it is disabled. ReadValueFlag is shared
    ''' state read here and never set in this form: True reloads the controls from the
    ''' configuration, False pushes the current edits into it.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(sender As Object, e As EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Every close, however it is triggered, writes the control values into BigConfig_AnalogOutput;
    ''' no confirmation is asked and edits are never discarded here.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub
    ''' <summary>
    ''' The order matters: the combos must hold their items before ReadValue assigns SelectedIndex,
    ''' or that assignment throws for any stored index past the end of the list.
    ''' </summary>
    Private Sub Frm_Mains_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox1, Analog_C, Analog_TW, Analog_E)
        AddComboItem(ComboBox2, AnalogOutB_C, AnalogOutB_TW, AnalogOutB_E)
        AddComboItem(ComboBox3, Analog_C, Analog_TW, Analog_E)
        AddComboItem(ComboBox4, AnalogOutB_C, AnalogOutB_TW, AnalogOutB_E)
        Linguister()
        ReadValue()
        ' Set last, so the transmitter-mode handler stays inert during the ReadValue call above;
        ' ReadValue applies setValue explicitly at its end instead.
        isload = True
    End Sub
    
    ''' <summary>
    ''' Copies fixed ConfigList entries into the controls: 14 and 16–20 feed AO1, 21 and 23–27 feed
    ''' AO2, and entries 15 and 22 are not touched. WriteValue uses exactly the same mapping in
    ''' reverse, so both methods must change together.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ' Assigning SelectedIndex raises ComboBox1_SelectedIndexChanged, which enables or
            ' disables GroupBox4 immediately. A stored value outside -1 to Count-1 throws and ends
            ' the load at this point.
            ComboBox1.SelectedIndex = BigConfig_AnalogOutput.ConfigList(14).IndataValue
            ' The combo is set before editors 3 and 4. After Load, when isload is True, this
            ' raises setValue while those editors still hold their old values. The explicit
            ' setValue call at the end of ReadValue then reapplies the layout to the new values.
            ComboBox2.SelectedIndex = BigConfig_AnalogOutput.ConfigList(16).IndataValue
            ' Cint16 on read is paired with Cuint16 in WriteValue; setValue lets these editors go
            ' down to raw -1000, so the signed reading matters.
            EditConfig_1.CValue = Cint16(BigConfig_AnalogOutput.ConfigList(17).IndataValue)
            EditConfig_2.CValue = Cint16(BigConfig_AnalogOutput.ConfigList(18).IndataValue)
            EditConfig_3.CValue = Cint16(BigConfig_AnalogOutput.ConfigList(19).IndataValue)
            EditConfig_4.CValue = Cint16(BigConfig_AnalogOutput.ConfigList(20).IndataValue)

            ComboBox3.SelectedIndex = BigConfig_AnalogOutput.ConfigList(21).IndataValue
            ComboBox4.SelectedIndex = BigConfig_AnalogOutput.ConfigList(23).IndataValue
            ' AO2's editors are numbered in reverse: EditConfig_8 is output minimum, 7 output
            ' maximum, 6 configure minimum and 5 configure maximum, matching entries 24 to 27.
            EditConfig_8.CValue = Cint16(BigConfig_AnalogOutput.ConfigList(24).IndataValue)
            EditConfig_7.CValue = Cint16(BigConfig_AnalogOutput.ConfigList(25).IndataValue)
            EditConfig_6.CValue = Cint16(BigConfig_AnalogOutput.ConfigList(26).IndataValue)
            EditConfig_5.CValue = Cint16(BigConfig_AnalogOutput.ConfigList(27).IndataValue)
           
            ' Flag 0 rebuilds each editor's range, unit and display text from the just-loaded
            ' selection.
            setValue(ComboBox2, 0)
            setValue(ComboBox4, 0)

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of ReadValue. A combo with no selection writes -1 into its entry, and a failure
    ''' part-way leaves the earlier entries already updated.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_AnalogOutput.ConfigList(14).IndataValue = ComboBox1.SelectedIndex
            BigConfig_AnalogOutput.ConfigList(16).IndataValue = ComboBox2.SelectedIndex
            ' Editor values, which can be negative raw numbers such as -1000, go through Cuint16
            ' before storage.
            BigConfig_AnalogOutput.ConfigList(17).IndataValue = Cuint16(EditConfig_1.CValue)
            BigConfig_AnalogOutput.ConfigList(18).IndataValue = Cuint16(EditConfig_2.CValue)
            BigConfig_AnalogOutput.ConfigList(19).IndataValue = Cuint16(EditConfig_3.CValue)
            BigConfig_AnalogOutput.ConfigList(20).IndataValue = Cuint16(EditConfig_4.CValue)

            BigConfig_AnalogOutput.ConfigList(21).IndataValue = ComboBox3.SelectedIndex
            BigConfig_AnalogOutput.ConfigList(23).IndataValue = ComboBox4.SelectedIndex
            ' The reversed AO2 editor numbering is kept here, so entry 24 still receives the
            ' output minimum from EditConfig_8.
            BigConfig_AnalogOutput.ConfigList(24).IndataValue = Cuint16(EditConfig_8.CValue)
            BigConfig_AnalogOutput.ConfigList(25).IndataValue = Cuint16(EditConfig_7.CValue)
            BigConfig_AnalogOutput.ConfigList(26).IndataValue = Cuint16(EditConfig_6.CValue)
            BigConfig_AnalogOutput.ConfigList(27).IndataValue = Cuint16(EditConfig_5.CValue)

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Only captions change here: simplified Chinese, traditional Chinese, or English for any other
    ''' language setting. Combo item texts come from the AddComboItem calls in Load, not from this
    ''' method.
    ''' </summary>
    Public Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.CH Then
            Me.GroupBox2.Text = "模拟输出AO1"
            Me.Label5.Text = "功能"
           
            Me.GroupBox4.Text = "变送器1"
            Me.Label4.Text = "变送器配置"
            Me.EditConfig_1.CName = "输出最小值"
            Me.EditConfig_2.CName = "输出最大值"
            Me.EditConfig_3.CName = "配置最小值"
            Me.EditConfig_4.CName = "配置最大值"

            Me.GroupBox1.Text = "模拟输出AO2"
            Me.Label6.Text = "功能"
           

            Me.GroupBox5.Text = "变送器2"
            Me.Label1.Text = "变送器配置"
            Me.EditConfig_8.CName = "输出最小值"
            Me.EditConfig_7.CName = "输出最大值"
            Me.EditConfig_6.CName = "配置最小值"
            Me.EditConfig_5.CName = "配置最大值"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TW Then
            Me.GroupBox2.Text = "模擬輸出AO1"
            Me.Label5.Text = "功能"

            Me.GroupBox4.Text = "變送器1"
            Me.Label4.Text = "變送器配置"
            Me.EditConfig_1.CName = "輸出最小值"
            Me.EditConfig_2.CName = "輸出最大值"
            Me.EditConfig_3.CName = "配置最小值"
            Me.EditConfig_4.CName = "配置最大值"


            Me.GroupBox1.Text = "模擬輸出AO2"
            Me.Label6.Text = "功能"


            Me.GroupBox5.Text = "變送器2"
            Me.Label1.Text = "變送器配置"
            Me.EditConfig_8.CName = "輸出最小值"
            Me.EditConfig_7.CName = "輸出最大值"
            Me.EditConfig_6.CName = "配置最小值"
            Me.EditConfig_5.CName = "配置最大值"
        Else
            Me.GroupBox2.Text = "AO1"
            Me.Label5.Text = "Function"
           
            Me.GroupBox4.Text = "Transmitter 1"
            Me.Label4.Text = "Transmitter"
            Me.EditConfig_1.CName = "Output Minimum"
            Me.EditConfig_2.CName = "Output Maximum"
            Me.EditConfig_3.CName = "Configure Minimum"
            Me.EditConfig_4.CName = "Configure Maximum"

            Me.GroupBox1.Text = "AO2"
            Me.Label6.Text = "Function"
           

            Me.GroupBox5.Text = "Transmitter 2"
            Me.Label1.Text = "Transmitter"
            Me.EditConfig_8.CName = "Output Minimum"
            Me.EditConfig_7.CName = "Output Maximum"
            Me.EditConfig_6.CName = "Configure Minimum"
            Me.EditConfig_5.CName = "Configure Maximum"

        End If

    End Sub
    ''' <summary>
    ''' Reconfigures the configure-min/max editor pair belonging to one output so it matches that
    ''' output's mode combo. With flag 0 it resets scale, limits, range text and unit, then rebuilds
    ''' the display text. With flag 1 only the display text is refreshed.
    ''' </summary>
    Private Sub setValue(ByVal combo As ComboBox, Optional flag As Integer = 0)
        Dim editcfg1 As EditConfig_
        Dim EditCfg2 As EditConfig_
        ' Any combo other than ComboBox2 selects AO2's pair. The pair order follows the meaning,
        ' not the numbering: for AO2, EditConfig_6 is the minimum and EditConfig_5 the maximum.
        If combo Is ComboBox2 Then
            editcfg1 = EditConfig_3
            EditCfg2 = EditConfig_4
        Else
            editcfg1 = EditConfig_6
            EditCfg2 = EditConfig_5
        End If
        ' Raw values are captured before any limit or scale changes, so they can be written back
        ' afterwards. The editor then keeps the raw number it held, shown under the new scale.
        Dim cfg1unp As Long = editcfg1.CValue
        Dim cfg2unp As Long = EditCfg2.CValue
        ' In every branch the track limits equal the displayed limits times CNTScale. For example,
        ' 3200 × 10 = 32000 and -100 × 10 = -1000, so the raw range is always -1000 to 32000,
        ' except in case 12.
        Select Case combo.SelectedIndex
            Case 1, 7
                ' Only flag 0 assigns CValue. The call made from the CValueChange handlers passes
                ' 1, so it never writes CValue back from inside its own change event.
                If flag = 0 Then
                    editcfg1.CNumPoint = 1
                    editcfg1.CNTScale = 10
                    editcfg1.CNumIncrement = 0.1
                    editcfg1.CNumMax = 3200
                    editcfg1.CNumMin = -100
                    editcfg1.CRange = "(-100.0-3200.0)V"
                    editcfg1.CTrackMax = 32000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = "V"
                    EditCfg2.CNumPoint = 1
                    EditCfg2.CNTScale = 10
                    EditCfg2.CNumIncrement = 0.1
                    EditCfg2.CNumMax = 3200
                    EditCfg2.CNumMin = -100
                    EditCfg2.CRange = "(-100.0-3200.0)V"
                    EditCfg2.CTrackMax = 32000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = "V"
                    ' The captured raw values are restored after the new scale is applied.
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp
                End If
                If combo.SelectedIndex = 1 Then
                    ' Raw values are in tenths. For example, a raw 2300 shows "230.0V", and its
                    ' percentage is 2300 / 10 / BigConfig_Mains.ConfigList(1) × 100. A stored 230
                    ' there gives 100, which is passed to GetDoubleNum.
                    editcfg1.CView = Format(editcfg1.CValue / 10, "0.0") & "V" & "(" & GetDoubleNum(editcfg1.CValue / 10 / BigConfig_Mains.ConfigList(1).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                    EditCfg2.CView = Format(EditCfg2.CValue / 10, "0.0") & "V" & "(" & GetDoubleNum(EditCfg2.CValue / 10 / BigConfig_Mains.ConfigList(1).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                ElseIf combo.SelectedIndex = 7 Then
                    ' Index 7 uses the same scale as index 1 but takes its percentage base from
                    ' BigConfig_Gen.ConfigList(2) instead of the Mains entry.
                    editcfg1.CView = Format(editcfg1.CValue / 10, "0.0") & "V" & "(" & GetDoubleNum(editcfg1.CValue / 10 / BigConfig_Gen.ConfigList(2).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                    EditCfg2.CView = Format(EditCfg2.CValue / 10, "0.0") & "V" & "(" & GetDoubleNum(EditCfg2.CValue / 10 / BigConfig_Gen.ConfigList(2).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                End If
            Case 2, 8
                If flag = 0 Then
                    editcfg1.CNTScale = 10
                    editcfg1.CNumIncrement = 0.1
                    editcfg1.CNumMax = 3200
                    editcfg1.CNumMin = -100
                    editcfg1.CNumPoint = 1
                    editcfg1.CRange = "(-100.0-3200.0)Hz"
                    editcfg1.CTrackMax = 32000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = "Hz"

                    EditCfg2.CNTScale = 10
                    EditCfg2.CNumIncrement = 0.1
                    EditCfg2.CNumMax = 3200
                    EditCfg2.CNumMin = -100
                    EditCfg2.CNumPoint = 1
                    EditCfg2.CRange = "(-100.0-3200.0)Hz"
                    EditCfg2.CTrackMax = 32000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = "Hz"
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp
                End If
                If combo.SelectedIndex = 2 Then
                    ' Same tenths scheme as the voltage case. For example, a raw 500 shows
                    ' "50.0Hz", and with 50 in BigConfig_Mains.ConfigList(2) the percentage is 500
                    ' / 10 / 50 × 100 = 100.
                    editcfg1.CView = Format(editcfg1.CValue / 10, "0.0") & "Hz" & "(" & GetDoubleNum(editcfg1.CValue / 10 / BigConfig_Mains.ConfigList(2).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                    EditCfg2.CView = Format(EditCfg2.CValue / 10, "0.0") & "Hz" & "(" & GetDoubleNum(EditCfg2.CValue / 10 / BigConfig_Mains.ConfigList(2).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                ElseIf combo.SelectedIndex = 8 Then
                    editcfg1.CView = Format(editcfg1.CValue / 10, "0.0") & "Hz" & "(" & GetDoubleNum(editcfg1.CValue / 10 / BigConfig_Gen.ConfigList(4).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                    EditCfg2.CView = Format(EditCfg2.CValue / 10, "0.0") & "Hz" & "(" & GetDoubleNum(EditCfg2.CValue / 10 / BigConfig_Gen.ConfigList(4).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                End If
            Case 3, 9
                If flag = 0 Then
                    ' Whole-number scale: one raw count is one kW, so the display and raw limits
                    ' are identical.
                    editcfg1.CNTScale = 1
                    editcfg1.CNumIncrement = 1
                    editcfg1.CNumMax = 32000
                    editcfg1.CNumMin = -1000
                    editcfg1.CNumPoint = 0
                    editcfg1.CRange = "(-1000-32000)kW"
                    editcfg1.CTrackMax = 32000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = "kW"
                    EditCfg2.CNTScale = 1
                    EditCfg2.CNumIncrement = 1
                    EditCfg2.CNumMax = 32000
                    EditCfg2.CNumMin = -1000
                    EditCfg2.CNumPoint = 0
                    EditCfg2.CRange = "(-1000-32000)kW"
                    EditCfg2.CTrackMax = 32000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = "kW"
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp

                End If
                If combo.SelectedIndex = 3 Then
                    ' Index 3 shows only the value and unit; only index 9 adds a percentage.
                    editcfg1.CView = editcfg1.CValue & "kW"
                    EditCfg2.CView = EditCfg2.CValue & "kW"
                ElseIf combo.SelectedIndex = 9 Then
                    ' Percentage against BigConfig_Load.ConfigList(2) with no tenths division. For
                    ' example, a raw 150 with 300 stored there gives "150kW(" followed by
                    ' GetDoubleNum of 50.
                    editcfg1.CView = editcfg1.CValue & "kW" & "(" & GetDoubleNum(editcfg1.CValue / BigConfig_Load.ConfigList(2).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                    EditCfg2.CView = EditCfg2.CValue & "kW" & "(" & GetDoubleNum(EditCfg2.CValue / BigConfig_Load.ConfigList(2).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                End If
            Case 4, 10
                If flag = 0 Then
                    editcfg1.CNTScale = 1
                    editcfg1.CNumIncrement = 1
                    editcfg1.CNumMax = 32000
                    editcfg1.CNumMin = -1000
                    editcfg1.CNumPoint = 0
                    editcfg1.CRange = "(-1000-32000)kvar"
                    editcfg1.CTrackMax = 32000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = "kvar"
                    EditCfg2.CNTScale = 1
                    EditCfg2.CNumIncrement = 1
                    EditCfg2.CNumMax = 32000
                    EditCfg2.CNumMin = -1000
                    EditCfg2.CNumPoint = 0
                    EditCfg2.CRange = "(-1000-32000)kvar"
                    EditCfg2.CTrackMax = 32000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = "kvar"
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp
                End If
                If combo.SelectedIndex = 4 Then
                    editcfg1.CView = editcfg1.CValue & "kvar"
                    EditCfg2.CView = EditCfg2.CValue & "kvar"
                ElseIf combo.SelectedIndex = 10 Then
                    ' Same form as index 9, but the base is BigConfig_Load.ConfigList(3).
                    editcfg1.CView = editcfg1.CValue & "kvar" & "(" & GetDoubleNum(editcfg1.CValue / BigConfig_Load.ConfigList(3).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                    EditCfg2.CView = EditCfg2.CValue & "kvar" & "(" & GetDoubleNum(EditCfg2.CValue / BigConfig_Load.ConfigList(3).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                End If
            Case 5, 11
                If flag = 0 Then
                    editcfg1.CNTScale = 1
                    editcfg1.CNumIncrement = 1
                    editcfg1.CNumMax = 32000
                    editcfg1.CNumMin = -1000
                    editcfg1.CNumPoint = 0
                    editcfg1.CRange = "(-1000-32000)kVA"
                    editcfg1.CTrackMax = 32000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = "kVA"

                    EditCfg2.CNTScale = 1
                    EditCfg2.CNumIncrement = 1
                    EditCfg2.CNumMax = 32000
                    EditCfg2.CNumMin = -1000
                    EditCfg2.CNumPoint = 0
                    EditCfg2.CRange = "(-1000-32000)kVA"
                    EditCfg2.CTrackMax = 32000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = "kVA"
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp
                End If
                If combo.SelectedIndex = 5 Then
                    editcfg1.CView = editcfg1.CValue & "kVA"
                    EditCfg2.CView = EditCfg2.CValue & "kVA"
                ElseIf combo.SelectedIndex = 11 Then
                    ' The base for the kVA percentage is the square root of the sum of squares of
                    ' Load entries 2 and 3. For example, 300 and 400 give 500, so a raw 250 shows
                    ' 50 percent.
                    Dim val As Double = Math.Pow(BigConfig_Load.ConfigList(2).IndataValue, 2) + Math.Pow(BigConfig_Load.ConfigList(3).IndataValue, 2)
                    editcfg1.CView = editcfg1.CValue & "kVA" & "(" & GetDoubleNum(editcfg1.CValue / Math.Sqrt(val) * 100, 1, Add_Cut.Add) & "%)"
                    EditCfg2.CView = EditCfg2.CValue & "kVA" & "(" & GetDoubleNum(EditCfg2.CValue / Math.Sqrt(val) * 100, 1, Add_Cut.Add) & "%)"
                End If
            Case 12
                If flag = 0 Then
                    ' Three-decimal scale: raw -1000 to 1000 maps to -1.000 to 1.000 with no unit.
                    ' This case sets no display text, so CView keeps whatever was there before.
                    editcfg1.CNTScale = 1000
                    editcfg1.CNumIncrement = 0.001
                    editcfg1.CNumMax = 1
                    editcfg1.CNumMin = -1
                    editcfg1.CNumPoint = 3
                    editcfg1.CRange = "(-1.000-1.000)"
                    editcfg1.CTrackMax = 1000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = ""
                    EditCfg2.CNTScale = 1000
                    EditCfg2.CNumIncrement = 0.001
                    EditCfg2.CNumMax = 1
                    EditCfg2.CNumMin = -1
                    EditCfg2.CNumPoint = 3
                    EditCfg2.CRange = "(-1.000-1.000)"
                    EditCfg2.CTrackMax = 1000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = ""
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp
                End If
            ' Indices 13 to 16 share one ampere layout in tenths, and all of them take their
            ' percentage base from BigConfig_Load.ConfigList(1).
            Case 13, 14, 15, 16
                If flag = 0 Then
                    editcfg1.CNTScale = 10
                    editcfg1.CNumIncrement = 0.1
                    editcfg1.CNumMax = 3200
                    editcfg1.CNumMin = -100
                    editcfg1.CNumPoint = 1
                    editcfg1.CRange = "(-100.0-3200.0)A"
                    editcfg1.CTrackMax = 32000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = "A"
                    EditCfg2.CNTScale = 10
                    EditCfg2.CNumIncrement = 0.1
                    EditCfg2.CNumMax = 3200
                    EditCfg2.CNumMin = -100
                    EditCfg2.CNumPoint = 1
                    EditCfg2.CRange = "(-100.0-3200.0)A"
                    EditCfg2.CTrackMax = 32000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = "A"
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp
                End If

                ' The shown amount comes from the captured raw value while the percentage uses
                ' CValue. These match after the restore above and on the flag 1 path.
                editcfg1.CView = Format(cfg1unp / 10, "0.0") & "A" & "(" & GetDoubleNum(editcfg1.CValue / 10 / BigConfig_Load.ConfigList(1).IndataValue * 100, 1, Add_Cut.Add) & "%)"
                EditCfg2.CView = Format(cfg2unp / 10, "0.0") & "A" & "(" & GetDoubleNum(EditCfg2.CValue / 10 / BigConfig_Load.ConfigList(1).IndataValue * 100, 1, Add_Cut.Add) & "%)"
            ' Tenths-of-kW layout with no display text update for these two indices.
            Case 17, 18
                If flag = 0 Then
                    editcfg1.CNTScale = 10
                    editcfg1.CNumIncrement = 0.1
                    editcfg1.CNumMax = 3200
                    editcfg1.CNumMin = -100
                    editcfg1.CNumPoint = 1
                    editcfg1.CRange = "(-100.0-3200.0)kW"
                    editcfg1.CTrackMax = 32000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = "kW"
                    EditCfg2.CNTScale = 10
                    EditCfg2.CNumIncrement = 0.1
                    EditCfg2.CNumMax = 3200
                    EditCfg2.CNumMin = -100
                    EditCfg2.CNumPoint = 1
                    EditCfg2.CRange = "(-100.0-3200.0)kW"
                    EditCfg2.CTrackMax = 32000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = "kW"
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp
                End If
            ' Catches every index without its own case, including 0, 6, indices above 18 and -1
            ' when nothing is selected. It applies a plain integer range with no unit.
            Case Else
                If flag = 0 Then
                    editcfg1.CNTScale = 1
                    editcfg1.CNumIncrement = 1
                    editcfg1.CNumMax = 32000
                    editcfg1.CNumMin = -1000
                    editcfg1.CNumPoint = 0
                    editcfg1.CRange = "(-1000-32000)"
                    editcfg1.CTrackMax = 32000
                    editcfg1.CTrackMin = -1000
                    editcfg1.CUnit = ""

                    EditCfg2.CNTScale = 1
                    EditCfg2.CNumIncrement = 1
                    EditCfg2.CNumMax = 32000
                    EditCfg2.CNumMin = -1000
                    EditCfg2.CNumPoint = 0
                    EditCfg2.CRange = "(-1000-32000)"
                    EditCfg2.CTrackMax = 32000
                    EditCfg2.CTrackMin = -1000
                    EditCfg2.CUnit = ""
                    editcfg1.CValue = cfg1unp
                    EditCfg2.CValue = cfg2unp
                End If
        End Select
    End Sub
   
    ''' <summary>
    ''' Shared by both mode combos; the sender identifies which output's editor pair to rebuild.
    ''' Before Load finishes it does nothing.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged, ComboBox4.SelectedIndexChanged
        If Not isload Then Exit Sub
        Dim combo As ComboBox = DirectCast(sender, ComboBox)
        setValue(combo, 0)
    End Sub
    ''' <summary>
    ''' Editing either AO1 configure limit refreshes only the display text, so the percentages
    ''' follow the new value without touching limits or CValue.
    ''' </summary>
    Private Sub EditConfig_3_CValueChange(sender As Object, e As EventArgs) Handles EditConfig_3.CValueChange, EditConfig_4.CValueChange
        setValue(ComboBox2, 1)
    End Sub
    ''' <summary>
    ''' AO2 counterpart of the handler above, covering EditConfig_6 and EditConfig_5.
    ''' </summary>
    Private Sub EditConfig_6_CValueChange(sender As Object, e As EventArgs) Handles EditConfig_6.CValueChange, EditConfig_5.CValueChange
        setValue(ComboBox4, 1)
    End Sub

    
    ''' <summary>
    ''' Function index 3 is the only choice that makes AO1's transmitter group editable. Disabling
    ''' the group leaves its values in place, and WriteValue still stores them.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex = 3 Then
            GroupBox4.Enabled = True
        Else
            GroupBox4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for AO2: only index 3 enables GroupBox5.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 3 Then
            GroupBox5.Enabled = True
        Else
            GroupBox5.Enabled = False
        End If
    End Sub
End Class
