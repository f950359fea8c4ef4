Imports FCLib

''' <summary>
''' The start of the program after the main frame loads: the login of a staff member, the licence, and the
''' TOP screen of the database's edition, whose buttons open each tab through Run.DispatchPage.
''' </summary>
Module RunTOP画面
    Private mTOP画面 As Form

    Public FTP_最新EXEのDownload開始日時 As Date
    Public FTP_最新EXEのDownload終了日時 As Date

    Public Property IsVisible_TOP画面 As Boolean
        Get
            Return mTOP画面 IsNot Nothing AndAlso mTOP画面.Visible
        End Get
        Set(value As Boolean)
            If mTOP画面 IsNot Nothing Then mTOP画面.Visible = value
        End Set
    End Property

    Public Sub Top画面_Show()
        If Not fc_.__Isログインダイアログ表示済み Then
            fc_.__Isログインダイアログ表示済み = True
            If Not ログイン() OrElse Not 認証() Then
                fc.aシステム関係.強制終了()
                Exit Sub
            End If
            Run.メインフレームForm.MakeTitle()
        End If
        If mTOP画面 Is Nothing OrElse mTOP画面.IsDisposed Then
            mTOP画面 = NewTOP画面()
            mTOP画面.Icon = fc_.iアイコン関係.Getアイコン()
            mTOP画面.StartPosition = FormStartPosition.CenterScreen
            AddHandler mTOP画面.FormClosed, Sub(s, e) If Not Run.メインフレームForm.Visible Then Run.メインフレームForm.Close()
            Dim tabs() As en.タブボタン_番号 = {en.タブボタン_番号.利用者情報, en.タブボタン_番号.施設利用管理, en.タブボタン_番号.施設サービス計画, en.タブボタン_番号.施設予定管理,
                                             en.タブボタン_番号.施設日常業務, en.タブボタン_番号.施設実績管理, en.タブボタン_番号.請求, en.タブボタン_番号.各種登録情報, en.タブボタン_番号.維持管理}
            Dim names() As String = {"My利用者ボタン", "My施設利用管理", "Myサービス計画", "My予定管理", "My日常業務", "My実績管理", "My請求管理", "My登録情報", "My維持管理"}
            For i As Integer = 0 To names.Length - 1
                Dim major = tabs(i)
                AddHandler DirectCast(mTOP画面.Controls.Find(names(i), True)(0), MyImageボタン)._MyClick,
                    Sub(s, e) Run.DispatchPage(major, RunNew_タブボタン_タブシート.Get最初のタブシート(major), 0)
            Next
            AddHandler DirectCast(mTOP画面.Controls.Find("My終了ボタン", True)(0), MyImageボタン)._MyClick, Sub(s, e) mTOP画面.Close()
        End If
        mTOP画面.Show()
    End Sub

    ''' <summary>
    ''' 特養, 老健 and 介護医療院 share one template; the 生活介護 editions have theirs for GH and for 特定施設.
    ''' </summary>
    Public Function NewTOP画面() As Form
        If fc.Is特養版 OrElse fc.Is老健版 OrElse fc.Is介護医療院版 Then Return New fひな型_TOP画面_特養老健版
        If m認証.Is認証_生活介護版_GH Then Return New fひな型_TOP画面_GH
        Return New fひな型_TOP画面_特定施設版
    End Function

    ''' <summary>
    ''' The login dialog until the password of the chosen staff member fits; False when it is closed.
    ''' </summary>
    Private Function ログイン() As Boolean
        Do
            Using d As New dログイン
                If d.ShowDialog() <> DialogResult.OK Then Return False
                Dim code As String = CType(d.cmbユーザ名.SelectedItem, cComboData).内部キー
                If Isパスワード一致(code, d.PasswordTextBox.Text) Then Exit Do
                MsgBox("パスワードが違います。")
            End Using
        Loop
        Return True
    End Function

    ''' <summary>
    ''' The staff member's stored password (none stored: an empty one). The built-in admin, offered and accepted
    ''' only while no staff member is admin (as the login's list), has the password admin. Sets the login user of PropRes.
    ''' </summary>
    Public Function Isパスワード一致(ByVal code As String, ByVal password As String) As Boolean
        Dim found As Boolean = False, isStaffAdmin As Boolean = False
        For Each r As cAdo In New SelectAll("M_登録情報_職員")
            If r.GetBoolean("権限_Admin") Then isStaffAdmin = True
            If r.GetString("職員コード") <> code Then Continue For
            If r.GetString("パスワード") <> password Then Return False
            PropRes.LoginUserName = r.GetString("職員名称_姓") & " " & r.GetString("職員名称_名")
            PropRes.IsUserAdmin = r.GetBoolean("権限_Admin")
            found = True
        Next
        If Not found Then
            If LCase(code) <> "admin" OrElse password <> "admin" OrElse isStaffAdmin Then Return False
            PropRes.LoginUserName = "admin"
            PropRes.IsUserAdmin = True
        End If
        PropRes.LoginUserId = code
        Return True
    End Function

    ''' <summary>
    ''' The caches and the licence: without a licence number the licence dialog (register a number, or the
    ''' trial) comes first. Then this computer takes a place among the logins the licence allows.
    ''' </summary>
    Private Function 認証() As Boolean
        mCashManager.ReloadCashData(True)
        If PropDB.FC_認証番号 = "" AndAlso Not fc_.Is体験版モード Then
            Using d As New d認証
                Dim r = d.ShowDialog()
                If d.Is体験版Click Then
                    fc.Is体験版ボタン押下による体験版モード = True
                    fc_.Is体験版モード = True
                ElseIf r <> DialogResult.OK Then
                    Return False
                End If
            End Using
            mCashManager.ReloadCashData(True)
        End If
        Dim services(100) As Boolean
        m認証.Get新認証番号(services)
        Return ログイン数の登録()
    End Function

    ''' <summary>
    ''' One row of M_ログインユーザー情報 per computer. A computer not yet listed is refused when the licence's
    ''' number of clients is taken.
    ''' </summary>
    Public Function ログイン数の登録() As Boolean
        Dim pc As String = fc.nネットワーク関係.コンピュータ名()
        Dim others As Integer = 0
        For Each r As cAdo In New SelectUpdate("M_ログインユーザー情報", "")
            If r.GetString("ログイン名") <> pc Then
                others += 1
                Continue For
            End If
            r.SetDate("ログイン情報", fc.d日付関係.当日(False))
            r.Update()
            Return True
        Next
        If others >= m認証.Calc認証番号からクライアント数_計算("", "") Then
            MsgBox("ログインできるコンピュータの数(" & m認証.Calc認証番号からクライアント数_計算("", "") & ")を超えています。")
            Return False
        End If
        For Each r As cAdo In New SelectAppend("M_ログインユーザー情報")
            r.Append()
            r.SetString("ログイン名", pc)
            r.SetDate("ログイン情報", fc.d日付関係.当日(False))
            r.Update()
        Next
        Return True
    End Function

    Public Sub Clearログイン数()
        For Each r As cAdo In New SelectUpdate("M_ログインユーザー情報", "", Nothing)
            r.Delete()
            r.Update()
        Next
    End Sub

    Public Sub Clear全ユーザーのパスワード()
        For Each r As cAdo In New SelectUpdate("M_登録情報_職員", "", Nothing)
            r.SetString("パスワード", "")
            r.Update()
        Next
    End Sub

    ''' <summary>
    ''' The maintenance password is not part of this program: none fits.
    ''' </summary>
    Public Function Getログインユーザー数クリア_パスワード() As String
        Return vbNullChar
    End Function

    ''' <summary>
    ''' After a download of the newest program (dFTP自動バージョンアップ実行 stamps its start and end), its
    ''' installer runs and this program ends.
    ''' </summary>
    Public Sub Do最新のEXEダウンロード後の処理()
        If mAdo.isNullDate(FTP_最新EXEのDownload終了日時) OrElse FTP_最新EXEのDownload終了日時 < FTP_最新EXEのDownload開始日時 Then Exit Sub
        MsgBox("最新のプログラムをダウンロードしました。終了して更新します。")
        Process.Start(mローカルのEXE自動アップデート.最新のFC圧縮EXE_パス)
        fc.aシステム関係.強制終了()
    End Sub
End Module
