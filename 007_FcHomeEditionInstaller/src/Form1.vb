''' <summary>
''' Each edition button picks an edition code, a folder name and an icon index, writes the code to
''' the INI file, then creates shortcuts named by the folder name. Success exits with code 0, while
''' any exception shows its message and exits with -1.
''' </summary>
Public Class Form1

    Private Sub btn_Click(sender As Object, e As EventArgs) Handles btn老健.Click, btn地特.Click, btn地域特定.Click, btn特養.Click, btn特定施設.Click, btnGH.Click, btn介護医療院.Click
        Try

            Dim edition As String = ""
            Dim folderName As String = ""
            Dim iconNo As Integer = 0
            If sender Is btnGH Then
                edition = "GH"
                folderName = "GH"
                iconNo = 0
            ElseIf sender Is btn特定施設 Then
                edition = "特定施設"
                folderName = "特定施設"
                iconNo = 1
            ElseIf sender Is btn地域特定 Then
                edition = "地特"
                folderName = "地域密着型特定施設"
                iconNo = 1
            ElseIf sender Is btn特養 Then
                edition = "特養"
                folderName = "特養"
                iconNo = 2
            ElseIf sender Is btn地特 Then
                edition = "小特"
                folderName = "小規模特養"
                iconNo = 2
            ElseIf sender Is btn老健 Then
                edition = "老健"
                folderName = "老健"
                iconNo = 2
            ElseIf sender Is btn介護医療院 Then
                edition = "医療院"
                folderName = "医療院"
                iconNo = 2
            End If

            Dim writer As New IniFileWriter
            writer.write(edition)

            Dim gen As New ShortCutGenarator
            ' The folder name, not the code, goes into shortcut names: btn地域特定 writes 地特 but
            ' yields FirstCareV7(地域密着型特定施設版).lnk.
            gen.generate(folderName, iconNo)

            Environment.Exit(0)


        Catch ex As Exception
            MsgBox(ex.Message)
            Environment.Exit(-1)
        End Try

    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close request is refused, which is why both outcomes above end through
        ' Environment.Exit.
        e.Cancel = True
    End Sub


End Class
