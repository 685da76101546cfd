' Shows and edits the BMS settings held in BigConfig_BMS.ConfigList, with each control tied to a
' fixed list index. Load fills the combo boxes, sets the label language, then reads the stored
' values into the controls. WriteValue copies the controls back to the same indices when the form
' closes. When the form is re-enabled, ReadValueFlag decides whether values are read or written.
' ReadValue and WriteValue must keep the same index mapping.
Imports NorleNix

Public Class Frm_BMS

    Private Sub Frm_Engine_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EnabledChanged
        ' Only a change to enabled does anything. ReadValueFlag then sets the direction: true
        ' reloads the controls from ConfigList, and false saves the controls into it.
        If Me.Enabled = True Then
            If ReadValueFlag = True Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closing always saves, whatever ReadValueFlag holds, so edits are kept in ConfigList.
    ''' </summary>
    Private Sub Frm_Engine_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_Engine_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The items have to exist before ReadValue runs, because setting SelectedIndex past the
        ' item count throws and ends ReadValue early.
        Common_PCC95.AddComboItem(ComboBox1, ParaSet_PCC95.BMS_Type_C, ParaSet_PCC95.BMS_Type_TW, ParaSet_PCC95.BMS_Type_E)
        Common_PCC95.AddComboItem(ComboBox2, ParaSet_PCC95.Com_Type_C, ParaSet_PCC95.Com_Type_TW, ParaSet_PCC95.Com_Type_E)
        Common_PCC95.AddComboItem(ComboBox3, ParaSet_PCC95.Action_C, ParaSet_PCC95.Action_TW, ParaSet_PCC95.Action_E)
        ComboBox4.Items.AddRange(ParaSet_PCC95.MSCBaudRate)

        Linguister()
        ReadValue()
    End Sub

    Private Sub ReadValue()
        Try
            ' Index map: 0–2 are the first three combos, 3 is the failure delay, 4–7 are the IP
            ' octets, 8 is the numeric box, 9 is the RS485 ID, and 10 is the baud rate. One Try
            ' covers all of them, so the first failure skips the remaining lines.
            ComboBox1.SelectedIndex = BigConfig_BMS.ConfigList.Item(0).IndataValue
            ComboBox2.SelectedIndex = BigConfig_BMS.ConfigList.Item(1).IndataValue
            ComboBox3.SelectedIndex = BigConfig_BMS.ConfigList.Item(2).IndataValue
            ComboBox4.SelectedIndex = BigConfig_BMS.ConfigList.Item(10).IndataValue

            IpAddr1.Addr1 = BigConfig_BMS.ConfigList.Item(4).IndataValue
            IpAddr1.Addr2 = BigConfig_BMS.ConfigList.Item(5).IndataValue
            IpAddr1.Addr3 = BigConfig_BMS.ConfigList.Item(6).IndataValue
            IpAddr1.Addr4 = BigConfig_BMS.ConfigList.Item(7).IndataValue
            EditConfig_1.CValue = BigConfig_BMS.ConfigList.Item(3).IndataValue
            NumericUpDown1.Value = BigConfig_BMS.ConfigList.Item(8).IndataValue
            EditConfig_3.CValue = BigConfig_BMS.ConfigList.Item(9).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' If a combo has no selection, -1 is stored as it is.
            BigConfig_BMS.ConfigList.Item(0).IndataValue = ComboBox1.SelectedIndex
            BigConfig_BMS.ConfigList.Item(1).IndataValue = ComboBox2.SelectedIndex
            BigConfig_BMS.ConfigList.Item(2).IndataValue = ComboBox3.SelectedIndex
            BigConfig_BMS.ConfigList.Item(10).IndataValue = ComboBox4.SelectedIndex

            BigConfig_BMS.ConfigList.Item(4).IndataValue = IpAddr1.Addr1
            BigConfig_BMS.ConfigList.Item(5).IndataValue = IpAddr1.Addr2
            BigConfig_BMS.ConfigList.Item(6).IndataValue = IpAddr1.Addr3
            BigConfig_BMS.ConfigList.Item(7).IndataValue = IpAddr1.Addr4
            BigConfig_BMS.ConfigList.Item(3).IndataValue = EditConfig_1.CValue
            BigConfig_BMS.ConfigList.Item(8).IndataValue = NumericUpDown1.Value
            BigConfig_BMS.ConfigList.Item(9).IndataValue = EditConfig_3.CValue

        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Sub Linguister()
        ' Any language other than C or TW gets the English texts.
        If Language = _Language.C Then
            Me.GroupBox1.Text = "BMS"
            Me.Label1.Text = "BMS型号"
            Me.Label2.Text = "通信端口"
            Me.Label3.Text = "通信失败动作"
            Me.Label5.Text = "CAN通信波特率"
            Me.Label4.Text = "IP地址"
            Me.EditConfig_1.CName = "通信失败延时"
            Me.EditConfig_3.CName = "RS485通信ID"
        ElseIf Language = _Language.TW Then
            Me.GroupBox1.Text = "BMS"
            Me.Label1.Text = "BMS型號"
            Me.Label2.Text = "通信端口"
            Me.Label3.Text = "通信失敗動作"
            Me.Label5.Text = "CAN通信波特率"
            Me.Label4.Text = "IP地址"
            Me.EditConfig_1.CName = "通信失敗延時"
            Me.EditConfig_3.CName = "RS485通信ID"
        Else
            Me.GroupBox1.Text = "BMS"
            Me.Label1.Text = "BMS"
            Me.Label2.Text = "Comm. Port"
            Me.Label3.Text = "Comm. Failure"
            Me.Label5.Text = "CAN Baud Rate"
            Me.Label4.Text = "IP"
            Me.EditConfig_1.CName = "Comm. Failure Delay"
            Me.EditConfig_3.CName = "Module Address"
        End If
    End Sub
End Class
