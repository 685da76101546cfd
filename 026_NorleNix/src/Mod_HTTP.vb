Imports System.Net
Imports System.Threading

''' <summary>
''' The cloud link: the program is started with "hostid=ID&amp;url=URL" and then reaches its
''' controller through the cloud server at URL. Each request is one POST of the serial frame, as
''' hex text, to URL?hostid=ID&amp;guid=GUID&amp;code=CODE; the server answers "OK:" and the reply
''' frame in hex, or "ERR:" and an error code. GUID names this program to the server, which keeps
''' a controller locked to the first GUID that reaches it until that one unlocks it.
''' Request_CloudData returns at once; the answer lands in Cloud_RetrunData, Retrun_SuccessFlag
''' last.
''' </summary>
Public Module Mod_HTTP
    Public Structure _Cloud_RetrunData
        Dim Retrun_SuccessFlag As Boolean
        Dim ReadData_SuccessFlag As Boolean
        Dim ReadDataBuf() As Byte
        Dim errorMsg As String
    End Structure

    Public Cloud_Flag As Boolean
    Public GuidStr As String = ""
    Public YunMaoID As String = ""
    Public CloudServer_URL As String = ""
    Public Cloud_ContrName As String = ""
    Public StartTicks As Long
    Public CloudRequstTimeOut As Integer = 5000
    Public Cloud_RetrunData As _Cloud_RetrunData
    ' Set False by Common.New when the cloud link is chosen.
    Public ReadConfig_OK_Flag As Boolean

    Private Function Post(ByVal query As String, ByVal body As String) As String
        Using web As New WebClient()
            web.Encoding = System.Text.Encoding.ASCII
            Return web.UploadString(CloudServer_URL & "?hostid=" & Uri.EscapeDataString(YunMaoID) & "&guid=" & Uri.EscapeDataString(GuidStr) & query, body)
        End Using
    End Function

    Public Sub Request_CloudData(ByVal Cmd() As Byte, ByVal Code As Byte)
        Dim hex As String = BitConverter.ToString(Cmd).Replace("-", "")
        Dim t As New Thread(Sub()
                                Dim answer As String
                                Try
                                    answer = Post("&code=" & Code, hex)
                                Catch ex As Exception
                                    answer = "ERR:nocloud"
                                End Try
                                If answer.StartsWith("OK:") Then
                                    Cloud_RetrunData.ReadDataBuf = SharedFun.HexStringToByteArray(answer.Substring(3))
                                    Cloud_RetrunData.errorMsg = ""
                                    Cloud_RetrunData.ReadData_SuccessFlag = True
                                Else
                                    Cloud_RetrunData.errorMsg = GetErrorStr(answer.Replace("ERR:", ""))
                                    Cloud_RetrunData.ReadData_SuccessFlag = False
                                End If
                                Cloud_RetrunData.Retrun_SuccessFlag = True
                            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>Releases this program's lock on the controller; a failure is left unreported.</summary>
    Public Sub Unlock_Cloud()
        Try
            Post("&unlock=1", "")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>The text for a server's error code; a code it does not know is shown as it is.</summary>
    Public Function GetErrorStr(ByVal Code As String) As String
        Select Case Code
            Case "hostiderror004"
                Return GetLanString(0, {"被其它机器锁定中"}, {"被其它機器鎖定中"}, {"Locked by another computer"})
            Case "nocloud"
                Return GetLanString(0, {"云服务器无法连接"}, {"雲服務器無法連接"}, {"The cloud server cannot be reached"})
            Case Else
                Return Code
        End Select
    End Function
End Module
