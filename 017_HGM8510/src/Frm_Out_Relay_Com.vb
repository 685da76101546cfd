Imports NorleNix

Public Class Frm_Out_Relay_Com
    ''' <summary>
    ''' Chooses the block of entries edited and the pair of numbers the two labels show; values
    ''' below 1 act as 1.
    ''' </summary>
    Public baseIndex As Int32 = 1
    Private Sub Frm_Out_Relay_Com_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        If Me.Enabled Then
            ' On re-enabling, the selections are reloaded when ReadValueFlag is set; otherwise the
            ' current selections are stored.
            If ReadValueFlag Then
                ReadValue(baseIndex)
            Else
                WriteValue(baseIndex)
            End If
        End If
    End Sub

    Private Sub Frm_Out_Relay_Com_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing stores the selections, so the last choices remain in ConfigList after the form
        ' is gone.
        WriteValue(baseIndex)
    End Sub

    Private Sub Frm_Out_Relay_Com_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are filled before ReadValue because assigning a SelectedIndex beyond the item
        ' count throws, which would end loading at the error message.
        AddComboItem(Me.ComboBox57, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.ComboBox58, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.ComboBox59, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.ComboBox60, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.ComboBox61, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.ComboBox62, Output_10_C, Output_10_TW, Output_10_E)
        AddComboItem(Me.ComboBox33, Av_C, Av_TW, Av_E)
        AddComboItem(Me.ComboBox34, Av_C, Av_TW, Av_E)
        AddComboItem(Me.ComboBox35, Av_C, Av_TW, Av_E)
        AddComboItem(Me.ComboBox36, Av_C, Av_TW, Av_E)
        AddComboItem(Me.ComboBox37, Av_C, Av_TW, Av_E)
        AddComboItem(Me.ComboBox38, Av_C, Av_TW, Av_E)
        Linguister()

        ReadValue(baseIndex)
    End Sub

    ' 读参数
    Private Sub ReadValue(ByVal outputIndex As Int32)
        ' Each block has twelve entries starting at 70: even entries feed ComboBox33 to 38 and odd
        ' entries feed ComboBox57 to 62. For outputIndex 2 the offset is 12, so ComboBox57 reads
        ' entry 83 and ComboBox38 reads entry 92.
        outputIndex = CInt(IIf(outputIndex < 1, 1, outputIndex))
        Try
            ComboBox57.SelectedIndex = BigConfig_Output.ConfigList(71 + (outputIndex - 1) * 12).IndataValue
            ComboBox58.SelectedIndex = BigConfig_Output.ConfigList(73 + (outputIndex - 1) * 12).IndataValue
            ComboBox59.SelectedIndex = BigConfig_Output.ConfigList(75 + (outputIndex - 1) * 12).IndataValue

            ComboBox33.SelectedIndex = BigConfig_Output.ConfigList(70 + (outputIndex - 1) * 12).IndataValue
            ComboBox34.SelectedIndex = BigConfig_Output.ConfigList(72 + (outputIndex - 1) * 12).IndataValue
            ComboBox35.SelectedIndex = BigConfig_Output.ConfigList(74 + (outputIndex - 1) * 12).IndataValue

            ComboBox60.SelectedIndex = BigConfig_Output.ConfigList(77 + (outputIndex - 1) * 12).IndataValue
            ComboBox61.SelectedIndex = BigConfig_Output.ConfigList(79 + (outputIndex - 1) * 12).IndataValue
            ComboBox62.SelectedIndex = BigConfig_Output.ConfigList(81 + (outputIndex - 1) * 12).IndataValue

            ComboBox36.SelectedIndex = BigConfig_Output.ConfigList(76 + (outputIndex - 1) * 12).IndataValue
            ComboBox37.SelectedIndex = BigConfig_Output.ConfigList(78 + (outputIndex - 1) * 12).IndataValue
            ComboBox38.SelectedIndex = BigConfig_Output.ConfigList(80 + (outputIndex - 1) * 12).IndataValue
        Catch ex As Exception
            ' On a failure, the lists before the one that threw keep their new selection and the
            ' lists after it keep their old one.
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub


    ' 写参数
    Public Sub WriteValue(ByVal outputIndex As Int32)
        ' Uses the same entry mapping as ReadValue, so any change to one mapping must be made to
        ' both.
        outputIndex = CInt(IIf(outputIndex < 1, 1, outputIndex))
        Try
            ' CUShort throws on a SelectedIndex of -1, when nothing is selected, and entries
            ' written before that point stay changed.
            BigConfig_Output.ConfigList(71 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox57.SelectedIndex)
            BigConfig_Output.ConfigList(73 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox58.SelectedIndex)
            BigConfig_Output.ConfigList(75 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox59.SelectedIndex)

            BigConfig_Output.ConfigList(70 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox33.SelectedIndex)
            BigConfig_Output.ConfigList(72 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox34.SelectedIndex)
            BigConfig_Output.ConfigList(74 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox35.SelectedIndex)

            BigConfig_Output.ConfigList(77 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox60.SelectedIndex)
            BigConfig_Output.ConfigList(79 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox61.SelectedIndex)
            BigConfig_Output.ConfigList(81 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox62.SelectedIndex)

            BigConfig_Output.ConfigList(76 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox36.SelectedIndex)
            BigConfig_Output.ConfigList(78 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox37.SelectedIndex)
            BigConfig_Output.ConfigList(80 + (outputIndex - 1) * 12).IndataValue = CUShort(ComboBox38.SelectedIndex)
        Catch ex As Exception
            MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Public Sub Linguister()
        If Common.Language = Common._Language.SimpChinese Then
            Me.GroupBox3.Text = "自定义组合输出配置內容"
        ElseIf Common.Language = Common._Language.zh_TW Then
            Me.GroupBox3.Text = "自定義組合輸出配置內容"
        Else
            Me.GroupBox3.Text = "UserDefined Combine Output Config"
        End If

        ' Block n shows outputs 2n-1 and 2n, so baseIndex 3 shows 5 and 6; any other value leaves
        ' the labels as designed.
        If baseIndex = 1 Then
            Label70.Text = "1"
            Label69.Text = "2"
        ElseIf baseIndex = 2 Then
            Label70.Text = "3"
            Label69.Text = "4"
        ElseIf baseIndex = 3 Then
            Label70.Text = "5"
            Label69.Text = "6"
        End If
    End Sub
End Class
