' Edits the expansion AIN24 settings held in two shared config tables, BigConfig_EXPAIN24_1 and
' BigConfig_EXPAIN24_2, by copying their IndataValue entries into checkboxes, combo boxes and
' EditConfig fields and back. Load sets the captions, builds the channel checkbox array and fills
' the combos, then calls ReadValue to pull values in. WriteValue pushes control values back to the
' tables when the form closes. When the form is re-enabled, Define_8510.ReadValueFlag picks which
' of the two directions runs. ReadValue and WriteValue must keep the same control-to-index
' pairing, or a round trip moves values between entries.
Imports NorleNix

Public Class Frm_AIN24_1_Basic
    ''' <summary>
    ''' The array position is the bit number in BigConfig_EXPAIN24_1.ConfigList(2). chks(0) is
    ''' CheckBox3 and maps to bit 0, and chks(13) is CheckBox16 and maps to bit 13. The array is
    ''' filled only in Load.
    ''' </summary>
    Private chks() As CheckBox

    ''' <summary>
    ''' Runs only when the form becomes enabled, not when it is disabled. A set ReadValueFlag
    ''' refreshes the controls from the tables. Otherwise the current control values are committed
    ''' to the tables.
    ''' </summary>
    Private Sub Frm_AIN24_1_Basic_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If (Define_8510.ReadValueFlag) Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing always commits the controls, so any edits reach the tables even if the form was
    ''' never re-enabled.
    ''' </summary>
    Private Sub Frm_AIN24_1_Basic_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        WriteValue()
    End Sub

    Private Sub Frm_AIN24_1_Basic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Linguister()

        ' The order here fixes the bit mapping used by both loops. Reordering these controls would
        ' swap which channel each bit enables.
        chks = New CheckBox() {CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7, CheckBox8, CheckBox9, CheckBox10, CheckBox11, CheckBox12, CheckBox13, CheckBox14, CheckBox15, CheckBox16}

        ' The combos must be filled before ReadValue assigns SelectedIndex. A WinForms ComboBox
        ' throws when the index is past its last item.
        AddComboItem(ComboBox1, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox4, Action_C, Action_TW, Action_E)

        ReadValue()
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when ReadValue changes Checked in code, so the panel's enabled
    ''' state follows the loaded value.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        '缸温报警设置
        Panel_0.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Each enable flag is stored as 1 for checked. Any other stored value, such as 2, reads as
    ''' unchecked, and a later WriteValue stores it back as 0.
    ''' </summary>
    Private Sub ReadValue()
        CheckBox1.Checked = IIf(BigConfig_EXPAIN24_1.ConfigList(0).IndataValue = 1, True, False)
        ' The stored number is used directly as the list position. A value of -1 clears the
        ' selection.
        ComboBox1.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(1).IndataValue

        CheckBox2.Checked = IIf(BigConfig_EXPAIN24_1.ConfigList(3).IndataValue = 1, True, False)
        ' The action for this block sits at index 7, after the three value entries at 4 to 6, even
        ' though its enable flag is at index 3.
        ComboBox2.SelectedIndex = BigConfig_EXPAIN24_1.ConfigList(7).IndataValue
        EditConfig_6.CValue = BigConfig_EXPAIN24_1.ConfigList(4).IndataValue
        EditConfig_15.CValue = BigConfig_EXPAIN24_1.ConfigList(5).IndataValue
        EditConfig_5.CValue = BigConfig_EXPAIN24_1.ConfigList(6).IndataValue

        ' The exhaust block in the second table uses the same layout as the block above: the
        ' enable flag is at 498, the three values at 499 to 501, and the action at 502. The next
        ' block repeats the layout at 503 to 507.
        CheckBox17.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(498).IndataValue = 1, True, False)
        ComboBox3.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(502).IndataValue
        EditConfig_3.CValue = BigConfig_EXPAIN24_2.ConfigList(499).IndataValue
        EditConfig_1.CValue = BigConfig_EXPAIN24_2.ConfigList(500).IndataValue
        EditConfig_2.CValue = BigConfig_EXPAIN24_2.ConfigList(501).IndataValue

        CheckBox18.Checked = IIf(BigConfig_EXPAIN24_2.ConfigList(503).IndataValue = 1, True, False)
        ComboBox4.SelectedIndex = BigConfig_EXPAIN24_2.ConfigList(507).IndataValue
        EditConfig_8.CValue = BigConfig_EXPAIN24_2.ConfigList(504).IndataValue
        EditConfig_4.CValue = BigConfig_EXPAIN24_2.ConfigList(505).IndataValue
        EditConfig_7.CValue = BigConfig_EXPAIN24_2.ConfigList(506).IndataValue

        Dim i As Byte

        For i = 0 To 13
            ' Shifts the channel word right by i and tests the low bit. The And &HF keeps the
            ' shift within 0 to 15. For example, a stored value of 5 (binary 101) checks CheckBox3
            ' and CheckBox5 and unchecks the other twelve.
            If (((BigConfig_EXPAIN24_1.ConfigList(2).IndataValue >> (i And &HF)) And &H1) = 1) Then
                chks(i).Checked = True
            Else
                chks(i).Checked = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue entry for entry, in the opposite direction.
    ''' </summary>
    Private Sub WriteValue()
        BigConfig_EXPAIN24_1.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
        BigConfig_EXPAIN24_1.ConfigList(1).IndataValue = ComboBox1.SelectedIndex

        BigConfig_EXPAIN24_1.ConfigList(3).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
        BigConfig_EXPAIN24_1.ConfigList(7).IndataValue = ComboBox2.SelectedIndex
        BigConfig_EXPAIN24_1.ConfigList(4).IndataValue = EditConfig_6.CValue
        BigConfig_EXPAIN24_1.ConfigList(5).IndataValue = EditConfig_15.CValue
        BigConfig_EXPAIN24_1.ConfigList(6).IndataValue = EditConfig_5.CValue

        BigConfig_EXPAIN24_2.ConfigList(498).IndataValue = IIf(CheckBox17.Checked = True, 1, 0)
        BigConfig_EXPAIN24_2.ConfigList(502).IndataValue = ComboBox3.SelectedIndex
        BigConfig_EXPAIN24_2.ConfigList(499).IndataValue = EditConfig_3.CValue
        BigConfig_EXPAIN24_2.ConfigList(500).IndataValue = EditConfig_1.CValue
        BigConfig_EXPAIN24_2.ConfigList(501).IndataValue = EditConfig_2.CValue

        BigConfig_EXPAIN24_2.ConfigList(503).IndataValue = IIf(CheckBox18.Checked = True, 1, 0)
        BigConfig_EXPAIN24_2.ConfigList(507).IndataValue = ComboBox4.SelectedIndex
        BigConfig_EXPAIN24_2.ConfigList(504).IndataValue = EditConfig_8.CValue
        BigConfig_EXPAIN24_2.ConfigList(505).IndataValue = EditConfig_4.CValue
        BigConfig_EXPAIN24_2.ConfigList(506).IndataValue = EditConfig_7.CValue


        Dim i As Byte

        For i = 0 To 13
            ' The current word is passed in and the result stored back on every pass, so each bit
            ' update builds on the previous one. Only bit positions 0 to 13 are passed to BitSet.
            BigConfig_EXPAIN24_1.ConfigList(2).IndataValue = SharedFun.BitSet(chks(i).Checked, BigConfig_EXPAIN24_1.ConfigList(2).IndataValue, i)
        Next
    End Sub

    ''' <summary>
    ''' The Chinese notes above list the meaning of the first three entries in BigConfig_EXPAIN24_1:
    ''' programmable input enabled (0), communication failure action (1), and supported type (2).
    ''' Checking this box enables Panel3.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        '扩展AIN24_1
        '0  可编程开关量输入有效
        '1  通信失败动作
        '2  支持类型
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    ''' <summary>
    ''' CheckBox17 controls Panel2, which holds the exhaust temperature alarm fields.
    ''' </summary>
    Private Sub CheckBox17_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox17.CheckedChanged
        '排温报警设置
        Panel2.Enabled = CheckBox17.Checked
    End Sub

    ''' <summary>
    ''' CheckBox18 controls Panel4, which holds the cylinder temperature difference alarm fields.
    ''' </summary>
    Private Sub CheckBox18_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        '缸温差大设置
        Panel4.Enabled = CheckBox18.Checked
    End Sub
    ''' <summary>
    ''' Sets every caption from Common.Language. There is one branch for simplified Chinese and one
    ''' for traditional Chinese, and any other language falls through to English. In each block the
    ''' three EditConfig fields are labelled set value, return value and delay value.
    ''' </summary>
    Public Sub Linguister()
        If (Common.Language = Common._Language.Language_CN) Then
            CheckBox1.Text = "扩展AIN24 1"
            Label1.Text = "通信失败动作"
            CheckBox2.Text = "缸温报警设置"
            Label3.Text = "动作"
            EditConfig_6.CName = "设置值"
            EditConfig_15.CName = "返回值"
            EditConfig_5.CName = "延时值"
            CheckBox17.Text = "排温报警设置"
            Label2.Text = "动作"
            EditConfig_3.CName = "设置值"
            EditConfig_1.CName = "返回值"
            EditConfig_2.CName = "延时值"
            CheckBox18.Text = "缸温差大报警"
            Label4.Text = "动作"
            EditConfig_8.CName = "设置值"
            EditConfig_4.CName = "返回值"
            EditConfig_7.CName = "延时值"

            GroupBox3.Text = "K分度通道设置"
            CheckBox3.Text = "缸温1"
            CheckBox4.Text = "缸温2"
            CheckBox5.Text = "缸温3"
            CheckBox6.Text = "缸温4"
            CheckBox7.Text = "缸温5"
            CheckBox8.Text = "缸温6"
            CheckBox9.Text = "缸温7"
            CheckBox10.Text = "缸温8"
            CheckBox11.Text = "缸温9"
            CheckBox12.Text = "缸温10"
            CheckBox13.Text = "缸温11"
            CheckBox14.Text = "缸温12"
            CheckBox15.Text = "排气口温度1"
            CheckBox16.Text = "排气口温度2"
        ElseIf (Common.Language = Common._Language.Language_TW) Then
            CheckBox1.Text = "擴展AIN24 1"
            Label1.Text = "通信失敗動作"
            CheckBox2.Text = "缸溫報警設置"
            Label3.Text = "動作"
            EditConfig_6.CName = "設置值"
            EditConfig_15.CName = "返回值"
            EditConfig_5.CName = "延時值"
            CheckBox17.Text = "排溫報警設置"
            Label2.Text = "動作"
            EditConfig_3.CName = "設置值"
            EditConfig_1.CName = "返回值"
            EditConfig_2.CName = "延時值"
            CheckBox18.Text = "缸溫差大報警"
            Label4.Text = "動作"
            EditConfig_8.CName = "設置值"
            EditConfig_4.CName = "返回值"
            EditConfig_7.CName = "延時值"

            GroupBox3.Text = "K分度通道設置"
            CheckBox3.Text = "缸溫1"
            CheckBox4.Text = "缸溫2"
            CheckBox5.Text = "缸溫3"
            CheckBox6.Text = "缸溫4"
            CheckBox7.Text = "缸溫5"
            CheckBox8.Text = "缸溫6"
            CheckBox9.Text = "缸溫7"
            CheckBox10.Text = "缸溫8"
            CheckBox11.Text = "缸溫9"
            CheckBox12.Text = "缸溫10"
            CheckBox13.Text = "缸溫11"
            CheckBox14.Text = "缸溫12"
            CheckBox15.Text = "排氣口溫度1"
            CheckBox16.Text = "排氣口溫度2"
        Else
            CheckBox1.Text = "Expansion AIN24 1"
            Label1.Text = "Com Fail"
            CheckBox2.Text = "Cyl Temp Alarm"
            Label3.Text = "Action"
            EditConfig_6.CName = "SetVal"
            EditConfig_15.CName = "Return"
            EditConfig_5.CName = "Delay"
            CheckBox17.Text = "Exhaust Alarm"
            Label2.Text = "Action"
            EditConfig_3.CName = "SetVal"
            EditConfig_1.CName = "Return"
            EditConfig_2.CName = "Delay"
            CheckBox18.Text = "Cyl Temp Diff"
            Label4.Text = "Action"
            EditConfig_8.CName = "SetVal"
            EditConfig_4.CName = "Return"
            EditConfig_7.CName = "Delay"

            GroupBox3.Text = "K Channel"
            CheckBox3.Text = "Cylinder Temperature 1"
            CheckBox4.Text = "Cylinder Temperature 2"
            CheckBox5.Text = "Cylinder Temperature 3"
            CheckBox6.Text = "Cylinder Temperature 4"
            CheckBox7.Text = "Cylinder Temperature 5"
            CheckBox8.Text = "Cylinder Temperature 6"
            CheckBox9.Text = "Cylinder Temperature 7"
            CheckBox10.Text = "Cylinder Temperature 8"
            CheckBox11.Text = "Cylinder Temperature 9"
            CheckBox12.Text = "Cylinder Temperature 10"
            CheckBox13.Text = "Cylinder Temperature 11"
            CheckBox14.Text = "Cylinder Temperature 12"
            CheckBox15.Text = "Exhaust Temperature 1"
            CheckBox16.Text = "Exhaust Temperature 2"

        End If
    End Sub

End Class
