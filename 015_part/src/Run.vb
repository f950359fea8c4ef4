' Keeps the shared state of the main window: the main frame form, the common list forms, the
' current tab, sheet and page numbers, and the screen class and form on show. Start hooks the
' frame's events and shows the TOP screen. DispatchPage switches screens: it closes the old form,
' reloads settings, picks a screen class by major, minor and page number, and hands it to
' Dispatchクライアント, which docks its form into the frame. The balloon and dialog Show methods park
' the sheet's class and form in the Save fields and disable the frame; their Closed partners swap
' them back, so every successful Show needs its Closed. InitWindow builds the user list, registers
' it in the two parallel list collections and creates the cover picture box that DispatchPage
' uses.
Imports FCLib

Module Run

    ''' <summary>
    ''' Closedサービス種類吹き出し hands this to the restored class's サービス種類吹き出し_Closed_V4 when
    ''' サービス種類吹き出し_スケジュールデータ is Nothing; this module reads it but does not set it.
    ''' </summary>
    Public サービス種類吹き出し_スケジュールデータ_V4 As cV4_請求_基本


    Public 提供票日付ボタンの吹き出し表示 As en.提供票_日付ボタン


    ''' <summary>
    ''' The client rectangle each sheet is moved to by Dispatchクライアント. InitWindow sizes mPic背景_目隠し用
    ''' from the same four values, offset by 1 and 2 pixels.
    ''' </summary>
    Private mクライアントForm_Left As Integer = 0
    Private mクライアントForm_Top As Integer = 38
    Private mクライアントForm_Width As Integer = 1014
    Private mクライアントForm_Height As Integer = 664

    ''' <summary>
    ''' Stays Nothing after Start when the debug flag is set. The お知らせ branch of DispatchPage
    ''' creates it when it is missing or its client form is gone, and otherwise reuses it.
    ''' </summary>
    Private osirase As cお知らせ_画面
    Public メインフレームForm As _fプログラム開始
    ''' <summary>
    ''' Built in InitWindow and added to the frame's controls. DispatchPage lays it over the client
    ''' area with the next tab's background while the old sheet closes and the new one builds, then
    ''' moves it behind the new sheet.
    ''' </summary>
    Private mPic背景_目隠し用 As PictureBox
    Public 利用者リストForm As f利用者リスト
    Public 職員リストForm As f職員リスト
    Public 保険者リストForm As f保険者リスト
    Public 保険外サービスリストForm As f保険外サービスリスト
    Public 事業所リストForm As f事業所リスト
    Public 申込み者リストForm As f申込み者リスト
    Public 入所判定リストForm As f入所判定リスト
    Public 日付情報リストForm As f日付情報リスト

    Public Is利用者リスト座標初期化済み As Boolean = False
    Public Is職員リスト座標初期化済み As Boolean = False
    Public Is保険者リスト座標初期化済み As Boolean = False
    Public Is保険外サービスリスト座標初期化済み As Boolean = False
    Public Is事業所リスト座標初期化済み As Boolean = False
    Public Is申込み者リスト座標初期化済み As Boolean = False
    Public Is入所判定リスト座標初期化済み As Boolean = False
    Public Is日付情報リスト座標初期化済み As Boolean = False

    ''' <summary>
    ''' Set True just for the call to the screen class's FormClosing in メインフレームForm_Closing and
    ''' reset right after it, so that handler can tell the frame is closing.
    ''' </summary>
    Public Isクローズボタン押下 As Boolean
    Public Is利用者リスト_メインフレームと連動 As Boolean
    Public 利用者リスト_表示座標 As Point

    ''' <summary>
    ''' Index i of this list goes with index i of XXリストForm_Show_リスト: show共通一覧リスト_Sub walks both by
    ''' one counter, so forms and show delegates must be added in pairs and in the same order. Each
    ''' form's Tag holds the en.XXリスト表示 name that Show共通一覧リスト matches.
    ''' </summary>
    Public XXリストForm_リスト As New List(Of Form)
    Public XXリストForm_Show_リスト As New List(Of ShowXXリスト)
    Delegate Sub ShowXXリスト(ByVal isVisible As Boolean)

    ''' <summary>
    ''' Maps a major tab to a fixed RGB colour, with several tabs sharing one; the nested CType
    ''' calls yield the plain integers shown. A tab not named in any Case falls out of the Select
    ''' and gets Nothing, the default Color value.
    ''' </summary>
    Public Function Get背景色と枠色(ByVal major As en.タブボタン_番号) As Color

        Select Case major
            Case en.タブボタン_番号.利用者情報
                Return System.Drawing.Color.FromArgb(CType(CType(157, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(163, Byte), Integer))

            Case en.タブボタン_番号.アセスメント, en.タブボタン_番号.施設利用管理, en.タブボタン_番号.入居状況管理
                Return System.Drawing.Color.FromArgb(CType(CType(186, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(138, Byte), Integer))

            Case en.タブボタン_番号.居宅サービス計画, en.タブボタン_番号.施設サービス計画
                Return System.Drawing.Color.FromArgb(CType(CType(144, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(218, Byte), Integer))

            Case en.タブボタン_番号.施設予定管理, en.タブボタン_番号.予定管理, en.タブボタン_番号.健康管理
                Return System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(197, Byte), Integer), CType(CType(232, Byte), Integer))

            Case en.タブボタン_番号.日常業務, en.タブボタン_番号.施設日常業務, en.タブボタン_番号.フロント業務
                Return System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(148, Byte), Integer))

            Case en.タブボタン_番号.施設実績管理, en.タブボタン_番号.実績管理, en.タブボタン_番号.利用管理
                Return System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(169, Byte), Integer))

            Case en.タブボタン_番号.請求
                Return System.Drawing.Color.FromArgb(CType(CType(112, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(180, Byte), Integer))

            Case en.タブボタン_番号.各種登録情報
                Return System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(183, Byte), Integer))

            Case en.タブボタン_番号.維持管理
                Return System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer), CType(CType(178, Byte), Integer))

        End Select

    End Function

    ''' <summary>
    ''' Expects メインフレームForm to be assigned first: AddHandler on a Nothing form raises a
    ''' NullReferenceException. The TOP sheet is drawn and MajorNo/MinorNo are set before RunTOP画面
    ''' shows the TOP screen.
    ''' </summary>
    Public Sub Start()
        If PropIni.IsDebug_ログイン後_利用者情報TOPを表示 Then
            osirase = Nothing
        Else
            osirase = New cお知らせ_画面()
        End If
        ' The common list starts out counted as open, so the first list shown after a dispatch
        ' opens.
        mIsRiyosyaVisible = True
        AddHandlerSub_メインフレームForm関連()
        Dim Tag_Major As en.タブボタン_番号 = en.タブボタン_番号.TOP画面
        Dim Tag_Minor As en.タブシート_番号 = en.タブシート_番号.TOP
        RunNew_タブボタン_タブシート.タブシート表示(Tag_Major, Tag_Minor)
        MajorNo = en.タブボタン_番号.TOP画面
        MinorNo = en.タブシート_番号.TOP
        RunTOP画面.Top画面_Show()
    End Sub

    Public サービス種類吹き出し_スケジュールデータ As c請求_基本
    Public サービス種類吹き出し_計画書_スケジュール As List(Of c週間DB_計画書)
    Public サービス種類吹き出し_戻り値 As en.吹き出し_戻り値
    Public サービス種類吹き出し_削除で月間提供票は残す As Boolean

    Public サービス種類吹き出し_短期系_期間重複スケジュールの削除 As Boolean
    Public サービス種類吹き出し_短期系_期間重複スケジュールの初日と最終日オプション As Boolean

    Public 吹き出し_転室元_スケジュール As cデータ_予約情報
    Public 吹き出し_予約_スケジュール As cデータ_予約情報

    Private mIsキャッシュスケジュール_初回のみ As Boolean = True
    Public Sub Initキャッシュ_スケジュール情報空読み()
        If mIsキャッシュスケジュール_初回のみ = False Then Exit Sub
        mIsキャッシュスケジュール_初回のみ = False
    End Sub

    Public 利用者一覧リスト付き_ダイアログ_補足情報 As String = ""
    ''' <summary>
    ''' Show利用者一覧リスト付き_ダイアログ resets this to キャンセル_閉じる before each dialog is shown, so a dialog
    ''' closed without setting it reports a cancel.
    ''' </summary>
    Public 利用者一覧リスト付き_ダイアログ_戻り値 As en.吹き出し_戻り値

    Public 日常業務吹き出し_データ As cデータ_日常業務_報告と連絡

#Region " クライアントClassからの画面呼出し "
    ''' <summary>
    ''' DispatchPage clears this before the old sheet is torn down.
    ''' </summary>
    Public クライアントFormLoadCompeted As Boolean = False

    ''' <summary>
    ''' The page on show. DispatchPage pushes the old triple onto the back history before
    ''' overwriting it. Isサービス計画書_全般 and the common-list methods choose by these values.
    ''' </summary>
    Public MajorNo As en.タブボタン_番号 = en.タブボタン_番号.TOP画面
    Public MinorNo As en.タブシート_番号 = en.タブシート_番号.TOP
    Public PageNo As Integer = 0

    ''' <summary>
    ''' The sheet form on show. DispatchPage sets it to Nothing before building the next screen
    ''' class, and Dispatchクライアント uses it without a check, so the new class must assign it while it
    ''' is built.
    ''' </summary>
    Public クライアントForm As Form
    ''' <summary>
    ''' The form a balloon or dialog is shown over. The Show methods read it without setting it, so
    ''' it must be set before they are called. The Closed methods move it back into クライアントForm and
    ''' clear it.
    ''' </summary>
    Public SaveクライアントForm As Form
    ''' <summary>
    ''' The Show methods give the balloon this client size and centre it by it.
    ''' </summary>
    Public クライアントForm_初期ClientSize As Size

    Public クライアントClass As c画面_基本
    ''' <summary>
    ''' Holds the sheet's class while a balloon or dialog class is current in クライアントClass.
    ''' Closedサービス種類吹き出し and Closed利用者一覧リスト付き_ダイアログ restore it and clear it.
    ''' </summary>
    Public SaveクライアントClass As c画面_基本


    ''' <summary>
    ''' Makes newClass current and docks the form it put in クライアントForm into the frame as a
    ''' borderless MDI child. The form is shown first, then moved to the fixed client rectangle,
    ''' repainted and sent to the back, below Panel1 and the tab bar that were just brought to the
    ''' front.
    ''' </summary>
    Public Sub Dispatchクライアント(ByVal newClass As c画面_基本)
        クライアントClass = newClass

        Dim clientFrm As Form = クライアントForm

        'Parent指定でClient仮表示。後でZorder Back必要
        clientFrm.MdiParent = メインフレームForm
        clientFrm.FormBorderStyle = FormBorderStyle.None ' a sheet fills the client rectangle (plain forms and designers that stop early set no border style)
        メインフレームForm.Panel1.Visible = True
        メインフレームForm.Panel1.Dock = System.Windows.Forms.DockStyle.None
        メインフレームForm.Panel1.Width = 4
        メインフレームForm.Panel1.BringToFront()
        メインフレームForm.zBaseタブボタン.BringToFront()
        ' Position and size are applied after Show, so whatever placement the form's own load
        ' makes is overridden.
        clientFrm.Show()
        ' Mono: the sheet's child windows may stand in another order than its Controls, the background (PictureBox1, added
        ' last) over the controls; each brought to the front from the back re-applies the designer's order.
        For Each c As Control In clientFrm.Controls.Cast(Of Control).Reverse.ToList : c.BringToFront() : Next
        clientFrm.Top = mクライアントForm_Top
        clientFrm.Left = mクライアントForm_Left
        clientFrm.Width = mクライアントForm_Width
        clientFrm.Height = mクライアントForm_Height
        clientFrm.Refresh()
        ' Panel1 (4 px wide, undocked) and zBaseタブボタン were raised above; sending the sheet to the
        ' back keeps them drawn over it.
        clientFrm.SendToBack()


    End Sub

    ''' <summary>
    ''' DispatchPage holds this True for its whole run and clears it in its Finally. While it is
    ''' set, another DispatchPage call returns at once and closing the frame is cancelled.
    ''' </summary>
    Public Property クライアントClassの多重呼出し禁止 As Boolean
        Get
            Return mDispatchPage多重呼び出し禁止フラグ
        End Get
        Set(value As Boolean)
            mDispatchPage多重呼び出し禁止フラグ = value
        End Set
    End Property

    Private mDispatchPage多重呼び出し禁止フラグ As Boolean = False

    Public Sub DispatchPage(ByVal iMajorNo As en.タブボタン_番号, ByVal iMinorNo As en.タブシート_番号, ByVal iPageNo As Integer, Optional ByVal is戻る進むボタン As Boolean = False)
        ' A call made while a dispatch is running, for example from an event the old or new sheet
        ' raises, is dropped, not queued.
        If クライアントClassの多重呼出し禁止 Then Exit Sub
        クライアントClassの多重呼出し禁止 = True
        Try

        'トップフォームのタブからDispatchした場合
        If RunTOP画面.IsVisible_TOP画面 Then
            RunTOP画面.IsVisible_TOP画面 = False
            MajorNo = iMajorNo
            MinorNo = iMinorNo
            PageNo = iPageNo
            InitWindow()
        Else
            ' Calls from the back/forward buttons skip the push, so walking the history does not
            ' add to it.
            If is戻る進むボタン = False Then
                RunNew_タブボタン_タブシート.Setタブボタン_戻る_ページ情報(New cRunPage(MajorNo, MinorNo, PageNo))
                If iMajorNo = en.タブボタン_番号.維持管理 Then
                    ' Runs while the old sheet is still on screen, before anything below changes
                    ' it.
                    m印刷処理.画面ハードコピー(False)
                End If
            End If
        End If
        ' The cover picture gets the new tab's background and goes to the front, hiding the old
        ' sheet's teardown and the new sheet's build. Refresh at 197 paints it after the tabs and
        ' side buttons are redrawn.
        mPic背景_目隠し用.Image = RunNew_タブボタン_タブシート.Get背景Image(iMajorNo)
        mPic背景_目隠し用.BringToFront()

        RunNew_タブボタン_タブシート.タブシート表示(iMajorNo, iMinorNo)
        RunNew_サイドボタン.サイドボタン表示()

        mPic背景_目隠し用.Refresh()

        クライアントFormLoadCompeted = False
        ' The old form is disabled before teardown, so it takes no input while the switch runs.
        If クライアントForm Is Nothing = False Then
            クライアントForm.Enabled = False
        End If

        ' The old screen class is told its form is gone, then both references are cleared, so the
        ' next class starts from empty クライアントClass and クライアントForm.
        If クライアントClass Is Nothing = False Then

            If クライアントForm Is Nothing = False Then
                ' Mono closes no disabled form: enabled again, the old form closes (and its timers stop).
                クライアントForm.Enabled = True
                クライアントForm.Close()
            End If

            クライアントClass.クライアントForm_Nothing()
            クライアントForm = Nothing
            クライアントClass = Nothing

        End If

        ' Reload runs on the three setting objects at every page switch, before the new screen
        ' class is built.
        fc.IniFc.Reload()
        fc.IniColor.Reload()
        fc.IniMsg.Reload()

        'Classの共通部品,画面ロック制御,世代交替=================================

        MyLockScreen.Update画面ロック情報(iMinorNo)
        MyLockScreen_売掛入金管理画面用.Update画面ロック情報(iMinorNo)

        ' Stored before the Select, because its inner branches choose by PageNo and the fallback
        ' receives these values.
        MajorNo = iMajorNo
        MinorNo = iMinorNo
        PageNo = iPageNo
        Select Case MajorNo

            Case en.タブボタン_番号.お知らせ
                ' A missing notice screen, or one whose client form is Nothing, is replaced;
                ' otherwise the same object is reused, with new2 called on it before each
                ' dispatch.
                If IsNothing(osirase) OrElse IsNothing(osirase.Getフォーム_クライアント()) Then
                    osirase = New cお知らせ_画面()
                End If
                osirase.new2()
                Dispatchクライアント(osirase)

            Case en.タブボタン_番号.利用者情報
                Select Case MinorNo
                    Case en.タブシート_番号.利用者情報_TOP
                        Dispatchクライアント(New c利用者_TOP画面())
                    Case en.タブシート_番号.利用者情報_基本
                        Dispatchクライアント(New c利用者_基本画面())
                    Case en.タブシート_番号.利用者情報_被保
                        Dispatchクライアント(New c利用者_被保画面())
                    Case en.タブシート_番号.利用者情報_公費
                        Dispatchクライアント(New c利用者_公費画面())
                    Case en.タブシート_番号.利用者情報_負担額
                        Dispatchクライアント(New c利用者_負担画面())
                    Case en.タブシート_番号.利用者情報_認定調査
                        Dispatchクライアント(New c認定調査())
                    Case en.タブシート_番号.利用者情報_注意事項
                        Dispatchクライアント(New c利用者_注意事項())
                    Case en.タブシート_番号.利用者情報_一覧
                        Dispatchクライアント(New c利用者_一覧())
                    Case en.タブシート_番号.利用者情報_お薬手帳
                        Dispatchクライアント(New c利用者_お薬手帳())
                    ' Each major's minor sheets not handled here go to
                    ' mRun_Brivaria.DispatchPage_Brivaria with the same three numbers; every Case
                    ' Else below does the same.
                    Case Else
                        mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
                End Select

            Case en.タブボタン_番号.施設利用管理
                Select Case MinorNo
                    Case en.タブシート_番号.施設管理_TOP
                        Dispatchクライアント(New c施設利用管理_TOP画面())
                    Case en.タブシート_番号.施設管理_問合せ管理
                        Dispatchクライアント(New c施設利用管理_問合せ画面())
                    Case en.タブシート_番号.施設管理_申込み管理
                        ' The applicant list is refreshed before the screen is built; the debug
                        ' flag chooses between two screen classes.
                        m申込み者リスト.Refresh申込み者リスト()
                        If PropIni.IsDebug_新問合せ画面 Then
                            Dispatchクライアント(New c施設利用管理_利用申込み管理())
                        Else
                            Dispatchクライアント(New c施設利用管理_renvomex_利用申込み管理())
                        End If
                    Case en.タブシート_番号.施設管理_面談報告
                        Dispatchクライアント(New c施設利用管理_面談報告())
                    Case en.タブシート_番号.施設管理_入所判定管理
                        ' The cache and list are renewed first. PageNo 0, 1 and 2 each pick a
                        ' screen; any other page builds none, which leaves クライアントClass Nothing, so
                        ' the steps after the Select skip the list and start calls.
                        m入所判定リスト.RenewCashAnd入所判定リスト(True)

                        Select Case PageNo
                            Case 0
                                Dispatchクライアント(New c施設利用管理_入所判定_事前())
                            Case 1
                                Dispatchクライアント(New c施設利用管理_入所判定_実施())
                            Case 2
                                Dispatchクライアント(New c施設利用管理_入所判定会議事録())
                        End Select

                    Case en.タブシート_番号.施設管理_空床管理
                        Dispatchクライアント(New c施設利用管理_New加算見直し_入所期間管理())
                    Case en.タブシート_番号.施設管理_床部屋状況表示
                        Dispatchクライアント(New c施設利用管理_床部屋状況表示())
                    Case en.タブシート_番号.施設管理_送迎管理
                        Dispatchクライアント(New c施設利用管理_送迎一覧())
                    Case en.タブシート_番号.施設管理_事業所日報
                        Dispatchクライアント(New c施設利用管理_事業所日報())
                    Case en.タブシート_番号.施設管理_一覧
                        Dispatchクライアント(New c施設利用管理_一覧())
                    Case en.タブシート_番号.施設管理_預り金管理
                        ' PageNo 1 gives the financial-institution screen; 0 and any other page
                        ' give the ledger screen.
                        Select Case PageNo
                            Case 0
                                Dispatchクライアント(New c預り金_台帳画面())
                            Case 1
                                Dispatchクライアント(New c預り金_金融機関画面())
                            Case Else
                                Dispatchクライアント(New c預り金_台帳画面())
                        End Select


                    Case Else
                        mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
                End Select

            Case en.タブボタン_番号.施設予定管理
                Select Case MinorNo
                    Case en.タブシート_番号.施設予定管理_TOP
                        Dispatchクライアント(New c予定管理_TOP画面())
                    Case en.タブシート_番号.施設予定管理_月間個人予定
                        Dispatchクライアント(New c施設系_予定管理_スケジュール画面())
                    ' The 送迎, リハビリ and 一覧表示 sheets reuse the TOP screen class of this tab.
                    Case en.タブシート_番号.施設予定管理_送迎
                        Dispatchクライアント(New c予定管理_TOP画面())
                    Case en.タブシート_番号.施設予定管理_食事_入浴
                        ' Pages 0 and 1 share one class, 2 has its own, and 3 to 6 share a third;
                        ' other pages build no screen.
                        Select Case PageNo
                            Case 0, 1
                                Dispatchクライアント(New c予定管理_食事管理情報())
                            Case 2
                                Dispatchクライアント(New c予定管理_食事登録状況一覧())
                            Case 3, 4, 5, 6
                                Dispatchクライアント(New cNew予定管理_食事管理情報_一覧())
                        End Select
                    Case en.タブシート_番号.施設予定管理_リハビリ
                        Dispatchクライアント(New c予定管理_TOP画面())
                    Case en.タブシート_番号.施設予定管理_一覧表示
                        Dispatchクライアント(New c予定管理_TOP画面())
                    Case Else
                        mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
                End Select

            Case en.タブボタン_番号.月間スケジュール
                ' No screen is built for this tab, so クライアントClass stays Nothing after the message.
                MsgBox("施設系では、居宅系 月間スケジュール なし")

            Case en.タブボタン_番号.施設日常業務
                Select Case MinorNo
                    Case en.タブシート_番号.施設日常業務_TOP
                        ' A screen is built only with the debug flag on and PageNo 0, 1 or 2;
                        ' otherwise this sheet gets no screen class.
                        If PropIni.IsDebug_その他情報タブ表示 Then
                            Select Case PageNo
                                Case 0
                                    Dispatchクライアント(New cV4_日常業務_TOP_受信メール画面())
                                Case 1
                                    Dispatchクライアント(New cV4_日常業務_TOP_送信メール画面())
                                Case 2
                                    Dispatchクライアント(New cV4_日常業務_TOP_機能説明画面())
                            End Select
                        Else
                        End If

                    ' This Case and 送迎 below have empty bodies: the sheet gets no screen class and
                    ' the steps after the Select skip the class work.
                    Case en.タブシート_番号.施設日常業務_デイスケジュール
                    Case en.タブシート_番号.施設日常業務_外出外泊管理
                        Dispatchクライアント(New cV4_日常業務_外出外泊())
                    Case en.タブシート_番号.施設日常業務_送迎
                    Case en.タブシート_番号.施設日常業務_食事_入浴
                        Select Case PageNo
                            Case 0
                                Dispatchクライアント(New cV4_日常業務_食事摂取_一覧設定())
                            Case 1
                                Dispatchクライアント(New cV4_日常業務_食事摂取_利用者())
                        End Select
                    Case en.タブシート_番号.施設日常業務_バイタル
                        Select Case PageNo
                            Case 0
                                Dispatchクライアント(New cV4_日常業務_バイタル_一覧設定())
                            Case 1
                                Dispatchクライアント(New cV4_日常業務_バイタル_利用者())
                        End Select

                    Case Else
                        mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
                End Select

            Case en.タブボタン_番号.施設実績管理
                Select Case MinorNo
                    Case en.タブシート_番号.施設実績管理_TOP
                        Dispatchクライアント(New cケア実績_TOP画面())
                    Case en.タブシート_番号.施設実績管理_月間個人予定
                        Dispatchクライアント(New c施設系_予定管理_スケジュール画面())
                    ' An empty Case: this sheet builds no screen class.
                    Case en.タブシート_番号.施設実績管理_加減算設定
                    Case en.タブシート_番号.施設実績管理_付帯サービス
                        Dispatchクライアント(New cV4_実績管理_付帯サービス設定と表示())
                    Case en.タブシート_番号.施設実績管理_保険外サービス
                        Dispatchクライアント(New cケア実績_TOP画面())
                    Case en.タブシート_番号.施設実績管理_居住利用
                        ' Pages 0 and 1 both build the all-users screen; 2 to 4 build the
                        ' per-person and monthly screens.
                        Select Case PageNo
                            Case 0
                                Dispatchクライアント(New c利用管理_居住利用_共通_全利用者())
                            Case 1
                                Dispatchクライアント(New c利用管理_居住利用_共通_全利用者())
                            Case 2
                                Dispatchクライアント(New c利用管理_居住利用_個人別())
                            Case 3
                                Dispatchクライアント(New c利用管理_居住利用_月別日付毎_一覧())
                            Case 4
                                Dispatchクライアント(New c利用管理_居住利用_月別利用者毎_一覧())
                        End Select

                    Case en.タブシート_番号.施設実績管理_統計管理
                        Dispatchクライアント(New cケア実績_TOP画面())
                    Case en.タブシート_番号.施設実績管理_一覧表示
                        Dispatchクライアント(New cV4_施設実績管理_一覧())
                    Case en.タブシート_番号.施設実績管理_日別スケジュール設定
                        Dispatchクライアント(New cV4_施設実績管理_一覧())
                    Case Else
                        mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
                End Select

            Case en.タブボタン_番号.スケジュール実績
                MsgBox("施設系では、居宅系 スケジュール実績 なし")
            Case en.タブボタン_番号.請求
                Select Case MinorNo
                    Case en.タブシート_番号.請求_TOP
                        Dispatchクライアント(New c請求_TOP画面())
                    Case en.タブシート_番号.請求_包括支援_データ出力
                        MsgBox("施設系では、請求_包括支援_データ出力 なし")
                    Case en.タブシート_番号.請求_国保連_データ出力
                        Dispatchクライアント(New c画面_国保連or包括())
                    Case en.タブシート_番号.請求_利用者請求
                        Dispatchクライアント(New c画面_利用者請求())
                    Case en.タブシート_番号.請求_売掛入金管理
                        ' The screen is dispatched before the checks. With 生活介護版 and 特定施設
                        ' authorisation, Exit Select leaves only this inner Select and skips the
                        ' trial notice; otherwise the notice appears in trial mode after the
                        ' screen is built.
                        Dispatchクライアント(New cV4_請求_売掛入金管理())
                        If fc.Is生活介護版 Then
                            If m認証.Is認証_生活介護版_特定施設 Then
                                Exit Select
                            End If
                        End If
                        If fc.Is体験版ボタン押下による体験版モード Then
                            MsgBox("売掛入金管理、口座振替管理機能はオプション機能です。" & vbCr & vbCr & "正式にお使いいただく際には、別途ご契約が必要です。", MsgBoxStyle.Information)
                        End If
                    Case en.タブシート_番号.請求_TMS_アップロード
                        Dispatchクライアント(New c画面_TMS_アップロード())
                    Case en.タブシート_番号.請求_履歴一覧
                        Dispatchクライアント(New c請求_履歴一覧())

                    Case Else
                        mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
                End Select

            Case en.タブボタン_番号.各種登録情報

                Select Case MinorNo
                    Case en.タブシート_番号.各種登録情報_TOP
                        Dispatchクライアント(New c登録_TOP画面())
                    Case en.タブシート_番号.各種登録情報_職員
                        Dispatchクライアント(New c登録_職員画面())
                        ' The staff list is renewed after its screen is built, with the same
                        ' non-initialising arguments used in the other staff-list branches.
                        m職員リスト.RenewSyokuinList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                    Case en.タブシート_番号.各種登録情報_保険者
                        Dispatchクライアント(New c登録_保険者画面())
                        m保険者リスト.RenewHokensyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                    Case en.タブシート_番号.各種登録情報_サービス事業所
                        Dispatchクライアント(New c登録_事業所画面())
                        m事業所リスト.Renew事業所リスト(False)
                    Case en.タブシート_番号.各種登録情報_自社
                        Dispatchクライアント(New c登録_自社情報画面())
                    Case en.タブシート_番号.各種登録情報_初期値
                        Dispatchクライアント(New c登録_初期値情報画面())
                    Case en.タブシート_番号.各種登録情報_保険外サービス
                        Select Case PageNo
                            Case 0
                                Dispatchクライアント(New c登録_保険外サービス画面())
                                m保険外サービスリスト.Renew保険外サービスリスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                            Case 1
                                Dispatchクライアント(New c登録_保険外サービス画面_居住())
                        End Select
                    Case en.タブシート_番号.各種登録情報_部屋情報
                        Dispatchクライアント(New c登録_NewType_部屋情報画面())
                        ' The room cache is reloaded after the room screen is built, with True and
                        ' a fixed date argument.
                        mCashManager.Load部屋情報(True, #12/31/1900#)
                    Case en.タブシート_番号.各種登録情報_その他情報
                        ' Pages 1 and 3 both give the staff-group screen. On page 0 without
                        ' ViNurse enabled, PageNo is rewritten to 1, so the stored page, and the
                        ' history entry pushed on the next dispatch, record page 1.
                        Select Case PageNo
                            Case 1
                                Dispatchクライアント(New c登録_職員グループ画面())
                                m職員リスト.RenewSyokuinList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                            Case 3
                                Dispatchクライアント(New c登録_職員グループ画面())
                                m職員リスト.RenewSyokuinList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                            Case 2
                                Dispatchクライアント(New c登録_祝祭日画面())
                            Case 4
                                Dispatchクライアント(New c登録_約束食事箋画面())
                            Case 5
                                Dispatchクライアント(New c登録_食種画面())
                            Case 6
                                Dispatchクライアント(New c登録_食事課金画面())
                            Case 0
                                If PropIni_.各種登録情報_ViNurseEnabled Then
                                    Dispatchクライアント(New c登録_ViNurseサーバ病棟())
                                Else
                                    PageNo = 1
                                    Dispatchクライアント(New c登録_職員グループ画面())
                                    m職員リスト.RenewSyokuinList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                                End If
                        End Select
                    Case Else
                        mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
                End Select

            Case en.タブボタン_番号.維持管理

                Select Case MinorNo
                    Case en.タブシート_番号.維持管理_TOP
                        Dispatchクライアント(New c維持管理_TOP画面())
                    Case en.タブシート_番号.維持管理_ユーザログイン
                        Dispatchクライアント(New c登録_ユーザログイン())
                        ' Its staff list is the one 各種登録情報_職員 shows: without it no staff member can be chosen.
                        m職員リスト.RenewSyokuinList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, False)
                    Case en.タブシート_番号.維持管理_スマート伝送申込
                        Dispatchクライアント(New LantaTec())
                    Case Else
                        mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
                End Select

            Case Else
                mRun_Brivaria.DispatchPage_Brivaria(MajorNo, MinorNo, PageNo)
        End Select
        ' A TOP major skips all after-dispatch work: tab redraw, list, start call, cover
        ' placement, timer and focus.
        If MajorNo = en.タブボタン_番号.TOP画面 Then
        Else
            'タブ表示選択=============================================================
            RunNew_タブボタン_タブシート.タブシート表示(MajorNo, MinorNo)
            RunNew_サイドボタン.サイドボタン表示()

            If クライアントClass Is Nothing = False Then
                ' The sheet's own background picture, when it has one, gets the same tab
                ' background the cover used. The common list is then shown before the sheet's
                ' start routine runs.
                Dim haikeiPic As PictureBox = クライアントClass.画面_背景Picture
                If haikeiPic Is Nothing = False Then
                    haikeiPic.Image = RunNew_タブボタン_タブシート.Get背景Image(MajorNo)
                End If
                Show共通一覧リスト(クライアントClass.選択タブとカテゴリ別_共通リスト表示(), IsRiyosyaVisible)
                クライアントClass.クライアントForm_Myプログラム開始()
            End If
            ' The cover moves to 2 px inside the sheet's corner and goes behind it, uncovering the
            ' new sheet. Without a sheet form it keeps its place in front.
            With mPic背景_目隠し用

                Dim clientFrm As Form = クライアントForm
                If clientFrm Is Nothing = False Then
                    .Left = clientFrm.Left + 2
                    .Top = clientFrm.Top + 2
                    .SendToBack()
                    .Refresh()
                End If
            End With

            メインフレームForm.RefreshTimer()
            メインフレームForm.Focus()
        End If

        Finally
            クライアントClassの多重呼出し禁止 = False
        End Try

    End Sub

    ''' <summary>
    ''' True for the two service-plan majors, or for 施設利用管理 together with 施設管理_R4; for example
    ''' MajorNo 施設利用管理 with MinorNo 施設管理_TOP gives False. Closedサービス種類吹き出し uses it to choose which
    ''' balloon data to pass back.
    ''' </summary>
    Public Function Isサービス計画書_全般() As Boolean
        If ((MajorNo = en.タブボタン_番号.居宅サービス計画) OrElse (MajorNo = en.タブボタン_番号.施設サービス計画)) _
            OrElse ((MajorNo = en.タブボタン_番号.施設利用管理) And (MinorNo = en.タブシート_番号.施設管理_R4)) Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' One remembered open/closed state shared by all common lists. Start sets it True,
    ''' Showサービス種類吹き出し copies the user list's Visible into it before hiding the list, and
    ''' show共通一覧リスト_Sub records a list's Visible when hiding it for a minimise.
    ''' </summary>
    Private mIsRiyosyaVisible As Boolean
    Public Property IsRiyosyaVisible As Boolean
        Get
            Return mIsRiyosyaVisible
        End Get
        Set(value As Boolean)
            mIsRiyosyaVisible = value
        End Set
    End Property
    ''' <summary>
    ''' Shows a reservation balloon over the sheet. The sheet's class is parked in SaveクライアントClass,
    ''' the balloon class is made current, and the sheet and frame are disabled; the balloon is
    ''' shown owned by SaveクライアントForm, then placed and sized. On success both stay disabled until
    ''' Closedサービス種類吹き出し runs. On failure the Finally undoes what it can.
    ''' </summary>
    Public Sub Show予約情報吹き出し(newClass As c画面_基本)
        '---------------------------------------------------------------------------------------------
        SaveクライアントClass = クライアントClass
        クライアントClass = newClass
        Dim is成功フラグ As Boolean = False
        Dim saveClientSize As Size

        Try


            '吹き出しForm表示用 ※thisを別formが使用できない為
            SaveクライアントForm.Enabled = False
            メインフレームForm.Enabled = False
            吹き出し_予約_スケジュール = Nothing
            ' Any drag state left from the sheet is reset before the balloon appears.
            c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.なし

            申込み者リストForm.TopMost = True
            Dim clientForm As Form = クライアントForm
            ' Here the form is shown before it is placed and sized; Showサービス種類吹き出し sizes first.
            clientForm.Show(SaveクライアントForm)
            saveClientSize = クライアントForm_初期ClientSize

            ' Slot 0 holds the saved position. At (0,0) the balloon is centred on the owner's
            ' client area and clamped at 0. Example: owner Left 100, client width 1014, balloon
            ' width 401 gives CInt(306.5) = 306, because CInt rounds halves to even, so Left is
            ' 406.
            With mFirstCare_共通情報.サービス種類吹き出し_XY座標(0)
                If .X = 0 And .Y = 0 Then
                    クライアントForm.Left = Math.Max(0, SaveクライアントForm.Left + CInt((SaveクライアントForm.ClientSize.Width - saveClientSize.Width) / 2))
                    クライアントForm.Top = Math.Max(0, SaveクライアントForm.Top + CInt((SaveクライアントForm.ClientSize.Height - saveClientSize.Height) / 2))
                Else
                    クライアントForm.Left = .X
                    クライアントForm.Top = .Y
                End If
            End With
            clientForm.ClientSize = saveClientSize

            クライアントClass.クライアントForm_Myプログラム開始()
            ' Clears only the local variable; クライアントForm still refers to the balloon.
            clientForm = Nothing

            is成功フラグ = True
        Catch ex As Exception
            MsgBox("吹き出し表示で、エラー発生 - " & ex.Message & vbCr & vbCr & ex.StackTrace)
        Finally
            ' With a parked class, the failure path closes the balloon and runs the full Closed
            ' swap. Otherwise it only hides the applicant list and re-enables the owner and frame.
            If is成功フラグ = False Then
                If SaveクライアントClass Is Nothing = False Then
                    クライアントForm.Close()
                    Closedサービス種類吹き出し()
                Else
                    m申込み者リスト.Show申込み者リスト(False)
                    '吹き出しForm非表示にする
                    SaveクライアントForm.Enabled = True
                    SaveクライアントForm = Nothing
                    SaveクライアントClass = Nothing
                    メインフレームForm.Enabled = True
                End If
                申込み者リストForm.TopMost = False
            End If
        End Try

        '----------------------------------------------------
    End Sub
    ''' <summary>
    ''' Like Show予約情報吹き出し, but first snapshots the user list's visibility for Closedサービス種類吹き出し to
    ''' restore, and shows a side list chosen by the balloon type. A 保険外 balloon gets the
    ''' non-insurance list, a plan balloon gets none, and any other balloon gets the business list
    ''' in 居宅支援モード and none otherwise. The user list is hidden in every case.
    ''' </summary>
    Public Sub Showサービス種類吹き出し(newClass As c画面_基本)
        '---------------------------------------------------------------------------------------------
        mIsRiyosyaVisible = 利用者リストForm.Visible
        SaveクライアントClass = クライアントClass
        クライアントClass = newClass
        Dim is成功フラグ As Boolean = False
        Dim is完全呼出し済み As Boolean = False
        Dim saveClientSize As Size

        Try

            If TypeOf newClass Is cV4_吹き出し_月間_99_保険外 Then
                ' is完全呼出し済み is still False at each use here.
                m保険外サービスリスト.Renew保険外サービスリスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, is完全呼出し済み)
                保険外サービスリストForm.TopMost = True
                共通リストウィンドウ_位置決め(Nothing, 保険外サービスリストForm, 660)
                m保険外サービスリスト.Show保険外サービスリスト(True)
            ElseIf TypeOf newClass Is c吹き出し_画面_計画書_共通 Then
            ElseIf fc.Is居宅支援モード Then
                m事業所リスト.Renew事業所リスト(is完全呼出し済み)
                事業所リストForm.TopMost = True
                共通リストウィンドウ_位置決め(Nothing, 事業所リストForm, 660)
                m事業所リスト.Show事業所リスト(True)
            End If
            m利用者リスト.Show利用者リスト(False)

            '吹き出しForm表示用 ※thisを別formが使用できない為
            SaveクライアントForm.Enabled = False
            メインフレームForm.Enabled = False
            サービス種類吹き出し_スケジュールデータ = Nothing
            サービス種類吹き出し_計画書_スケジュール = Nothing
            c表示用スケジュール_共通.IsInDrag = en.Mouseドラッグ状態.なし

            Dim clientForm As Form = クライアントForm
            saveClientSize = クライアントForm_初期ClientSize

            ' Each JigyosyoListOptionSyurui value has its own saved position slot; a slot at (0,0)
            ' centres the balloon as in Show予約情報吹き出し.
            With mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui)
                If .X = 0 And .Y = 0 Then
                    クライアントForm.Left = Math.Max(0, SaveクライアントForm.Left + CInt((SaveクライアントForm.ClientSize.Width - saveClientSize.Width) / 2))
                    クライアントForm.Top = Math.Max(0, SaveクライアントForm.Top + CInt((SaveクライアントForm.ClientSize.Height - saveClientSize.Height) / 2))
                Else
                    クライアントForm.Left = .X
                    クライアントForm.Top = .Y
                End If
            End With


            ' Sized before Show here, the reverse of the reservation balloon.
            clientForm.ClientSize = saveClientSize
            clientForm.Show(SaveクライアントForm)

            クライアントClass.クライアントForm_Myプログラム開始()
            clientForm = Nothing


            is成功フラグ = True
        Catch ex As Exception
            MsgBox("吹き出し表示で、エラー発生 - " & ex.Message & vbCr & vbCr & ex.StackTrace)
        Finally
            If is成功フラグ = False Then
                ' With a parked class, the balloon is closed and the Closed swap restores
                ' everything. Otherwise the user list returns to its snapshot state and the owner
                ' and frame are enabled.
                If SaveクライアントClass Is Nothing = False Then
                    クライアントForm.Close()
                    Closedサービス種類吹き出し()
                Else
                    m利用者リスト.Show利用者リスト(mIsRiyosyaVisible)
                    '吹き出しForm非表示にする
                    SaveクライアントForm.Enabled = True
                    SaveクライアントForm = Nothing
                    SaveクライアントClass = Nothing
                    メインフレームForm.Enabled = True
                End If
            End If
        End Try

        '----------------------------------------------------
    End Sub

    ''' <summary>
    ''' Expects a Show method to have filled the Save fields: SaveクライアントForm moves into クライアントForm
    ''' and is enabled without a Nothing check. After the swap the side lists are put back and the
    ''' restored sheet class receives the balloon's result.
    ''' </summary>
    Public Sub Closedサービス種類吹き出し()

        クライアントClass = SaveクライアントClass
        SaveクライアントClass = Nothing
        クライアントForm = SaveクライアントForm
        SaveクライアントForm = Nothing
        クライアントForm.Enabled = True
        メインフレームForm.Enabled = True

        ' A restored 入所期間管理 sheet gets the applicant list hidden; any other sheet gets the user
        ' list back in the state snapshot before the balloon.
        If TypeOf (クライアントClass) Is c施設利用管理_New加算見直し_入所期間管理 Then
            If 申込み者リストForm Is Nothing = False Then
                If 申込み者リストForm.Visible Then
                    申込み者リストForm.TopMost = False
                    申込み者リストForm.Visible = False
                End If
            End If
        Else
            m利用者リスト.Show利用者リスト(mIsRiyosyaVisible)
        End If
        ' The business and non-insurance lists a balloon may have opened are hidden whatever the
        ' balloon type.
        If 事業所リストForm Is Nothing = False Then
            If 事業所リストForm.Visible Then
                事業所リストForm.Visible = False
            End If
        End If
        If 保険外サービスリストForm Is Nothing = False Then
            If 保険外サービスリストForm.Visible Then
                保険外サービスリストForm.Visible = False
            End If
        End If
        Closedサービス種類吹き出し_V4()

        ' Plan screens receive the plan schedule list. Others receive the plain schedule data, or
        ' the V4 data when the plain slot is still Nothing.
        If Isサービス計画書_全般() Then
            クライアントClass.サービス種類吹き出し_Closed(サービス種類吹き出し_計画書_スケジュール)
        Else
            If サービス種類吹き出し_スケジュールデータ Is Nothing Then
                クライアントClass.サービス種類吹き出し_Closed_V4(サービス種類吹き出し_スケジュールデータ_V4)
            Else
                クライアントClass.サービス種類吹き出し_Closed(サービス種類吹き出し_スケジュールデータ)
            End If
        End If

        'メインフォームにフォーカス
        ' Through WinForms: Mono has no user32 (Win32API.SetForegroundWindow).
        メインフレームForm.Activate()

    End Sub

    ''' <summary>
    ''' Shows a dialog with the user list, the staff list or no list, chosen by the two flags;
    ''' isリスト表示無し wins over is利用者リスト. Saved coordinates are clamped at 0 here, unlike the two
    ''' balloons. On success the sheet and frame stay disabled until Closed利用者一覧リスト付き_ダイアログ runs.
    ''' </summary>
    Public Sub Show利用者一覧リスト付き_ダイアログ(newClass As c画面_基本, Optional ByVal is利用者リスト As Boolean = True, Optional isリスト表示無し As Boolean = False)
        SaveクライアントClass = クライアントClass
        クライアントClass = newClass
        Dim is成功フラグ As Boolean = False
        Dim is完全呼出し済み As Boolean = False
        Try
            If isリスト表示無し Then
            ElseIf is利用者リスト Then
                利用者リストForm.TopMost = True
                共通リストウィンドウ_位置決め(Nothing, 利用者リストForm, 660)
                m利用者リスト.Show利用者リスト(True)
            Else
                職員リストForm.TopMost = True
                共通リストウィンドウ_位置決め(Nothing, 職員リストForm, 660)
                m職員リスト.Show職員リスト(True)
            End If
            利用者一覧リスト付き_ダイアログ_戻り値 = en.吹き出し_戻り値.キャンセル_閉じる
            SaveクライアントForm.Enabled = False
            メインフレームForm.Enabled = False
            Dim clientForm As Form = クライアントForm
            Dim saveClientSize As Size
            clientForm.Show(SaveクライアントForm)
            saveClientSize = クライアントForm_初期ClientSize
            With mFirstCare_共通情報.サービス種類吹き出し_XY座標(m事業所リスト.JigyosyoListOptionSyurui)
                If .X = 0 And .Y = 0 Then
                    クライアントForm.Left = Math.Max(0, SaveクライアントForm.Left + CInt((SaveクライアントForm.ClientSize.Width - saveClientSize.Width) / 2))
                    クライアントForm.Top = Math.Max(0, SaveクライアントForm.Top + CInt((SaveクライアントForm.ClientSize.Height - saveClientSize.Height) / 2))
                Else
                    クライアントForm.Left = Math.Max(0, .X)
                    クライアントForm.Top = Math.Max(0, .Y)
                End If
            End With

            clientForm.ClientSize = saveClientSize
            クライアントClass.クライアントForm_Myプログラム開始()
            clientForm = Nothing

            is成功フラグ = True
        Catch ex As Exception
            MsgBox("吹き出し表示で、エラー発生 - " & ex.Message & vbCr & vbCr & ex.StackTrace)
        Finally
            If is成功フラグ = False Then
                ' The failure path hides the list this call opened and re-enables the owner and
                ' frame. It closes the dialog form only when it differs from the saved sheet form,
                ' so the sheet itself is not closed.
                If isリスト表示無し Then

                ElseIf is利用者リスト Then
                    m利用者リスト.Show利用者リスト(False)
                Else
                    m職員リスト.Show職員リスト(False)
                End If
                If SaveクライアントForm Is Nothing = False Then
                    SaveクライアントForm.Enabled = True
                End If
                メインフレームForm.Enabled = True
                If SaveクライアントForm Is Nothing = False AndAlso クライアントForm Is Nothing = False AndAlso クライアントForm IsNot SaveクライアントForm Then
                    クライアントForm.Close()
                End If
                ' A dialog whose FormClosed calls Closed利用者一覧リスト付き_ダイアログ has put them back already.
                If SaveクライアントClass Is Nothing = False Then
                    クライアントClass = SaveクライアントClass
                    SaveクライアントClass = Nothing
                    ' Without a saved form, クライアントForm is left as it is.
                    If SaveクライアントForm Is Nothing = False Then クライアントForm = SaveクライアントForm
                    SaveクライアントForm = Nothing
                End If
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Swaps back like Closedサービス種類吹き出し but tolerates a Nothing form. It hides both the user and
    ''' staff lists, whichever was open, then tells the restored class the dialog closed.
    ''' </summary>
    Public Sub Closed利用者一覧リスト付き_ダイアログ()
        クライアントClass = SaveクライアントClass
        SaveクライアントClass = Nothing
        クライアントForm = SaveクライアントForm
        SaveクライアントForm = Nothing
        If クライアントForm Is Nothing = False Then
            クライアントForm.Enabled = True
        End If
        メインフレームForm.Enabled = True
        m利用者リスト.Show利用者リスト(False)
        m職員リスト.Show職員リスト(False)
        If クライアントClass Is Nothing = False Then
            クライアントClass.利用者一覧リスト付き_ダイアログ_Closed()
        End If

    End Sub
    ''' <summary>
    ''' Hands the check to the current screen class. The mismatch list it fills is local and dropped
    ''' here; callers get only the Boolean.
    ''' </summary>
    Public Function 事業所プロパティ_一致確認(ByRef iキャッシュ_データ As cCashJigyosyo) As Boolean
        Dim 不一致リスト As New List(Of String)
        Return クライアントClass.事業所情報_プロパティ_確認(iキャッシュ_データ, 不一致リスト)
    End Function

    Private Sub AddHandlerSub_メインフレームForm関連()
        AddHandler メインフレームForm.SizeChanged, AddressOf メインフレームForm_SizeChanged

        AddHandler メインフレームForm.FormClosing, AddressOf メインフレームForm_Closing
        AddHandler メインフレームForm.FormClosed, AddressOf メインフレームForm_Closed
    End Sub

    ''' <summary>
    ''' With no screen class the close goes ahead and nothing below runs. During a dispatch it is
    ''' cancelled. Otherwise the screen class may cancel it; if it does not, the lock records return
    ''' to TOP, the frame position is saved and the logout time is written.
    ''' </summary>
    Private Sub メインフレームForm_Closing(sender As Object, e As FormClosingEventArgs)
        If クライアントClass Is Nothing Then Exit Sub
        If クライアントClassの多重呼出し禁止 Then
            e.Cancel = True
            Exit Sub
        End If
        Isクローズボタン押下 = True
        クライアントClass.FormClosing(sender, e)
        Isクローズボタン押下 = False

        If e.Cancel Then Exit Sub

        MyLockScreen.Update画面ロック情報(en.タブシート_番号.TOP)
        MyLockScreen_売掛入金管理画面用.Update画面ロック情報(en.タブシート_番号.TOP)

        Dim Pos As Point = New Point(DirectCast(sender, Form).Left, DirectCast(sender, Form).Top)
        PropIni.起動時の座標 = Pos

        With fc.AdoObj_Upd
            ' The login row is matched on the computer name, with single quotes doubled for the
            ' SQL literal: a name A'B becomes '[ログイン名] = 'A''B''. When no row matches, EOF is True
            ' and nothing is written.
            .GetRs_Update("M_ログインユーザー情報", String.Format("[ログイン名] = '{0}'", Replace(fc.nネットワーク関係.コンピュータ名(), "'", "''")))
            If .EOF = False Then
                .SetDate("ログアウト情報", fc.d日付関係.当日(False))
                .Update()
            End If
        End With
        ' All ADO objects are closed after the logout write, as the last step before the frame
        ' closes.
        fc._AdoObj_CloseAll()
    End Sub
    Private Sub メインフレームForm_Closed(sender As Object, e As FormClosedEventArgs)
        ' OpenForms is copied with ToList first, because closing a form removes it from the
        ' collection being walked. ActiveReports forms and dlgDBメンテナンス (compared
        ' case-insensitively) are left open.
        For Each frm As Form In My.Application.OpenForms.Cast(Of Form)().ToList()
            If frm.ProductName.ToUpper.Contains("ActiveReports".ToUpper) Then

            ElseIf UCase("dlgDBメンテナンス") = UCase(frm.Name) Then

            Else
                frm.Close()
            End If
        Next
    End Sub

    Public Sub メインフレームForm_SizeChanged(Sender As Object, e As EventArgs)
        ' Lists are shown only while the frame is in the Normal state; minimising or maximising
        ' hides them.
        Dim isVisible As Boolean = (メインフレームForm.WindowState = FormWindowState.Normal)
        メインフレームForm_最小または最大化(isVisible)
    End Sub
    Public Sub メインフレームForm_最小または最大化(isVisible As Boolean)
        ' Does nothing until InitWindow has made the user list and a screen class exists.
        If 利用者リストForm Is Nothing Then Exit Sub
        If クライアントClass Is Nothing Then Exit Sub
        Show共通一覧リスト(クライアントClass.選択タブとカテゴリ別_共通リスト表示(), isVisible)
    End Sub


    ''' <summary>
    ''' Finds the registered form whose Tag equals the enum name of iType. When none matches,
    ''' Nothing is passed on and every list is hidden.
    ''' </summary>
    Public Sub Show共通一覧リスト(iType As en.XXリスト表示, isVisible As Boolean)
        Dim frmXXリスト As Form = Nothing
        For Each frmXXXリスト As Form In XXリストForm_リスト
            If iType.ToString = CStr(frmXXXリスト.Tag) Then
                frmXXリスト = frmXXXリスト
                Exit For
            End If
        Next
        show共通一覧リスト_Sub(frmXXリスト, isVisible)
    End Sub
    Private Sub show共通一覧リスト_Sub(iXXリスト As Form, isVisible As Boolean)
        ' The matching list, when hiding, stores its Visible in mIsRiyosyaVisible and is hidden;
        ' when showing, it is set invisible and then shown with the stored flag, so it reopens
        ' only if it was open. Example: minimise with the list open stores True and restore calls
        ' show(True); a list the user had closed stays closed. Every other list is hidden.
        For i As Integer = 0 To XXリストForm_リスト.Count - 1
            Dim show As ShowXXリスト = XXリストForm_Show_リスト(i)
            If iXXリスト Is Nothing = False AndAlso iXXリスト.Equals(XXリストForm_リスト(i)) Then
                If isVisible = False Then
                    mIsRiyosyaVisible = iXXリスト.Visible
                    show(False)
                Else
                    iXXリスト.Visible = False
                    show(IsRiyosyaVisible)
                End If
            Else
                show(False)
            End If
        Next
        ' The side button shows a closed list again: it stands while the screen's list is closed (on a screen narrower
        ' than the frame and the list, the list beside it covers the frame's right edge).
        RunNew_サイドボタン.選択タブボタン.Visible = iXXリスト IsNot Nothing AndAlso Not IsRiyosyaVisible
    End Sub
    ''' <summary>
    ''' Refreshes the list for the current sheet: staff for 職員 and ユーザログイン, insurer, business or
    ''' non-insurance for their sheets, and the user list for all others.
    ''' </summary>
    Public Sub クライアントClass_Invokeカテゴリ別共通リスト_Refresh()

        Select Case MinorNo
            Case en.タブシート_番号.各種登録情報_職員, en.タブシート_番号.維持管理_ユーザログイン
                m職員リスト.RefreshSyokuinList()
            Case en.タブシート_番号.各種登録情報_保険者
                m保険者リスト.RefreshHokensyaList()
            Case en.タブシート_番号.各種登録情報_サービス事業所
                m事業所リスト.RefreshJigyosyoList()
            Case en.タブシート_番号.各種登録情報_保険外サービス
                m保険外サービスリスト.RefreshHokengaiList()
            Case Else
                m利用者リスト.RefreshRiyosyaList()
        End Select
    End Sub
    ''' <summary>
    ''' Opens the list for the current sheet. 空床管理 opens none. Under Case Else, 推移グラフ page 1
    ''' re-initialises and opens the business list; 業務日誌, 担当者設定 pages 2 and 3, and その他情報 page 0 open
    ''' the staff list. Other pages of 担当者設定 jump to the user-list branch, as do all remaining
    ''' sheets.
    ''' </summary>
    Public Sub クライアントClass_Invokeカテゴリ別共通リスト_表示()

        Select Case MinorNo
            Case en.タブシート_番号.施設管理_空床管理
            Case en.タブシート_番号.施設管理_申込み管理, en.タブシート_番号.施設管理_面談報告
                m申込み者リスト.Show申込み者リスト(True)
            Case en.タブシート_番号.施設管理_入所判定管理
                m入所判定リスト.Show入所判定リスト(True)
            Case en.タブシート_番号.各種登録情報_職員, en.タブシート_番号.維持管理_ユーザログイン
                m職員リスト.Show職員リスト(True)
            Case en.タブシート_番号.各種登録情報_保険者
                m保険者リスト.Show保険者リスト(True)
            Case en.タブシート_番号.各種登録情報_サービス事業所
                m事業所リスト.Show事業所リスト(True)
            Case en.タブシート_番号.各種登録情報_保険外サービス
                m保険外サービスリスト.Show保険外サービスリスト(True)
            Case Else
                If MinorNo = en.タブシート_番号.スケジュール実績_推移グラフ AndAlso PageNo = 1 Then
                    m事業所リスト.事業所リスト_Init(Nothing)
                    共通リストウィンドウ_位置決め(Nothing, 事業所リストForm, 660)
                    m事業所リスト.Show事業所リスト(True)
                ElseIf MinorNo = en.タブシート_番号.日常業務_業務日誌 Then
                    m職員リスト.Show職員リスト(True)
                ElseIf MinorNo = en.タブシート_番号.日常業務_提供_担当者設定 Then
                    If PageNo = 2 OrElse PageNo = 3 Then
                        m職員リスト.Show職員リスト(True)
                    Else
                        GoTo L_職員リスト以外
                    End If
                ElseIf MinorNo = en.タブシート_番号.各種登録情報_その他情報 AndAlso PageNo = 0 Then
                    m職員リスト.Show職員リスト(True)
                Else
L_職員リスト以外:
                    If 利用者リストForm Is Nothing = False Then
                        m利用者リスト.Show利用者リスト(True)
                        ' Marked open only when the user list form exists and was shown.
                        mIsRiyosyaVisible = True
                    End If
                End If
        End Select
        ' The side button stands whenever no registered list form is visible, so a closed list can
        ' be reopened.
        RunNew_サイドボタン.選択タブボタン.Visible = Not XXリストForm_リスト.Exists(Function(f) f.Visible)
    End Sub
    Public Sub クライアントClass_Invokeカテゴリ別共通リスト_非選択状態()
        ' The user list is unselected first in every case; the Case Else clears it a second time.
        m利用者リスト.UnSelectRiyosyaList()
        Select Case MinorNo
            Case en.タブシート_番号.各種登録情報_職員
                m職員リスト.UnSelectSyokuinList()
            Case en.タブシート_番号.各種登録情報_保険者
                m保険者リスト.UnSelectHokensyaList()
            Case en.タブシート_番号.各種登録情報_サービス事業所
                m事業所リスト.UnSelectJigyosyoList()
            Case en.タブシート_番号.各種登録情報_保険外サービス
                m保険外サービスリスト.UnSelectHokengaiList()
            Case Else
                m利用者リスト.UnSelectRiyosyaList()
        End Select

    End Sub
    ''' <summary>
    ''' Asks the parked sheet class, not the balloon, so it is meaningful while a balloon is open.
    ''' With no parked class it answers False.
    ''' </summary>
    Public Function クライアントClass_短期系スケジュール重複確認(kaisiBi As DateTime, syuryoBi As DateTime) As Boolean
        If SaveクライアントClass Is Nothing = False Then
            Return SaveクライアントClass.短期系スケジュール_期間重複スケジュール削除確認(kaisiBi, syuryoBi)
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns the remembered state, not the current Visible of any form.
    ''' </summary>
    Public Function カテゴリ別共通リスト_Is表示() As Boolean
        Return mIsRiyosyaVisible
    End Function
    Public Sub カテゴリ別共通リスト_Notify非表示()
        ' Only with a current screen class: the class is notified, the list is marked closed and
        ' the side button shown so the list can be reopened.
        If クライアントClass Is Nothing = False Then
            クライアントClass.カテゴリ別共通リスト_Notify非表示()
            mIsRiyosyaVisible = False
            RunNew_サイドボタン.選択タブボタン.Visible = True
        End If
    End Sub

    Private Sub Closedサービス種類吹き出し_V4()
    End Sub

#End Region

#Region " TopForm関連 "

    ''' <summary>
    ''' Creates the user list form and registers it with its show delegate, picks the list's default
    ''' staff and service-kind filters from the login, initialises the three lists and rebuilds the
    ''' main frame with its cover picture box. Each call creates a new form and adds another pair to
    ''' the two list collections.
    ''' </summary>
    Public Sub InitWindow()
        ''Window 初期表示関連--------------------------------
        利用者リストForm = New f利用者リスト()
        利用者リストForm.Icon = fc_.iアイコン関係.Getアイコン()
        利用者リストForm.Tag = en.XXリスト表示.利用者情報リスト.ToString
        XXリストForm_リスト.Add(利用者リストForm)
        XXリストForm_Show_リスト.Add(AddressOf m利用者リスト.Show利用者リスト)

        'ComboBox　利用者リスト 抽出順/担当/サービス種類 並び順
        If fc.Is居宅支援モード = False Then
            ' For a login other than admin (case-insensitive), the list filters by the user's own
            ' id; the filter is cleared when the staff record has no code or lacks the 居宅介護支援
            ' permission.
            If LCase("admin") <> LCase(PropRes.LoginUserId) Then
                m利用者リスト.RiyosyaListOptionTanto = PropRes.LoginUserId
                Dim c職員 As cデータ_ログイン = mCashManager.Get職員情報(PropRes.LoginUserId)
                If "" = c職員.SyokuinCode OrElse c職員.Is権限_居宅介護支援 = False Then
                    m利用者リスト.RiyosyaListOptionTanto = ""
                End If
                If "" <> c職員.SyokuinCode Then
                    Dim timaEド As String() = {"15", "16", "21", "22", fc.特養版_サービス種類.ToString, "52", "2A", "55"}
                    Dim 検索enmTumaEド As String()
                    ' Staff handling both codes of their edition's pair (positions 3 and 5, 2 and
                    ' 4, or 6 and 7) skip the service-kind default and keep the unfiltered list.
                    If fc.Is老健版 AndAlso "" <> c職員.GetTantoService(timaEド(3)) AndAlso "" <> c職員.GetTantoService(timaEド(5)) Then
                        GoTo L_担当者リスト非選択
                    End If
                    If fc.Is特養版 AndAlso "" <> c職員.GetTantoService(timaEド(2)) AndAlso "" <> c職員.GetTantoService(timaEド(4)) Then
                        GoTo L_担当者リスト非選択
                    End If
                    If fc.Is介護医療院版 AndAlso "" <> c職員.GetTantoService(timaEド(6)) AndAlso "" <> c職員.GetTantoService(timaEド(7)) Then
                        GoTo L_担当者リスト非選択
                    End If
                    ' The candidate codes depend on the authorisation. When the staff member
                    ' handles both of the first two, no default is set; otherwise the first
                    ' candidate they handle that has a non-empty own-office list becomes the
                    ' default. Example with GH: a member handling only "38", with a list for it,
                    ' gets "38".
                    If m認証.Is認証_生活介護版_GH Then
                        検索enmTumaEド = {"32", "38"}
                    ElseIf m認証.Is認証_生活介護版_地域特定施設 Then
                        検索enmTumaEド = {fc_.特定施設版_サービス種類.ToString, "28"}
                    ElseIf m認証.Is認証_生活介護版_特定施設 Then
                        検索enmTumaEド = {fc_.特定施設版_サービス種類.ToString, "27"}
                    Else
                        検索enmTumaEド = timaEド
                    End If
                    If "" <> c職員.GetTantoService(検索enmTumaEド(0)) AndAlso "" <> c職員.GetTantoService(検索enmTumaEド(1)) Then
                        GoTo L_担当者リスト非選択
                    End If
                    For Each 担当Sv As String In 検索enmTumaEド
                        If "" = c職員.GetTantoService(担当Sv) OrElse "" = mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(担当Sv) Then
                            Continue For
                        End If
                        m利用者リスト.利用者リストサービス種類 = 担当Sv
                        Exit For
                    Next
                End If
L_担当者リスト非選択:
            End If
        End If

        ' The user list gets the form's four combo boxes; the applicant and admission lists are
        ' given Nothing.
        m利用者リスト.利用者リスト_Init(利用者リストForm.cmbサービス種類, 利用者リストForm.cmb担当者, 利用者リストForm.cmb基準年月, 利用者リストForm.cmb入所区分)
        m申込み者リスト.申込み者リスト_Init(Nothing, Nothing)
        m入所判定リスト.入所判定リスト_Init(Nothing, Nothing)

        m利用者リスト.AddHandlerSub_利用者リストForm()
        ' Handlers are attached before the first full renew, which runs with True.
        m利用者リスト.RenewRiyosyaList(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)

        'メインウィンドウForm & 子Controls 構築=========================

        With My.Forms._fプログラム開始
            ' The frame stays hidden while it is rebuilt, and each designer control is hidden.
            .Visible = False
            'デザイナー仮置き残
            For Each ctrTest As Control In .Controls
                ctrTest.Visible = False
            Next

            'MDI
            .IsMdiContainer = True
            .Icon = fc_.iアイコン関係.Getアイコン()
            ' The fixed frame size of 1018 × 706 holds the 1014 × 664 client rectangle at top 38, and
            ' right of it the 20 px side button (RunNew_サイドボタン); FixedSingle stops the user resizing it.
            .Size = New Size(1018 + 20, 706)

            メインフレームForm.Region = Nothing

            .FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

            'Timer起動========================================================

            .Timer1.Enabled = True

            .Visible = True
            .zBaseタブボタン.Visible = True
            .zBaseタブボタン.Refresh()

            'Client画面描画のためのTransparentPictureBox を 作る-------
            mPic背景_目隠し用 = New PictureBox
            mPic背景_目隠し用.Location = New Point(mクライアントForm_Left + 1, mクライアントForm_Top + 2)
            mPic背景_目隠し用.Size = New Size(mクライアントForm_Width, mクライアントForm_Height)
            .Controls.Add(mPic背景_目隠し用)

        End With
    End Sub

    Public Sub 共通リストウィンドウ_位置決め(parentForm As Form, リストForm As Form, listHeight As Integer, Optional defaultWidth As Integer = 250)

        If リストForm Is Nothing Then Exit Sub

    End Sub
    Private Sub 共通_ウィンドウ位置決め(parentForm As Form, ByVal childForm As Form, ByVal x As Integer, ByVal y As Integer, Optional isメインフレームと連動 As Boolean = True)
        If parentForm Is Nothing Then Exit Sub
        If childForm Is Nothing Then Exit Sub

        Dim xxリスト_座標 As Point = parentForm.PointToScreen(New Point(x, y))
        If isメインフレームと連動 = False Then
            xxリスト_座標.X = x
            xxリスト_座標.Y = y
        End If
        childForm.Location = xxリスト_座標
    End Sub
#End Region

End Module
