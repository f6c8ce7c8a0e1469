' Stand-in for CreateFile in kernel32.dll. The only device here is the sensor stand-in
' (LpuSensor.vb): its path opens, and any other path gives an invalid handle. The handles own no
' operating-system handle, so closing one releases nothing.
Imports Microsoft.Win32.SafeHandles

Public Class FileIO

    Public Shared Function CreateFile(ByVal lpFileName As String, ByVal dwDesiredAccess As UInteger, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As IntPtr, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As SafeFileHandle
        If String.Equals(lpFileName, LpuSensor.DevicePath, StringComparison.OrdinalIgnoreCase) Then
            Debugging.LastResult = "The operation completed successfully."
            Return New SafeFileHandle(New IntPtr(1), False)
        End If
        Debugging.LastResult = "The system cannot find the file specified."
        Return New SafeFileHandle(New IntPtr(-1), False)
    End Function

    Friend Shared Function IsOpen(ByVal handle As SafeFileHandle) As Boolean
        Return handle IsNot Nothing AndAlso Not handle.IsInvalid AndAlso Not handle.IsClosed
    End Function

End Class
