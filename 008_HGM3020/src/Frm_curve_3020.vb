''' <summary>
''' The eight points of the sensor curve that CurveDefine names, kept in block 2000: temperature
''' from word 10 (X) and 18 (Y), oil pressure from 41 and 49, level from 77 and 85. A user curve
''' (Curve_User) is edited here and OK stores it; other curves are shown as stored.
''' </summary>
Public Class Frm_curve_3020
    Inherits Form

    Private WithEvents Grid As New DataGridView
    Private WithEvents BtnOK As New Button
    Private WithEvents BtnCancel As New Button
    Private ReadOnly BaseX As Integer

    Public Sub New()
        Select Case CurveDefine.Sensor_Type_Specific
            Case _Sensor_Type.油压
                BaseX = Config_2000.油压第1个点X
            Case _Sensor_Type.液位
                BaseX = Config_2000.液位第1个点X
            Case Else
                BaseX = Config_2000.水温第1个点X
        End Select
        Text = CurveDefine.Curve_Caption & " - " & CurveDefine.Curve_Name
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 290)
        Grid.SetBounds(5, 5, 290, 245)
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.Columns.Add("X", "X")
        Grid.Columns.Add("Y", "Y")
        Grid.ReadOnly = Not CurveDefine.Curve_User
        For i As Integer = 0 To 7
            Grid.Rows.Add(BigConfig_2000.ConfigList(BaseX + i).IndataValue, BigConfig_2000.ConfigList(BaseX + 8 + i).IndataValue)
        Next
        BtnOK.SetBounds(130, 258, 75, 25)
        BtnOK.Text = Info(ParaSet_3020.info_Text.确定)
        BtnCancel.SetBounds(215, 258, 75, 25)
        BtnCancel.Text = Info(ParaSet_3020.info_Text.取消)
        BtnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Grid, BtnOK, BtnCancel})
        AcceptButton = BtnOK
        CancelButton = BtnCancel
    End Sub

    ''' <summary>A value that is not a number from 0 to 65535 keeps its point as it was.</summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        If CurveDefine.Curve_User Then
            Dim v As Integer
            For i As Integer = 0 To 7
                For c As Integer = 0 To 1
                    If Integer.TryParse(CStr(Grid.Rows(i).Cells(c).Value), v) AndAlso v >= 0 AndAlso v <= 65535 Then
                        BigConfig_2000.ConfigList(BaseX + 8 * c + i).IndataValue = v
                    End If
                Next
            Next
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
