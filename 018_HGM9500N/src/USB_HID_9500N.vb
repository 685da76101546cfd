''' <summary>
''' The USB HID link of the HGM9500N (ComStyle 2). The HID device is reached through the Windows
''' HID API, which this build does not have, so no device is ever found here: WriteReport returns
''' False (not sent) and ReadReport False (nothing received), as with the cable unplugged.
''' </summary>
Module USB_HID_9500N
    Public Function WriteReport(ByVal OutData() As Byte) As Boolean
        Return False
    End Function

    Public Function ReadReport(ByRef DataBuf() As Byte) As Boolean
        Return False
    End Function
End Module
