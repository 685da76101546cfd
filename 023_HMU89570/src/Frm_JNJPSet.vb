''' <summary>
''' Binds four energy-saving settings in the shared Define_U89570.BigConfig_SystemSet to the
''' EditConfig_24 to EditConfig_27 controls.
''' </summary>
Public Class Frm_JNJPSet
    ''' <summary>
    ''' Captions are set before values are loaded, so the controls are labelled by the time
    ''' ReadValue fills them.
    ''' </summary>
    Private Sub Frm_JNJPSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        '仪表语言
        Call Linguister()

        '属性赋值
        Call ReadValue()

    End Sub

    ''' <summary>
    ''' Closing always pushes the control values back, so edits survive after the form is gone.
    ''' </summary>
    Private Sub Frm_JNJPSet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '赋值给临时变量
        Call WriteValue()

    End Sub

    Private Sub Frm_JNJPSet_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' Acts only when the form becomes enabled; ReadValueFlag picks the direction: True
        ' refreshes the controls from the config, False saves the controls into it.
        If Me.Enabled Then
            If Define_U89570.ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Entries 33 to 36 map in order to EditConfig_24 to EditConfig_27; WriteValue uses the same
    ''' pairing, so any change must be made in both methods.
    ''' </summary>
    Private Sub ReadValue()
        Try
            EditConfig_24.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(33).IndataValue
            EditConfig_25.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(34).IndataValue
            EditConfig_26.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(35).IndataValue
            EditConfig_27.CValue = Define_U89570.BigConfig_SystemSet.ConfigList(36).IndataValue

        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        Try
            ' CUShort throws on non-numeric or out-of-range input, and earlier assignments stay
            ' written: if EditConfig_26 holds 70000, entries 33 and 34 update while 35 and 36 keep
            ' their old values.
            Define_U89570.BigConfig_SystemSet.ConfigList(33).IndataValue = CUShort(EditConfig_24.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(34).IndataValue = CUShort(EditConfig_25.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(35).IndataValue = CUShort(EditConfig_26.CValue)
            Define_U89570.BigConfig_SystemSet.ConfigList(36).IndataValue = CUShort(EditConfig_27.CValue)

        Catch ex As Exception
            MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub Linguister()

        ' Any language other than the two Chinese variants falls back to the English captions.
        If NorleNix.Common.Language = NorleNix.Common._Language.SimpleChinese Then
            GroupBox5.Text = "节能减排设置"
            EditConfig_24.CName = "等效植树因子"
            EditConfig_25.CName = "减少C02因子"
            EditConfig_26.CName = "节约标煤因子"
            EditConfig_27.CName = "等效经济因子"

        ElseIf NorleNix.Common.Language = NorleNix.Common._Language.TraditionalChinese Then
            GroupBox5.Text = "節能减排設置"
            EditConfig_24.CName = "等效植樹因子"
            EditConfig_25.CName = "减少C02因子"
            EditConfig_26.CName = "節約標煤因子"
            EditConfig_27.CName = "等效經濟因子"

        Else
            GroupBox5.Text = "Energy Saving"
            EditConfig_24.CName = "Tree Planting"
            EditConfig_25.CName = "CO2 ER"
            EditConfig_26.CName = "Save Coal"
            EditConfig_27.CName = "Economic Income"

        End If
    End Sub

End Class
