''' <summary>
''' Asks for the module password when it differs from the one the program holds. OK closes the
''' dialog with DialogResult.OK only when the number typed equals ModPassword; Cancel closes it
''' with DialogResult.Cancel.
''' </summary>
Public Class InPW
    Inherits Form

    Friend WithEvents TextBox1 As New TextBox
    Friend WithEvents Btn_OK As New Button
    Friend WithEvents Btn_Cancel As New Button
    Private Label1 As New Label

    Public Sub New()
        Text = Info(ParaSet_8510.info_Text.提示)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(260, 100)
        Label1.Text = GetLanString(0, {"请输入密码"}, {"請輸入密碼"}, {"Please enter the password"})
        Label1.SetBounds(12, 12, 236, 20)
        TextBox1.SetBounds(12, 36, 236, 20)
        TextBox1.PasswordChar = "*"c
        TextBox1.MaxLength = 5
        Btn_OK.Text = GetLanString(0, {"确定"}, {"確定"}, {"OK"})
        Btn_OK.SetBounds(92, 66, 75, 24)
        Btn_Cancel.Text = GetLanString(0, {"取消"}, {"取消"}, {"Cancel"})
        Btn_Cancel.SetBounds(173, 66, 75, 24)
        Btn_Cancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Label1, TextBox1, Btn_OK, Btn_Cancel})
        AcceptButton = Btn_OK
        CancelButton = Btn_Cancel
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_OK.Click
        If IsNumeric(TextBox1.Text) AndAlso Val(TextBox1.Text) = ModPassword Then
            DialogResult = DialogResult.OK
        Else
            MsgBox(Info(ParaSet_8510.info_Text.密码错误或无权操作), MsgBoxStyle.Exclamation, Info(ParaSet_8510.info_Text.提示))
            TextBox1.SelectAll()
            TextBox1.Focus()
        End If
    End Sub
End Class
