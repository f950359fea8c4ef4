' Runs the weekly service plan screen: it creates its form, builds the record data from the form's
' controls, lists the selected user's records, and draws a weekly schedule view next to a
' half-hour time gauge. When a service-type button gets focus, a floating picture is placed over
' it; dragging that picture into the view and releasing it creates a provisional schedule and
' opens the service balloon through Run, the same path a double-click or drag-move inside the view
' takes. When the balloon closes, サービス種類吹き出し_Closed cancels, deletes or merges entries in the
' shared static list cデータ_R4_9_週間サービス計画.計画書_週間リスト and redraws the view from that list. m請求計算情報 is
' created on each data-list selection and is read by the balloon and redraw code, so those paths
' need a selection first. Half the scrollbar value gives the first hour shown by both the gauge
' and the view.
Imports FCLib

Public Class cR4_9_週間サービス計画
    Inherits c島村_画面_基本_パターン01

    '↓↓↓データリスト(DB)の名称↓↓↓
    Public Const DB_TBL_NAME As String = "T_施設利用管理_R4_9_週間サービス計画"

    ''' <summary>
    ''' Created in New and handed to Run there; the 画面_ properties below read controls straight off
    ''' it, so they assume it has not been cleared by クライアントForm_Nothing.
    ''' </summary>
    Private WithEvents クライアントForm As fR4_9_週間サービス計画
    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides ReadOnly Property 画面_クライアントForm() As Windows.Forms.Form
        Get
            Return クライアントForm
        End Get
    End Property
    Public Overrides ReadOnly Property 画面_利用者パネル() As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property
    ''' <summary>
    ''' The date combo whose SelectedIndex Invoke新規作成時DataSet uses as an index into mViewList, so
    ''' the code relies on the combo items being in the same order as mViewList.
    ''' </summary>
    Public Overrides ReadOnly Property 画面_DataSelectList() As Windows.Forms.ComboBox
        Get
            Return クライアントForm.cmbアセスメント作成日
        End Get
    End Property

    ''' <summary>
    ''' Created in New from the control list, after the form's handlers are registered; PropData
    ''' hands it out typed as the base data class.
    ''' </summary>
    Private mData As cデータ_R4_9_週間サービス計画
    Public Overrides ReadOnly Property PropData() As cデータ_基本
        Get
            Return mData
        End Get
    End Property

    Private mScroll移動ポイント() As Integer
    ''' <summary>
    ''' Loaded in InvokeMakeList for the same user as mViewList; InvokeMakeListData searches it for
    ''' the entry with the same PK_作成ID_入所後 to get the creation date shown in the combo text.
    ''' </summary>
    Private mView計画書2List() As cデータ_R4_8_総合計画書2

    '現在選択中の状態です。歩行,車いす,寝たきり,重度認知症の内から
    'サービス種類No. 小規模多機能サービス計画書の場合は 1-5,6-8
    'サービス種類No 居宅サービス計画書 べた打ち
    Private mサービス種類 As Integer

    ''' <summary>
    ''' 現在ドラッグ中のデータ
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents btnドラッグ中サービス種類 As PictureBox
    ''' <summary>
    ''' MouseMove keeps the picture under the cursor by moving it by the cursor's offset from this
    ''' point, and adds this point to the picture's location to get the cursor position for the hit
    ''' test; once inside the view, X is reset to half the tile width.
    ''' </summary>
    Private mDragSyuruiStartXY As Point        'ドラッグ中サービス種類データの原点
    Private mIsDragInView As Boolean           '現在ドラッグ中サービス種類データが、上の枠の中(True)/外(False)
    ''' <summary>
    ''' Together with mViewTop, this is the top-left of the first time cell, recomputed on each
    ''' left-button move and used by MouseUp to turn the picture's position into view-relative
    ''' pixels.
    ''' </summary>
    Private mViewLeft As Integer               '現ビュー開始位置
    Private mViewTop As Integer                '現ビュー開始位置
    Private mSyuruiCaption As String           'ドラッグ中サービス種類データの表示名
    ''' <summary>
    ''' Copy of the caption taken on focus; MouseMove writes it back into mSyuruiCaption when the
    ''' picture leaves the view after having been resized to a time cell.
    ''' </summary>
    Private mSaveCaption As String             'ドラッグ中サービス種類データの表示名
    ''' <summary>
    ''' Set in set座標_開始_btnドラッグ中サービス種類, to 99; that value picks the two-slot height in
    ''' GetDefaultHeight_サービス種類, the colours in Paint, and the service type ID for the provisional
    ''' schedule.
    ''' </summary>
    Private mSyuruiFocusNo As Integer          '現在ドラッグ中のサービス種類No
    Private mSyuruiFaceColor As Color          'ドラッグ中サービス種類データの 表面色

    '表示カラーの設定
    '日中
    Private Color_日中_明色 As Color = Color.FromArgb(&HE8, &HEB, &HCF)
    ''' <summary>
    ''' disp時間ゲージ fills each gauge row with a gradient between the 暗色 and 明色 of one band: 日中 for
    ''' hours 8 to 17, 深夜 for hours 0 to 5 and 22 onwards, and 夜朝 for hours 6, 7 and 18 to 21.
    ''' </summary>
    Private Color_日中_暗色 As Color = Color.FromArgb(&HF1, &HF2, &HD6)
    '夜朝
    Private Color_夜朝_明色 As Color = Color.FromArgb(&HC9, &HEA, &HCF)
    Private Color_夜朝_暗色 As Color = Color.FromArgb(&HD2, &HF1, &HD6)
    '深夜
    Private Color_深夜_明色 As Color = Color.FromArgb(&H85, &HB4, &HF2)
    Private Color_深夜_暗色 As Color = Color.FromArgb(&H72, &HAA, &HF2)
    ''' <summary>
    ''' Outline colour drawn around each gauge row on top of its gradient.
    ''' </summary>
    Private Color_時間帯_枠色 As Color = Color.FromArgb(&HD1, &HD2, &HB3)

    ''' <summary>
    ''' MouseUp sets this to 追加_時間帯未設定 before opening the balloon for a newly dropped tile;
    ''' サービス種類吹き出し_Closed reads it, resets it to 通常, and on cancel uses it to decide whether the
    ''' matching displayed schedule is removed or restored.
    ''' </summary>
    Private m吹き出しキャンセル後の処理 As FCLib.en.定義_吹き出しキャンセル後の処理
    ''' <summary>
    ''' The schedule the balloon was last opened for; サービス種類吹き出し_Closed finds the displayed entry
    ''' and the stored entry by its 更新キー.
    ''' </summary>
    Private m吹き出し表示用データ As c表示用スケジュール_共通

    ''' <summary>
    ''' 請求項目があるため、表示前に起動 
    ''' </summary>
    ''' <remarks></remarks>
    Private WithEvents m請求計算情報 As c請求_利用者情報

    ''' <summary>
    ''' Order matters here: the ignored-control list is filled and handlers are registered before
    ''' CreateControlList runs, and the form is given to Run before the data class is built from
    ''' that list.
    ''' </summary>
    Public Sub New()
        'クライアントFormオブジェクトの実態の作成
        クライアントForm = New fR4_9_週間サービス計画

        'クライアントFormにあって、動的にコントロールを作成する場合、
        'その動的コントロールを編集可能とする場合、コントロール名の末尾は、[lbl+連番2桁]とすること
        'すなわち "*追加**" や、[lbl99]という名称は使用できない
        '実体化したFormを渡して、コントロール一覧を作成する。
        '客体: フォームコントロール設定
        m無視するコントロール = New Windows.Forms.Control(0) {}
        ' The page-jump button is the only entry placed in m無視するコントロール.
        m無視するコントロール(0) = クライアントForm.MyR4_verticalPageButtion1
        Me.初期処理前_コントロール非表示()

        '客体: クライアントFormに関連イベント登録
        Me.AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        'フォームイベント登録
        Dim list As List(Of cItemData) = MyBase.CreateControlList()
        'フォーム全体で使用するコンボ・チェックコントロール用のセット
        mBrivariaModule.SetContextMenu(DB_TBL_NAME, list)

        'データクラスの設定
        mData = New cデータ_R4_9_週間サービス計画(list, DB_TBL_NAME)

        'VscrollBarの設定
        With クライアントForm
            ' SmallChange 2 moves the first shown hour by one, since the change handler halves the
            ' value. With Maximum 35 and LargeChange 12, the highest value the user can reach is
            ' 35 - 12 + 1 = 24, which gives a first hour of 12; the gauge's 25 half-hour rows then
            ' run to about 24:30.
            With .scrl主な日常生活上の活動
                .Minimum = 0
                .Value = 0
                .Maximum = 35
                .SmallChange = 2
                .LargeChange = 12
            End With

            'イベントDel: 吹き出し入力
            btnドラッグ中サービス種類 = New System.Windows.Forms.PictureBox()
            btnドラッグ中サービス種類.Cursor = System.Windows.Forms.Cursors.Hand
            ' The picture lives in Panel1, so its Location and the drag arithmetic are in Panel1
            ' coordinates.
            .Panel1.Controls.Add(btnドラッグ中サービス種類)

        End With

    End Sub
    ''' <summary>
    ''' 利用者変更時のデータ設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Overrides Sub クライアントForm_DataListSelected(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The base handling runs first. A new billing-info object then replaces the previous one,
        ' and it is loaded for this month with a single detail row before the static weekly list
        ' and its activity lines are drawn.
        MyBase.クライアントForm_DataListSelected(sender, e)

        Me.m請求計算情報 = New c請求_利用者情報
        ' dispView週間_計画書表示 copies this first-of-month date into the view's _My当月, so the displayed
        ' week is tied to today's month.
        Me.m請求計算情報.請求年月_月初 = fc.d日付関係.月初(fc.d日付関係.当日(False))


        '請求はこれから作る場合がある為、DB1件で初期表示
        m請求計算情報.InitLoad(mFirstCare_共通情報.Selected利用者Key, fc.d日付関係.月初(fc.d日付関係.当日(False)), FCLib.en.請求_初期DB読込み_オプション.請求明細1件, True)

        'データリストの行を変更することによる再表示処理
        Me.dispView週間_計画書表示(c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(cデータ_R4_9_週間サービス計画.計画書_週間リスト), m請求計算情報.DB週間計画書_活動状況リスト)

        '初期表示 週間 14:00 (after the list is shown: the scroll's change shows the list shown again)
        Me.クライアントForm.scrl主な日常生活上の活動.Value = 14

    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()


        Me.初期処理前_コントロール全表示( _
               Me.btnドラッグ中サービス種類 _
             , クライアントForm.btn新規 _
             , クライアントForm.btn削除 _
             )

        ' The drag picture stays hidden until a service button's focus event places it. Print is
        ' enabled only when the user has at least one record in mViewList.
        btnドラッグ中サービス種類.Visible = False

        クライアントForm.btn印刷.Enabled = (Me.mViewList.Length > 0)

    End Sub

    Public Overrides Sub InvokeMakeList(Optional ByVal findStr As String = "", Optional ByVal key1 As String = "", Optional ByVal key2 As String = "", Optional ByVal key3 As String = "", Optional ByVal key4 As String = "", Optional ByVal orderStr As String = "")
        ' Both lists are filtered on the selected user, with single quotes doubled for the SQL
        ' literal (a key ab'c becomes 'ab''c'), and sorted by 個人作成番号 descending; the method's own
        ' arguments are ignored and empty strings go to the base.
        mViewList = cデータ_基本.MakeList(Of cデータ_R4_9_週間サービス計画)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[個人作成番号] desc", "")

        ' This second list is read from the 総合計画書2 table and exists only to supply creation dates
        ' for the combo text.
        mView計画書2List = cデータ_基本.MakeList(Of cデータ_R4_8_総合計画書2)("T_施設利用管理_R4_8_総合計画書2", String.Format("[FK_利用者] = '{0}'", Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''")), "[個人作成番号] desc", "")

        MyBase.InvokeMakeList("", "", "", "", "", "")
    End Sub

    ''' <summary>
    ''' Builds one combo entry per record: the personal number, "ID" plus FK_作成ID_入所前, and the
    ''' Japanese-era creation date of the 総合計画書2 entry with the same PK_作成ID_入所後, keyed by 更新キー.
    ''' When nothing matches, d作成日 keeps its default Date value.
    ''' </summary>
    Public Overrides Function InvokeMakeListData(ByVal d As cデータ_基本) As FCLib.cComboData
        Dim d作成日 As Date
        Dim k As cデータ_R4_9_週間サービス計画 = d
        Dim k2 As cデータ_R4_8_総合計画書2 = Nothing
        For Each k2 In mView計画書2List
            If k2.PK_作成ID_入所後 = k.PK_作成ID_入所後 Then
                d作成日 = k2.作成日
                Exit For
            End If
        Next

        ' Format "0#" pads to two digits: 3 becomes "03", 12 stays "12", and 123 stays "123".
        Return New cComboData(Format(k.個人作成番号, "0#") & "　ID" & k.FK_作成ID_入所前 & "　" & cBrivariaMethods.Get和暦YMD_Null文字返却(d作成日, ""), k.更新キー)

    End Function

    Public Overrides Sub Invoke新規作成時DataSet(ByVal NewDate As Date, ByVal NewK1Data As cデータ_計画書_計画書1, ByVal NewService As String, ByVal Newひな型 As cデータ_日常業務_日誌_基本, ByVal NewSisetuK1Data As cデータ_施設計画書_計画書1)
        Me.mData.作成基準日 = NewDate
        Me.mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        ' The ICF assessment's save made this sheet's row of each series: a new record is the row of the series shown, of the intake chosen in the dialog (as the assessment's own).
        mData.FK_作成ID_入所前 = d島村_新規作成_基本Dlg.新規R4_作成ID
        ' SelectedIndex is -1 when no record is selected, and then the copy is skipped; otherwise
        ' the new record takes the selected record's 更新キー, PK_作成ID_入所後 and 個人作成番号 instead of
        ' getting new ones.
        If 0 <= 画面_DataSelectList.SelectedIndex Then
            With CType(mViewList(画面_DataSelectList.SelectedIndex), cデータ_R4_9_週間サービス計画)
                mData.更新キー = .更新キー : mData.PK_作成ID_入所後 = .PK_作成ID_入所後 : mData.個人作成番号 = .個人作成番号
            End With
        End If
    End Sub

    ''' <summary>
    ''' データリスト選択の基本単位(InvokeData2Screen())から抜けて、
    ''' (まだIsUpdate = falseで、[前|次|新規|削除]ボタン可能)
    ''' 新規作成処理なので、自動作成可能データを埋める
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub 新規作成のデータ複写後の処理()
        With クライアントForm

            Me.mData.作成基準日 = NewDate

        End With
    End Sub

    ''' <summary>
    ''' Called from New; the base registration runs first, then this screen's own handlers.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        With クライアントForm
            'イベントDel: スクロール移動
            AddHandler .MyR4_verticalPageButtion1._My移動Click, AddressOf クライアントForm_MyScrollButton_Click

            'イベントDel: サービス種類ボタン
            AddHandler .btn項目._MyClick, AddressOf クライアントForm_Setサービス種類_モード
            AddHandler .btn項目._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            AddHandler .btn入浴._MyClick, AddressOf クライアントForm_Setサービス種類_モード
            AddHandler .btn入浴._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            AddHandler .btn短期集中リハ._MyClick, AddressOf クライアントForm_Setサービス種類_モード
            AddHandler .btn短期集中リハ._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            AddHandler .btn趣味活動._MyClick, AddressOf クライアントForm_Setサービス種類_モード
            AddHandler .btn趣味活動._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            AddHandler .btn個別リハ._MyClick, AddressOf クライアントForm_Setサービス種類_モード
            AddHandler .btn個別リハ._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            AddHandler .btn認知症リハ._MyClick, AddressOf クライアントForm_Setサービス種類_モード
            AddHandler .btn認知症リハ._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            AddHandler .btnリハビリ._MyClick, AddressOf クライアントForm_Setサービス種類_モード
            AddHandler .btnリハビリ._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン
            AddHandler .btnおやつ._MyClick, AddressOf クライアントForm_Setサービス種類_モード
            AddHandler .btnおやつ._MyFocus, AddressOf クライアントForm_Focusサービス種類_ボタン

            'イベントDel: 週間スケジュール
            AddHandler .My週間ビュー1._MyDel, AddressOf クライアントForm_Delete週間スケジュール

            ' The 24-hour gauge is drawn entirely in its Paint handler, so any change to the first
            ' hour needs a Refresh of this picture box.
            AddHandler .picゲージ_24時間.Paint, AddressOf disp時間ゲージ

            ' Click does nothing. Double-click and a drag-move (_MyChanged) both open the balloon
            ' for the schedule involved.
            AddHandler .My週間ビュー1._MyClick, AddressOf クライアントForm_Click週間スケジュール
            AddHandler .My週間ビュー1._MyDoubleClick, AddressOf クライアントForm_DoubleClick週間スケジュール
            AddHandler .My週間ビュー1._MyChanged, AddressOf クライアントForm_Changed週間スケジュール

            'イベントDel: 定期部分のスクロール
            AddHandler .scrl主な日常生活上の活動.ValueChanged, AddressOf クライアントForm_MyListVScrollChange

            'サイズ変更通知メソッドの追加
            AddHandler .txt注意点.SizeChanged, AddressOf クライアントForm_txtboxSizeChanged

        End With

    End Sub

    ''' <summary>
    ''' フォームが読み込まれた時に、コンボボックスを初期化する
    ''' </summary>
    ''' <param name="combo">初期化するコンボボックス</param>
    ''' <remarks></remarks>
    Public Overrides Sub bcInitCombo(ByVal combo As System.Windows.Forms.ComboBox)
        ' Combos without a Tag are left untouched.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then
            Return
        End If
        Dim ss() As String
        Dim s As String = CType(combo.Tag, String)
        ss = Nothing
        Dim cmb As ComboBox = combo

        cmb = Nothing
    End Sub

    ''' <summary>
    ''' Stacks igb2 10 px below igb1 and sizes it to end 5 px below the text box. For example, igb1
    ''' Top 20 and Height 100 put igb2 at 130, and a text box at Top 8 with Height 40 gives igb2 a
    ''' height of 53.
    ''' </summary>
    Private Sub Set行拡大サイズ( _
          ByVal igb1 As System.Windows.Forms.GroupBox _
        , ByVal igb2 As System.Windows.Forms.GroupBox _
        , ByVal iText As TransTextbox _
        )
        igb2.Top = igb1.Top + igb1.Height + 10
        igb2.Height = iText.Top + iText.Height + 5
    End Sub

#Region " GroupBoxサイズ変更通知 "
    ''' <summary>
    ''' Keeps the group box 5 px taller than the bottom of its text box: a text box at Top 15 with
    ''' Height 60 gives the group box a height of 80.
    ''' </summary>
    Private Sub クライアントForm_txtboxSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            '処理状況のGroupBoxの高さを処理内容欄の高さに合わせる
            .gb注意点.Height = .txt注意点.Top + .txt注意点.Height + 5
        End With
    End Sub

#End Region

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        With Me.クライアントForm
        End With
    End Sub

#Region " 自動のスクロール処理 "
    ''' <summary>
    ''' 指定位置へのスクロール移動
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_MyScrollButton_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        With Me.クライアントForm
            .Panel1.AutoScrollPosition = Point.Empty ' Mono places a section inside Panel2 right only from the top
            ' Scrollポイント is the control the page button targets; because the panel is first reset
            ' to the top, the scroll always starts from the same place.
            .Panel1.ScrollControlIntoView(.MyR4_verticalPageButtion1.Scrollポイント)
        End With
    End Sub

#End Region

#Region " ボタンフォーカス時のサービス種類選択ボタン表示_ドラッグ処理 "

    Private Sub クライアントForm_Setサービス種類_モード(ByVal sender As Object, ByVal e As System.EventArgs)
        'サービス種No 代入
        Dim w_ボタン As MyButton = sender
        ' Mid is 1-based, so starting at Length - 1 takes the last two characters of the button's
        ' Name; a name ending in "05" gives 5.
        Dim wサービス種No As Integer = FCLib.fc.ToInt(Mid(w_ボタン.Name, w_ボタン.Name.Length - 1), False)

        ' Only this one value is kept; dispボタン_サービス種類 compares each button's number with it to
        ' draw the selected state.
        mサービス種類 = wサービス種No

        Me.dispボタン_サービス種類()
    End Sub
    ''' <summary>
    ''' サービス種類ボタン表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dispボタン_サービス種類()
        With Me.クライアントForm
            ' The same eight buttons that AddHandler_Sub wires; each one's service number is again
            ' read from the last two characters of its Name.
            Dim ibtns() As MyButton = New MyButton() {.btn項目, .btn入浴, .btnリハビリ, .btn個別リハ, .btn短期集中リハ, .btn認知症リハ, .btn趣味活動, .btnおやつ}

            For Each w_ボタン As MyButton In ibtns
                With w_ボタン
                    'サービス種No 代入
                    Dim wサービス種No As Integer = FCLib.fc.ToInt(Mid(w_ボタン.Name, w_ボタン.Name.Length - 1), False)
                    '通常色(後で非表示用に使う)
                    Dim w表面色 As Color = PropIni_.SS_FaceColor(wサービス種No, FCLib.en.定義_透明度.なし)
                    Dim w暗影色 As Color = PropIni_.SS_DarkShadowColor(wサービス種No, FCLib.en.定義_透明度.なし)
                    Dim w明影色 As Color = PropIni_.SS_BrightShadowColor(wサービス種No, FCLib.en.定義_透明度.なし)

                    ' The buttons are enabled only when Selected利用者Key is non-empty.
                    .Enabled = Not ("" = mFirstCare_共通情報.Selected利用者Key)

                    '表示色
                    ._My無効_表面色 = w表面色
                    ' In the disabled state the dark shadow is on the top-left and the bright
                    ' shadow on the bottom-right, which gives a sunken look; the normal state
                    ' below swaps them.
                    ._My無効_左上枠色 = w暗影色
                    ._My無効_右下枠色 = w明影色
                    ._My無効_文字色 = Color.FromArgb(&HA0, &HA0, &HA0)
                    ._My通常_左上枠色 = w明影色
                    ._My通常_右下枠色 = w暗影色

                    'ボタン状態 有効/無効 & 選択中/非選択中
                    ' (.Enabled は 利用者未選択では無効状態)
                    ._MyIs選択状態 = (wサービス種No = mサービス種類)
                    .Refresh()

                End With '各ボタン(With)

            Next '1ボタン(For_Each)

        End With 'クライアントForm(With)

    End Sub

#Region " ボタンフォーカス時のサービス種類選択ボタン表示_ドラッグ処理 "

    ''' <summary>
    ''' サービス種類ボタンのフォーカス時(サービス種類任意色のボタン)に、ドラッグ中サービス種類のラベル下地・位置セット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="isOn"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_Focusサービス種類_ボタン(ByVal sender As MyButton, ByVal isOn As Boolean)
        Me.set座標_開始_btnドラッグ中サービス種類(sender, isOn)
    End Sub
    ''' <summary>
    ''' クライアントForm上のサービス種類のドラッグ中データのPictureBox上にマウスが来た時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnドラッグ中サービス種類_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnドラッグ中サービス種類.MouseDown
        ' Records where inside the picture the mouse grabbed it, and clears the view's current
        ' selection so no existing schedule stays highlighted during the drop.
        mDragSyuruiStartXY = e.Location

        '選択中アイテムの選択解除
        With Me.クライアントForm
            .My週間ビュー1._My表示ViewManager.Reset選択中解除_表示スケジュール()
            .My週間ビュー1.Refresh()
        End With
    End Sub
    ''' <summary>
    ''' ドラッグ中サービス種類データのドラッグ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnドラッグ中サービス種類_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnドラッグ中サービス種類.MouseMove
        ' Each move shows the picture again, since MouseLeave hides it. Only left-button moves
        ' drag it.
        Dim wBtn As PictureBox = btnドラッグ中サービス種類

        btnドラッグ中サービス種類.Visible = True
        btnドラッグ中サービス種類.Cursor = Cursors.Hand

        '左クリック時、ドラッグ処理
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim w_isデフォルトサイズ As Boolean = False
            '枠の中(サービス種類データをドラッグ)
            wBtn.Location = New Point(wBtn.Left + e.Location.X - mDragSyuruiStartXY.X, wBtn.Top + e.Location.Y - mDragSyuruiStartXY.Y)
            'ドラッグ中ビューの実サイズを取得してストック
            Dim w As Integer
            Dim h As Integer

            ' The first time cell starts to the right of the hour gauge and below the weekday/date
            ' header inside baseビュー.
            mViewLeft = Me.クライアントForm.baseビュー.Left + Me.クライアントForm.picゲージ_24時間.Width
            mViewTop = Me.クライアントForm.baseビュー.Top + Me.クライアントForm.pic曜日_日付ゲージ.Height

            Dim wView東座標 As Integer = mViewLeft + Me.クライアントForm.My週間ビュー1.Width
            Dim wView南座標 As Integer = mViewTop + Me.クライアントForm.My週間ビュー1.Height

            'デフォルトサイズだったらデフォルトのままにする
            '標準サイズに戻ったら、標準サイズに設定
            w_isデフォルトサイズ = wBtn.Width = Me.クライアントForm.My週間ビュー1._MyTimeWidth
            ' The tile is sized to one view column (78 px, set in dispView週間_計画書表示) and to the
            ' default slot count times 17 px rows; with mSyuruiFocusNo at 99 that is 17 × 2 = 34
            ' px.
            w = Me.クライアントForm.My週間ビュー1._MyTimeWidth
            h = 17
            h = h * GetDefaultHeight_サービス種類(mSyuruiFocusNo)

            'マウスの中心がビューの中？
            If mViewLeft <= wBtn.Location.X + mDragSyuruiStartXY.X Then
                If wBtn.Location.X + mDragSyuruiStartXY.X <= wView東座標 Then
                    If mViewTop <= wBtn.Location.Y + mDragSyuruiStartXY.Y Then
                        If wBtn.Location.Y + mDragSyuruiStartXY.Y <= wView南座標 Then
                            'ドラッグ中サービス種類データ
                            wBtn.Width = w
                            wBtn.Height = h
                            ' Inside the view the tile takes cell size. On the first move into the
                            ' view (the width was not yet the cell width), the grab point moves to
                            ' the tile's centre, 78 / 2 = 39 px, and the tile is repainted.
                            mIsDragInView = True

                            '初回のみ。
                            If Not w_isデフォルトサイズ Then
                                'サイズ変更時、マウス位置を、ドラッグ中サービス種類データの中心にする
                                mDragSyuruiStartXY.X = wBtn.Width / 2

                                '背景色
                                mSyuruiFaceColor = PropIni_.SS_FaceColor(mSyuruiFocusNo, FCLib.en.定義_透明度.なし)
                                btnドラッグ中サービス種類.Refresh()
                            End If

                            ' Jumps past the outside-view branch, so a tile inside the view keeps
                            ' its cell size.
                            GoTo Label_Next_Up
                        End If
                    End If

                End If
            End If
            mIsDragInView = False
            ' Outside the view the picture goes back to the size of a service button. If it was
            ' cell-sized until now, meaning it has just left the view, the caption is restored and
            ' the face colour is set to white.
            wBtn.Width = Me.クライアントForm.btn入浴.Width
            wBtn.Height = Me.クライアントForm.btn入浴.Height

            If w_isデフォルトサイズ Then
                '標準サイズ再描画
                mSyuruiCaption = mSaveCaption

                '背景色
                mSyuruiFaceColor = Color.White
                btnドラッグ中サービス種類.Refresh()
            End If
        End If
Label_Next_Up:
    End Sub
    ''' <summary>
    ''' 一瞬デフォルトサイズになるのを無理やり回避する為のもの
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnドラッグ中サービス種類_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnドラッグ中サービス種類.MouseLeave
        btnドラッグ中サービス種類.Visible = False
    End Sub
    ''' <summary>
    ''' マウスクリックを離した時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnドラッグ中サービス種類_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnドラッグ中サービス種類.MouseUp
        ' The flag is read and then cleared, so a later release without a drag into the view is
        ' treated as outside.
        Dim isDragInView As Boolean = mIsDragInView
        mIsDragInView = False

        ' Marks the coming balloon as being for a new tile, so a cancel removes the tile instead
        ' of restoring an older time.
        m吹き出しキャンセル後の処理 = _
            FCLib.en.定義_吹き出しキャンセル後の処理.追加_時間帯未設定

        Dim w仮作成スケジュール As c表示用スケジュール_共通
        Dim wId As Integer = mSyuruiFocusNo
        ' On the 居宅サービス計画書_予防計画書 tab, the居宅 service number is converted to its 予防 counterpart
        ' before the schedule is created.
        If Run.MinorNo = en.タブシート_番号.居宅サービス計画書_予防計画書 Then wId = c請求_基本.Get居宅To予防_サービス種類(wId)
        ' Start and end are both set to today, taken from the date helpers; only a drop inside the
        ' view gives the tile a pixel rectangle.
        w仮作成スケジュール = c表示用スケジュール_共通.Create仮作成_表示用スケジュール( _
                  wId _
                , mFirstCare_共通情報.Selected利用者Key _
                , "" _
                , FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMDHMS(FCLib.fc.d日付関係.当日(False))) _
                , FCLib.DateJp.CDate(FCLib.fc.d日付関係.西暦YMDHMS(FCLib.fc.d日付関係.当日(False))) _
                , "" _
                )

        With w仮作成スケジュール
            If isDragInView Then
                '範囲指定できる時間帯にて
                .left = btnドラッグ中サービス種類.Left - mViewLeft
                .top = btnドラッグ中サービス種類.Top - mViewTop
                .width = btnドラッグ中サービス種類.Width
                .height = btnドラッグ中サービス種類.Height

            Else
                '無理矢理範囲外へ飛ばす
                .left = 0
                .top = 0
                .width = 0
                .height = 0
                .サービス開始日時 = Nothing
                .サービス終了日時 = Nothing

            End If

            .Isボタン_状態 = FCLib.en.ボタン_状態.有効

        End With


        With Me.クライアントForm.My週間ビュー1

            ' Any caption other than "項目" becomes the service type as "99." plus the caption, so
            ' "入浴" gives "99.入浴"; the "項目" caption keeps what Create仮作成_表示用スケジュール set.
            If mSyuruiCaption <> "項目" Then
                w仮作成スケジュール.対象_サービス種類 = "99." & mSyuruiCaption
                w仮作成スケジュール.サービスコード名称 = mSyuruiCaption
            End If
            '追加処理
            ._My表示ViewManager.表示用スケジュールリスト.Add(w仮作成スケジュール)

            ' Calcドット数To時間 and the redraw run only when the tile has a real pixel rectangle.
            If isDragInView Then
                .Calcドット数To時間()
                .Refresh()
            End If

            ' Shrinking the picture to zero size removes it from sight without touching Visible.
            btnドラッグ中サービス種類.Width = 0
            btnドラッグ中サービス種類.Height = 0

            ' Opens the balloon through the same routine as a double-click, which also stores this
            ' schedule for サービス種類吹き出し_Closed.
            Me.クライアントForm_DoubleClick週間スケジュール(Nothing, w仮作成スケジュール)

        End With

    End Sub
    ''' <summary>
    ''' ドラッグ中サービス種類データの描写
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnドラッグ中サービス種類_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles btnドラッグ中サービス種類.Paint

        ' Draws one 3D button over the whole picture in the colours of mSyuruiFocusNo, with a
        ' half-transparent face and the caption centred. The right and bottom edges are Width - 1
        ' and Height - 1 because the coordinates are inclusive.
        Dim g As System.Drawing.Graphics = e.Graphics

        '選択中サービス種類項目を描画
        Dim ix As Integer = 0
        Dim iy As Integer = 0
        Dim iSizeX As Integer = btnドラッグ中サービス種類.Width
        Dim iSizeY As Integer = btnドラッグ中サービス種類.Height

        Dim g3dデータ As New g3D_Data
        g3dデータ.表面色 = PropIni_.SS_FaceColor(mSyuruiFocusNo, FCLib.en.定義_透明度.半透明)
        g3dデータ.暗影色 = PropIni_.SS_DarkShadowColor(mSyuruiFocusNo, FCLib.en.定義_透明度.なし)
        g3dデータ.明影色 = PropIni_.SS_BrightShadowColor(mSyuruiFocusNo, FCLib.en.定義_透明度.なし)
        g3dデータ.文字色 = System.Drawing.Color.Black
        g3dデータ.文字列 = mSyuruiCaption
        g3dデータ.文字表示位置 = FCLib.en.表示位置.中央
        FCLib.fc.gグラフィック関係.draw3Dボタン(g _
                , ix _
                , iy _
                , ix + iSizeX - 1 _
                , iy + iSizeY - 1 _
                , g3dデータ _
                )

        ix = 2
    End Sub
#End Region


#End Region

    ''' <summary>
    ''' ドラッグ中サービス種類のX,Y座標を指定のボタン位置へ
    ''' </summary>
    ''' <param name="iBtnサービス種類"></param>
    ''' <remarks></remarks>
    Private Sub set座標_開始_btnドラッグ中サービス種類(ByVal iBtnサービス種類 As MyButton, ByVal isOn As Boolean)

        ' Shows the drag picture exactly over the focused service button so that pressing there
        ' starts a drag, and stores the caption and the service number used later.
        With btnドラッグ中サービス種類
            'ドラッグ中サービス種類データをサービス種類ボタンの上に表示
            Dim w位置 As Point = New Point(iBtnサービス種類.Location.X + iBtnサービス種類.Parent.Left, iBtnサービス種類.Location.Y + iBtnサービス種類.Parent.Top)
            ' Brought to the front so that it covers the button and receives the mouse events.
            .BringToFront()
            .Location = w位置
            .Size = iBtnサービス種類.Size

            '表示
            .Visible = True

            '予定スケジュールデータに渡すべき情報確保
            mSyuruiCaption = iBtnサービス種類._My文字列
            mSaveCaption = mSyuruiCaption
            mSyuruiFocusNo = 99

            '背景色
            mSyuruiFaceColor = Color.White

        End With

    End Sub
    ''' <summary>
    ''' サービス種類No から対応する高さを算出
    ''' </summary>
    ''' <param name="iサービス種類"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetDefaultHeight_サービス種類(ByVal iサービス種類 As Integer) As Integer

        ' Returns a height in 30-minute slots: service number 99 gives 60 / 30 = 2, and any other
        ' number gives 240 / 30 = 8.
        Dim h As Integer = 60 * 4

        Select Case iサービス種類
            Case 99
                h = 60

        End Select
        Return h / 30

    End Function
    ''' <summary>
    ''' 週間スケジュールをダブルクリック(ビュー上で)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="clickObj"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_DoubleClick週間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)

        ' Stores the schedule for サービス種類吹き出し_Closed and starts a fresh 週間プラン list on the billing
        ' object, so m請求計算情報 must already exist.
        With Me.クライアントForm
            Me.m吹き出し表示用データ = clickObj

            Dim w表示用 = clickObj

            Dim wスケジュールDB = New c週間DB_計画書()
            Me.m請求計算情報.DB週間プラン_リスト = New List(Of c週間DB_データ)

            With wスケジュールDB
                .対象_サービス種類 = clickObj.対象_サービス種類
                ' For service type 11, the care category depends on Is通院乗降: "2.通院乗降" when it is
                ' set, and "1.身体・生活" otherwise.
                If 11 = fc.ToInt(.対象_サービス種類, False) Then
                    If clickObj.Is通院乗降 Then
                        .対象_11_介護内容区分 = "2.通院乗降"
                    Else
                        .対象_11_介護内容区分 = "1.身体・生活"
                    End If
                End If

                Dim w_dragされた = False
                If Not FCLib.mAdo.isNullDate(.サービス開始日時) Then
                    If .サービス開始日時 <> clickObj.サービス開始日時 OrElse _
                       .サービス終了日時 <> clickObj.サービス終了日時 Then
                        w_dragされた = True
                    End If
                End If

                'dragされたらそれを設定するよ
                .サービス開始日時 = clickObj.サービス開始日時
                .サービス終了日時 = clickObj.サービス終了日時
                .対象_曜日 = clickObj.対象_曜日

                ' Carrying the display schedule's 更新キー lets the close handler match the balloon
                ' result back to the stored entry.
                .更新キー = clickObj.更新キー

                Dim w事業所 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key("")

                ' The balloon gets the new DB entry and the billing info. サービス種類吹き出し_Closed later
                ' reads the outcome from Run.サービス種類吹き出し_戻り値.
                Dim w吹き出し As New c吹き出し_画面_計画書_クライアント(wスケジュールDB, Me.m請求計算情報)
                Run.Showサービス種類吹き出し(w吹き出し)

            End With
        End With
    End Sub

    ''' <summary>
    ''' 削除
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="delList"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_Delete週間スケジュール(ByVal sender As Object, ByVal delList As List(Of c表示用スケジュール_共通))
        ' Entries are matched by 更新キー and collected first, then removed in a second loop, because
        ' the static list cannot change while For Each walks it.
        Dim iDeleteCount As Integer = 0
        Dim w計画書DB_リスト = New List(Of c週間DB_計画書)
        For Each k計画書 As c週間DB_計画書 In cデータ_R4_9_週間サービス計画.計画書_週間リスト
            For Each del2 As c表示用スケジュール_共通 In delList
                If del2.更新キー = k計画書.更新キー Then
                    w計画書DB_リスト.Add(k計画書)
                    Exit For
                End If
            Next
        Next

        For Each del計画書 In w計画書DB_リスト
            cデータ_R4_9_週間サービス計画.計画書_週間リスト.Remove(del計画書)
        Next

        iDeleteCount = w計画書DB_リスト.Count
        'データを変えている為、更新要
        If 0 < iDeleteCount Then
            ' After any removal the record is marked as changed, the 48 activity lines (indices 0
            ' to 47) are copied from the billing info, the view is redrawn, and the count is
            ' reported; 3 matches give "3 件、削除しました".
            IsUpdate = True

            'データの再取得
            Dim w週間計画書_全文(47) As String
            ' The copy loop indexes DB週間計画書_活動状況リスト from 0 to 47, so that list must hold at least
            ' 48 entries.
            w週間計画書_全文 = fc.s文字関係.RedimPreserve(w週間計画書_全文, 47)
            For w行index As Integer = 0 To w週間計画書_全文.Length - 1
                w週間計画書_全文(w行index) = Me.m請求計算情報.DB週間計画書_活動状況リスト(w行index)
            Next

            Me.dispView週間_計画書表示(c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(cデータ_R4_9_週間サービス計画.計画書_週間リスト), w週間計画書_全文)

            MsgBox(iDeleteCount & " 件、削除しました")

        End If

    End Sub
    ''' <summary>
    ''' 週間スケジュールをクリック(ビュー上で)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="clickObj"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_Click週間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通)

        With Me.クライアントForm
        End With
    End Sub
    ''' <summary>
    ''' 週間スケジュールをドラッグで移動(ビュー上で)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="変更スケジュール"></param>
    ''' <remarks></remarks>
    Private Sub クライアントForm_Changed週間スケジュール(ByVal sender As Object, ByRef 変更スケジュール As c表示用スケジュール_共通)

        ' Moving a schedule by drag inside the view reopens the balloon for it, exactly as a
        ' double-click does.
        With Me.クライアントForm
            クライアントForm_DoubleClick週間スケジュール(sender, 変更スケジュール)
        End With 'クライアントForm(With)

        Return
    End Sub
    ''' <summary>
    ''' --各タブの吹き出し処理--週間領域単位==============================================================
    ''' </summary>
    ''' <param name="iスケジュール_計画書リスト"></param>
    ''' <remarks></remarks>
    Public Overrides Sub サービス種類吹き出し_Closed(ByRef iスケジュール_計画書リスト As List(Of c週間DB_計画書))
        Dim w利用者Key As String = mFirstCare_共通情報.Selected利用者Key
        Dim wエラーメッセージ As String = ""
        Dim fg削除あり As Boolean

        ' The 48 activity lines are copied before any branch runs, because the delete and register
        ' paths both redraw with them.
        Dim w週間計画書_全文(47) As String
        w週間計画書_全文 = fc.s文字関係.RedimPreserve(w週間計画書_全文, 47)
        For w行index As Integer = 0 To w週間計画書_全文.Length - 1
            w週間計画書_全文(w行index) = Me.m請求計算情報.DB週間計画書_活動状況リスト(w行index)
        Next

        '準備が終わったので吹き出しデータをクリア
        Dim wキャンセル後の処理 As FCLib.en.定義_吹き出しキャンセル後の処理 = Me.m吹き出しキャンセル後の処理
        ' The mode is kept in a local and the field is reset, so the next balloon starts as 通常
        ' unless MouseUp sets it again.
        Me.m吹き出しキャンセル後の処理 = FCLib.en.定義_吹き出しキャンセル後の処理.通常

        If Run.サービス種類吹き出し_戻り値 = FCLib.en.吹き出し_戻り値.キャンセル Then
            '表示中のスケジュールを変更前の状態に戻す
            Dim w表示リスト As List(Of c表示用スケジュール_共通) = Me.クライアントForm.My週間ビュー1._My表示ViewManager.表示用スケジュールリスト
            For Each w表示 As c表示用スケジュール_共通 In w表示リスト
                If m吹き出し表示用データ.更新キー = w表示.更新キー Then
                    ' A tile dropped from the service buttons is removed on cancel. An existing
                    ' schedule gets back the start, end and weekday it had before the change, but
                    ' only when a previous start time was stored.
                    If wキャンセル後の処理 = FCLib.en.定義_吹き出しキャンセル後の処理.追加_時間帯未設定 Then
                        w表示リスト.Remove(w表示)
                    Else
                        With w表示
                            If Not FCLib.mAdo.isNullDate(.更新直前_開始時間) Then
                                .サービス開始日時 = .更新直前_開始時間
                                .サービス終了日時 = .更新直前_終了時間
                                .対象_曜日 = .更新直前_曜日
                            End If
                            .Is変更中スケジュール = False
                        End With
                    End If
                    Me.クライアントForm.My週間ビュー1.Refresh()
                    Me.クライアントForm.My週間ビュー1.Focus()
                    ' Leaving right after the first match also keeps the loop from continuing over
                    ' a list that Remove may just have changed.
                    Exit For
                End If
            Next
        Else
            fg削除あり = False
            If Run.サービス種類吹き出し_戻り値 = FCLib.en.吹き出し_戻り値.削除 Then
                '削除処理
                Dim w削除リスト As New List(Of c週間DB_計画書)
                For Each k計画書 As c週間DB_計画書 In cデータ_R4_9_週間サービス計画.計画書_週間リスト
                    For Each k吹き出し計画書 As c週間DB_計画書 In iスケジュール_計画書リスト
                        ' Matching uses Equals_スケジュール一致 against every entry the balloon returned,
                        ' not 更新キー.
                        If k計画書.Equals_スケジュール一致(k吹き出し計画書, False) Then w削除リスト.Add(k計画書)
                    Next
                Next
                For Each del計画書 As c週間DB_計画書 In w削除リスト
                    cデータ_R4_9_週間サービス計画.計画書_週間リスト.Remove(del計画書)
                    fg削除あり = True
                Next
                Me.dispView週間_計画書表示(c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(cデータ_R4_9_週間サービス計画.計画書_週間リスト), w週間計画書_全文)
            End If

            If Run.サービス種類吹き出し_戻り値 = FCLib.en.吹き出し_戻り値.登録 Then
                '登録処理
                Dim wサービス種類 As Integer = fc.ToInt(iスケジュール_計画書リスト(0).対象_サービス種類, False)
                Dim w新計画書 As c週間DB_計画書 = Nothing
                Dim w更新前曜日 As String = ""
                Dim w変更後曜日 As String = ""
                Dim w曜日リスト As New List(Of String)

                ' w変更後曜日 stays empty unless the weekday differs from the one before the update.
                With m吹き出し表示用データ
                    w更新前曜日 = .更新直前_曜日
                    If .更新直前_曜日 <> .対象_曜日 Then w変更後曜日 = .対象_曜日
                    .Is変更中スケジュール = False
                End With

                ' A new GUID key is used unless an existing entry with the displayed schedule's
                ' key is found below. FK_計画_基準 links the entry to this record's PK_作成ID_入所後.
                w新計画書 = New c週間DB_計画書()
                With w新計画書
                    .更新キー = Guid.NewGuid().ToString()
                    .FK_利用者 = w利用者Key
                    .FK_計画_基準 = CInt(mData.PK_作成ID_入所後)
                End With

                Dim fg既存あり As Boolean = False
                For Each k既存計画書 As c週間DB_計画書 In cデータ_R4_9_週間サービス計画.計画書_週間リスト
                    If m吹き出し表示用データ.更新キー = k既存計画書.更新キー Then
                        ' After Clone is called with the existing entry, 更新キー is set back to the
                        ' existing key, so the merge carries the existing key instead of the new
                        ' GUID.
                        w新計画書.Clone(k既存計画書)
                        With w新計画書
                            .更新キー = k既存計画書.更新キー
                        End With
                        fg既存あり = True
                        Exit For
                    End If
                Next

                Dim w吹き出しリスト As List(Of c週間DB_計画書) = iスケジュール_計画書リスト
                For Each k吹き出し計画書 As c週間DB_計画書 In w吹き出しリスト
                    ' Collects the first character of each balloon entry's weekday, skipping those
                    ' that match the changed weekday. With w変更後曜日 "火" and entries "月曜" and "火曜",
                    ' the list is ["月"]; with no change (empty), every first character is added.
                    If Mid(k吹き出し計画書.対象_曜日, 1, 1) <> Mid(w変更後曜日, 1, 1) Then w曜日リスト.Add(Mid(k吹き出し計画書.対象_曜日, 1, 1))
                Next

                c週間DB_計画書.計画書DBリストのマージ(w新計画書, w曜日リスト, cデータ_R4_9_週間サービス計画.計画書_週間リスト, w吹き出しリスト)

                Dim d表示スケジュールリスト As List(Of c表示用スケジュール_共通) = _
                     c表示用スケジュール_共通.Create計画書_週間スケジュールリスト(cデータ_R4_9_週間サービス計画.計画書_週間リスト)
                dispView週間_計画書表示(d表示スケジュールリスト, w週間計画書_全文)
            End If

            ' Every outcome except cancel marks the record as changed and enables print; the
            ' deletion message appears only when entries were actually removed.
            IsUpdate = True
            Me.クライアントForm.btn印刷.Enabled = True
            If fg削除あり Then MsgBox("スケジュールを削除しました")
        End If

    End Sub

    ''' <summary>
    ''' 週間スケジュールクリック時の表示 前、後処理・データセットを行う
    ''' </summary>
    ''' <param name="keikakuWeekList"></param>
    ''' <param name="katudoList"></param>
    ''' <remarks></remarks>
    Private Sub dispView週間_計画書表示(ByRef keikakuWeekList As List(Of c表示用スケジュール_共通), ByRef katudoList() As String)

        ' Redraws the weekly view from the given display list. katudoList is accepted but not read
        ' here.
        With Me.クライアントForm
            With .My週間ビュー1
                ._My当月 = Me.m請求計算情報.請求年月_月初

                ._MyTop時間 = Me.mView週間_Top時間
                ' 17 px per half-hour row and 78 px per day column. MouseMove sizes the drag tile
                ' from _MyTimeWidth and the same 17, so both places must change together.
                ._MyTimeHeight = 17
                ._MyTimeWidth = 78
                .LoadData(keikakuWeekList)
                .Refresh()

            End With

        End With

    End Sub
#Region " 終日時間ゲージ表示処理 "

    ''' <summary>
    ''' First hour shown by the gauge and the view; starts at 4 and is set to half the scrollbar
    ''' value on each scroll change.
    ''' </summary>
    Private mView週間_Top時間 As Integer = 4

    ''' <summary>
    ''' 終日による時間ゲージを作成
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub disp時間ゲージ(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)

        ' Nothing is drawn in design mode.
        If fc._Isデザインモード() Then Exit Sub
        With Me.クライアントForm

            Dim g As System.Drawing.Graphics = e.Graphics

            Dim iX1 As Integer = 0
            Dim iY1 As Integer = 0
            Dim iスケジュールの高さ As Integer = 0
            ' The gauge's width is used as the right edge of every row.
            Dim iY_Max As Integer = .picゲージ_24時間.Width
            Dim i時 As Integer = 0
            Dim color_枠色 As Color = Color.FromArgb(&HD1, &HD2, &HB3)

            Dim fg_偶数時間 As Boolean = False

            iスケジュールの高さ = .My週間ビュー1._MyTimeHeight

            '↓ビューに対しての開始時間
            i時 = Me.mView週間_Top時間

            Dim i色 As Color
            Dim i色2 As Color
            ' 25 rows of one view-row height each. The hour advances every second row, so each row
            ' is half an hour; with a first hour of 7, rows 0 and 1 are 7 and rows 2 and 3 are 8.
            For ix As Integer = 0 To 24

                i色 = Me.Color_夜朝_明色
                i色2 = Me.Color_夜朝_暗色

                If 8 <= i時 And i時 < 18 Then
                    i色 = Me.Color_日中_明色
                    i色2 = Me.Color_日中_暗色
                ElseIf i時 < 6 Or 22 <= i時 Then
                    i色 = Me.Color_深夜_明色
                    i色2 = Me.Color_深夜_暗色
                End If

                'ゲージ枠
                FCLib.fc.gグラフィック関係.draw四角形_グラデーション(g _
                        , 0 _
                        , iY1 _
                        , iY_Max - 1 _
                        , iY1 + iスケジュールの高さ - 0 _
                        , i色2 _
                        , i色 _
                        )
                Dim w As Integer = 0
                ' Only the first row's outline ends 1 px higher; after it, iY1 drops by 1, so with
                ' height 17 the rows start at 0, 16, 33, 50, …, that is, 17k - 1 for k ≥ 1.
                If iY1 = 0 Then
                    '描画補正
                    w = 1
                End If

                '枠
                FCLib.fc.gグラフィック関係.draw四角形(g _
                        , 0 _
                        , iY1 _
                        , iY_Max - 1 _
                        , iY1 + iスケジュールの高さ - w _
                        , Color_時間帯_枠色 _
                        , 1 _
                        )
                '時間枠
                If fg_偶数時間 = False Then
                    ' The hour label is drawn on the first row of each hour, 7 px above that row's
                    ' top so that it sits on the boundary line. "{0,2}" right-aligns the hour in
                    ' two characters, so 7 prints as " 7".
                    FCLib.fc.gグラフィック関係.draw文字列(g _
                        , 1 _
                        , iY1 - 7 _
                        , String.Format("{0,2}", i時) _
                        , Color.Black _
                        , "Times New Roman" _
                        , 10 _
                        , True _
                        )
                End If

                fg_偶数時間 = Not fg_偶数時間
                If fg_偶数時間 = False Then i時 += 1

                If iY1 = 0 Then
                    iY1 -= 1
                End If

                iY1 = iY1 + (iスケジュールの高さ - 0)

            Next 'スケジュールループ(24行Loop)

        End With 'クライアントForm(With)

        Return
    End Sub

#End Region
    Private Sub クライアントForm_MyListVScrollChange(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The division gives a Double that VB rounds to the nearest even Integer when assigning:
        ' 14 gives 7, 3 gives 2, and 5 gives 2.
        mView週間_Top時間 = Me.クライアントForm.scrl主な日常生活上の活動.Value / 2
        Me.クライアントForm.picゲージ_24時間.Refresh()
        ' Reloads the view from its own current display list rather than from the stored plan, so
        ' tiles that are shown but not yet merged stay on screen.
        Me.dispView週間_計画書表示(Me.クライアントForm.My週間ビュー1._My表示ViewManager.表示用スケジュールリスト, Nothing)
    End Sub

End Class
