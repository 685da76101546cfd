Imports NorleNix.Common
''' <summary>
''' Asks for the module password when it differs from the one last typed right. OK closes the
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
        Text = Info(ParaSet_7200N.info_Text.提示)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(260, 100)
        Label1.Text = Info(ParaSet_7200N.info_Text.请输入密码)
        Label1.SetBounds(12, 12, 236, 20)
        TextBox1.SetBounds(12, 36, 236, 20)
        TextBox1.PasswordChar = "*"c
        TextBox1.MaxLength = 5
        Btn_OK.Text = "OK"
        Btn_OK.SetBounds(92, 66, 75, 24)
        Btn_Cancel.Text = "Cancel"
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
            MsgBox(Info(ParaSet_7200N.info_Text.密码错误或无权操作), MsgBoxStyle.Exclamation, Info(ParaSet_7200N.info_Text.提示))
            TextBox1.SelectAll()
            TextBox1.Focus()
        End If
    End Sub
End Class
