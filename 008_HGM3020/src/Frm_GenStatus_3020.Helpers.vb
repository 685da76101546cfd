''' <summary>
''' The rest of the generator status screen: the alarm lists the timer fills, the lamp pictures,
''' the panel keys and the captions in the current language.
''' </summary>
Partial Public Class Frm_GenStatus_3020
    Dim ShutDownList As New List(Of String)
    Dim AlarmList As New List(Of String)
    Dim isOutput As Boolean

    ''' <summary>
    ''' Adds one text per set bit of DataB, for bits startID through endID, in the current language.
    ''' StrList is appended to, not cleared; a bit whose text is empty (reserved) adds nothing.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef StrList As List(Of String), ByVal DataB As UShort, ByVal startID As Byte, ByVal endID As Byte, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        For k As Integer = startID To endID
            If SharedFun.BitUshortN(DataB, k) Then
                Dim s As String = SharedFun.GetLanString(k, Str_C, Str_TW, Str_E)
                If s <> "" Then StrList.Add(s)
            End If
        Next
    End Sub

    ''' <summary>Bit N set shows the closed-switch picture, clear the open one.</summary>
    Private Sub SetInputPic(ByVal Data As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitUshortN(Data, N) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>Bit N set shows the lit LED, clear the unlit one.</summary>
    Private Sub SetOutputPic(ByVal Data As UShort, ByVal N As Byte, ByVal Pbox As PictureBox)
        If SharedFun.BitUshortN(Data, N) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Each key only stores its command in Common.ComCmd.RemoteControl, the coil of Fun_05 plus one;
    ''' Main_BigCycle sends it. The switch pictures close the mains or the generator; on the
    ''' single-generator diagram Close and Open take the same two coils.
    ''' </summary>
    Private Sub PictureBox27_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox27.Click
        Common.ComCmd.RemoteControl = Fun_05.开机 + 1
    End Sub

    Private Sub PictureBox28_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox28.Click
        Common.ComCmd.RemoteControl = Fun_05.停机 + 1
    End Sub

    Private Sub PictureBox25_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox25.Click
        Common.ComCmd.RemoteControl = Fun_05.自动 + 1
    End Sub

    Private Sub PictureBox26_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox26.Click
        Common.ComCmd.RemoteControl = Fun_05.手动 + 1
    End Sub

    Private Sub PictureBox23_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox23.Click, PictureBox33.Click
        Common.ComCmd.RemoteControl = Fun_05.市电 + 1
    End Sub

    Private Sub PictureBox24_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PictureBox24.Click, PictureBox29.Click
        Common.ComCmd.RemoteControl = Fun_05.发电 + 1
    End Sub

    Private Function T(ByVal C As String, ByVal TW As String, ByVal E As String) As String
        Return SharedFun.GetLanString(0, {C}, {TW}, {E})
    End Function

    ''' <summary>Sets the captions and the default input and output names for the current language.</summary>
    Private Sub Linguister()
        GroupBox1.Text = T("发动机", "發動機", "Engine")
        GroupBox2.Text = T("开关量输入", "開關量輸入", "Digital Inputs")
        GroupBox3.Text = T("继电器输出", "繼電器輸出", "Relay Outputs")
        GroupBox7.Text = T("市电", "市電", "Mains")
        GroupBox4.Text = T("状态", "狀態", "Status")
        Label27.Text = T("发动机温度", "發動機溫度", "Engine Temp")
        Label28.Text = T("机油压力", "機油壓力", "Oil Pressure")
        Label29.Text = T("燃油位", "燃油位", "Fuel Level")
        Label50.Text = T("紧急停机输入", "緊急停機輸入", "Emergency Stop Input")
        Label56.Text = T("输入口1", "輸入口1", "Input 1")
        Label66.Text = T("输入口2", "輸入口2", "Input 2")
        Label55.Text = T("输入口3", "輸入口3", "Input 3")
        Label54.Text = T("输入口4", "輸入口4", "Input 4")
        Label47.Text = T("起动输出", "起動輸出", "Crank Output")
        Label49.Text = T("燃油输出", "燃油輸出", "Fuel Output")
        Label42.Text = T("输出口1", "輸出口1", "Output 1")
        Label21.Text = T("输出口2", "輸出口2", "Output 2")
        Label22.Text = T("输出口3", "輸出口3", "Output 3")
        Label23.Text = T("输出口4", "輸出口4", "Output 4")
        Label43.Text = T("停机报警", "停機報警", "Shutdown Alarms")
        Label46.Text = T("警告报警", "警告報警", "Warnings")
    End Sub
End Class
