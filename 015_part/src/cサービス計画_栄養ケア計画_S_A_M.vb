' Runs the screen where the nutrition care record for the selected 利用者 is entered. Records are
' kept in table DB_TBL_NAME and listed newest 実施日 first in クライアントForm.dgView through
' mcGridViewBind. The constructor's order matters: the choice lists and the Enabled_ control
' groups must exist before InvokeEnabledControls runs, and mcGridViewBind must exist before
' InvokeMakeList runs. Edits move between form and mData through InvokeScreen2Data and
' InvokeData2Screen. While the user types, handlers work out BMI and the 体重減少率, 血清アルブミン値 and 褥瘡
' risk levels. Each save or delete then refreshes the 利用者 list.
Imports FCLib

Public Class cサービス計画_栄養ケア計画_S_A_M : Inherits c画面_基本_利用者リストあり
  Private WithEvents クライアントForm As fサービス計画_栄養計画管理_S_A_M_GridViewInput
  ''' <summary>
  ''' Table name shared by the context menu, the data object and 利用者リスト更新, so all three work on the
  ''' same table.
  ''' </summary>
  Public ReadOnly Property DB_TBL_NAME As String
    Get
      Return "T_サービス計画_栄養ケア計画_スクリーニング_アセスメント_モニタリング"
    End Get
  End Property

  Public Overrides Function Getデータ_基本() As cデータ_基本
    Return mData
  End Function

  Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
    Return クライアントForm
  End Function
  Public Overrides Sub クライアントForm_Nothing()
    クライアントForm = Nothing
  End Sub
  ''' <summary>
  ''' The constructor relies on field initializers having already run, which VB guarantees. Because
  ''' of that, the cmb項目 arrays are filled before s_InitCmb reads them.
  ''' </summary>
  Public Sub New()
    クライアントForm = New fサービス計画_栄養計画管理_S_A_M_GridViewInput
    初期処理前_コントロール非表示()
    s_InitCmb()
    AddHandler_Sub()

    Run.クライアントForm = クライアントForm
    Run.クライアントFormLoadCompeted = True

    ' The same control list goes to both the context menu and the data object, so both work with
    ' the same set of controls.
    Dim targetList = MyBase.CreateControlList()

    SetContextMenu(Me.DB_TBL_NAME, targetList)
    mData = New cデータ_サービス計画_栄養ケア計画_S_A_M(targetList, DB_TBL_NAME)
    ' Inputs start enabled only when a 利用者 is already selected. mViewList is still Nothing here,
    ' and the IsNot Nothing check in InvokeEnabledControls covers that.
    InvokeEnabledControls(mData.ItemList, Selected利用者Key <> "")

    With クライアントForm
      .txt必要栄養量_エネルギー_キロカロリー.MaxLength = 5
      .txt必要栄養量_たんぱく質_グラム.MaxLength = 5
    End With


    初期処理前_コントロール全表示()

    MyBase.初期状態_コントロール全有効化(False)
    MyBase.SetForm新規ボタン(Selected利用者Key <> "")
    bcShow利用者パネル(Selected利用者Key)
    Notifyカテゴリ別共通リスト_Refresh()
    mData.FK_利用者 = Selected利用者Key
    ' Created last. InvokeMakeList, InvokeLoadData and the button handlers all call into
    ' mcGridViewBind, so none of them may run before this line.
    mcGridViewBind = New cGridViewBind(Of cデータ_サービス計画_栄養ケア計画_S_A_M)(Me, クライアントForm.dgView)
  End Sub


  ''' <summary>
  ''' The 利用者 list is refreshed whatever the base save returns, and the base result is passed on
  ''' unchanged.
  ''' </summary>
  Public Overrides Function InvokeSaveData(isNew As Boolean) As Boolean
    Dim ret = MyBase.InvokeSaveData(isNew)
    利用者リスト更新()
    Return ret
  End Function
  Public Overrides Function InvokeDeleteData() As Boolean
    Dim ret = MyBase.InvokeDeleteData()
    利用者リスト更新()
    Return ret
  End Function

  ''' <summary>
  ''' Last key that triggered a reload. It starts as "", so the first non-empty click always
  ''' reloads.
  ''' </summary>
  Private mOld_PK_Riyosya As String = ""
  ''' <summary>
  ''' An empty key is ignored, and clicking the key already shown does nothing. Only a change of 利用者
  ''' clears the screen and rebuilds the list.
  ''' </summary>
  Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
    If PK_Riyosya = "" Then Exit Sub
    If mOld_PK_Riyosya <> PK_Riyosya Then
      mOld_PK_Riyosya = PK_Riyosya
      クライアントForm_Myプログラム開始()
    End If
  End Sub

  Public Overrides Sub bcShow利用者パネル(PK_Key As String)
    Dim cashData As cCashRiyosya = mCashManager.Get利用者情報(PK_Key)
    With クライアントForm
      Set利用者パネル情報(.My利用者パネル1, cashData, Date.MinValue, True)
    End With
  End Sub
  Public Overrides Sub bc保存成功()
    ' InvokeMakeList is called with no arguments, so it reuses the filter and key stored by the
    ' last call. After a save, the list is rebuilt for the same 利用者.
    InvokeMakeList()
  End Sub
  ''' <summary>
  ''' FK and display name are set on mData before the print class is built, which receives mData and
  ''' the current mViewList. The method returns True even if printing did nothing.
  ''' </summary>
  Public Overrides Function InvokePrintData() As Boolean
    Me.mData.FK_利用者 = Selected利用者Key
    Me.mData.利用者氏名 = mCashManager.Get利用者情報(Selected利用者Key).simei
    Dim printClass As New c印刷_サービス計画_栄養サービス計画_S_A_M(クライアントForm, Selected利用者Key, mViewList, mData)
    printClass.DoPrint()
    Return True
  End Function
  Public Overrides Sub Click_クリアボタン(sender As Object, e As System.EventArgs)
    MyBase.Click_クリアボタン(sender, e)
  End Sub
  Public Overrides Sub Click_印刷ボタン(sender As Object, e As System.EventArgs)
    MyBase.Click_印刷ボタン(sender, e)
  End Sub

  ''' <summary>
  ''' Delete is allowed only when the save/new permission check passes. When it is refused, the
  ''' save-button status is set to 完全終了 before leaving. After データ保存確認, the screen is reloaded first
  ''' and only then is the grid told about the delete.
  ''' </summary>
  Public Overrides Sub Click_削除ボタン(sender As Object, e As System.EventArgs)
    Dim IsError As Boolean = False
    If PropRes_.Is権限_保存または新規_可否確認() = False Then
      MsgBox("現在のログインユーザーでは、削除の権限がありません。")
      mClick保存ボタン_ステータス = FCLib.en.保存ボタン_ステータス.完全終了
      Exit Sub
    End If
    データ保存確認(IsError, "削除")
    If IsError Then Exit Sub
    クライアントForm_Myプログラム開始()

    mcGridViewBind.Anchor_削除ボタンクリック()
  End Sub
  ''' <summary>
  ''' The follow-up steps run only when the new-record dialog closed with 正常終了. In that case inputs
  ''' are enabled, print is disabled, 実施日 is set, and the grid is told a new record started.
  ''' </summary>
  Public Overrides Sub Click_新規ボタン(sender As Object, e As System.EventArgs)
    If 新規ボタンClick時_判定() Then Exit Sub
    MyBase.Click_新規ボタン(sender, e)
    If m新規作成ダイアログ_Closeステータス = FCLib.en.保存ボタン_ステータス.正常終了 Then
      InvokeEnabledControls(mData.ItemList, True)
      SetForm印刷ボタン(False)
      新規作成の複写しなかった場合の処理()
      mcGridViewBind.Anchor_新規ボタンクリック()
    End If
  End Sub
  ''' <summary>
  ''' Set when the new-record dialog copied an existing record. 新規作成の複写しなかった場合の処理 reads it once and
  ''' then resets it.
  ''' </summary>
  Dim mIs複写 As Boolean = False
  ''' <summary>
  ''' A copied record gets an empty 実施日. The user must then enter one, because IsDataOK rejects a
  ''' missing 実施日.
  ''' </summary>
  Public Overrides Sub 新規作成のデータ複写後の処理()
    mIs複写 = True

    With クライアントForm

      .date実施日._My日付 = Nothing

    End With
  End Sub

  ''' <summary>
  ''' If the flag is set, it is cleared and the date cleared by the copy is left empty. Otherwise
  ''' 実施日 defaults to the current time.
  ''' </summary>
  Sub 新規作成の複写しなかった場合の処理()
    If mIs複写 = True Then
      mIs複写 = False
    Else
      With クライアントForm

        .date実施日._My日付 = Now

      End With

    End If

  End Sub
  Public Overrides Sub Click_保存ボタン(sender As Object, e As System.EventArgs)

    MyBase.Click_保存ボタン(sender, e)
  End Sub
  ''' <summary>
  ''' Returns True when no 利用者 is selected, which tells the caller to cancel. Overridable so a
  ''' derived screen can add its own checks.
  ''' </summary>
  Public Overridable Function 新規ボタンClick時_判定() As Boolean
    If Selected利用者Key = "" Then
      MsgBox("利用者が選択されていません。")
      Return True
    End If
    Return False
  End Function
  Private Sub s_InitCmb()
    With クライアントForm

      cmb簡易生成(.cmbプロセス, cmb項目_プロセス)
      cmb簡易生成(.cmb低栄養状態のリスクレベル, cmb項目_リスク)

      cmb簡易生成(.cmb本人の意欲, cmb項目_よしあし５段階)
      cmb簡易生成(.cmbBMI_リスク, cmb項目_リスク)

      cmb簡易生成(.cmb体重減少_減少数_キロ_整数, 0, 50, , 1)
      ' start 0 is below end 9, so the -1 step is turned into +1. The list becomes blank, "0" …
      ' "9".
      cmb簡易生成(.cmb体重減少_減少数_キロ_小数, 0, 9, , -1, "0")
      cmb簡易生成(.cmb体重減少_パーセンテージ_整数, 0, 50, , 1)
      cmb簡易生成(.cmb体重減少_パーセンテージ_小数, 0, 9, , 1)

      ' Descending from 5.0 to 1.0 in steps of 0.1, each value formatted as "0.0": "5.0", "4.9",
      ' "4.8" and so on.
      cmb簡易生成(.cmb血清アルブミン値, 5.0!, 1.0!, , -0.1!, "0.0")

      cmb簡易生成(.cmb食欲食事の満足感, cmb項目_ありなし５段階)
      cmb簡易生成(.cmb食事に対する意識, cmb項目_ありなし５段階)
      ' Descending from "100" to "0". The same pattern is used for the three meal-part percentages
      ' below.
      cmb簡易生成(.cmb食事摂取量_パーセンテージ, 100, 0, , -1, "0")
      cmb簡易生成(.cmb主食の摂取量パーセンテージ, 100, 0, , -1, "0")
      cmb簡易生成(.cmb主菜の摂取量_パーセンテージ, 100, 0, , -1, "0")
      cmb簡易生成(.cmb副菜の摂取量_パーセンテージ, 100, 0, , -1, "0")
      cmb簡易生成(.cmb食事摂取量_リスク, cmb項目_リスク)

      cmb簡易生成(.cmb栄養補給法, cmb項目_栄養補給法)
      cmb簡易生成(.cmb栄養補給法_リスク, cmb項目_栄養補給法_リスク)

      cmb簡易生成(.cmb総合評価, cmb項目_総合評価)
    End With
  End Sub

  Dim cmb項目_ありなし５段階 As String() = New String() {"1.大いにある", "2.ややある", "3.ふつう", "4.ややない", "5.全くない"}
  Dim cmb項目_よしあし５段階 As String() = New String() {"1.よい", "2.まあよい", "3.ふつう", "4.あまりよくない", "5.よくない"}
  Dim cmb項目_総合評価 As String() = New String() {"改善", "改善傾向", "維持", "改善が認められない"}
  Dim cmb項目_リスク As String() = New String() {"低", "中", "高"}
  Dim cmb項目_プロセス As String() = New String() {"スクリーニング", "アセスメント", "モニタリング", "アセスメント・スクリーニング"}
  ''' <summary>
  ''' Not a combo list. These ten entries are handed to the selection dialog and to mData's
  ''' _食事時の摂食嚥下状況_変換 property.
  ''' </summary>
  Dim 項目_食事時の摂食嚥下状況 As String() = New String() {"1.安定した正しい姿勢が自分でとれない",
                         "2.食事に集中することができない",
                         "3.食事中に傾眠や意識混濁がある",
                         "4.歯（義歯）のない状態で食事をしている",
                         "5.食べ物を口腔内に溜め込む",
                         "6.固形の食べ物を咀しゃく中にむせる",
                         "7.食後、頬の内側や口腔内に残滓がある",
                         "8.水分でむせる",
                         "9.食事中、食後に咳をすることがある",
                         "10.その他"}
  Dim cmb項目_栄養補給法 As String() = New String() {"経腸栄養法", "静脈栄養法"}
  Dim cmb項目_栄養補給法_リスク As String() = New String() {"中", "高"}

  Dim mData As cデータ_サービス計画_栄養ケア計画_S_A_M

  ''' <summary>
  ''' Writes the record count and the latest 実施日 for this table back to the 利用者 data, then reloads
  ''' the cache and the list, so the list shows the new values after a save or delete.
  ''' </summary>
  Sub 利用者リスト更新()
    利用者個人_計画書作成日_update(DB_TBL_NAME, "", "栄養スクリーニング_アセスメント_モニタリング_回数", "実施日", "栄養スクリーニング_アセスメント_モニタリング_最新実施日", True, "", Nothing)
    mCashManager.ReloadCashData(False)
    m利用者リスト.RefreshRiyosyaList()
  End Sub
  ''' <summary>
  ''' Loads the selected 利用者's records in view mode: it clears the screen, builds the list filtered
  ''' on FK_利用者, disables inputs and clears IsUpdate. This call also stores the filter that later
  ''' argument-less InvokeMakeList calls reuse.
  ''' </summary>
  Public Overrides Sub クライアントForm_Myプログラム開始()
    InvokeClearData()
    mData.FK_利用者 = Selected利用者Key
    InvokeMakeList("[FK_利用者] = '{0}'", Selected利用者Key)
    If mViewList.Length > 0 Then
    End If
    InvokeEnabledControls(mData.ItemList, False)
    クライアントForm.btn印刷.Enabled = 0 < mViewList.Length
    IsUpdate = False
    bcShow利用者パネル(Selected利用者Key)
    Notifyカテゴリ別共通リスト_Refresh()

  End Sub

  ''' <summary>
  ''' Filter template. Only {0} is used, and it is filled with mKey1, the 利用者 key.
  ''' </summary>
  Dim mFindStr As String = "[FK_利用者] = '{0}'"
  Dim mKey1 As String = ""
  Dim mKey2 As String = ""
  Dim mKey3 As String = ""
  Dim mKey4 As String = ""
  ''' <summary>
  ''' Newest 実施日 first, so the top grid row is the latest record.
  ''' </summary>
  Dim mOrderStr As String = "Order By [実施日] desc"

  Private mViewList() As cデータ_サービス計画_栄養ケア計画_S_A_M
  Private mcGridViewBind As cGridViewBind(Of cデータ_サービス計画_栄養ケア計画_S_A_M)
  ''' <summary>
  ''' Each non-empty argument replaces the stored value, and each empty one keeps it. Passing ""
  ''' therefore cannot reset a stored key. For example, a call with only findStr leaves mKey1 as the
  ''' earlier 利用者 key.
  ''' </summary>
  Public Overrides Sub InvokeMakeList(Optional findStr As String = "", Optional key1 As String = "", Optional key2 As String = "", Optional key3 As String = "", Optional key4 As String = "", Optional orderStr As String = "")
    If findStr <> "" Then mFindStr = findStr
    If key1 <> "" Then mKey1 = key1
    If key2 <> "" Then mKey2 = key2
    If key3 <> "" Then mKey3 = key3
    If key4 <> "" Then mKey4 = key4
    If orderStr <> "" Then mOrderStr = orderStr

    Dim andFindStr As String = ""
    Dim joinKey As String = ""
    Dim cntStr As String = ""
    ' The stored template is formatted with the keys. For key "123", the filter becomes [FK_利用者] =
    ' '123'.
    mViewList = cデータ_基本.MakeList(Of cデータ_サービス計画_栄養ケア計画_S_A_M)(mData.SQL_TblName, String.Format(mFindStr, mKey1, mKey2, mKey3, mKey4), mOrderStr, cntStr)
    mcGridViewBind.Anchor_InvokeMakeList(mViewList)

    SetForm印刷ボタン(0 < mViewList.Length)
  End Sub
  ''' <summary>
  ''' Loads into mData first and then lets the grid binding react, so the grid sees the loaded data.
  ''' </summary>
  Public Sub InvokeLoadData(Optional findStr As String = "")
    mData.LoadData("", findStr, "")
    mcGridViewBind.Anchor_InvokeLoadData()
  End Sub

  ''' <summary>
  ''' Copying is offered in the new-record dialog only when mData holds a non-empty 更新キー.
  ''' </summary>
  Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする As Boolean
    Get
      Return Not mData.更新キー = ""
    End Get
  End Property

  ''' <summary>
  ''' Height, weight and weight-loss controls are filled by hand before the base transfer.
  ''' 食事時の摂食嚥下状況 is taken from the converting property, which uses the ten-item list.
  ''' </summary>
  Public Overrides Sub InvokeData2Screen()
    InvokeData2Screen身長_体重()
    mData.食事時の摂食嚥下状況 = mData._食事時の摂食嚥下状況_変換(項目_食事時の摂食嚥下状況)
    With クライアントForm
    End With
    MyBase.InvokeData2Screen()

  End Sub

  ''' <summary>
  ''' The base transfer runs first. If it fails, the height, weight and swallowing fields are left
  ''' as they were and False is returned.
  ''' </summary>
  Public Overrides Function InvokeScreen2Data() As Boolean
    If MyBase.InvokeScreen2Data() = False Then Return False
    InvokeScreen2Data身長_体重()
    mData._食事時の摂食嚥下状況_変換(項目_食事時の摂食嚥下状況) = クライアントForm.lbl食事時の摂食嚥下状況.Text
    Return True
  End Function

  ''' <summary>
  ''' After the base clear, the hand-bound height and weight controls and the swallowing label are
  ''' refreshed from the cleared mData.
  ''' </summary>
  Public Overrides Function InvokeClearData() As Boolean
    If MyBase.InvokeClearData() = False Then Return False
    InvokeData2Screen身長_体重()
    クライアントForm.lbl食事時の摂食嚥下状況.Text = mData._食事時の摂食嚥下状況_変換(項目_食事時の摂食嚥下状況)
    Return True
  End Function

  ''' <summary>
  ''' Copies height, weight and weight loss from the form into mData, and turns the four radio
  ''' buttons into the 月数 and 有無 strings.
  ''' </summary>
  Private Sub InvokeScreen2Data身長_体重()

    With クライアントForm
      ' When only one half of the split percentage is filled, the other half gets "0". For
      ' example, 整数 "4" with 小数 "" becomes 4.0, and 整数 "" with 小数 "5" becomes 0.5. The next line
      ' does the same for the kilogram value.
      If .cmb体重減少_パーセンテージ_小数.Text = "" AndAlso .cmb体重減少_パーセンテージ_整数.Text <> "" Then .cmb体重減少_パーセンテージ_小数.Text = "0" Else If .cmb体重減少_パーセンテージ_整数.Text = "" AndAlso .cmb体重減少_パーセンテージ_小数.Text <> "" Then .cmb体重減少_パーセンテージ_整数.Text = "0"
      If .cmb体重減少_減少数_キロ_小数.Text = "" AndAlso .cmb体重減少_減少数_キロ_整数.Text <> "" Then .cmb体重減少_減少数_キロ_小数.Text = "0" Else If .cmb体重減少_減少数_キロ_整数.Text = "" AndAlso .cmb体重減少_減少数_キロ_小数.Text <> "" Then .cmb体重減少_減少数_キロ_整数.Text = "0"

      mData.身長_小数 = .mtxt身長_小数.Text
      mData.身長_整数 = .mtxt身長_整数.Text
      mData.体重_小数 = .mtxt体重_小数.Text
      mData.体重_整数 = .mtxt体重_整数.Text
      mData.体重減少_パーセンテージ_小数 = .cmb体重減少_パーセンテージ_小数.Text
      mData.体重減少_パーセンテージ_整数 = .cmb体重減少_パーセンテージ_整数.Text
      mData.体重減少_減少数_キロ_小数 = .cmb体重減少_減少数_キロ_小数.Text
      mData.体重減少_減少数_キロ_整数 = .cmb体重減少_減少数_キロ_整数.Text
      ' No radio checked gives "" for both fields. 無 gives 月数 "" and 有無 "無". A period button gives
      ' 月数 "1", "3" or "6" with 有無 "有".
      If .rb体重減少_有無_無.Checked = False AndAlso .rb体重減少_月数_1ヶ月.Checked = False AndAlso .rb体重減少_月数_3ヶ月.Checked = False AndAlso .rb体重減少_月数_6ヶ月.Checked = False Then
        mData.体重減少_月数 = ""
        mData.体重減少_有無 = ""
      ElseIf .rb体重減少_有無_無.Checked Then
        mData.体重減少_月数 = ""
        mData.体重減少_有無 = "無"
      ElseIf .rb体重減少_月数_1ヶ月.Checked Then
        mData.体重減少_月数 = "1"
        mData.体重減少_有無 = "有"
      ElseIf .rb体重減少_月数_3ヶ月.Checked Then
        mData.体重減少_月数 = "3"
        mData.体重減少_有無 = "有"
      ElseIf .rb体重減少_月数_6ヶ月.Checked Then
        mData.体重減少_月数 = "6"
        mData.体重減少_有無 = "有"
      End If
    End With
  End Sub

  ''' <summary>
  ''' Reverse of InvokeScreen2Data身長_体重. An empty 有無 unchecks all four radios, and any value other
  ''' than "有" checks 無. "有" with a 月数 other than 1, 3 or 6 leaves the radios as they were.
  ''' </summary>
  Private Sub InvokeData2Screen身長_体重()

    With mData
      クライアントForm.mtxt身長_整数.Text = .身長_整数
      クライアントForm.mtxt身長_小数.Text = .身長_小数
      クライアントForm.mtxt体重_整数.Text = .体重_整数
      クライアントForm.mtxt体重_小数.Text = .体重_小数
      If mData.体重減少_有無 = "" Then
        クライアントForm.rb体重減少_有無_無.Checked = False
        クライアントForm.rb体重減少_月数_1ヶ月.Checked = False
        クライアントForm.rb体重減少_月数_3ヶ月.Checked = False
        クライアントForm.rb体重減少_月数_6ヶ月.Checked = False
      ElseIf mData.体重減少_有無 <> "有" Then
        クライアントForm.rb体重減少_有無_無.Checked = True
      ElseIf .体重減少_月数 = "1" Then
        クライアントForm.rb体重減少_月数_1ヶ月.Checked = True
      ElseIf .体重減少_月数 = "3" Then
        クライアントForm.rb体重減少_月数_3ヶ月.Checked = True
      ElseIf .体重減少_月数 = "6" Then
        クライアントForm.rb体重減少_月数_6ヶ月.Checked = True
      End If

      クライアントForm.cmb体重減少_パーセンテージ_小数.Text = .体重減少_パーセンテージ_小数
      クライアントForm.cmb体重減少_パーセンテージ_整数.Text = .体重減少_パーセンテージ_整数
      クライアントForm.cmb体重減少_減少数_キロ_小数.Text = .体重減少_減少数_キロ_小数
      クライアントForm.cmb体重減少_減少数_キロ_整数.Text = .体重減少_減少数_キロ_整数
    End With
  End Sub
  ''' <summary>
  ''' After the base handles itemList, the hand-bound controls follow isEnabled. Each dependent
  ''' group, however, follows only the state of its own toggle, not isEnabled.
  ''' </summary>
  Public Overrides Sub InvokeEnabledControls(ByRef itemList As List(Of cItemData), isEnabled As Boolean)
    MyBase.InvokeEnabledControls(itemList, isEnabled)
    With クライアントForm
      EnabledControls(isEnabled, New System.Windows.Forms.Control() {.mtxt身長_整数, .mtxt身長_小数, .mtxt体重_整数, .mtxt体重_小数})
      EnabledControls(isEnabled, New System.Windows.Forms.Control() {.cmb体重減少_パーセンテージ_整数, .cmb体重減少_パーセンテージ_小数, .cmb体重減少_減少数_キロ_整数, .cmb体重減少_減少数_キロ_小数, .rb体重減少_月数_1ヶ月, .rb体重減少_月数_3ヶ月, .rb体重減少_月数_6ヶ月, .rb体重減少_有無_無})
      EnabledControls(.rb体重減少_月数_1ヶ月.Checked OrElse .rb体重減少_月数_3ヶ月.Checked OrElse .rb体重減少_月数_6ヶ月.Checked, Enabled_項目_体重減少)

      EnabledControls(.rd血清アルブミン値_有無_有.Checked, Enabled_項目_血清アルブミン値)
      EnabledControls(.rd食事の留意事項の有無_有.Checked, Enabled_項目_食事の留意事項)
      EnabledControls(.rd評価判定_問題点_有無_有.Checked, Enabled_項目_評価判定_問題点)
      EnabledControls(.chk多職種による栄養ケアの課題_14_医薬品.Checked, Enabled_項目_14医療品)
      EnabledControls(.chk多職種による栄養ケアの課題_15_その他.Checked, Enabled_項目_15その他)
      EnabledControls(.rd多職種による栄養ケアの課題_有無_有.Checked, Enabled_項目_多職種による栄養ケアの課題)
      SetForm印刷ボタン(mViewList IsNot Nothing AndAlso 0 < mViewList.Length)
      .btn食事時の摂食嚥下状況.Enabled = isEnabled

    End With
  End Sub
  ''' <summary>
  ''' Sets Enabled on every control in the array. The array must not be Nothing.
  ''' </summary>
  Public Sub EnabledControls(isEnabled As Boolean, ByRef ctls() As System.Windows.Forms.Control)
    For Each ctl As System.Windows.Forms.Control In ctls
      With ctl
        .Enabled = isEnabled
      End With
    Next
  End Sub
  ''' <summary>
  ''' 実施日 is required. BMI is checked only when it was computed: it is a string compared against 100
  ''' through implicit conversion, so "120.35" is rejected and focus moves to the height box.
  ''' </summary>
  Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
    With mData
      If isNullDate(.実施日.Date) Then
        MsgBox("実施日が入力されていません。")
        クライアントForm.date実施日.Focus()
        Return False
      ElseIf .BMI <> "" AndAlso 100 < .BMI Then
        MsgBox("BMIの計算結果が100を超えてます。正しい値を入力してください。")
        クライアントForm.mtxt身長_整数.Focus()
        Return False
      End If
    End With
    Return True
  End Function

  ''' <summary>
  ''' Builds the control groups that the 有無 toggles enable, then wires every handler. These are the
  ''' only places the Enabled_ fields are filled.
  ''' </summary>
  Public Sub AddHandler_Sub()
    With クライアントForm

      Enabled_項目_体重減少 = New System.Windows.Forms.Control() {.cmb体重減少_減少数_キロ_整数, .cmb体重減少_減少数_キロ_小数, .cmb体重減少_パーセンテージ_整数, .cmb体重減少_パーセンテージ_小数}

      Enabled_項目_血清アルブミン値 = New System.Windows.Forms.Control() {.cmb血清アルブミン値}
      Enabled_項目_食事の留意事項 = New System.Windows.Forms.Control() {.txt食事留意事項の有無_内容}
      Enabled_項目_多職種による栄養ケアの課題 = New System.Windows.Forms.Control() {.p_多職種による栄養ケアの課題}
      Enabled_項目_評価判定_問題点 = New System.Windows.Forms.Control() {.txt評価判定_問題点_内容}
      Enabled_項目_14医療品 = New System.Windows.Forms.Control() {.cmb多職種による栄養ケアの課題_14_医薬品_内容}
      Enabled_項目_15その他 = New System.Windows.Forms.Control() {.cmb多職種による栄養ケアの課題_15_その他_内容}

      ' Any edit to height or weight recomputes BMI, and key filtering limits the boxes to digits
      ' and editing keys.
      For Each mTxt As System.Windows.Forms.TextBox In {.mtxt身長_整数, .mtxt身長_小数, .mtxt体重_整数, .mtxt体重_小数}
        AddHandler mTxt.TextChanged, AddressOf Event_BMIChanged
        AddHandler mTxt.KeyDown, AddressOf num_ValueChanged
      Next

      For Each cmb As System.Windows.Forms.ComboBox In {.cmb体重減少_パーセンテージ_整数, .cmb体重減少_パーセンテージ_小数, .cmb体重減少_減少数_キロ_整数, .cmb体重減少_減少数_キロ_小数}
        AddHandler cmb.KeyDown, AddressOf num_ValueChanged
        AddHandler cmb.TextChanged, AddressOf Event_値変更
      Next

      For Each mTxt As System.Windows.Forms.TextBox In {.txt必要栄養量_エネルギー_キロカロリー, .txt必要栄養量_たんぱく質_グラム}

        AddHandler mTxt.KeyDown, AddressOf num_ValueChanged
      Next

      For Each mRb As MyRadioButton In {.rb体重減少_有無_無}
        AddHandler mRb.CheckedChanged, AddressOf Event_体重減少_有無_Changed
        AddHandler mRb.CheckedChanged, AddressOf Event_体重減少率Changed
      Next

      ' Every weight-loss radio updates which inputs are enabled and the risk, marks the form
      ' changed, and allows the check to be cleared by clicking.
      For Each mRb As MyRadioButton In {.rb体重減少_月数_1ヶ月, .rb体重減少_月数_3ヶ月, .rb体重減少_月数_6ヶ月, .rb体重減少_有無_無}
        AddHandler mRb.CheckedChanged, AddressOf Event_体重減少_有無_Changed
        AddHandler mRb.CheckedChanged, AddressOf Event_体重減少率Changed
        AddHandler mRb.CheckedChanged, AddressOf Event_値変更
        AddHandler mRb.Click, AddressOf Event_ラジオボタンのチェッククリア
      Next
      ' Typing a percentage recomputes the weight-loss risk at once.
      For Each cmb As System.Windows.Forms.ComboBox In {.cmb体重減少_パーセンテージ_整数, .cmb体重減少_パーセンテージ_小数}
        AddHandler cmb.TextChanged, AddressOf Event_体重減少率Changed
      Next
      AddHandler .rd食事の留意事項の有無_有.CheckedChanged, AddressOf Event_食事の留意事項_有無_Changed
      AddHandler .rd食事の留意事項の有無_無.CheckedChanged, AddressOf Event_食事の留意事項_有無_Changed
      For Each mRb As MyRadioButton In {.rd血清アルブミン値_有無_有, .rd血清アルブミン値_有無_無}
        AddHandler mRb.CheckedChanged, AddressOf Event_血清アルブミン値_有無_Changed
        AddHandler mRb.CheckedChanged, AddressOf Event_血清アルブミン値_Changed
      Next

      AddHandler .cmb血清アルブミン値.TextChanged, AddressOf Event_血清アルブミン値_Changed
      AddHandler .rb褥瘡_有無_有.CheckedChanged, AddressOf Event_褥瘡_Changed
      AddHandler .rb褥瘡_有無_無.CheckedChanged, AddressOf Event_褥瘡_Changed
      AddHandler .rd多職種による栄養ケアの課題_有無_有.CheckedChanged, AddressOf Event_多職種による栄養ケアの課題_有無_Changed
      AddHandler .rd多職種による栄養ケアの課題_有無_無.CheckedChanged, AddressOf Event_多職種による栄養ケアの課題_有無_Changed
      AddHandler .rd評価判定_問題点_有無_有.CheckedChanged, AddressOf Event_評価判定_問題点_有無_Changed
      AddHandler .rd評価判定_問題点_有無_無.CheckedChanged, AddressOf Event_評価判定_問題点_有無_Changed
      AddHandler .chk多職種による栄養ケアの課題_14_医薬品.CheckedChanged, AddressOf Event_14医療品_Changed
      AddHandler .chk多職種による栄養ケアの課題_15_その他.CheckedChanged, AddressOf Event_15その他_Changed
      AddHandler .My栄養ケア計画PageButtonV5._MyButtonsClicking, AddressOf クライアントForm_計画書PageButtonsCliking
      AddHandler .btn食事時の摂食嚥下状況.Click, AddressOf btn食事時の摂食嚥下状況_Click
    End With
  End Sub
  ''' <summary>
  ''' BMI is computed only when both height and weight are above zero. The result goes through
  ''' Calc切り捨て with 2 digits and is written to both mData and the label. Otherwise both are cleared,
  ''' so IsDataOK skips the BMI check.
  ''' </summary>
  Private Sub Event_BMIChanged(sender As Object, e As EventArgs)
    Dim バランス計算結果 As Double
    Dim 身長 As Double
    Dim 体重 As Double

    With クライアントForm
      身長 = c栄養計画管理_共通メソッド.Conv整数小数(.mtxt身長_整数.Text, .mtxt身長_小数.Text)
      体重 = c栄養計画管理_共通メソッド.Conv整数小数(.mtxt体重_整数.Text, .mtxt体重_小数.Text)
      If 0 < 身長 AndAlso 0 < 体重 Then
        バランス計算結果 = c栄養計画管理_共通メソッド.Calc切り捨て(c栄養計画管理_共通メソッド.CalcBMI(身長, 体重), 2)

        mData.BMI = バランス計算結果.ToString
        .lblBMI.Text = バランス計算結果.ToString
      Else
        mData.BMI = ""
        .lblBMI.Text = ""
      End If

      Event_値変更(sender, e)

    End With
  End Sub

  ''' <summary>
  ''' The risk is "低" below 3%. It is "中" below the limit for the chosen period: 5 for 1ヶ月, 7.5 for
  ''' 3ヶ月, 10.5 for 6ヶ月. Anything above that is "高". No period selected, or both halves blank, gives
  ''' "".
  ''' </summary>
  Private Sub Event_体重減少率Changed(sender As Object, e As EventArgs)
    With クライアントForm
      Dim Err項目_体重減少率 As Boolean = False
      Dim 初期_体重減少率 As Double = 3
      Dim ALl_体重減少率 As Double = 5

      'ALl_体重減少率を求める
      If .rb体重減少_月数_1ヶ月.Checked Then
        ALl_体重減少率 = 5
      ElseIf .rb体重減少_月数_3ヶ月.Checked Then
        ALl_体重減少率 = 7.5
      ElseIf .rb体重減少_月数_6ヶ月.Checked Then
        ALl_体重減少率 = 10.5
      Else
        Err項目_体重減少率 = True
      End If

      If .cmb体重減少_パーセンテージ_整数.Text = "" AndAlso .cmb体重減少_パーセンテージ_小数.Text = "" Then Err項目_体重減少率 = True

      'それぞれの入力にしたがって、リスクを求める
      If Err項目_体重減少率 Then
        mData.体重減少率_リスク = ""
      Else
        Dim 体重減少率 As Double
        体重減少率 = .cmb体重減少_パーセンテージ_整数.Text & "." & .cmb体重減少_パーセンテージ_小数.Text
        If 体重減少率 < 初期_体重減少率 Then
          mData.体重減少率_リスク = "低"
        ElseIf 体重減少率 < ALl_体重減少率 Then
          mData.体重減少率_リスク = "中"
        Else
          mData.体重減少率_リスク = "高"
        End If

      End If

      .lbl体重減少率_リスク.Text = mData._体重減少率_リスク

    End With

  End Sub

  ''' <summary>
  ''' A blank value, or 有 not checked, counts as 0, which gives no risk. Otherwise: 3.6 and above is
  ''' "低", 3.0 and above is "中", anything lower is "高". For example, 3.2 gives "中".
  ''' </summary>
  Private Sub Event_血清アルブミン値_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      Dim 人数 As Double
      If .cmb血清アルブミン値.Text = "" OrElse .rd血清アルブミン値_有無_有.Checked = False Then
        人数 = 0
      Else
        人数 = .cmb血清アルブミン値.Text
      End If

      Dim 初期_人数 As Double = 3.6

      Dim ALl_人数 As Double = 3

      If 人数 = 0 Then
        mData.血清アルブミン値_リスク = ""
      ElseIf 初期_人数 <= 人数 Then
        mData.血清アルブミン値_リスク = "低"
      ElseIf ALl_人数 <= 人数 Then
        mData.血清アルブミン値_リスク = "中"
      Else
        mData.血清アルブミン値_リスク = "高"
      End If
      .lbl血清アルブミン値_リスク.Text = mData._血清アルブミン値_リスク
    End With
  End Sub
  ''' <summary>
  ''' Only 有 sets a risk, always "高". 無 or no choice clears it.
  ''' </summary>
  Private Sub Event_褥瘡_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      If .rb褥瘡_有無_有.Checked Then
        mData.褥瘡_リスク = "高"
      Else
        mData.褥瘡_リスク = ""
      End If
      .lbl褥瘡_リスク.Text = mData._褥瘡_リスク
    End With

  End Sub
  ''' <summary>
  ''' Back, Left, Right, Delete and digit keys pass through, and every other key is suppressed. A
  ''' period in the integer half of height or weight moves focus to that value's decimal box instead
  ''' of being typed.
  ''' </summary>
  Private Sub num_ValueChanged(sender As Object, e As KeyEventArgs)
    Select Case e.KeyCode
      Case Keys.Back, Keys.Left, Keys.Right, Keys.Delete
        Exit Sub
      Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3, Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7, Keys.NumPad8, Keys.NumPad9
        Exit Sub
      Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
        Exit Sub
      Case Keys.Decimal, Keys.OemPeriod
        With クライアントForm
          If sender.Equals(.mtxt体重_整数) Then .mtxt体重_小数.Focus()
          If sender.Equals(.mtxt身長_整数) Then .mtxt身長_小数.Focus()
        End With
      Case Else

    End Select
    With e
      .SuppressKeyPress = True
    End With
  End Sub

  ''' <summary>
  ''' After the base change handling, tab stops are adjusted for the sender.
  ''' </summary>
  Public Overrides Sub Event_値変更(sender As Object, e As EventArgs)
    MyBase.Event_値変更(sender, e)
    RadioButtonTabStopSet(sender)
  End Sub
  ''' <summary>
  ''' Forwards the cancel result of カテゴリ別共通リスト_Clicking, so the same check can veto a page switch.
  ''' </summary>
  Private Sub クライアントForm_計画書PageButtonsCliking(sender As MyButton, ByRef isCancel As Boolean)
    Dim cancelFlag As Boolean = False
    カテゴリ別共通リスト_Clicking(cancelFlag)
    isCancel = cancelFlag
  End Sub

  ''' <summary>
  ''' The label holds the selected items one per CRLF-separated line. These lines are passed to the
  ''' dialog as the starting selection; an empty label gives a single "" entry. On OK, the returned
  ''' items are joined with CRLF and no trailing break, and the form is marked changed.
  ''' </summary>
  Private Sub btn食事時の摂食嚥下状況_Click(sender As Object, e As EventArgs)
    Dim 初期値 As String
    Dim 初期値s() As String
    Dim dg As dサービス計画_栄養ケア計画_食事時摂食嚥下状況
    Dim 登録内容() As String
    Dim item As System.Text.StringBuilder
    Dim i As Integer
    初期値 = クライアントForm.lbl食事時の摂食嚥下状況.Text
    初期値s = 初期値.Split(New String() {vbCrLf}, StringSplitOptions.None)
    dg = New dサービス計画_栄養ケア計画_食事時摂食嚥下状況(項目_食事時の摂食嚥下状況, 初期値s)
    item = New System.Text.StringBuilder
    If dg.ShowDialog = Windows.Forms.DialogResult.OK Then
      登録内容 = dg.食事時摂食嚥下状況
      For i = 0 To 登録内容.Length - 1
        item.Append(登録内容(i))
        If i < 登録内容.Length - 1 Then item.Append(vbCrLf)
      Next
      クライアントForm.lbl食事時の摂食嚥下状況.Text = item.ToString
      Event_値変更(sender, e)
    End If
  End Sub

  ''' <summary>
  ''' Control groups that depend on a toggle. They are Nothing until AddHandler_Sub fills them.
  ''' </summary>
  Dim Enabled_項目_体重減少 As System.Windows.Forms.Control()
  Dim Enabled_項目_血清アルブミン値 As System.Windows.Forms.Control()
  Dim Enabled_項目_食事の留意事項 As System.Windows.Forms.Control()
  Dim Enabled_項目_多職種による栄養ケアの課題 As System.Windows.Forms.Control()
  Dim Enabled_項目_評価判定_問題点 As System.Windows.Forms.Control()
  Dim Enabled_項目_14医療品 As System.Windows.Forms.Control()
  Dim Enabled_項目_15その他 As System.Windows.Forms.Control()

  ''' <summary>
  ''' This handler and the six below each enable one group from its own toggle. The logic matches
  ''' InvokeEnabledControls, so the two must be kept in step.
  ''' </summary>
  Private Sub Event_体重減少_有無_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      EnabledControls(.rb体重減少_月数_1ヶ月.Checked OrElse .rb体重減少_月数_3ヶ月.Checked OrElse .rb体重減少_月数_6ヶ月.Checked, Enabled_項目_体重減少)
    End With

  End Sub
  Private Sub Event_血清アルブミン値_有無_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      EnabledControls(.rd血清アルブミン値_有無_有.Checked, Enabled_項目_血清アルブミン値)
    End With

  End Sub
  Private Sub Event_食事の留意事項_有無_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      EnabledControls(.rd食事の留意事項の有無_有.Checked, Enabled_項目_食事の留意事項)
    End With

  End Sub
  Private Sub Event_多職種による栄養ケアの課題_有無_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      EnabledControls(.rd多職種による栄養ケアの課題_有無_有.Checked, Enabled_項目_多職種による栄養ケアの課題)
    End With

  End Sub
  Private Sub Event_評価判定_問題点_有無_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      EnabledControls(.rd評価判定_問題点_有無_有.Checked, Enabled_項目_評価判定_問題点)
    End With

  End Sub
  Private Sub Event_14医療品_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      EnabledControls(.chk多職種による栄養ケアの課題_14_医薬品.Checked, Enabled_項目_14医療品)
    End With

  End Sub
  Private Sub Event_15その他_Changed(sender As Object, e As EventArgs)
    With クライアントForm
      EnabledControls(.chk多職種による栄養ケアの課題_15_その他.Checked, Enabled_項目_15その他)
    End With

  End Sub

  ''' <summary>
  ''' Adds one item per string, text and value the same, after an optional blank entry.
  ''' </summary>
  Private Sub cmb簡易生成(ByRef combo As System.Windows.Forms.ComboBox, items() As String, Optional addBlank As Boolean = True)
    ItemCrear(combo, addBlank)
    Dim ss As String
    For Each ss In items
      combo.Items.Add(New FCLib.cComboData(ss, ss))
    Next
  End Sub
  ''' <summary>
  ''' An ascending range with a negative step has its step flipped, so (0, 9, , -1) yields 0 … 9. A
  ''' descending range with a positive step adds nothing beyond the optional blank.
  ''' </summary>
  Private Sub cmb簡易生成(ByRef combo As System.Windows.Forms.ComboBox, startCnt As Integer, endCnt As Integer, Optional addBlank As Boolean = True, Optional stepCnt As Integer = -1, Optional format As String = "0")
    ItemCrear(combo, addBlank)

    If startCnt < endCnt AndAlso stepCnt < 0 Then
      stepCnt = stepCnt * -1
    End If

    Dim ii As Integer
    For ii = startCnt To endCnt Step stepCnt
      combo.Items.Add(New FCLib.cComboData(ii.ToString(format), ii.ToString(format)))
    Next
  End Sub
  ''' <summary>
  ''' Single version with the same step flipping. Values are formatted with the given format, "0.0"
  ''' by default.
  ''' </summary>
  Private Sub cmb簡易生成(ByRef combo As System.Windows.Forms.ComboBox, startCnt As Single, endCnt As Single, Optional addBlank As Boolean = True, Optional stepCnt As Single = -0.1, Optional format As String = "0.0")
    ItemCrear(combo, addBlank)

    If startCnt < endCnt AndAlso stepCnt < 0 Then
      stepCnt = stepCnt * -1
    End If

    Dim ii As Single
    For ii = startCnt To endCnt Step stepCnt
      combo.Items.Add(New FCLib.cComboData(ii.ToString(format), ii.ToString(format)))
    Next
  End Sub

  ''' <summary>
  ''' Clearing first keeps repeated calls from duplicating entries. The optional blank item has ""
  ''' as both text and value.
  ''' </summary>
  Private Sub ItemCrear(ByRef combo As System.Windows.Forms.ComboBox, addBlank As Boolean)
    With combo

      .Items.Clear()
      If addBlank Then .Items.Add(New FCLib.cComboData("", ""))
    End With
  End Sub
End Class
