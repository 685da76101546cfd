' Moves engine and cranking settings between this form's controls and the two shared lists
' Define_EP4301.BigConfig_1000 and BigConfig_2000. Each control is tied to one fixed ConfigList
' index, and ReadValue and WriteValue use the same pairs in opposite directions. Load fills the
' combo items, applies language text and then reads. Re-enabling the form reads or writes
' depending on Define_EP4301.ReadValueFlag, and closing always writes back. CheckBox1 and
' CheckBox3 together encode one three-state value rather than two flags.
Imports NorleNix.Common

Public Class Frm_Engine

#Region " Form "
    ''' <summary>
    ''' Form Enabled - 加载、更新界面数据
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled does work; disabling the form leaves both lists and controls
        ' untouched.
        If Me.Enabled Then
            ' ReadValueFlag picks the direction: True refreshes the controls from the shared
            ' lists, False pushes the current control values into them.
            If Define_EP4301.ReadValueFlag Then ReadValue() Else WriteValue()
        End If
    End Sub

    ''' <summary>
    ''' Form Closed - 从界面向内存变量传送数据
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writing on close keeps the user's edits in the shared lists after the form is gone.
        WriteValue()
    End Sub


    ''' <summary>
    ''' Form Load - 向控件中添加语言条目
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Frm_Engine_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Form Language-------------------------
        Common_EP4301.AddComboItem(ComboBox1, ParaSet_EP4301.EngineType_C, ParaSet_EP4301.EngineType_TW, ParaSet_EP4301.EngineType_E)
        ' ComboBox2 through ComboBox5 all receive the same item set.
        Common_EP4301.AddComboItem(ComboBox2, ParaSet_EP4301.ChargerSelect_C, ParaSet_EP4301.ChargerSelect_TW, ParaSet_EP4301.ChargerSelect_E)
        Common_EP4301.AddComboItem(ComboBox3, ParaSet_EP4301.ChargerSelect_C, ParaSet_EP4301.ChargerSelect_TW, ParaSet_EP4301.ChargerSelect_E)
        Common_EP4301.AddComboItem(ComboBox4, ParaSet_EP4301.ChargerSelect_C, ParaSet_EP4301.ChargerSelect_TW, ParaSet_EP4301.ChargerSelect_E)
        Common_EP4301.AddComboItem(ComboBox5, ParaSet_EP4301.ChargerSelect_C, ParaSet_EP4301.ChargerSelect_TW, ParaSet_EP4301.ChargerSelect_E)
        Common_EP4301.AddComboItem(ComboBox6, ParaSet_EP4301.BeiGuang_C, ParaSet_EP4301.BeiGuang_TW, ParaSet_EP4301.BeiGuang_E)
        ' Combo items are added before ReadValue because a SelectedIndex assignment needs the
        ' items to exist already. Otherwise it throws, and ReadValue's catch would skip every
        ' later assignment.
        Linguister()

        'Read Value-------------------------
        ReadValue()
    End Sub

    ''' <summary>
    ''' Form Value Inital
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReadValue()
        ' One Try covers all assignments, so the first failure stops the sequence. Controls after
        ' the failing line keep their previous values, and only a generic message names the form.
        Try
            ' The stored value is used directly as a list position, so it must lie between -1 and
            ' the item count minus one. For example, 2 selects the third engine type entry.
            ComboBox1.SelectedIndex = Define_EP4301.BigConfig_2000.ConfigList(0).IndataValue

            ' The indexes are not contiguous and mix both lists. Any change to a pairing here must
            ' be matched in WriteValue, or the value is read from one slot and saved to another.
            EditConfig_1.CValue = Define_EP4301.BigConfig_1000.ConfigList(25).IndataValue
            EditConfig_2.CValue = Define_EP4301.BigConfig_1000.ConfigList(26).IndataValue
            EditConfig_3.CValue = Define_EP4301.BigConfig_1000.ConfigList(20).IndataValue
            EditConfig_4.CValue = Define_EP4301.BigConfig_1000.ConfigList(80).IndataValue
            EditConfig_5.CValue = Define_EP4301.BigConfig_1000.ConfigList(76).IndataValue
            EditConfig_6.CValue = Define_EP4301.BigConfig_2000.ConfigList(1).IndataValue
            EditConfig_7.CValue = Define_EP4301.BigConfig_2000.ConfigList(2).IndataValue

            ' NumericUpDown rejects values outside its Minimum and Maximum with an exception,
            ' which aborts the rest of ReadValue.
            NumericUpDown1.Value = Define_EP4301.BigConfig_1000.ConfigList(8).IndataValue

            ' Index 74 packs both boxes into one value: 0 means only CheckBox1, 1 means only
            ' CheckBox3, 2 means both. Any other value leaves both boxes as they were.
            Select Case Define_EP4301.BigConfig_1000.ConfigList(74).IndataValue
                Case 0
                    CheckBox1.Checked = True
                    CheckBox3.Checked = False
                Case 1
                    CheckBox1.Checked = False
                    CheckBox3.Checked = True
                Case 2
                    CheckBox1.Checked = True
                    CheckBox3.Checked = True
            End Select
            EditConfig_8.CValue = Define_EP4301.BigConfig_1000.ConfigList(75).IndataValue
            EditConfig_10.CValue = Define_EP4301.BigConfig_1000.ConfigList(77).IndataValue
            EditConfig_11.CValue = Define_EP4301.BigConfig_1000.ConfigList(78).IndataValue
            EditConfig_12.CValue = Define_EP4301.BigConfig_1000.ConfigList(23).IndataValue
            EditConfig_13.CValue = Define_EP4301.BigConfig_2000.ConfigList(54).IndataValue
            EditConfig_14.CValue = Define_EP4301.BigConfig_1000.ConfigList(22).IndataValue
            ' Only a stored 1 checks the box; 0 or any other number clears it.
            CheckBox2.Checked = IIf(Define_EP4301.BigConfig_2000.ConfigList(27).IndataValue = 1, True, False)

            ComboBox6.SelectedIndex = Define_EP4301.BigConfig_1000.ConfigList(81).IndataValue
            EditConfig_9.CValue = Define_EP4301.BigConfig_2000.ConfigList(3).IndataValue
            EditConfig_15.CValue = Define_EP4301.BigConfig_2000.ConfigList(53).IndataValue
            EditConfig_16.CValue = Define_EP4301.BigConfig_2000.ConfigList(60).IndataValue
            EditConfig_17.CValue = Define_EP4301.BigConfig_2000.ConfigList(61).IndataValue

            CheckBox4.Checked = IIf(Define_EP4301.BigConfig_2000.ConfigList(62).IndataValue = 1, True, False)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Form Value to VarList
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WriteValue()
        Try
            ' SelectedIndex is -1 when nothing is selected, and that -1 is stored as is.
            Define_EP4301.BigConfig_2000.ConfigList(0).IndataValue = ComboBox1.SelectedIndex

            Define_EP4301.BigConfig_1000.ConfigList(25).IndataValue = EditConfig_1.CValue
            Define_EP4301.BigConfig_1000.ConfigList(26).IndataValue = EditConfig_2.CValue
            Define_EP4301.BigConfig_1000.ConfigList(20).IndataValue = EditConfig_3.CValue
            Define_EP4301.BigConfig_1000.ConfigList(80).IndataValue = EditConfig_4.CValue
            Define_EP4301.BigConfig_1000.ConfigList(76).IndataValue = EditConfig_5.CValue

            Define_EP4301.BigConfig_2000.ConfigList(1).IndataValue = EditConfig_6.CValue
            Define_EP4301.BigConfig_2000.ConfigList(2).IndataValue = EditConfig_7.CValue
            Define_EP4301.BigConfig_1000.ConfigList(8).IndataValue = NumericUpDown1.Value
            ' ParaValue stays 0 when no branch matches, so the case with neither box checked saves
            ' the same value as CheckBox1 alone. The Click handlers below keep that case from
            ' arising through user clicks.
            Dim ParaValue As Byte
            ' Comparison binds tighter than And, so this reads CheckBox1.Checked And
            ' (CheckBox3.Checked = False). With CheckBox1 checked and CheckBox3 clear, it yields
            ' 0, the inverse of Case 0 in ReadValue.
            If CheckBox1.Checked And CheckBox3.Checked = False Then
                ParaValue = 0
            ElseIf CheckBox1.Checked = False And CheckBox3.Checked Then
                ParaValue = 1
            ElseIf CheckBox1.Checked And CheckBox3.Checked Then
                ParaValue = 2
            End If
            Define_EP4301.BigConfig_1000.ConfigList(74).IndataValue = ParaValue

            Define_EP4301.BigConfig_1000.ConfigList(75).IndataValue = EditConfig_8.CValue
            Define_EP4301.BigConfig_1000.ConfigList(77).IndataValue = EditConfig_10.CValue
            Define_EP4301.BigConfig_1000.ConfigList(78).IndataValue = EditConfig_11.CValue
            Define_EP4301.BigConfig_1000.ConfigList(23).IndataValue = EditConfig_12.CValue
            Define_EP4301.BigConfig_2000.ConfigList(54).IndataValue = EditConfig_13.CValue
            Define_EP4301.BigConfig_1000.ConfigList(22).IndataValue = EditConfig_14.CValue
            ' Saves 1 for checked and 0 for clear, which is the inverse of the IIf in ReadValue.
            Define_EP4301.BigConfig_2000.ConfigList(27).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)

            Define_EP4301.BigConfig_1000.ConfigList(81).IndataValue = ComboBox6.SelectedIndex
            Define_EP4301.BigConfig_2000.ConfigList(3).IndataValue = EditConfig_9.CValue
            Define_EP4301.BigConfig_2000.ConfigList(53).IndataValue = EditConfig_15.CValue
            Define_EP4301.BigConfig_2000.ConfigList(60).IndataValue = EditConfig_16.CValue
            Define_EP4301.BigConfig_2000.ConfigList(61).IndataValue = EditConfig_17.CValue

            ' Uses the same 1/0 encoding as index 27, read back in ReadValue by comparing with 1.
            Define_EP4301.BigConfig_2000.ConfigList(62).IndataValue = IIf(CheckBox4.Checked = True, 1, 0)

        Catch ex As Exception
            ' Assignments made before the failing line are already stored, so the lists can be
            ' left partly updated.
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

#End Region

#Region "Event"
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
    End Sub

    ''' <summary>
    ''' Click runs after the box has toggled its own Checked state. If the user clears CheckBox1
    ''' while CheckBox3 is also clear, the check is restored, so at least one of the pair stays
    ''' checked.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If CheckBox3.Checked = False Then
            CheckBox1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors CheckBox1_Click: CheckBox3 cannot be cleared while CheckBox1 is clear, which keeps
    ''' index 74 within the values 0, 1 and 2.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If CheckBox1.Checked = False Then
            CheckBox3.Checked = True
        End If
    End Sub
#End Region

#Region " Language "
    ''' <summary>
    ''' Form Language
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Linguister()
        ' Language comes from the imported common namespace. Each branch sets the same set of
        ' captions, so a new control needs its text added in all three branches.
        If Language = _Language.Chinese Then
            GroupBox1.Text = "发动机选项"
            Label1.Text = "发动机类型"
            Label2.Text = "充电机电压采样选择"
            EditConfig_3.CName = "发动机齿数"
            EditConfig_4.CName = "速度信号丢失延时"
            EditConfig_5.CName = "充电失败电压差"
            EditConfig_6.CName = "电池过压警告阈值"
            EditConfig_7.CName = "电池欠压警告阈值"

            GroupBox2.Text = "起动"
            Label11.Text = "起动次数"
            Label24.Text = "(1-10)次"
            GroupBox3.Text = "起动成功条件内容"
            EditConfig_8.CName = "转速"
            EditConfig_10.CName = "油压"
            EditConfig_11.CName = "起动成功时油压延时"
            EditConfig_12.CName = "发动机怠速转速"

            Label3.Text = "转速采样选择"
            Label4.Text = "温度采样选择"
            Label5.Text = "压力采样选择"
            EditConfig_13.CName = "ECU调速步长"
            EditConfig_14.CName = "发动机额定转速"
            EditConfig_1.CName = "欠速停机阈值"
            EditConfig_2.CName = "超速停机阈值"
            CheckBox2.Text = "ECU报警停机使能"
            Label6.Text = "背光显示"
            EditConfig_9.CName = "ECU调速地址"
            EditConfig_15.CName = "ECU调速斜率"
            EditConfig_16.CName = "高限输出转速"
            EditConfig_17.CName = "低限输出转速"

            CheckBox4.Text = "DPF界面显示使能"

        ElseIf Language = _Language.ChineseFantizi Then
            ' The ChineseFantizi branch holds the same captions as the Chinese branch above, in
            ' the same order, written in traditional characters.
            GroupBox1.Text = "發動機選項"
            Label1.Text = "發動機類型"
            Label2.Text = "充電機電壓采樣選擇"
            EditConfig_3.CName = "發動機齒數"
            EditConfig_4.CName = "速度信號丟失延時"
            EditConfig_5.CName = "充電失敗電壓差"
            EditConfig_6.CName = "電池過壓警告閾值"
            EditConfig_7.CName = "電池欠壓警告閾值"

            GroupBox2.Text = "起動"
            Label11.Text = "起動次數"
            Label24.Text = "(1-10)次"
            GroupBox3.Text = "起動成功條件內容"
            EditConfig_8.CName = "轉速"
            EditConfig_10.CName = "油壓"
            EditConfig_11.CName = "起動成功時油壓延時"
            EditConfig_12.CName = "發動機怠速轉速"

            Label3.Text = "轉速采樣選擇"
            Label4.Text = "溫度采樣選擇"
            Label5.Text = "壓力采樣選擇"
            EditConfig_13.CName = "ECU調速步長"
            EditConfig_14.CName = "發動機額定轉速"
            EditConfig_1.CName = "欠速停機閾值"
            EditConfig_2.CName = "超速停機閾值"
            CheckBox2.Text = "ECU報警停機使能"
            Label6.Text = "背光显示"
            EditConfig_9.CName = "ECU調速地址"
            EditConfig_15.CName = "ECU調速斜率"
            EditConfig_16.CName = "高限輸出轉速"
            EditConfig_17.CName = "低限輸出轉速"

            CheckBox4.Text = "DPF界面顯示使能"

        Else
            ' Any Language value other than the two Chinese ones falls through to these English
            ' captions.
            GroupBox1.Text = "Engine Options"
            Label1.Text = "Engine Type"
            Label2.Text = "D+ Sample Selection"
            EditConfig_3.CName = "Flywheel Teeth"
            EditConfig_4.CName = "Loss of Speed Signal"
            EditConfig_5.CName = "Charge Alternator fail"
            EditConfig_6.CName = "Battery Over Voltage"
            EditConfig_7.CName = "Battery Under Voltage"

            GroupBox2.Text = "Cranking"
            Label11.Text = "Start Attempts"
            Label24.Text = "(1-10)"
            GroupBox3.Text = "Crank Disconnect"
            EditConfig_8.CName = "Engine Speed"
            EditConfig_10.CName = "Oil Pressure"
            EditConfig_11.CName = "Disconnect OP Time"
            EditConfig_12.CName = "Idle Speed"

            Label3.Text = "Speed Options"
            Label4.Text = "TempSensor Options"
            Label5.Text = "Oil Press. Options"
            EditConfig_13.CName = "ECU Inc./Dec. steps"
            EditConfig_14.CName = "Rated Speed"
            EditConfig_1.CName = "Under Speed Shutdown"
            EditConfig_2.CName = "Over Speed Shutdown"
            CheckBox2.Text = "ECU Alarm Enable"
            Label6.Text = "Backlit display"
            EditConfig_9.CName = "ECU Adjust Address"
            EditConfig_15.CName = "ECU Adjust Slope"
            EditConfig_16.CName = "High Output Speed"
            EditConfig_17.CName = "Low Output Speed"

            CheckBox4.Text = "DPF Show Enable"
        End If
    End Sub
#End Region
End Class
