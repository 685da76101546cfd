' On closing, the form detaches its event handlers, halts the read commands and stores its
' checkbox states before marking itself closed.
Imports NorleNix
Imports NorleNix.Common
Imports NorleNix.Global_1548
Imports NorleNix.Define_1548
Imports NorleNix.Language
Imports DALLETOR.EditConfigXml
Imports NorleNix.Common.Serialize

Partial Public Class Frm_SBQ
    Inherits System.Windows.Forms.Form

    Private Sub Frm_SBQ_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmSBQShow = False
        initOnce = False
        '取消注册事件
        RemoveHandler WorkMain_1548.EventDataAccept, AddressOf DoDataNewList
        RemoveHandler WorkMain_1548.EventStartCmd, AddressOf DoStartCmd
        RemoveHandler WorkMain_1548.EventSetData, AddressOf setData

        ComCmd.ReadSQBFlag = False
        ComCmd.StartReadSQB = False

        ' StopReadSQB is set only when playFlag is nonzero; otherwise only the two flags above are
        ' cleared.
        If playFlag <> 0 Then
            ComCmd.StopReadSQB = True

        End If

        ' CheckBox5 is skipped, so CheckCurve slots 0 to 5 hold boxes 1 to 4, 6 and 7.
        CheckCurve(0) = CheckBox1.Checked
        CheckCurve(1) = CheckBox2.Checked
        CheckCurve(2) = CheckBox3.Checked
        CheckCurve(3) = CheckBox4.Checked
        CheckCurve(4) = CheckBox6.Checked
        CheckCurve(5) = CheckBox7.Checked


        frmSBQOpen = False
    End Sub


End Class
