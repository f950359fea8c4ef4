''' <summary>
''' The resident tools of the cloud service: the certification tool (FCCert) and FCTool's start with Windows.
''' Stand-in for FCCert: that tool is an outside program that is not to be had, so the certification always refuses.
''' </summary>
Public Module m常駐ソフト関連

    ''' <summary>Certifies the office number and cloud ID; "00000000" means success. Always refused here (no FCCert).</summary>
    Public Function ExecFCCert(ByVal i事業所番号 As String, ByVal iクラウドID As String) As String
        Return "FCCert not available"
    End Function

    ''' <summary>Registers FCTool (in the program's folder) to start with Windows for the current user.</summary>
    Public Sub スタートアップ登録_FCTool()
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
            key.SetValue("FCTool", """" & IO.Path.Combine(Application.StartupPath, "FCTool.exe") & """")
        End Using
    End Sub

End Module
