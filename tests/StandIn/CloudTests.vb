''' <summary>The cloud link (Mod_HTTP) against the stand-in's cloud server .</summary>
Public Class CloudTests

    ''' <summary>
    ''' The success flag is cleared before the request, then polled for up to 5 seconds; the answer
    ''' is read from the Shared Cloud_RetrunData, so requests must not overlap.
    ''' </summary>
    Private Shared Function Ask(ByVal frame() As Byte) As Mod_HTTP._Cloud_RetrunData
        Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag = False
        Mod_HTTP.Request_CloudData(frame, 1)
        Dim until = Now.AddSeconds(5)
        Do Until Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag OrElse Now > until
            Threading.Thread.Sleep(10)
        Loop
        Assert.True(Mod_HTTP.Cloud_RetrunData.Retrun_SuccessFlag)
        Return Mod_HTTP.Cloud_RetrunData
    End Function

    <Fact>
    Public Sub RequestIsAnsweredAndAnotherProgramIsLockedOutUntilUnlock()
        Mod_HTTP.CloudServer_URL = Line.StandInCloud
        Mod_HTTP.YunMaoID = "test-host"
        Mod_HTTP.GuidStr = "first"
        Dim r = Ask({1, 3, 0, 0, 0, 1, &H84, &HA})
        Assert.True(r.ReadData_SuccessFlag)
        Assert.Equal(New Byte() {1, 3, 2}, r.ReadDataBuf.Take(3).ToArray())
        ' A different GuidStr on the same host is refused with hostiderror004 while "first" still
        ' holds the lock.
        Mod_HTTP.GuidStr = "second"
        r = Ask({1, 3, 0, 0, 0, 1, &H84, &HA})
        Assert.False(r.ReadData_SuccessFlag)
        Assert.Equal(Mod_HTTP.GetErrorStr("hostiderror004"), r.errorMsg)
        ' Unlock_Cloud is called as "first", after which "second" is answered.
        Mod_HTTP.GuidStr = "first"
        Mod_HTTP.Unlock_Cloud()
        Mod_HTTP.GuidStr = "second"
        Assert.True(Ask({1, 3, 0, 0, 0, 1, &H84, &HA}).ReadData_SuccessFlag)
        Mod_HTTP.Unlock_Cloud()
        ' Nothing serves port 1 on loopback, so the request ends with the nocloud message.
        Mod_HTTP.CloudServer_URL = "http://127.0.0.1:1/"
        Assert.Equal(Mod_HTTP.GetErrorStr("nocloud"), Ask({1, 3, 0, 0, 0, 1, &H84, &HA}).errorMsg)
    End Sub
End Class
