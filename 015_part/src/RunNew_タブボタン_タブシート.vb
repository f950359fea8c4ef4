Imports FCLib

''' <summary>
''' The tab buttons of the main frame (top row of zBaseタブボタン: one per tab of the facility edition) and
''' the tab sheets of the tab shown (second row: one per screen). A click dispatches that tab's first sheet,
''' or that sheet, through Run.DispatchPage.
''' </summary>
Module RunNew_タブボタン_タブシート
    Private mタブボタン定義 As List(Of cタブボタン_定義)
    Private mタブシート As New List(Of MyPictureボタン)
    Private m時刻 As Label
    ''' <summary>The pages left by dispatching, newest last.</summary>
    Public 戻るページ As New List(Of cRunPage)

    Private Function シート(ParamArray minors() As en.タブシート_番号) As cタブシート_定義()
        ' The caption is the sheet's name after its tab's prefix: 施設管理_問合せ管理 gives 問合せ管理.
        Return minors.Select(Function(m) New cタブシート_定義(m, Mid(m.ToString, InStr(m.ToString, "_") + 1))).ToArray
    End Function

    ''' <summary>
    ''' The tabs and sheets that Run.DispatchPage and mRun_Brivaria serve for the facility edition.
    ''' </summary>
    Public Function Getタブボタン定義() As List(Of cタブボタン_定義)
        If mタブボタン定義 IsNot Nothing Then Return mタブボタン定義
        Dim s = en.タブシート_番号.TOP
        Dim r As New List(Of cタブボタン_定義)
        r.Add(New cタブボタン_定義(en.タブボタン_番号.お知らせ, Get背景Image(en.タブボタン_番号.お知らせ), "お知らせ", My.Resources.タブシートG_0_お知らせ_選択_クリック, My.Resources.タブシートG_0_お知らせ_選択_クリック, My.Resources.タブシートG_0_お知らせ_選択_クリック, シート(en.タブシート_番号.お知らせ_TOP)))
        r.Add(New cタブボタン_定義(en.タブボタン_番号.利用者情報, Get背景Image(en.タブボタン_番号.利用者情報), "利用者情報", My.Resources.タブシートG_1_利用者情報_通常, My.Resources.タブシートG_1_利用者情報_MO, My.Resources.タブシートG_1_利用者情報_選択_クリック,
            シート(en.タブシート_番号.利用者情報_TOP, en.タブシート_番号.利用者情報_基本, en.タブシート_番号.利用者情報_被保, en.タブシート_番号.利用者情報_公費, en.タブシート_番号.利用者情報_負担額, en.タブシート_番号.利用者情報_認定調査, en.タブシート_番号.利用者情報_注意事項, en.タブシート_番号.利用者情報_お薬手帳, en.タブシート_番号.利用者情報_一覧)))
        r.Add(New cタブボタン_定義(en.タブボタン_番号.施設利用管理, Get背景Image(en.タブボタン_番号.施設利用管理), "施設利用管理", My.Resources.タブシートG_2_アセスメント_通常, My.Resources.タブシートG_2_アセスメント_MO, My.Resources.タブシートG_2_アセスメント_選択_クリック,
            mRun_Brivaria.Makeタブ_Brivaria(en.タブボタン_番号.施設利用管理, シート(en.タブシート_番号.施設管理_TOP, en.タブシート_番号.施設管理_問合せ管理, en.タブシート_番号.施設管理_申込み管理, en.タブシート_番号.施設管理_面談報告, en.タブシート_番号.施設管理_入所判定管理, en.タブシート_番号.施設管理_空床管理, en.タブシート_番号.施設管理_床部屋状況表示, en.タブシート_番号.施設管理_送迎管理, en.タブシート_番号.施設管理_事業所日報, en.タブシート_番号.施設管理_預り金管理, en.タブシート_番号.施設管理_一覧))))
        r.Add(New cタブボタン_定義(en.タブボタン_番号.施設サービス計画, Get背景Image(en.タブボタン_番号.施設サービス計画), "サービス計画", My.Resources.タブシートG_3_サービス計画_通常, My.Resources.タブシートG_3_サービス計画_MO, My.Resources.タブシートG_3_サービス計画_選択_クリック,
            シート(en.タブシート_番号.施設サービス計画書_TOP, en.タブシート_番号.施設サービス計画書_アセスメント, en.タブシート_番号.施設サービス計画書_施設, en.タブシート_番号.施設サービス計画書_リハビリ計画, en.タブシート_番号.施設サービス計画書_栄養計画, en.タブシート_番号.施設サービス計画書_経過記録, en.タブシート_番号.施設サービス計画書_療養指導, en.タブシート_番号.施設サービス計画書_作成状況)))
        r.Add(New cタブボタン_定義(en.タブボタン_番号.施設予定管理, Get背景Image(en.タブボタン_番号.施設予定管理), "予定管理", My.Resources.タブシートG_4_予定管理_通常, My.Resources.タブシートG_4_予定管理_MO, My.Resources.タブシートG_4_予定管理_選択_クリック,
            シート(en.タブシート_番号.施設予定管理_TOP, en.タブシート_番号.施設予定管理_月間個人予定, en.タブシート_番号.施設予定管理_食事_入浴)))
        ' The TOP sheet of 日常業務 shows a screen only with the ini's その他情報 switch, so the tab opens on ケア記録.
        r.Add(New cタブボタン_定義(en.タブボタン_番号.施設日常業務, Get背景Image(en.タブボタン_番号.施設日常業務), "日常業務", My.Resources.タブシートG_5_日常業務_タブ数12_通常, My.Resources.タブシートG_5_日常業務_タブ数12_MOgif, My.Resources.タブシートG_5_日常業務_タブ数12_選択_クリック,
            mRun_Brivaria.Makeタブ_Brivaria(en.タブボタン_番号.施設日常業務, シート(en.タブシート_番号.施設日常業務_ケア記録, en.タブシート_番号.施設日常業務_レポート一覧, en.タブシート_番号.施設日常業務_外出外泊管理, en.タブシート_番号.施設日常業務_食事_入浴, en.タブシート_番号.施設日常業務_バイタル, en.タブシート_番号.施設日常業務_排泄管理, en.タブシート_番号.施設日常業務_報告連絡, en.タブシート_番号.施設日常業務_業務日誌, en.タブシート_番号.施設日常業務_連絡票, en.タブシート_番号.施設日常業務_食事予定, en.タブシート_番号.施設日常業務_ケア情報))))
        r.Add(New cタブボタン_定義(en.タブボタン_番号.施設実績管理, Get背景Image(en.タブボタン_番号.施設実績管理), "実績管理", My.Resources.タブシートG_6_実績管理_通常, My.Resources.タブシートG_6_実績管理_MO, My.Resources.タブシートG_6_実績管理_選択_クリック,
            シート(en.タブシート_番号.施設実績管理_TOP, en.タブシート_番号.施設実績管理_月間個人予定, en.タブシート_番号.施設実績管理_付帯サービス, en.タブシート_番号.施設実績管理_居住利用, en.タブシート_番号.施設実績管理_一覧表示)))
        r.Add(New cタブボタン_定義(en.タブボタン_番号.請求, Get背景Image(en.タブボタン_番号.請求), "請求管理", My.Resources.タブシートG_7_請求管理_通常, My.Resources.タブシートG_7_請求管理_MO, My.Resources.タブシートG_7_請求管理_選択_クリック,
            シート(en.タブシート_番号.請求_TOP, en.タブシート_番号.請求_国保連_データ出力, en.タブシート_番号.請求_利用者請求, en.タブシート_番号.請求_売掛入金管理, en.タブシート_番号.請求_履歴一覧)))
        r.Add(New cタブボタン_定義(en.タブボタン_番号.各種登録情報, Get背景Image(en.タブボタン_番号.各種登録情報), "各種登録情報", My.Resources.タブシートG_8_各種登録情報_通常, My.Resources.タブシートG_8_各種登録情報_MO, My.Resources.タブシートG_8_各種登録情報_選択_クリック,
            シート(en.タブシート_番号.各種登録情報_TOP, en.タブシート_番号.各種登録情報_職員, en.タブシート_番号.各種登録情報_保険者, en.タブシート_番号.各種登録情報_サービス事業所, en.タブシート_番号.各種登録情報_自社, en.タブシート_番号.各種登録情報_初期値, en.タブシート_番号.各種登録情報_保険外サービス, en.タブシート_番号.各種登録情報_部屋情報, en.タブシート_番号.各種登録情報_その他情報)))
        r.Add(New cタブボタン_定義(en.タブボタン_番号.維持管理, Get背景Image(en.タブボタン_番号.維持管理), "維持管理", My.Resources.タブシートG_9_維持管理_通常, My.Resources.タブシートG_9_維持管理_MO, My.Resources.タブシートG_9_維持管理_選択_クリック,
            シート(en.タブシート_番号.維持管理_TOP, en.タブシート_番号.維持管理_ユーザログイン, en.タブシート_番号.維持管理_スマート伝送申込)))
        mタブボタン定義 = r
        Return r
    End Function

    Public Function Get背景Image(ByVal major As en.タブボタン_番号) As Image
        Select Case major
            Case en.タブボタン_番号.お知らせ : Return My.Resources.背景_0_お知らせ
            Case en.タブボタン_番号.利用者情報 : Return My.Resources.S1_New背景_施設系_利用者情報
            Case en.タブボタン_番号.施設利用管理 : Return My.Resources.S2_New背景_施設系_施設利用管理
            Case en.タブボタン_番号.施設サービス計画 : Return My.Resources.S3_サービス計画_背景
            Case en.タブボタン_番号.施設予定管理 : Return My.Resources.S4_New背景_施設系_予定管理
            Case en.タブボタン_番号.施設日常業務 : Return My.Resources.S4_日常業務_背景2
            Case en.タブボタン_番号.施設実績管理 : Return My.Resources.S5_実績管理_背景
            Case en.タブボタン_番号.請求 : Return My.Resources.背景_7_請求
            Case en.タブボタン_番号.各種登録情報 : Return My.Resources.S8_New背景_施設系_各種登録情報
            Case en.タブボタン_番号.維持管理 : Return My.Resources.背景_9_維持
        End Select
        Return My.Resources.共通_背景
    End Function

    ''' <summary>
    ''' The tab's first sheet, where its button and the TOP screen's button lead.
    ''' </summary>
    Public Function Get最初のタブシート(ByVal major As en.タブボタン_番号) As en.タブシート_番号
        Return Getタブボタン定義().First(Function(t) t.MajorNo = major).タブシート_定義(0).MinorNo
    End Function

    ''' <summary>
    ''' Builds the tab buttons once, then marks the tab shown and lays out its sheets. The TOP screen has none.
    ''' </summary>
    Public Sub タブシート表示(ByVal major As en.タブボタン_番号, ByVal minor As en.タブシート_番号)
        Dim base As Panel = Run.メインフレームForm.zBaseタブボタン
        If m時刻 Is Nothing Then
            m時刻 = New Label With {.AutoSize = True, .Left = 930, .Top = 2}
            base.Controls.Add(m時刻)
            AddHandler Run.メインフレームForm.Timer1.Tick, AddressOf Myタブボタン_時刻表示
            Dim x As Integer = 0
            For Each t As cタブボタン_定義 In Getタブボタン定義()
                t.タブボタン = New MyPictureタブボタン With {._My文字列 = t.キャプション, .Tag = t, .Bounds = New Rectangle(x, 0, 92, 19),
                                                           ._Myタブボタン_ライン色 = t.アンダーライン色, ._Myタブボタン_ライン色_透明度 = t.アンダーライン透明度}
                AddHandler t.タブボタン._MyClick, Sub(s, e) Run.DispatchPage(t.MajorNo, t.タブシート_定義(0).MinorNo, t.タブシート_定義(0).PageNo)
                base.Controls.Add(t.タブボタン)
                x += 92
            Next
        End If
        base.Height = 38
        base.Width = Run.メインフレームForm.ClientSize.Width
        For Each b As MyPictureボタン In mタブシート
            base.Controls.Remove(b)
            b.Dispose()
        Next
        mタブシート.Clear()
        For Each t As cタブボタン_定義 In Getタブボタン定義()
            t.タブボタン._MyIs選択状態 = (t.MajorNo = major)
            If t.MajorNo <> major Then Continue For
            Dim x As Integer = 0
            For Each s As cタブシート_定義 In t.タブシート_定義
                s.Isタブ表示 = True : s.Isタブ有効 = True
                mBrivaria_タブ表示権限設定.Brivaria_タブ表示権限設定(s.MinorNo, s.Isタブ表示) ' R4 and 改善管理 only where the ini allows them
                If Not s.Isタブ表示 Then Continue For
                Dim w As Integer = Math.Max(84, TextRenderer.MeasureText(s.Text, base.Font).Width) ' a caption on one line
                s.タブシート = New MyPictureボタン With {._My文字列 = s.Text, .Bounds = New Rectangle(x, 19, w, 19), ._MyIs選択状態 = (s.MinorNo = minor),
                                                     ._Myイメージ_通常 = t.タブシート_ブランク_Image_通常, ._Myイメージ_フォーカス = t.タブシート_ブランク_Image_フォーカス,
                                                     ._Myイメージ_クリック = t.タブシート_ブランク_Image_クリック, ._Myイメージ_選択 = t.タブシート_ブランク_Image_クリック}
                Dim sheet = s
                AddHandler s.タブシート._MyClick, Sub(o, e) Run.DispatchPage(major, sheet.MinorNo, sheet.PageNo)
                mタブシート.Add(s.タブシート)
                base.Controls.Add(s.タブシート)
                x += w
            Next
        Next
    End Sub

    Public Sub Setタブボタン_戻る_ページ情報(ByVal page As cRunPage)
        戻るページ.Add(page)
    End Sub

    Public Function IsAdmin権限() As Boolean
        Return PropRes.IsUserAdmin
    End Function

    ''' <summary>
    ''' The main frame's timer (each second): the clock in the tab row, and with Is強制キャッシュ, once no save
    ''' holds the lock, the cache is read again and the lists take its changes.
    ''' </summary>
    Public Sub Myタブボタン_時刻表示(ByVal sender As Object, ByVal e As EventArgs)
        If m時刻 IsNot Nothing Then m時刻.Text = Now.ToString("HH:mm")
        If Run.メインフレームForm Is Nothing OrElse Not Run.メインフレームForm.Is強制キャッシュ OrElse cAdo.Isロック中 Then Exit Sub
        Run.メインフレームForm.Is強制キャッシュ = False
        mCashManager.自動キャッシュ更新()
    End Sub
End Module
