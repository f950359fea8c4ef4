' Startup form that runs recovery and initialization, hides itself, and checks whether a page was
' requested directly. Without a direct request it enforces single-instance startup, then registers
' itself as the main frame and either dispatches straight to the requested page or runs the normal
' start. MakeTitle builds the window caption from the database name, version, EXE timestamp,
' machine name, IP address, login user and office details.
Imports FCLib
Imports FCLib.fc

Public Class _fプログラム開始
    Private Sub _fプログラム開始_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        _Do復旧処理()

        Call _Init()
        Me.Icon = iアイコン関係.Getアイコン()

        Me.Visible = False

        Dim 直接指定あり As Boolean
        Dim majorNo As en.タブボタン_番号 = en.タブボタン_番号.TOP画面
        Dim minorNo As en.タブシート_番号 = en.タブシート_番号.TOP
        直接指定あり = _Is直接ページ指定(majorNo, minorNo)

        If Not 直接指定あり Then
            ' The duplicate-instance check is skipped only when Shift is held down and the INI
            ' debug flag is on; if either is false, a second instance is forced to exit.
            If My.Computer.Keyboard.ShiftKeyDown = False OrElse PropIni.IsIniDebug = False Then
                If _Is二重起動(False) Then
                    aシステム関係.強制終了()
                End If
            End If
        End If

        Run.メインフレームForm = Me

        Run.メインフレームForm.FormBorderStyle = Windows.Forms.FormBorderStyle.None '同時に <メインフレーム>.WindowState = FormWindowState.Maximized も発生させないとダメ

        If 直接指定あり Then
            'クライアントフォームの処理
            Run.DispatchPage(majorNo, minorNo, 0, False)
        Else
            Run.Start()
        End If
    End Sub
    Private mTitleString As String
    Public Sub MakeTitle()
        Dim others As String
        Dim myname As String
        Dim m自社情報 As cデータ_登録_自社情報
        others = ""
        others = PropRes.SQL_DbName
        others = others & " " & aシステム関係.バージョン番号() & " <" &
                 d日付関係.西暦YMDHM(fファイル関係.ファイルの更新日を取得(aシステム関係.実行時のEXEパスを追加した完全パスを作成(aシステム関係.実行時のEXE名() & ".Exe"))) & ">"
        myname = IniFc.GetString("MSEE", "ds")
        If "" = myname Then myname = nネットワーク関係.コンピュータ名()
        ' "(*)" marks that the configured MSEE/ds name equals this computer's name, which includes
        ' the fallback when it is empty; otherwise the real machine name is added in parentheses.
        If myname = nネットワーク関係.コンピュータ名() Then
            myname = myname & "(*)"
        Else
            myname = myname & "(" & My.Computer.Name & ")"
        End If
        others = others & " " & myname & " " & "IP:" & nネットワーク関係.IP_Address
        others = others & " " & PropRes.LoginUserName
        If PropRes.IsUserAdmin Then others = others & "(*)"
        m自社情報 = mCashManager.Get自社情報()
        others = others & " " & m自社情報.事業所番号 & " " & m自社情報.事業所名称
        Me.Text = others
    End Sub
    Public Sub RefreshTimer()
        Is強制キャッシュ = True
        RunNew_タブボタン_タブシート.Myタブボタン_時刻表示(Nothing, EventArgs.Empty)
    End Sub
    Public Is強制キャッシュ As Boolean
End Class
