' Edits inverter options stored in BigConfig_PVGenAC.ConfigList, mapping each control to a fixed
' list index. Load fills the combo boxes, applies the language texts, then copies the stored
' values into the controls. When the form is enabled again, ReadValueFlag picks the direction of
' the copy, and closing always writes back. ReadValue and WriteValue use the same index map, so a
' change to one must be made in the other.
Imports NorleNix
Public Class Frm_PV_Options

    ''' <summary>
    ''' Acts only when the form becomes enabled. A true flag reloads the stored values into the
    ''' controls, and a false flag commits the controls to the config list.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Commits the current control values on close, so edits are kept even if the form is never
    ''' re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' The items must be added before ReadValue sets SelectedIndex. An empty combo box would reject
    ''' the index, and the catch would then show the error message.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddComboItem(ComboBox0, NBQType_C, NBQType_TW, NBQType_E)
        AddComboItem(ComboBox1, NBQZLTD_C, NBQZLTD_TW, NBQZLTD_E)
        AddComboItem(ComboBox2, Action_C, Action_TW, Action_E)
        AddComboItem(ComboBox3, NBQPort_C, NBQPort_C, NBQPort_C)
        Linguister()
        ReadValue()
    End Sub

    ''' <summary>
    ''' A single Try covers every assignment. One bad stored value stops the rest, so controls after
    ''' it keep their old contents.
    ''' </summary>
    Private Sub ReadValue()
        Try
            ComboBox0.SelectedIndex = BigConfig_PVGenAC.ConfigList(0).IndataValue
            ' The stored channel count is one-based. For example, a stored 2 selects item 1.
            ComboBox1.SelectedIndex = BigConfig_PVGenAC.ConfigList(4).IndataValue - 1
            ComboBox2.SelectedIndex = BigConfig_PVGenAC.ConfigList(3).IndataValue
            ' Setting this index raises ComboBox3_SelectedIndexChanged when the value changes,
            ' which enables the controls for the chosen port.
            ComboBox3.SelectedIndex = BigConfig_PVGenAC.ConfigList(61).IndataValue
            EditConfig_1.CValue = BigConfig_PVGenAC.ConfigList(1).IndataValue
            EditConfig_2.CValue = BigConfig_PVGenAC.ConfigList(2).IndataValue
            EditConfig_3.CValue = BigConfig_PVGenAC.ConfigList(66).IndataValue
            ' Only a stored 1 checks the box, and any other value leaves it unchecked.
            CheckBox1.Checked = IIf(BigConfig_PVGenAC.ConfigList(59).IndataValue = 1, True, False)
            CheckBox2.Checked = IIf(BigConfig_PVGenAC.ConfigList(60).IndataValue = 1, True, False)

            ' The four IP octets are kept in consecutive entries 62 to 65.
            IpAddr1.Addr1 = BigConfig_PVGenAC.ConfigList(62).IndataValue
            IpAddr1.Addr2 = BigConfig_PVGenAC.ConfigList(63).IndataValue
            IpAddr1.Addr3 = BigConfig_PVGenAC.ConfigList(64).IndataValue
            IpAddr1.Addr4 = BigConfig_PVGenAC.ConfigList(65).IndataValue
        Catch ex As Exception
            MsgBox(Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue, using the same indices and the reverse conversions.
    ''' </summary>
    Private Sub WriteValue()
        Try
            BigConfig_PVGenAC.ConfigList(0).IndataValue = ComboBox0.SelectedIndex                   '逆变器型号
            ' Adds one to undo the offset used in ReadValue. With no selection (-1), this stores
            ' 0.
            BigConfig_PVGenAC.ConfigList(4).IndataValue = ComboBox1.SelectedIndex + 1               '逆变器直流通道
            BigConfig_PVGenAC.ConfigList(3).IndataValue = ComboBox2.SelectedIndex                   '逆变器通信失败动作
            BigConfig_PVGenAC.ConfigList(61).IndataValue = ComboBox3.SelectedIndex                  '逆变器通信口选择 0-RS485 1-TCP/IP
            BigConfig_PVGenAC.ConfigList(1).IndataValue = EditConfig_1.CValue                       '逆变器通信地址
            BigConfig_PVGenAC.ConfigList(2).IndataValue = EditConfig_2.CValue                       '逆变器通信失败延时
            BigConfig_PVGenAC.ConfigList(66).IndataValue = EditConfig_3.CValue                      '逆变器TCP/IP端口号
            BigConfig_PVGenAC.ConfigList(59).IndataValue = IIf(CheckBox1.Checked, 1, 0)            '缺相检测 0-否 1-是
            BigConfig_PVGenAC.ConfigList(60).IndataValue = IIf(CheckBox2.Checked, 1, 0)            '逆相序检测 0-否 1-是

            BigConfig_PVGenAC.ConfigList(62).IndataValue = IpAddr1.Addr1                       '逆变器IPaddr1
            BigConfig_PVGenAC.ConfigList(63).IndataValue = IpAddr1.Addr2                       '逆变器IPaddr2
            BigConfig_PVGenAC.ConfigList(64).IndataValue = IpAddr1.Addr3                       '逆变器IPaddr3
            BigConfig_PVGenAC.ConfigList(65).IndataValue = IpAddr1.Addr4                       '逆变器IPaddr4

        Catch ex As Exception
            MsgBox(Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Any language other than the two Chinese variants falls through to the English texts.
    ''' </summary>
    Public Sub Linguister()
        If Common.Language = Common._Language.Chinese Then
            GroupBox6.Text = "PV选项"
            Label0.Text = "逆变器型号"
            Label1.Text = "逆变器直流通道"
            Label2.Text = "逆变器通信失败动作"
            Label3.Text = "逆变器通信口选择"
            Label5.Text = "IP地址"
            EditConfig_1.CName = "逆变器通信地址"
            EditConfig_2.CName = "逆变器通信失败延时"
            EditConfig_3.CName = "逆变器TCP/IP端口号"
            CheckBox1.Text = "缺相检测"
            CheckBox2.Text = "逆相序检测"
        ElseIf Common.Language = Common._Language.TraditionalChinese Then
            GroupBox6.Text = "PV發電交流(逆變器)"
            Label0.Text = "逆變器型號"
            Label1.Text = "逆變器直流通道"
            Label2.Text = "逆變器通信失敗動作"
            Label3.Text = "逆變器通訊口選擇"
            Label5.Text = "IP地址"
            EditConfig_1.CName = "逆變器通信地址"
            EditConfig_2.CName = "逆變器通信失敗延時"
            EditConfig_3.CName = "逆變器TCP/IP端口號"
            CheckBox1.Text = "缺相檢測"
            CheckBox2.Text = "逆相序檢測"
        Else
            GroupBox6.Text = "PV Options"
            Label0.Text = "Inverter Type"
            Label1.Text = "Inverter DC Chance"
            Label2.Text = "Inverter COM Fail Act"
            Label3.Text = "inverter COM Port"
            Label5.Text = "inverter IP Address"
            EditConfig_1.CName = "Inverter COM Address"
            EditConfig_2.CName = "Inver.COM Fail Delay"
            EditConfig_3.CName = "Inverter TCP/IP Port"
            CheckBox1.Text = "Loss Of Phase"
            CheckBox2.Text = "Reverse Phase"
        End If
    End Sub

    ''' <summary>
    ''' Index 1 shows the IP address and port and disables the communication address. Any other
    ''' index, including no selection, gives the reverse layout.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 1 Then
            Label5.Enabled = True
            EditConfig_3.Enabled = True
            IpAddr1.Enabled = True
            EditConfig_1.Enabled = False
        Else
            Label5.Enabled = False
            EditConfig_3.Enabled = False
            IpAddr1.Enabled = False
            EditConfig_1.Enabled = True
        End If
    End Sub
End Class
