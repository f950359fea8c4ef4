' Entry point: when started with no arguments, it copies settings into the ini files in the
' executable's own folder and prints a console message only when a target file cannot be created.
Imports System.IO
Imports System.Reflection
Module Module1

    Sub Main(args() As String)

        Dim cpTest As New CopyIniFile

        If Not args.Length = 0 Then

            Exit Sub

        End If

        Dim path As String = Assembly.GetExecutingAssembly.Location    'exeファイル名でフルパスを取得
        path = IO.Path.GetDirectoryName(path)                ' 実行ファイルが格納されたフォルダパスを取得　
        If Not cpTest.setPath(path) Then
            Exit Sub
        End If


        If Not cpTest.copyInitFile() Then
            Console.WriteLine("iniファイル作成エラー")
        End If

    End Sub

End Module
