' Declares Windows entry points for enumerating network resources, copying bytes into a structure,
' copying strings and bringing a window to the front. The mpr.dll enumeration runs in order:
' WNetOpenEnum yields a handle, WNetEnumResource fills a byte buffer, MoveMemory_NETRESOURCE
' copies that buffer into a NETRESOURCE, and WNetCloseEnum releases the handle.
Imports System.Runtime.InteropServices

''' <summary>
''' Windows functions the programs call. They exist only on Windows.
''' </summary>
Partial Public Class Win32API
    ''' <summary>
    ''' Sequential layout keeps the fields in the order the native structure uses; Auto charset
    ''' marshals the strings the same way as the Auto declarations.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Public Structure NETRESOURCE
        Public dwScope As Integer
        Public dwType As Integer
        Public dwDisplayType As Integer
        Public dwUsage As Integer
        Public lpLocalName As String
        Public lpRemoteName As String
        Public lpComment As String
        Public lpProvider As String
    End Structure

    Public Declare Auto Function WNetOpenEnum Lib "mpr.dll" (ByVal dwScope As Integer, ByVal dwType As Integer, ByVal dwUsage As Integer, ByRef lpNetResource As NETRESOURCE, ByRef lphEnum As Integer) As Integer
    ''' <summary>
    ''' lpcCount and lpBufferSize are passed by reference, so the function both reads and updates
    ''' them.
    ''' </summary>
    Public Declare Auto Function WNetEnumResource Lib "mpr.dll" (ByVal hEnum As Integer, ByRef lpcCount As Integer, ByVal lpBuffer() As Byte, ByRef lpBufferSize As Integer) As Integer
    Public Declare Function WNetCloseEnum Lib "mpr.dll" (ByVal hEnum As Integer) As Integer
    ''' <summary>
    ''' Copies size bytes from src into dest, so size must not exceed either the buffer or the
    ''' structure.
    ''' </summary>
    Public Declare Auto Sub MoveMemory_NETRESOURCE Lib "kernel32.dll" Alias "RtlMoveMemory" (ByRef dest As NETRESOURCE, ByVal src() As Byte, ByVal size As Integer)
    Public Declare Auto Function lstrcpy Lib "kernel32.dll" (ByVal lpString1 As String, ByVal lpString2 As String) As Integer
    Public Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hWnd As IntPtr) As Boolean

    ''' <summary>
    ''' The LHA archiver DLL of the claims transmission software: runs an archiver command line ("a archive.lzh file").
    ''' </summary>
    Public Declare Function Unlha Lib "unlha32.dll" (ByVal hWnd As Integer, ByVal szCmdLine As String, ByVal szOutput As String, ByVal dwSize As Integer) As Integer
End Class
