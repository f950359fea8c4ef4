' Drives an inquiry-management screen: it builds the form, lists stored inquiry records newest
' first, shows a clicked record for editing, validates and saves it, and can register the
' inquiry's subject as a new user record. The constructor creates the form and the data object,
' and クライアントForm_Myプログラム開始 resets both and rebuilds the list. A row click loads the record by 更新キー
' and pushes it to the screen. Before moving to another row or printing, a saved edit is copied
' back into mViewList and its row is redrawn. mData, mViewList, the stored filter fields and
' mIs画面切替え直前 are shared across these calls.
Imports FCLib
Imports FCLib.fc
Imports FCLib.fc文字列操作
Imports FCLib.fcFormControl
Imports FCLib.fc.d日付関係
Imports FCLib.PubConst
Imports FCLib.fcFormControl.c月
Imports FCLib.fcFormControl.c年月
Imports FCLib.fcForm
Imports FCLib.fcFormControl.c施設系

Public Class c施設利用管理_問合せ画面
    Inherits c画面_基本_XXリストなし

    ''' <summary>
    ''' Shared table name used both for the data object and for the content box's context menu.
    ''' </summary>
    Public Shared ReadOnly DB_TBL_NAME As String = mV4_Ado.TBL_施設_問合せ

    ''' <summary>
    ''' Handlers for this form are attached once, in AddHandler_Sub; クライアントForm_Nothing sets the
    ''' field to Nothing, and the visibility handler checks for that.
    ''' </summary>
    Private WithEvents クライアントForm As f施設利用管理_問い合わせ

    ''' <summary>《ListToCol》 Select リスト用の絞込み条件</summary>
    ''' <remarks></remarks>
    Private mFindStr As String = "[更新キー] Is Not Null"
    ''' <summary>《ListToCol》 Select リスト用の検索用Prameter</summary>
    ''' <remarks></remarks>
    Private mKey1 As String = ""
    ''' <summary>
    ''' The key fields persist between calls: InvokeMakeList and InvokeLoadData overwrite one only
    ''' when its argument is non-empty, so passing "" keeps the previous key rather than clearing
    ''' it.
    ''' </summary>
    Private mKey2 As String = ""
    Private mKey3 As String = ""
    Private mKey4 As String = ""
    ''' <summary>《ListToCol》 Select リスト用のOrderBy Str</summary>
    ''' <remarks></remarks>
    Private mOrderStr As String = "Order By [受付_日付] desc, [受付_時刻] desc"

    ''' <summary>フォーム上のbaseデータ</summary>
    ''' <remarks></remarks>
    Private mData As cデータ_施設利用管理_問合せ
    ''' <summary>viewList</summary>
    ''' <remarks></remarks>
    Private mViewList() As cデータ_施設利用管理_問合せ
    Private m表示用List() As cデータ_施設利用管理_問合せ
    ''' <summary>
    ''' Each Furigana object watches one name text box; its Converted event appends the reading to
    ''' the matching フリガナ box.
    ''' </summary>
    Private WithEvents m相談者ふりがな As IMEComp.Furigana
    Private WithEvents m本人氏名ふりがな As IMEComp.Furigana

    ''' <summary>
    ''' Controls are hidden and handlers attached before the form is registered with Run and marked
    ''' loaded; the data object is then built from the list returned by CreateControlList plus the
    ''' table name.
    ''' </summary>
    Public Sub New()
        クライアントForm = New f施設利用管理_問い合わせ
        初期処理前_コントロール非表示()
        AddHandler_Sub()

        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True

        'データ用クラスを生成
        Dim col As List(Of cItemData) = CreateControlList()
        mData = New cデータ_施設利用管理_問合せ(col, DB_TBL_NAME)
        'インスタンス生成

        With クライアントForm
            m相談者ふりがな = New IMEComp.Furigana(.txt相談者氏名)
            m本人氏名ふりがな = New IMEComp.Furigana(.txt本人氏名)
            ' The Tag is a comma-separated string, like the "column,type,length" value assigned to
            ' CheckBox3.Tag in the start routine; the helper receives that Tag and the comma, and
            ' its result is handed to the context menu with the table name.
            .txt問合せ_内容.ContextMenuStrip = New cMyContextMenu(Me.DB_TBL_NAME, FCLib.fc.s文字関係.Mid_指定文字直前まで(CStr(.txt問合せ_内容.Tag), ","), "", "", Nothing, Nothing)
            .MyTime2.TextBox1.BackColor = Drawing.Color.FromArgb(232, 255, 232)
        End With

    End Sub

    ''' <summary>ユーザIDごとに拡大率を取得 格納</summary>
    ''' <remarks></remarks>
    ''' 
    Public Overrides Sub クライアントForm_Myプログラム開始()
        ' Resets the screen to its initial state; called at startup, after a save (unless a row
        ' switch is in progress), after a delete, and when a different user is picked in the
        ' category list.
        With クライアントForm
            ' Only the 生活介護 variant hides the service-type panel and its labels.
            If fc.Is生活介護版 Then
                .Panel1.Visible = False
                .lblサービス種類.Visible = False
                .lbl見出し_サービス種類.Visible = False
            End If

            If fc.Is特養版 Then
                ' In the 特養 variant CheckBox3 is rebound to the column 種類_ plus the variant's
                ' service code, typed varchar of length 1.
                .CheckBox3.Tag = "種類_" & fc.特養版_サービス種類 & ",varchar,1"
            End If
        End With
        MyBase.InvokeClearData()
        クライアントForm.lst問合せ.ListIndex = -1

        ' The filter has no placeholders, so every record with a key is fetched, whatever the
        ' stored keys hold.
        InvokeMakeList("[更新キー] Is Not Null", , , , , mOrderStr)

        初期処理前_コントロール全表示()

        ' Editing stays disabled until a row is clicked (the row handler passes True); the list's
        ' parent is re-enabled so the list stays usable, and the list itself only when it has
        ' rows.
        MyBase.初期状態_コントロール全有効化(False)

        クライアントForm.lst問合せ.Parent.Enabled = True

        クライアントForm.lst問合せ.Enabled = (クライアントForm.lst問合せ.List.Count > 0)

        '利用者パネルの表示
        bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)

        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' Creating a new record never copies the current one.
    ''' </summary>
    Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub

    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function

    Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
        Return クライアントForm
    End Function

    ''' <summary>
    ''' VisibleChanged handler: the category list follows the form, shown normally while the form is
    ''' visible and hidden otherwise.
    ''' </summary>
    Private Sub クライアントForm_最小化(sender As Object, e As EventArgs)
        If クライアントForm Is Nothing Then Exit Sub
        If クライアントForm.Visible Then
            カテゴリ別共通リスト_通常表示()
        Else
            カテゴリ別共通リスト_非表示()
        End If
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, showing message code 6201 or 6202
    ''' with the field label. A record must be flagged 要回答 or 処理済: with both False it is rejected
    ''' under the 処理済 label, while 要回答 True and 処理済 False passes and is later drawn blue in the
    ''' list.
    ''' </summary>
    Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
        With mData

            If FCLib.mAdo.isNullDate(.受付_日付) Then
                PropMsg.Show("6201", , "受付日付")
                Return False
            ElseIf FCLib.mAdo.isNullDate(.受付_時刻) Then
                PropMsg.Show("6201", , "受付時刻")
                Return False
            ElseIf "" = .受付_担当者ID Then
                PropMsg.Show("6202", , "担当者")
                Return False
            ElseIf "" = .連絡区分 Then
                PropMsg.Show("6202", , "連絡区分")
                Return False
            ElseIf (.要回答 = False) AndAlso (.処理済 = False) Then
                PropMsg.Show("6201", , "処理済")
                Return False
            ElseIf "" = .問合せ_区分 Then
                PropMsg.Show("6201", , "問合せ区分")
                Return False
            ElseIf "" = .問合せ_内容 Then
                PropMsg.Show("6201", , "問合せ内容")
                Return False
            End If
        End With
        Return True
    End Function


    'フォーム画面上の「問い合わせリスト」をクリックした時の操作
    Private Sub クライアントForm_My問合せリストClicking(sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData)
        ' The base Clicking may save the current record, so mIs画面切替え直前 is held True around it to
        ' stop bc保存成功 from resetting the whole screen mid-switch. After an update save, a fresh
        ' copy of mData replaces the cached entry and the selected row, so the list shows the
        ' saved values without being rebuilt.
        Dim data As cデータ_施設利用管理_問合せ
        mIs画面切替え直前 = True

        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False

        If mClick保存ボタン_ステータス = en.保存ボタン_ステータス.IsUpdate Then
            With クライアントForm
                If 0 <= .lst問合せ.ListIndex Then
                    data = New cデータ_施設利用管理_問合せ
                    cデータ_基本.CopyTo(Me.mData, data)
                    ' The mViewList entry is found by 更新キー, since hidden rows may be skipped in the list.
                    Dim idx As Integer = viewListIndex(data.更新キー)
                    If 0 <= idx Then mViewList(idx) = data
                    .lst問合せ.List(.lst問合せ.ListIndex) = editLine(data)
                End If
            End With
        End If
        クライアントForm.lst問合せ.Refresh()

    End Sub

    ''' <summary>
    ''' The row's internal key is the record's 更新キー (set in editLine), so the filter loads exactly
    ''' that record into mData before it is shown and the controls are enabled.
    ''' </summary>
    Private Sub クライアントForm_My問合せリストClick(index As Integer, ByRef obj As cComboData)
        With クライアントForm

            '更新キーをクリック値にセット
            InvokeLoadData("[更新キー] = '{0}'", obj.内部キー)

            'データをスクリーンに表示
            InvokeData2Screen()

            '問合せパネル
            bcShow利用者パネル("")

            MyBase.初期状態_コントロール全有効化(True)

        End With
    End Sub

    Private Sub AddHandler_Sub()
        With クライアントForm

            AddHandler .VisibleChanged, AddressOf クライアントForm_最小化

            AddHandler .PictureBox5.Paint, AddressOf クライアントForm_見出し背景_Paint

            AddHandler .zip住所.Searched, AddressOf クライアントForm_SearchedMyYubin
            AddHandler .MyYubin1.Searched, AddressOf クライアントForm_SearchedMyYubin


            AddHandler .lst問合せ._MyListClicking, AddressOf クライアントForm_My問合せリストClicking
            AddHandler .lst問合せ._MyListClick, AddressOf クライアントForm_My問合せリストClick

            AddHandler .chk全表示.CheckedChanged, AddressOf クライアントForm_全表示Click

            AddHandler .btn利用者基本情報に登録.Click, AddressOf クライアントForm_btn利用者基本情報に登録Click

            AddHandler .chk処理済み.CheckedChanged, AddressOf クライアントForm_chk処理済Click
        End With

    End Sub

    ''' <summary>
    ''' フォームから印刷ボタンクリック時の操作
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' フォームイベントから本処理を実行
    ''' 必要なバリデートを行い、データを更新
    ''' </remarks>
    Public Overrides Sub Click_印刷ボタン(sender As Object, e As EventArgs)

        Dim data As cデータ_施設利用管理_問合せ

        ' The dirty state is saved so it can be put back after the base print routine. Cancel or
        ' any failing save step aborts printing and restores the flag. A successful save leaves it
        ' False, and No prints with the edits still marked unsaved.
        Dim is更新フラグ As Boolean = IsUpdate
        If IsUpdate Then
            'データが更新状態の場合、保存を促す
            Select Case MsgBox("保存しますか？", MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Cancel
                    Exit Sub

                Case MsgBoxResult.Yes
                    '保存処理
                    '画面情報をセットしてから更新処理を行う
                    If Not InvokeScreen2Data() Then
                        IsUpdate = is更新フラグ
                        Exit Sub
                    End If

                    ' A record with an empty 更新キー is not stored yet, so it is validated and saved
                    ' as new.
                    If Not IsDataOK(mData.更新キー = "") Then
                        IsUpdate = is更新フラグ
                        Exit Sub
                    End If

                    If Not InvokeSaveData((mData.更新キー = "")) Then
                        IsUpdate = is更新フラグ
                        Exit Sub
                    Else
                        '更新成功フラグに変更
                        is更新フラグ = False
                    End If

            End Select

            ' The selected row is redrawn from mData whenever the record was dirty, whether or not
            ' it was saved.
            With クライアントForm.lst問合せ
                If 0 <= .ListIndex Then
                    data = New cデータ_施設利用管理_問合せ
                    cデータ_基本.CopyTo(mData, data)
                    Dim idx As Integer = viewListIndex(data.更新キー)
                    If 0 <= idx Then mViewList(idx) = data
                    .List(.ListIndex) = editLine(data)
                End If

            End With

            クライアントForm.lst問合せ.Refresh()
        End If

        ' The print runs after any save; the dirty flag is restored only afterwards.
        MyBase.Click_印刷ボタン(sender, e)

        IsUpdate = is更新フラグ

    End Sub

    ''' <summary>
    ''' Combos are filled by a substring of their Tag, tested in this order, and each list starts
    ''' with a blank item at index 0. Staff marked not valid are still listed, prefixed "*無効* ". A
    ''' Tag matching none of the words leaves the combo untouched.
    ''' </summary>
    Public Overrides Sub bcInitCombo(combo As ComboBox)
        If combo Is Nothing OrElse IsNothing(combo.Tag) Then Exit Sub

        Dim ary() As String = Nothing
        Dim tag As String = CType(combo.Tag, String)

        With combo

            If 0 < InStr(tag, "担当者") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                For Each Row As cデータ_ログイン In mCashManager.mSyokuinJoho
                    If Row Is Nothing Then Continue For

                    Dim strName As String = Row.氏名
                    If Row.IsYuko = False Then
                        strName = "*無効* " & strName
                    End If
                    .Items.Add(New cComboData(strName, Row.SyokuinCode))
                Next
            ElseIf 0 < InStr(tag, "性別") Then
                .Items.Clear()
                .Items.Add(New cComboData("", ""))
                .Items.Add(New cComboData("男性", "男性"))
                .Items.Add(New cComboData("女性", "女性"))
            ElseIf 0 < InStr(tag, "要介護") Then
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
        End With

    End Sub

    ''' <summary>
    ''' Paints the header: a gradient from c2 to c1 over the whole box, then a one-pixel blue line
    ''' on the last pixel row (Height - 1, so it stays inside the box).
    ''' </summary>
    Private Sub クライアントForm_見出し背景_Paint(sender As Object, e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        With CType(sender, PictureBox)
            Dim c1 As Color = Drawing.Color.FromArgb(228, 230, 233) 'ﾍｯﾀﾞｰ中心色
            Dim c2 As Color = Drawing.Color.FromArgb(212, 216, 220)

            fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, .Width, .Height, c2, c1)

            fc.gグラフィック関係.draw直線(g, 0, .Height - 1, .Width, .Height - 1, Drawing.Color.FromArgb(0, 153, 255), 1)

        End With
    End Sub

    ''' <summary>
    ''' Rebuilding the list is enough here because List2MySelectList reads chk全表示 to decide whether
    ''' 非表示 records are included.
    ''' </summary>
    Private Sub クライアントForm_全表示Click(sender As Object, e As EventArgs)
        クライアントForm.lst問合せ.ListIndex = -1
        InvokeMakeList("[更新キー] Is Not Null", , , , , mOrderStr)
    End Sub

    ''' <summary>
    ''' Marking an inquiry processed fills an empty date with today; an existing date is kept, and
    ''' unchecking leaves the date as it is.
    ''' </summary>
    Private Sub クライアントForm_chk処理済Click(sender As Object, e As EventArgs)
        With CType(sender, CheckBox)
            If .Checked Then
                If FCLib.mAdo.isNullDate(クライアントForm.MyDate1._My日付) Then
                    クライアントForm.MyDate1._My日付 = fc.d日付関係.当日()
                End If
            End If
        End With

    End Sub
    Private Sub クライアントForm_btn利用者基本情報に登録Click(sender As Object, e As EventArgs)

        With クライアントForm
            If "" <> .txt本人氏名.Text AndAlso (0 <> InStr(Replace(.txt本人氏名.Text, FC_U3000, " "), " ")) Then
            Else
                'NG
                GoTo _Warning
            End If

            If "" <> .txt本人氏名フリガナ.Text Then
            Else
                'NG
                GoTo _Warning
            End If

            ' A SelectedIndex of 0 (the blank first item) or -1 (nothing chosen) both fail.
            If .ComboBox1.SelectedIndex < 1 Then
                'NG
                GoTo _Warning
            End If

            If FCLib.mAdo.isNullDate(.date生年月日._My日付) = False Then
            Else
                'NG
                GoTo _Warning
            End If
        End With

        GoTo _Pass

_Warning:
        MsgBox("利用者基本情報に登録する情報が不足しています。" & vbCr & "本人の氏名(姓と名の間に空白必要)・フリガナ・性別・生年月日 を確認してください")
        Exit Sub

_Pass:

        Dim adoBase As cAdo = Nothing

        Dim iSplit As Integer
        Dim sTmp As String = ""
        Dim sSei As String = ""
        Dim sMei As String = ""

        ' The name is cut at the first space: "山田 太郎" gives 姓 "山田" and 名 "太郎", and "A B C" gives
        ' "A" and "B C".
        Dim taishobunFullname As String = Replace(クライアントForm.txt本人氏名.Text, FC_U3000, " ")
        sTmp = taishobunFullname
        '名前に空白がない時にエラーになる
        iSplit = InStr(sTmp, " ")
        If 0 < iSplit Then
            sSei = Mid(sTmp, 1, InStr(sTmp, " ") - 1)
            sMei = Mid(sTmp, InStr(sTmp, " ") + 1)
        End If

        ' The flag is reset before each registration; addProc reads it to decide whether to append
        ' despite a same-name match.
        mIs同姓同名でも登録 = False

        ' Single quotes are doubled for the SQL literal. Only the first match matters: No ends the
        ' registration, and Yes sets the flag and skips the second confirmation. With no match,
        ' the plain confirmation below is asked instead.
        For Each dr As cAdo In New SelectAll("M_利用者_個人", String.Format("[姓] = '{0}' And [名] = '{1}'", Replace(sSei, "'", "''"), Replace(sMei, "'", "''")))
            If MsgBox("同姓同名の利用者が登録済みです。それでも登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                '登録しない。処理終了
                Exit Sub
            Else
                mIs同姓同名でも登録 = True
            End If
            Exit For
        Next
        If mIs同姓同名でも登録 = False AndAlso
            MsgBox(taishobunFullname & " さんを利用者基本情報に登録しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' addProc runs inside the locked update and receives the update connection.
        adoBase = fc.AdoObj_Upd

        adoBase.LockありのDB更新(New cAdo.updateProc(AddressOf addProc))

    End Sub

    ''' <summary>
    ''' Allocates the next number from the first K_管理情報 row and writes it back. For example, a
    ''' stored 登録番号 of 41 gives 42 and the key "KY000042". With no row there, iNo stays 0 and the
    ''' key is "KY000000".
    ''' </summary>
    Private Function addProc(AdoObj As cAdo) As Boolean

        Dim mAdo As cAdo = AdoObj

        Dim iNo As Integer = 0

        For Each dr As cAdo In New SelectUpdate("K_管理情報", , AdoObj)
            iNo = FCLib.mAdo.Null2Int(dr.GetInt("登録番号")) + 1
            dr.SetInt("登録番号", iNo)
            dr.Update()
            Exit For
        Next

        ' The button's gate ensures at least one space, so sData has two or more elements; two
        ' adjacent spaces, as in "山田  太郎", make sData(1) empty.
        Dim sData() As String
        sData = Split(Replace(クライアントForm.txt本人氏名.Text, FC_U3000, " "), " ")

        Dim fData() As String
        fData = Split(Replace(クライアントForm.txt本人氏名フリガナ.Text, FC_U3000, " "), " ")
        ' Forces exactly two furigana elements: "ヤマダ タロウ" keeps both parts, "ヤマダ" leaves fData(1)
        ' as Nothing, and any third part is dropped.
        ReDim Preserve fData(1)

        Dim 性 As String = CType(クライアントForm.ComboBox1.SelectedItem, cComboData).内部キー
        Dim 生年月日 As Date = クライアントForm.date生年月日._My日付

        ' The same-name query is repeated inside the lock, and a row is appended only if the user
        ' accepted a duplicate or no matching row exists now.
        mAdo.GetRs_Update("M_利用者_個人", String.Format("[姓] = '{0}' And [名] = '{1}'", Replace(sData(0), "'", "''"), Replace(sData(1), "'", "''")))

        If mIs同姓同名でも登録 OrElse AdoObj.EOF Then

            Dim k As String = "KY" & Format(iNo, "000000")
            mAdo.Append()
            mAdo.SetString("更新キー", Guid.NewGuid.ToString)
            mAdo.SetString("PK_利用者", k)
            mAdo.SetString("姓", sData(0))
            mAdo.SetString("名", sData(1))
            mAdo.SetString("姓_ﾌﾘｶﾞﾅ", fData(0))
            mAdo.SetString("名_ﾌﾘｶﾞﾅ", fData(1))
            mAdo.SetDate("生年月日", 生年月日)
            mAdo.SetString("性別", 性)
            mAdo.SetBoolean("有効フラグ", True)
            mAdo.SetString("電話番号", クライアントForm.MyTel1._My電話番号)
            mAdo.SetString("携帯番号", クライアントForm.MyTel2._My電話番号)
            mAdo.SetString("連絡先1_関係", クライアントForm.MyHistoryCombo2._Myデータ取得または設定)
            mAdo.SetString("連絡先1_氏名", クライアントForm.txt相談者氏名.Text)
            mAdo.SetString("連絡先1_郵便番号", クライアントForm.zip住所._My郵便番号)
            mAdo.SetString("連絡先1_TEL", クライアントForm.txt相談者TEL._My電話番号)
            mAdo.SetString("連絡先1_都道府県", クライアントForm.hist都道府県._Myデータ取得または設定)
            mAdo.SetString("連絡先1_市区町村", クライアントForm.hist市区町村._Myデータ取得または設定)
            mAdo.SetString("連絡先1_住所", クライアントForm.txt住所１.Text)
            mAdo.SetString("連絡先1_携帯", クライアントForm.MyTel3._My電話番号)
            ' When CheckBox4 is checked, the consultant's address group becomes the user's
            ' address, and the consultant's phone is used only when the user's own phone is blank.
            ' Otherwise the user's own address controls (MyYubin1 group) are used.
            If クライアントForm.CheckBox4.Checked Then
                '利用者と異なる場合
                If "" = クライアントForm.MyTel1._My電話番号 AndAlso "" <> クライアントForm.txt相談者TEL._My電話番号 Then
                    mAdo.SetString("電話番号", クライアントForm.txt相談者TEL._My電話番号)
                End If
                mAdo.SetString("住所_郵便番号", クライアントForm.zip住所._My郵便番号)
                mAdo.SetString("住所_都道府県", クライアントForm.hist都道府県._Myデータ取得または設定)
                mAdo.SetString("住所_市区町村", クライアントForm.hist市区町村._Myデータ取得または設定)
                mAdo.SetString("住所_その他", クライアントForm.txt住所１.Text)
            Else
                mAdo.SetString("住所_郵便番号", クライアントForm.MyYubin1._My郵便番号)
                mAdo.SetString("住所_都道府県", クライアントForm.MyHistoryCombo4._Myデータ取得または設定)
                mAdo.SetString("住所_市区町村", クライアントForm.MyHistoryCombo1._Myデータ取得または設定)
                mAdo.SetString("住所_その他", クライアントForm.TextBox1.Text)
            End If

            mAdo.Update()

            ' The cache of user data is updated with the new key inside the same locked update.
            Call mCashManager.Update管理情報_利用者基本(AdoObj, k)

        End If

        ' Returns True even when no row was appended.
        Return True
    End Function

    ''' <summary>
    ''' The reading is appended rather than assigned, so successive conversions accumulate in the
    ''' フリガナ box.
    ''' </summary>
    Private Sub 相談者ふりがな_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles m相談者ふりがな.Converted
        クライアントForm.txt相談者フリガナ.Text &= e.FuriganaString
    End Sub

    Private Sub 本人氏名ふりがな_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles m本人氏名ふりがな.Converted
        クライアントForm.txt本人氏名フリガナ.Text &= e.FuriganaString
    End Sub

    ''' <summary>
    ''' Searchedイベント
    ''' </summary>
    ''' <param name="sender">見つかったコントロール</param>
    ''' <param name="addr">住所オブジェクト</param>
    ''' <remarks>都道府県・市区町村の取得と、現在のデータベース都道府県・市区町村に関連付けられているコントロールを取得する</remarks>
    Private Sub クライアントForm_SearchedMyYubin([sender] As MyYubin, [addr] As MyYubin.Yubin_Address)

        ' Lookups are ignored while a record is being written to the screen, so loading data does
        ' not overwrite the stored prefecture, city and address.
        If IsData2Screen処理中 Then Exit Sub

        With クライアントForm
            ' Each postal-code control fills only its own group: zip住所 fills the consultant's
            ' address and MyYubin1 the user's own address.
            If [sender].Equals(.zip住所) Then
                .hist都道府県._Myデータ取得または設定 = addr.PrefectureKanji
                .hist市区町村._Myデータ取得または設定 = addr.CityKanji
                .txt住所１.Text = addr.AreaKanji
            Else
                .MyHistoryCombo4._Myデータ取得または設定 = addr.PrefectureKanji
                .MyHistoryCombo1._Myデータ取得または設定 = addr.CityKanji
                .TextBox1.Text = addr.AreaKanji
            End If
        End With

    End Sub



    ''' <summary>mViewList のmyArrayを作る</summary>
    ''' <remarks></remarks>
    Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")


        ' Filter and keys are stored before use; the stored keys fill placeholders {0} to {3} of
        ' the stored filter, which later calls reuse when given "".
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4

        If orderStr <> "" Then mOrderStr = orderStr

        Dim s1 As String = ""   'サービス種類_Pk
        Dim s2 As String = ""   'サービス種類（名称）
        Dim s3 As String = ""   'その他のサービス種類の追加

        s1 = ""
        s2 = ""
        s3 = ""

        mViewList = cデータ_基本.MakeList(Of cデータ_施設利用管理_問合せ)(mData.SQL_TblName, String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), orderStr, s3)

        ' Rebuilds the visible list from the freshly fetched mViewList.
        List2MySelectList()

    End Sub

    ''' <summary>
    ''' 引数に渡したdataの情報から問い合わせリストの表示用文字列を生成する
    ''' </summary>
    ''' <param name="data">生成元となるデータオブジェクト</param>
    ''' <returns>表示用文字列をラップするオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function editLine(data As cデータ_施設利用管理_問合せ) As cComboData
        ' Builds one list row of eight columns, in order: date, contact type, staff name,
        ' consultant name, person name, service types, inquiry type and status. Each name goes
        ' through Mid_半角文字数指定 with 13 and is then cut to at most 13 characters. Empty slots are
        ' padded with full-width spaces so the columns line up across rows.
        Dim ret As cComboData

        Dim sTitle As String()
        Dim sValue As String = ""
        Dim sDate As String = ""
        Dim sKubun As String = ""
        Dim sSoudanSya As String = ""
        Dim sHonnin As String = ""
        Dim sRenraku As String = ""
        Dim sSyubetsu As String = ""
        Dim sToiawase As String = ""
        Dim sGyoumu As String = ""

        Dim position As Integer()

        With data
            sDate = " " & fc.d日付関係.和暦YMD(.受付_日付) & "(" & Mid(fc.d日付関係.曜日_String(.受付_日付), 1, 1) & ")" & fc.d日付関係.時間HM(.受付_時刻)
            sKubun = .連絡区分
            Dim syokuin As cデータ_ログイン = mCashManager.Get職員情報(.受付_担当者ID)
            sSoudanSya = Mid(fc.s文字関係.Mid_半角文字数指定(syokuin.氏名, 13), 1, 13)
            sHonnin = Mid(fc.s文字関係.Mid_半角文字数指定(.相談者_氏名, 13), 1, 13)
            sRenraku = Mid(fc.s文字関係.Mid_半角文字数指定(.本人_氏名, 13), 1, 13)
            If fc.Is老健版 OrElse fc.Is特養版 OrElse fc.Is介護医療院版 Then
                '追加
                If .種類_16 Then
                    sSyubetsu = "デイケア"
                    If fc.Is特養版 Then
                        '追加
                        sSyubetsu = "通所　　"
                    End If
                Else
                    sSyubetsu = "　　　　"
                End If
                sSyubetsu &= "・"
                If .種類_22 Then
                    sSyubetsu &= "ショート"
                Else
                    sSyubetsu &= "　　　　"
                End If
                sSyubetsu &= "・"
                If .種類_52 Then
                    sSyubetsu &= "入所"
                Else
                    sSyubetsu &= "　　"
                End If
            End If
            sToiawase = Mid(fc.s文字関係.Mid_半角文字数指定(.問合せ_区分, 20), 1, 20)    '「問い合わせ」
            If .要回答 Then
                sGyoumu = "要回答"     '「要返答」
            Else
                sGyoumu = "　　　"
            End If
            sGyoumu &= "・"
            If .処理済 Then
                sGyoumu &= "処理済み"     '処理済み
            Else
                sGyoumu &= "　　　"
            End If
            ' "更新キー"
            sValue = .更新キー
        End With

        sTitle = {sDate, sKubun, sSoudanSya, sHonnin, sRenraku, sSyubetsu, sToiawase, sGyoumu}

        ' One x offset per column, in sTitle's order; both arrays must keep eight entries.
        position = {4, 172, 225, 316, 408, 503, 660, 795}

        ' The display text is empty and the internal key is 更新キー, which the row-click handler uses
        ' to load the record.
        ret = New cComboData("", sValue)

        For i As Integer = 0 To sTitle.Length - 1
            Dim MyColor As Color = System.Drawing.Color.Black
            ' Grey for 非表示 takes priority; otherwise blue marks a record that needs an answer and
            ' is not processed; everything else is black.
            If data.非表示 Then
                MyColor = Color.FromArgb(160, 160, 160)
            ElseIf data.要回答 AndAlso data.処理済 = False Then
                MyColor = Color.Blue
            End If
            ret._MyAddItem(sTitle(i), True, MyColor, position(i))
        Next


        Return ret
    End Function

    ''' <summary>
    ''' Linear search by 更新キー; returns -1 when the cache is Nothing or the key is absent. With
    ''' cached [A (hidden), B] and 全表示 off, B is list row 0 but cache index 1.
    ''' </summary>
    Private Function viewListIndex(key As String) As Integer
        If mViewList Is Nothing Then Return -1
        For i As Integer = 0 To mViewList.Length - 1
            If mViewList(i) IsNot Nothing AndAlso mViewList(i).更新キー = key Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Clears and refills the list, skipping 非表示 records unless 全表示 is checked, then scrolls to the
    ''' top and enables the list only if it has rows.
    ''' </summary>
    Private Sub List2MySelectList()
        Dim Is全表示 As Boolean = False
        If クライアントForm.chk全表示.Checked Then Is全表示 = True
        With クライアントForm.lst問合せ

            .ListClear()

            For i As Integer = 0 To mViewList.Length - 1
                If Is全表示 = False AndAlso mViewList(i).非表示 Then
                    Continue For
                End If
                .ListAdd(editLine(mViewList(i)))
            Next
            '先頭行を画面に表示
            ._My行頭Index = 0
            .Refresh()

            .Enabled = (.List.Count > 0)
        End With
    End Sub

    ''' <summary>
    ''' Loads a single record into mData. The filter is formatted with the arguments given, e.g.
    ''' "[更新キー] = '{0}'" with "abc" gives "[更新キー] = 'abc'"; it is also stored in mFindStr.
    ''' </summary>
    Public Sub InvokeLoadData(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
        If findStr <> "" Then mFindStr = findStr
        If key1 <> "" Then mKey1 = key1
        If key2 <> "" Then mKey2 = key2
        If key3 <> "" Then mKey3 = key3
        If key4 <> "" Then mKey4 = key4
        If orderStr <> "" Then mOrderStr = orderStr

        mData.LoadData("", String.Format(mFindStr, key1, key2, key3, key4))

    End Sub

    ''' <summary>
    ''' After the base fills the screen, a new record (no 更新キー) gets defaults: today's date and
    ''' time, phone as contact type, and the logged-in user as staff if listed. IsUpdate is then
    ''' reset so these defaults do not count as edits.
    ''' </summary>
    Public Overrides Sub InvokeData2Screen()
        MyBase.InvokeData2Screen()

        With クライアントForm
            If "" = mData.更新キー Then
                .lst問合せ.ListIndex = -1
                .MyDate2._My日付 = fc.d日付関係.当日()
                .MyTime2.Text = fc.d日付関係.時間HM(fc.d日付関係.当日())
                .radio連絡区分_電話.Checked = True
                For Each objCmb As cComboData In .cmb受付担当.Items
                    If "" <> PropRes.LoginUserId AndAlso PropRes.LoginUserId = objCmb.内部キー Then
                        .cmb受付担当.SelectedItem = objCmb
                        Exit For
                    End If
                Next
                IsUpdate = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' PK_Key is not used; the panel shows the person's name and furigana from mData.
    ''' </summary>
    Public Overrides Sub bcShow利用者パネル(PK_Key As String)
        With クライアントForm
            m利用者パネル情報.Set利用者パネル情報_問合せ管理画面(.My利用者パネル1,
                                               mData.本人_氏名, mData.本人_フリガナ)
        End With
    End Sub

    ''' <summary>
    ''' After a save the screen is reset, except during a row or user switch, where the switch
    ''' itself loads the next record.
    ''' </summary>
    Public Overrides Sub bc保存成功()
        With mData

            If mIs画面切替え直前 = False Then

                クライアントForm_Myプログラム開始()

            End If


        End With
    End Sub

    ''' <summary>
    ''' A successful delete resets the screen so the deleted record drops out of the list.
    ''' </summary>
    Public Overrides Function InvokeDeleteData() As Boolean

        Dim ret As Boolean

        ret = MyBase.InvokeDeleteData()

        If ret Then クライアントForm_Myプログラム開始()

        Return ret
    End Function


    Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
        MyBase.bcカテゴリ別共通リスト_Refresh()
        Notifyカテゴリ別共通リスト_Refresh()
    End Sub

    ''' <summary>
    ''' Holds mIs画面切替え直前 True around the base Clicking so that a save made there does not reset the
    ''' screen.
    ''' </summary>
    Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
        mIs画面切替え直前 = True
        MyBase.カテゴリ別共通リスト_Clicking(isCancel)
        mIs画面切替え直前 = False
    End Sub
    ''' <summary>
    ''' Set by the registration button and read by addProc.
    ''' </summary>
    Private mIs同姓同名でも登録 As Boolean
    Private mIs画面切替え直前 As Boolean = False

    Private mOld_PK_Riyosya As String = ""
    ''' <summary>
    ''' カテゴリ別リスト上の利用者選択 Click
    ''' </summary>
    ''' <param name="PK_Riyosya"></param>
    ''' <remarks></remarks>
    Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
        ' An empty key is ignored, and the screen is reset only when a different user is chosen;
        ' clicking the same user again does nothing.
        If PK_Riyosya = "" Then Exit Sub

        If Not mOld_PK_Riyosya = PK_Riyosya Then
            mOld_PK_Riyosya = PK_Riyosya
            クライアントForm_Myプログラム開始()
        End If

    End Sub


End Class
