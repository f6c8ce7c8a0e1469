' Stand-in for the Windows HID class calls (hid.dll, and the report transfers that go through
' kernel32.dll). There is no Windows HID stack here, so each call goes to the sensor stand-in in
' LpuSensor.vb. Only the members that Form1 calls are here.
Imports Microsoft.Win32.SafeHandles

Public Class Hid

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
    End Structure

    Public DeviceAttributes As HIDD_ATTRIBUTES
    Public Capabilities As HIDP_CAPS
    Private numberOfInputBuffers As Integer = 32

    Public Shared Sub HidD_GetHidGuid(ByRef hidGuid As Guid)
        hidGuid = LpuSensor.HidGuid
    End Sub

    Public Shared Function HidD_GetAttributes(ByVal hidHandle As SafeFileHandle, ByRef attributes As HIDD_ATTRIBUTES) As Boolean
        If Not FileIO.IsOpen(hidHandle) Then Return False
        attributes.VendorID = LpuSensor.VendorID
        attributes.ProductID = LpuSensor.ProductID
        attributes.VersionNumber = 1
        Return True
    End Function

    ''' <summary>
    ''' Report lengths count the report ID byte: 65 is the ID and 64 data bytes. The sensor has no
    ''' Feature report. The usage page is vendor-defined.
    ''' </summary>
    Public Function GetDeviceCapabilities(ByVal hidHandle As SafeFileHandle) As HIDP_CAPS
        Dim caps As New HIDP_CAPS
        If FileIO.IsOpen(hidHandle) Then
            caps.UsagePage = &HFF00S
            caps.Usage = 1
            caps.InputReportByteLength = LpuSensor.Reply.Length
            caps.OutputReportByteLength = LpuSensor.Reply.Length
        End If
        Return caps
    End Function

    ''' <summary>
    ''' Names the generic desktop usages that Windows keeps for itself; any other usage gives the
    ''' usage page and usage in hex.
    ''' </summary>
    Public Function GetHidUsage(ByVal caps As HIDP_CAPS) As String
        If caps.UsagePage = 1 And caps.Usage = 2 Then Return "mouse"
        If caps.UsagePage = 1 And caps.Usage = 6 Then Return "keyboard"
        Return "usage page " & Hex(caps.UsagePage) & ", usage " & Hex(caps.Usage)
    End Function

    ''' <summary>
    ''' Input reports are read by control transfer, so no reports wait in a queue.
    ''' </summary>
    Public Function FlushQueue(ByVal readHandle As SafeFileHandle) As Boolean
        Return FileIO.IsOpen(readHandle)
    End Function

    Public Function GetNumberOfInputBuffers(ByVal hidHandle As SafeFileHandle, ByRef numberBuffers As Integer) As Boolean
        numberBuffers = numberOfInputBuffers
        Return FileIO.IsOpen(hidHandle)
    End Function

    Public Function SetNumberOfInputBuffers(ByVal hidHandle As SafeFileHandle, ByVal numberBuffers As Integer) As Boolean
        If Not FileIO.IsOpen(hidHandle) Then Return False
        numberOfInputBuffers = numberBuffers
        Return True
    End Function

    ''' <summary>
    ''' Reads the sensor's reply to its last command into the buffer, report ID first.
    ''' </summary>
    Public Class InputReportViaControlTransfer
        Public Sub Read(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef inputReportBuffer() As Byte, ByRef success As Boolean)
            success = FileIO.IsOpen(hidHandle)
            If success Then
                Array.Copy(LpuSensor.Reply, inputReportBuffer, Math.Min(LpuSensor.Reply.Length, inputReportBuffer.Length))
            Else
                myDeviceDetected = False
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The sensor has no Feature report, so the read always fails.
    ''' </summary>
    Public Class InFeatureReport
        Public Sub Read(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef inFeatureReportBuffer() As Byte, ByRef success As Boolean)
            success = False
        End Sub
    End Class

    Public Class OutputReportViaControlTransfer
        Public Function Write(ByVal outputReportBuffer() As Byte, ByVal writeHandle As SafeFileHandle) As Boolean
            If Not FileIO.IsOpen(writeHandle) Then Return False
            LpuSensor.Receive(outputReportBuffer)
            Return True
        End Function
    End Class

    Public Class OutFeatureReport
        Public Function Write(ByVal outFeatureReportBuffer() As Byte, ByVal hidHandle As SafeFileHandle) As Boolean
            Return False
        End Function
    End Class

End Class
