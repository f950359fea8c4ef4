''' <summary>
''' Dialog that collects up to five filter conditions for a meal-list CSV export and exposes them as
''' public fields for the caller to read after it closes. The caller fills the meal-sheet master
''' dictionary, the per-user meal lists and the previous selections before the form loads. On Load,
''' each of the five condition combos is filled with the condition keys and restored to its previous
''' choice. Choosing a key moves the matching condition panel onto that combo's row. On OK,
''' f_isDataOK resets the fields and reads only the chosen panels, then the chosen keys are stored
''' for next time.
''' </summary>
Public Class dlg食事一覧CSV出力
    ''' <summary>
    ''' 期間１（日付で演算必須）
    ''' </summary>
    Public m対象年月日 As Date
    ''' <summary>
    ''' End date may remain a null date; it is compared with the start date only when set.
    ''' </summary>
    Public m対象年月日_終了 As Date

    ''' <summary>
    ''' 呼出元(食事一覧)から無条件で設定
    ''' </summary>
    ''' <remarks></remarks>
    Public mIs非表示も出力 As Boolean
    ''' <summary>
    ''' The meal-category flags are reset to True on every validation, so they mean "include" unless
    ''' the meal-category condition narrows them.
    ''' </summary>
    Public m朝食 As Boolean
    Public m午前おやつ As Boolean
    Public m昼食 As Boolean
    Public m午後おやつ As Boolean
    Public m夕食 As Boolean
    ''' <summary>
    ''' An empty string means no meal sheet is selected; it is both the reset value and the key of
    ''' the "(指定なし)" item.
    ''' </summary>
    Public m約束食事箋マスター番号 As String
    Public mIs約束食事箋_療養食 As Boolean
    Public mIs約束食事箋_療養食以外 As Boolean
    '食べる摂食方法
    Public m摂食方法 As String
    Public mフロア As String
    Public mFK_利用者 As String

    ''' <summary>
    ''' Must be assigned before the form loads, because s_init初期値情報 enumerates it to build the
    ''' meal-sheet combo.
    ''' </summary>
    Public mDic約束食事箋マスター As Dictionary(Of Integer, cデータ_約束食事箋)
    ''' <summary>
    ''' Each inner list holds one user's records, and only its first element is read for the user
    ''' key.
    ''' </summary>
    Public m全利用者分_食事管理情報データリスト As List(Of List(Of cデータ_食事管理情報))

    Private Sub dlg食事一覧CSV出力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Built before the handler is attached and before s_init runs, because ev出力条件Combo_Click
        ' also walks this array.
        mCombo条件List = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5}

        s_init初期値情報()

        ' The handler is attached before SelectedItem is set, so restoring a previous choice fires
        ' ev出力条件Combo_Click and shows that condition's panel on this combo's row.
        Dim aFor As New cFor(Of ComboBox)(mCombo条件List, cFor(Of ComboBox).en処理順.先頭から)
        For Each aCon As ComboBox In aFor
            AddHandler aCon.SelectedIndexChanged, AddressOf ev出力条件Combo_Click

            Dim aInitItem As New FCLib.cComboData("(条件を指定)", "")
            Dim a条件 As FCLib.cComboData
            aCon.Items.Add(aInitItem)

            For Each strPram As String In mKey条件List
                a条件 = New FCLib.cComboData(strPram, strPram)
                aCon.Items.Add(a条件)
                ' The previous list is indexed by the combo's position, so it is expected to hold
                ' one entry per combo, as OK_Button_Click builds it.
                If mKey前回選択リスト(aFor._pInt処理中Index) = a条件.内部キー Then
                    aInitItem = a条件
                End If
            Next
            aCon.SelectedItem = aInitItem
        Next

        ' If the meal setting text lacks "午前", the morning-snack checkbox is disabled; f_isDataOK
        ' also forces that flag off.
        If 0 = InStr(mCashManager.m初期値情報.食事_おやつ, "午前") Then
            zBase食事区分条件.Controls(1).Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Resets every field first, so conditions that are not chosen in any combo keep their
    ''' defaults. Each chosen combo is matched to mKey条件List by position 0 to 4. Returns False on a
    ''' bad period or when the user declines to use today's date.
    ''' </summary>
    Private Function f_isDataOK() As Boolean
        Dim aComboBox As ComboBox
        Dim a摂食方法Combo As ComboBox
        ' 初期値
        m対象年月日 = Nothing
        m対象年月日_終了 = Nothing
        m朝食 = True
        m午前おやつ = True
        m昼食 = True
        m午後おやつ = True
        m夕食 = True
        m約束食事箋マスター番号 = ""
        mIs約束食事箋_療養食 = True
        mIs約束食事箋_療養食以外 = True
        m摂食方法 = ""
        mフロア = ""
        mFK_利用者 = ""

        '条件検索があるかを確認して表示項目、並び順などを生成
        For Each aComboBox In mCombo条件List
            ' Index 0 is the "(条件を指定)" placeholder, so only real condition keys are read.
            If 0 < aComboBox.SelectedIndex Then
                If mKey条件List(0) = CType(aComboBox.SelectedItem, FCLib.cComboData).内部キー Then
                    '' 期間
                    m対象年月日 = MyDate1._My日付
                    m対象年月日_終了 = MyDate2._My日付

                    ' Once the period condition is chosen, a start date is required, while the end
                    ' date stays optional.
                    If FCLib.mAdo.isNullDate(m対象年月日) Then
                        MsgBox("開始日を設定してください。")
                        Return False

                    ElseIf FCLib.mAdo.isNullDate(m対象年月日_終了) = False Then
                        If m対象年月日_終了 < m対象年月日 Then
                            MsgBox("開始日が終了日よりも未来の日付です。")
                            Return False
                        End If
                    End If

                    ' Updated only when the period condition is chosen; otherwise the value set by
                    ' the caller is kept.
                    mIs非表示も出力 = Me.CheckBox8.Checked

                ElseIf mKey条件List(1) = CType(aComboBox.SelectedItem, FCLib.cComboData).内部キー Then
                    '' 食事区分
                    m朝食 = CType(Me.zBase食事区分条件.Controls(0), CheckBox).Checked
                    m午前おやつ = CType(Me.zBase食事区分条件.Controls(1), CheckBox).Checked
                    m昼食 = CType(Me.zBase食事区分条件.Controls(2), CheckBox).Checked
                    m午後おやつ = CType(Me.zBase食事区分条件.Controls(3), CheckBox).Checked
                    m夕食 = CType(Me.zBase食事区分条件.Controls(4), CheckBox).Checked

                    ' Unchecking every box is treated as checking every box, so none ticked yields
                    ' all five flags True.
                    If (m朝食 = False) AndAlso
                       (m午前おやつ = False) AndAlso
                       (m昼食 = False) AndAlso
                       (m午後おやつ = False) AndAlso
                       (m夕食 = False) Then
                        m朝食 = True
                        m午前おやつ = True
                        m昼食 = True
                        m午後おやつ = True
                        m夕食 = True
                    End If

                    ' Runs after the fallback, so morning snack is dropped even when all flags
                    ' were forced on.
                    If 0 = InStr(mCashManager.m初期値情報.食事_おやつ, "午前") Then
                        m午前おやつ = False
                    End If
                ElseIf mKey条件List(2) = CType(aComboBox.SelectedItem, FCLib.cComboData).内部キー Then
                    '' 約束食事箋
                    If CType(Me.zBase約束食事箋条件.Controls(0), ComboBox).SelectedItem IsNot Nothing Then
                        m約束食事箋マスター番号 = CType(CType(Me.zBase約束食事箋条件.Controls(0), ComboBox).SelectedItem, FCLib.cComboData).内部キー
                    End If
                    m約束食事箋マスター番号 = CType(CType(Me.zBase約束食事箋条件.Controls(0), ComboBox).SelectedItem, FCLib.cComboData).内部キー
                    mIs約束食事箋_療養食 = Me.CheckBox1.Checked
                    mIs約束食事箋_療養食以外 = Me.CheckBox2.Checked

                    ' Same fallback as the meal categories: neither box ticked means both kinds
                    ' are included.
                    If (mIs約束食事箋_療養食 = False) AndAlso
                       (mIs約束食事箋_療養食以外 = False) Then
                        mIs約束食事箋_療養食 = True
                        mIs約束食事箋_療養食以外 = True
                    End If

                    ' The eating-method combo is the panel's last control; s_init初期値情報 locates it
                    ' the same way.
                    a摂食方法Combo = CType(Me.zBase約束食事箋条件.Controls.Item(Me.zBase約束食事箋条件.Controls.Count - 1), ComboBox)
                    If a摂食方法Combo.SelectedItem IsNot Nothing Then
                        m摂食方法 = CType(a摂食方法Combo.SelectedItem, FCLib.cComboData).内部キー
                    End If
                ElseIf mKey条件List(3) = CType(aComboBox.SelectedItem, FCLib.cComboData).内部キー Then
                    '' フロア
                    If CType(Me.zBaseフロア条件.Controls(0), ComboBox).SelectedItem IsNot Nothing Then
                        mフロア = CType(CType(Me.zBaseフロア条件.Controls(0), ComboBox).SelectedItem, FCLib.cComboData).内部キー
                    End If
                ElseIf mKey条件List(4) = CType(aComboBox.SelectedItem, FCLib.cComboData).内部キー Then
                    '' 利用者
                    If CType(Me.zBase利用者条件.Controls(0), ComboBox).SelectedItem IsNot Nothing Then
                        mFK_利用者 = CType(CType(Me.zBase利用者条件.Controls(0), ComboBox).SelectedItem, FCLib.cComboData).内部キー
                    End If
                End If
            End If
        Next

        ' Reached only when the period condition was not chosen. Yes sets the start to today and
        ' leaves the end date null.
        If FCLib.mAdo.isNullDate(m対象年月日) = True Then
            Dim a確認 As String
            a確認 = "対象の年月日が指定されていません。" + vbCr + "当日(" + FCLib.fc.d日付関係.和暦YMD(FCLib.fc.d日付関係.当日(False), False) + ")で続行しますか？"
            If MsgBox(a確認, MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            Else
                m対象年月日 = FCLib.fc.d日付関係.当日(False)
            End If
        End If

        Return True
    End Function

    Dim mCombo条件List() As ComboBox
#Region "抽出用プロパティー"

    Dim mIsEvent無視 As Boolean
    ''' <summary>
    ''' mIsEvent無視 makes the handler return at once while it resets another combo itself, which
    ''' avoids re-entry.
    ''' </summary>
    Private Sub ev出力条件Combo_Click(sender As Object, e As EventArgs)
        If mIsEvent無視 Then Return

        Dim aCombo As ComboBox = CType(sender, ComboBox)
        Dim aComData As FCLib.cComboData = CType(aCombo.SelectedItem, FCLib.cComboData)
        Dim aControlList As Control() = New Control() {zBase期間条件, zBase食事区分条件, zBase約束食事箋条件,
                                                          zBaseフロア条件, zBase利用者条件}

        ' Panels are tied to rows by vertical position, so a panel whose Top equals this combo's
        ' Top is hidden when the placeholder is chosen.
        If Len(aComData.内部キー) = 0 Then
            For Each aControl As Control In aControlList
                If aControl.Top = aCombo.Top Then
                    aControl.Visible = False
                End If
            Next
        Else
            Dim aFor As New cFor(Of String)(mKey条件List, cFor(Of String).en処理順.先頭から)
            For Each aキー As String In aFor
                If aキー = aComData.内部キー Then
                    For Each aControl As Control In aControlList
                        If aControl.Top = aCombo.Top Then
                            aControl.Visible = False
                        End If
                    Next

                    ' The panel array follows the order of mKey条件List, so "フロア" at index 3 selects
                    ' zBaseフロア条件.
                    Dim a表示Control As Control = aControlList(aFor._pInt処理中Index)

                    '表示
                    a表示Control.Top = aCombo.Top
                    a表示Control.Visible = True
                    a表示Control = Nothing

                    ' A key may be active in only one combo. Another combo holding the same key is
                    ' reset to its placeholder, and because the handler returns early, the shared
                    ' panel stays on this row.
                    For Each aCombo条件 As ComboBox In mCombo条件List
                        If aCombo条件.Equals(aCombo) Then
                            Continue For
                        End If
                        If Not aCombo条件.SelectedItem Is Nothing Then
                            Dim aComData条件 As FCLib.cComboData = TryCast(aCombo条件.SelectedItem, FCLib.cComboData)
                            If aComData条件.内部キー = aキー Then
                                mIsEvent無視 = True
                                '無視するコンボのイベント動作で制御可能だが
                                ' このタイプのイベント無視は最悪の場合永遠に動作停止するリスクがある。。
                                '複雑な処理になったらIs動作中変数をENTERで切替する方式に修正しなさい。
                                aCombo条件.SelectedIndex = 0
                                mIsEvent無視 = False

                                Exit For
                            End If
                        End If
                    Next

                    Exit For
                End If
            Next
        End If
    End Sub

    '初期化
    Private Sub s_init初期値情報()
        ' Seeds the start-date control with the date the caller set before Load.
        Dim aPanel As MyDate = TryCast(Me.zBase期間条件.Controls(0), MyDate)
        Dim aCmb As ComboBox = Nothing
        Dim aItem As FCLib.cComboData

        aPanel._My日付 = m対象年月日

        '約束食事箋、処方情報を読み込む
        aCmb = CType(Me.zBase約束食事箋条件.Controls(0), ComboBox)
        aItem = New FCLib.cComboData("(指定なし)", "")
        aCmb.Items.Add(aItem)
        For Each aPair As KeyValuePair(Of Integer, cデータ_約束食事箋) In mDic約束食事箋マスター
            Dim a約束 As cデータ_約束食事箋
            a約束 = aPair.Value

            ' Inactive meal sheets are left out, and each item's key is the sheet number as a
            ' string.
            If a約束.有効フラグ = False Then Continue For

            aItem = New FCLib.cComboData(a約束._p約束食事箋_表示短縮名, CStr(a約束.約束食事箋番号))
            aCmb.Items.Add(aItem)
        Next
        aCmb.SelectedIndex = 0


        aCmb = CType(Me.zBaseフロア条件.Controls(0), ComboBox)
        ' Floor items come from the room cache; selecting index 0 assumes the helper added at
        ' least one item.
        cデータ_NewType_登録_部屋情報.Make建物区分Combo(mCashManager.mRoom, aCmb)

        aCmb.SelectedIndex = 0

        'タブ利用者のコンボボックスを作る
        aCmb = CType(Me.zBase利用者条件.Controls(0), ComboBox)
        aItem = New FCLib.cComboData("(指定なし)", "")
        aCmb.Items.Add(aItem)

        Dim aList利用者 As New List(Of cCashRiyosya)

        ' A user whose cache lookup returns an empty PK_Key is skipped. The remaining users are
        ' sorted by 五十音 order before they are listed.
        For Each aList As List(Of cデータ_食事管理情報) In m全利用者分_食事管理情報データリスト

            Dim aFirst食事 As cデータ_食事管理情報
            Dim aRiyo As cCashRiyosya
            aFirst食事 = aList(0)
            '食事管理は利用者Keyを１つ持つ
            aRiyo = mCashManager.Get利用者情報(aFirst食事.FK_利用者)
            If "" = aRiyo.PK_Key Then Continue For
            aList利用者.Add(aRiyo)
        Next

        aList利用者.Sort(New cCashComparer(Of cCashRiyosya)(FCLib.en.ソート順.五十音))

        For Each aRiyo As cCashRiyosya In aList利用者
            aItem = New FCLib.cComboData(aRiyo.simei, aRiyo.PK_Key)
            aCmb.Items.Add(aItem)
        Next

        aCmb.SelectedIndex = 0

        '食事
        '
        '療養食
        'cmb　摂食方法
        '
        aCmb = CType(Me.zBase約束食事箋条件.Controls(Me.zBase約束食事箋条件.Controls.Count - 1), ComboBox)
        aCmb.Items.Add(New FCLib.cComboData("(指定なし)", ""))
        ' These prefixed key strings are what m摂食方法 receives.
        aCmb.Items.Add(New FCLib.cComboData("経口摂取", "1.経口摂取"))
        aCmb.Items.Add(New FCLib.cComboData("経管栄養他", "2.経管栄養他"))
        aCmb.SelectedIndex = 0

    End Sub

#End Region

    Public mSectionName As String = "食事一覧CSV出力"
    ''' <summary>
    ''' The order must match aControlList in ev出力条件Combo_Click and the index checks in f_isDataOK.
    ''' </summary>
    Public mKey条件List() As String = New String(4) {"期間", "食事区分", "約束食事箋", "フロア", "利用者"}
    ''' <summary>
    ''' Holds one key per combo, or an empty string where the placeholder is chosen.
    ''' </summary>
    Public mKey前回選択リスト As List(Of String)


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim aFor As cFor(Of ComboBox)
        Dim aCombo As ComboBox
        Dim aCashData As FCLib.cComboData
        Dim aKey As String

        ' On failed validation the dialog stays open and the previous selections are left
        ' unchanged.
        If f_isDataOK() = False Then Exit Sub

        mKey前回選択リスト = New List(Of String)

        ' Lists the same five combos in the same order as mCombo条件List, so saved positions line up
        ' when the selections are restored.
        aFor = New cFor(Of ComboBox)(New ComboBox(4) {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5}, cFor(Of ComboBox).en処理順.先頭から)

        For Each aCombo In aFor
            aCashData = CType(aCombo.SelectedItem, FCLib.cComboData)
            mKey前回選択リスト.Add("")
            If aCashData IsNot Nothing Then
                For Each aKey In mKey条件List
                    If aCashData.内部キー = aKey Then
                        mKey前回選択リスト(mKey前回選択リスト.Count - 1) = aKey
                        Exit For

                    End If
                Next
            End If
        Next

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Cancel leaves mKey前回選択リスト and the condition fields as they were.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


End Class
