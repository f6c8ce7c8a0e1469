' Stand-in for the device lookup and WM_DEVICECHANGE notification calls of setupapi.dll and
' user32.dll. The one device present is the sensor stand-in (LpuSensor.vb). Here the LParam of a
' WM_DEVICECHANGE message points to the device path as a null-terminated UTF-16 string.
Imports System.Runtime.InteropServices

Public Class DeviceManagement

    ''' <summary>
    ''' Puts the path of each device of the interface class into devicePathName, from index 0.
    ''' </summary>
    Public Function FindDeviceFromGuid(ByVal myGuid As Guid, ByRef devicePathName() As String) As Boolean
        If myGuid <> LpuSensor.HidGuid Then Return False
        devicePathName(0) = LpuSensor.DevicePath
        Return True
    End Function

    Public Function RegisterForDeviceNotifications(ByVal devicePathName As String, ByVal formHandle As IntPtr, ByVal classGuid As Guid, ByRef deviceNotificationHandle As IntPtr) As Boolean
        deviceNotificationHandle = formHandle
        Return formHandle <> IntPtr.Zero
    End Function

    Public Sub StopReceivingDeviceNotifications(ByVal deviceNotificationHandle As IntPtr)
    End Sub

    Public Function DeviceNameMatch(ByVal m As Message, ByVal mydevicePathName As String) As Boolean
        Return m.LParam <> IntPtr.Zero AndAlso String.Equals(Marshal.PtrToStringUni(m.LParam), mydevicePathName, StringComparison.OrdinalIgnoreCase)
    End Function

End Class
