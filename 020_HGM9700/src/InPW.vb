''' <summary>
''' The password prompt of ReadModulePassword: OK only when the number entered equals the module
''' password just read (ModPassword). A wrong entry keeps the dialog open; Cancel gives up.
''' </summary>
Public Class InPW
    Inherits Form

    Friend WithEvents TextBox1 As New TextBox With {.PasswordChar = "*"c, .MaxLength = 5, .Location = New Point(12, 12), .Width = 200}
    Friend WithEvents Button1 As New Button With {.Text = "OK", .Location = New Point(12, 44), .Width = 95}
    Friend WithEvents Button2 As New Button With {.Text = "Cancel", .Location = New Point(117, 44), .Width = 95, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = Common_9700.Info(ParaSet_9700.info_Text.提示)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(224, 80)
        Controls.AddRange(New Control() {TextBox1, Button1, Button2})
        AcceptButton = Button1
        CancelButton = Button2
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim v As Integer
        If Integer.TryParse(TextBox1.Text, v) AndAlso v = ModPassword Then
            DialogResult = DialogResult.OK
        Else
            MsgBox(Common_9700.Info(ParaSet_9700.info_Text.密码错误或无权操作), MsgBoxStyle.Exclamation, Common_9700.Info(ParaSet_9700.info_Text.提示))
            TextBox1.SelectAll()
            TextBox1.Focus()
        End If
    End Sub
End Class
