' Checks a server for a newer program version and lets the user download it. Load disables OK and
' starts Timer1, so the check runs on the first tick. The tick picks a download URL by edition and
' downloads a version message file into the download folder under the executable path. It then
' validates the file's first line, records the local path of the compressed executable, and
' enables OK when the server version is higher. OK reuses that URL and path to download the
' executable and sets DialogResult from whether the download succeeded.
Imports System.Windows.Forms
Imports FCLib

Public Class dFTP自動バージョンアップ実行
    Dim msgTxt_Version As String 'ダウンロード先にあった最新Verメッセージテキスト
    ''' <summary>
    ''' Set in Timer1_Tick and read by OK_Button_Click, so OK only downloads correctly after a check
    ''' has set it.
    ''' </summary>
    Dim mエディション別のDownloadURL As String

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        'Xで閉じても印刷する場合があるので ダウンロード前に時刻をセット。
        RunTOP画面.FTP_最新EXEのDownload開始日時 = fc.d日付関係.当日(False)

        ' The remote file name is the part of the local target path after its last "\", so the
        ' server file and the local file share one name.
        If mダウンロード_アップロード.DownloadFile(mエディション別のDownloadURL,
                                                     Mid(mローカルのEXE自動アップデート.最新のFC圧縮EXE_パス, InStrRev(mローカルのEXE自動アップデート.最新のFC圧縮EXE_パス, "\") + 1),
                                                     "<download-user>", "<download-password>",
                                                     mローカルのEXE自動アップデート.最新のFC圧縮EXE_パス) Then

            ' The end time is recorded only on success, so a failed download leaves only the start
            ' time updated.
            RunTOP画面.FTP_最新EXEのDownload終了日時 = fc.d日付関係.当日(False)

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dFTP自動バージョンアップ実行_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The check is deferred to the timer tick. OK stays disabled unless that check enables it.
        Me.Timer1.Enabled = True
        Me.OK_Button.Enabled = False

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so the check runs once per dialog.
        Me.Timer1.Enabled = False

        Dim メッセージ行 As String()

        Dim downloadBaseDirPath As String = fc.aシステム関係.実行時のEXEパス() & "\download"

        '最後に自動アップデートしたダウンロードフォルダを作成・or初期化空にする
        mローカルのEXE自動アップデート.空のDownloadフォルダを作成(downloadBaseDirPath)

        'エディション別振り分け
        'メインプログラムを切り離し、バージョンアップEXEは共有にする
        mエディション別のDownloadURL = "http://updates.example/customer_download/v7/"

        ' Other editions keep the default URL set just above.
        If fc.Is特養版 Then
            mエディション別のDownloadURL = "http://updates.example/customer_download/v7_tokuyou/"
        ElseIf fc.Is老健版 OrElse fc.Is介護医療院版 Then
            mエディション別のDownloadURL = "http://updates.example/customer_download/v7_rouken/"
        End If

        'FTP　Downloadフォルダから　最新バージョン確認用のメッセージテキストをダウンロードする
        If Not mダウンロード_アップロード.DownloadFile(mエディション別のDownloadURL, FCLib.PropRes.DOWNLOAD_MESSAGE_TEXT,
                                                        "<download-user>", "<download-password>",
                                                        downloadBaseDirPath & "\" & FCLib.PropRes.DOWNLOAD_MESSAGE_TEXT) Then
            '最新バージョン確認・資料がダウンロードできなかった場合は
            Exit Sub
        End If


        'ダウンロードした最新バージョン確認用メッセージテキストのパス
        Dim DownLoadされた自動バージョンアップのメッセージファイル_パス As String = downloadBaseDirPath & "\" & FCLib.PropRes.DOWNLOAD_MESSAGE_TEXT

        '自動アップデートメッセージファイルが自動アップデート用フォルダに存在しない場合                        
        If Not fc.fファイル関係.Isファイルが存在(DownLoadされた自動バージョンアップのメッセージファイル_パス) Then
            Exit Sub 'ダウンロードした最新バージョン確認用メッセージテキストが見つからない
        End If

        '現在のプログラムVersion
        Dim ProgVersion As String = fc.aシステム関係.バージョン番号_簡易()

        メッセージ行 = Split(My.Computer.FileSystem.ReadAllText(DownLoadされた自動バージョンアップのメッセージファイル_パス, System.Text.Encoding.Default), vbCrLf)
        If メッセージ行 Is Nothing OrElse メッセージ行.Length = 0 Then
            Exit Sub
        End If

        'ダウンロードされたメッセージ先頭行のバージョン番号を検証する
        If Mid(ProgVersion, 1, 2) <> Mid(メッセージ行(0), 1, 2) OrElse
           Not fc.s文字関係.Is数値(Mid(メッセージ行(0), 5, 3), True, True) Then

            MsgBox("ダウンロード情報が不正のため更新できません。" &
                   "バージョン番号が「" & Mid(ProgVersion, 1, 2) & "N.NNN」ではありません。" & "- " & メッセージ行(0))
            Exit Sub
        End If

        'ダウンロードされた最新確認用メッセージVersion番号1.06
        Me.msgTxt_Version = Mid(メッセージ行(0), 1, 7)


        'ダウンロードされた最新の実行プログラムのパス
        mローカルのEXE自動アップデート.最新のFC圧縮EXE_パス =
                           String.Format("{0}\{1}{2}{3}",
                                     fc.aシステム関係.実行時のEXEパス(),
                                     PropRes.DOWNLOAD_FC_PROJECT_PREFIX,
                                     Mid(メッセージ行(0), 5, 3),
                                     ".ex_")


        'プログラムが更新されていたら　現在のプログラムVer < ダウンロードされたプログラムVer
        If fc.ToInt(Mid(ProgVersion, 5, 3), False) < fc.ToInt(Mid(メッセージ行(0), 5, 3), False) Then
            lblVersion確認メッセージ.Text = "最新のバージョンに更新できます。 （現バージョン：Ver " & ProgVersion &
                                            " <  最新バージョン：Ver " & Mid(メッセージ行(0), 1, 7) & "）"

            lblVersion確認メッセージ.ForeColor = System.Drawing.Color.FromArgb(0, 128, 0)
            OK_Button.Enabled = True
        Else
            lblVersion確認メッセージ.Text = "現在ご利用のバージョンは最新です。【現在のバージョン：Ver " & ProgVersion & "】"
            lblVersion確認メッセージ.ForeColor = System.Drawing.Color.FromArgb(0, 0, 220)

            ' Shift is read when the tick runs, so holding it then allows reinstalling the same
            ' version.
            OK_Button.Enabled = My.Computer.Keyboard.ShiftKeyDown 'シフト+バージョン確認メッセージにて開始
        End If

        If メッセージ行.Length > 1 Then
            Dim flgWrite As Boolean = False
            ' Lines are appended only after the first line starting with "----<". Marker lines
            ' themselves are never shown.
            For Idx As Integer = 1 To メッセージ行.Length - 1
                If "----<" = Mid(メッセージ行(Idx), 1, 5) Then
                    flgWrite = True
                ElseIf flgWrite Then
                    txtメッセージ.Text &= メッセージ行(Idx) & vbCrLf
                End If
            Next
        End If
    End Sub
End Class
