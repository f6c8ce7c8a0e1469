' Stand-in for the debugging helper that reports the outcome of the last Windows API call. The
' calls here are stand-ins too (FileIO.vb), and they record their outcome in LastResult.
Public Class Debugging

    Friend Shared LastResult As String = "The operation completed successfully."

    Public Function ResultOfAPICall(ByVal functionName As String) As String
        Return functionName & ControlChars.CrLf & "  Result = " & LastResult
    End Function

End Class
