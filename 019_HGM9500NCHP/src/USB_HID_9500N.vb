''' <summary>
''' The USB HID link (ComStyle 2). The HID device is reached through the Windows HID API, which
''' this build does not have, so no device is ever found here: WriteReport returns False (not
''' sent) and ReadReport False (nothing received), as with the cable unplugged.
''' </summary>
Module USB_HID_9500N
    Public Function WriteReport(ByVal OutData() As Byte) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Returns True when a report answering Common.YzCode arrived and was copied into DataBuf.
    ''' </summary>
    Public Function ReadReport(ByRef DataBuf() As Byte) As Boolean
        Return False
    End Function
End Module
