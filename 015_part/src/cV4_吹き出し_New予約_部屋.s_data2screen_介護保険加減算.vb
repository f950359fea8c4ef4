' Moves care-insurance add-on and reduction (加減算) settings between the reservation data mData and
' the room reservation form's controls, and prepares those controls. s_data2screen_介護保険加減算
' restores the cases that need special handling, such as start dates and status combos, and writes
' derived start dates back into mData. The two generic transfer routines walk the control tree
' recursively in opposite directions, both keyed by f_convertコントロール名称, and both skip the same
' specially handled controls. s_initCombo fills empty combo boxes and s_加減算_AddHandlerSub wires
' leaf controls to クライアントForm_Value_Changed. s_加減算設定_入所またはショートステイ_コントロール設定 runs the control
' initialisers in a fixed order, and s_加減算_ValueChanged reruns it when the short-stay or 老健 radio
' button fires.
Imports 施設版.cV4_吹き出し_New予約_部屋.enumスケジュールの登録方法
Imports 施設版.cV4_請求_特定.en請求区分
Imports FCLib
Imports FCLib.c作表共通
Imports 施設版.c利用者_プロパティ
Imports jp.postalcode
Imports 施設版.c施設共通入力プロパティ
Imports FCLib.cImeUtil

Partial Public Class cV4_吹き出し_New予約_部屋
    Inherits cV4_吹き出し_予約_共通

#Region " 予約種類 "

#End Region

#Region "加算グリッドの作成"

    ''' <summary>
    ''' When True, s_加減算設定_入所またはショートステイ_コントロール設定 passes 1 for both arguments of s_disp付帯サービス,
    ''' whatever the other conditions are.
    ''' </summary>
    Dim mIs旧バージョンの部屋情報 As Boolean 'prj_施設 19.20.00より前の部屋情報である場合True baseで上書き
#End Region

#Region "Private to Public, for Partial classs"

    ''' <summary>
    ''' Substring that marks the 重度療養管理加算 摘要 combo by name; s_initCombo fills that combo, and both
    ''' generic transfer routines skip it.
    ''' </summary>
    Private mConst重度療養管理加算の摘要名称 As String

#Region "療養食加算回数"
#End Region

    ''' <summary>
    ''' Name substring of the 排せつ支援開始月 combo; the generic transfer routines skip it because
    ''' s_data2screen_介護保険加減算 selects its item directly.
    ''' </summary>
    Const mConst排せつ支援開始月 As String = "排せつ支援開始月"

#End Region

#Region " データ 専用 "

#Region " mData を 画面に表示 "

    ''' <summary>
    ''' Restores the add-ons that a plain checkbox or combo mapping cannot handle; it also writes
    ''' resolved start dates into mData, so it changes the data as well as the screen.
    ''' </summary>
    Private Sub s_data2screen_介護保険加減算()
        With クライアントForm

            ''初回加算
            '' 初回開始日
            With Me
                Dim w初回加算開始日 As DateTime
                If Me.m加減算_初期加算_開始日 IsNot Nothing Then
                    ' If neither 初期加算 nor 新規開始加算 is set, both the date control and mData's start
                    ' date are cleared, so a stale date is not kept.
                    If Not mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, enum加減算名称.初期加算.ToString, Nothing, Nothing) AndAlso Not mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, enum加減算名称.新規開始加算.ToString, Nothing, Nothing) Then
                        Me.m加減算_初期加算_開始日._My日付 = DateTime.MinValue
                        mData.初期加算_開始日 = New DateTime
                    Else
                        ' With no stored start date, it defaults to 開始日, but a date carried over
                        ' from the room-transfer source replaces it even if earlier; the result is
                        ' saved into mData so later reads see the same value.
                        If mAdo.isNullDate(mData.初期加算_開始日) Then
                            w初回加算開始日 = mData.開始日
                            '転室時の情報を考慮。（但し、新規登録の場合のみ）
                            If Not mAdo.isNullDate(mData._p転室元_初期加算開始日) Then
                                w初回加算開始日 = mData._p転室元_初期加算開始日
                            End If
                            mData.初期加算_開始日 = w初回加算開始日
                            Me.m加減算_初期加算_開始日._My日付 = w初回加算開始日
                        Else
                            Me.m加減算_初期加算_開始日._My日付 = mData.初期加算_開始日
                        End If
                    End If
                End If
            End With


            '' 排せつ支援加算（支援開始月/退院時共同指導加算（特養））
            With mData
                If mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, enum加減算名称.排せつ支援加算.ToString, Nothing, Nothing) Then

                    ' Only a month that is set is matched; items with no 内部キー are skipped before
                    ' DateJp.CDate converts the key.
                    If Not mData.排せつ支援開始月 = Nothing Then
                        ' Selects the first item whose converted key equals the stored month; if
                        ' none matches, the combo keeps its current selection.
                        For Each box As cComboData In cmb排せつ支援開始月.Items
                            If Not (box.内部キー Is Nothing) AndAlso mData.排せつ支援開始月 = DateJp.CDate(box.内部キー) Then
                                cmb排せつ支援開始月.SelectedItem = box
                                Exit For
                            End If
                        Next

                    End If
                End If
            End With

            '' 医療連携強化加算（入院状態）
            If fc.Is特養版 Then
                With mData
                    If .f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, enum加減算名称.医療連携強化加算.ToString, Nothing, Nothing) Then
                        ' An empty 入所者の状態 selects nothing; otherwise the first item whose 内部キー
                        ' equals the state is selected.
                        For Each box As cComboData In Me.cmb短期21_利用者の状態.Items
                            If Not (mData.入所者の状態 = "") AndAlso (mData.入所者の状態 = box.内部キー) Then
                                Me.cmb短期21_利用者の状態.SelectedItem = box
                                Exit For
                            End If
                        Next
                    End If
                End With
            End If

            If fc.Is老健版 Then

                '初期化する場合は発動しない。
                If mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, enum加減算名称.短期集中リハビリ加算.ToString, Nothing, Nothing) OrElse
                    mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, enum加減算名称.認知症短期集中リハビリ加算.ToString, Nothing, Nothing) Then
                    Dim w短期集中リハビリ開始日 As DateTime

                    ' Same resolution as 初期加算: stored date first, else 開始日, replaced by the
                    ' transfer source's リハビリ起算日 when it has one.
                    If mAdo.isNullDate(mData.短期集中リハビリ_開始日) Then
                        w短期集中リハビリ開始日 = mData.開始日
                        '転室時の情報を考慮。（但し、新規登録の場合のみ）
                        If Not mAdo.isNullDate(mData._p転室元_リハビリ起算日) Then
                            w短期集中リハビリ開始日 = mData._p転室元_リハビリ起算日
                        End If
                        mData.短期集中リハビリ_開始日 = w短期集中リハビリ開始日
                        .MyDate1._My日付 = w短期集中リハビリ開始日
                    Else
                        .MyDate1._My日付 = mData.短期集中リハビリ_開始日
                    End If
                Else
                    .MyDate1._My日付 = New DateTime
                    mData.短期集中リハビリ_開始日 = New DateTime
                End If

                If mData.f_GetBoolean初期値項目(cデータ_予約情報.enum項目ID.加算, enum加減算名称.重度療養管理加算.ToString, Nothing, Nothing) Then
                    For Each box As cComboData In .cmb入所者の状態.Items
                        If Not (mData.入所者の状態 = "") AndAlso (mData.入所者の状態 = box.内部キー) Then
                            .cmb入所者の状態.SelectedItem = box
                            Exit For
                        End If
                    Next
                End If

            End If

            ' The 療養食加算 value holds the count as a string: a value that fc.ToInt reads as above
            ' zero checks the box and is passed to s_set療養食加算回数; anything else unchecks the box,
            ' clears the count and disables the count combo.
            If Is療養食加算_部屋予約で算定 Then

                With mData
                    Dim kazan As String
                    kazan = .f_GetString初期値項目(cデータ_予約情報.enum項目ID.加算, enum加減算名称.療養食加算.ToString, Nothing, Nothing)
                    If fc.ToInt(kazan) > 0 Then
                        chk療養食加算.Checked = True
                        s_set療養食加算回数(kazan)
                    Else
                        chk療養食加算.Checked = False
                        cmb療養食加算回数.SelectedItem = Nothing
                        cmb療養食加算回数.Enabled = False
                    End If

                End With

            End If

        End With
    End Sub

    ''' <summary>
    ''' mDataに応じて必要なコントロールのイベントを設定
    ''' </summary>
    ''' <param name="i親コンテナ"></param>
    ''' <remarks></remarks>
    Private Sub s_加減算_AddHandlerSub(ByVal i親コンテナ As Control)

        ' A control with children is treated only as a container and recursed into; only leaf
        ' checkboxes, radio buttons and combo boxes get the change handler.
        Dim cl_obj As Control
        For Each cl_obj In i親コンテナ.Controls
            If 0 < cl_obj.Controls.Count Then
                s_加減算_AddHandlerSub(cl_obj)
            Else
                '個々の処理
                If TypeOf cl_obj Is CheckBox Then
                    AddHandler CType(cl_obj, CheckBox).CheckedChanged, AddressOf クライアントForm_Value_Changed
                ElseIf TypeOf cl_obj Is RadioButton Then
                    AddHandler CType(cl_obj, RadioButton).CheckedChanged, AddressOf クライアントForm_Value_Changed
                ElseIf TypeOf cl_obj Is ComboBox Then
                    AddHandler TryCast(cl_obj, ComboBox).SelectedIndexChanged, AddressOf クライアントForm_Value_Changed

                Else
                    '他にイベント処理するコントロールなし
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' コンボのアイテムの初期化。コンボボックスのみが対象である。
    ''' </summary>
    ''' <param name="i親コンテナ">画面上の加減算用の表示用背景パネル（ｘmDataとの互換用）</param>
    ''' <remarks></remarks>
    Private Sub s_initCombo(ByVal i親コンテナ As Control)

        Dim cl_obj As Control
        ' Only combos with no items are filled, so lists that are already populated are left
        ' alone; the branch is chosen by testing the control name in order, and the first match
        ' wins.
        For Each cl_obj In i親コンテナ.Controls
            If 0 < cl_obj.Controls.Count Then
                s_initCombo(cl_obj)
            Else
                '個々の処理
                If TypeOf cl_obj Is ComboBox Then
                    Dim w_obj As ComboBox = TryCast(cl_obj, ComboBox)
                    Dim kasanaiyou As String = cl_obj.Name
                    If 0 = w_obj.Items.Count Then
                        Dim iitem As String = ""
                        If 0 < InStr(kasanaiyou, enum加減算名称.在宅復帰支援機能加算.ToString) Then
                            ' Each item's key and text are the same "number.name" string built
                            ' from the enum, e.g. a member with value 2 named X gives "2.X"; 不明 is
                            ' left out.
                            For Each e As enum在宅復帰支援機能加算 In [Enum].GetValues(GetType(enum在宅復帰支援機能加算))
                                If e = enum在宅復帰支援機能加算.不明 Then Continue For
                                iitem = CInt(e) & "." & e.ToString
                                w_obj.Items.Add(New cComboData(iitem, iitem))
                            Next

                        ElseIf 0 < InStr(kasanaiyou, enum加減算名称.サービス提供体制加算.ToString) Then
                            For Each e As enumサービス提供体制加算 In [Enum].GetValues(GetType(enumサービス提供体制加算))
                                If e = enumサービス提供体制加算.不明 Then Continue For
                                iitem = CInt(e) & "." & e.ToString
                                w_obj.Items.Add(New cComboData(iitem, iitem))
                            Next
                        ElseIf 0 < InStr(kasanaiyou, enum加減算名称.認知症専門ケア加算.ToString) Then
                            ' The なし entry is added first; the facility's configured levels are
                            ' then added by addComboData認知症専門ケア加算.
                            iitem = CInt(enum認知症専門ケア加算.なし) & "." & enum認知症専門ケア加算.なし.ToString
                            w_obj.Items.Add(New cComboData(iitem, iitem))

                            Dim strKasan As String = ""

                            If m認証.Is認証_生活介護版_GH Then
                                ' Each lookup gets an office by service-kind key and reads its
                                ' 認知症専門ケア加算 setting; where two offices are read, the combo shows
                                ' the levels of both, with duplicates dropped by
                                ' addComboData認知症専門ケア加算.
                                strKasan = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(32)).詳細_認知共同_認知症専門ケア加算
                                addComboData認知症専門ケア加算(w_obj, strKasan)

                                strKasan = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(37)).詳細_介護予防認知共同_認知症専門ケア加算
                                addComboData認知症専門ケア加算(w_obj, strKasan)

                            ElseIf m認証.Is認証_生活介護版_特定施設 Then
                                If m認証.Is認証_生活介護版_地域密着型特定施設 Then
                                    strKasan = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(36)).詳細_地域密着型特定施設_認知症専門ケア加算
                                    addComboData認知症専門ケア加算(w_obj, strKasan)
                                Else
                                    strKasan = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(33)).詳細_特定施設_認知症専門ケア加算
                                    addComboData認知症専門ケア加算(w_obj, strKasan)

                                    strKasan = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(35)).詳細_介護予防特定施設_認知症専門ケア加算
                                    addComboData認知症専門ケア加算(w_obj, strKasan)
                                End If

                            ElseIf fc.Is老健版 Then

                                If mData._pIs利用はショートステイ Then
                                    '短期入所用
                                    addComboData認知症専門ケア加算(w_obj, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(22)).詳細_短期老健_認知症専門ケア加算)
                                    addComboData認知症専門ケア加算(w_obj, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(25)).詳細_介護予防短期老健_認知症専門ケア加算)
                                Else
                                    Dim w_JigyosyoData As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(52))
                                    strKasan = w_JigyosyoData.詳細_保健施設_認知症ケア加算体制

                                    addComboData認知症専門ケア加算(w_obj, strKasan)
                                End If


                            ElseIf fc.Is特養版 Then
                                If mData._pIs利用はショートステイ Then
                                    addComboData認知症専門ケア加算(w_obj, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(21)).詳細_短期生活_認知症専門ケア加算)
                                    addComboData認知症専門ケア加算(w_obj, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(24)).詳細_介護予防短期生活_認知症専門ケア加算)
                                Else
                                    ' The office is chosen by 特養版_サービス種類; the 小規模特養 field is used
                                    ' unless that kind is 51, in which case the 福祉施設 field
                                    ' replaces it.
                                    Dim w_JigyosyoData As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(fc.特養版_サービス種類))
                                    strKasan = w_JigyosyoData.詳細_小規模特養_認知症専門ケア加算
                                    If fc.特養版_サービス種類 = 51 Then
                                        strKasan = w_JigyosyoData.詳細_福祉施設_認知症専門ケア加算
                                    End If

                                    addComboData認知症専門ケア加算(w_obj, strKasan)
                                End If
                            ElseIf fc.Is介護医療院版 Then

                                If mData._pIs利用はショートステイ Then
                                    '短期入所用
                                    addComboData認知症専門ケア加算(w_obj, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List("2A")).詳細_短期医療院_認知症専門ケア加算)
                                    addComboData認知症専門ケア加算(w_obj, mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List("2B")).詳細_介護予防短期医療院_認知症専門ケア加算)
                                Else
                                    Dim w_JigyosyoData As cCashJigyosyo = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List("55"))
                                    strKasan = w_JigyosyoData.詳細_介護医療院_認知症専門ケア加算

                                    addComboData認知症専門ケア加算(w_obj, strKasan)
                                End If

                            End If

                        ElseIf kasanaiyou = cmb短期21_利用者の状態.Name Then
                            ' A blank first item allows "no state"; each later item's key is the
                            ' first character of its text.
                            w_obj.DropDownWidth = 400
                            w_obj.Items.Add(New cComboData("", ""))
                            For Each item As String In 請求Utility.短期21_医療連携強化加算_利用者の状態の値
                                cmb短期21_利用者の状態.Items.Add(New cComboData(item, Left(item, 1)))
                            Next
                        ElseIf 0 < InStr(kasanaiyou, mConst重度療養管理加算の摘要名称) Then
                            w_obj.DropDownWidth = 400
                            ' Items come ready-made from f_Make重度療養管理加算_摘要 and are added as they
                            ' are.
                            For Each combo_obj As cComboData In cV4_請求_基本.f_Make重度療養管理加算_摘要(True)
                                w_obj.Items.Add(combo_obj)
                            Next

                        ElseIf kasanaiyou = cmb療養食加算回数.Name Then
                            w_obj.Items.Clear()
                            ' The meal count offers exactly 1, 2 and 3.
                            w_obj.Items.Add(New cComboData("1", "1"))
                            w_obj.Items.Add(New cComboData("2", "2"))
                            w_obj.Items.Add(New cComboData("3", "3"))

                        End If

                        ' Each combo filled here starts on item 0 of its list as it stands after
                        ' any sorting done by addComboData認知症専門ケア加算.
                        w_obj.SelectedIndex = 0
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' コンボボックスに認知症専門ケア加算の値を追加する
    ''' </summary>
    ''' <param name="targetCombo"></param>
    ''' <param name="kasan"></param>
    ''' <remarks></remarks>
    Private Sub addComboData認知症専門ケア加算(targetCombo As ComboBox, ByVal kasan As String)

        ' Office codes 2 and 3 are rewritten as "2.Ⅰ" and "3.Ⅱ"; other values pass through
        ' unchanged.
        If 2 = fc.ToInt(kasan) Then
            kasan = 2 & "." & enum認知症専門ケア加算.Ⅰ.ToString

        ElseIf 3 = fc.ToInt(kasan) Then
            kasan = 3 & "." & enum認知症専門ケア加算.Ⅱ.ToString

        End If

        ' The check runs on the rewritten string: it is added only when fc.ToInt of it exceeds 1
        ' and no item has exactly that text, so the same level from two offices appears once.
        If 1 < fc.ToInt(kasan) AndAlso targetCombo.FindStringExact(kasan) = -1 Then
            targetCombo.Items.Add(New cComboData(kasan, kasan))
        End If

        ' With Sorted set, the combo orders items by text, which keeps the single-digit
        ' "number.name" entries in numeric order.
        targetCombo.Sorted = True
    End Sub

    ''' <summary>
    ''' 画面上のコントロールを内部キーへ変換。コンボのみ
    ''' </summary>
    ''' <param name="iCtl">チェックを必要としないのが判明しているコントロール</param>
    ''' <remarks></remarks>
    Private Function f_convertコントロール名称(ByVal iCtl As Control) As String

        '' 特定の条件に合致する項目を直接返す
        Select Case iCtl.Text
            ' Resolution order: the text "職員欠員" first, then any name containing "送迎_", then for
            ' combos the first enum加減算名称 member (in enum order) contained in the name, and
            ' otherwise the control's Text.
            Case "職員欠員"
                Return enum加減算名称.減算区分.ToString
            Case Else
        End Select

        '' () 特定の条件を含むかただし合致はしない
        If 0 < InStr(iCtl.Name, "送迎_") Then
            Return enum加減算名称.送迎加算.ToString
        End If

        '' 単独またはあいまい条件
        If TypeOf iCtl Is ComboBox Then
            Dim i As Object
            For Each i In [Enum].GetValues(GetType(enum加減算名称))
                If 0 < InStr(iCtl.Name, i.ToString) Then
                    Return i.ToString
                End If
            Next
        End If

        'ここに来る場合は普通の場合。

        Return iCtl.Text

    End Function

    Private Function f_is事業所体制加算(ByVal i加減算名 As String) As Boolean
        ' A name counts as an office-level add-on only when it contains "〇_体制".
        If 0 < InStr(i加減算名, "〇_体制") Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Fills the leaf controls from mData using the same name mapping that s_加減算_read設定値_画面からmDataへ
    ''' uses to write them back; containers are recursed into and not set themselves.
    ''' </summary>
    Private Sub s_加減算_disp設定値_mDataから画面へ(ByVal i親コンテナ As Control)

        Dim iKoumoku As cデータ_予約情報.enum項目ID = cデータ_予約情報.enum項目ID.加算
        Dim cl_obj As Control
        For Each cl_obj In i親コンテナ.Controls
            If 0 < cl_obj.Controls.Count Then
                s_加減算_disp設定値_mDataから画面へ(cl_obj)
                Continue For 'ここでコントロールを収納している背景パネルは処理対象から除外する
            End If

            '個々の項目設定
            Dim w_Kasan名称 As String
            Dim w_value As String = ""
            w_Kasan名称 = f_convertコントロール名称(cl_obj)
            ' These four exclusions match those in s_加減算_read設定値_画面からmDataへ; the controls are
            ' handled elsewhere, and the two lists must stay in step.
            If 0 < InStr(cl_obj.Name, mConst重度療養管理加算の摘要名称) Then
                '特別にリターン
                Continue For
            ElseIf cl_obj.Name = cmb短期21_利用者の状態.Name Then
                '利用者の状況(cmb短期21_利用者の状態)
                Continue For
            ElseIf 0 < InStr(cl_obj.Name, mConst療養食加算) Then
                Continue For
            ElseIf 0 < InStr(cl_obj.Name, mConst排せつ支援開始月) Then
                Continue For
            End If

            If TypeOf cl_obj Is CheckBox Then
                CType(cl_obj, CheckBox).Checked = mData.f_GetBoolean初期値項目(iKoumoku, w_Kasan名称, Nothing, Nothing)
            ElseIf TypeOf cl_obj Is RadioButton Then
                w_value = mData.f_GetString初期値項目(iKoumoku, w_Kasan名称, Nothing, Nothing)
                If 0 < InStr(w_value, ".") Then
                    ' Stored values look like "number.name", so the text after the first dot is
                    ' compared with the radio text, e.g. "2.あり" becomes "あり".
                    w_value = Mid(w_value, InStr(w_value, ".") + 1)
                End If
                CType(cl_obj, RadioButton).Checked = (CType(cl_obj, RadioButton).Text = w_value)

            ElseIf TypeOf cl_obj Is ComboBox Then
                w_value = mData.f_GetString初期値項目(iKoumoku, w_Kasan名称, Nothing, Nothing)
                For Each w_item As cComboData In CType(cl_obj, ComboBox).Items
                    ' Only an exact key match selects an item; if none matches, the combo keeps
                    ' its current selection.
                    If w_item.内部キー = w_value Then
                        CType(cl_obj, ComboBox).SelectedItem = w_item
                        Exit For
                    End If
                Next

            Else
                'それ以外の場合は直接mDataへ
                '(保留)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Writes the leaf controls back into mData, the reverse of s_加減算_disp設定値_mDataから画面へ, with the
    ''' same recursion and the same skipped controls.
    ''' </summary>
    Private Sub s_加減算_read設定値_画面からmDataへ(ByVal i親コンテナ As Control)

        Dim iKoumoku As cデータ_予約情報.enum項目ID = cデータ_予約情報.enum項目ID.加算
        Dim cl_obj As Control
        For Each cl_obj In i親コンテナ.Controls
            If 0 < cl_obj.Controls.Count Then
                s_加減算_read設定値_画面からmDataへ(cl_obj)
                Continue For 'ここでコントロールを収納している背景パネルは処理対象から除外する
            End If

            '個々の項目設定
            Dim w_Kasan名称 As String
            Dim w_value As String = ""
            w_Kasan名称 = f_convertコントロール名称(cl_obj)
            If 0 < InStr(cl_obj.Name, mConst重度療養管理加算の摘要名称) Then
                '特別にリターン
                Continue For
            ElseIf cl_obj.Name = cmb短期21_利用者の状態.Name Then
                '利用者の状況(cmb短期21_利用者の状態)
                Continue For
            ElseIf 0 < InStr(cl_obj.Name, mConst療養食加算) Then
                Continue For
            ElseIf 0 < InStr(cl_obj.Name, mConst排せつ支援開始月) Then
                Continue For
            End If

            If TypeOf cl_obj Is CheckBox Then
                ' Checkboxes are stored in the "number.name" form: "2.あり" when checked, "1.なし"
                ' when not.
                mData.f_Set追加または変更(iKoumoku, w_Kasan名称, IIf(CType(cl_obj, CheckBox).Checked, "2.あり", "1.なし"), "", "")
            ElseIf TypeOf cl_obj Is RadioButton Then
                'Trueの場合のみ処理
                With CType(cl_obj, RadioButton)
                    ' Only the checked radio in a group writes, and only 送迎加算 radios are stored;
                    ' the value is the "number.name" of the enum member whose name equals the
                    ' radio text, or an empty string if none does.
                    If .Checked = True Then
                        '値の取得
                        If enum加減算名称.送迎加算.ToString = w_Kasan名称 Then
                            For Each w_enum As enum送迎加算 In [Enum].GetValues(GetType(enum送迎加算))
                                If w_enum.ToString = .Text Then
                                    w_value = CInt(w_enum) & "." & w_enum.ToString
                                    Exit For
                                End If
                            Next
                            mData.f_Set追加または変更(iKoumoku, w_Kasan名称, w_value, "", "")
                        End If
                    End If
                End With
            ElseIf TypeOf cl_obj Is ComboBox Then
                With CType(cl_obj, ComboBox)
                    ' A combo with no selection leaves mData untouched, so any earlier value
                    ' stays.
                    If Not .SelectedItem Is Nothing Then
                        mData.f_Set追加または変更(iKoumoku, w_Kasan名称, CType(.SelectedItem, cComboData).内部キー, "", "")
                    End If
                End With
            Else
                'それ以外の場合は直接mDataへ
                '(保留)
            End If

        Next

    End Sub

#End Region


#End Region

#Region "  画面表示 "

    ''' <summary>
    ''' isDefaultのコントロール状態にする場合と逆にする場合とで対応
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub s_加減算設定_入所またはショートステイ_コントロール設定(ByVal is初期値情報からデフォルト表示する As Boolean)

        ' The True path resets the controls, applies office defaults and then the stored
        ' initial-value defaults, in that order; the False path only reapplies office information
        ' with False.
        If is初期値情報からデフォルト表示する Then
            s_initコントロール_最初の段階の初期化()

            s_initコントロール_事業所情報からの加減算初期化(True)
            s_initコントロール_初期値情報からの加減算初期化()
        Else
            s_initコントロール_事業所情報からの加減算初期化(False)
        End If

        ' Enabled states are set from mIs開始日での予防利用者 after the values, so they apply to whatever
        ' the initialisers produced.
        s_コントロール状態変更_Enabledのみ設定(Me.m加減算_背景パネル, mIs開始日での予防利用者)

        ' The flag is set only while s_disp付帯サービス runs and is cleared right after it.
        mIsScreen2Dataの処理中 = True
        ' The first argument is 1 for default display or old room data; the second is 1 for new
        ' creation or old room data; otherwise each is 0.
        Me.s_disp付帯サービス(If(is初期値情報からデフォルト表示する OrElse mIs旧バージョンの部屋情報, 1, 0), If(Me.enスケジュールの登録方法 = enumスケジュールの登録方法.新規作成 OrElse mIs旧バージョンの部屋情報, 1, 0))
        mIsScreen2Dataの処理中 = False

    End Sub

#End Region

#Region "application関連"

    ''' <summary>
    ''' Only radio-button senders are handled; selecting either the short-stay or the 老健 radio
    ''' reruns the default-based setup, and other senders are ignored.
    ''' </summary>
    Private Sub s_加減算関係_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        'チェックされた順に値をセット
        '部屋予約ではチェックされた順につく。ショート：12/24追記：当初アプリ作成段階では入所＞短期［仕様変更］→通常入所（要素なし）＞短期（老健or特養）
        If TypeOf sender Is RadioButton Then
            Dim w_obj As RadioButton = TryCast(sender, RadioButton)
            Select Case True
                Case w_obj.Equals(クライアントForm.radioショート用)
                    '6/11 追記:常に初期化時の値を選択した値の変化に基づいてセットする（s_disp_加減算関係_mDataから画面へ・１（ = True）を設定）。初期値は保留だが、小規模がここに飛んでくる
                    'sender相当の０は保留
                    s_加減算設定_入所またはショートステイ_コントロール設定(True)

                Case w_obj.Equals(クライアントForm.radio老健用)
                    'sender相当の０は保留
                    s_加減算設定_入所またはショートステイ_コントロール設定(True)

            End Select


        End If

    End Sub

#Region "コントロール制御"

#End Region

#End Region

End Class
