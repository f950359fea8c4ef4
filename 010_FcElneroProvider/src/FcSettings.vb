' Reads values from FirstCare.ini in the application's directory through the Win32 profile API and
' builds a SQL Server connection string from them. GetFcIniValue returns the given default when a
' key yields nothing or only spaces. For unexpected Win32 errors it throws, including the system's
' error text.
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO

Module FcSettings
    ' Used for .net error messages.
    Private Const FORMAT_MESSAGE_FROM_SYSTEM As Integer = &H1000

    ' API to read the initialization information.
    Private Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias _
    "GetPrivateProfileStringA" (ByVal lpAppName As String, _
    ByVal lpKeyName As String, _
    ByVal lpDefault As String, _
    ByVal lpReturnedString As String, _
    ByVal nSize As Integer, _
    ByVal lpFileName As String) As Integer

    ' API for error handling.
    Private Declare Function FormatMessage Lib "KERNEL32.DLL" Alias "FormatMessageA" ( _
        ByVal dwFlags As Integer, _
        ByRef lpSource As IntPtr, _
        ByVal dwMessageId As Integer, _
        ByVal dwLanguageId As Integer, _
    ByVal lpBuffer As StringBuilder, _
        ByVal nSize As Integer, _
        ByRef Arguments As IntPtr) As Integer

    '--------------------------------------------------
    '指定したセクション、キー名で FirstCare.iniからデータを取り出す。
    '--------------------------------------------------
    Private Function GetFcIniValue(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
        Dim fcIniPath As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "FirstCare.ini")
        ' The API copies a null-terminated value into this 255-character buffer, so longer values
        ' are cut short.
        Dim value As String = Space(255)
        Dim ret As Integer

        ret = GetPrivateProfileString(section, key, defaultValue, value, Len(value), fcIniPath)
        ' A zero return means nothing was copied. Error codes 0 and 2 fall through to the default
        ' handling below, and any other code is formatted into the thrown message.
        If ret = 0 Then
            Dim lastError As Integer = Marshal.GetLastWin32Error()
            Select Case lastError
                Case 0
                Case 2
                    '該当のキーがない場合はデフォルト値を返す
                Case Else
                    Dim errorMessage = New StringBuilder(255)
                    FormatMessage(FORMAT_MESSAGE_FROM_SYSTEM, IntPtr.Zero, lastError, 0, errorMessage, errorMessage.Capacity, IntPtr.Zero)
                    Throw New Exception("【iniファイル読み込み】" & lastError & " 項目名：" & section & "." & key & vbCrLf & errorMessage.ToString)
            End Select
        End If
        ' Keeps only the text before the terminator the API wrote, which also drops the buffer's
        ' unused spaces.
        value = Left(value, InStr(value, vbNullChar) - 1)

        ' A key that is present but blank, such as "db=", also yields the default.
        If value.Trim.Length = 0 Then
            Return defaultValue
        Else
            Return value
        End If
    End Function

    ''' <summary>
    ''' FirstCare.iniから SQL Server接続文字列を作る
    ''' </summary>
    ''' <returns>接続文字列</returns>
    Public Function GetSqlConnectionString() As String
        Dim builder = New System.Data.SqlClient.SqlConnectionStringBuilder()
        ' For example, ds=srv with instance=SQLEXPRESS gives the data source srv\SQLEXPRESS.
        ' Without ds the server is localhost, and an empty instance leaves the name unchanged.
        builder.DataSource = GetFcIniValue("MSEE", "ds", "localhost")
        Dim instance = GetFcIniValue("MSEE", "instance", "")
        If Not String.IsNullOrEmpty(instance) Then
            builder.DataSource &= "\" & instance
        End If
        builder.InitialCatalog = GetFcIniValue("MSEE", "db", "")
        builder.UserID = "sa"
        builder.Password = "<DB_PASSWORD>"
        Return builder.ToString
    End Function

End Module
