Imports System.Runtime.InteropServices
Imports NorleNix
''' <summary>
''' All device state lives in these shared fields. ReadReport and WriteReport call FindTheHid again
''' whenever MyDeviceDetected is False.
''' </summary>
Module USB_HID_8510
    Private bAlertable As Integer
    '/* HID Access Demonstration application    */

    '//Global variables:
    Private Capabilities As USB_HID_API_8510.HIDP_CAPS
    Private DataString As String
    Private DetailData As Integer
    Private DetailDataBuffer() As Byte
    Private DeviceAttributes As USB_HID_API_8510.HIDD_ATTRIBUTES
    Private DevicePathName As String
    Private DeviceInfoSet As Integer
    Private EventObject As Integer
    Private HIDHandle As Integer
    Private HIDOverlapped As USB_HID_API_8510.OVERLAPPED
    ' ReadReport's buffer and overlapped structure. The driver writes into them until a read
    ' completes or its cancel takes effect, which can be after ReadReport returns, so they are
    ' pinned for good and never move while it may still write.
    Private InputReportBuffer() As Byte
    Private ReadOverlapped(0) As USB_HID_API_8510.OVERLAPPED
    Private ReadOverlappedPin As GCHandle = GCHandle.Alloc(ReadOverlapped, GCHandleType.Pinned)
    Private LastDevice As Boolean
    Private MyDeviceDetected As Boolean
    Private MyDeviceInfoData As USB_HID_API_8510.SP_DEVINFO_DATA
    Private MyDeviceInterfaceDetailData As USB_HID_API_8510.SP_DEVICE_INTERFACE_DETAIL_DATA
    Private MyDeviceInterfaceData As USB_HID_API_8510.SP_DEVICE_INTERFACE_DATA
    Private Needed As Integer
    Private PreparsedData As Integer
    Private ReadHandle As Integer
    Private Result As Integer
    Private Security As USB_HID_API_8510.SECURITY_ATTRIBUTES
    Dim DriveContion As Boolean
    ''' <summary>
    ''' Both IDs must match the values HidD_GetAttributes returns before a device is accepted.
    ''' </summary>
    Private Const MyVendorID As UInt16 = 792
    Private Const MyProductID As UInt16 = 1590


    ''' <summary>
    ''' Walks the present HID interfaces and stops at the first one whose IDs match. On success
    ''' HIDHandle holds a synchronous handle used for writes and capabilities, and ReadHandle holds
    ''' an overlapped handle used for reads. Returns False when no interface matches.
    ''' </summary>
    Public Function FindTheHid() As Boolean
        Dim DeviceNameString As String
        Dim GUIDString As String
        Dim InterfaceClassGuid As USB_HID_API_8510.GUID
        Dim MemberIndex As Long
        Dim reader As Byte
        'The following code identifies all attached USB devices that
        'expose a device interface for the HID class GUID.
        'Add code here to check the VID, PID, version number, and usage
        'to find the desired device. You can identify the device by checking
        'The DevicePath value and searching for the VID and PID strings.

        LastDevice = False
        MyDeviceDetected = False
        If (HIDHandle <> 0) Then Result = USB_HID_API_8510.CloseHandle(HIDHandle)
        If (ReadHandle <> 0) Then Result = USB_HID_API_8510.CloseHandle(ReadHandle)
        HIDHandle = 0
        ReadHandle = 0

        Security.lpSecurityDescriptor = 0
        Security.bInheritHandle = True
        Security.nLength = Len(Security)

        Result = USB_HID_API_8510.HidD_GetHidGuid(InterfaceClassGuid)

        GUIDString = Hex$(InterfaceClassGuid.Data1) & "-" & Hex$(InterfaceClassGuid.Data2) & "-" & Hex$(InterfaceClassGuid.Data3) & "-"

        reader = InterfaceClassGuid.Data41
        ' A byte below 16 gets a leading zero so that each byte prints as two digits, for example
        ' &HA -> "0A".
        If (reader >= 16) Then
            GUIDString = GUIDString & Hex$(reader) & " "
        Else
            GUIDString = GUIDString & "0" & Hex$(reader) & " "
        End If

        reader = InterfaceClassGuid.Data42
        If (reader >= 16) Then
            GUIDString = GUIDString & Hex$(reader) & " "
        Else
            GUIDString = GUIDString & "0" & Hex$(reader) & " "
        End If

        reader = InterfaceClassGuid.Data43
        If (reader >= 16) Then
            GUIDString = GUIDString & Hex$(reader) & " "
        Else
            GUIDString = GUIDString & "0" & Hex$(reader) & " "
        End If

        reader = InterfaceClassGuid.Data44
        If (reader >= 16) Then
            GUIDString = GUIDString & Hex$(reader) & " "
        Else
            GUIDString = GUIDString & "0" & Hex$(reader) & " "
        End If

        reader = InterfaceClassGuid.Data45
        If (reader >= 16) Then
            GUIDString = GUIDString & Hex$(reader) & " "
        Else
            GUIDString = GUIDString & "0" & Hex$(reader) & " "
        End If

        reader = InterfaceClassGuid.Data46
        If (reader >= 16) Then
            GUIDString = GUIDString & Hex$(reader) & " "
        Else
            GUIDString = GUIDString & "0" & Hex$(reader) & " "
        End If

        reader = InterfaceClassGuid.Data47
        If (reader >= 16) Then
            GUIDString = GUIDString & Hex$(reader) & " "
        Else
            GUIDString = GUIDString & "0" & Hex$(reader) & " "
        End If

        reader = InterfaceClassGuid.Data48
        If (reader >= 16) Then
            GUIDString = GUIDString & Hex$(reader) & " "
        Else
            GUIDString = GUIDString & "0" & Hex$(reader) & " "
        End If

        ' DIGCF_PRESENT restricts the list to devices that are attached now.
        DeviceInfoSet = USB_HID_API_8510.SetupDiGetClassDevs(InterfaceClassGuid, Nothing, 0, USB_HID_API_8510.DIGCF_PRESENT Or USB_HID_API_8510.DIGCF_INTERFACEDEVICE)
        DataString = GetDataString(DeviceInfoSet, 32)

        MemberIndex = 0

        Do 'Begin do 1
            MyDeviceInterfaceData.cbSize = Len(MyDeviceInterfaceData)
            Result = USB_HID_API_8510.SetupDiEnumDeviceInterfaces(
                      DeviceInfoSet, 0, InterfaceClassGuid, MemberIndex,
                      MyDeviceInterfaceData)


            ' A zero result means MemberIndex has passed the last interface, and this ends the
            ' loop.
            If (Result = 0) Then
                LastDevice = True
            End If

            If (Result <> 0) Then
                MyDeviceInfoData.cbSize = Len(MyDeviceInfoData)
                ' This first call passes no buffer and only fills Needed with the required size.
                Result = USB_HID_API_8510.SetupDiGetDeviceInterfaceDetail(
                          DeviceInfoSet, MyDeviceInterfaceData, 0, 0, Needed, 0)

                DetailData = Needed
                MyDeviceInterfaceDetailData.cbSize = Len(MyDeviceInterfaceDetailData)

                ' ReDim(Needed) allocates Needed + 1 bytes.
                ReDim DetailDataBuffer(Needed)

                ' The API reads cbSize from the first four bytes of the buffer, stored low byte
                ' first, for example 5 -> 05 00 00 00.
                DetailDataBuffer(0) = MyDeviceInterfaceDetailData.cbSize Mod &H100
                DetailDataBuffer(1) = (MyDeviceInterfaceDetailData.cbSize >> 8) Mod &H100
                DetailDataBuffer(2) = (MyDeviceInterfaceDetailData.cbSize >> 16) Mod &H100
                DetailDataBuffer(3) = (MyDeviceInterfaceDetailData.cbSize >> 24) Mod &H100
                Result = USB_HID_API_8510.SetupDiGetDeviceInterfaceDetail_1(
                                                     DeviceInfoSet, MyDeviceInterfaceData,
                                              DetailDataBuffer, DetailData, Needed, 0)

                DevicePathName = ""

                For i As Integer = 0 To DetailDataBuffer.Length - 1
                    DevicePathName = DevicePathName & ChrW(DetailDataBuffer(i))
                Next i

                ' The first four characters come from the cbSize bytes at the start of the buffer,
                ' so they are dropped from the path.
                DevicePathName = Right(DevicePathName, Len(DevicePathName) - 4)
                ' &HC0000000 is GENERIC_READ Or GENERIC_WRITE. The share flags let ReadHandle open
                ' the same device later.
                HIDHandle = USB_HID_API_8510.CreateFile(DevicePathName,
                                         &HC0000000,
                                        USB_HID_API_8510.FILE_SHARE_READ Or
                USB_HID_API_8510.FILE_SHARE_WRITE,
                                        Security,
                                        USB_HID_API_8510.OPEN_EXISTING,
                                        0&, 0&)

                ' The IDs are cleared first so that a failed HidD_GetAttributes leaves 0/0, which
                ' never matches.
                DeviceAttributes.Size = Len(DeviceAttributes)
                DeviceAttributes.VendorID = 0
                DeviceAttributes.ProductID = 0

                Result = USB_HID_API_8510.HidD_GetAttributes(HIDHandle, DeviceAttributes)

                ' A matching handle stays open in HIDHandle. Any other handle is closed before the
                ' next interface is tried.
                If ((DeviceAttributes.VendorID = MyVendorID) And (DeviceAttributes.ProductID = MyProductID)) Then
                    MyDeviceDetected = True
                    DriveContion = True
                Else
                    MyDeviceDetected = False
                    Result = USB_HID_API_8510.CloseHandle(HIDHandle)
                    HIDHandle = 0
                End If 'If ((DeviceAttributes...
            End If 'If (Result<> 0)
            MemberIndex = MemberIndex + 1

        Loop Until (LastDevice Or (MyDeviceDetected = True)) 'End Do 1

        ' DevicePathName is already a string, so it remains usable after the list is freed.
        Result = USB_HID_API_8510.SetupDiDestroyDeviceInfoList(DeviceInfoSet)
        FindTheHid = False
        If (MyDeviceDetected = True) Then
            FindTheHid = True
            ' This must run before ReadReport or WriteReport, because both size their buffers from
            ' Capabilities.
            GetDeviceCapabilities()

            ' FILE_FLAG_OVERLAPPED lets ReadFile return at once so that ReadReport can wait with a
            ' timeout.
            ReadHandle = USB_HID_API_8510.CreateFile(DevicePathName,
                                         &HC0000000,
                   USB_HID_API_8510.FILE_SHARE_READ Or
                    USB_HID_API_8510.FILE_SHARE_WRITE,
                    Security,
                    USB_HID_API_8510.OPEN_EXISTING,
                    USB_HID_API_8510.FILE_FLAG_OVERLAPPED,
                    0&)

            PrepareForOverlappedTransfer()

        End If '  (MyDeviceDetected)

    End Function
    ''' <summary>
    ''' Hex dump of Bytes bytes starting at Address. Each byte becomes two digits and a space, for
    ''' example 5 -&gt; "05 ".
    ''' </summary>
    Private Function GetDataString(ByVal Address As Integer, ByVal Bytes As Integer) As String

        Dim i As Int16
        Dim MOVEreader As Byte
        GetDataString = ""
        '
        '* This makes heavy use of the VB6 KLUDGE CALL MoveMemory.
        '* Tell the compiler we are passing at least byte(0), or it crashes!
        '* If MS does bug out and allow byval as a type, then change the calls to
        '* DeclArray!DataArray... where DeclArray as fixed array or a UDT.
        '*
        '* Returns the passed message data in Hex.
        '*
        For i = 0 To Bytes - 1
            USB_HID_API_8510.RtlMoveMemory(MOVEreader, Address + i, 1)
            If (MOVEreader And &HF0) = 0 Then GetDataString = GetDataString + "0"
            GetDataString = GetDataString + Hex(MOVEreader) + " "

        Next i

        Return GetDataString
    End Function
    ''' <summary>
    ''' FormatMessage may fill at most 128 of the 129 characters. A result of 2 characters or fewer
    ''' returns "".
    ''' </summary>
    Private Function GetErrorString(ByVal LastError As Integer) As String
        Dim BufferSize As Integer
        GetErrorString = New String(Chr(0), 129)
        BufferSize = USB_HID_API_8510.FormatMessage(USB_HID_API_8510.FORMAT_MESSAGE_FROM_SYSTEM, 0&, LastError, 0, GetErrorString, 128, 0)
        If (BufferSize > 2) Then
            'clip off the cr lf that fOrmat message insists on adding
            GetErrorString = Left$(GetErrorString, BufferSize - 2)
        Else
            GetErrorString = ""
        End If
        Return GetErrorString

    End Function
    ''' <summary>
    ''' Fills the shared Capabilities structure. InputReportByteLength and OutputReportByteLength
    ''' from it set the report buffer sizes.
    ''' </summary>
    Private Sub GetDeviceCapabilities()
        'From the HID_CAPS structure, this routine displays:

        'The Usage and Usage Page for the device.
        'The Input, Output, and Feature report buffer sizes.
        'All USB string descriptors that the HID class driver can retrieve
        '(currently six). Descriptors include: Manufacturer, Product, and
        'Serial Number.

        'You can also use the collection descriptor and PID Usage Page to identify HID
        'collections that the device supports.
        'Button, Value, and Link Collection array for the device

        'First, get the required information from HIDD_CAPS by passing
        'the top-level Collection's PreparsedData value
        'to HIDP_GetCaps to fill a Capabilities structure.

        'The PreparsedData pointer is returned by
        'HIDD_GetPreparseData and represents
        'information about the device and its top-level HID Collection.
        Dim PreparsedDataStringArray() As Byte
        ReDim PreparsedDataStringArray(29)
        Dim PreparsedDataString As Object
        Result = USB_HID_API_8510.HidD_GetPreparsedData(HIDHandle, PreparsedData)
        Result = USB_HID_API_8510.RtlMoveMemory(PreparsedDataStringArray(0), PreparsedData, 30)
        PreparsedDataString = PreparsedDataStringArray
        PreparsedDataString = System.Text.Encoding.Unicode.GetString(PreparsedDataString)

        'Get the Capabilities structure for the device.
        Result = USB_HID_API_8510.HidP_GetCaps(PreparsedData, Capabilities)

        Dim ValueCapsArray() As Byte
        ReDim ValueCapsArray(1023)
        Dim ValueCaps As USB_HID_API_8510.HIDP_VALUE_CAPS
        Result = USB_HID_API_8510.HidP_GetValueCaps(USB_HID_API_8510.HIDP_REPORT_TYPE.HidP_Input,
        ValueCapsArray(0), Capabilities.NumberInputValueCaps, PreparsedData)

        'No need for PreparsedData any more, so free the memory it's
        'using.
        Result = USB_HID_API_8510.HidD_FreePreparsedData(PreparsedData)

    End Sub
    Private Sub PrepareForOverlappedTransfer()
        'Get an event object to use in overlapped structure.

        'If there's no event, then create an event
        'This code could be modified to reuse the same event each time.
        'An alternative is to use hevent to pass an event object to the
        'application. For an example, search this knowlede base for HID_READ_WRITE

        'After reading completes, the application can signal another event,
        'After which WaitForMultipleObjects would identify which thread
        'finished.

        If (EventObject = 0) Then
            ' A manual-reset event is created once and reused. It stays signaled until the
            ' ResetEvent call at the end of ReadReport.
            EventObject = USB_HID_API_8510.CreateEvent(Security, -1, -1, "")
        End If

        'Set the members of the overlapped structure.
        HIDOverlapped.Offset = 0
        HIDOverlapped.OffsetHigh = 0
        ' ReadFile signals this event through HIDOverlapped when a read completes.
        HIDOverlapped.hEvent = EventObject
    End Sub
    '$$共享的变量
    Public Function ReadReport(ByRef DataBuf() As Byte) As Boolean
        ' Returns True only when a report arrives within 300 ms and its byte 1 equals
        ' Common.YzCode.
        Dim NumberOfBytesRead As Int64
        ReadReport = False
        ' The message box and early exit happen only when both the detected flag and DriveContion
        ' are False. Otherwise the read goes ahead after another search.
        If (MyDeviceDetected = False) And (DriveContion = False) Then
            FindTheHid()
        ElseIf (MyDeviceDetected = False) And (DriveContion = True) Then
            MyDeviceDetected = FindTheHid()
        End If
        If (MyDeviceDetected = False) And (DriveContion = False) Then
            MsgBox(Info(ParaSet_8510.info_Text.通讯失败), MsgBoxStyle.Exclamation, Info(ParaSet_8510.info_Text.错误))
            Exit Function
        ElseIf (MyDeviceDetected = False) And (DriveContion = True) Then 'USB已经被踩住
            MyDeviceDetected = FindTheHid()
        End If
        ' Byte 0 of the report holds the report ID. A buffer of another length is pinned anew; the
        ' old one stays pinned, as a read into it may still be pending.
        If InputReportBuffer Is Nothing OrElse InputReportBuffer.Length <> Capabilities.InputReportByteLength Then
            ReDim InputReportBuffer(Capabilities.InputReportByteLength - 1)
            GCHandle.Alloc(InputReportBuffer, GCHandleType.Pinned)
        End If
        ReadOverlapped(0) = HIDOverlapped
        Result = USB_HID_API_8510.ReadFile(ReadHandle, InputReportBuffer(0), Capabilities.InputReportByteLength, NumberOfBytesRead, ReadOverlapped(0))

        bAlertable = True
        Result = USB_HID_API_8510.WaitForSingleObject(EventObject, 300)

        Select Case Result
            Case USB_HID_API_8510.WAIT_OBJECT_0

                'The state of the object is signaled
                'An alternative would be to call HasOverlappedIoCompleted
                'And use DoEvents until Overlapped.Internal is no longer
                'STATUS_PEND.

                If InputReportBuffer(1) = Common.YzCode Then '操作类型
                    ' Copying starts at byte 1, which drops the report ID. DataBuf.Length must not
                    ' exceed InputReportByteLength - 1, or BlockCopy throws. For example, a
                    ' 65-byte report allows at most 64 bytes.
                    System.Buffer.BlockCopy(InputReportBuffer, 1, DataBuf, 0, DataBuf.Length)

                    ReadReport = True


                End If
            ' CancelIo asks the pending read to stop but does not wait for it; a read that still
            ' completes afterwards writes into the pinned buffer and structure.
            Case USB_HID_API_8510.WAIT_TIMEOUT
                'the function timed out before any objects were signaled.  The status of the event object is nonsignaled.
                Result = USB_HID_API_8510.CancelIo(ReadHandle)

                'An error occurred preventing completion of the function.
                'In this example that's probably because the device was removed.
            Case Else
                ' Any other wait result marks the device lost, so the next call searches again.
                MyDeviceDetected = False
        End Select

        ' The event is manual-reset and must be cleared here, or the next wait would return at
        ' once.
        USB_HID_API_8510.ResetEvent(EventObject)

    End Function
    Sub CloseUsb()
        Result = USB_HID_API_8510.CloseHandle(HIDHandle)
        Result = USB_HID_API_8510.CloseHandle(ReadHandle)
        HIDHandle = 0
        ReadHandle = 0

    End Sub
    ''' <summary>
    ''' Returns 255 on success and 0 otherwise. OutData.Length must not exceed
    ''' OutputReportByteLength - 1. Bytes after the payload stay zero, and the full report length is
    ''' always written.
    ''' </summary>
    Public Function WriteReport(ByVal OutData() As Byte) As Byte ' $$共享的变量
        'Write to an output report.
        Dim NumberOfBytesWritten As Integer
        Dim OutputReportBuffer() As Byte
        WriteReport = 0
        If (MyDeviceDetected = False) And (DriveContion = False) Then
            MyDeviceDetected = FindTheHid()
        ElseIf (MyDeviceDetected = False) And (DriveContion = True) Then 'USB已经被踩住
            MyDeviceDetected = FindTheHid()
        End If
        If (MyDeviceDetected = False) And (DriveContion = False) Then
            Exit Function

        ElseIf (MyDeviceDetected = False) And (DriveContion = True) Then 'USB已经被踩住
            MyDeviceDetected = FindTheHid()
        End If
        If (MyDeviceDetected = True) Then
            ReDim OutputReportBuffer(Capabilities.OutputReportByteLength - 1)
            OutputReportBuffer(0) = 0 ' Report ID
            System.Buffer.BlockCopy(OutData, 0, OutputReportBuffer, 1, OutData.Length)
            NumberOfBytesWritten = 0
            Result = USB_HID_API_8510.WriteFile(HIDHandle, OutputReportBuffer(0), Capabilities.OutputReportByteLength, NumberOfBytesWritten, 0)
            ' Only a result of 1 counts as success.
            If Result = 1 Then
                WriteReport = 255
            Else
                ' A failed write marks the device lost, so the next call searches again.
                MyDeviceDetected = False
            End If
        End If
    End Function

End Module
