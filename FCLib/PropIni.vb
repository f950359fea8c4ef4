''' <summary>
''' Settings read from the program's ini file (fc.IniFc).
''' </summary>
Partial Public Class PropIni
    ''' <summary>
    ''' [MSEE] ds; empty gives this computer's name.
    ''' </summary>
    Public Shared ReadOnly Property MSEE_ServerName As String
        Get
            Dim ds As String = fc.IniFc.GetString("MSEE", "ds")
            If ds = "" Then ds = Environment.MachineName
            Return ds
        End Get
    End Property

    Public Shared ReadOnly Property MSEE_InstanceName As String
        Get
            Return fc.IniFc.GetString("MSEE", "instance")
        End Get
    End Property

    Public Shared ReadOnly Property MSEE_DbName As String
        Get
            Return fc.IniFc.GetString("MSEE", "db")
        End Get
    End Property

    ''' <summary>
    ''' The ini file named (firstCare.ini, color.ini, message.ini) beside the exe.
    ''' </summary>
    Private Shared Function iniOf(ByVal iFile As String) As cIniFile
        Select Case iFile.ToLower
            Case "firstcare.ini" : Return fc.IniFc
            Case "color.ini" : If fc.IniColor IsNot Nothing Then Return fc.IniColor
            Case "message.ini" : If fc.IniMsg IsNot Nothing Then Return fc.IniMsg
        End Select
        Return New cIniFile(fc.aシステム関係.実行時のEXEパスを追加した完全パスを作成(iFile))
    End Function

    Public Shared Function GetString(ByVal iSection As String, ByVal iKey As String, Optional ByVal iFile As String = "firstCare.ini") As String
        Return iniOf(iFile).GetString(iSection, iKey)
    End Function

    Public Shared Function GetInt(ByVal iSection As String, ByVal iKey As String, Optional ByVal iFile As String = "firstCare.ini") As Integer
        Return fc.ToInt(GetString(iSection, iKey, iFile))
    End Function

    Public Shared Sub SetString(ByVal iSection As String, ByVal iKey As String, ByVal iValue As String, Optional ByVal iFile As String = "firstCare.ini")
        iniOf(iFile).PutString(iSection, iKey, iValue)
    End Sub

    ''' <summary>
    ''' "r,g,b" as a colour.
    ''' </summary>
    Public Shared Function ToRGB(ByVal iRGB As String, Optional ByVal iAlpha As Integer = 255) As Drawing.Color
        Dim v As String() = iRGB.Split(","c)
        Return Drawing.Color.FromArgb(iAlpha, fc.ToInt(v(0)), fc.ToInt(v(1)), fc.ToInt(v(2)))
    End Function
End Class
