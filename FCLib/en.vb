''' <summary>
''' The shared enumerations; a program's own en inherits this class and adds its own.
''' </summary>
Partial Public Class en
    Public Enum FC_エディション
        生活介護版
        小規模特養版
        居宅_支援版
        居宅_提供版
        体験版
        特養版
        老健版
        介護医療院版
    End Enum

    Public Enum タブボタン_番号
        利用者情報 = 1
    End Enum

    Public Enum タブシート_番号
        利用者情報_TOP = 1
    End Enum

    ' Where files name one member in several ways, the first name is the member and the others follow it.
    ' Where c印刷_Cell.CellCopy puts the copy: right of the cell (横), below it (縦) or on it (そのまま).
    Public Enum 印刷セル_コピー方向
        横
        縦
        そのまま
        右 = 横
        右側 = 横
        mRight = 横
        右へ = 横
        X = 横
        右に追加 = 横
        みぎ = 横
        よこ = 横
        横方向 = 横
        印刷セル_右側 = 横
        en印刷セル_コピー方向_右 = 横
        右詰め = 横
        右_間なし = 横
        右1 = 横
        小計の次 = 横
        right = 横
        右方向 = 横
        後方横 = 横
        下 = 縦
        下へ = 縦
        縦方向 = 縦
        印刷セル_下側 = 縦
        下側 = 縦
        Y = 縦
        mDown = 縦
        en印刷セル_コピー方向_下 = 縦
        した = 縦
        して = 縦
        下に追加 = 縦
        下_間なし = 縦
        真下 = 縦
        下2 = 縦
        下詰め = 縦
        下右 = 縦
        上へ = 縦
        bottom = 縦
        下方向 = 縦
        後方縦 = 縦
        同位置 = そのまま
        右0 = そのまま ' the survey's 右0 copies overlay their cell's box (cデータ_認定調査.vb)
        mSame = そのまま
        コピー元 = そのまま
        カレント = そのまま
        なし = そのまま
        en印刷セル_コピー方向_無し = そのまま
        通常 = そのまま
        上 = そのまま
        印刷セル_上側 = そのまま
        上詰め = そのまま
        斜め右下へ = そのまま
        左下_右上 = そのまま
        後 = そのまま
        後方 = そのまま
        単体 = そのまま
        inside = そのまま
    End Enum

    ' A cell's text position on one axis (TextAlignH, TextAlignV): its value is the StringAlignment (Near, Center, Far).
    Public Enum 印刷セル_テキスト印刷位置
        左詰め = 0
        中央 = 1
        右詰め = 2
        上詰め = 左詰め
        なし_印刷しない_左詰め項目 = 左詰め
        左 = 左詰め
        Left = 左詰め
        LEFT_左寄せ = 左詰め
        mLeft = 左詰め
        印刷セル_左詰め = 左詰め
        左詰 = 左詰め
        cl左 = 左詰め
        左寄 = 左詰め
        左寄せ = 左詰め
        左付け = 左詰め
        en印刷セル_テキスト印刷位置_左 = 左詰め
        左_空欄すべて埋める = 左詰め
        左上 = 左詰め
        上_左 = 左詰め
        左詰め_上詰め = 左詰め
        中_左 = 左詰め
        centerLeft = 左詰め
        上 = 左詰め
        上詰 = 左詰め
        上寄せ = 左詰め
        センタリング = 中央
        センタリング_上詰め = 中央
        mCenter = 中央
        Center = 中央
        中央揃え = 中央
        中 = 中央
        上下中央 = 中央
        乙_中央 = 中央
        MID_中央寄せ = 中央
        印刷セル_センタリング = 中央
        cl中央 = 中央
        縦中央 = 中央
        中央詰 = 中央
        mtextCenter = 中央
        centerCenter = 中央
        middle = 中央
        中央寄せ = 中央
        中央ぞろえ = 中央
        en印刷セル_テキスト印刷位置_真中 = 中央
        en印刷セル_テキスト印刷位置_中央 = 中央
        中央配置 = 中央
        左右中央 = 中央
        左_下_中段 = 中央
        下詰め = 右詰め
        センタリング_下詰め = 右詰め
        右 = 右詰め
        right = 右詰め
        RIGHT_右寄せ = 右詰め
        mRight = 右詰め
        右寄 = 右詰め
        右寄せ = 右詰め
        右上 = 右詰め
        上_右 = 右詰め
        右詰め_上詰め = 右詰め
        centerRight = 右詰め
        en印刷セル_テキスト印刷位置_右 = 右詰め
        下 = 右詰め
        下寄せ = 右詰め
        下下 = 右詰め
        下付け = 右詰め
        中下 = 右詰め
    End Enum

    Public Enum プランまたは実績
        予定 = 0
        実績 = 1
        プラン = 予定
        plan予定 = 予定
        _Plan = 予定
        Prg = 予定
        result実績 = 実績
        Is実績 = 実績
    End Enum

    ' MyButton's kind: a push button, one that stays pressed until pressed again, a flat one, a tab.
    Public Enum ButtonType
        通常ボタン = 0
        ON_OFF_保持 = 1
        GUI = 2
        タブ = 3
        Normal = 通常ボタン
        通常 = 通常ボタン
        標準ボタン = 通常ボタン
        _ノーマル = 通常ボタン
        スタンダード = 通常ボタン
        StandardButtonType = 通常ボタン
        Button = 通常ボタン
        ボタン = 通常ボタン
        DoButton = 通常ボタン
        ExecuteButton = 通常ボタン
        クリック = 通常ボタン
        単一押しボタン = 通常ボタン
        四角ボタン = 通常ボタン
        横長ボタン = 通常ボタン
        詳細ボタン = 通常ボタン
        解除ボタン = 通常ボタン
        クリア = 通常ボタン
        戻る = 通常ボタン
        会計_次頁 = 通常ボタン
        TOP画面 = 通常ボタン
        施設_壱 = 通常ボタン
        丸JIS = 通常ボタン
        TypeAizzz = 通常ボタン
        サービス重要なケア区分 = 通常ボタン
        Heavy = 通常ボタン
        青 = 通常ボタン
        前面 = 通常ボタン
        フォーカス可能 = 通常ボタン
        Ethernet = 通常ボタン
        開閉ボタン = 通常ボタン
        PushButton = 通常ボタン
        ＯＮ_ＯＦＦ = ON_OFF_保持
        TriState = ON_OFF_保持
        CheckBox = ON_OFF_保持
        チェックボックス = ON_OFF_保持
        Radio = ON_OFF_保持
        FlatButtonType = GUI
        Flat = GUI
        _2D = GUI
        ダイアログタブ = タブ
    End Enum

    ' Where a control draws its text; the values are those of ContentAlignment.
    Public Enum 文字列表示位置
        表示なし = 0
        左上 = 1
        右上 = 4
        左中 = 16
        中央 = 32
        右中 = 64
        左下 = 256
        下中央 = 512
        左詰め_上詰 = 左上
        左上詰め = 左上
        上_左 = 左上
        左端 = 左中
        中央左 = 左中
        センタリング = 中央
        中央表示 = 中央
        中央_中央 = 中央
        Center = 中央
        真ん中 = 中央
        Center_Middle = 中央
        文字列_中央 = 中央
        中央揃え = 中央
        中_中央 = 中央
        センター = 中央
        MiddleCenter = 中央
        Middle右寄位置 = 右中
        LeftBottom = 左下
        BottomCenter = 下中央
    End Enum

    Public Enum ボタン_表示状態
        通常 = 0
        マウスが上にある = 1
        ボタン_押下状態 = 2
        選択状態 = 3
        無効 = 4
        フォーカス中 = 5
        Nomal = 通常
        通常状態 = 通常
        普通 = 通常
        無し = 通常
        OnMause = マウスが上にある
        ホバー = マウスが上にある
        OnClick = ボタン_押下状態
        クリック = ボタン_押下状態
        クリックされている = ボタン_押下状態
        クリック表示 = ボタン_押下状態
        o押されている = ボタン_押下状態
        選択 = 選択状態
        contextが選択された = 選択状態
        仮選択状態 = 選択状態
        ReadOnly_UB = 無効
        キー移動 = フォーカス中
    End Enum

    Public Enum キャッシュ更新状態
        更新なし = 0
        新規追加有り = 1
        更新削除有り = 2
        なし = 更新なし
        更新値は最新 = 更新なし
        データ検証のみ = 更新なし
        データと整合性_Server = 更新なし
        更新あり = 更新削除有り
        更新値は非同期 = 更新削除有り
        DBアップデート = 更新削除有り
        ユーザー設定によりアップデート = 更新削除有り
    End Enum

    Public Enum 送迎加算_タイプ
        なし = 0
        迎えのみあり = 1
        送りのみあり = 2
        送迎あり = 3
        送迎なし = なし
        不明 = なし
        迎え = 迎えのみあり
        Mukae = 迎えのみあり
        迎1回 = 迎えのみあり
        送迎迎え = 迎えのみあり
        送迎あり_片道 = 迎えのみあり
        送り = 送りのみあり
        Okuri = 送りのみあり
        送1回 = 送りのみあり
        送迎送り = 送りのみあり
        往復 = 送迎あり
        迎送2回 = 送迎あり
        送迎あり_往復 = 送迎あり
    End Enum

    Public Enum 保存ボタン_ステータス
        未定 = 0
        保存完了 = 1
        保存キャンセル = 2
        項目未入力 = 3
        破棄 = 4
        閉じる場合_保持データ変更なし = 5
        通常 = 未定
        初期状態 = 未定
        入力可否_データ保存について状態不問 = 未定
        入力可否_新規作成可能 = 未定
        保存終了 = 保存完了
        OK = 保存完了
        正常終了 = 保存完了
        完全終了 = 保存完了
        以降保存済み = 保存完了
        保存してから済み = 保存完了
        IsUpdate = 保存完了
        保存に失敗またはキャンセル = 保存キャンセル
        再度_初めにもどり保存する = 保存キャンセル
        保存ボタン_入力エラー = 項目未入力
        入力可否_保存不可のとき = 項目未入力
    End Enum

    Public Enum PanelType
        通常パネル = 0
        平面 = 1
        凹 = 2
        角なしボタン = 3
        社印 = 4
        ラベル = 5
        _4面 = 6
        通常 = 通常パネル
        Noraml = 通常パネル
        Panel = 通常パネル
        NONE = 通常パネル
        埋め込み = 凹
    End Enum

    Public Enum 吹き出し_戻り値
        未定 = 0
        OK = 1
        キャンセル = 2
        削除 = 3
        編集 = 4
        _Still処理中 = 未定
        OK_0 = OK
        決定 = OK
        登録 = OK
        入力済み = OK
        cancel = キャンセル
        キャンセル_閉じる = キャンセル
        戻る = キャンセル
        閉じるボタン = キャンセル
        閉じる14 = キャンセル
        削除済み = 削除
        キャンセル_削除など = 削除
    End Enum

    Public Enum 伝送様式_タイプ
        様式第三 = 3
        様式第四 = 4
        様式第六 = 6
        様式第六の二 = 61
        様式第六_短期 = 62
        様式第七 = 7
        様式第八 = 8
        様式第九 = 9
        訪問看護 = 102
        ' The forms under the names the detail record (02) gives them by what they hold:
        ' short stays 21/24 and 22/25, the 福祉施設 51 (特定施設), GH and 特定施設 32/33, 老健 and 医療院 52/55.
        短期入所生活 = 様式第三
        短期入所療養 = 様式第四
        特定施設 = 様式第八
        地域密着型老人福祉 = 様式第六
        老人保健施設 = 様式第九
        伝送_施設 = 200
        V4_施設 = 201
        様式第0三 = 様式第三
        様式第0四 = 様式第四
        様式第0六 = 様式第六
        様式第0八 = 様式第八
        様式第0九 = 様式第九
    End Enum

    Public Enum 利用票または提供票
        利用票 = 0
        提供票 = 1
    End Enum

    Public Enum 部屋情報_性別
        指定なし = 0
        男性部屋 = 1
        女性部屋 = 2
        共用部屋 = 3
        空室 = 4
        男性 = 男性部屋
        男 = 男性部屋
        男性のみ = 男性部屋
        女性 = 女性部屋
        女 = 女性部屋
        女性のみ = 女性部屋
    End Enum

    Public Enum Mouseドラッグ状態
        なし = 0
        In_左枠 = 1
        In_右枠 = 2
        In_枠外 = 3
        スケジュール高さ変更中_開始上段 = 4
        スケジュール高さ変更中_開始下段 = 5
        スケジュール移動中_保持していたマウスイベントをそのまま定着 = 6
        not_in_Drag = なし
        通常 = なし
    End Enum

    Public Enum 定義_透明度
        なし = 0
        不透明 = 1
        半透明 = 2
        ボタン = 3
    End Enum

    Public Enum 印刷_方向
        縦 = 0
        横 = 1
        Portrait = 縦
        A4_縦 = 縦
        縦_Portrait = 縦
        方向_縦 = 縦
        印刷_縦 = 縦
        AR縦 = 縦
        A4縦 = 縦
        横_ランドスケープ = 横
    End Enum

    Public Enum ソート順
        昇順 = 0
        降順 = 1
        五十音 = 2
        コード順 = 3
        カナ順 = 五十音
    End Enum

    Public Enum フィールド名_変換モード
        DB_名 = 0
        en項目名_アンダーバー = 1
        SQLのフィールド名_vidoへ = 2
        ClsClass名称_to_Ado = 3
        数値やDate項目をHogan変換無し = 4
        Query2Field = 5
        データベースのフィールド名 = DB_名
    End Enum

    Public Enum LOCK_TYPE
        NORMAL = 0
        書込 = 1
        [ReadOnly] = 2
        FULL = 3
        マスタ = 4
        居住者毎 = 5
        Elnero = 6
        ApplicationOrSection = 7
        TYPE_PLG = 8
        UPDATE = 書込
        データベース = FULL
    End Enum

    ' Values are those of ContentAlignment.
    Public Enum 表示位置
        無し = 0
        左上 = 1
        右上 = 4
        左 = 16
        中央 = 32
        右下 = 1024
        中央左寄 = 左
        中央寄せ = 中央
    End Enum

    ' c印刷_Cell's constructor frames a cell given なし_枠なし (its default) and no other: the callers' names follow that.
    Public Enum 印刷_枠指定
        なし_枠なし = 0
        あり_枠あり = 1
        下のみ = 2
        無し = あり_枠あり
        印刷_枠指定_なし = あり_枠あり
        全枠 = なし_枠なし
        印刷_枠指定_あり = なし_枠なし
    End Enum

    Public Enum View表示形式
        _01_日付方向 = 1
        _02_時間方向 = 2
        _03_複数日表示 = 3
        _99_施設系1枚印刷用 = 99
        Daily = 100
        Weekly = 101
        Monthly = 102
        Monthly施設 = _99_施設系1枚印刷用 ' the facility month sheet, as its drop and guide-line paint name the format the layout sets
        単独サービス = 104
        プランのみ = 105
    End Enum

    Public Enum 請求_利用者JOB_様式11
        なし = 0
        通常 = 1
        訂正 = 2
        取消 = 3
    End Enum

    Public Enum 提供票_ボタン表示
        予定 = 0
        実績 = 1
    End Enum

    Public Enum ボタン_状態
        un_selected = 0
        selected = 1
        Down = 2
        有効 = 3
        下端固定_左端固定 = 4
    End Enum

    Public Enum プランの確定方法
        未定 = 0
        再作成 = 1
        実績は変更せず = 2
        変更があるスケジュールのみ更新 = 3
        確定_施設系の新規作成 = 4
        保存_施設系の会計 = 5
    End Enum

    Public Enum 請求_初期DB読込み_オプション
        全データ = 7
        請求 = 1
        請求計算のため = 2
        請求明細1件 = 3
        対象月_日単位情報を含む = 4
        実績情報のみ = 5
        初期レコード作成なし = 6
        全て読込む = 全データ
        全サービス = 全データ
    End Enum

    Public Enum 保険外サービス_課金単位
        回 = 1
        日 = 2
        月 = 3
    End Enum

    ' Index of the amounts kept per payer: the insurance part, then the public funds 1 to 8.
    Public Enum 保険分と公費分
        保険給付分 = 0
        公費8 = 8
    End Enum

    Public Enum 罫線
        下 = 0
        全部 = 1
    End Enum

    Public Enum 印刷セル_線色
        黒 = 0
        少し薄いグレー = 1
        薄いグレー = 2
        濃いグレー = 3
    End Enum

    Public Enum プラン_状態
        未設定 = 0
        試算 = 1
        本番 = 2
    End Enum

    Public Enum 定義_吹き出しキャンセル後の処理
        通常 = 0
        追加_時間帯未設定 = 1
        殺す = 2
    End Enum

    Public Enum メール着信モード
        非表示 = 0
        着信前 = 1
        着信中 = 2
    End Enum

    Public Enum サービス提供体制加算区分
        Ⅰイ = 1
        Ⅰロ = 2
        Ⅱ = 3
        Ⅲ = 4
    End Enum

    Public Enum 吹き出し_週間or月間
        週間 = 0
        月間 = 1
        週間版 = 週間
        MonthMode = 月間
    End Enum

    Public Enum 印刷_線の幅
        細線 = 1
    End Enum

    Public Enum プラン状態の遷移
        月単位_次月生成 = 1
    End Enum

    ' Service types by their two-digit code.
    Public Enum サービス種類43
        訪問介護 = 11
    End Enum

    ' Service types by their two-digit code.
    Public Enum サービス種類45
        居宅介護支援 = 43
    End Enum

    ' Service types by their two-digit code.
    Public Enum i居宅サービス
        介護予防支援 = 46
    End Enum

    ' Service types by their two-digit code.
    Public Enum サービス種類02
        認知症対応型共同生活介護 = 32
        特定施設入居者生活介護_介護予防 = 35
        介護予防_認知症対応型共同生活介護 = 37
    End Enum

    Public Enum 居宅介護支援事業所_指定
        居宅介護支援事業所 = 0
        サービス提供事業所 = 1
    End Enum

    Public Enum 印刷_セキュリティ考慮
        通常 = 0
        墨消し印刷しない = 1
    End Enum

    Public Enum 公費情報取得タイプ
        公費制度名 = 0
        公費種類略称 = 1
    End Enum

    Public Enum ソートタイプ
        印刷用 = 0
        利用提供票用集計キー = 1
    End Enum

    Public Enum サマリー_内訳_対象_その他サービス
        その他保険外合計 = 0
    End Enum
    ' The kind of a drive, as System.IO.DriveType numbers them.
    Public Enum DriveType
        フロッピー = 2
        Fixed = 3
        Network = 4
        CD = 5
    End Enum

    ' The code of the night-staff addition as the office's settings keep it: "2" the first, "3" the second.
    Public Enum 夜勤職員配置加算
        Ⅰ = 2
        Ⅱ = 3
    End Enum

    ' The residence type code of a stay: 1 従来型個室, 2 多床室, 3 ユニット型個室, 4 ユニット型準個室.
    Public Enum 居住の種類
        従来型個室 = 1
        多床室 = 2
        ユニット型Ⅰ個室 = 3
        ユニット型準個室 = 4
    End Enum
End Class

''' <summary>
''' The service types (サービス種類) of the facilities, as the schedules number them.
''' </summary>
Public Enum en事業
    保健施設 = 52
    介護医療院 = 55
End Enum
