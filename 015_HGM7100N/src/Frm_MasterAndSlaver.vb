' A dialog that edits master/standby cycling settings kept in shared config lists. It covers the
' cycle-enable flag, master/standby choice, port index and two run-time values in BigConfig_4500
' entries 0–4, and a four-part server IP in BigConfig_4600 entries 26–29. Loading sets the labels
' for the current language, fills both combo boxes, then copies config into the controls, and
' closing copies the controls back. When the form is re-enabled, the shared ReadValueFlag picks
' reload or save.
Imports System.Windows.Forms
Imports System.Windows.Forms.Screen
Imports System.Drawing.Font
Imports System.IO.Ports
Imports NorleNix.Common

Public Class Frm_MasterAndSlaver

    Private Sub Frm_Maintenance_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then
            ' True reloads the controls from config, and false saves them. Disabling the form does
            ' neither.
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

    Private Sub Frm_Maintenance_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call WriteValue()
    End Sub

    Private Sub Frm_Maintenance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Linguister()
        Call AddComboItem(ComboBox1, Master_Obey_C, Master_Obey_TW, Master_Obey_E)
        Call AddComboItem(ComboBox2, Com_Select_C, Com_Select_C, Com_Select_C)
        ' This must follow AddComboItem, because setting SelectedIndex on an empty combo box
        ' throws.
        Call ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' A stored 1 checks the box, and any other value unchecks it.
            CheckBox1.Checked = IIf(BigConfig_4500.ConfigList(0).IndataValue = 1, True, False)
            ' The stored value is used directly as the item index. An out-of-range value throws,
            ' the controls after it stay unread, and the message box shows.
            ComboBox1.SelectedIndex = BigConfig_4500.ConfigList(1).IndataValue
            ComboBox2.SelectedIndex = BigConfig_4500.ConfigList(4).IndataValue '加入循环端口

            EditConfig_1.CValue = BigConfig_4500.ConfigList(2).IndataValue
            EditConfig_2.CValue = BigConfig_4500.ConfigList(3).IndataValue

            IpAddr5.Addr1 = BigConfig_4600.ConfigList(26).IndataValue
            IpAddr5.Addr2 = BigConfig_4600.ConfigList(27).IndataValue
            IpAddr5.Addr3 = BigConfig_4600.ConfigList(28).IndataValue
            IpAddr5.Addr4 = BigConfig_4600.ConfigList(29).IndataValue

            ' This is called directly because assigning an unchanged Checked value raises no
            ' CheckedChanged, which would leave Panel2 out of sync.
            CheckBox1_CheckedChanged(New Object(), New System.EventArgs())
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            BigConfig_4500.ConfigList(0).IndataValue = IIf(CheckBox1.Checked = True, 1, 0)
            ' If nothing is selected, -1 is stored.
            BigConfig_4500.ConfigList(1).IndataValue = ComboBox1.SelectedIndex
            BigConfig_4500.ConfigList(4).IndataValue = ComboBox2.SelectedIndex
            BigConfig_4500.ConfigList(2).IndataValue = EditConfig_1.CValue
            BigConfig_4500.ConfigList(3).IndataValue = EditConfig_2.CValue

            BigConfig_4600.ConfigList(26).IndataValue = IpAddr5.Addr1
            BigConfig_4600.ConfigList(27).IndataValue = IpAddr5.Addr2
            BigConfig_4600.ConfigList(28).IndataValue = IpAddr5.Addr3
            BigConfig_4600.ConfigList(29).IndataValue = IpAddr5.Addr4

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Sub Linguister()
        ' 0 gives simplified Chinese text, 2 gives traditional Chinese, and any other value gives
        ' English.
        If Language = 0 Then
            CheckBox1.Text = "主备循环开机使能"
            Label1.Text = "主备机选择"
            EditConfig_1.CName = "主机运行时间"
            EditConfig_2.CName = "备机运行时间"
            Label2.Text = "主备循环端口选择"
            Label6.Text = "服务器IP地址"
        ElseIf Language = 2 Then
            CheckBox1.Text = "主備循環開機使能"
            Label1.Text = "主備機選擇"
            EditConfig_1.CName = "主機運行時間"
            EditConfig_2.CName = "備機停機時間"
            Label2.Text = "主備循環端口選擇"
            Label6.Text = "服務器IP地址"
        Else
            CheckBox1.Text = "Cycle Start Enable"
            Label1.Text = "Master Or Obey"
            EditConfig_1.CName = "Master Running"
            EditConfig_2.CName = "Obey Running"
            Label2.Text = "Com Select"
            Label6.Text = "Site IP"
        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Panel2.Enabled = CheckBox1.Checked
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The IP fields are editable only for the first master/standby item. Any other index,
        ' including -1, disables them.
        If ComboBox1.SelectedIndex = 0 Then
            Label6.Enabled = True
            IpAddr5.Enabled = True
        Else
            Label6.Enabled = False
            IpAddr5.Enabled = False
        End If
    End Sub
End Class
