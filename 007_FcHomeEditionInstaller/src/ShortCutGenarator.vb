''' <summary>
''' Builds a FirstCareV7S.exe shortcut on the all-users desktop and again in an all-users Start menu
''' folder, using the WScript.Shell COM object and releasing each COM object once used.
''' </summary>
Public Class ShortCutGenarator
    Public Const version = "FirstCareV7"
    Public Sub generate(edition As String, iconNo As Integer)
        ' Late-bound shell object (WScript.Shell); create relies on it providing CreateShortcut.
        Dim Shell32 As Object = CreateObject("WScript.Shell")
        create(Shell32, edition, iconNo, Environment.GetFolderPath(Environment.SpecialFolder.CommonDesktopDirectory))
        ' The folder suffix is the last character of version, so FirstCareV7 gives ファーストケアVer7.
        Dim Dir As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonPrograms) & "\ファーストケアVer" & Microsoft.VisualBasic.Right(version, 1)
        '存在しない場合は生成
        If Not IO.Directory.Exists(Dir) Then
            IO.Directory.CreateDirectory(Dir)
        End If
        create(Shell32, edition, iconNo, Dir)


        If Runtime.InteropServices.Marshal.IsComObject(Shell32) Then Runtime.InteropServices.Marshal.FinalReleaseComObject(Shell32)
    End Sub


    Private Sub create(shell As Object, edition As String, iconNo As Integer, direcotry As String)
        ' For example, edition GH yields FirstCareV7(GH版).lnk in the given directory.
        Dim lnkFile As String = IO.Path.Combine(direcotry, String.Format("FirstCareV7({0}版).lnk", edition))

        Dim Link As Object = shell.CreateShortcut(lnkFile)
        Link.TargetPath = IO.Path.Combine(My.Application.Info.DirectoryPath, "FirstCareV7S.exe")
        ' IconLocation takes "path,index", so iconNo picks that icon inside the exe.
        Link.IconLocation = Link.TargetPath & "," & iconNo

        Link.Save()
        If Runtime.InteropServices.Marshal.IsComObject(Link) Then Runtime.InteropServices.Marshal.FinalReleaseComObject(Link)
    End Sub
End Class
