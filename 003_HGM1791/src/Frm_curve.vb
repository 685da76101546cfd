''' <summary>
''' Shows the eight points of the curve that CurveDefine names. A user curve (Curve_User) is
''' edited here: OK stores the points into BigConfig_2000 from Curve_Pro_BaseX and Curve_Pro_BaseY
''' on. A built-in curve shows its fixed points from the curve tables of Mod_SersorPoint.
''' </summary>
Public Class Frm_curve
    Inherits Form

    Private WithEvents Grid As New DataGridView
    Private WithEvents BtnOK As New Button
    Private WithEvents BtnCancel As New Button

    Public Sub New()
        Text = CurveDefine.Curve_Caption & " - " & CurveDefine.Curve_Name
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 290)
        Grid.SetBounds(5, 5, 290, 245)
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.Columns.Add("X", "X")
        Grid.Columns.Add("Y", "Y")
        Grid.ReadOnly = Not CurveDefine.Curve_User
        BtnOK.SetBounds(130, 258, 75, 25)
        BtnOK.Text = "OK"
        BtnCancel.SetBounds(215, 258, 75, 25)
        BtnCancel.Text = "Cancel"
        BtnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Grid, BtnOK, BtnCancel})
        AcceptButton = BtnOK
        CancelButton = BtnCancel
        For i As Integer = 0 To 7
            Grid.Rows.Add(PointValue(0, i), PointValue(1, i))
        Next
    End Sub

    ''' <summary>Point i of the curve: row 0 the X values, row 1 the Y values.</summary>
    Private Function PointValue(ByVal row As Integer, ByVal i As Integer) As Integer
        Dim Table(,) As String
        Select Case CurveDefine.Curve_Type
            Case _Curve_Type.油压
                Table = Edit_OilIn_Curve
            Case _Curve_Type.液位
                Table = Edit_FuelIn_Curve
            Case Else
                Table = Edit_TemIn_Curve
        End Select
        If CurveDefine.Curve_User Or Table Is Nothing OrElse CurveDefine.Curve_Index > Table.GetUpperBound(1) Then
            Return BigConfig_2000.ConfigList(If(row = 0, CurveDefine.Curve_Pro_BaseX, CurveDefine.Curve_Pro_BaseY) + i).IndataValue
        End If
        Return CInt(Val(Mid$(Table(row, CurveDefine.Curve_Index), i * 5 + 1, 5)))
    End Function

    ''' <summary>
    ''' Stores the points of a user curve. Each X must not be less than the one before; a value that
    ''' is not a number from 0 to 65535 keeps the point as it was.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        If CurveDefine.Curve_User Then
            For i As Integer = 1 To 7
                If Val(Grid.Rows(i).Cells(0).Value) < Val(Grid.Rows(i - 1).Cells(0).Value) Then
                    MsgBox(Info(ParaSet_7200N.info_Text.该点的坐标不能小于前一个坐标点), MsgBoxStyle.Information, Info(ParaSet_7200N.info_Text.提示))
                    Exit Sub
                End If
            Next
            Dim v As Integer
            For i As Integer = 0 To 7
                If Integer.TryParse(CStr(Grid.Rows(i).Cells(0).Value), v) AndAlso v >= 0 AndAlso v <= 65535 Then
                    BigConfig_2000.ConfigList(CurveDefine.Curve_Pro_BaseX + i).IndataValue = v
                End If
                If Integer.TryParse(CStr(Grid.Rows(i).Cells(1).Value), v) AndAlso v >= 0 AndAlso v <= 65535 Then
                    BigConfig_2000.ConfigList(CurveDefine.Curve_Pro_BaseY + i).IndataValue = v
                End If
            Next
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class
