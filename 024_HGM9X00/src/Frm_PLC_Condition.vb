''' <summary>
''' Dialog that edits one PLC_Condition_Node. The caller sets EditNode. On load the form fills its
''' lists for the language chosen by InitValue(1), then selects the node's condition type, which
''' runs Cbo_ConditionType_SelectedIndexChanged to show the matching panels and copy the node's
''' stored fields into the controls. For instrument conditions, choosing a measurement runs
''' Cbo_Instrumentation_SelectedIndexChanged, which picks numeric boxes or trackbars and sets their
''' ranges, decimals and unit text. The value handlers keep the first bound below the second, and
''' Btn_OK_Click writes everything back into EditNode, scaling fixed-point values and rebuilding the
''' node's captions.
''' </summary>
Public Class Frm_PLC_Condition
    ''' <summary>
    ''' Node being edited. It must be assigned before the form loads, because Load and the type
    ''' handler read its fields. Btn_OK_Click writes the edited fields and the LblTop/LblBottom
    ''' captions straight into this object, so the caller sees the changes through its own
    ''' reference.
    ''' </summary>
    Public EditNode As PLC_Condition_Node
    Private IsLoad As Boolean = False
    ''' <summary>
    ''' Fills the condition-type and polarity lists, applies the language texts, and only then
    ''' selects the stored type and polarity. The selection must come last because it triggers the
    ''' type handler, which needs the lists filled and replaces some captions that Linguister sets.
    ''' </summary>
    Private Sub Frm_PLC_Condition_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' InitValue(1) picks the language for every list and caption in this form. 0 selects the
        ' _C lists with simplified Chinese text, 2 selects the _TW lists with traditional Chinese
        ' text, and any other value selects the _E lists with English text. The same three-way
        ' test recurs in each handler below.
        If InitValue(1) = 0 Then
            Lbl_ConditionType.Left = 48
            Cbo_ConditionType.Items.AddRange(Str_ConditionType_C)
            Cbo_Polarity.Items.AddRange(Str_Polarity_C)

        ElseIf InitValue(1) = 2 Then
            Lbl_ConditionType.Left = 48
            Cbo_ConditionType.Items.AddRange(Str_ConditionType_TW)
            Cbo_Polarity.Items.AddRange(Str_Polarity_TW)
        Else
            ' Only the English branch moves the condition-type label to 8; both Chinese branches
            ' place it at 48.
            Lbl_ConditionType.Left = 8
            Cbo_ConditionType.Items.AddRange(Str_ConditionType_E)
            Cbo_Polarity.Items.AddRange(Str_Polarity_E)
        End If

        ' Linguister runs before the selections below. The type handler's own captions, such as
        ' the output label in case 0 or the timer label in case 2, therefore replace the generic
        ' ones rather than being overwritten by them.
        Linguister()
        ' Assigning SelectedIndex raises SelectedIndexChanged, so this line is what loads the
        ' node's data into the panels. NodeConditionType must lie between 0 and the item count
        ' minus 1, or the assignment throws. A value of -1 leaves the list unselected and raises
        ' no event, so the type handler does not run.
        Cbo_ConditionType.SelectedIndex = EditNode.NodeConditionType
        Cbo_Polarity.SelectedIndex = EditNode.NodePolarity
    End Sub

    ''' <summary>
    ''' Rebuilds the middle of the form for the chosen condition type. It hides every type panel and
    ''' resets both numeric boxes to whole numbers. It then shows only the panels this type needs,
    ''' resizes the form, sets the picture and loads the matching EditNode fields into the controls.
    ''' It runs on every type change, so the values shown come from the node, not from what was
    ''' typed under a previous type.
    ''' </summary>
    Private Sub Cbo_ConditionType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbo_ConditionType.SelectedIndexChanged
        ' All seven panels are hidden first. Switching from the instrument type, which shows three
        ' panels, to the counter type then leaves only the counter panel visible.
        Pnl_Source.Visible = False
        Pnl_Counter.Visible = False
        Pnl_Instrumentation.Visible = False
        Pnl_Test.Visible = False
        Pnl_Value.Visible = False
        Pnl_Time.Visible = False
        Pnl_Day.Visible = False

        ' Decimal places and step fall back to whole numbers on every type change. Case 3 below
        ' and the instrument handler raise them again for measurements kept in tenths or
        ' hundredths.
        Nud_Value1.DecimalPlaces = 0
        Nud_Value1.Increment = 1
        Nud_Value2.DecimalPlaces = 0
        Nud_Value2.Increment = 1
        Select Case Cbo_ConditionType.SelectedIndex
            Case 0
                ' Cbo_Source is shared by the output type (case 0) and the variable type (case 4).
                ' It is cleared before each refill so the two item sets never mix.
                Cbo_Source.Items.Clear()
                If InitValue(1) = 0 Then
                    Lbl_Source.Text = "输出口"
                    Cbo_Source.Items.AddRange(Define.ConfigControl.Output_C)
                ElseIf InitValue(1) = 2 Then
                    Lbl_Source.Text = "輸出口"
                    Cbo_Source.Items.AddRange(Define.ConfigControl.Output_TW)
                Else
                    Lbl_Source.Text = "Source"
                    Cbo_Source.Items.AddRange(Define.ConfigControl.Output_E)
                End If

                ' Single-row types use a height of 185. The instrument and variable types use 270,
                ' and the checklist types use 280 with Pnl_Day at 120, so the form grows with the
                ' number of visible rows.
                Me.Height = 185
                Pic1.Image = My.Resources.flag
                Pnl_Source.Visible = True
                ' Source is an index into the same language variant of the output list that
                ' Btn_OK_Click uses to build the top caption, so both places must read lists in
                ' the same order.
                Cbo_Source.SelectedIndex = EditNode.Source
            ' Counter numbers are stored zero-based but shown from 1 to 20: a stored Counter of 0
            ' appears as 1, and a stored 19 appears as 20. Btn_OK_Click subtracts the 1 again. A
            ' stored value above 19 would exceed the maximum and make the assignment throw.
            Case 1
                Me.Height = 185
                Pic1.Image = My.Resources.Counter
                Pnl_Counter.Visible = True
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                ' Minimum and Maximum are set before Value. The box may still hold 2001..2099 from
                ' the year type, and setting the range first checks the new value against 1..20.
                Nud_Counter.Value = EditNode.Counter + 1
                If InitValue(1) = 0 Then
                    Lbl_Counter.Text = "计数器"
                ElseIf InitValue(1) = 2 Then
                    Lbl_Counter.Text = "計數器"
                Else
                    Lbl_Counter.Text = "Counter#"
                End If
            ' Timers reuse the counter panel and box, with the same 1..20 display and zero-based
            ' storage. Only the picture, the caption and the EditNode field differ.
            Case 2
                Me.Height = 185
                Pic1.Image = My.Resources.Timer
                Pnl_Counter.Visible = True
                Nud_Counter.Minimum = 1
                Nud_Counter.Maximum = 20
                Nud_Counter.Value = EditNode.Timer + 1
                If InitValue(1) = 0 Then
                    Lbl_Counter.Text = "定时器"
                ElseIf InitValue(1) = 2 Then
                    Lbl_Counter.Text = "定時器"
                Else
                    Lbl_Counter.Text = "Timer#"
                End If
            ' Instrument conditions show three panels: the measurement, the comparison operator
            ' and the two bound values.
            Case 3
                Me.Height = 270
                Pic1.Image = My.Resources.Instrument
                Pnl_Instrumentation.Visible = True
                Pnl_Test.Visible = True
                Pnl_Value.Visible = True
                ' Clearing the list resets its SelectedIndex to -1. The later assignment from
                ' EditNode.Instrument therefore always counts as a change and runs
                ' Cbo_Instrumentation_SelectedIndexChanged, even when the index is the same as
                ' before.
                Cbo_Instrumentation.Items.Clear()
                If InitValue(1) = 0 Then
                    ' InitValue(0) picks the measurement list. The four strings in the first Case
                    ' get the InstrumentBus list, the two "(CAN)" strings get the
                    ' Instrument9300CAN list, and any other value gets the general list.
                    ' Btn_OK_Click uses the same three-way choice for the node's caption, so both
                    ' places must stay in step.
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Cbo_Instrumentation.Items.AddRange(Str_InstrumentBus_C)
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            Cbo_Instrumentation.Items.AddRange(PLC_Define.Str_Instrument9300CAN_C)
                        Case Else
                            Cbo_Instrumentation.Items.AddRange(Str_Instrument_C)
                    End Select
                ElseIf InitValue(1) = 2 Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Cbo_Instrumentation.Items.AddRange(Str_InstrumentBus_TW)
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            Cbo_Instrumentation.Items.AddRange(PLC_Define.Str_Instrument9300CAN_TW)
                        Case Else
                            Cbo_Instrumentation.Items.AddRange(Str_Instrument_TW)
                    End Select
                Else
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Cbo_Instrumentation.Items.AddRange(Str_InstrumentBus_E)
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            Cbo_Instrumentation.Items.AddRange(PLC_Define.Str_Instrument9300CAN_E)
                        Case Else
                            Cbo_Instrumentation.Items.AddRange(Str_Instrument_E)
                    End Select
                End If
                ' The operator list is the _C list for all three languages. Btn_OK_Click also
                ' reads the caption operator from Str_Operator_C, and the "< X <" checks compare
                ' against its text.
                Cbo_Test.Items.Clear()
                Cbo_Test.Items.AddRange(PLC_Define.Str_Operator_C)

                ' This assignment runs the instrument handler, which decides whether trackbars or
                ' numeric boxes are visible and sets their ranges, so the Visible test below must
                ' come after it. Setting Cbo_Test next runs Cbo_Test_SelectedIndexChanged, which
                ' shows or hides Panel3 for the chosen operator.
                Cbo_Instrumentation.SelectedIndex = EditNode.Instrument
                Cbo_Test.SelectedIndex = EditNode.InstrumentOperator_ID
                ' Trackbar mode. The stored values go to the trackbars unscaled, because the
                ' scaling for trackbars exists only in the preview labels. Each result must fit
                ' the range the instrument handler set, such as 0..1000 or -40..215, or the
                ' assignment throws.
                If Tkb_Value1.Visible Then
                    ' Negative stored bounds are first rewritten through Cuint16 after an Int16
                    ' cast. The write goes into EditNode itself, so the node keeps the rewritten
                    ' value even if the dialog is then cancelled.
                    If EditNode.Operator_Value1 < 0 Then
                        EditNode.Operator_Value1 = Cuint16(CType(EditNode.Operator_Value1, Int16))
                    End If
                    If EditNode.Operator_Value2 < 0 Then
                        EditNode.Operator_Value2 = Cuint16(CType(EditNode.Operator_Value2, Int16))
                    End If
                    ' CType to UInt16 raises an overflow for anything outside 0..65535, so the
                    ' value reaching Cint16 must already be in that range.
                    Tkb_Value1.Value = Cint16(CType(EditNode.Operator_Value1, UInt16))
                    Tkb_Value2.Value = Cint16(CType(EditNode.Operator_Value2, UInt16))
                Else
                    ' Numeric-box mode for the two "(CAN)" model strings. The index table below
                    ' turns stored integers into display values. It must mirror the CAN table in
                    ' Btn_OK_Click and the decimals chosen by the instrument handler; changing one
                    ' without the others saves values ten or a hundred times off.
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then


                        Select Case Cbo_Instrumentation.SelectedIndex
                            ' Indices 14 to 29 are kept in tenths: a stored 1234 is shown as
                            ' 123.4, and Btn_OK_Click multiplies by 10 to get 1234 back.
                            Case 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29 '一位小数
                                Nud_Value1.DecimalPlaces = 1
                                Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                Nud_Value2.DecimalPlaces = 1
                                Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                ' Each Value assignment can fire the ordering handlers. Setting
                                ' Value1 may push Value2 up before Value2 receives its stored
                                ' number, and setting Value2 may then pull Value1 down. A stored
                                ' pair of 500 and 300 therefore ends up shown as 29.0 and 30.0. A
                                ' stored value outside the box's range makes the assignment throw.
                                Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                Nud_Value2.Value = EditNode.Operator_Value2 / 10
                            ' Indices 6 and 13 use hundredths for the four first-group model
                            ' strings, where a stored 5000 shows as 50.00. Any other model uses
                            ' tenths, where a stored 500 shows as 50.0.
                            Case 6, 13 '两位小数
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        Nud_Value1.DecimalPlaces = 2
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 2)
                                        Nud_Value2.DecimalPlaces = 2
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 2)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 100
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 100
                                    Case Else
                                        Nud_Value1.DecimalPlaces = 1
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value2.DecimalPlaces = 1
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 10
                                End Select
                            ' Indices 53 and 54 are in tenths only for the first-group models; for
                            ' others the stored number is shown as is. For those other models the
                            ' instrument handler makes trackbars visible at these indices, so the
                            ' trackbar path above runs instead.
                            Case 53, 54
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        Nud_Value1.DecimalPlaces = 1
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value2.DecimalPlaces = 1
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 10
                                    Case Else
                                        Nud_Value1.Value = EditNode.Operator_Value1
                                        Nud_Value2.Value = EditNode.Operator_Value2
                                End Select
                            Case 86, 88, 91
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        Nud_Value1.DecimalPlaces = 1
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value2.DecimalPlaces = 1
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 10
                                    Case Else
                                        Nud_Value1.Value = EditNode.Operator_Value1
                                        Nud_Value2.Value = EditNode.Operator_Value2
                                End Select
                            ' Indices 73 and 75 are in hundredths for the "(CAN)" strings. A
                            ' stored 12345 appears as 123.45, matching the two-decimal setting
                            ' from the instrument handler.
                            Case 73, 75
                                Select Case InitValue(0)
                                    Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                                        Nud_Value1.DecimalPlaces = 2
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 2)
                                        Nud_Value2.DecimalPlaces = 2
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 2)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 100
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 100
                                    Case Else
                                        Nud_Value1.Value = EditNode.Operator_Value1
                                        Nud_Value2.Value = EditNode.Operator_Value2
                                End Select
                            ' Indices 74, 80, 115 and 117 are in tenths, so a stored 955 appears
                            ' as 95.5.
                            Case 74, 80, 115, 117
                                Nud_Value1.DecimalPlaces = 1
                                Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                Nud_Value2.DecimalPlaces = 1
                                Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                Nud_Value2.Value = EditNode.Operator_Value2 / 10
                            ' Any other index is shown unscaled, so the stored integer and the
                            ' displayed number are equal: 230 shows as 230.
                            Case Else
                                Nud_Value1.Value = EditNode.Operator_Value1
                                Nud_Value2.Value = EditNode.Operator_Value2
                        End Select

                    Else
                        ' Numeric-box mode for every other model string. This table matches the
                        ' CAN table above without the CAN-only indices 73, 75, 74, 80, 115 and
                        ' 117, and it mirrors the non-CAN table in Btn_OK_Click.
                        Select Case Cbo_Instrumentation.SelectedIndex
                            Case 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29 '一位小数
                                Nud_Value1.DecimalPlaces = 1
                                Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                Nud_Value2.DecimalPlaces = 1
                                Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                Nud_Value2.Value = EditNode.Operator_Value2 / 10
                            Case 6, 13 '两位小数
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        Nud_Value1.DecimalPlaces = 2
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 2)
                                        Nud_Value2.DecimalPlaces = 2
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 2)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 100
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 100
                                    Case Else
                                        Nud_Value1.DecimalPlaces = 1
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value2.DecimalPlaces = 1
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 10
                                End Select
                            Case 53, 54
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        Nud_Value1.DecimalPlaces = 1
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value2.DecimalPlaces = 1
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 10
                                    Case Else
                                        Nud_Value1.Value = EditNode.Operator_Value1
                                        Nud_Value2.Value = EditNode.Operator_Value2
                                End Select
                            ' For models outside the first group, the stored number goes in
                            ' unscaled. With the one decimal place the instrument handler gives
                            ' these indices, a stored 123 shows as 123.0 and saves back as 123
                            ' through Val of the text.
                            Case 86, 88, 91
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        Nud_Value1.DecimalPlaces = 1
                                        Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value2.DecimalPlaces = 1
                                        Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                                        Nud_Value1.Value = EditNode.Operator_Value1 / 10
                                        Nud_Value2.Value = EditNode.Operator_Value2 / 10
                                    Case Else
                                        Nud_Value1.Value = EditNode.Operator_Value1
                                        Nud_Value2.Value = EditNode.Operator_Value2
                                End Select
                            Case Else
                                Nud_Value1.Value = EditNode.Operator_Value1
                                Nud_Value2.Value = EditNode.Operator_Value2
                        End Select
                    End If

                End If
            ' Variable conditions pick one of 40 variables and compare it against one or two
            ' bounds, using the same operator list as instruments.
            Case 4
                Cbo_Source.Items.Clear()
                ' Item k is named "X" followed by k + 1, so VariableNum 0 is X1 and 39 is X40.
                ' Btn_OK_Click copies this text into the node's top caption.
                For i As Byte = 0 To 39
                    Cbo_Source.Items.Add("X" & (i + 1))
                Next


                Cbo_Test.Items.Clear()
                Cbo_Test.Items.AddRange(PLC_Define.Str_Operator_C)
                If InitValue(1) = 0 Then
                    Lbl_Source.Text = "变量"
                    Lbl_Test.Text = "比较符"
                    Lbl_Value1.Text = "值1"
                    Lbl_Value2.Text = "值2"
                ElseIf InitValue(1) = 2 Then
                    Lbl_Source.Text = "變量"
                    Lbl_Test.Text = "比較符"
                    Lbl_Value1.Text = "值1"
                    Lbl_Value2.Text = "值2"
                Else
                    Lbl_Source.Text = "Variable"
                    Lbl_Test.Text = "Test"
                    Lbl_Value1.Text = "Value 1"
                    Lbl_Value2.Text = "Value 2"
                End If
                ' Uses the same height as the instrument type, because both show a selector row,
                ' an operator row and the value rows.
                Me.Height = 270
                Pic1.Image = My.Resources.Variable
                Pnl_Source.Visible = True
                Pnl_Test.Visible = True
                Pnl_Value.Visible = True
                ' Setting Cbo_Test raises Cbo_Test_SelectedIndexChanged, which shows Panel3 only
                ' for the "< X <" operator.
                Cbo_Source.SelectedIndex = EditNode.VariableNum
                Cbo_Test.SelectedIndex = EditNode.VariableOperator_ID
                ' No measurement is chosen for variables, so the instrument handler does not run.
                ' This case forces the numeric boxes visible and the trackbars hidden itself, and
                ' the box ordering handlers only act while Nud_Value1 is visible.
                Tkb_Value1.Visible = False
                Tkb_Value2.Visible = False
                Nud_Value1.Visible = True
                Nud_Value2.Visible = True
                ' Bounds run from 0 to 999999. They stay whole numbers because the decimals were
                ' reset at the top of this handler, and they are stored unscaled.
                Nud_Value1.Minimum = 0
                Nud_Value1.Maximum = 999999
                Nud_Value2.Minimum = Nud_Value1.Minimum
                Nud_Value2.Maximum = Nud_Value1.Maximum
                ' Setting Value1 and then Value2 runs the ordering handlers, as in the instrument
                ' case, so a stored pair that is not ascending is adjusted: 50 and 30 load as 29
                ' and 30. A stored value above 999999 makes the assignment throw.
                Nud_Value1.Value = EditNode.VariableValue1
                Nud_Value2.Value = EditNode.VariableValue2
            ' Time-window conditions pack each time into one number, with the hour in the high
            ' byte and the minute in the low byte.
            Case 5
                Me.Height = 185
                Pic1.Image = My.Resources.Time

                Pnl_Time.Visible = True
                ' Decoding example: a stored 3373 gives 3373 >> 8 = 13 hours and 3373 And 255 = 45
                ' minutes, so the picker shows 13:45. The fixed date part is ignored on save. An
                ' hour above 23 or a minute above 59 makes the Date constructor throw.
                DTP_Start.Value = New Date(2000, 1, 1, EditNode.StartTime >> 8, (EditNode.StartTime And 255), 0)
                DPT_Duration.Value = New Date(2000, 1, 1, EditNode.EndTime >> 8, EditNode.EndTime And 255, 0)
                If InitValue(1) = 0 Then
                    Lbl_Start.Text = "开始"
                    Lbl_End.Text = "截止"
                ElseIf InitValue(1) = 2 Then
                    Lbl_Start.Text = "開始"
                    Lbl_End.Text = "截止"
                Else
                    Lbl_Start.Text = "Start"
                    Lbl_End.Text = "End"
                End If
            ' The checklist types (cases 6 to 9 and 11) share CboChkList1 and Pnl_Day. Each one
            ' refills the list for its own type and loads its EditNode field into the control's
            ' Value.
            Case 6
                Me.Height = 280
                Pnl_Day.Height = 120
                Pic1.Image = My.Resources.DayOfWeek

                Pnl_Day.Visible = True
                ' Items from a previous checklist type are cleared before the new set is added, so
                ' switching from days of the week to days of the month does not mix the two lists.
                CboChkList1.ClearItems()
                If InitValue(1) = 0 Then
                    CboChkList1.AddRangeItem(Str_Week_C)
                    Lbl_Day.Text = "星期"
                ElseIf InitValue(1) = 2 Then
                    CboChkList1.AddRangeItem(Str_Week_TW)
                    Lbl_Day.Text = "星期"
                Else
                    CboChkList1.AddRangeItem(Str_Week_E)
                    Lbl_Day.Text = "Weekly(s)"
                End If
                ' The control's Value is set after the items are added, so it applies to the new
                ' list. Btn_OK_Click stores the control's Value back into the same field.
                CboChkList1.Value = EditNode.DayOfWeek
            ' Day-of-month variant of the checklist case. It differs from case 6 only in its list,
            ' picture, caption and the DayOfMonth field.
            Case 7
                Me.Height = 280
                Pnl_Day.Height = 120
                Pic1.Image = My.Resources.DayOfMonth

                Pnl_Day.Visible = True
                CboChkList1.ClearItems()
                If InitValue(1) = 0 Then
                    CboChkList1.AddRangeItem(Str_Day_C)
                    Lbl_Day.Text = "日期"
                ElseIf InitValue(1) = 2 Then
                    CboChkList1.AddRangeItem(Str_Day_TW)
                    Lbl_Day.Text = "日期"
                Else
                    CboChkList1.AddRangeItem(Str_Day_E)
                    Lbl_Day.Text = "Day(s)"
                End If
                CboChkList1.Value = EditNode.DayOfMonth
            ' Week-in-month variant of the checklist case, stored in WeekInMonth.
            Case 8
                Me.Height = 280
                Pnl_Day.Height = 120
                Pic1.Image = My.Resources.WeekInMonth

                Pnl_Day.Visible = True
                CboChkList1.ClearItems()
                If InitValue(1) = 0 Then
                    CboChkList1.AddRangeItem(Str_WeekInMonth_C)
                    Lbl_Day.Text = "第几周"
                ElseIf InitValue(1) = 2 Then

                    CboChkList1.AddRangeItem(Str_WeekInMonth_TW)
                    Lbl_Day.Text = "第幾周"
                Else
                    CboChkList1.AddRangeItem(Str_WeekInMonth_E)
                    Lbl_Day.Text = "Week(s)"
                End If
                CboChkList1.Value = EditNode.WeekInMonth
            ' Month variant of the checklist case, stored in Month.
            Case 9
                Me.Height = 280
                Pnl_Day.Height = 120
                Pic1.Image = My.Resources.Month


                Pnl_Day.Visible = True
                CboChkList1.ClearItems()
                If InitValue(1) = 0 Then
                    CboChkList1.AddRangeItem(Str_Month_C)
                    Lbl_Day.Text = "月份"
                ElseIf InitValue(1) = 2 Then
                    CboChkList1.AddRangeItem(Str_Month_TW)
                    Lbl_Day.Text = "月份"
                Else
                    CboChkList1.AddRangeItem(Str_Month_E)
                    Lbl_Day.Text = "Month(s)"
                End If
                CboChkList1.Value = EditNode.Month
            ' Year conditions reuse the counter box with a 2001..2099 range and store only the
            ' last two digits.
            Case 10
                Me.Height = 185
                Pic1.Image = My.Resources.Year
                Pnl_Counter.Visible = True
                ' Minimum and Maximum must be set before Value, because the box may still hold the
                ' 1..20 range from a counter or timer type.
                Nud_Counter.Minimum = 2001
                Nud_Counter.Maximum = 2099
                ' A stored Year of 0 would mean 2000, which is below the minimum, so the current
                ' year is shown instead. The 2099 test keeps that year at the top of the range.
                If EditNode.Year = 0 Then
                    If Now.Year = 2099 Then
                        Nud_Counter.Value = 2099
                    Else
                        Nud_Counter.Value = Now.Year
                    End If
                Else
                    ' Format pads to two digits before the "20" prefix, so a stored 5 becomes
                    ' "2005" and 24 becomes "2024". A stored Year above 99 builds a five-digit
                    ' year above the maximum, and the assignment throws.
                    Nud_Counter.Value = Val("20" & Format(EditNode.Year, "00"))
                End If
                If InitValue(1) = 0 Then
                    Lbl_Counter.Text = "年"
                ElseIf InitValue(1) = 2 Then
                    Lbl_Counter.Text = "年"
                Else
                    Lbl_Counter.Text = "Year"
                End If
            ' Button conditions: only the first of the two "(CAN)" model strings gets the _10
            ' button list. Every other model, including the second "(CAN)" string, gets the _20
            ' list.
            Case 11
                Me.Height = 280
                Pnl_Day.Height = 120
                Pic1.Image = My.Resources.Button

                Pnl_Day.Visible = True
                CboChkList1.ClearItems()
                If InitValue(1) = 0 Then
                    If InitValue(0) = "HGM9310MPU(CAN)" Then
                        CboChkList1.AddRangeItem(Str_Button_10_C)
                    Else
                        CboChkList1.AddRangeItem(Str_Button_20_C)
                    End If
                    Lbl_Day.Text = "按钮"
                ElseIf InitValue(1) = 2 Then
                    If InitValue(0) = "HGM9310MPU(CAN)" Then
                        CboChkList1.AddRangeItem(Str_Button_10_TW)
                    Else
                        CboChkList1.AddRangeItem(Str_Button_20_TW)
                    End If
                    Lbl_Day.Text = "按鈕"
                Else
                    If InitValue(0) = "HGM9310MPU(CAN)" Then
                        CboChkList1.AddRangeItem(Str_Button_10_E)
                    Else
                        CboChkList1.AddRangeItem(Str_Button_20_E)
                    End If

                    Lbl_Day.Text = "Buttons"
                End If
                CboChkList1.Value = EditNode.Buttons
        End Select

    End Sub

    ''' <summary>
    ''' A mouse press on the form background, the picture, the layout panels, the type and polarity
    ''' rows or either button asks CboChkList1 to hide its checked list box. An open drop-down
    ''' therefore closes when the user works elsewhere on the form.
    ''' </summary>
    Private Sub HideList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, Pic1.MouseDown, FlowLayoutPanel1.MouseDown, Panel4.MouseDown, Lbl_Polarity.MouseDown, Cbo_Polarity.MouseDown, Lbl_ConditionType.MouseDown, Lbl_Day.MouseDown, Cbo_ConditionType.MouseDown, Pnl_Polarity.MouseDown, Pnl_Day.MouseDown, Btn_Cancel.MouseDown, Btn_OK.MouseDown
        CboChkList1.HideCheckedListBox()
    End Sub

    ''' <summary>
    ''' Cancel does not write to EditNode here. The only change already made is the in-place sign
    ''' rewrite done while loading an instrument condition.
    ''' </summary>
    Private Sub Btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Cancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies the controls back into EditNode for the current condition type and rebuilds the
    ''' node's LblTop and LblBottom captions. Only the fields of the selected type are written;
    ''' fields belonging to other types keep their old values in the node.
    ''' </summary>
    Private Sub Btn_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OK.Click


        ' Type and polarity are saved for every type, before the type-specific fields.
        EditNode.NodeConditionType = Cbo_ConditionType.SelectedIndex
        EditNode.NodePolarity = Cbo_Polarity.SelectedIndex
        Select Case Cbo_ConditionType.SelectedIndex


            ' The caption is looked up by the saved index in the same language variant of the
            ' output list that filled Cbo_Source. With nothing selected the index is -1, and the
            ' lookup throws.
            Case 0
                EditNode.Source = Cbo_Source.SelectedIndex
                If InitValue(1) = 0 Then
                    EditNode.LblTop.Text = Define.ConfigControl.Output_C(EditNode.Source)
                ElseIf InitValue(1) = 2 Then
                    EditNode.LblTop.Text = Define.ConfigControl.Output_TW(EditNode.Source)
                Else
                    EditNode.LblTop.Text = Define.ConfigControl.Output_E(EditNode.Source)
                End If

                ' Single-line types hide the bottom caption, which only the instrument and
                ' variable types use.
                EditNode.LblBottom.Visible = False
            Case 1
                ' Undoes the one-based display, so showing 3 stores 2. The caption joins the label
                ' text and the shown number, for example "Counter# 3".
                EditNode.Counter = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Me.Lbl_Counter.Text & " " & Nud_Counter.Value
                EditNode.LblBottom.Visible = False
            ' Timers use the same conversion as counters, so "Timer# 20" stores 19.
            Case 2
                EditNode.Timer = Nud_Counter.Value - 1
                EditNode.LblTop.Text = Me.Lbl_Counter.Text & " " & Nud_Counter.Value
                EditNode.LblBottom.Visible = False
            ' Instrument conditions save the measurement and operator indexes as they are, then
            ' scale the bounds back to the integers the node keeps.
            Case 3
                EditNode.Instrument = Cbo_Instrumentation.SelectedIndex
                EditNode.InstrumentOperator_ID = Cbo_Test.SelectedIndex
                ' Trackbar values go back through an Int16 cast and Cuint16, mirroring the load
                ' path. The cast accepts -32768..32767, and the trackbar ranges set by the
                ' instrument handler lie inside that.
                If Tkb_Value1.Visible Then
                    EditNode.Operator_Value1 = Cuint16(CType(Tkb_Value1.Value, Int16))
                    EditNode.Operator_Value2 = Cuint16(CType(Tkb_Value2.Value, Int16))
                Else

                    ' CAN model table, the reverse of the one in the type handler: tenths multiply
                    ' by 10 and hundredths by 100.
                    If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
                        Select Case Cbo_Instrumentation.SelectedIndex
                            ' Hundredths: 123.45 in the box stores 12345.
                            Case 73, 75 : '两位小数
                                Select Case InitValue(0)
                                    Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                                        EditNode.Operator_Value1 = Nud_Value1.Value * 100
                                        EditNode.Operator_Value2 = Nud_Value2.Value * 100

                                    Case Else
                                        Nud_Value1.Value = EditNode.Operator_Value1
                                        Nud_Value2.Value = EditNode.Operator_Value2

                                End Select
                            ' Tenths: 95.5 in the box stores 955.
                            Case 74, 80, 115, 117 : '一位小数
                                EditNode.Operator_Value1 = Nud_Value1.Value * 10
                                EditNode.Operator_Value2 = Nud_Value2.Value * 10
                            Case 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29 '一位小数
                                EditNode.Operator_Value1 = Nud_Value1.Value * 10
                                EditNode.Operator_Value2 = Nud_Value2.Value * 10
                            Case 6, 13 '两位小数
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        EditNode.Operator_Value1 = Nud_Value1.Value * 100
                                        EditNode.Operator_Value2 = Nud_Value2.Value * 100
                                    Case Else
                                        EditNode.Operator_Value1 = Nud_Value1.Value * 10
                                        EditNode.Operator_Value2 = Nud_Value2.Value * 10
                                End Select
                            Case 53, 54
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        EditNode.Operator_Value1 = Nud_Value1.Value * 10
                                        EditNode.Operator_Value2 = Nud_Value2.Value * 10
                                    Case Else
                                        ' Unscaled indices read the box text with Val, which
                                        ' parses the leading number. "230" stores 230, and with
                                        ' one decimal place showing, "123.0" stores 123.
                                        EditNode.Operator_Value1 = Val(Nud_Value1.Text)
                                        EditNode.Operator_Value2 = Val(Nud_Value2.Text)
                                End Select
                            Case Else
                                EditNode.Operator_Value1 = Val(Nud_Value1.Text)
                                EditNode.Operator_Value2 = Val(Nud_Value2.Text)
                        End Select
                    Else

                        ' Non-CAN table, the reverse of the matching table in the type handler.
                        ' Any index scaled there must be scaled by the same factor here.
                        Select Case Cbo_Instrumentation.SelectedIndex
                            Case 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29 '一位小数
                                EditNode.Operator_Value1 = Nud_Value1.Value * 10
                                EditNode.Operator_Value2 = Nud_Value2.Value * 10
                            Case 6, 13 '两位小数
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        EditNode.Operator_Value1 = Nud_Value1.Value * 100
                                        EditNode.Operator_Value2 = Nud_Value2.Value * 100
                                    Case Else
                                        EditNode.Operator_Value1 = Nud_Value1.Value * 10
                                        EditNode.Operator_Value2 = Nud_Value2.Value * 10
                                End Select
                            Case 53, 54
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        EditNode.Operator_Value1 = Nud_Value1.Value * 10
                                        EditNode.Operator_Value2 = Nud_Value2.Value * 10
                                    Case Else
                                        EditNode.Operator_Value1 = Val(Nud_Value1.Text)
                                        EditNode.Operator_Value2 = Val(Nud_Value2.Text)
                                End Select
                            ' For the first-group models, indices 86, 88 and 91 are in tenths;
                            ' other models store the box text unscaled, matching their unscaled
                            ' load.
                            Case 86, 88, 91
                                Select Case InitValue(0)
                                    Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                                        EditNode.Operator_Value1 = Nud_Value1.Value * 10
                                        EditNode.Operator_Value2 = Nud_Value2.Value * 10
                                    Case Else
                                        EditNode.Operator_Value1 = Val(Nud_Value1.Text)
                                        EditNode.Operator_Value2 = Val(Nud_Value2.Text)
                                End Select
                            Case Else
                                EditNode.Operator_Value1 = Val(Nud_Value1.Text)
                                EditNode.Operator_Value2 = Val(Nud_Value2.Text)
                        End Select
                    End If

                End If
                ' The top caption uses the same model and language choice as the list that filled
                ' Cbo_Instrumentation, indexed by the saved Instrument value.
                If InitValue(1) = 0 Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            EditNode.LblTop.Text = PLC_Define.Str_InstrumentBus_C(EditNode.Instrument)
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            EditNode.LblTop.Text = PLC_Define.Str_Instrument9300CAN_C(EditNode.Instrument)
                        Case Else
                            EditNode.LblTop.Text = PLC_Define.Str_Instrument_C(EditNode.Instrument)
                    End Select
                ElseIf InitValue(1) = 2 Then
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            EditNode.LblTop.Text = PLC_Define.Str_InstrumentBus_TW(EditNode.Instrument)
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            EditNode.LblTop.Text = PLC_Define.Str_Instrument9300CAN_TW(EditNode.Instrument)
                        Case Else
                            EditNode.LblTop.Text = PLC_Define.Str_Instrument_TW(EditNode.Instrument)
                    End Select
                Else
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            EditNode.LblTop.Text = PLC_Define.Str_InstrumentBus_E(EditNode.Instrument)
                        Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                            EditNode.LblTop.Text = PLC_Define.Str_Instrument9300CAN_E(EditNode.Instrument)
                        Case Else
                            EditNode.LblTop.Text = PLC_Define.Str_Instrument_E(EditNode.Instrument)
                    End Select
                End If


                ' The bottom caption is built from the preview labels. For the range operator it
                ' reads bound, operator, bound, for example "10.0A< X <20.0A"; for any other
                ' operator it shows the operator followed by the first bound only.
                If Cbo_Test.Text = "< X <" Then
                    EditNode.LblBottom.Text = Lbl_Value1_View.Text & PLC_Define.Str_Operator_C(EditNode.InstrumentOperator_ID) & Lbl_Value2_View.Text
                Else
                    EditNode.LblBottom.Text = PLC_Define.Str_Operator_C(EditNode.InstrumentOperator_ID) & Lbl_Value1_View.Text
                End If

                EditNode.LblBottom.Visible = True
            ' Variable conditions save the variable index and operator. The top caption is the
            ' variable's name, such as "X7".
            Case 4
                EditNode.VariableNum = Cbo_Source.SelectedIndex
                EditNode.VariableOperator_ID = Cbo_Test.SelectedIndex
                EditNode.LblTop.Text = Cbo_Source.Text


                ' Variable bounds are saved unscaled because their boxes use whole numbers.
                EditNode.VariableValue1 = Nud_Value1.Value
                EditNode.VariableValue2 = Nud_Value2.Value
                If Cbo_Test.Text = "< X <" Then
                    EditNode.LblBottom.Text = Lbl_Value1_View.Text & PLC_Define.Str_Operator_C(EditNode.VariableOperator_ID) & Lbl_Value2_View.Text
                Else
                    EditNode.LblBottom.Text = PLC_Define.Str_Operator_C(EditNode.VariableOperator_ID) & Lbl_Value1_View.Text
                End If
                EditNode.LblBottom.Visible = True
            ' Encoding example: 13:45 becomes (13 << 8) + 45 = 3328 + 45 = 3373, the inverse of
            ' the decoding in the type handler.
            Case 5
                EditNode.StartTime = ((DTP_Start.Value.Hour << 8) + DTP_Start.Value.Minute)
                EditNode.EndTime = ((DPT_Duration.Value.Hour << 8) + DPT_Duration.Value.Minute)
                ' The caption shows both times as two-digit hours and minutes, for example
                ' "08:05->17:30".
                EditNode.LblTop.Text = Format(EditNode.StartTime >> 8, "00") & ":" & Format(EditNode.StartTime And 255, "00") & "->" & Format(EditNode.EndTime >> 8, "00") & ":" & Format(EditNode.EndTime And 255, "00")
                EditNode.LblBottom.Visible = False
            ' Checklist types save the control's Value unchanged and use the text in its TextBox1
            ' as the caption.
            Case 6
                EditNode.DayOfWeek = CboChkList1.Value
                EditNode.LblTop.Text = CboChkList1.TextBox1.Text
                EditNode.LblBottom.Visible = False
            Case 7
                EditNode.DayOfMonth = CboChkList1.Value
                EditNode.LblTop.Text = CboChkList1.TextBox1.Text
                EditNode.LblBottom.Visible = False
            Case 8
                EditNode.WeekInMonth = CboChkList1.Value
                EditNode.LblTop.Text = CboChkList1.TextBox1.Text
                EditNode.LblBottom.Visible = False
            Case 9
                EditNode.Month = CboChkList1.Value
                EditNode.LblTop.Text = CboChkList1.TextBox1.Text
                EditNode.LblBottom.Visible = False
            ' Stores the year as an offset from 2000, so 2024 saves as 24 and 2005 as 5. The
            ' caption shows the full year.
            Case 10
                EditNode.Year = Nud_Counter.Value - 2000
                EditNode.LblTop.Text = Nud_Counter.Value
                EditNode.LblBottom.Visible = False
            Case 11
                EditNode.Buttons = CboChkList1.Value
                EditNode.LblTop.Text = CboChkList1.TextBox1.Text
                EditNode.LblBottom.Visible = False
        End Select
        ' For a form shown with ShowDialog, setting DialogResult closes it and returns OK to the
        ' caller. The node has already been updated above.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' For instrument and variable conditions, Panel3 is shown only when the operator text is "&lt;
    ''' X &lt;". For every other type it stays visible.
    ''' </summary>
    Private Sub Cbo_Test_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_Test.SelectedIndexChanged
        ' Visible is the default, so types whose cases below are empty keep the panel shown.
        Panel3.Visible = True
        Select Case Cbo_ConditionType.SelectedIndex
            Case 0
            Case 1
            Case 2
            Case 3
                Select Case Cbo_Test.Text
                    Case "< X <"
                        Panel3.Visible = True
                    Case Else
                        Panel3.Visible = False
                End Select
            Case 4
                Select Case Cbo_Test.Text
                    Case "< X <"
                        Panel3.Visible = True
                    Case Else
                        Panel3.Visible = False
                End Select
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
            Case 10
            Case 11
        End Select
    End Sub

    ''' <summary>
    ''' Configures the bound controls for the chosen measurement: which of the numeric boxes or
    ''' trackbars are visible, their ranges, decimal places and step, and the unit text of the
    ''' preview labels. It runs when the type handler sets the measurement index, before the stored
    ''' values are loaded, so the ranges it sets decide which stored values load without error.
    ''' </summary>
    Private Sub Cbo_Instrumentation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cbo_Instrumentation.SelectedIndexChanged
        ' Each measurement starts from whole numbers, and the cases below raise the decimals for
        ' values kept in tenths or hundredths. The type handler and Btn_OK_Click scale by the same
        ' indices, so a new decimal case needs matching entries in both.
        Nud_Value1.DecimalPlaces = 0
        Nud_Value1.Increment = 1

        Nud_Value2.DecimalPlaces = 0
        Nud_Value2.Increment = 1
        ' The two "(CAN)" model strings get their own index table, and every other model uses the
        ' Else branch. In this branch the numeric boxes are made visible and given 0..10000 first,
        ' and cases that set no range keep those limits.
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            Tkb_Value1.Visible = False
            Tkb_Value2.Visible = False
            Nud_Value1.Visible = True
            Nud_Value2.Visible = True
            Nud_Value1.Minimum = 0
            Nud_Value1.Maximum = 10000
            Nud_Value2.Minimum = Nud_Value1.Minimum
            Nud_Value2.Maximum = Nud_Value1.Maximum
            Select Case Cbo_Instrumentation.SelectedIndex
                ' Index 73 uses hundredths with a 0.01 step: New Decimal(1, 0, 0, False, 2) is 1
                ' scaled by 10^-2.
                Case 73 : '两位小数
                    Nud_Value1.DecimalPlaces = 2
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 2)
                    Nud_Value2.DecimalPlaces = 2
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 2)
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.00")

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.00")

                Case 75 : '两位小数
                    Nud_Value1.DecimalPlaces = 2
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 2)
                    Nud_Value2.DecimalPlaces = 2
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 2)
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.00") & "deg"

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.00") & "deg"


                ' Tenths with a 0.1 step, from New Decimal(1, 0, 0, False, 1), shown with a
                ' percent unit. The preview labels are built from the current values, so 0 shows
                ' as "0.0%".
                Case 74, 80, 117 '一位小数
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & "%"

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & "%"
                ' Whole-number kPa measurements that keep the default 0..10000 range.
                Case 76, 83, 109, 114, 118, 119, 120
                    Nud_Value1.DecimalPlaces = 0
                    Nud_Value1.Increment = 1

                    Nud_Value2.DecimalPlaces = 0
                    Nud_Value2.Increment = 1
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0") & "kPa"

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0") & "kPa"

                ' Whole-number temperatures, with the range widened down to -39 and up to 1000.
                Case 77, 81, 84, 85, 86, 87, 88, 89, 90, 91, 92, 93, 94, 95, 96, 97, 98, 99, 100, 101, 102, 103, 104, 105, 108, 111, 112, 113, 121
                    Nud_Value1.DecimalPlaces = 0
                    Nud_Value1.Increment = 1

                    Nud_Value2.DecimalPlaces = 0
                    Nud_Value2.Increment = 1
                    Nud_Value1.Minimum = -39
                    Nud_Value1.Maximum = 1000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum

                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0") & "°C"

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0") & "°C"
                Case 78, 79, 106, 107
                    Nud_Value1.DecimalPlaces = 0
                    Nud_Value1.Increment = 1

                    Nud_Value2.DecimalPlaces = 0
                    Nud_Value2.Increment = 1

                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0") & "%"

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0") & "%"
                Case 115
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & "L/h"

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & "L/h"
                ' Index 116 is a whole-number litre count with a range of 0 to 99999999.
                Case 116
                    Nud_Value1.DecimalPlaces = 0
                    Nud_Value1.Increment = 1

                    Nud_Value2.DecimalPlaces = 0
                    Nud_Value2.Increment = 1
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 99999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0") & "L"

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0") & "L"


                ' Voltages are whole numbers from 0 to 60000. The preview labels concatenate Value
                ' directly, without a format string.
                Case 0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 12
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 60000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum

                    Lbl_Value1_View.Text = Nud_Value1.Value & "V"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "V"
                ' Frequencies use two decimals for the four first-group model strings and one
                ' decimal otherwise. The preview takes the box's own Text, so it follows the box's
                ' formatting.
                Case 6, 13
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 10000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Nud_Value1.DecimalPlaces = 2
                            Nud_Value1.Increment = New Decimal(1, 0, 0, False, 2)
                            Nud_Value2.DecimalPlaces = 2
                            Nud_Value2.Increment = New Decimal(1, 0, 0, False, 2)

                            Lbl_Value1_View.Text = Nud_Value1.Text & "Hz"
                            Lbl_Value2_View.Text = Nud_Value2.Text & "Hz"

                        Case Else
                            Nud_Value1.DecimalPlaces = 1
                            Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                            Nud_Value2.DecimalPlaces = 1
                            Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                            Lbl_Value1_View.Text = Nud_Value1.Text & "Hz"
                            Lbl_Value2_View.Text = Nud_Value2.Text & "Hz"

                    End Select
                ' Currents run from 0 to 8000.0 in 0.1 steps. The type handler and Btn_OK_Click
                ' store them in tenths (indices 14 to 29), so the top of the range saves as 80000.
                Case 14, 15, 16, 17
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 8000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Nud_Value1.Value & "A"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "A"
                ' These power bounds run from -999999 to 999999 in tenths, so negative values are
                ' allowed here, unlike the current bounds above.
                Case 18, 19, 20, 21
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -999999
                    Nud_Value1.Maximum = 999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kW"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kW"
                ' Index 53 is a numeric box in tenths (0 to 999999) for the four first-group
                ' models. Other models get a 0..1000 trackbar whose value is stored unscaled.
                Case 53  '->>>>>>>>有功功率
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Tkb_Value1.Visible = False
                            Tkb_Value2.Visible = False
                            Nud_Value1.Visible = True
                            Nud_Value2.Visible = True
                            Nud_Value1.Minimum = 0
                            Nud_Value1.Maximum = 999999
                            Nud_Value2.Minimum = Nud_Value1.Minimum
                            Nud_Value2.Maximum = Nud_Value1.Maximum
                            Nud_Value1.DecimalPlaces = 1
                            Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                            Nud_Value2.DecimalPlaces = 1
                            Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                            Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & "kW"
                            Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & "kW"
                        Case Else
                            Tkb_Value1.Visible = True
                            Tkb_Value2.Visible = True
                            Nud_Value1.Visible = False
                            Nud_Value2.Visible = False
                            Tkb_Value1.Minimum = 0
                            Tkb_Value1.Maximum = 1000
                            Tkb_Value2.Minimum = Tkb_Value1.Minimum
                            Tkb_Value2.Maximum = Tkb_Value1.Maximum
                            Lbl_Value1_View.Text = Tkb_Value1.Value
                            Lbl_Value2_View.Text = Tkb_Value2.Value
                    End Select
                Case 54  '->>>>>>>>无功功率
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Tkb_Value1.Visible = False
                            Tkb_Value2.Visible = False
                            Nud_Value1.Visible = True
                            Nud_Value2.Visible = True
                            Nud_Value1.Minimum = 0
                            Nud_Value1.Maximum = 999999
                            Nud_Value2.Minimum = Nud_Value1.Minimum
                            Nud_Value2.Maximum = Nud_Value1.Maximum
                            Nud_Value1.DecimalPlaces = 1
                            Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                            Nud_Value2.DecimalPlaces = 1
                            Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                            Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & "kvar"
                            Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & "kvar"
                        Case Else
                            Tkb_Value1.Visible = True
                            Tkb_Value2.Visible = True
                            Nud_Value1.Visible = False
                            Nud_Value2.Visible = False
                            Tkb_Value1.Minimum = 0
                            Tkb_Value1.Maximum = 1000
                            Tkb_Value2.Minimum = Tkb_Value1.Minimum
                            Tkb_Value2.Maximum = Tkb_Value1.Maximum
                            Lbl_Value1_View.Text = Tkb_Value1.Value
                            Lbl_Value2_View.Text = Tkb_Value2.Value
                    End Select
                Case 22, 23, 24, 25
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -999999
                    Nud_Value1.Maximum = 999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kvar"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kvar"
                Case 26, 27, 28, 29  '->>>>>>>>视在功率
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -999999
                    Nud_Value1.Maximum = 999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kVA"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kVA"
                ' Indices 30 to 33 use trackbars from 0 to 100, displayed divided by 100 with two
                ' decimals. A trackbar at 85 shows "0.85", while the stored value stays 85.
                Case 30, 31, 32, 33
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True

                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 100
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Format(Tkb_Value1.Value / 100, "0.00")
                    Lbl_Value2_View.Text = Format(Tkb_Value2.Value / 100, "0.00")
                Case 34
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 6000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "r/min"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "r/min"
                ' Indices 35 and 46 use trackbars from 0 to 600 shown in tenths. A value of 235
                ' shows "23.5V", while 235 is stored.
                Case 35, 46
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 600
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Format(Tkb_Value1.Value / 10, "0.0") & "V"
                    Lbl_Value2_View.Text = Format(Tkb_Value2.Value / 10, "0.0") & "V"
                Case 36
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 300
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "°C"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "°C"
                Case 37
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 1000
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "kPa"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "kPa"
                Case 38
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 300
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "%"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "%"
                ' Plain trackbars from 0 to 1000 with no unit in the preview.
                Case 39, 40, 55, 56, 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 69, 70, 71, 72
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 1000
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value
                    Lbl_Value2_View.Text = Tkb_Value2.Value
                ' Energy totals use whole-number boxes up to 99999999.
                Case 41, 44, 45
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 99999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kWh"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kWh"
                Case 42
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 99999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kvarh"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kvarh"
                Case 43
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 99999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kVAh"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kVAh"
                ' Whole-number counts from 0 to 65535 with an "h" unit. Indices 48, 50 and 52
                ' below have the same range without a unit.
                Case 47, 49, 51
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "h"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "h"
                Case 48, 50, 52
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value
                    Lbl_Value2_View.Text = Nud_Value2.Value

            End Select

        Else

            ' Table for every model not matched above. Unlike the CAN branch, it does not reset
            ' visibility or range first, so an index without a case keeps whatever the previous
            ' measurement left.
            Select Case Cbo_Instrumentation.SelectedIndex

                Case 0, 1, 2, 3, 4, 5, 7, 8, 9, 10, 11, 12
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 60000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum

                    Lbl_Value1_View.Text = Nud_Value1.Value & "V"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "V"
                Case 6, 13
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 10000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Nud_Value1.DecimalPlaces = 2
                            Nud_Value1.Increment = New Decimal(1, 0, 0, False, 2)
                            Nud_Value2.DecimalPlaces = 2
                            Nud_Value2.Increment = New Decimal(1, 0, 0, False, 2)

                            Lbl_Value1_View.Text = Nud_Value1.Text & "Hz"
                            Lbl_Value2_View.Text = Nud_Value2.Text & "Hz"
                        Case Else
                            Nud_Value1.DecimalPlaces = 1
                            Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                            Nud_Value2.DecimalPlaces = 1
                            Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                            Lbl_Value1_View.Text = Nud_Value1.Text & "Hz"
                            Lbl_Value2_View.Text = Nud_Value2.Text & "Hz"
                    End Select
                Case 14, 15, 16, 17
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 8000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Nud_Value1.Value & "A"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "A"
                Case 18, 19, 20, 21
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -999999
                    Nud_Value1.Maximum = 999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kW"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kW"
                Case 53  '->>>>>>>>有功功率
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Tkb_Value1.Visible = False
                            Tkb_Value2.Visible = False
                            Nud_Value1.Visible = True
                            Nud_Value2.Visible = True
                            Nud_Value1.Minimum = 0
                            Nud_Value1.Maximum = 999999
                            Nud_Value2.Minimum = Nud_Value1.Minimum
                            Nud_Value2.Maximum = Nud_Value1.Maximum
                            Nud_Value1.DecimalPlaces = 1
                            Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                            Nud_Value2.DecimalPlaces = 1
                            Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                            Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & "kW"
                            Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & "kW"
                        Case Else
                            Tkb_Value1.Visible = True
                            Tkb_Value2.Visible = True
                            Nud_Value1.Visible = False
                            Nud_Value2.Visible = False
                            Tkb_Value1.Minimum = 0
                            Tkb_Value1.Maximum = 1000
                            Tkb_Value2.Minimum = Tkb_Value1.Minimum
                            Tkb_Value2.Maximum = Tkb_Value1.Maximum
                            Lbl_Value1_View.Text = Tkb_Value1.Value
                            Lbl_Value2_View.Text = Tkb_Value2.Value
                    End Select
                Case 54  '->>>>>>>>无功功率
                    Select Case InitValue(0)
                        Case "HGM9510", "HGM9520", "HGM9530", "HGM9540"
                            Tkb_Value1.Visible = False
                            Tkb_Value2.Visible = False
                            Nud_Value1.Visible = True
                            Nud_Value2.Visible = True
                            Nud_Value1.Minimum = 0
                            Nud_Value1.Maximum = 999999
                            Nud_Value2.Minimum = Nud_Value1.Minimum
                            Nud_Value2.Maximum = Nud_Value1.Maximum
                            Nud_Value1.DecimalPlaces = 1
                            Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                            Nud_Value2.DecimalPlaces = 1
                            Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                            Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & "kvar"
                            Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & "kvar"
                        Case Else
                            Tkb_Value1.Visible = True
                            Tkb_Value2.Visible = True
                            Nud_Value1.Visible = False
                            Nud_Value2.Visible = False
                            Tkb_Value1.Minimum = 0
                            Tkb_Value1.Maximum = 1000
                            Tkb_Value2.Minimum = Tkb_Value1.Minimum
                            Tkb_Value2.Maximum = Tkb_Value1.Maximum
                            Lbl_Value1_View.Text = Tkb_Value1.Value
                            Lbl_Value2_View.Text = Tkb_Value2.Value
                    End Select
                Case 22, 23, 24, 25
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -999999
                    Nud_Value1.Maximum = 999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kvar"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kvar"
                Case 26, 27, 28, 29  '->>>>>>>>视在功率
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -999999
                    Nud_Value1.Maximum = 999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kVA"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kVA"
                Case 30, 31, 32, 33
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True

                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 100
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Format(Tkb_Value1.Value / 100, "0.00")
                    Lbl_Value2_View.Text = Format(Tkb_Value2.Value / 100, "0.00")
                Case 34
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 6000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "r/min"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "r/min"
                Case 35, 46
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 600
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Format(Tkb_Value1.Value / 10, "0.0") & "V"
                    Lbl_Value2_View.Text = Format(Tkb_Value2.Value / 10, "0.0") & "V"
                Case 36
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 300
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "°C"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "°C"
                Case 37
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 1000
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "kPa"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "kPa"
                Case 38
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 300
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "%"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "%"
                ' In this table 73 and 74 are plain 0..1000 trackbars, whereas the CAN table
                ' treats them as decimal numeric boxes.
                Case 39, 40, 55, 56, 57, 58, 59, 60, 61, 62, 63, 64, 65, 66, 67, 68, 69, 70, 71, 72, 73, 74
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = 0
                    Tkb_Value1.Maximum = 1000
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value
                    Lbl_Value2_View.Text = Tkb_Value2.Value
                Case 41, 44, 45
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 99999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kWh"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kWh"
                Case 42
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 99999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kvarh"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kvarh"
                Case 43
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 99999999
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kVAh"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kVAh"
                Case 47, 49, 51
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "h"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "h"
                Case 48, 50, 52
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value
                    Lbl_Value2_View.Text = Nud_Value2.Value
                ' Index 75 is a temperature trackbar from -40 to 215. Its negative values pass
                ' through the Int16 cast in the save path.
                Case 75 : '温度
                    Tkb_Value1.Visible = True
                    Tkb_Value2.Visible = True
                    Nud_Value1.Visible = False
                    Nud_Value2.Visible = False
                    Tkb_Value1.Minimum = -40
                    Tkb_Value1.Maximum = 215
                    Tkb_Value2.Minimum = Tkb_Value1.Minimum
                    Tkb_Value2.Maximum = Tkb_Value1.Maximum
                    Lbl_Value1_View.Text = Tkb_Value1.Value
                    Lbl_Value2_View.Text = Tkb_Value2.Value
                    ' These two lines replace the labels set just above, so the preview ends with
                    ' the °C unit. That matches what the trackbar handlers display for index 75.
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "°C"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "°C"
                ' Indices 76 and 77 are whole-number percentages in boxes from 0 to 10000.
                Case 76, 77
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = 0
                    Nud_Value1.Maximum = 10000
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "%"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "%"


                ' Indices 78 to 91 share a -9999 to 65535 range. Only 86, 88 and 91 add one
                ' decimal place.
                Case 78
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -9999
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "℃"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "℃"

                Case 79
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -9999
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "%"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "%"
                Case 80, 83, 84
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -9999
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "°C"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "°C"
                Case 81, 82, 85, 89, 90
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -9999
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "kPa"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "kPa"
                ' Index 86 shows one decimal. The type handler scales it by 10 only for the
                ' first-group models and loads it unscaled for the rest.
                Case 86

                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -9999
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & "L/h"
                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & "L/h"
                Case 87
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -9999
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Lbl_Value1_View.Text = Nud_Value1.Value & "L"
                    Lbl_Value2_View.Text = Nud_Value2.Value & "L"
                Case 88, 91
                    Tkb_Value1.Visible = False
                    Tkb_Value2.Visible = False
                    Nud_Value1.Visible = True
                    Nud_Value2.Visible = True
                    Nud_Value1.Minimum = -9999
                    Nud_Value1.Maximum = 65535
                    Nud_Value2.Minimum = Nud_Value1.Minimum
                    Nud_Value2.Maximum = Nud_Value1.Maximum
                    Nud_Value1.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value1.DecimalPlaces = 1
                    Nud_Value2.Increment = New Decimal(1, 0, 0, False, 1)
                    Nud_Value2.DecimalPlaces = 1
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & "%"
                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & "%"

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Keeps Value2 above Value1: when Value1 reaches or passes Value2, Value2 becomes Value1 + 1,
    ''' or the maximum when that would not fit. With Value2 at 8, setting Value1 to 10 moves Value2
    ''' to 11. With one decimal place, 12.3 moves it to 13.3, because the amount added is always 1,
    ''' not the increment.
    ''' </summary>
    Private Sub Nud_Value1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Nud_Value1.ValueChanged
        ' In trackbar mode the boxes are hidden, and the trackbar handlers keep the ordering
        ' instead.
        If Nud_Value1.Visible = False Then Exit Sub
        If Nud_Value1.Value >= Nud_Value2.Value Then
            ' The result is capped at Maximum because assigning above it would throw. If Value2
            ' changes here, its own handler runs next and may pull Value1 down. With a maximum of
            ' 65535 and Value2 at 100, entering 65535 in Value1 sets Value2 to 65535, whose
            ' handler then sets Value1 to 65534.
            If Nud_Value1.Value + 1 < Nud_Value2.Maximum Then
                Nud_Value2.Value = Nud_Value1.Value + 1
            Else
                Nud_Value2.Value = Nud_Value2.Maximum
            End If
        End If
        ' The preview labels are refreshed after any adjustment, so they show the final pair.
        Set_Value_View_Text()
    End Sub
    ''' <summary>
    ''' Mirror of the Value1 handler: when Value2 falls to or below Value1, Value1 becomes Value2 -
    ''' 1, or the minimum when that would not stay above it. With Value1 at 10, lowering Value2 to
    ''' 10 sets Value1 to 9.
    ''' </summary>
    Private Sub Nud_Value2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Nud_Value2.ValueChanged
        If Nud_Value1.Visible = False Then Exit Sub
        If Nud_Value1.Value >= Nud_Value2.Value Then
            If Nud_Value2.Value - 1 > Nud_Value1.Minimum Then
                Nud_Value1.Value = Nud_Value2.Value - 1
            Else
                Nud_Value1.Value = Nud_Value1.Minimum
            End If
        End If
        Set_Value_View_Text()
    End Sub
    ''' <summary>
    ''' Rewrites both preview labels from the numeric boxes. Instrument conditions format by the
    ''' current decimal places and append the unit GetUnit returns for the measurement index.
    ''' Variable conditions show the bare numbers, and other types leave the labels as they are.
    ''' </summary>
    Private Sub Set_Value_View_Text()
        If Cbo_ConditionType.SelectedIndex = 3 Then
            ' The format follows DecimalPlaces, so a one-decimal box at 12.5 gives "12.5" followed
            ' by the unit.
            Select Case Nud_Value1.DecimalPlaces
                Case 1
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.0") & GetUnit(Cbo_Instrumentation.SelectedIndex)

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.0") & GetUnit(Cbo_Instrumentation.SelectedIndex)
                Case 2
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0.00") & GetUnit(Cbo_Instrumentation.SelectedIndex)

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0.00") & GetUnit(Cbo_Instrumentation.SelectedIndex)
                Case Else
                    Lbl_Value1_View.Text = Format(Nud_Value1.Value, "0") & GetUnit(Cbo_Instrumentation.SelectedIndex)

                    Lbl_Value2_View.Text = Format(Nud_Value2.Value, "0") & GetUnit(Cbo_Instrumentation.SelectedIndex)
            End Select
        ElseIf Cbo_ConditionType.SelectedIndex = 4 Then
            ' Variable bounds have no unit, so the value is shown as it is.
            Lbl_Value1_View.Text = Nud_Value1.Value

            Lbl_Value2_View.Text = Nud_Value2.Value
        End If
    End Sub
    ''' <summary>
    ''' Trackbar counterpart of the box ordering. It reacts only when Value1 is strictly greater
    ''' than Value2, so equal bounds are allowed. It handles both Scroll and ValueChanged, so one
    ''' drag can run it twice; the second run finds nothing to change.
    ''' </summary>
    Private Sub Tkb_Value1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Tkb_Value1.Scroll, Tkb_Value1.ValueChanged
        Try
            If Tkb_Value1.Visible = False Then Exit Sub

            ' With a maximum of 1000, moving Value1 to 500 while Value2 is 300 sets Value2 to 501.
            ' Moving Value1 to 1000 sets Value2 to the maximum, 1000.
            If Tkb_Value1.Value > Tkb_Value2.Value Then
                If Tkb_Value1.Value + 1 < Tkb_Value2.Maximum Then
                    Tkb_Value2.Value = Tkb_Value1.Value + 1
                Else
                    Tkb_Value2.Value = Tkb_Value2.Maximum
                End If
            End If

            ' The display table must match the units the instrument handler gave each trackbar
            ' index. It shows hundredths for 30 to 33, tenths of a volt for 35 and 46, degrees for
            ' 36 and 75, kPa for 37 and percent for 38. Other indices show the raw value.
            Select Case Cbo_Instrumentation.SelectedIndex
                Case 30, 31, 32, 33
                    Lbl_Value1_View.Text = Format(Tkb_Value1.Value / 100, "0.00")
                    Lbl_Value2_View.Text = Format(Tkb_Value2.Value / 100, "0.00")
                Case 35, 46
                    Lbl_Value1_View.Text = Format(Tkb_Value1.Value / 10, "0.0") & "V"
                    Lbl_Value2_View.Text = Format(Tkb_Value2.Value / 10, "0.0") & "V"
                Case 36, 75
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "°C"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "°C"
                Case 37
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "kPa"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "kPa"
                Case 38, 76, 77
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "%"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "%"
                Case Else
                    Lbl_Value1_View.Text = Tkb_Value1.Value
                    Lbl_Value2_View.Text = Tkb_Value2.Value
            End Select

        Catch ex As Exception
            ' Any exception from the adjustment or display is shown in a message box instead of
            ' leaving the event handler.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the Value1 trackbar handler: when Value2 drops below Value1, Value1 becomes Value2
    ''' - 1 or the minimum. With Value1 at 500, dragging Value2 to 300 moves Value1 to 299. The
    ''' preview table is the same as in the Value1 handler.
    ''' </summary>
    Private Sub Tkb_Value2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Tkb_Value2.Scroll, Tkb_Value2.ValueChanged
        Try
            If Tkb_Value1.Visible = False Then Exit Sub
            If Tkb_Value1.Value > Tkb_Value2.Value Then
                ' The minimum check keeps the assignment inside the trackbar range. With a minimum
                ' of -40 and Value2 dragged to -40, Value1 becomes -40 rather than -41.
                If Tkb_Value2.Value - 1 > Tkb_Value1.Minimum Then
                    Tkb_Value1.Value = Tkb_Value2.Value - 1
                Else
                    Tkb_Value1.Value = Tkb_Value1.Minimum
                End If
            End If

            Select Case Cbo_Instrumentation.SelectedIndex
                Case 30, 31, 32, 33
                    Lbl_Value1_View.Text = Format(Tkb_Value1.Value / 100, "0.00")
                    Lbl_Value2_View.Text = Format(Tkb_Value2.Value / 100, "0.00")
                Case 35, 46
                    Lbl_Value1_View.Text = Format(Tkb_Value1.Value / 10, "0.0") & "V"
                    Lbl_Value2_View.Text = Format(Tkb_Value2.Value / 10, "0.0") & "V"
                Case 36, 75
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "°C"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "°C"
                Case 37
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "kPa"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "kPa"
                Case 38, 76, 77
                    Lbl_Value1_View.Text = Tkb_Value1.Value & "%"
                    Lbl_Value2_View.Text = Tkb_Value2.Value & "%"
                Case Else
                    Lbl_Value1_View.Text = Tkb_Value1.Value
                    Lbl_Value2_View.Text = Tkb_Value2.Value
            End Select

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the form title, the generic captions and the button texts for the language in
    ''' InitValue(1). It runs once from Load before the condition type is chosen, so captions the
    ''' type handler sets later take precedence.
    ''' </summary>
    Private Sub Linguister()
        If (InitValue(1)) = 0 Then
            Me.Text = "条件"
            Lbl_ConditionType.Text = "条件类型"
            Lbl_Polarity.Text = "极性"
            Lbl_Source.Text = "源"

            Lbl_Counter.Text = "计数器"
            Lbl_Instrumentation.Text = "测量量"
            Lbl_Test.Text = "比较符"

            Lbl_Value1.Text = "值1"
            Lbl_Value2.Text = "值2"
            Lbl_Start.Text = "开始"
            Lbl_End.Text = "截止"
            Btn_OK.Text = "确定"
            Btn_Cancel.Text = "取消"
        ElseIf (InitValue(1)) = 2 Then
            Me.Text = "條件"
            Lbl_ConditionType.Text = "條件類型"
            Lbl_Polarity.Text = "極性"
            Lbl_Source.Text = "源"

            Lbl_Counter.Text = "計數器"
            Lbl_Instrumentation.Text = "測量量"
            Lbl_Test.Text = "比較符"

            Lbl_Value1.Text = "值1"
            Lbl_Value2.Text = "值2"
            Lbl_Start.Text = "開始"
            Lbl_End.Text = "截止"
            Btn_OK.Text = "確定"
            Btn_Cancel.Text = "取消"
        Else
            ' English captions, used for any InitValue(1) other than 0 and 2.
            Me.Text = "Condition"
            Lbl_ConditionType.Text = "Condition Type"
            Lbl_Polarity.Text = "Polarity"
            Lbl_Source.Text = "Source"

            Lbl_Counter.Text = "Counter#"
            Lbl_Instrumentation.Text = "Instrumentation"
            Lbl_Test.Text = "Test"

            Lbl_Value1.Text = "Value 1"
            Lbl_Value2.Text = "Value 2"
            Lbl_Start.Text = "Start"
            Lbl_End.Text = "End"
            Btn_OK.Text = "OK"
            Btn_Cancel.Text = "Cancel"
        End If
    End Sub
End Class
