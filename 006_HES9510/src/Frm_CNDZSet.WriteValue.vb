Partial Public Class Frm_CNDZSet

    ''' <summary>
    ''' Stores the controls into ConfigList with the same index-to-control mapping as ReadValue:
    ''' a checked box stores 1, an unchecked one 0.
    ''' </summary>
    Private Sub WriteValue()
        ' One Try covers every store, so the first exception skips all the assignments after it,
        ' while those already made keep their new values.
        Try
            ' Registers 17 and 115 come from the two value editors whose captions Linguister sets.
            BigConfig_Energy.ConfigList(17).IndataValue = EditConfig_1.CValue
            BigConfig_Energy.ConfigList(115).IndataValue = EditConfig_2.CValue
            ' A checked box gives 1 and an unchecked one 0; the Object that IIf returns is
            ' converted to UInt16 on assignment.
            BigConfig_Energy.ConfigList(37).IndataValue = IIf(CheckBox1.Checked, 1, 0)
            BigConfig_Energy.ConfigList(38).IndataValue = IIf(CheckBox3.Checked, 1, 0)
            ' NumericUpDown.Value is a Decimal; converting it to UInt16 rounds to the nearest
            ' integer (halves go to even), and a value outside 0 to 65535 throws, which ends the
            ' Try here.
            BigConfig_Energy.ConfigList(40).IndataValue = NumericUpDown1.Value
            BigConfig_Energy.ConfigList(41).IndataValue = NumericUpDown2.Value
            BigConfig_Energy.ConfigList(42).IndataValue = NumericUpDown3.Value
            BigConfig_Energy.ConfigList(43).IndataValue = IIf(CheckBox2.Checked, 1, 0)
            ' From index 40, the registers come in groups of five: three numbers, then a checkbox
            ' flag, then one index that is not stored (44, 49, 54 and so on), which keeps its
            ' earlier IndataValue. In each group after the first, the first register takes the
            ' highest-numbered box of its trio: 45 takes NumericUpDown6, while 46 and 47 take 4
            ' and 5.
            BigConfig_Energy.ConfigList(45).IndataValue = NumericUpDown6.Value
            BigConfig_Energy.ConfigList(46).IndataValue = NumericUpDown4.Value
            BigConfig_Energy.ConfigList(47).IndataValue = NumericUpDown5.Value
            BigConfig_Energy.ConfigList(48).IndataValue = IIf(CheckBox4.Checked, 1, 0)
            BigConfig_Energy.ConfigList(50).IndataValue = NumericUpDown9.Value
            BigConfig_Energy.ConfigList(51).IndataValue = NumericUpDown7.Value
            BigConfig_Energy.ConfigList(52).IndataValue = NumericUpDown8.Value
            BigConfig_Energy.ConfigList(53).IndataValue = IIf(CheckBox5.Checked, 1, 0)
            BigConfig_Energy.ConfigList(55).IndataValue = NumericUpDown12.Value
            BigConfig_Energy.ConfigList(56).IndataValue = NumericUpDown10.Value
            BigConfig_Energy.ConfigList(57).IndataValue = NumericUpDown11.Value
            BigConfig_Energy.ConfigList(58).IndataValue = IIf(CheckBox6.Checked, 1, 0)
            BigConfig_Energy.ConfigList(60).IndataValue = NumericUpDown15.Value
            BigConfig_Energy.ConfigList(61).IndataValue = NumericUpDown13.Value
            BigConfig_Energy.ConfigList(62).IndataValue = NumericUpDown14.Value
            BigConfig_Energy.ConfigList(63).IndataValue = IIf(CheckBox7.Checked, 1, 0)
            ' Index 64 is an extra flag, so this group spans 60 to 65, and the next group starts
            ' at 66 instead of 65.
            BigConfig_Energy.ConfigList(64).IndataValue = IIf(CheckBox12.Checked, 1, 0)
            BigConfig_Energy.ConfigList(66).IndataValue = NumericUpDown30.Value
            BigConfig_Energy.ConfigList(67).IndataValue = NumericUpDown28.Value
            BigConfig_Energy.ConfigList(68).IndataValue = NumericUpDown29.Value
            BigConfig_Energy.ConfigList(69).IndataValue = IIf(CheckBox11.Checked, 1, 0)
            BigConfig_Energy.ConfigList(71).IndataValue = NumericUpDown27.Value
            BigConfig_Energy.ConfigList(72).IndataValue = NumericUpDown25.Value
            BigConfig_Energy.ConfigList(73).IndataValue = NumericUpDown26.Value
            BigConfig_Energy.ConfigList(74).IndataValue = IIf(CheckBox10.Checked, 1, 0)
            BigConfig_Energy.ConfigList(76).IndataValue = NumericUpDown24.Value
            BigConfig_Energy.ConfigList(77).IndataValue = NumericUpDown22.Value
            BigConfig_Energy.ConfigList(78).IndataValue = NumericUpDown23.Value
            BigConfig_Energy.ConfigList(79).IndataValue = IIf(CheckBox9.Checked, 1, 0)
            BigConfig_Energy.ConfigList(81).IndataValue = NumericUpDown21.Value
            BigConfig_Energy.ConfigList(82).IndataValue = NumericUpDown19.Value
            BigConfig_Energy.ConfigList(83).IndataValue = NumericUpDown20.Value
            BigConfig_Energy.ConfigList(84).IndataValue = IIf(CheckBox8.Checked, 1, 0)
            BigConfig_Energy.ConfigList(86).IndataValue = NumericUpDown18.Value
            BigConfig_Energy.ConfigList(87).IndataValue = NumericUpDown16.Value
            BigConfig_Energy.ConfigList(88).IndataValue = NumericUpDown17.Value
            BigConfig_Energy.ConfigList(89).IndataValue = IIf(CheckBox13.Checked, 1, 0)
            ' A second extra flag at 90 shifts the pattern again: the groups restart at 92,
            ' leaving 91 unstored.
            BigConfig_Energy.ConfigList(90).IndataValue = IIf(CheckBox18.Checked, 1, 0)
            BigConfig_Energy.ConfigList(92).IndataValue = NumericUpDown45.Value
            BigConfig_Energy.ConfigList(93).IndataValue = NumericUpDown43.Value
            BigConfig_Energy.ConfigList(94).IndataValue = NumericUpDown44.Value
            BigConfig_Energy.ConfigList(95).IndataValue = IIf(CheckBox17.Checked, 1, 0)
            BigConfig_Energy.ConfigList(97).IndataValue = NumericUpDown42.Value
            BigConfig_Energy.ConfigList(98).IndataValue = NumericUpDown40.Value
            BigConfig_Energy.ConfigList(99).IndataValue = NumericUpDown41.Value
            BigConfig_Energy.ConfigList(100).IndataValue = IIf(CheckBox16.Checked, 1, 0)
            BigConfig_Energy.ConfigList(102).IndataValue = NumericUpDown39.Value
            BigConfig_Energy.ConfigList(103).IndataValue = NumericUpDown37.Value
            BigConfig_Energy.ConfigList(104).IndataValue = NumericUpDown38.Value
            BigConfig_Energy.ConfigList(105).IndataValue = IIf(CheckBox15.Checked, 1, 0)
            BigConfig_Energy.ConfigList(107).IndataValue = NumericUpDown36.Value
            BigConfig_Energy.ConfigList(108).IndataValue = NumericUpDown34.Value
            BigConfig_Energy.ConfigList(109).IndataValue = NumericUpDown35.Value
            BigConfig_Energy.ConfigList(110).IndataValue = IIf(CheckBox14.Checked, 1, 0)
            BigConfig_Energy.ConfigList(112).IndataValue = NumericUpDown33.Value
            BigConfig_Energy.ConfigList(113).IndataValue = NumericUpDown31.Value
            ' The last group stops at 114 because index 115 was already stored from EditConfig_2
            ' at the top.
            BigConfig_Energy.ConfigList(114).IndataValue = NumericUpDown32.Value
        Catch ex As Exception
            ' The message names the failing page through Me.Text; ConfigList is left partly
            ' updated.
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the captions of the value editors for the current Language; any value other than the
    ''' two Chinese ones gets English. The other captions are the designer's.
    ''' </summary>
    Private Sub Linguister()
        ' These captions label the editors that feed registers 17 and 115 in WriteValue.
        If Language = _Language.Chinese Then
            EditConfig_1.CName = "允许放电容量"
            EditConfig_2.CName = "允许充电负载功率"
        ElseIf Language = _Language.TChinese Then
            EditConfig_1.CName = "允許放電容量"
            EditConfig_2.CName = "允許充電負載功率"
        Else
            EditConfig_1.CName = "Allowed Discharge Capacity"
            EditConfig_2.CName = "Allowed Charging Load Power"
        End If
    End Sub
End Class
