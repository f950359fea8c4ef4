' Registers one new resident from the dialog's inputs by appending rows to many tables through a
' single cAdo connection. It first creates fixed staff and insurer master rows when the form holds
' none. It then derives a resident key from the K_管理情報 counter and uses that key to link the
' personal, stay, insurance-certificate, public-funding, burden and room-reservation rows. Master
' objects held in form fields (staff, insurer, add-on services, room, living services,
' reservation) are filled or reused, and the mIs…登録済み fields record which ones this run wrote. The
' counter is written back last, and loading the own service-provider row is the single check that
' can return False early.
Option Strict Off
Option Explicit On
Imports System.Collections.Generic
Imports FCLib

Partial Public Class dlg利用者追加
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Registers one new resident and the master rows it depends on, all through adoObj. Returns
    ''' True on completion and False on the early exit when the own office record is missing.
    ''' </summary>
    Private Function f_Add利用者(adoObj As cAdo) As Boolean
        ' CreateCash on the paid-service class runs before any table work. It runs again further
        ' down after living-service rows are written, so that SortedList in the reservation step
        ' can see the new entries.
        Call cデータ_登録_有料サービス.CreateCash(False)

        ' Runs only when no staff login object is held yet. Each row that SelectAppend yields gets
        ' one fixed staff record appended, and mデータ_職員 is then set from it. A later call skips
        ' this block, and 担当者コード_利用者 below can read SyokuinCode without a null check.
        If mデータ_職員 Is Nothing Then
            For Each row In New SelectAppend("M_登録情報_職員", adoObj)
                Dim データ_職員 As New cデータ_登録_職員
                With データ_職員
                    ' Each record gets a fresh GUID as its update key. Provider rows are found
                    ' again by this key further down, through SQL_検索_更新キー.
                    .更新キー = Guid.NewGuid.ToString
                    .有効フラグ = True
                    .職員コード = "1"
                    .職員名称_姓 = "ビー"
                    .職員名称_姓F = "ﾋﾞｰ"
                    .職員名称_名 = "システム"
                    .職員名称_名F = "ｼｽﾃﾑ"

                    .担当業務43_介護支援専門員 = True
                    .職員区分43 = "常勤専従"
                    .種類43_サービス計画 = True
                    .介護支援専門員番号 = "11111111"
                    .資格_介護支援専門員 = True
                    .常勤換算時間 = "40"
                    .職種_介護支援専門員 = True
                End With
                ' Append opens a new row before Save_1レコード fills it. The field list comes from
                ' reflection, so every public field of the data object is offered to the row.
                row.Append()
                row.Save_1レコード(データ_職員, データ_職員.GetType.GetFields)
                mIs職員情報_登録済み = True

                mデータ_職員 = New cデータ_ログイン
                mデータ_職員.SyokuinCode = データ_職員.職員コード
            Next
        End If

        ' Two insurer records are appended in each pass. After the second Save, データ_保険者 refers to
        ' the second object, so mデータ_保険者 ends up holding "141184". Every certificate,
        ' public-funding and burden row below copies that number.
        If mデータ_保険者 Is Nothing Then
            For Each row In New SelectAppend("M_登録情報_保険者", adoObj)
                Dim データ_保険者 As New cデータ_登録_保険者
                With データ_保険者
                    .更新キー = Guid.NewGuid.ToString
                    .有効フラグ = True
                    .保険者番号 = "141374"
                    .保険者名 = "川崎市麻生区"
                    .保険者名_フリガナ = "ｶﾜｻｷｼｱｻｵｸ"
                End With
                row.Append()
                row.Save_1レコード(データ_保険者, データ_保険者.GetType.GetFields)

                データ_保険者 = New cデータ_登録_保険者
                With データ_保険者
                    .更新キー = Guid.NewGuid.ToString
                    .有効フラグ = True
                    .保険者番号 = "141184"
                    .保険者名 = "横浜市都筑区"
                    .保険者名_フリガナ = "ﾖｺﾊﾏｼﾂﾂﾞｷｸ"
                End With
                row.Append()
                row.Save_1レコード(データ_保険者, データ_保険者.GetType.GetFields)

                mIs保険者情報_登録済み = True

                ' mデータ_保険者 is a different, smaller type than the saved record. Only the number and
                ' name are carried over for later use.
                mデータ_保険者 = New cデータ_保険者
                With mデータ_保険者
                    .保険者番号 = データ_保険者.保険者番号
                    .保険者名 = データ_保険者.保険者名
                End With
            Next
        End If

        ' The new number is the stored 登録番号 plus one. A stored 41 gives 42, and a null value read
        ' through Null2Int gives 1. If K_管理情報 yields no rows, the number stays 0. The updated
        ' value is only written back at the very end.
        Dim 新登録番号 As Integer = 0
        For Each rowKanri In New SelectUpdate("K_管理情報", "", adoObj)
            新登録番号 = mAdo.Null2Int(rowKanri.GetInt("登録番号")) + 1
        Next
        ' Six-digit zero padding: 42 becomes "KY000042". A value above 999999 simply prints more
        ' digits.
        Dim PK_利用者 As String = String.Concat("KY", Format(新登録番号, "000000"))

        ' The stay record is filled only for an admission. Otherwise it stays a fresh object, and
        ' its empty fields are copied into the personal record further down.
        Dim 入退所情報 As New cデータ_入退所情報
        If Me.radio入所.Checked = True Then
            With 入退所情報
                .更新キー = Guid.NewGuid.ToString
                .FK_利用者 = PK_利用者

                .氏名 = String.Concat(Me.sei, " ", Me.mei)
                .入所日 = Me.date開始日._My日付
                .退所日 = Me.date終了日._My日付
                ' The index comes from the last character of the current time string. A time
                ' ending in second 37 gives "7", and Math.Min caps the result at 7. A time ending
                ' in 9 also yields 7, so the index falls in 0..7 before it indexes the list from
                ' Get_入所前の状況.
                Dim 生の時間 As String = FCLib.fc.d日付関係.時間HMS(FCLib.fc.d日付関係.当日(False), False)
                Dim 状況番号 As Integer = Math.Min(7, FCLib.fc.ToInt(Mid(生の時間, Len(生の時間)), False))
                .入所前の状況 = mComSub.Get_入所前の状況()(状況番号)
                ' A post-discharge status is picked only when an end date was entered. It uses the
                ' same clock digit capped at 6, so a digit of 8 gives index 6.
                If FCLib.mAdo.isNullDate(.退所日) = False Then
                    状況番号 = Math.Min(6, FCLib.fc.ToInt(Mid(生の時間, Len(生の時間)), False))
                    .退所後の状況 = mComSub.Get_退所後の状況()(状況番号)
                End If
            End With
        End If

        Dim 利用者_基本 As New cデータ_利用者_基本
        With 利用者_基本
            .更新キー = Guid.NewGuid.ToString
            .有効フラグ = True

            .PK_利用者 = PK_利用者
            ' The new key is kept on the form so callers can find the resident after this method
            ' returns.
            Me.mFK_利用者_新規追加後 = .PK_利用者

            .姓 = Me.sei
            .姓_ﾌﾘｶﾞﾅ = Me.seiKana
            .名 = Me.mei
            ' CheckBox2 adds an "H" prefix to the given name. The same box also puts "H" on the
            ' insured number and makes a public-funding row.
            If CheckBox2.Checked Then
                .名 = String.Concat("H", Me.mei)
            End If
            .名_ﾌﾘｶﾞﾅ = Me.meiKana
            .性別 = Me.seibetu
            .生年月日 = Me.birth
            .担当者コード_利用者 = mデータ_職員.SyokuinCode

            '19.11.14
            If 1 <= ComboBox4.SelectedIndex Then
                Dim s支払方法 As String = ComboBox4.SelectedItem
                ' The combo text is matched by substring in a fixed order: the first bank, then
                ' the second bank, then "その他", and anything else is stored as it is. The account
                ' number reuses the registration number with seven-digit padding, so 42 becomes
                ' "0000042".
                If 0 < InStr(s支払方法, "ゆうちょ") Then
                    .支払方法 = "口座自動引落"
                    .引落とし銀行番号 = "9900"
                    .引落とし銀行名_カナ = "ﾕｳﾁｮｷﾞﾝｺｳ"
                    .引落とし銀行名 = "ゆうちょ銀行"
                    .引落とし銀行支店番号 = ""
                    .引落とし銀行支店名_カナ = ""
                    .引落とし銀行支店名 = ""
                    .口座番号 = Format(新登録番号, "0000000")
                    .預金者名 = String.Concat(Me.sei, " ", Me.mei)
                    .預金者名_カナ = String.Concat(Me.seiKana, " ", Me.meiKana)
                    .預金科目 = "1.普通預金"
                    .口座振替_開始日 = Nothing
                ElseIf 0 < InStr(s支払方法, "りそな") Then
                    .支払方法 = "口座自動引落"
                    .引落とし銀行番号 = "0010"
                    .引落とし銀行名_カナ = "ﾘｿﾅｷﾞﾝｺｳ"
                    .引落とし銀行名 = "りそな銀行"
                    .引落とし銀行支店番号 = "649"
                    .引落とし銀行支店名_カナ = "ｼﾝﾕﾘｶﾞｵｶ"
                    .引落とし銀行支店名 = "新百合ケ丘支店"
                    .口座番号 = Format(新登録番号, "0000000")
                    .預金者名 = String.Concat(Me.sei, " ", Me.mei)
                    .預金者名_カナ = String.Concat(Me.seiKana, " ", Me.meiKana)
                    .預金科目 = "1.普通預金"
                    'その他
                ElseIf 0 < InStr(s支払方法, "その他") Then
                    .支払方法 = "その他"
                    ' The text inside the "その他(...)" wrapper is kept by stripping its opening part
                    ' and the closing parenthesis, so "その他(現金)" becomes "現金".
                    .支払方法_その他 = Replace(Replace(s支払方法, "その他(", ""), ")", "")
                Else
                    .支払方法 = s支払方法
                End If
                ' This checks the combo text, not the 支払方法 just set. The start date defaults to
                ' the first of the current month. RadioButton2 moves it to the first of the
                ' previous month and RadioButton3 to the first of the next month. Payment texts
                ' without "引落" leave the start date untouched.
                If 0 < InStr(s支払方法, "引落") Then
                    .口座振替_開始日 = FCLib.fc.d日付関係.月初(FCLib.fc.d日付関係.当日(False))
                    If RadioButton2.Checked Then
                        .口座振替_開始日 = FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.月初(FCLib.fc.d日付関係.当日(False)), -1) '前月初日
                    ElseIf RadioButton3.Checked Then
                        .口座振替_開始日 = FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.月初(FCLib.fc.d日付関係.当日(False)), +1) '翌月初日
                    End If
                End If
            End If


            ' These copy from the stay record even when no admission was chosen, and in that case
            ' the values are the empty defaults of a new cデータ_入退所情報.
            .施設入所_年月日 = 入退所情報.入所日
            .入所前の状況 = 入退所情報.入所前の状況
            .施設退所_年月日 = 入退所情報.退所日
            .退所後の状況 = 入退所情報.退所後の状況

        End With
        ' The field list is taken from the declared type here rather than from the instance. Every
        ' pass appends one personal record.
        For Each row In New SelectAppend("M_利用者_個人", adoObj)
            row.Append()
            row.Save_1レコード(利用者_基本, GetType(cデータ_利用者_基本).GetFields)
        Next
        ' The stay row is written only for an admission, which matches the condition under which
        ' it was filled.
        If Me.radio入所.Checked = True Then
            For Each row In New SelectAppend(cデータ_入退所情報._TBL名, adoObj)
                row.Append()
                row.Save_1レコード(入退所情報, 入退所情報.GetType.GetFields)
            Next
        End If

        ' Looks up the chosen care office by the internal key of the selected cComboData, so
        ' ComboBox5 must have an item selected. Its 事業所番号 fills the support-office fields below.
        Dim 事業所情報 As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(CType(Me.ComboBox5.SelectedItem, cComboData).内部キー)

        ' Declared outside the loop so that the public-funding, burden and reservation steps can
        ' read its insurer and insured numbers afterwards.
        Dim 被保険者証 As New cデータ_利用者_被保

        For Each row In New SelectAppend("M_利用者情報_被保険者証", adoObj)
            With 被保険者証
                .更新キー = Guid.NewGuid.ToString
                .FK_利用者 = 利用者_基本.PK_利用者
                .保険者番号 = mデータ_保険者.保険者番号
                ' The insured number is the current time with colons removed, read as an integer
                ' and padded to ten digits. A time of 10:15:37 gives "0000101537", and with
                ' CheckBox2 the first digit is replaced, giving "H000101537".
                .被保険者番号 = Format(fc.ToInt(Replace(FCLib.fc.d日付関係.時間HMS(FCLib.fc.d日付関係.当日(False), False), ":", ""), False), "0000000000")
                If CheckBox2.Checked Then
                    .被保険者番号 = String.Concat("H", Mid(.被保険者番号, 2))
                End If
                .認定申請_状態 = "4.認定済（新規）"
                ' The period runs from the first of the start date's month to the end of the month
                ' five months later. A start in April gives April through September, six months in
                ' all.
                .表示_有効期間_開始 = FCLib.fc.d日付関係.月初(Me.date開始日._My日付)
                .表示_有効期間_終了 = FCLib.fc.d日付関係.月末(FCLib.fc.d日付関係.翌月または前月(.表示_有効期間_開始, 5))

                .認定の有効期間_開始 = .表示_有効期間_開始
                .認定の有効期間_終了 = .表示_有効期間_終了

                .要介護状態区分等 = CStr(Me.ComboBox1.SelectedItem)
                ' Admissions leave the support-office fields empty. Other stays record the chosen
                ' office and the first of the period's start month.
                If radio入所.Checked Then
                    '施設入所者の登録の場合、支援事業者情報は空欄とする
                Else
                    .支援事業者_番号1 = 事業所情報.事業所番号
                    .支援事業者_名称1_届出年月日 = FCLib.fc.d日付関係.月初(.表示_有効期間_開始)
                End If

                ' A care level containing "支援" needs a community support center number. It is
                ' taken from slot 46 of the certified own-office list when that slot is not empty,
                ' and otherwise the fixed placeholder is used.
                If 0 < InStr(.要介護状態区分等, "支援") Then
                    'm認証がある場合
                    '事前に利用者画面で　F7サービス事業別認証　で　包括支援センター自社事業所を指定する必要があります。
                    If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(46) Then
                        .地域包括支援センター事業者番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(46)
                    Else
                        'm認証がない場合
                        .地域包括支援センター事業者番号 = "9999999999_0"
                    End If
                End If
            End With

            row.Append()
            row.Save_1レコード(被保険者証, 被保険者証.GetType.GetFields)

            ' CheckBox1 together with a different level in ComboBox2 adds a second certificate
            ' that starts later in the start month. It keeps the same insurer and insured numbers.
            If CheckBox1.Checked = True Then
                If CStr(Me.ComboBox1.SelectedItem) <> CStr(Me.ComboBox2.SelectedItem) Then
                    Dim 被_今月改定 As New cデータ_利用者_被保
                    With 被_今月改定
                        .更新キー = Guid.NewGuid.ToString
                        .FK_利用者 = 利用者_基本.PK_利用者
                        .保険者番号 = 被保険者証.保険者番号
                        .被保険者番号 = 被保険者証.被保険者番号
                        .認定申請_状態 = "4.認定済（新規）"
                        ' Today's day of month picks the start day. It is clamped to 2..28, so the
                        ' 1st becomes the 2nd, the 31st becomes the 28th, and the 15th stays the
                        ' 15th. That day is then placed in the start date's month.
                        Dim 改定日付 As Integer = FCLib.fc.d日付関係.日付D_Int(FCLib.fc.d日付関係.当日(False))
                        If 改定日付 = 1 Then
                            改定日付 = 2
                        ElseIf 28 < 改定日付 Then
                            改定日付 = 28
                        End If
                        .表示_有効期間_開始 = FCLib.fc.d日付関係.西暦YMD_Date日指定(Me.date開始日._My日付, 改定日付)
                        .表示_有効期間_終了 = FCLib.fc.d日付関係.月末(FCLib.fc.d日付関係.翌月または前月(.表示_有効期間_開始, 5))

                        .認定の有効期間_開始 = .表示_有効期間_開始
                        .認定の有効期間_終了 = .表示_有効期間_終了

                        .要介護状態区分等 = CStr(Me.ComboBox2.SelectedItem)
                        ' Unlike the first certificate, this one also leaves the support-office
                        ' fields empty when Is生活介護版 is set.
                        If FCLib.fc.Is生活介護版 OrElse radio入所.Checked Then
                            '施設入所者の登録の場合、支援事業者情報は空欄とする
                        Else
                            .支援事業者_番号1 = 事業所情報.事業所番号
                            .支援事業者_名称1_届出年月日 = FCLib.fc.d日付関係.月初(.表示_有効期間_開始)
                        End If

                        If 0 < InStr(.要介護状態区分等, "支援") Then
                            'm認証がある場合
                            '事前に利用者画面で　F7サービス事業別認証　で　包括支援センター自社事業所を指定する必要があります。
                            If "" <> mCashManager.認証適用後のサービス種類別自社FK_事業所List(46) Then
                                .地域包括支援センター事業者番号 = mCashManager.認証適用後のサービス種類別自社FK_事業所List(46)
                            Else
                                'm認証がない場合
                                .地域包括支援センター事業者番号 = "9999999999_0"
                            End If
                        End If
                    End With

                    row.Append()
                    row.Save_1レコード(被_今月改定, 被_今月改定.GetType.GetFields)

                End If
            End If
        Next

        ' Either CheckBox2 or CheckBox3 creates one public-funding row per pass, keyed to the
        ' resident and the numbers of the first certificate.
        If Me.CheckBox2.Checked OrElse Me.CheckBox3.Checked Then
            For Each row In New SelectAppend("M_利用者情報_公費", adoObj)
                Dim 利用者_公費 As New cデータ_利用者_公費
                With 利用者_公費
                    .更新キー = Guid.NewGuid.ToString
                    .FK_利用者 = 利用者_基本.PK_利用者
                    .保険者番号 = 被保険者証.保険者番号
                    .被保険者番号 = 被保険者証.被保険者番号
                    ' Both numbers are cut from a YYYYMMDDHHMMSS timestamp. Position 9 onward is
                    ' the six time digits and position 10 onward is the last five. For a time of
                    ' 101537 this gives "12101537" and "1201537".
                    .公費負担者番号 = String.Concat("12", Mid(FCLib.fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(FCLib.fc.d日付関係.当日(False)), 9))
                    .公費受給者番号 = String.Concat("12", Mid(FCLib.fc.d日付関係.__西暦YYYYMMDDHHMMSS_内部用(FCLib.fc.d日付関係.当日(False)), 10))

                    '20.02.18 有効期間_開始は、この時点で設定しておく必要あり。
                    .有効期間_開始 = FCLib.fc.d日付関係.月初(Me.date開始日._My日付)
                    ' The public-funding period covers just the start date's month, from its first
                    ' day to its last.
                    .有効期間_終了 = FCLib.fc.d日付関係.月末(.有効期間_開始)
                    .制度 = "12:1"

                    ' An empty box leaves the amount at its default. Otherwise Val reads the
                    ' leading number, so text with no leading digits gives 0.
                    If "" <> Me.txt公費本人負担額.Text Then
                        .利用者負担額 = CInt(Val(Me.txt公費本人負担額.Text))
                    End If

                End With

                row.Append()
                row.Save_1レコード(利用者_公費, 利用者_公費.GetType.GetFields)
            Next
        End If

        ' A burden row is made when any of the three boxes reads above zero. Val turns empty or
        ' non-numeric text into 0, so three empty boxes skip this block.
        If 0 < CInt(Val(Me.TextBox1.Text)) OrElse 0 < CInt(Val(Me.TextBox6.Text)) OrElse 0 < CInt(Val(Me.TextBox7.Text)) Then
            For Each row In New SelectAppend("T_利用者情報_負担額", adoObj)
                Dim 利用者_負担 As New cデータ_利用者_負担
                With 利用者_負担
                    .更新キー = Guid.NewGuid.ToString
                    .FK_利用者 = 利用者_基本.PK_利用者
                    .保険者番号 = 被保険者証.保険者番号
                    .被保険者番号 = 被保険者証.被保険者番号

                    .助成費の支給方法 = "受領委任払い (自社)"
                    .有効期間_開始 = FCLib.fc.d日付関係.月初(Me.date開始日._My日付)
                    ' The burden period ends on 30 June. A start month of June or later ends in
                    ' the next year, so a June start runs about thirteen months. An earlier month
                    ' ends in the same year, so a May start runs about two months.
                    If 6 <= FCLib.fc.d日付関係.西暦M_Int(.有効期間_開始) Then
                        .有効期間_終了 = DateJp.CDate(String.Concat(CStr(FCLib.fc.d日付関係.西暦Y_Int(.有効期間_開始) + 1), "-06-30"))
                    Else
                        .有効期間_終了 = DateJp.CDate(String.Concat(CStr(FCLib.fc.d日付関係.西暦Y_Int(.有効期間_開始) + 0), "-06-30"))
                    End If
                    .制度 = "2.社会福祉法人等による利用者負担の減免措置"

                    .種類51_老人福祉施設 = True
                    .種類54_小規模特養 = True

                    .種類21_短期生活 = True 'force 20.02.18
                    ' The box's numeric value is appended, so "90" becomes "90.0" and an empty box "0.0".
                    .利用者負担割合_小数点付き = String.Concat(CStr(Val(Me.TextBox1.Text)), ".0")
                    ' The meal-only and room-only rates are whole numbers read with Val, so "12.7"
                    ' becomes 13 through CInt rounding.
                    .社福_食費のみ_軽減率 = CInt(Val(Me.TextBox6.Text))
                    .社福_居住費のみ_軽減率 = CInt(Val(Me.TextBox7.Text))

                End With

                row.Append()
                row.Save_1レコード(利用者_負担, 利用者_負担.GetType.GetFields)
            Next
        End If

        '19.11.14
        If Me.CheckBox5.Checked = True Then
            For Each row In New SelectAppend("T_利用者情報_負担額", adoObj)
                Dim 利用者_負担 As New cデータ_利用者_負担
                With 利用者_負担
                    .更新キー = Guid.NewGuid.ToString
                    .FK_利用者 = 利用者_基本.PK_利用者
                    .保険者番号 = 被保険者証.保険者番号
                    .被保険者番号 = 被保険者証.被保険者番号

                    .助成費の支給方法 = "受領委任払い (自社)"
                    .有効期間_開始 = FCLib.fc.d日付関係.月初(Me.date開始日._My日付)
                    If 6 <= FCLib.fc.d日付関係.西暦M_Int(.有効期間_開始) Then
                        .有効期間_終了 = DateJp.CDate(String.Concat(CStr(FCLib.fc.d日付関係.西暦Y_Int(.有効期間_開始) + 1), "-06-30"))
                    Else
                        .有効期間_終了 = DateJp.CDate(String.Concat(CStr(FCLib.fc.d日付関係.西暦Y_Int(.有効期間_開始) + 0), "-06-30"))
                    End If
                    .制度 = "3.利用者負担額減額・免除等"

                    .種類21_短期生活 = True
                    .種類51_老人福祉施設 = True
                    .種類54_小規模特養 = True
                    .種類22_短期老健 = True
                    .種類52_老人保健施設 = True
                    .種類32_痴呆共同 = True
                    .種類33_特定施設 = True
                    .利用者負担割合_小数点付き = "100.0"

                End With

                row.Append()
                row.Save_1レコード(利用者_負担, 利用者_負担.GetType.GetFields)
            Next
        End If

        '19.11.14
        If 0 < Me.ComboBox3.SelectedIndex Then

            For Each row In New SelectAppend("T_利用者情報_負担額", adoObj)
                Dim 利用者_負担 As New cデータ_利用者_負担
                With 利用者_負担
                    .更新キー = Guid.NewGuid.ToString
                    .FK_利用者 = 利用者_基本.PK_利用者
                    .保険者番号 = 被保険者証.保険者番号
                    .被保険者番号 = 被保険者証.被保険者番号

                    .助成費の支給方法 = "受領委任払い (自社)"
                    .有効期間_開始 = FCLib.fc.d日付関係.月初(Me.date開始日._My日付)
                    If 6 <= FCLib.fc.d日付関係.西暦M_Int(.有効期間_開始) Then
                        .有効期間_終了 = DateJp.CDate(String.Concat(CStr(FCLib.fc.d日付関係.西暦Y_Int(.有効期間_開始) + 1), "-06-30"))
                    Else
                        .有効期間_終了 = DateJp.CDate(String.Concat(CStr(FCLib.fc.d日付関係.西暦Y_Int(.有効期間_開始) + 0), "-06-30"))
                    End If
                    .制度 = "4.特定入所者介護サービス費等"

                    .種類21_短期生活 = True
                    .種類22_短期老健 = True
                    .種類51_老人福祉施設 = True
                    .種類52_老人保健施設 = True

                    Dim レベル As String = Me.ComboBox3.SelectedItem

                    '★case 第一段階
                    Dim 限度額_食費 As Integer = 300
                    ' IIf evaluates both arguments and returns Object, which is converted to
                    ' Integer under Option Strict Off.
                    Dim 限度額_従来型個室 As Integer = IIf(fc.Is特養版, 320, 490)
                    Dim 限度額_ユニット型個室 As Integer = 820
                    Dim 限度額_ユニット型準個室 As Integer = 490
                    Dim 限度額_多床室 As Integer = 0

                    If 0 < InStr(レベル, "第二") Then '第二段階
                        限度額_食費 = 390
                        限度額_従来型個室 = IIf(fc.Is特養版, 420, 490)
                        限度額_多床室 = 320
                    ElseIf 0 < InStr(レベル, "第三") Then '第三段階
                        限度額_食費 = 650
                        限度額_従来型個室 = IIf(fc.Is特養版, 820, 1310)
                        限度額_ユニット型個室 = 1310
                        限度額_ユニット型準個室 = 1310
                        限度額_多床室 = 320
                    End If

                    .特定負担限度額_食費 = 限度額_食費 '小数点以下の数値含まず
                    .特定負担限度額_従来型個室 = 限度額_従来型個室 '小数点以下の数値含まず
                    .特定負担限度額_多床室 = 限度額_多床室 '小数点以下の数値含まず
                    .特定負担限度額_ユニット型個室 = 限度額_ユニット型個室 '小数点以下の数値含まず
                    .特定負担限度額_ユニット型準個室 = 限度額_ユニット型準個室 '小数点以下の数値含まず

                End With

                row.Append()
                row.Save_1レコード(利用者_負担, 利用者_負担.GetType.GetFields)
            Next
        End If

        Dim cashJigyosyo As cCashJigyosyo

        Dim 自社情報 As New cデータ_登録_自社情報
        ' The own-company record is loaded from every row returned, so with several rows the last
        ' one's fields win.
        For Each row In New SelectAll("M_登録情報_自社", "", "", adoObj)
            row.Load_1レコード(自社情報, 自社情報.GetType.GetFields)
        Next

        ' The own office defaults to the slot for kind 43. The checks below run in order and the
        ' first matching build or certification picks another slot: GH gives 32, 特定施設 gives 36
        ' when it is the community-based kind and 33 otherwise, 老健 gives 52, and 特養 gives 54 for
        ' the small-scale kind and 51 otherwise.
        Dim PK_事業所 = 自社情報.自己_PK_事業所_43

        If m認証.Is認証_生活介護版_GH Then
            PK_事業所 = 自社情報.自己_PK_事業所_32
        ElseIf m認証.Is認証_生活介護版_特定施設 Then
            If m認証.Is認証_生活介護版_地域密着型特定施設 Then
                PK_事業所 = 自社情報.自己_PK_事業所_36
            Else
                PK_事業所 = 自社情報.自己_PK_事業所_33
            End If
        ElseIf fc.Is老健版 Then
            PK_事業所 = 自社情報.自己_PK_事業所_52
        ElseIf fc.Is特養版 Then
            If fc.Is小規模特養版 Then
                PK_事業所 = 自社情報.自己_PK_事業所_54
            Else
                PK_事業所 = 自社情報.自己_PK_事業所_51
            End If
        End If

        cashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(PK_事業所)

        Dim 自社事業所情報 As New cデータ_登録_事業所

        ' Only the first provider row with the matching update key is used. Each service-type
        ' column name carries its kind in characters three and four, so a column "種類43_..." yields
        ' index 43, and that flag is copied into the indexed property.
        For Each row In New SelectAll("M_登録情報_サービス事業者", mV4_Ado.SQL_検索_更新キー(cashJigyosyo.更新キー, False), "", Nothing)
            row.Load_1レコード(自社事業所情報, 自社事業所情報.GetType.GetFields)
            For Each 項目名 In m事業所情報_サービス種類_項目名List
                自社事業所情報(FCLib.fc.ToInt(Mid(項目名, 3, 2), False)) = row.GetBoolean(項目名)
            Next
            Exit For
        Next
        ' This is reached when no matching office row was loaded. It returns False before the
        ' charges, rooms, living services, reservation and counter are written, so the locked
        ' update rolls back the resident rows appended above.
        If "" = 自社事業所情報.PK_サービス事業者 Then
            MsgBox("自社の事業所情報なし")
            Return False
        End If

        ' For each kind from 11 to 99, except 43 and 46, the kind is switched on when an enabled,
        ' checked box in GroupBox5 has text that parses to that number. Its preventive counterpart
        ' from Get居宅To予防_サービス種類 is switched on as well. Kinds with no such box keep the values
        ' loaded above.
        For index = 11 To 99
            If 43 = index OrElse 46 = index Then
                Continue For
            End If
            With 自社情報
                Dim bフラグ As Boolean = False
                For Each 項目 As Control In Me.GroupBox5.Controls
                    If TypeOf 項目 Is CheckBox Then
                        Dim 確認 As CheckBox = TryCast(項目, CheckBox)
                        If 確認.Enabled AndAlso 確認.Checked Then
                            If fc.ToInt(確認.Text, False) = index Then
                                bフラグ = True
                                Exit For
                            End If
                        End If
                    End If
                    If bフラグ Then
                        Exit For
                    End If
                Next
                If bフラグ = False Then
                    Continue For
                End If

                自社事業所情報(index) = True
                自社事業所情報(c請求_基本.Get居宅To予防_サービス種類(index)) = True
            End With
        Next

        'mIs保険外単独サービス未登録
        If Me.mIs保険外単独サービス未登録 Then
            Dim 課金情報 As New cデータ_登録_保険外サービス
            With 課金情報
                .FK_サービス事業者 = 自社事業所情報.PK_サービス事業者
                Dim s課金コード As New FCLib.cSqlString
                s課金コード.Add("900101", "", ",", "") '排泄
                s課金コード.Add("910101", "", ",", "") '記録②横
                s課金コード.Add("920101", "", ",", "") '入浴
                s課金コード.Add("930101", "", ",", "") '運転
                s課金コード.Add("940101", "", ",", "") '通常
                s課金コード.Add("987651", "", ",", "") '食事
                For Each v課金コード In s課金コード.List()
                    Dim b未使用 As Boolean = False
                    For Each r課金コード In New SelectUpdate("M_登録情報_保険外サービス", String.Concat("課金コード = '", v課金コード, "'"), adoObj)
                        b未使用 = True
                    Next
                    If Not b未使用 Then
                        .課金コード = v課金コード
                        Exit For
                    End If
                Next

                .有効フラグ = True

                .課金名称 = "保険外単独1"
                .名称カナ = "ﾎｹﾝｶﾞｲﾀﾝﾄﾞｸ1"
                .分類 = "その他"
                .介護保険サービス種類との関連 = "1.なし"

                ' A fixed price of 1500 per use is stored. The data is appended once for each row
                ' that SelectAppend yields, and the flag records that charge masters were written.
                .金額 = 1500
                .料金計算単位 = "1.１回毎"

            End With

            For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                row.Append()
                row.Save_1レコード(課金情報, 課金情報.GetType.GetFields)
                Me.mIs課金情報_登録済み = True
            Next
        End If

        ' Only the 老健 and 特養 builds create room and meal charge masters. Each one is built only
        ' when its form field is still empty, so a master kept from an earlier run is reused.
        If fc.Is老健版 OrElse fc.Is特養版 Then
            '特定入所者分の自己負担額の欄

            Dim データ_付帯サービス As cデータ_登録_保険外サービス

            If Me.mデータ_付帯サービス_個室 Is Nothing Then
                Me.mデータ_付帯サービス_個室 = New cデータ_登録_保険外サービス
                データ_付帯サービス = Me.mデータ_付帯サービス_個室

                With データ_付帯サービス
                    .有効フラグ = True

                    .課金コード = ""
                    If fc.Is老健版 Then
                        .課金コード = "5222"
                    ElseIf fc.Is特養版 Then
                        ' Room codes combine a prefix with a room suffix. The prefix is "5222" for
                        ' 老健 or the 特養 service kind followed by "21", and the suffix is 23 for
                        ' private, 24 for shared, 21 for unit private and 22 for unit
                        ' semi-private. So 老健 private becomes "522223", and a 特養 kind of 51 gives
                        ' "512123".
                        .課金コード = String.Concat(CStr(fc.特養版_サービス種類), "21")
                    End If
                    .課金コード += "23"

                    .課金名称 = "居住費(個室)"
                    .名称カナ = "ｷｮｼﾞｭｳﾋ(ｺｼﾂ)"
                    .分類 = "居住費"
                    .介護保険サービス種類との関連 = "2.あり"
                    .介護保険の対象とする = cデータ_登録_保険外サービス.en居住費または食費_詳細.個室.ToString

                    '「個室」にチェックを行う。　※「保健老健」、「短期入所」にチェックを行う。
                    If fc.Is老健版 Then
                        .種類52_保健施設 = True
                        .種類22_短期老健 = True
                    Else
                        .種類21_短期生活 = True
                        .種類51_福祉施設 = True
                    End If
                    ' 金額 is the charge per use, and 保険請求時の金額 is the amount used at claim time. For
                    ' the private room that is 1640 under 老健 and 1150 otherwise.
                    .金額 = 2000
                    .刻み単位 = "1.１回毎"
                    If fc.Is老健版 Then
                        .保険請求時の金額 = 1640
                    Else
                        .保険請求時の金額 = 1150
                    End If

                End With

                For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                    row.Append()
                    ' The form field itself is saved, so the reservation step below can read the
                    ' same 課金コード when it attaches the room charge.
                    adoObj.Save_1レコード(Me.mデータ_付帯サービス_個室, Me.mデータ_付帯サービス_個室.GetType.GetFields)
                    Me.mIs課金情報_登録済み = True
                Next
            End If

            If Me.mデータ_付帯サービス_多床室 Is Nothing Then
                Me.mデータ_付帯サービス_多床室 = New cデータ_登録_保険外サービス
                データ_付帯サービス = Me.mデータ_付帯サービス_多床室

                With データ_付帯サービス
                    .有効フラグ = True

                    .課金コード = ""
                    If fc.Is老健版 Then
                        .課金コード = "5222"
                    ElseIf fc.Is特養版 Then
                        .課金コード = String.Concat(CStr(fc.特養版_サービス種類), "21")
                    End If
                    .課金コード += "24"

                    .課金名称 = "居住費(多床室)"
                    .名称カナ = "ｷｮｼﾞｭｳﾋ(ﾀｼｮｳｼﾂ)"
                    .分類 = "居住費"
                    .介護保険サービス種類との関連 = "2.あり"
                    .介護保険の対象とする = cデータ_登録_保険外サービス.en居住費または食費_詳細.多床室.ToString

                    '「個室」にチェックを行う。　※「保健老健」、「短期入所」にチェックを行う。
                    If fc.Is老健版 Then
                        .種類52_保健施設 = True
                        .種類22_短期老健 = True
                    Else
                        .種類21_短期生活 = True
                        .種類51_福祉施設 = True
                    End If
                    .金額 = 500
                    .刻み単位 = "1.１回毎"
                    .保険請求時の金額 = 320
                End With

                For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                    row.Append()
                    adoObj.Save_1レコード(Me.mデータ_付帯サービス_多床室, Me.mデータ_付帯サービス_多床室.GetType.GetFields)
                    Me.mIs課金情報_登録済み = True
                Next
            End If

            If Me.mデータ_付帯サービス_ユニット個室 Is Nothing Then
                Me.mデータ_付帯サービス_ユニット個室 = New cデータ_登録_保険外サービス
                データ_付帯サービス = Me.mデータ_付帯サービス_ユニット個室

                With データ_付帯サービス
                    .有効フラグ = True

                    .課金コード = ""
                    If fc.Is老健版 Then
                        .課金コード = "5222"
                    ElseIf fc.Is特養版 Then
                        .課金コード = String.Concat(CStr(fc.特養版_サービス種類), "21")
                    End If
                    .課金コード += "21"

                    .課金名称 = "居住費(ユニット個室)"
                    .名称カナ = "ｷｮｼﾞｭｳﾋ(ﾕﾆｯﾄｺｼﾂ)"
                    .分類 = "居住費"
                    .介護保険サービス種類との関連 = "2.あり"
                    .介護保険の対象とする = "ユ個室"

                    '「個室」にチェックを行う。　※「保健老健」、「短期入所」にチェックを行う。
                    If fc.Is老健版 Then
                        .種類52_保健施設 = True
                        .種類22_短期老健 = True
                    Else
                        .種類21_短期生活 = True
                        .種類51_福祉施設 = True
                    End If
                    .金額 = 2500
                    .刻み単位 = "1.１回毎"
                    .保険請求時の金額 = 1970
                End With

                For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                    row.Append()
                    adoObj.Save_1レコード(Me.mデータ_付帯サービス_ユニット個室, Me.mデータ_付帯サービス_ユニット個室.GetType.GetFields)
                    Me.mIs課金情報_登録済み = True
                Next
            End If

            If Me.mデータ_付帯サービス_準個室 Is Nothing Then
                Me.mデータ_付帯サービス_準個室 = New cデータ_登録_保険外サービス
                データ_付帯サービス = Me.mデータ_付帯サービス_準個室

                With データ_付帯サービス
                    .有効フラグ = True

                    .課金コード = ""
                    If fc.Is老健版 Then
                        .課金コード = "5222"
                    ElseIf fc.Is特養版 Then
                        .課金コード = String.Concat(CStr(fc.特養版_サービス種類), "21")
                    End If
                    .課金コード += "22"

                    .課金名称 = "居住費(準個室)"
                    .名称カナ = "ｷｮｼﾞｭｳﾋ(ｼﾞｭﾝｺｼﾂ)"
                    .分類 = "居住費"
                    .介護保険サービス種類との関連 = "2.あり"
                    .介護保険の対象とする = "ユ準個室"

                    '「個室」にチェックを行う。　※「保健老健」、「短期入所」にチェックを行う。
                    If fc.Is老健版 Then
                        .種類52_保健施設 = True
                        .種類22_短期老健 = True
                    Else
                        .種類21_短期生活 = True
                        .種類51_福祉施設 = True
                    End If
                    .金額 = 2200
                    .刻み単位 = "1.１回毎"
                    .保険請求時の金額 = 1640
                End With

                For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                    row.Append()
                    adoObj.Save_1レコード(Me.mデータ_付帯サービス_準個室, Me.mデータ_付帯サービス_準個室.GetType.GetFields)
                    Me.mIs課金情報_登録済み = True
                Next
            End If


            If Me.mデータ_付帯サービス_食費一日分 Is Nothing Then
                Me.mデータ_付帯サービス_食費一日分 = New cデータ_登録_保険外サービス
                データ_付帯サービス = Me.mデータ_付帯サービス_食費一日分

                With データ_付帯サービス
                    .有効フラグ = True

                    .課金コード = ""
                    If fc.Is老健版 Then
                        .課金コード = "52"
                    ElseIf fc.Is特養版 Then
                        .課金コード = CStr(fc.特養版_サービス種類)
                    End If
                    ' Meal codes are the prefix ("52" for 老健, or the 特養 kind), then a meal part
                    ' (00 for a full day, 02 breakfast, 04 lunch, 06 dinner), then "11". A 老健
                    ' breakfast therefore becomes "520211". Meal masters set no claim-time amount.
                    .課金コード += "00"
                    .課金コード += "11"

                    .課金名称 = "食費(一日分)"
                    .名称カナ = "ｼｮｸﾋ(ｲﾁﾆﾁﾌﾞﾝ)"
                    .分類 = "食費"
                    .介護保険サービス種類との関連 = "2.あり"
                    .介護保険の対象とする = cデータ_登録_保険外サービス.en居住費または食費_詳細.食事一日分.ToString

                    '「個室」にチェックを行う。　※「保健老健」、「短期入所」にチェックを行う。
                    If fc.Is老健版 Then
                        .種類52_保健施設 = True
                        .種類22_短期老健 = True
                    Else
                        .種類21_短期生活 = True
                        .種類51_福祉施設 = True
                    End If
                    .金額 = 1500
                    .刻み単位 = "1.１回毎"
                End With

                For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                    row.Append()
                    adoObj.Save_1レコード(Me.mデータ_付帯サービス_食費一日分, Me.mデータ_付帯サービス_食費一日分.GetType.GetFields)
                    Me.mIs課金情報_登録済み = True
                Next
            End If

            If Me.mデータ_付帯サービス_朝食 Is Nothing Then
                Me.mデータ_付帯サービス_朝食 = New cデータ_登録_保険外サービス
                データ_付帯サービス = Me.mデータ_付帯サービス_朝食

                With データ_付帯サービス
                    .有効フラグ = True

                    .課金コード = ""
                    If fc.Is老健版 Then
                        .課金コード = "52"
                    ElseIf fc.Is特養版 Then
                        .課金コード = CStr(fc.特養版_サービス種類)
                    End If
                    .課金コード += "02"
                    .課金コード += "11"

                    .課金名称 = "食費(朝食)"
                    .名称カナ = "ｼｮｸﾋ(ﾁｮｳｼｮｸ)"
                    .分類 = "食費"
                    .介護保険サービス種類との関連 = "2.あり"
                    .介護保険の対象とする = cデータ_登録_保険外サービス.en居住費または食費_詳細.朝食.ToString

                    '「個室」にチェックを行う。　※「保健老健」、「短期入所」にチェックを行う。
                    If fc.Is老健版 Then
                        .種類52_保健施設 = True
                        .種類22_短期老健 = True
                    Else
                        .種類21_短期生活 = True
                        .種類51_福祉施設 = True
                    End If
                    .金額 = 290
                    .刻み単位 = "1.１回毎"
                End With

                For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                    row.Append()
                    adoObj.Save_1レコード(Me.mデータ_付帯サービス_朝食, Me.mデータ_付帯サービス_朝食.GetType.GetFields)
                    Me.mIs課金情報_登録済み = True
                Next
            End If

            If Me.mデータ_付帯サービス_昼食 Is Nothing Then
                Me.mデータ_付帯サービス_昼食 = New cデータ_登録_保険外サービス
                データ_付帯サービス = Me.mデータ_付帯サービス_昼食

                With データ_付帯サービス
                    .有効フラグ = True

                    .課金コード = ""
                    If fc.Is老健版 Then
                        .課金コード = "52"
                    ElseIf fc.Is特養版 Then
                        .課金コード = CStr(fc.特養版_サービス種類)
                    End If
                    .課金コード += "04"
                    .課金コード += "11"

                    .課金名称 = "食費(昼食)"
                    .名称カナ = "ｼｮｸﾋ(ﾁｭｳｼｮｸ)"
                    .分類 = "食費"
                    .介護保険サービス種類との関連 = "2.あり"
                    .介護保険の対象とする = cデータ_登録_保険外サービス.en居住費または食費_詳細.昼食.ToString

                    '「個室」にチェックを行う。　※「保健老健」、「短期入所」にチェックを行う。
                    If fc.Is老健版 Then
                        .種類52_保健施設 = True
                        .種類22_短期老健 = True
                    Else
                        .種類21_短期生活 = True
                        .種類51_福祉施設 = True
                    End If
                    .金額 = 600
                    .刻み単位 = "1.１回毎"
                End With

                For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                    row.Append()
                    adoObj.Save_1レコード(Me.mデータ_付帯サービス_昼食, Me.mデータ_付帯サービス_昼食.GetType.GetFields)
                    Me.mIs課金情報_登録済み = True
                Next
            End If

            If Me.mデータ_付帯サービス_夕食 Is Nothing Then
                Me.mデータ_付帯サービス_夕食 = New cデータ_登録_保険外サービス
                データ_付帯サービス = Me.mデータ_付帯サービス_夕食

                With データ_付帯サービス
                    .有効フラグ = True

                    .課金コード = ""
                    If fc.Is老健版 Then
                        .課金コード = "52"
                    ElseIf fc.Is特養版 Then
                        .課金コード = CStr(fc.特養版_サービス種類)
                    End If
                    .課金コード += "06"
                    .課金コード += "11"

                    .課金名称 = "食費(夕食)"
                    .名称カナ = "ｼｮｸﾋ(ﾕｳｼｮｸ)"
                    .分類 = "食費"
                    .介護保険サービス種類との関連 = "2.あり"
                    .介護保険の対象とする = cデータ_登録_保険外サービス.en居住費または食費_詳細.夕食.ToString

                    '「個室」にチェックを行う。　※「保健老健」、「短期入所」にチェックを行う。
                    If fc.Is老健版 Then
                        .種類52_保健施設 = True
                        .種類22_短期老健 = True
                    Else
                        .種類21_短期生活 = True
                        .種類51_福祉施設 = True
                    End If
                    .金額 = 640
                    .刻み単位 = "1.１回毎"
                End With

                For Each row In New SelectAppend("M_登録情報_保険外サービス", adoObj)
                    row.Append()
                    adoObj.Save_1レコード(Me.mデータ_付帯サービス_夕食, Me.mデータ_付帯サービス_夕食.GetType.GetFields)
                    Me.mIs課金情報_登録済み = True
                Next
            End If

        End If


        ' The room master held on the form is appended for each row yielded, and the flag records
        ' that it was written.
        For Each row In New SelectAppend("M_登録情報_部屋", adoObj)
            row.Append()
            adoObj.Save_1レコード(mデータ_部屋情報, mデータ_部屋情報.GetType.GetFields)
            Me.mIs部屋マスター登録済み = True
        Next


        '月払い は、翌月も自動的に追加登録するように
        '１日単位の場合、入所日以降で月の最終日を限度に１日分ずつのレコードを一括登録する事になります。
        Dim データ_居住サービス_List就業規則() As cデータ_登録_有料サービス = {Me.mデータ_居住サービス_月単位, Me.mデータ_居住サービス_日単位}
        ' The monthly and daily living-service records are handled the same way, and a null one is
        ' skipped. Each gets a fresh update key before it is appended, and Save_1レコード receives
        ' Nothing instead of a field list.
        For Each データ_居住サービス In データ_居住サービス_List就業規則
            If データ_居住サービス Is Nothing Then
            Else
                データ_居住サービス.更新キー = Guid.NewGuid.ToString

                For Each row In New SelectAppend("M_登録情報_居住サービス", adoObj)
                    row.Append()
                    row.Save_1レコード(データ_居住サービス, Nothing)
                Next
                Me.mIs居住サービス登録済み = True
            End If
        Next
        ' The cache is rebuilt only when a living service was written, so SortedList below
        ' includes it.
        If mIs居住サービス登録済み Then
            Call cデータ_登録_有料サービス.CreateCash(False)
        End If

        ' The reservation object is filled with the new resident's identity and the certificate
        ' numbers. Charge items are added to it before it is saved.
        For Each row予約 In New SelectAppend("T_施設利用管理_部屋予約", adoObj)

            row予約.Append()
            With mデータ_予約_部屋情報
                .FK_利用者 = 利用者_基本.PK_利用者
                .利用者名 = String.Concat(利用者_基本.姓, " ", 利用者_基本.名)
                .性別 = 利用者_基本.性別
                .保険者番号 = 被保険者証.保険者番号
                .被保険者番号 = 被保険者証.被保険者番号

                ' One room charge is attached, following the first checked room type whose master
                ' exists. The shared-room choice also records reason "1".
                If radio個室.Checked AndAlso Me.mデータ_付帯サービス_個室 IsNot Nothing Then
                    .f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, mデータ_付帯サービス_個室.課金コード, "1", "", "")
                ElseIf radio多床室.Checked AndAlso Me.mデータ_付帯サービス_多床室 IsNot Nothing Then
                    .f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, mデータ_付帯サービス_多床室.課金コード, "1", "", "")
                    .多床室摘要理由 = "1"
                ElseIf radioユニット型個室.Checked AndAlso Me.mデータ_付帯サービス_ユニット個室 IsNot Nothing Then
                    .f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, mデータ_付帯サービス_ユニット個室.課金コード, "1", "", "")
                ElseIf radioユニット型準個室.Checked AndAlso Me.mデータ_付帯サービス_準個室 IsNot Nothing Then
                    .f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, mデータ_付帯サービス_準個室.課金コード, "1", "", "")
                End If

                ' Meals are either the single full-day charge or up to three per-meal charges, and
                ' each one needs its master to exist.
                If radio食事一日分.Checked Then
                    If Me.mデータ_付帯サービス_食費一日分 IsNot Nothing Then
                        .f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, mデータ_付帯サービス_食費一日分.課金コード, "1", "", "")
                    End If
                ElseIf radio朝昼夕の3食.Checked Then
                    If Me.mデータ_付帯サービス_朝食 IsNot Nothing Then
                        .f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, mデータ_付帯サービス_朝食.課金コード, "1", "", "")
                    End If
                    If Me.mデータ_付帯サービス_昼食 IsNot Nothing Then
                        .f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, mデータ_付帯サービス_昼食.課金コード, "1", "", "")
                    End If
                    If Me.mデータ_付帯サービス_夕食 IsNot Nothing Then
                        .f_Set追加または変更(cデータ_予約情報.enum項目ID.付帯, mデータ_付帯サービス_夕食.課金コード, "1", "", "")
                    End If
                End If

                '部屋で宿泊料ががかかる場合
                '11.15 ショートステイ⇒全てが対象に変更
                '11.15 隣のdlg利用者変更.ucごとに変えなばならない
                Dim 居住サービス絞込み = cデータ_登録_有料サービス.enサービス種類による絞込み.全てが対象
                ' The filter depends on the stay type: admission, short stay, or all for anything
                ' else.
                If Me.radio入所.Checked Then
                    居住サービス絞込み = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定と入所
                ElseIf Me.radioショート.Checked Then
                    居住サービス絞込み = cデータ_登録_有料サービス.enサービス種類による絞込み.無指定とショートステイ
                End If
                ' From the filtered living services, only monthly items marked for copying from
                ' the previous month and daily items marked for bulk copying into later months are
                ' attached. All others are skipped.
                For Each 居住サービス In cデータ_登録_有料サービス.SortedList(居住サービス絞込み, False)
                    If 居住サービス._p課金単位 = cデータ_登録_有料サービス.en課金単位.月単位 AndAlso 居住サービス.前月から複写の対象とする Then
                    ElseIf 居住サービス._p課金単位 = cデータ_登録_有料サービス.en課金単位.日単位 AndAlso 居住サービス.日単位の翌月以降への一括複写対象とする Then
                    Else
                        Continue For
                    End If
                    .f_Set追加または変更(cデータ_予約情報.enum項目ID.居住, 居住サービス.課金コード, "1", "", "")
                Next
                ' GH and 特定施設 certifications each add one surcharge item with the value "1.なし".
                If m認証.Is認証_生活介護版_GH Then
                    .f_Set追加または変更(cデータ_予約情報.enum項目ID.加算, "若年性認知症受入加算", "1.なし", "", "")
                ElseIf m認証.Is認証_生活介護版_特定施設 Then
                    .f_Set追加または変更(cデータ_予約情報.enum項目ID.加算, "医療機関連携加算", "1.なし", "", "")
                End If

                ' f_Save初期値リスト runs after every item has been added and before the reservation is
                ' saved.
                Call .f_Save初期値リスト()
            End With

            adoObj.Save_1レコード(mデータ_予約_部屋情報, mデータ_予約_部屋情報.GetType.GetFields)
        Next

        ' The counter is written back only after every insert above. A run that returns early
        ' rolls back and leaves it unchanged.
        For Each row In New SelectUpdate("K_管理情報", "", adoObj)
            ' Stores the number used for this resident's key, so the next call starts one higher.
            row.SetInt("登録番号", 新登録番号)
            row.Update()
        Next

        ' True is returned only after every step above has run.
        Return True

    End Function

End Class
