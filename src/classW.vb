' Starts another program through the native CreateProcess in coredll. CreateProc passes no
' attributes, creation flags, environment or current directory, and returns True when the native
' call returns nonzero. ProcessInfo receives the new process and thread handles and IDs.
Imports System.Runtime.InteropServices

Public Class Wireless

    <DllImport("CoreDll.DLL", SetLastError:=True)> _
    Private Shared Function CreateProcess(ByVal imageName As String, ByVal cmdLine As String, _
                 ByVal lpProcessAttributes As IntPtr, ByVal lpThreadAttributes As IntPtr, _
                 ByVal boolInheritHandles As Integer, ByVal dwCreationFlags As Integer, _
                 ByVal lpEnvironment As IntPtr, ByVal lpszCurrentDir As IntPtr, _
                 ByVal si() As Byte, ByVal pi As ProcessInfo) As Integer
    End Function

    <DllImport("CoreDll.dll")> _
    Private Shared Function GetLastError() As Integer
    End Function

    Public Shared Function CreateProc(ByVal ExeName As String, ByVal CmdLine As String, _
                                ByVal pi As ProcessInfo) As Boolean
        ' pi is passed ByVal, so when the caller gives Nothing, the new object is seen only here.
        If pi Is Nothing Then pi = New ProcessInfo
        ' A zero-filled 128-byte buffer is sent as the startup information.
        Dim si(127) As Byte
        Return CreateProcess(ExeName, CmdLine, IntPtr.Zero, IntPtr.Zero, _
                             0, 0, IntPtr.Zero, IntPtr.Zero, si, pi) <> 0
    End Function

End Class

''' <summary>
''' Sequential layout keeps the fields in the order that the native process information expects.
''' </summary>
<StructLayout(LayoutKind.Sequential)> _
Public Class ProcessInfo
    ' Fields
    Public hProcess As IntPtr
    Public hThread As IntPtr
    Public ProcessId As Integer
    Public ThreadId As Integer
End Class
