' Runs the room reservation bubble form. 初期表示処理 loads mData into the client form's controls,
' choosing combo entries from the stored bed type or from the room's 居住区分, and only afterwards
' wires the change handlers. InvokeScreen2Data copies every control back into mData, enables or
' disables dependent controls, and refreshes the OK button. The flag mIsScreen2Dataの処理中 is shared
' by the two methods: it blocks re-entry during a sync, and 初期表示処理 clears it before its one
' explicit sync. btnOK_Click_Extra stores the history boxes' entries, and 事業所情報_プロパティ_確認 accepts
' any cache.
Imports System.Xml.Serialization
Imports FCLib
Imports FCLib.fcFC.fc各種プロセス．V4吹き出し

Partial Public Class cV4_吹き出し_New予約_部屋
    Inherits cV4_吹き出し_予約_共通

#Region "  メンバー変数/ define..."

    ''' <summary>
    ''' Registration mode: it decides how the start and end times are filled (kept, copied on a room
    ''' transfer, or cleared) and how 居住の種類 is chosen, and 新規作成 is passed to the 加減算 control setup.
    ''' </summary>
    Private enスケジュールの登録方法 As enumスケジュールの登録方法
    ''' <summary>
    ''' Set in 初期表示処理 from the insurance record valid on the start date; it stays False when that
    ''' record has no 被保険者番号.
    ''' </summary>
    Private mIs開始日での予防利用者 As Boolean
    ''' <summary>
    ''' Panel handed to every shared 加減算 helper: combo init, display, read-back and handler wiring.
    ''' </summary>
    Private m加減算_背景パネル As Panel

    ''' <summary>
    ''' Optional date control: when present, its value goes to mData.初期加算_開始日, and it is enabled
    ''' only while 初期加算 or 新規入所 is on.
    ''' </summary>
    Private m加減算_初期加算_開始日 As MyDate

    ''' <summary>
    ''' Used here only to build the bubble title, together with mRoom.
    ''' </summary>
    Private mFloor As String

    Private mRoom As String

    ''' <summary>
    ''' Fallback name, shown in blue when mData.利用者名 is empty.
    ''' </summary>
    Private m初期表示_氏名 As String

    ''' <summary>
    ''' On a room transfer, the source start time is copied only when the new start date equals this
    ''' date.
    ''' </summary>
    Private m転室元の開始日 As Date
    Private m転室元の開始時刻 As String

    ''' <summary>
    ''' Read and enabled only in the 特養 build; it is enabled only while chk21短期_医療連携強化加算 is checked.
    ''' </summary>
    Private cmb短期21_利用者の状態 As ComboBox
    Private chk21短期_医療連携強化加算 As CheckBox

    ''' <summary>
    ''' Item name under which the 療養食 count is stored among mData's 加算 items.
    ''' </summary>
    Private Const mConst療養食加算 As String = "療養食加算"


    ''' <summary>
    ''' Read only when Is療養食加算_部屋予約で算定 is set; an unchecked box stores "0" whatever count is
    ''' selected.
    ''' </summary>
    Private chk療養食加算 As CheckBox, cmb療養食加算回数 As ComboBox


    ''' <summary>
    ''' The selected item's 内部キー is parsed with DateJp.CDate into mData.排せつ支援開始月; the combo is
    ''' enabled only while 排せつ支援加算 is on.
    ''' </summary>
    Private cmb排せつ支援開始月 As ComboBox
    Private Is療養食加算_部屋予約で算定 As Boolean
#End Region

#Region "クライアントForm"
    'UserControl　(部屋情報入力 )
#End Region

#Region "空き居室一覧 で呼ばれるメニューコマンド内部処理"

#End Region

#Region " override バーチャル /事業所情報 "
    ''' <summary>
    ''' Always returns True and adds nothing to errItems, so this form never fails the office
    ''' property check.
    ''' </summary>
    Public Overrides Function 事業所情報_プロパティ_確認(ByRef iキャッシュ_データ As cCashJigyosyo,
                                                    ByRef errItems As List(Of String)) As Boolean
        Return True
    End Function

#End Region

#Region " 初期設定処理(画面項目の初期化) "

    ''' <summary>
    ''' Loads mData into the form in a fixed order: combos and times, then name and insurance, then
    ''' 加減算 display, then one data sync, and only then the event handlers. This order keeps the
    ''' initial filling of controls from firing change handlers.
    ''' </summary>
    Public Sub 初期表示処理()

        With クライアントForm

            '吹き出しタイトル
            .lblサービス種類タイトル.Text = "部屋予約 " & mFloor & " " & mRoom & " " & mData.名称

            ' Keys are "" and "1" to "5"; later they are matched against the first character of
            ' mData.多床室摘要理由.
            With .cmb多床室摘要理由
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("1.多床室入所", "1"))
                .Items.Add(New cComboData("2.経過措置", "2"))
                .Items.Add(New cComboData("3.感染症等による従来型個室への入所者", "3"))
                .Items.Add(New cComboData("4.居住面積が一定以下", "4"))
                .Items.Add(New cComboData("5.精神症状等による従来型個室への入所者", "5"))
            End With

            ' Everything down to the matching End If runs only for a record with a start date;
            ' without one, only the 加減算 setup, the sync and the handler wiring below take place.
            If Not IsNullDate(mData.開始日) Then

                .dateカレンダー_開始日._Myデフォルト年月 = mData.開始日
                .dateカレンダー_開始日._Myデフォルト日付 = fc.d日付関係.日付D_Int(mData.開始日)
                .dateカレンダー_終了日._Myデフォルト年月 = mData.終了日
                .dateカレンダー_終了日._Myデフォルト日付 = fc.d日付関係.日付D_Int(mData.終了日)

                show開始_終了日_期間()

                If enスケジュールの登録方法 = enumスケジュールの登録方法.既存更新 Then

                    .time開始時刻.Text = mData.開始時刻
                    .time終了時刻.Text = mData.終了時刻

                ElseIf enスケジュールの登録方法 = enumスケジュールの登録方法.転室登録 Then
                    '開始時刻がコピーする
                    If mData.開始日.Date = m転室元の開始日.Date Then
                        .time開始時刻.Text = m転室元の開始時刻
                    Else
                        .time開始時刻.Text = ""
                    End If

                    .time終了時刻.Text = mData.終了時刻
                Else
                    .time開始時刻.Text = ""
                    .time終了時刻.Text = ""
                End If
                '予約者名
                .chk氏名を直接入力.Checked = "" = mData.FK_利用者 AndAlso "" <> mData.利用者名
                .txt予約者氏名.Text = mData.利用者名
                If "" = mData.利用者名 Then
                    .txt予約者氏名.Text = m初期表示_氏名
                    .txt予約者氏名.ForeColor = Color.Blue
                End If
                '保険者情報
                s_show利用者保険者番号と被保険者番号(mData.開始日)
                ' For a registered user, the gender comes from the cached user record when one is
                ' set there, and the 予防 flag comes from the insurance record on the start date.
                If "" <> mData.FK_利用者 Then
                    Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(mData.FK_利用者)
                    If "" <> 利用者.seibetu Then
                        mData.性別 = 利用者.seibetu
                    End If
                    Dim 保険書 = 利用者.GetHokensyoInf(mData.開始日, True)
                    If IsNullDate(mData.開始日) Then
                        保険書 = 利用者.GetHokensyoInf(#12/31/2099#, False)
                    End If
                    ' Reset first, so a record without a 被保険者番号 counts as non-予防.
                    mIs開始日での予防利用者 = False
                    If "" <> 保険書.HihoNo Then
                        mIs開始日での予防利用者 = 保険書.IsYobo
                    End If
                End If

                '性別
                If mData.en性別 = FCLib.en.部屋情報_性別.女 Then
                    ' Any other 性別 value leaves the combo's index unchanged.
                    .cmb性別.SelectedIndex = 2 ' 女性 (the list: 不明, 男性, 女性)
                ElseIf mData.en性別 = FCLib.en.部屋情報_性別.男 Then
                    .cmb性別.SelectedIndex = 1 ' 男性
                End If

                .hist居宅介護支援事業所名._Myデータ取得または設定 = mData.申込み支援事業所名
                .histケアマネ氏名._Myデータ取得または設定 = mData.申込みケアマネ氏名
                .hist予約担当者._Myデータ取得または設定 = mData.担当者名

                ' Called with Nothing arguments to apply the registered-user state of the name
                ' fields when direct entry is off.
                If Not .chk氏名を直接入力.Checked Then
                    クライアントForm_click氏名を直接入力(Nothing, Nothing)

                End If

                .date予約有効期限._My日付 = mData.予約有効期限

                .chk予約確定.Checked = mData.予約確定フラグ
                Dim b個室一般居室 As Boolean = True
                If "" <> mData.ベッドの種類 Then
                    b個室一般居室 = mData.ベッドの種類 = "多床室"
                Else
                    If PropIni.IsDebug_小規模特養_認証済み Then
                        b個室一般居室 = False
                    End If
                End If
                ' For existing records, the stored bed type is matched by substring in this order:
                ' 多床室, ユ個室, 準個室, then exact "個室" against a key containing 個室 but neither ユ個室 nor
                ' ユ準個室. For example, "ユ準個室" skips the ユ個室 test and selects the first key
                ' containing 準個室. Index 0 stays selected when nothing matches.
                If enスケジュールの登録方法 = enumスケジュールの登録方法.既存更新 Then
                    .cmb居住の種類.SelectedIndex = 0
                    For Each 居住の種類 As cComboData In .cmb居住の種類.Items
                        If 0 < InStr(mData.ベッドの種類, "多床室") AndAlso
                       0 < InStr(居住の種類.内部キー, "多床室") Then
                            .cmb居住の種類.SelectedItem = 居住の種類
                            Exit For
                        ElseIf 0 < InStr(mData.ベッドの種類, "ユ個室") AndAlso
                           0 < InStr(居住の種類.内部キー, "ユ個室") Then
                            .cmb居住の種類.SelectedItem = 居住の種類
                            Exit For
                        ElseIf 0 < InStr(mData.ベッドの種類, "準個室") AndAlso
                           0 < InStr(居住の種類.内部キー, "準個室") Then
                            .cmb居住の種類.SelectedItem = 居住の種類
                            Exit For
                        ElseIf mData.ベッドの種類 = "個室" AndAlso
                           0 < InStr(居住の種類.内部キー, "個室") AndAlso
                           0 = InStr(居住の種類.内部キー, "ユ個室") AndAlso
                           0 = InStr(居住の種類.内部キー, "ユ準個室") Then

                            .cmb居住の種類.SelectedItem = 居住の種類
                            Exit For
                        End If
                    Next
                Else
                    ' Other modes derive the choice from the room's 居住区分: ユニット型準従来個室 and 従来型多床室
                    ' map to a 多床室 key, and 従来型個室 and 従来型準個室 map to a plain 個室 key.
                    Dim r室 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(mData.FK_部屋コード)
                    .cmb居住の種類.SelectedIndex = 0
                    For Each 居住の種類 As cComboData In .cmb居住の種類.Items
                        If 0 <> 0 Then
                            Continue For
                            '子施設は占有のみ
                        ElseIf r室._p居住区分 = cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型準従来個室 OrElse
               r室._p居住区分 = cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型多床室 Then
                            If 0 < InStr(居住の種類.内部キー, "多床室") Then
                                .cmb居住の種類.SelectedItem = 居住の種類
                                Exit For
                            End If
                        ElseIf r室._p居住区分 = cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型個室 Then
                            If 0 < InStr(居住の種類.内部キー, "ユ個室") Then
                                .cmb居住の種類.SelectedItem = 居住の種類
                                Exit For
                            End If
                        ElseIf r室._p居住区分 = cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.ユニット型準個室 Then
                            If 0 < InStr(居住の種類.内部キー, "準個室") Then
                                .cmb居住の種類.SelectedItem = 居住の種類
                                Exit For
                            End If
                        ElseIf r室._p居住区分 = cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型個室 OrElse
               r室._p居住区分 = cデータ_NewType_登録_部屋情報.en部屋情報_居住区分.従来型準個室 Then
                            If 0 < InStr(居住の種類.内部キー, "個室") AndAlso
                   0 = InStr(居住の種類.内部キー, "ユ個室") AndAlso
                   0 = InStr(居住の種類.内部キー, "ユ準個室") Then
                                .cmb居住の種類.SelectedItem = 居住の種類
                                Exit For
                            End If

                        End If
                    Next
                End If


                ' The 老健用 radio covers the listed facility values, including an empty one; the
                ' ショート用 radio needs the exact text, so any other value leaves both radios
                ' unchecked.
                .radio老健用.Checked = "老健用" = mData.利用形態 OrElse
                    "特養用" = mData.利用形態 OrElse
                    "" = mData.利用形態 OrElse
                    "生活介護用" = mData.利用形態 OrElse "入居用" = mData.利用形態 OrElse "入所" = mData.利用形態

                .radioショート用.Checked = "ショート用" = mData.利用形態

                ' Only these builds restore 多床室摘要理由, by comparing each key with the first
                ' character of the stored value.
                If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                    For Each 項目 As cComboData In .cmb多床室摘要理由.Items
                        If 項目.内部キー = Mid(mData.多床室摘要理由, 1, 1) Then
                            .cmb多床室摘要理由.SelectedItem = 項目
                            Exit For
                        End If
                    Next
                End If

            End If

            ' The combos must be filled before the settings are displayed in them, which is why
            ' init comes before display.
            s_initCombo(m加減算_背景パネル)
            s_加減算設定_入所またはショートステイ_コントロール設定(enスケジュールの登録方法 = enumスケジュールの登録方法.新規作成)
            s_加減算_disp設定値_mDataから画面へ(m加減算_背景パネル)

            s_data2screen_介護保険加減算()

            ' Clears the guard so this sync actually runs; handlers are attached only after it.
            mIsScreen2Dataの処理中 = False
            InvokeScreen2Data()

            Call AddHandler_Sub()

            s_加減算_AddHandlerSub(m加減算_背景パネル)
            ' The optional start-date control and the 老健 MyDate1 get the same Value_Changed
            ' handler as the other controls.
            If m加減算_初期加算_開始日 IsNot Nothing Then
                AddHandler m加減算_初期加算_開始日._MyTextChanged, AddressOf クライアントForm_Value_Changed
            End If

            If fc.Is老健版 Then
                AddHandler .MyDate1._MyTextChanged, AddressOf クライアントForm_Value_Changed
            End If

            s_付帯サービス_AddHandlerSub()

        End With
    End Sub
#End Region

#Region " 画面情報⇒mData転送 "
    ''' <summary>
    ''' Copies the screen into mData, then updates which controls are enabled and refreshes the OK
    ''' button; it always returns True.
    ''' </summary>
    Public Overrides Function InvokeScreen2Data() As Boolean
        ' While a sync is running, a nested call returns True at once without doing anything.
        If mIsScreen2Dataの処理中 Then Return True
        mIsScreen2Dataの処理中 = True
        With クライアントForm
            mData.開始日 = .dateカレンダー_開始日._Myクリック年月日
            mData.終了日 = .dateカレンダー_終了日._Myクリック年月日
            ' Text that is not a valid time is stored as Nothing, and the end time is stored only
            ' while its control is visible.
            mData.開始時刻 = If(IsDate(.time開始時刻.Text), .time開始時刻.Text, Nothing)
            mData.終了時刻 = If(.time終了時刻.Visible AndAlso IsDate(.time終了時刻.Text),
                             .time終了時刻.Text, Nothing)

            mData.利用者名 = .txt予約者氏名.Text
            mData.保険者番号 = .txt保険者番号.Text
            mData.被保険者番号 = .txt被保険者番号.Text
            mData.担当者名 = .hist予約担当者._Myデータ取得または設定
            mData.申込み支援事業所名 = .hist居宅介護支援事業所名._Myデータ取得または設定
            mData.申込みケアマネ氏名 = .histケアマネ氏名._Myデータ取得または設定
            mData.予約有効期限 = .date予約有効期限._My日付
            ' Expects a cComboData to be selected in both 性別 and 居住の種類.
            mData.性別 = CType(.cmb性別.SelectedItem, cComboData).内部キー
            mData.予約確定フラグ = .chk予約確定.Checked

            mData.ベッドの種類 = CType(.cmb居住の種類.SelectedItem, cComboData).内部キー

            ' The 生活介護 build stores "生活介護用"; other builds store the radio's caption.
            If .radio老健用.Checked Then mData.利用形態 = IIf(fc.Is生活介護版, "生活介護用", .radio老健用.Text)
            If .radioショート用.Checked Then mData.利用形態 = "ショート用"
            If .cmb多床室摘要理由.SelectedItem IsNot Nothing Then
                mData.多床室摘要理由 = CType(.cmb多床室摘要理由.SelectedItem, cComboData).内部キー
            End If

            ' Cleared first, so builds other than 特養 and 老健 store an empty value.
            mData.入所者の状態 = ""
            If fc.Is特養版 Then
                If cmb短期21_利用者の状態.SelectedItem IsNot Nothing Then
                    mData.入所者の状態 = CType(cmb短期21_利用者の状態.SelectedItem, cComboData).内部キー
                End If
                cmb短期21_利用者の状態.Enabled = chk21短期_医療連携強化加算.Checked
            End If
            If fc.Is老健版 Then
                If .cmb入所者の状態.SelectedItem IsNot Nothing Then
                    mData.入所者の状態 = CType(.cmb入所者の状態.SelectedItem, cComboData).内部キー
                End If
                .cmb入所者の状態.Enabled = クライアントForm.chk老健_重度療養管理加算.Checked
            End If


            ' For example, checked with "3" selected stores "3", checked with nothing selected
            ' stores "0", and unchecked always stores "0".
            If Is療養食加算_部屋予約で算定 Then
                Dim iCount As String = "0"
                If cmb療養食加算回数.SelectedItem IsNot Nothing Then
                    iCount = CType(cmb療養食加算回数.SelectedItem, cComboData).内部キー
                End If
                mData.f_Set追加または変更(cデータ_予約情報.enum項目ID.加算, mConst療養食加算, IIf(chk療養食加算.Checked, iCount, "0"))
            End If
            '加算
            s_加減算_read設定値_画面からmDataへ(m加減算_背景パネル)

            If m加減算_初期加算_開始日 IsNot Nothing Then
                mData.初期加算_開始日 = m加減算_初期加算_開始日._My日付
                ' The date can be edited only while 初期加算 or 新規入所 is set among the 加算 items.
                m加減算_初期加算_開始日.Enabled = mData.f_GetBoolean初期値項目(
                                                cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.初期加算.ToString) _
                                                OrElse mData.f_GetBoolean初期値項目(
                                                cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.新規入所.ToString)
            End If

            'コンボー/ラーディオ　ボタン
            .cmb多床室摘要理由.Enabled = 0 < InStr(mData.ベッドの種類, "多床室")

            If fc.Is老健版 Then
                ' The 老健 short-term rehab start date is editable only while either of the two
                ' 短期集中リハビリ 加算 is on.
                mData.短期集中リハビリ_開始日 = .MyDate1._My日付
                .MyDate1.Enabled = (mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.短期集中リハビリ加算.ToString) OrElse
                        mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.認知症短期集中リハビリ加算.ToString))
            End If

            If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                ' Each meal option is enabled only if its Tag's service fits the stay type (see
                ' f_check入所または短期専用の食事), and the check boxes additionally need RadioButton4
                ' checked.
                .RadioButton3.Enabled = f_check入所または短期専用の食事(mData._pIs利用はショートステイ, .RadioButton3.Tag)
                Dim is外食 As Boolean = .RadioButton4.Checked
                .CheckBox3.Enabled = is外食 AndAlso f_check入所または短期専用の食事(mData._pIs利用はショートステイ, .CheckBox3.Tag)
                .CheckBox2.Enabled = is外食 AndAlso f_check入所または短期専用の食事(mData._pIs利用はショートステイ, .CheckBox2.Tag)
                .CheckBox4.Enabled = is外食 AndAlso f_check入所または短期専用の食事(mData._pIs利用はショートステイ, .CheckBox4.Tag)
                .CheckBox1.Enabled = is外食 AndAlso f_check入所または短期専用の食事(mData._pIs利用はショートステイ, .CheckBox1.Tag)
                .CheckBox16.Enabled = is外食 AndAlso f_check入所または短期専用の食事(mData._pIs利用はショートステイ, .CheckBox16.Tag)

                ' Choosing RadioButton1 clears every outside-meal check box, so stale choices are
                ' not saved.
                If .RadioButton1.Checked Then
                    .CheckBox3.Checked = False
                    .CheckBox2.Checked = False
                    .CheckBox4.Checked = False
                    .CheckBox1.Checked = False
                    .CheckBox16.Checked = False
                End If

                mData.排せつ支援開始月 = Nothing
                If cmb排せつ支援開始月.SelectedItem IsNot Nothing Then
                    mData.排せつ支援開始月 = DateJp.CDate(CType(cmb排せつ支援開始月.SelectedItem, cComboData).内部キー)
                End If
                cmb排せつ支援開始月.Enabled = mData.f_GetBoolean初期値項目(
                                            cデータ_予約情報.enum項目ID.加算, c利用者_プロパティ.enum加減算名称.排せつ支援加算.ToString)

                ' Each Tag is split by the item separator: part 0 names the 付帯 item and parts 1
                ' and 2 are passed through, so a non-empty Tag needs at least three parts. The
                ' value stored is "1" when checked and "" when unchecked.
                Dim tID As cデータ_予約情報.enum項目ID = cデータ_予約情報.enum項目ID.付帯
                Dim value付帯 As String = IIf(.RadioButton3.Checked, "1", "")
                Dim tag() As String = Nothing
                If "" <> CStr(.RadioButton3.Tag) Then
                    tag = Split(.RadioButton3.Tag, cデータ_予約情報._項目セパレート文字)
                    mData.f_Set追加または変更(tID, tag(0), value付帯, tag(1), tag(2))
                End If
                If "" <> CStr(.CheckBox3.Tag) Then
                    tag = Split(.CheckBox3.Tag, cデータ_予約情報._項目セパレート文字)
                    value付帯 = IIf(.CheckBox3.Checked, "1", "")
                    mData.f_Set追加または変更(tID, tag(0), value付帯, tag(1), tag(2))
                End If
                If "" <> CStr(.CheckBox2.Tag) Then
                    tag = Split(.CheckBox2.Tag, cデータ_予約情報._項目セパレート文字)
                    value付帯 = IIf(.CheckBox2.Checked, "1", "")
                    mData.f_Set追加または変更(tID, tag(0), value付帯, tag(1), tag(2))
                End If
                If "" <> CStr(.CheckBox4.Tag) Then
                    tag = Split(.CheckBox4.Tag, cデータ_予約情報._項目セパレート文字)
                    value付帯 = IIf(.CheckBox4.Checked, "1", "")
                    mData.f_Set追加または変更(tID, tag(0), value付帯, tag(1), tag(2))
                End If
                If "" <> CStr(.CheckBox1.Tag) Then
                    tag = Split(.CheckBox1.Tag, cデータ_予約情報._項目セパレート文字)
                    value付帯 = IIf(.CheckBox1.Checked, "1", "")
                    mData.f_Set追加または変更(tID, tag(0), value付帯, tag(1), tag(2))
                End If
                If "" <> CStr(.CheckBox16.Tag) Then
                    tag = Split(.CheckBox16.Tag, cデータ_予約情報._項目セパレート文字)
                    value付帯 = IIf(.CheckBox16.Checked, "1", "")
                    mData.f_Set追加または変更(tID, tag(0), value付帯, tag(1), tag(2))
                End If
            End If

            ' Refreshes the 介護保険 加減算 display from the mData just written.
            s_data2screen_介護保険加減算()
        End With

        ' OK availability is re-evaluated after every sync.
        Call setOKボタン_有効()
        mIsScreen2Dataの処理中 = False
        Return True
    End Function

    ''' <summary>
    ''' Decides whether a Tag-named non-insurance meal service is offered for this stay type; an
    ''' empty Tag gives False.
    ''' </summary>
    Private Function f_check入所または短期専用の食事(ByVal isショートステイ As Boolean, ByVal iTag As String) As Boolean
        If "" = iTag Then
            Return False
        End If

        Dim s() As String = Split(iTag, cデータ_予約情報._項目セパレート文字)
        ' Pads the split to 11 elements so a short Tag can still be indexed; only s(0), the
        ' service key, is used here.
        ReDim Preserve s(10)

        Dim v As cデータ_登録_保険外サービス = mCashManager.Get保険外サービス情報(s(0))
        With v
            ' A service with no billing code, or one that is disabled, is never offered.
            If "" = .課金コード OrElse
            .有効フラグ = False Then
                Return False
            End If
            ' A morning snack is offered only when the initial settings' おやつ text contains "午前".
            If v._p介護保険の対象_詳細 = cデータ_登録_保険外サービス.en居住費または食費_詳細.午前おやつ Then
                If 0 = InStr(mCashManager.m初期値情報.食事_おやつ, "午前") Then
                    Return False
                End If
            End If
            ' A short stay accepts service types 21, 22 or 2A, and a residential stay accepts 51,
            ' 52, 54 or 55; any other combination falls through to False.
            If isショートステイ Then
                If .種類21_短期生活 OrElse
           .種類22_短期老健 OrElse
           .種類2A_短期医療院 Then
                    Return True
                End If
            Else
                If .種類51_福祉施設 OrElse
            .種類52_保健施設 OrElse
            .種類54_小規模特養 OrElse
            .種類55_介護医療院 Then
                    Return True
                End If
            End If
        End With
        Return False
    End Function

    ''' <summary>
    ''' Stores the current entries of the three history boxes when OK is pressed.
    ''' </summary>
    Public Overrides Sub btnOK_Click_Extra()

        With クライアントForm
            .histケアマネ氏名._Myデータ保存()
            .hist居宅介護支援事業所名._Myデータ保存()
            .hist予約担当者._Myデータ保存()

        End With
    End Sub

#End Region

End Class
