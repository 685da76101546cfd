''' <summary>
''' Asks which controller class a configuration file of a shared model name (HGM6110N/NC/CAN,
''' HGM6120N/NC/CAN) belongs to: OK stores the choice in Cmd.Choose61, and cancelling answers No.
''' </summary>
Public Class FrmWarning1
    Inherits Form

    Private ReadOnly RbN As New RadioButton With {.Text = "HGM6100N", .Location = New Point(20, 15), .AutoSize = True}
    Private ReadOnly RbCAN As New RadioButton With {.Text = "HGM6100CAN", .Location = New Point(20, 40), .AutoSize = True}
    Private WithEvents BtnOK As New Button With {.Location = New Point(40, 75), .Size = New Size(75, 25)}
    Private WithEvents BtnCancel As New Button With {.Location = New Point(125, 75), .Size = New Size(75, 25)}

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(240, 115)
        Me.Controls.AddRange(New Control() {RbN, RbCAN, BtnOK, BtnCancel})
        ' Any stored choice other than "HGM6100CAN", an empty one included, preselects HGM6100N,
        ' so exactly one button starts checked.
        RbN.Checked = (Cmd.Choose61 <> "HGM6100CAN")
        RbCAN.Checked = Not RbN.Checked
        ' Simplified and traditional Chinese get their own captions; any other language falls back
        ' to English.
        Select Case Language
            Case _Language.简体中文
                Me.Text = "警告" : BtnOK.Text = "确定" : BtnCancel.Text = "取消"
            Case _Language.繁体中文
                Me.Text = "警告" : BtnOK.Text = "確定" : BtnCancel.Text = "取消"
            Case Else
                Me.Text = "Warning" : BtnOK.Text = "Ok" : BtnCancel.Text = "Cancel"
        End Select
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        ' Stores the choice before closing, so a caller that reads Cmd.Choose61 after the OK
        ' result sees the new value.
        Cmd.Choose61 = If(RbCAN.Checked, "HGM6100CAN", "HGM6100N")
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        ' Answers No rather than Cancel and leaves Cmd.Choose61 as it was; setting DialogResult
        ' closes the modal dialog.
        Me.DialogResult = DialogResult.No
    End Sub
End Class
