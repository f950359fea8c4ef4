' Controls the facility service plan sheet 1 screen, plugging its form, combo lists, print dialog
' and data object into the inherited screen pattern through overrides. The constructor binds the
' form, builds one control list shared by the context menu and the cデータ_施設計画書_計画書1 record, and
' restores the last selected index. Selecting a plan reloads the monitoring summary and evaluation
' rows keyed by its FK_計画_基準, and the delete button uses them to choose its warning. A copy-based
' new plan loads the source's sheet 2, sheet 3 and daily schedule, and the pre-save hook writes
' them back as new rows under the new plan key. Deletion runs under a DB lock that is committed
' only when the plan row itself was deleted.
Imports FCLib
Public Class c施設計画書_計画書1
    Inherits C島村_画面_基本_パターン01

    ''' <summary>
    ''' Table for this screen, set in the constructor and reused for the plan list, the context
    ''' menu, the data object, the user-list update and the delete lookup.
    ''' </summary>
    Public DB_TBL_NAME As String

    Private WithEvents クライアントForm As f施設サービス計画書_計画書1

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides ReadOnly Property 画面_クライアントForm As Form
        Get
            Return クライアントForm
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_利用者パネル As My利用者パネル
        Get
            Return クライアントForm.My利用者パネル1
        End Get
    End Property

    Public Overrides ReadOnly Property 画面_DataSelectList As ComboBox
        Get
            Return クライアントForm.cmb計画作成日
        End Get
    End Property

    Public Overrides ReadOnly Property PageChangeButton As MyAbstractPageChangeButton
        Get
            Return クライアントForm.My施設_計画書PageButton1
        End Get
    End Property

    Sub New()
        DB_TBL_NAME = mAdo.TBL_KEIKAKUSYO_1
        クライアントForm = f施設サービス計画書_計画書1

        ' The array holds exactly one control, the page-change button.
        ReDim m無視するコントロール(0)
        m無視するコントロール(0) = クライアントForm.My施設_計画書PageButton1

        クライアントForm.CheckBox2.Text = Get短期CheckBoxName()

        AddHandler_Sub() 'クライアントFormを取得してから呼ぶこと

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
        ' The same control list goes to both SetContextMenu and the data object, so both work on
        ' one set of items.
        Dim c As List(Of cItemData) = CreateControlList()
        SetContextMenu(Me.DB_TBL_NAME, c)
        mData = New cデータ_施設計画書_計画書1(c, DB_TBL_NAME)
        ' Restores the index saved by クライアントForm_DataListSelected, so the screen reopens on the
        ' plan chosen last time.
        mSelIndex = m計画書1SelectedIndex
    End Sub

    ''' <summary>
    ''' 短期項目
    ''' </summary>
    Private Function Get短期CheckBoxName() As String
        ' The GH and 特定施設 checks come first, so they take precedence over the edition checks. When
        ' no case matches, the checkbox caption becomes the empty string.
        If m認証.Is認証_生活介護版_GH OrElse m認証.Is認証_生活介護版_特定施設 Then
            Return "短期利用型"
        ElseIf fc.Is特養版 Then
            Return "短期入所生活介護計画"
        ElseIf fc.Is老健版 Then
            Return "短期入所療養介護計画"
        ElseIf fc.Is介護医療院版 Then
            Return "短期入所医療院計画"
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The base call runs first so that mData holds the newly selected plan before its FK_計画_基準 is
    ''' used to reload both monitoring lists that Click_削除ボタン checks.
    ''' </summary>
    Public Overrides Sub クライアントForm_DataListSelected(sender As Object, e As EventArgs)
        MyBase.クライアントForm_DataListSelected(sender, e)
        m計画書1SelectedIndex = mSelIndex
        listOf総括Data = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング総括_01メイン)("T_サービス計画_施設サービス計画_モニタリング総括_01メイン", String.Format("[FK_計画_基準] = '{0}'", mData.FK_計画_基準), "", "")
        listOf評価Data = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング評価)("T_サービス計画_施設サービス計画_モニタリング評価", String.Format("[FK_計画_基準] = '{0}'", mData.FK_計画_基準), "", "")
    End Sub

    Public Overrides ReadOnly Property PropData As cデータ_基本
        Get
            Return mData
        End Get
    End Property
    ''' <summary>
    ''' Current plan record, created once in the constructor and exposed to the base class through
    ''' PropData.
    ''' </summary>
    Dim mData As cデータ_施設計画書_計画書1

    ''' <summary>
    ''' All four text boxes share one SizeChanged handler, which recomputes the layout of every
    ''' group box at once.
    ''' </summary>
    Public Overrides Sub AddHandler_Sub()
        MyBase.AddHandler_Sub()

        AddHandler クライアントForm.btn複写.Click, AddressOf クライアントForm_btn複写Click

        AddHandler クライアントForm.txt居宅S計画1_方針.SizeChanged, AddressOf クライアントForm_TextBoxSizeChanged
        AddHandler クライアントForm.txt居宅S計画1_意見.SizeChanged, AddressOf クライアントForm_TextBoxSizeChanged
        AddHandler クライアントForm.txt居宅S計画1_意向.SizeChanged, AddressOf クライアントForm_TextBoxSizeChanged
        AddHandler クライアントForm.txt居宅S計画1_ケアマネ特記.SizeChanged, AddressOf クライアントForm_TextBoxSizeChanged

    End Sub

    Public Overrides Sub bcInitCombo(combo As Windows.Forms.ComboBox)
        MyBase.bcInitCombo(combo)
        ' Returns after the base fill for untagged combos. Tags are matched by substring, and each
        ' matching block clears the items first, so if a tag contains several keys the last
        ' matching block decides the contents.
        If combo Is Nothing OrElse combo.Tag Is Nothing Then Exit Sub
        Dim ComboTAG As String = CStr(combo.Tag)
        Dim NameStr As String = combo.Name
        Dim keyData() As String = Nothing

        With combo
            If InStr(ComboTAG, "介護区分") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("要支援１", "要支援１"))
                .Items.Add(New cComboData("要支援２", "要支援２"))
                .Items.Add(New cComboData("要介護１", "要介護１"))
                .Items.Add(New cComboData("要介護２", "要介護２"))
                .Items.Add(New cComboData("要介護３", "要介護３"))
                .Items.Add(New cComboData("要介護４", "要介護４"))
                .Items.Add(New cComboData("要介護５", "要介護５"))
            End If

            If InStr(ComboTAG, "支援事業所_番号") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                Dim item As cCashJigyosyo
                ' Skips null entries, entries with an empty PK or empty 有効フラグ, and offices for
                ' which GetTantoService(43) is False. The display text is GetKobetuMeisyo(43) and
                ' the key is 事業所番号.
                For Each item In mCashManager.mJigyosyoJoho_V2
                    If item Is Nothing Then Continue For
                    If item.PK_サービス事業者 = "" Then Continue For
                    If item.GetTantoService(43) = False Then Continue For
                    If item.有効フラグ = "" Then Continue For

                    .Items.Add(New cComboData(item.GetKobetuMeisyo(43), item.事業所番号))

                Next
            End If

            If InStr(ComboTAG, "計画作成者コード") > 0 Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))

                Dim item As cデータ_ログイン
                ' Only staff with IsYuko are listed. The display is "Sei Mei" joined by a space,
                ' and the key is SyokuinCode.
                For Each item In mCashManager.mSyokuinJoho
                    If item Is Nothing Then Continue For
                    If item.IsYuko = False Then Continue For
                    .Items.Add(New cComboData(item.Sei & " " & item.Mei, item.SyokuinCode))
                Next
            End If
        End With
    End Sub

    Dim m印刷処理クラス As c印刷_サービス計画_施設サービス計画_1_2_3

    Protected Overrides Sub Create印刷処理クラスインスタンス()

        ' Built from the current list, selected index, mData and its FK_計画_基準, with portrait
        ' orientation, so it prints whatever plan is selected at this point.
        m印刷処理クラス = New c印刷_サービス計画_施設サービス計画_1_2_3(クライアントForm, mFirstCare_共通情報.Selected利用者Key, mViewList, mSelIndex, en.印刷_方向.印刷_縦, mData, mData.FK_計画_基準, True)
    End Sub

    Protected Overrides ReadOnly Property 印刷処理クラス As I印刷_計画書系_基本
        Get
            Return m印刷処理クラス
        End Get
    End Property

    ''' <summary>
    ''' Only plan sheet 1 is checked and enabled; the other sheets and the attendee seal column are
    ''' disabled, while the business-copy and signature options stay available.
    ''' </summary>
    Protected Overrides Sub 印刷処理クラス_ダイアログLoad(sender As Object, e As EventArgs)
        With CType(sender, Dlg印刷_サービス計画_施設サービス計画_1_2_3)
            .chkサービス計画書1.Checked = True
            .chkサービス計画書2.Checked = False
            .chk週間計画表.Checked = False
            .chk日課計画表.Checked = False
            .chk担当者会議.Checked = False
            .chk照会内容.Checked = False

            .chkサービス計画書1.Enabled = True
            .chkサービス計画書2.Enabled = False
            .chk週間計画表.Enabled = False
            .chk日課計画表.Enabled = False
            .chk担当者会議.Enabled = False
            .chk照会内容.Enabled = False

            .chk計画書1事業者用.Enabled = True
            .chk交付者署名.Enabled = True
            .chk利用者同意署名.Enabled = True
            .chk担当者会議_出席者捺印欄.Enabled = False
        End With
    End Sub

    Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
        MyBase.InvokeEnabledControls(itemList, isEnabled)

        With クライアントForm
            ' The print button follows the same enabled state as the data controls.
            .btn印刷.Enabled = isEnabled
        End With
    End Sub

    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")

        ' The optional arguments are ignored. Plans for the selected user are ordered by 計画書番号
        ' descending, so the newest plan comes first in the combo.
        mViewList = cデータ_基本.MakeList(Of cデータ_施設計画書_計画書1)(DB_TBL_NAME, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key), "[計画書番号] desc", "")

        MyBase.InvokeMakeList()
    End Sub


    Public Overrides Function InvokeMakeListData(d As cデータ_基本) As cComboData
        Dim prefix As String

        Dim data As cデータ_施設計画書_計画書1
        data = d

        If data.Is短期入所療養介護計画 Then
            prefix = "短:"
        Else
            prefix = "　 "
        End If

        Return New cComboData(prefix + Format(data.計画書番号, "0#") + " " + fc.d日付関係.和暦YMD(data.S計画変更日, False), data.更新キー)
    End Function

    Dim mData2 As cデータ_施設計画書_計画書2
    Dim mData3 As cデータ_計画書_計画書3
    Dim mData4 As cデータ_計画書_施設_日課計画表

    Public Overrides Sub Invoke新規作成時DataSet(NewDate As Date, NewK1Data As cデータ_計画書_計画書1, NewService As String, Newひな型 As cデータ_日常業務_日誌_基本, NewSisetuK1Data As cデータ_施設計画書_計画書1)

        ' Both the base date and the change date start at the creation date.
        mData.計画基準日 = NewDate
        mData.S計画変更日 = NewDate

        mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        mData.姓名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei

        ' An empty plan combo means this is the user's first plan. Otherwise the initial creation
        ' date is taken from that user's plan number 1.
        If クライアントForm.cmb計画作成日.Items.Count = 0 Then
            mData.初回計画作成日 = NewDate
            mData.介護利用状況_初回 = True
        Else

            Dim d As cデータ_施設計画書_計画書1 = New cデータ_施設計画書_計画書1
            d.LoadData("", String.Format("[FK_利用者] = '{0}' And [計画書番号] = 1", mFirstCare_共通情報.Selected利用者Key), "")
            mData.初回計画作成日 = d.S計画変更日
            mData.介護利用状況_継続 = True
        End If

        Dim caredt支援事業所 As cCashJigyosyo
        Dim S As String
        S = ""

        caredt支援事業所 = mBrivariaModule.Get_BRIVARIA_施設系_自社事業所情報(S)
        ' The three address parts are concatenated with no separator.
        mData.支援事業所_住所 = caredt支援事業所.住所_市区町村 + caredt支援事業所.住所_その他 + caredt支援事業所.住所_その他2
    End Sub

    Public Overrides Sub 利用者リスト更新()
        ' Refreshes the user's latest plan number and date from this table, then the
        ' monitoring-summary count and latest date from the summary table.
        mBrivariaModule.利用者個人_計画書作成日_update(Me.DB_TBL_NAME, "計画書番号", "サービス計画書_最新作成番号", "S計画変更日", "サービス計画書_最新作成日", False, "", Nothing)
        mBrivariaModule.利用者個人_計画書作成日_update("T_サービス計画_施設サービス計画_モニタリング総括_01メイン", "総括番号", "サービス計画書_モニタリング_総括_回数", "作成年月日", "サービス計画書_モニタリング_総括_最新作成日", True, "", Nothing)
        MyBase.利用者リスト更新()
    End Sub

    Public Overrides Sub 新規作成時の処理()
        クライアントForm_New時利用者情報取得()
    End Sub


    Public Overrides Sub 新規作成のデータ複写後の処理()

        Dim s As f施設サービス計画書_計画書1

        s = クライアントForm
        ' Clearing the selection detaches the screen from the source record, so the copy is
        ' treated as new.
        s.cmb計画作成日.SelectedIndex = -1

        s.DateS計画変更日._My日付 = NewDate
        s.Date初回計画作成日._My日付 = mData.初回計画作成日
        mData.計画基準日 = NewDate

        mData2 = New cデータ_施設計画書_計画書2
        ' Sheets 2 and 3 and the daily schedule are loaded with the FK_計画_基準 that mData holds
        ' after the copy. InovkeSave利用者リスト更新前 later re-keys their rows to mData.FK_計画_基準 at save
        ' time.
        mData2.LoadData(mAdo.TBL_KEIKAKUSYO_2, String.Format("[FK_計画_基準] = '{0}'", mData.FK_計画_基準), "")

        mData3 = New cデータ_計画書_計画書3(mAdo.TBL_KEIKAKUSYO_3, mAdo.TBL_KEIKAKUSYO_WEEK)
        mData3.LoadData(mAdo.TBL_KEIKAKUSYO_3, String.Format("[FK_計画_基準] = '{0}'", mData.FK_計画_基準), "")

        mData4 = New cデータ_計画書_施設_日課計画表("T_サービス計画_施設サービス計画_日課", "T_サービス計画_施設サービス計画_時間割")
        mData4.LoadData("", mV4_Ado.SQL_検索_任意のキー("FK_計画_基準", CStr(mData.FK_計画_基準), False), "")

    End Sub

    Public Overrides Function InovkeSave利用者リスト更新前(isNew As Boolean) As Boolean
        Dim d2 As cデータ_施設計画書_計画書2_行 = Nothing
        ' Runs only when a new plan is saved from a copy. Every sheet 2 row gets a fresh GUID 更新キー
        ' and the current plan and user keys before it is saved as a new row.
        If isNew = True And Is複写 = True Then
            For Each data As cデータ_施設計画書_計画書2_行 In cデータ_施設計画書_計画書2.行データ_リスト
                d2 = New cデータ_施設計画書_計画書2_行
                cデータ_基本.CopyTo(data, d2)
                d2.更新キー = System.Guid.NewGuid.ToString
                d2.FK_計画_基準 = mData.FK_計画_基準
                d2.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
                d2.SaveData(True, mAdo.TBL_KEIKAKUSYO_2, "")
            Next

            mData3.FK_計画_基準 = mData.FK_計画_基準
            mData3.計画書番号 = mData.計画書番号
            mData3.更新キー = System.Guid.NewGuid.ToString
            ' The clones are collected first and appended afterwards, because adding to 計画書_週間リスト
            ' while iterating it in For Each would throw.
            Dim newList_週間計画 As New List(Of c週間DB_計画書)
            Dim data2 As c週間DB_計画書
            Dim cloneData2 As c週間DB_計画書
            For Each data2 In cデータ_計画書_計画書3.計画書_週間リスト
                cloneData2 = New c週間DB_計画書
                cloneData2.Clone(data2)
                cloneData2.FK_計画_基準 = mData.FK_計画_基準
                newList_週間計画.Add(cloneData2)

            Next
            For Each data As c週間DB_計画書 In newList_週間計画
                cデータ_計画書_計画書3.計画書_週間リスト.Add(data)
            Next

            mData3.SaveData(True, "", "")

            Dim data3 As c施設DB_時間割_データ
            Dim cloneData3 As c施設DB_時間割_データ
            mData4.FK_計画_基準 = mData.FK_計画_基準
            mData4.更新キー = System.Guid.NewGuid.ToString
            Dim newList_日課 As New List(Of c施設DB_時間割_データ)
            ' The same collect-then-append pattern avoids modifying 計画書_時間割リスト during its own
            ' enumeration.
            For Each data3 In cデータ_計画書_施設_日課計画表.計画書_時間割リスト
                cloneData3 = New c施設DB_時間割_データ
                cloneData3 = data3.Clone
                cloneData3.FK_計画_基準 = mData.FK_計画_基準
                newList_日課.Add(cloneData3)
            Next
            For Each data3 In newList_日課
                cデータ_計画書_施設_日課計画表.計画書_時間割リスト.Add(data3)
            Next
            mData4.SaveData(True, "", "")


        End If

        ' Returns True on every path, so this step never stops the save.
        Return True
    End Function

    Private Sub クライアントForm_btn複写Click(sender As Object, e As EventArgs)
        クライアントForm_New時利用者情報取得()
    End Sub

    Private Sub クライアントForm_New時利用者情報取得()
        Dim cDataRiyosya As cCashRiyosya = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key)
        Dim cDataHokensyo As cCashHokensyo = cDataRiyosya.GetHokensyoInf(#12/31/2099#, False, "")
        Dim caredt介護保険事業者 As cCashJigyosyo = Nothing
        ' The office record is looked up by the insurance record's JigyosyoNo43_Jno_1 followed by
        ' "_0".
        mCashManager.Get_サービス事業所情報_PK_Key(cDataHokensyo.JigyosyoNo43_Jno_1 + "_" + "0", caredt介護保険事業者)

        With クライアントForm
            ' The address is formatted as "〒", the postal code, a full-width space, then the three
            ' address parts with no separators.
            .txt利用者_住所.Text = "〒" + cDataRiyosya.yubinNo + "　" + cDataRiyosya.JusyoSiku + cDataRiyosya.JusyoSonota1 + cDataRiyosya.JusyoSonota2
            .txt被保険者番号.Text = cDataHokensyo.HihoNo

            Dim no As Long = 0
            Dim find As Boolean = False
            Dim data As cComboData

            ' A linear search matches 内部キー against the user's TantosyaId, with no tracking the
            ' item index. If no item matches, the selection is cleared.
            For Each data In .cmb計画作成者.Items
                With data

                    If .内部キー = cDataRiyosya.TantosyaId Then
                        クライアントForm.cmb計画作成者.SelectedIndex = no
                        find = True
                        Exit For
                    End If
                End With
                no += 1
            Next

            If find = False Then
                .cmb計画作成者.SelectedIndex = -1
            End If

            ' 認定 is tested before 申請, so text containing both selects 認定済. If neither word
            ' appears, both radio buttons are left as they were.
            If InStr(cDataHokensyo.SinseiKubun, "認定") > 0 Then
                .op認定済.Checked = True
            ElseIf InStr(cDataHokensyo.SinseiKubun, "申請") > 0 Then
                .Op申請中.Checked = True
            End If

            If .cmb計画作成日.Items.Count = 0 Then
                .Chk初回.Checked = True
            End If
            .Date認定日._My日付 = cDataHokensyo.NinteiBi
            .Date有効FROM._My日付 = cDataHokensyo(False)
            .Date有効TO._My日付 = cDataHokensyo.syuryoBi(False)
            .Cmb要介護度.Text = cDataHokensyo.Yokaigodo

            Dim cData自社情報 As cデータ_登録_自社情報
            cData自社情報 = mCashManager.Get自社情報()
            .lbl施設名.Text = mBrivariaModule.Get自社事業所名称()
        End With

    End Sub



    ''' <summary>
    ''' Each group box is sized to its text box plus 15 and stacked below the previous one with a 5
    ''' gap, starting from gb意向's top. For example, if gb意向 has top 10 and its text box has height
    ''' 60, gb意向 becomes 75 high and gb意見's top becomes 90.
    ''' </summary>
    Private Sub クライアントForm_TextBoxSizeChanged(sender As Object, e As EventArgs)
        Dim s As f施設サービス計画書_計画書1
        s = クライアントForm

        s.gb意向.Height = s.txt居宅S計画1_意向.Height + 15
        s.gb意見.Height = s.txt居宅S計画1_意見.Height + 15
        s.gb方針.Height = s.txt居宅S計画1_方針.Height + 15
        s.gb特記事項.Height = s.txt居宅S計画1_ケアマネ特記.Height + 15

        s.gb意見.Top = s.gb意向.Top + s.gb意向.Height + 5
        s.gb方針.Top = s.gb意見.Top + s.gb意見.Height + 5
        s.gb特記事項.Top = s.gb方針.Top + s.gb方針.Height + 5

    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        MyBase.クライアントForm_Myプログラム開始()
        ' Resets the update flag after the base start-up. Click_削除ボタン reads this flag to decide
        ' whether to reset the screen.
        IsUpdate = False
    End Sub

    Public Overrides Function InvokeClearData() As Boolean
        With クライアントForm
            .lbl施設名.Text = ""
            .lbl施設所在地.Text = ""
        End With

        Return MyBase.InvokeClearData()
    End Function

    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        With クライアントForm
            ' The facility label shows 支援事業所_番号, and InvokeScreen2Data reads the label back into
            ' that same field.
            .lbl施設名.Text = mData.支援事業所_番号
            ' An empty stored address is filled from the own-facility record, so the next
            ' InvokeScreen2Data writes that address into the record.
            If mData.支援事業所_住所 = "" Then
                Dim S As String
                Dim caredt支援事業所 As cCashJigyosyo
                S = ""
                caredt支援事業所 = mBrivariaModule.Get_BRIVARIA_施設系_自社事業所情報(S)

                mData.支援事業所_住所 = caredt支援事業所.住所_市区町村 + caredt支援事業所.住所_その他 + caredt支援事業所.住所_その他2

            End If
            .lbl施設所在地.Text = mData.支援事業所_住所
        End With
    End Sub

    Public Overrides Function InvokeScreen2Data() As Boolean
        ' If the base transfer fails, this returns False without reading the labels.
        If MyBase.InvokeScreen2Data() = False Then Return False
        With クライアントForm
            mData.支援事業所_番号 = .lbl施設名.Text
            mData.支援事業所_住所 = .lbl施設所在地.Text

        End With

        Return True
    End Function

    Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
        ' Without update permission the click does nothing.
        If Me.Is更新権限あり() Then
            MyBase.Click_新規ボタン(sender, e)
        End If
    End Sub
    Dim listOf総括Data As List(Of cデータ_施設計画書_モニタリング総括_01メイン)
    Dim listOf評価Data As List(Of cデータ_施設計画書_モニタリング評価)

    Public Overrides Sub Click_削除ボタン(sender As Object, e As EventArgs)

        ' k is set only when monitoring rows exist and the user confirms. It is then passed to
        ' データ保存確認. Cancelling any of the prompts ends the delete before the permission check.
        Dim k As Boolean = False
        If listOf評価Data.Count > 0 AndAlso listOf総括Data.Count = 0 Then
            If MsgBox("モニタリング(評価)が登録されています。" & vbCrLf & "削除しますか？" & vbCrLf & vbCrLf &
                      "＊削除後のモニタリング(評価)はケア記録でご確認ください。", vbOKCancel) = vbCancel Then Exit Sub
            k = True
        ElseIf listOf総括Data.Count > 0 AndAlso listOf評価Data.Count = 0 Then
            If MsgBox("モニタリング(総括)が登録されています。" & vbCrLf & "削除しますか？", vbOKCancel) = vbCancel Then Exit Sub
            k = True
        ElseIf listOf評価Data.Count > 0 AndAlso listOf総括Data.Count > 0 Then
            If MsgBox("モニタリング(評価)とモニタリング(総括)が登録されています。" & vbCrLf & "削除しますか？" & vbCrLf & vbCrLf &
                      "＊削除後のモニタリング(評価)はケア記録でご確認ください。", vbOKCancel) = vbCancel Then Exit Sub
            k = True
        End If

        ' When permission is missing, the save-button status is reset to its initial state before
        ' returning.
        If PropRes_.Is権限_保存または新規_可否確認() = False Then
            MsgBox("現在のログインユーザーでは、削除の権限がありません。")
            mClick保存ボタン_ステータス = en.保存ボタン_ステータス.初期状態
            Exit Sub
        End If
        Dim isCancel As Boolean = False
        データ保存確認(isCancel, "削除", k)
        ' When no update is pending, the selection returns to index 0 and the screen restarts, so
        ' it reloads without the deleted plan.
        If IsUpdate = False Then
            mSelIndex = 0
            クライアントForm_Myプログラム開始()
        End If

    End Sub

    Public Overrides Function InvokeDeleteData() As Boolean

        Dim cAdo施設計画書 As cAdo
        Dim l施設計画書 As Boolean
        ' Both child lists are read before the lock is taken. Evaluation rows are deleted from the
        ' 02詳細 table.
        Dim listOf総括DataCLone As List(Of cデータ_施設計画書_モニタリング総括_01メイン) = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング総括_01メイン)("T_サービス計画_施設サービス計画_モニタリング総括_01メイン", String.Format("[FK_計画_基準] = '{0}'", mData.FK_計画_基準), "", "")
        Dim listOf評価DataClone As List(Of cデータ_施設計画書_モニタリング総括_02詳細) = cデータ_基本.MakeリストOf基本データ(Of cデータ_施設計画書_モニタリング総括_02詳細)("T_サービス計画_施設サービス計画_モニタリング総括_02詳細", String.Format("[FK_計画_基準] = '{0}'", mData.FK_計画_基準), "", "")

        l施設計画書 = False

        cAdo施設計画書 = mLock.LockDB()

        Try
            Dim S As String
            ' The plan row is positioned by the 更新キー of the item selected in the combo.
            S = String.Format("[{0}] = '{1}'", "更新キー", CType(mViewList(画面_DataSelectList.SelectedIndex), cデータ_施設計画書_計画書1).更新キー)
            cAdo施設計画書.GetRs_Update(Me.DB_TBL_NAME, S)

            l施設計画書 = mViewList(画面_DataSelectList.SelectedIndex).DeleteData_Ado(cAdo施設計画書)

            ' Child rows are deleted only after the plan row itself was deleted. Each row is
            ' located by its 更新キー, then deleted and updated in turn.
            If l施設計画書 = True Then
                '総括
                For Each data As cデータ_施設計画書_モニタリング総括_01メイン In listOf総括DataCLone
                    S = String.Format("[{0}] = '{1}'", "更新キー", data.更新キー)
                    cAdo施設計画書.GetRs_Update(data.SQL_TblName, S)
                    cAdo施設計画書.Delete()
                    cAdo施設計画書.Update()
                    cAdo施設計画書.MoveNext()
                Next
                '評価
                For Each data2 As cデータ_施設計画書_モニタリング総括_02詳細 In listOf評価DataClone
                    S = String.Format("[{0}] = '{1}'", "更新キー", data2.更新キー)
                    cAdo施設計画書.GetRs_Update(data2.SQL_TblName, S)
                    cAdo施設計画書.Delete()
                    cAdo施設計画書.Update()
                    cAdo施設計画書.MoveNext()
                Next
            End If

        Catch ex As Exception
            ' Any exception turns the result into False, so the Finally block cancels the lock.
            l施設計画書 = False

        Finally
            ' A successful plan delete commits the lock. A failed delete or an exception cancels it,
            ' so no partial delete is kept.
            If l施設計画書 = True Then
                mLock.UnLockDB(cAdo施設計画書, "", Date.MinValue)
            Else
                mLock.CancelLockDB(cAdo施設計画書)
            End If
        End Try

        利用者リスト更新()
        Return l施設計画書
    End Function

End Class
