''' <summary>
''' The USB HID link of the 3020 (ComStyle 2), through the HID driver: a request goes out as one output
''' report, and the reply is the input report whose first byte echoes the rolling code
''' (Common.YzCode) that stands in the request's address byte.
''' </summary>
Module USB_HID_3020
    ''' <summary>Returns 255 when the report was sent and 0 otherwise.</summary>
    Public Function WriteReport(ByVal OutData() As Byte) As Byte
        Return If(HidDevice.WriteReport(OutData), CByte(255), CByte(0))
    End Function

    ''' <summary>Returns True when a report answering Common.YzCode arrived and was copied into DataBuf.</summary>
    Public Function ReadReport(ByRef DataBuf() As Byte) As Boolean
        Return HidDevice.ReadReply(DataBuf, NorleNix.Common.YzCode)
    End Function
End Module
