' Edits load-control settings held in the shared Define_HES9510.BigConfig_Energy.ConfigList, at
' entries 116–121, 127, 249 and 250. On load the form sets its captions, fills the three combo
' boxes and copies those entries into its controls with ReadValue. WriteValue copies the controls
' back to the same entries when the form closes, and also when it is re-enabled while
' Define_HES9510.ReadValueFlag is false. The two combo-change handlers turn the numeric fields on
' or off to match the chosen control types.
Imports NorleNix

Public Class Frm_LoadControl

    ''' <summary>
    ''' Only the switch back to enabled triggers a sync: ReadValueFlag true reloads the controls
    ''' from ConfigList, false pushes the controls' values into it; becoming disabled does nothing.
    ''' </summary>
    Private Sub Frm_Mains_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled Then

            If Define_HES9510.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Closing always writes back, so edits reach ConfigList even if the form is never re-enabled.
    ''' </summary>
    Private Sub Frm_Mains_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Order matters: the combo boxes must hold their items before ReadValue sets SelectedIndex,
    ''' otherwise every index would be out of range and the read would fail.
    ''' </summary>
    Private Sub Frm_Mains_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
        Common_HES9510.AddComboItem(ComboBox1, ParaSet_HES9510.Load_Mode_C, ParaSet_HES9510.Load_Mode_TW, ParaSet_HES9510.Load_Mode_E)
        Common_HES9510.AddComboItem(ComboBox3, ParaSet_HES9510.PV_kW_ControlType_C, ParaSet_HES9510.PV_kW_ControlType_TW, ParaSet_HES9510.PV_kW_ControlType_E)
        Common_HES9510.AddComboItem(ComboBox4, ParaSet_HES9510.PV_kvar_ControlType_C, ParaSet_HES9510.PV_kvar_ControlType_TW, ParaSet_HES9510.PV_kvar_ControlType_E)
        ReadValue()
    End Sub
    ''' <summary>
    ''' Uses the same ConfigList indexes as WriteValue, so a changed index must change in both.
    ''' Setting SelectedIndex raises the combo handlers, which brings the enabled state of the
    ''' fields into line with the loaded modes.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_1.CValue = (Define_HES9510.BigConfig_Energy.ConfigList(119).IndataValue)
            EditConfig_2.CValue = (Define_HES9510.BigConfig_Energy.ConfigList(120).IndataValue)
            EditConfig_3.CValue = (Define_HES9510.BigConfig_Energy.ConfigList(121).IndataValue)


            ' Entry 127 goes through SharedFun.Cint16 here and SharedFun.Cuint16 in WriteValue;
            ' keep the two paired so a read then a write leaves the entry in the same form.
            EditConfig_4.CValue = SharedFun.Cint16(Define_HES9510.BigConfig_Energy.ConfigList(127).IndataValue) ' 有符号

            EditConfig_18.CValue = (Define_HES9510.BigConfig_Energy.ConfigList(249).IndataValue)
            EditConfig_19.CValue = (Define_HES9510.BigConfig_Energy.ConfigList(250).IndataValue)
            ' Setting SelectedIndex throws if the stored mode exceeds the item count; read last, so
            ' that the fields above are loaded and WriteValue keeps the mode's old value.
            ComboBox1.SelectedIndex = (Define_HES9510.BigConfig_Energy.ConfigList(116).IndataValue)
            ComboBox3.SelectedIndex = (Define_HES9510.BigConfig_Energy.ConfigList(117).IndataValue)
            ComboBox4.SelectedIndex = (Define_HES9510.BigConfig_Energy.ConfigList(118).IndataValue)


        Catch ex As Exception
            ' The error is shown but not rethrown. Controls assigned before the failing line keep
            ' their new values, and the rest keep their old ones.
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' There is no rollback on failure. Entries written before an exception stay changed in
    ''' ConfigList, and later ones keep their previous values.
    ''' </summary>
    Private Sub WriteValue()
        Try


            ' With no selection (SelectedIndex -1) the mode keeps its old value.
            If ComboBox1.SelectedIndex >= 0 Then Define_HES9510.BigConfig_Energy.ConfigList(116).IndataValue = ComboBox1.SelectedIndex
            If ComboBox3.SelectedIndex >= 0 Then Define_HES9510.BigConfig_Energy.ConfigList(117).IndataValue = ComboBox3.SelectedIndex
            If ComboBox4.SelectedIndex >= 0 Then Define_HES9510.BigConfig_Energy.ConfigList(118).IndataValue = ComboBox4.SelectedIndex
            Define_HES9510.BigConfig_Energy.ConfigList(119).IndataValue = EditConfig_1.CValue
            Define_HES9510.BigConfig_Energy.ConfigList(120).IndataValue = EditConfig_2.CValue
            Define_HES9510.BigConfig_Energy.ConfigList(121).IndataValue = EditConfig_3.CValue
            ' Converted back with SharedFun.Cuint16, pairing the Cint16 used when this entry is
            ' read.
            Define_HES9510.BigConfig_Energy.ConfigList(127).IndataValue = SharedFun.Cuint16(EditConfig_4.CValue)


            Define_HES9510.BigConfig_Energy.ConfigList(249).IndataValue = EditConfig_18.CValue
            Define_HES9510.BigConfig_Energy.ConfigList(250).IndataValue = EditConfig_19.CValue


        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub
    ''' <summary>
    ''' Common._Language.C and TW get their own captions, and any other language falls back to
    ''' English. This sets only the labels and field names; the combo items come from the language
    ''' arrays passed to AddComboItem.
    ''' </summary>
    Sub Linguister()
        If Common.Language = Common._Language.C Then
            GroupBox1.Text = "负载大小控制"
            Label1.Text = "应用模式"
            Label2.Text = "有功控制模式"
            Label4.Text = "无功控制模式"
            GroupBox2.Text = "有功控制"
            GroupBox3.Text = "无功控制"
            EditConfig_1.CName = "固定有功功率百分比"
            EditConfig_2.CName = "固定无功功率百分比"
            EditConfig_3.CName = "固定功率因数"
            EditConfig_4.CName = "机组最小带载百分比"
            EditConfig_5.CName = "母排分1功率百分比"
            EditConfig_6.CName = "母排分2功率百分比"
            EditConfig_8.CName = "母排分3功率百分比"
            EditConfig_9.CName = "母排分4功率百分比"
            EditConfig_10.CName = "母排分5功率百分比"
            EditConfig_11.CName = "母排分6功率百分比"
            EditConfig_18.CName = "有功调节限制百分比"
            EditConfig_19.CName = "无功调节限制百分比"

        ElseIf Common.Language = Common._Language.TW Then
            GroupBox1.Text = "負載大小控制"
            Label1.Text = "應用模式"
            Label2.Text = "有功控制模式"
            Label4.Text = "無功控制模式"
            GroupBox2.Text = "有功控制"
            GroupBox3.Text = "無功控制"
            EditConfig_1.CName = "固定有功功率百分比"
            EditConfig_2.CName = "固定無功功率百分比"
            EditConfig_3.CName = "固定功率因數"
            EditConfig_4.CName = "機組最小帶載百分比"
            EditConfig_5.CName = "母排分1功率百分比"
            EditConfig_6.CName = "母排分2功率百分比"
            EditConfig_8.CName = "母排分3功率百分比"
            EditConfig_9.CName = "母排分4功率百分比"
            EditConfig_10.CName = "母排分5功率百分比"
            EditConfig_11.CName = "母排分6功率百分比"
            EditConfig_18.CName = "有功調節限制百分比"
            EditConfig_19.CName = "無功調節限制百分比"

        Else
            GroupBox1.Text = "Load Levels"
            Label1.Text = "Application Mode"
            Label2.Text = "Control Mode(kW)"
            Label4.Text = "Control Mode(kvar)"
            GroupBox2.Text = "Control(kW)"
            GroupBox3.Text = "Control(kvar)"
            EditConfig_1.CName = "Fix Power Per(kW)"
            EditConfig_2.CName = "Fix Power Per(kvar)"
            EditConfig_3.CName = "Fix PF"
            EditConfig_4.CName = "Min Load Per"
            EditConfig_5.CName = "Bus Add 1 Power"
            EditConfig_6.CName = "Bus Add 2 Power"
            EditConfig_8.CName = "Bus Add 3 Power"
            EditConfig_9.CName = "Bus Add 4 Power"
            EditConfig_10.CName = "Bus Add 5 Power"
            EditConfig_11.CName = "Bus Add 6 Power"
            EditConfig_18.CName = "limit Adjust kW"
            EditConfig_19.CName = "limit Adjust kvar"
        End If


    End Sub

    ''' <summary>
    ''' Handles changes to both ComboBox1 and ComboBox3 but decides only from ComboBox3. Index 0
    ''' enables EditConfig_1 alone. Index 1 enables EditConfig_4, 5, 6, 8, 9, 10 and 11. Any other
    ''' index, including -1 for no selection, disables all of these fields.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox3.SelectedIndexChanged, ComboBox1.SelectedIndexChanged
        If ComboBox3.SelectedIndex = 0 Then
            EditConfig_1.Enabled = True
        Else
            EditConfig_1.Enabled = False
        End If
        If ComboBox3.SelectedIndex = 1 Then
            EditConfig_4.Enabled = True
            EditConfig_5.Enabled = True
            EditConfig_6.Enabled = True
            EditConfig_8.Enabled = True
            EditConfig_9.Enabled = True
            EditConfig_10.Enabled = True
            EditConfig_11.Enabled = True


        Else
            EditConfig_4.Enabled = False
            EditConfig_5.Enabled = False
            EditConfig_6.Enabled = False
            EditConfig_8.Enabled = False
            EditConfig_9.Enabled = False
            EditConfig_10.Enabled = False
            EditConfig_11.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Index 0 enables only EditConfig_2 and index 1 only EditConfig_3. Any other value, including
    ''' -1, disables both.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        If ComboBox4.SelectedIndex = 0 Then
            EditConfig_2.Enabled = True
        Else
            EditConfig_2.Enabled = False
        End If

        If ComboBox4.SelectedIndex = 1 Then
            EditConfig_3.Enabled = True
        Else
            EditConfig_3.Enabled = False
        End If

    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As EventArgs) Handles EditConfig_4.CValueChange, EditConfig_5.CValueChange, EditConfig_6.CValueChange, EditConfig_8.CValueChange, EditConfig_9.CValueChange, EditConfig_10.CValueChange, EditConfig_11.CValueChange


    End Sub
End Class
