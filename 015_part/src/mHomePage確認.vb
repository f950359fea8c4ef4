''' <summary>
''' Shows administrators of editions other than 老健版, 特養版 and 介護医療院版 a support home page notice. It
''' appears only in trial mode or when FTP updates are off, and only after the 日付D_Int band has
''' changed since the date stored in PropDB.
''' </summary>
Module mHomePage確認
    Public Sub HomePageの確認()
        If FCLib.PropRes.IsUserAdmin = False Then Exit Sub
        Select Case True
            Case FCLib.fc.Is老健版
            Case FCLib.fc.Is特養版
            Case FCLib.fc.Is介護医療院版
            Case Else
                GoTo NEXTPROCESS
        End Select
        Exit Sub
NEXTPROCESS:

        '一定期間が過ぎたらHomePageについてのメッセージを表示する。
        '次のメッセージを表示すべき時間
        Dim 前回出力日付 As Date = FCLib.PropDB.Isバージョンアップ確認メッセージ出力日付
        If FCLib.mAdo.isNullDate(前回出力日付) Then
            ' The first call only records today, so the notice is not shown on that call.
            FCLib.PropDB.Isバージョンアップ確認メッセージ出力日付 = FCLib.fc.d日付関係.当日
        Else
            Dim flg As Boolean = False
            '上に記述した期間を経つとflg = true
            Dim t_today As Integer = FCLib.fc.d日付関係.日付D_Int(FCLib.fc.d日付関係.当日)
            Dim t As Integer
            t = FCLib.fc.d日付関係.日付D_Int(前回出力日付)

            ' Values fall into bands of 5–14, 15–24, and 25 or more or under 5. flg is set when
            ' the stored value lies in another band, for example today 20 and stored 10.
            If t_today >= 25 Or t_today < 5 Then
                If t >= 5 And t < 25 Then flg = True
            ElseIf t_today >= 5 And t_today < 15 Then
                If t >= 15 Or t < 5 Then flg = True
            Else
                If t_today >= 15 Or t_today < 25 Then
                    If t >= 25 Or t < 15 Then flg = True
                End If
            End If
            If fc_.Is体験版モード() Or FCLib.PropIni.IsFTPによる自動バージョンアップを行わない Then
                If flg Then
                    Dim form As New dホームページのご案内

                    form.バージョン表示._My文字列 = "Ver " & FCLib.fc.aシステム関係.バージョン番号_簡易()
                    If form.ShowDialog = Windows.Forms.DialogResult.OK Then
                        FCLib.fc.aシステム関係.URLまたはMailで開く("http://www.vendor.example/support/1523.html")
                    End If
                    ' The date is stored whether or not the dialog is accepted, so the next notice
                    ' waits for another band change.
                    FCLib.PropDB.Isバージョンアップ確認メッセージ出力日付 = FCLib.fc.d日付関係.当日
                End If
            End If
        End If

    End Sub
End Module
