Imports System.Runtime.CompilerServices

''' <summary>
''' The Windows HID and SetupDi calls USB_HID_8510 makes, in the shapes it calls them. No Windows
''' DLLs are to be had here, so this is the USB HID link's stand-in over the HID driver's stand-in
''' (stubs/UsbHid): while that device is present the list holds one interface, the controller with
''' the IDs FindTheHid looks for and 256-byte reports; WriteFile sends a report, ReadFile takes the
''' answer and signals the wait. With no device the list is empty and the callers take their
''' no-device paths.
''' </summary>
Module USB_HID_API_8510
    ''' <summary>
    ''' None of the functions here read these flag and share constants. WAIT_OBJECT_0 and
    ''' WAIT_TIMEOUT matter only as the two results of WaitForSingleObject.
    ''' </summary>
    Public Const DIGCF_PRESENT As Integer = &H2
    Public Const DIGCF_INTERFACEDEVICE As Integer = &H10
    Public Const FILE_FLAG_OVERLAPPED As Integer = &H40000000
    Public Const FILE_SHARE_READ As Integer = &H1
    Public Const FILE_SHARE_WRITE As Integer = &H2
    Public Const FORMAT_MESSAGE_FROM_SYSTEM As Integer = &H1000
    Public Const OPEN_EXISTING As Integer = 3
    Public Const WAIT_OBJECT_0 As Integer = 0
    Public Const WAIT_TIMEOUT As Integer = &H102
    ''' <summary>
    ''' SetupDiGetClassDevs and CreateFile return -1 when no device is present.
    ''' SetupDiEnumDeviceInterfaces and HidD_GetAttributes test only for this value, so any other
    ''' handle counts as open.
    ''' </summary>
    Private Const INVALID_HANDLE_VALUE As Integer = -1
    ''' <summary>
    ''' HidP_GetCaps reports this as both report lengths. ReadFile and WriteFile size their buffers
    ''' from the caller's counts, not from this constant.
    ''' </summary>
    Private Const ReportLength As Short = 256
    ' Set when ReadFile took an input report, cleared by ResetEvent.
    Private Signalled As Boolean

    ''' <summary>
    ''' HidP_GetValueCaps takes this type but returns 0 whatever value is passed.
    ''' </summary>
    Public Enum HIDP_REPORT_TYPE
        HidP_Input = 0
        HidP_Output = 1
        HidP_Feature = 2
    End Enum

    ''' <summary>
    ''' The last eight bytes are separate fields rather than an array, so the structure has no
    ''' reference member, and HidD_GetHidGuid sets each field.
    ''' </summary>
    Public Structure GUID
        Public Data1 As Integer
        Public Data2 As Short
        Public Data3 As Short
        Public Data41 As Byte
        Public Data42 As Byte
        Public Data43 As Byte
        Public Data44 As Byte
        Public Data45 As Byte
        Public Data46 As Byte
        Public Data47 As Byte
        Public Data48 As Byte
    End Structure

    Public Structure SECURITY_ATTRIBUTES
        Public nLength As Integer
        Public lpSecurityDescriptor As Integer
        Public bInheritHandle As Integer
    End Structure

    ''' <summary>
    ''' ReadFile takes this ByRef but never reads or writes its fields. The wait functions use the
    ''' module's Signalled flag instead of hEvent.
    ''' </summary>
    Public Structure OVERLAPPED
        Public Internal As Integer
        Public InternalHigh As Integer
        Public Offset As Integer
        Public OffsetHigh As Integer
        Public hEvent As Integer
    End Structure

    Public Structure SP_DEVINFO_DATA
        Public cbSize As Integer
        Public ClassGuid As GUID
        Public DevInst As Integer
        Public Reserved As Integer
    End Structure

    Public Structure SP_DEVICE_INTERFACE_DATA
        Public cbSize As Integer
        Public InterfaceClassGuid As GUID
        Public Flags As Integer
        Public Reserved As Integer
    End Structure

    ''' <summary>
    ''' DevicePath is a single Byte. SetupDiGetDeviceInterfaceDetail_1 takes a byte array instead
    ''' and writes nothing into it.
    ''' </summary>
    Public Structure SP_DEVICE_INTERFACE_DETAIL_DATA
        Public cbSize As Integer
        Public DevicePath As Byte
    End Structure

    Public Structure HIDD_ATTRIBUTES
        Public Size As Integer
        Public VendorID As Short
        Public ProductID As Short
        Public VersionNumber As Short
    End Structure

    Public Structure HIDP_CAPS
        Public Usage As Short
        Public UsagePage As Short
        Public InputReportByteLength As Short
        Public OutputReportByteLength As Short
        Public FeatureReportByteLength As Short
        Public NumberLinkCollectionNodes As Short
        Public NumberInputButtonCaps As Short
        Public NumberInputValueCaps As Short
        Public NumberInputDataIndices As Short
        Public NumberOutputButtonCaps As Short
        Public NumberOutputValueCaps As Short
        Public NumberOutputDataIndices As Short
        Public NumberFeatureButtonCaps As Short
        Public NumberFeatureValueCaps As Short
        Public NumberFeatureDataIndices As Short
    End Structure

    Public Structure HIDP_VALUE_CAPS
        Public UsagePage As Short
        Public ReportID As Byte
        Public BitSize As Short
        Public ReportCount As Short
        Public LogicalMin As Integer
        Public LogicalMax As Integer
        Public UsageMin As Short
        Public UsageMax As Short
    End Structure

    ''' <summary>The HID class interface GUID, {4D1E55B2-F16F-11CF-88CB-001111000030}.</summary>
    Public Function HidD_GetHidGuid(ByRef HidGuid As GUID) As Integer
        ' The S suffix makes each hex literal a Short bit pattern. Without it, &HF16F would be the
        ' Integer 61807, which does not fit a Short.
        HidGuid.Data1 = &H4D1E55B2
        HidGuid.Data2 = &HF16FS
        HidGuid.Data3 = &H11CFS
        HidGuid.Data41 = &H88 : HidGuid.Data42 = &HCB : HidGuid.Data43 = &H0 : HidGuid.Data44 = &H11
        HidGuid.Data45 = &H11 : HidGuid.Data46 = &H0 : HidGuid.Data47 = &H0 : HidGuid.Data48 = &H30
        Return 1
    End Function

    ''' <summary>
    ''' The handle is 1 whenever the device is present. The GUID, enumerator, window and flags do
    ''' not affect the result.
    ''' </summary>
    Public Function SetupDiGetClassDevs(ByRef ClassGuid As GUID, ByVal Enumerator As String, ByVal hwndParent As Integer, ByVal Flags As Integer) As Integer
        Return If(HidDevice.Present(), 1, INVALID_HANDLE_VALUE)
    End Function

    ''' <summary>0: no interface at MemberIndex, which ends FindTheHid's search.</summary>
    Public Function SetupDiEnumDeviceInterfaces(ByVal DeviceInfoSet As Integer, ByVal DeviceInfoData As Integer, ByRef InterfaceClassGuid As GUID, ByVal MemberIndex As Integer, ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA) As Integer
        ' With handle 1, index 0 gives 1 and index 1 gives 0, so an enumeration loop sees exactly
        ' one interface. DeviceInterfaceData is never filled.
        Return If(DeviceInfoSet <> INVALID_HANDLE_VALUE And MemberIndex = 0, 1, 0)
    End Function

    ''' <summary>
    ''' This is the size query. It reports failure with RequiredSize 8, so a caller sizing its
    ''' detail buffer from RequiredSize allocates 8 bytes.
    ''' </summary>
    Public Function SetupDiGetDeviceInterfaceDetail(ByVal DeviceInfoSet As Integer, ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA, ByVal DeviceInterfaceDetailData As Integer, ByVal DeviceInterfaceDetailDataSize As Integer, ByRef RequiredSize As Integer, ByVal DeviceInfoData As Integer) As Integer
        RequiredSize = 8
        Return 0
    End Function

    ''' <summary>
    ''' This returns success and leaves the caller's array as it was. CreateFile ignores the path
    ''' anyway.
    ''' </summary>
    Public Function SetupDiGetDeviceInterfaceDetail_1(ByVal DeviceInfoSet As Integer, ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA, ByVal DeviceInterfaceDetailData() As Byte, ByVal DeviceInterfaceDetailDataSize As Integer, ByRef RequiredSize As Integer, ByVal DeviceInfoData As Integer) As Integer
        Return 1
    End Function

    Public Function SetupDiDestroyDeviceInfoList(ByVal DeviceInfoSet As Integer) As Integer
        Return 1
    End Function

    Public Function CreateFile(ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer
        ' The result depends only on device presence at this call. It can therefore differ from
        ' SetupDiGetClassDevs if the device comes or goes between the two calls.
        Return If(HidDevice.Present(), 1, INVALID_HANDLE_VALUE)
    End Function

    ''' <summary>
    ''' No per-handle state is kept, so there is nothing to release.
    ''' </summary>
    Public Function CloseHandle(ByVal hObject As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Only VendorID and ProductID are set. Size and VersionNumber keep whatever the caller passed.
    ''' </summary>
    Public Function HidD_GetAttributes(ByVal HidDeviceObject As Integer, ByRef Attributes As HIDD_ATTRIBUTES) As Integer
        If HidDeviceObject = INVALID_HANDLE_VALUE Then Return 0
        Attributes.VendorID = 792
        Attributes.ProductID = 1590
        Return 1
    End Function

    ''' <summary>
    ''' PreparsedData comes back 0. HidP_GetCaps ignores it, so the capability lengths are 256
    ''' either way.
    ''' </summary>
    Public Function HidD_GetPreparsedData(ByVal HidDeviceObject As Integer, ByRef PreparsedData As Integer) As Integer
        PreparsedData = 0
        Return 0
    End Function

    Public Function HidD_FreePreparsedData(ByVal PreparsedData As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Only the two report lengths are written. Every other capability field keeps the caller's
    ''' value.
    ''' </summary>
    Public Function HidP_GetCaps(ByVal PreparsedData As Integer, ByRef Capabilities As HIDP_CAPS) As Integer
        Capabilities.InputReportByteLength = ReportLength
        Capabilities.OutputReportByteLength = ReportLength
        Return 1
    End Function

    ''' <summary>
    ''' ValueCaps and ValueCapsLength are left untouched.
    ''' </summary>
    Public Function HidP_GetValueCaps(ByVal ReportType As HIDP_REPORT_TYPE, ByRef ValueCaps As Byte, ByRef ValueCapsLength As Short, ByVal PreparsedData As Integer) As Integer
        Return 0
    End Function

    ''' <summary>Copies nothing: there is no device memory to read.</summary>
    Public Function RtlMoveMemory(ByRef Destination As Byte, ByVal Source As Integer, ByVal Count As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' No text is produced: lpBuffer is unchanged and the character count is 0.
    ''' </summary>
    Public Function FormatMessage(ByVal dwFlags As Integer, ByVal lpSource As Integer, ByVal dwMessageId As Integer, ByVal dwLanguageZId As Integer, ByRef lpBuffer As String, ByVal nSize As Integer, ByVal Arguments As Integer) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' The returned 0 is never checked here. ResetEvent and WaitForSingleObject ignore their handle
    ''' and share the single Signalled flag.
    ''' </summary>
    Public Function CreateEvent(ByRef SecurityAttributes As SECURITY_ATTRIBUTES, ByVal bManualReset As Integer, ByVal bInitialState As Integer, ByVal lpName As String) As Integer
        Return 0
    End Function

    ''' <summary>
    ''' Order matters: ResetEvent, then a successful ReadFile, then the wait gives WAIT_OBJECT_0. A
    ''' ResetEvent after the read makes the wait time out.
    ''' </summary>
    Public Function ResetEvent(ByVal hEvent As Integer) As Integer
        Signalled = False
        Return 1
    End Function

    ''' <summary>Takes the next input report into lpBuffer and the array after it (report ID 0 first).</summary>
    Public Function ReadFile(ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByRef lpOverlapped As OVERLAPPED) As Integer
        ' The count is zeroed first, so a failed read reports 0 bytes and leaves Signalled as
        ' ResetEvent left it.
        lpNumberOfBytesRead = 0
        Dim report() As Byte = HidDevice.ReadReport(300)
        If report Is Nothing Then Return 0
        ' Element 0 stays 0 as the report ID, and the report goes in from element 1. For example,
        ' a count of 257 and a 256-byte report fill elements 1 to 256. A longer report is cut off,
        ' and a shorter one leaves trailing zeros.
        Dim buf(nNumberOfBytesToRead - 1) As Byte
        Array.Copy(report, 0, buf, 1, Math.Min(report.Length, buf.Length - 1))
        ' lpBuffer is the first element of the caller's array, and the copy runs on into the
        ' elements after it. That array must therefore hold at least nNumberOfBytesToRead bytes.
        Unsafe.CopyBlock(lpBuffer, buf(0), CUInt(buf.Length))
        lpNumberOfBytesRead = buf.Length
        Signalled = True
        Return 1
    End Function

    ''' <summary>Signalled once ReadFile took a report; otherwise the wait times out.</summary>
    Public Function WaitForSingleObject(ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
        ' The handle and timeout are ignored, and the call returns at once.
        Return If(Signalled, WAIT_OBJECT_0, WAIT_TIMEOUT)
    End Function

    ''' <summary>
    ''' ReadFile completes before returning, so there is never a pending read to cancel.
    ''' </summary>
    Public Function CancelIo(ByVal hFile As Integer) As Integer
        Return 0
    End Function

    ''' <summary>Sends lpBuffer and the array after it, less the report ID, as one output report.</summary>
    Public Function WriteFile(ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As Integer) As Integer
        ' The copy takes nNumberOfBytesToWrite bytes from lpBuffer onward. With 257, for example,
        ' Skip(1) drops the report ID and sends 256 bytes. On success the reported count still
        ' includes that ID byte.
        Dim buf(nNumberOfBytesToWrite - 1) As Byte
        Unsafe.CopyBlock(buf(0), lpBuffer, CUInt(buf.Length))
        lpNumberOfBytesWritten = 0
        If Not HidDevice.WriteReport(buf.Skip(1).ToArray()) Then Return 0
        lpNumberOfBytesWritten = buf.Length
        Return 1
    End Function
End Module
