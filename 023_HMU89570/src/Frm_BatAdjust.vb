Imports NorleNix.Common
Public Class Frm_BatAdjust
    ''' <summary>
    ''' Raising ReadJZData here and clearing it in FormClosing ties the flag to the form's lifetime,
    ''' and the timer then starts refreshing the voltage label.
    ''' </summary>
    Private Sub Frm_BatAdjust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Linguister()
        ComCmd.ReadJZData = True
        Timer1.Enabled = True
    End Sub
    Private Sub Frm_BatAdjust_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ComCmd.ReadJZData = False
    End Sub

    ''' <summary>
    ''' While ComData_Err is set, each tick blanks the reading and disables the clear group;
    ''' otherwise it shows RealTimeData(100) in tenths of a volt (532 becomes 53.2V) and re-enables
    ''' the group.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '显示当前实时值
        If ComData_Err = True Then
            Label29.Text = "---"
            GroupBox1.Enabled = False
        Else
            Label29.Text = Format(RealTimeData(100) / 10, "0.0") & "V"
            GroupBox1.Enabled = True
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' A nonzero WriteJZData counts as a write still pending, so the click is ignored instead
        ' of replacing JZDataBuf and its target.
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            ' The factor is the entered voltage ×10 × JZSJData(1), divided by the reading. Abs(x -
            ' 1) + 1 equals the reading whenever it is at least 1, and it keeps the divisor off
            ' zero. For example, 53.2 entered with JZSJData(1) = 1000 and a reading of 532 gives
            ' 532000 / 532 = 1000.
            JZDataBuf(0) = (NumericUpDown15.Value * 10 * JZSJData(1) / (Math.Abs(RealTimeData(100) - 1) + 1))
            ' Only factors from 700 to 1300 are sent, a band around the 1000 that Button32 writes.
            If (JZDataBuf(0) < 700) Or (JZDataBuf(0) > 1300) Then
                MsgBox(Info(ParaSet_U89570.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_U89570.info_Text.提示))
            Else
                ComCmd.WriteJZData = 1 + Addr_Adjust_9000
            End If
        Catch ex As Exception
            MsgBox(Info(ParaSet_U89570.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_U89570.info_Text.提示))
        End Try
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        ReDim JZDataBuf(0)
        ' Writes 1000 to the same target without the range check, which resets the factor to the
        ' middle of the accepted band.
        JZDataBuf(0) = 1000
        ComCmd.WriteJZData = 1 + Addr_Adjust_9000
    End Sub
    Public Sub Linguister()
        ' Only the clear group and its three buttons are relabelled, and any language other than
        ' the two Chinese ones gets English.
        If Language = NorleNix.Common._Language.简体中文 Then
            GroupBox1.Text = "清除参数"
            Button1.Text = "清除PV参数"
            Button2.Text = "清除PCS参数"
            Button3.Text = "清除机组参数"
        ElseIf Language = NorleNix.Common._Language.繁体中文 Then
            GroupBox1.Text = "清除參數"
            Button1.Text = "清除PV參數"
            Button2.Text = "清除PCS參數"
            Button3.Text = "清除機組參數"
        Else
            GroupBox1.Text = "Clear Parameters"
            Button1.Text = "Clear PV"
            Button2.Text = "Clear PCS"
            Button3.Text = "Clear Gens"
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = &HFF00
            ' The three clear buttons all write &HFF00 and differ only in target (10000, 10001,
            ' 10002). These targets are fixed numbers, not offsets from Addr_Adjust_9000.
            ComCmd.WriteJZData = 10000
        Catch ex As Exception
            MsgBox(Info(ParaSet_U89570.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_U89570.info_Text.提示))
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = &HFF00
            ComCmd.WriteJZData = 10001
        Catch ex As Exception
            MsgBox(Info(ParaSet_U89570.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_U89570.info_Text.提示))
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ComCmd.WriteJZData > 0 Then Exit Sub
        Try
            ReDim JZDataBuf(0)
            JZDataBuf(0) = &HFF00
            ComCmd.WriteJZData = 10002
        Catch ex As Exception
            MsgBox(Info(ParaSet_U89570.info_Text.误差太大_不能写入), MsgBoxStyle.Information, Info(ParaSet_U89570.info_Text.提示))
        End Try
    End Sub
End Class
