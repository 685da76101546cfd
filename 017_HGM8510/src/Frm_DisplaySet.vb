' Binds the display-module settings held in BigConfig_DisplaySet.ConfigList to the controls on
' this form. ReadValue copies the stored entries into the controls, and WriteValue copies them
' back using the same index-to-control mapping. Each 16-bit entry for an IP or MAC field holds two
' bytes. On load the form fills the combo lists, applies the language text and then reads.
' Enabling the form reads or writes depending on Define_8510.ReadValueFlag, and closing writes.
' Two checkboxes gate their panels, and the MAC boxes accept hex and show a decimal copy.
Imports System.Windows.Forms
Imports NorleNix

Public Class Frm_DisplaySet

    '========================================================================================
    Const charSet As String = "0123456789"
    '========================================================================================
    Private Sub Frm_Module_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Only the change to enabled does anything. ReadValueFlag picks the direction: True pulls
        ' ConfigList into the controls, and False pushes the controls into ConfigList.
        If Me.Enabled = True Then
            If Define_8510.ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    Private Sub Frm_Moudle_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Writing on close keeps any edits made since the last enable in ConfigList.
        WriteValue()
    End Sub
    Private Sub Frm_Moudle_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The lists must be filled before ReadValue runs, because ReadValue assigns SelectedIndex.
        ' An index past the end throws and goes to ReadValue's Catch.
        AddComboItem(ComboBox4, SDModule_C, SDModule_TW, SDModule_E)
        AddComboItem(ComboBox3, Language_C, Language_TW, Language_E)

        ' Entry 5 stores the list position, not the rate, so 0 means 2400 and 3 means 19200.
        ' Reordering these lines changes the meaning of stored values.
        ComboBox1.Items.Add("2400")
        ComboBox1.Items.Add("4800")
        ComboBox1.Items.Add("9600")
        ComboBox1.Items.Add("19200")

        ' Entry 6 is also a position: index 0 shows 2 and index 1 shows 1.
        ComboBox2.Items.Add(2)
        ComboBox2.Items.Add(1)

        AddComboItem(ComboBox3, OutputType_C, OutputType_TW, OutputType_E)
        AddComboItem(ComboBox4, Output_10_C, Output_10_TW, Output_10_E)

        Linguister() '语言
        ReadValue()  '数值
    End Sub

    Private Sub ReadValue()
        ' An exception stops the remaining assignments, while the earlier ones stay applied. The
        ' user then sees a message box titled with the form's text.
        Try
            EditConfig_1.CValue = BigConfig_DisplaySet.ConfigList(0).IndataValue
            EditConfig_2.CValue = BigConfig_DisplaySet.ConfigList(3).IndataValue
            EditConfig_3.CValue = BigConfig_DisplaySet.ConfigList(4).IndataValue
            ' The stored value is used directly as the index, so a value outside the list range
            ' throws.
            ComboBox1.SelectedIndex = BigConfig_DisplaySet.ConfigList(5).IndataValue
            ComboBox2.SelectedIndex = BigConfig_DisplaySet.ConfigList(6).IndataValue

            ' The box is checked only when the entry is exactly 1, and any other value leaves it
            ' unchecked.
            CheckBox1.Checked = IIf(BigConfig_DisplaySet.ConfigList(23).IndataValue = 1, True, False)
            EditConfig_4.CValue = BigConfig_DisplaySet.ConfigList(24).IndataValue

            CheckBox2.Checked = IIf(BigConfig_DisplaySet.ConfigList(7).IndataValue = 1, True, False)
            ' Each address spans two entries, with the low byte as the first octet and the high
            ' byte as the second. For example, entry 8 = 43200 (&HA8C0) gives Addr1 = 192 and
            ' Addr2 = 168.
            IpAddr1.Addr1 = CUInt(BigConfig_DisplaySet.ConfigList(8).IndataValue) And 255
            IpAddr1.Addr2 = CUInt(BigConfig_DisplaySet.ConfigList(8).IndataValue) >> 8
            IpAddr1.Addr3 = CUInt(BigConfig_DisplaySet.ConfigList(9).IndataValue) And 255
            IpAddr1.Addr4 = CUInt(BigConfig_DisplaySet.ConfigList(9).IndataValue) >> 8

            ' IpAddr2 uses entries 12 and 13 while IpAddr3 uses 10 and 11. WriteValue uses the
            ' same pairing, so the values round-trip.
            IpAddr2.Addr1 = CUInt(BigConfig_DisplaySet.ConfigList(12).IndataValue) And 255
            IpAddr2.Addr2 = CUInt(BigConfig_DisplaySet.ConfigList(12).IndataValue) >> 8
            IpAddr2.Addr3 = CUInt(BigConfig_DisplaySet.ConfigList(13).IndataValue) And 255
            IpAddr2.Addr4 = CUInt(BigConfig_DisplaySet.ConfigList(13).IndataValue) >> 8

            IpAddr3.Addr1 = CUInt(BigConfig_DisplaySet.ConfigList(10).IndataValue) And 255
            IpAddr3.Addr2 = CUInt(BigConfig_DisplaySet.ConfigList(10).IndataValue) >> 8
            IpAddr3.Addr3 = CUInt(BigConfig_DisplaySet.ConfigList(11).IndataValue) And 255
            IpAddr3.Addr4 = CUInt(BigConfig_DisplaySet.ConfigList(11).IndataValue) >> 8

            IpAddr4.Addr1 = CUInt(BigConfig_DisplaySet.ConfigList(14).IndataValue) And 255
            IpAddr4.Addr2 = CUInt(BigConfig_DisplaySet.ConfigList(14).IndataValue) >> 8
            IpAddr4.Addr3 = CUInt(BigConfig_DisplaySet.ConfigList(15).IndataValue) And 255
            IpAddr4.Addr4 = CUInt(BigConfig_DisplaySet.ConfigList(15).IndataValue) >> 8

            ' Each MAC byte becomes two-digit hex. For example, 10 gives "A", then "00A", and
            ' Right keeps "0A".
            MAC1.Text = Microsoft.VisualBasic.Right("00" & Hex(CUInt(BigConfig_DisplaySet.ConfigList(16).IndataValue) And 255), 2)
            MAC2.Text = Microsoft.VisualBasic.Right("00" & Hex(CUInt(BigConfig_DisplaySet.ConfigList(16).IndataValue) >> 8), 2)
            MAC3.Text = Microsoft.VisualBasic.Right("00" & Hex(CUInt(BigConfig_DisplaySet.ConfigList(17).IndataValue) And 255), 2)
            MAC4.Text = Microsoft.VisualBasic.Right("00" & Hex(CUInt(BigConfig_DisplaySet.ConfigList(17).IndataValue) >> 8), 2)
            MAC5.Text = Microsoft.VisualBasic.Right("00" & Hex(CUInt(BigConfig_DisplaySet.ConfigList(18).IndataValue) And 255), 2)
            MAC6.Text = Microsoft.VisualBasic.Right("00" & Hex(CUInt(BigConfig_DisplaySet.ConfigList(18).IndataValue) >> 8), 2)

            ComboBox3.SelectedIndex = BigConfig_DisplaySet.ConfigList(19).IndataValue
            ComboBox4.SelectedIndex = BigConfig_DisplaySet.ConfigList(20).IndataValue
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", vbOKOnly + vbInformation, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' This is the inverse of ReadValue, writing each control back to the same ConfigList
            ' index it was read from.
            BigConfig_DisplaySet.ConfigList(0).IndataValue = EditConfig_1.CValue
            BigConfig_DisplaySet.ConfigList(3).IndataValue = EditConfig_2.CValue
            BigConfig_DisplaySet.ConfigList(4).IndataValue = EditConfig_3.CValue
            ' With no selection, SelectedIndex is -1 and that value is stored as is.
            BigConfig_DisplaySet.ConfigList(5).IndataValue = ComboBox1.SelectedIndex
            BigConfig_DisplaySet.ConfigList(6).IndataValue = ComboBox2.SelectedIndex

            BigConfig_DisplaySet.ConfigList(23).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            BigConfig_DisplaySet.ConfigList(24).IndataValue = EditConfig_4.CValue

            BigConfig_DisplaySet.ConfigList(7).IndataValue = IIf(CheckBox2.Checked = True, 1, 0)
            ' Packing is the reverse of the unpacking in ReadValue: Addr2*256 + Addr1. For
            ' example, 192 and 168 give 168*256 + 192 = 43200.
            BigConfig_DisplaySet.ConfigList(8).IndataValue = IpAddr1.Addr2 * 256 + IpAddr1.Addr1
            BigConfig_DisplaySet.ConfigList(9).IndataValue = IpAddr1.Addr4 * 256 + IpAddr1.Addr3
            BigConfig_DisplaySet.ConfigList(12).IndataValue = IpAddr2.Addr2 * 256 + IpAddr2.Addr1
            BigConfig_DisplaySet.ConfigList(13).IndataValue = IpAddr2.Addr4 * 256 + IpAddr2.Addr3
            BigConfig_DisplaySet.ConfigList(10).IndataValue = IpAddr3.Addr2 * 256 + IpAddr3.Addr1
            BigConfig_DisplaySet.ConfigList(11).IndataValue = IpAddr3.Addr4 * 256 + IpAddr3.Addr3
            BigConfig_DisplaySet.ConfigList(14).IndataValue = IpAddr4.Addr2 * 256 + IpAddr4.Addr1
            BigConfig_DisplaySet.ConfigList(15).IndataValue = IpAddr4.Addr4 * 256 + IpAddr4.Addr3
            ' The "&H0" prefix makes CLng parse the text as hex and turns an empty box into 0. For
            ' example, MAC1 "0A" and MAC2 "1B" give (27 << 8) + 10 = 6922.
            BigConfig_DisplaySet.ConfigList(16).IndataValue = (CLng("&H0" & MAC2.Text) << 8) + CLng("&H0" & MAC1.Text)
            BigConfig_DisplaySet.ConfigList(17).IndataValue = (CLng("&H0" & MAC4.Text) << 8) + CLng("&H0" & MAC3.Text)
            BigConfig_DisplaySet.ConfigList(18).IndataValue = (CLng("&H0" & MAC6.Text) << 8) + CLng("&H0" & MAC5.Text)

            BigConfig_DisplaySet.ConfigList(19).IndataValue = ComboBox3.SelectedIndex
            BigConfig_DisplaySet.ConfigList(20).IndataValue = ComboBox4.SelectedIndex
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", vbOKOnly + vbInformation, "提示")
        End Try
    End Sub

    '============================================================================================================
    Public Sub Linguister() '语言 

        ' Sets the captions from Common.Language. Any value other than the two Chinese options
        ' falls through to English.
        If Common.Language = Common._Language.固定值_C Then
            Me.GroupBox6.Text = "显示模块设置"
            EditConfig_1.CName = "模块地址"
            EditConfig_2.CName = "背光时间"
            EditConfig_3.CName = "亮度"
            Label5.Text = "波特率"
            Label6.Text = "停止位"
            EditConfig_4.CName = "开机界面延时"
            Me.CheckBox1.Text = "开机界面使能"
            Me.Button1.Text = "设置开机界面图片"
            ' The button width is set in each branch because the English caption needs 200 instead
            ' of 142.
            Me.Button1.Width = 142
            Me.CheckBox2.Text = "网络设置"
            Label12.Text = "IP地址"
            Label11.Text = "默认网关"
            Label10.Text = "MAC地址"
            Label9.Text = "子网掩码"
            Label8.Text = "DNS地址"
            Me.GroupBox3.Text = "输出口"
        ElseIf Common.Language = Common._Language.固定值_TW Then
            Me.GroupBox6.Text = "顯示模塊設置"
            EditConfig_1.CName = "模塊地址"
            EditConfig_2.CName = "背光時間"
            EditConfig_3.CName = "亮度"
            Label5.Text = "波特率"
            Label6.Text = "停止位"
            EditConfig_4.CName = "開機界面延時"
            Me.CheckBox1.Text = "開機界面使能"
            Me.Button1.Text = "設置開機界面圖片"
            Me.Button1.Width = 142
            Me.CheckBox2.Text = "網絡設置"
            Label12.Text = "IP地址"
            Label11.Text = "默認網關"
            Label10.Text = "MAC地址"
            Label9.Text = "子網掩碼"
            Label8.Text = "DNS地址"
            Me.GroupBox3.Text = "輸出口"
        Else
            Me.GroupBox6.Text = "Display"
            EditConfig_1.CName = "Module Address"
            EditConfig_2.CName = "Backlight Time"
            EditConfig_3.CName = "Brightness"
            Label5.Text = "Baud Rate"
            Label6.Text = "Stop Bit"
            EditConfig_4.CName = "Delay"
            CheckBox1.Text = "Start Interface Enable"
            Button1.Text = "Set Start Interface Picture"
            Button1.Width = 200
            CheckBox2.Text = "Network"
            Label12.Text = "IP Address"
            Label11.Text = "GateWay"
            Label10.Text = "MAC Address"
            Label9.Text = "Subnet Mask"
            Label8.Text = "DNS Address"
            Me.GroupBox3.Text = "Output"
        End If
    End Sub
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' And binds tighter than Or, so a key is rejected when it is neither a digit nor
        ' backspace. The % and ' tests are separate Or terms.
        If charSet.IndexOf(e.KeyChar) = -1 And e.KeyChar <> vbBack Or e.KeyChar = "%"c Or e.KeyChar = "'"c Then
            e.Handled = True
        End If
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' The network panel is usable only while CheckBox2 is checked.
        Panel2.Enabled = CheckBox2.Checked
    End Sub
    Private Sub MAC1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MAC6.KeyPress, MAC5.KeyPress, MAC4.KeyPress, MAC3.KeyPress, MAC2.KeyPress, MAC1.KeyPress
        ' Backspace (code 8) passes through so the user can delete characters.
        If Asc(e.KeyChar) = 8 Then Exit Sub
        ' Accepts 0-9, a-f and A-F. Any other key is replaced by "0" rather than dropped, so the
        ' box still gets a character.
        If (Asc(e.KeyChar) >= 48 And Asc(e.KeyChar) <= 57) Or (Asc(e.KeyChar) >= 97 And Asc(e.KeyChar) <= 102) Or (Asc(e.KeyChar) >= 65 And Asc(e.KeyChar) <= 70) Then
        Else
            e.KeyChar = "0"
        End If
    End Sub
    Private Sub MAC1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAC1.TextChanged
        ' Mirrors the hex box as decimal, so "FF" shows 255 and an empty box shows 0 because of
        ' the "&H0" prefix.
        MAC1D.Text = CStr(CLng("&H0" & MAC1.Text))
    End Sub
    Private Sub MAC2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAC2.TextChanged
        MAC2D.Text = CStr(CLng("&H0" & MAC2.Text))
    End Sub
    Private Sub MAC3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAC3.TextChanged
        MAC3D.Text = CStr(CLng("&H0" & MAC3.Text))
    End Sub
    Private Sub MAC4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAC4.TextChanged
        MAC4D.Text = CStr(CLng("&H0" & MAC4.Text))
    End Sub
    Private Sub MAC5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAC5.TextChanged
        MAC5D.Text = CStr(CLng("&H0" & MAC5.Text))
    End Sub
    Private Sub MAC6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MAC6.TextChanged
        MAC6D.Text = CStr(CLng("&H0" & MAC6.Text))
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' warnFrmShow stays True only while the modal picture dialog is open. ShowDialog blocks
        ' until the dialog closes, and the flag is then reset.
        Common.warnFrmShow = True
        Frm_DownLoadPic.ShowDialog()
        Common.warnFrmShow = False
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The start-interface group is usable only while CheckBox1 is checked.
        Me.GroupBox5.Enabled = Me.CheckBox1.Checked
    End Sub

    '============================================================================================================
End Class
