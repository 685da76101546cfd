''' <summary>
''' The USB HID link of the 3020 (Common.USB_Com). The HID device is reached through the Windows HID
''' API, which this build does not have, so no device is ever found here: WriteReport returns 0
''' (not sent) and ReadReport False (nothing received), as with the cable unplugged.
''' </summary>
Module USB_HID_3020
    ''' <summary>Returns 255 when the report was sent and 0 otherwise.</summary>
    Public Function WriteReport(ByVal OutData() As Byte) As Byte
        Return 0
    End Function

    ''' <summary>Returns True when a report answering Common.YzCode arrived and was copied into DataBuf.</summary>
    Public Function ReadReport(ByRef DataBuf() As Byte) As Boolean
        Return False
    End Function
End Module
