''' <summary>
''' Stores and edits insurer master records. The data class holds one row of table M_登録情報_保険者:
''' number, reading, name, valid flag, note and six contact slots. Its base class loads, saves and
''' deletes that row. After each successful save or delete it refreshes mCashManager's insurer data.
''' The screen class builds the data object from the form's control list and loads the row whose
''' 更新キー equals mFirstCare_共通情報.Selected保険者Key. It then shows that row and lists the cached users
''' whose current-month insurer number matches. Validation and delete guards run before the base
''' save and delete, and a successful save makes the saved key the selected one and reloads the
''' screen.
''' </summary>
Public Class cデータ_登録_保険者
  Inherits 施設版.cデータ_基本

  Public Overrides Function GetDataClassType() As Type
    ' Returns the runtime type, so a subclass reports its own type rather than this class.
    Return Me.GetType
  End Function

  Public ログ更新情報 As String
  '--------------------
  Public 保険者番号 As String
  Public 保険者名_フリガナ As String
  Public 保険者名 As String
  Public 有効フラグ As Boolean
  Public 備考 As String

  ''' <summary>
  ''' Six numbered contact slots, 1 to 6, each with the same five fields: department, person, TEL,
  ''' FAX and comment.
  ''' </summary>
  Public 部署名1 As String
  Public 担当者名1 As String
  Public TEL1 As String
  Public FAX1 As String
  Public コメント1 As String

  Public 部署名2 As String
  Public 担当者名2 As String
  Public TEL2 As String
  Public FAX2 As String
  Public コメント2 As String

  Public 部署名3 As String
  Public 担当者名3 As String
  Public TEL3 As String
  Public FAX3 As String
  Public コメント3 As String

  Public 部署名4 As String
  Public 担当者名4 As String
  Public TEL4 As String
  Public FAX4 As String
  Public コメント4 As String

  Public 部署名5 As String
  Public 担当者名5 As String
  Public TEL5 As String
  Public FAX5 As String
  Public コメント5 As String

  Public 部署名6 As String
  Public 担当者名6 As String
  Public TEL6 As String
  Public FAX6 As String
  Public コメント6 As String

  Sub New()
    ' With no control list, this binds to the same table name that the screen class passes through
    ' DB_TBL_NAME.
    Me.New(Nothing, "M_登録情報_保険者")
  End Sub

  Sub New(ByVal itemList As System.Collections.Generic.List(Of cItemData), ByVal tblName As String)
    MyBase.New(itemList, tblName)
  End Sub

  Public Overrides Sub ClearData()
    MyBase.ClearData()
    ' After the base reset, a cleared record starts as valid, so a newly entered insurer is active
    ' unless the user unchecks the flag.
    Me.有効フラグ = True
  End Sub

  Public Overrides Function LoadData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
    Return MyBase.LoadData_Ado(adoObj)
  End Function

  Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
    ' Returning False means a save never asks for confirmation before inserting a new row.
    Return False
  End Function

  Public Overrides Function SaveData_Ado(ByVal adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean
    If isNew Then
      'If isOKを返すためのif条件
    End If

    ' The cache refresh runs only after the base save succeeded, and a failed save returns False
    ' without touching the cache.
    If MyBase.SaveData_Ado(adoObj, isNew) = False Then
      Return False
    End If

    ' Refreshes cached insurer data, so that Get保険者情報 in the screen's duplicate-number check sees
    ' the saved row.
    mCashManager.Update管理情報_保険者情報(adoObj)

    Return True
  End Function

  Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
    If MyBase.DeleteData_Ado(adoObj) = False Then
      Return False
    End If

    ' Deleting refreshes the cache the same way, so the removed number no longer counts as taken.
    mCashManager.Update管理情報_保険者情報(adoObj)

    Return True
  End Function

End Class

''' <summary>
''' 保険者登録画面（県別に登録の一括登録可能。ただし選択した県内の厚労省のコードのみ）
''' </summary>
Public Class c登録_保険者画面
  Inherits 施設版.c画面_基本

  ''' <summary>
  ''' The same table name is used for the data object and for the duplicate-name query.
  ''' </summary>
  Public Const DB_TBL_NAME As String = "M_登録情報_保険者"

  Private WithEvents クライアントForm As f登録_保険者画面
  'データ 
  Private mFindStr As String = "[更新キー] = '{0}'"
  Private mKey1 As String = ""
  Private mKey2 As String = ""
  Private mKey3 As String = ""
  Private mKey4 As String = ""
  Private mOrderStr As String = ""

  Private mData As cデータ_登録_保険者
  ''' <summary>
  ''' Users whose current-month insurer number equals the shown insurer's code, rebuilt on each
  ''' screen load and used to block deletion.
  ''' </summary>
  Private mViewList() As cCashRiyosya
  Private WithEvents mふりがな As 施設版.IMEComp.Furigana
  ''' <summary>
  ''' Reentrancy guard for txtふりがな_Changed.
  ''' </summary>
  Private mIsEnter As Boolean

  Public Sub New()
    ' 
    ' クライアントFormのコンストラクタでの実行前の処理
    '
    クライアントForm = New f登録_保険者画面

    ' Controls stay hidden until クライアントForm_Myプログラム開始 shows them after loading.
    Me.初期処理前_コントロール非表示()
    ' Attaches the furigana helper to the name box, so IME conversions there raise
    ' mふりがな.Converted.
    Me.mふりがな = New 施設版.IMEComp.Furigana(Me.クライアントForm.txt保険者名)
    Me.AddHandler_Sub()

    Run.クライアントForm = Me.クライアントForm
    Run.クライアントFormLoadCompeted = True

    'データクラス初期化 
    Dim contorolList = MyBase.CreateControlList() '引数nothingでもどちらでも、お好きなほうを
    ' The data class is bound to this form's control list and the insurer table.
    Me.mData = New cデータ_登録_保険者(contorolList, DB_TBL_NAME)
  End Sub

  ''' <summary>
  ''' クライアントForm表示後にベースFormから呼ばれる
  ''' </summary>
  Public Overrides Sub クライアントForm_Myプログラム開始()
    'ここで、データクラスにデータを読みこむ
    Me.InvokeLoadData("", mFirstCare_共通情報.Selected保険者Key)

    ' InvokeLoadData was called with an empty findStr, so the stored template is kept and the
    ' selected key fills {0} before the data is pushed to the screen.
    Me.InvokeData2Screen()
    Me.bcShow利用者パネル(mFirstCare_共通情報.Selected保険者Key)

    Me.初期処理前_コントロール全表示()
    ' Passes True only when an insurer key is selected, and False for an empty key, which is a new
    ' entry.
    MyBase.初期状態_コントロール全有効化(mFirstCare_共通情報.Selected保険者Key <> "")

    '県別に登録ボタン
    Me.クライアントForm.btn県別に登録.Enabled = True

    Me.Notifyカテゴリ別共通リスト_Refresh()
  End Sub

  Public Overrides ReadOnly Property Is新規作成時の複写あり As Boolean
    Get
      Return False
    End Get
  End Property

  ''' <summary>
  ''' クライアントFormがアンデュされる時に、ベースFormから呼ばれる
  ''' </summary>
  Public Overrides Sub クライアントForm_Nothing()
    Me.クライアントForm = Nothing
  End Sub

  Public Overrides Function Getデータ_基本() As cデータ_基本
    Return Me.mData
  End Function

  Public Overrides Function Getフォーム_クライアント() As System.Windows.Forms.Form
    Return Me.クライアントForm
  End Function

  Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
    With Me.mData

      ' The provisional insurer number from d被保険者証新規作成 must stay valid, and unchecking its flag is
      ' rejected before any other check.
      If .保険者番号 = d被保険者証新規作成.Prefix仮保険者番号 Then
        If .有効フラグ = True Then
        Else
          MsgBox("「" & d被保険者証新規作成.Prefix仮保険者名 & "」は、無効にできません。")
          Return False
        End If
      End If

      If .保険者番号 = "" Then
        PropMsg.Show("6201", , "保険者番号")
        Me.クライアントForm.txt保険者番号.Focus()
        Return False
      End If

      ' Duplicate-number check: an empty cached key means the number is unused, and an equal key
      ' means it is the record being edited; any other key means another record owns it.
      Dim data As cデータ_保険者 = mCashManager.Get保険者情報(.保険者番号)
      If "" <> data.更新キー AndAlso data.更新キー <> .更新キー Then
        PropMsg.Show("8101", , "名称[" & data.保険者名 & "]")
        Me.クライアントForm.txt保険者番号.Focus()
        Return False
      End If

      If .保険者名_フリガナ = "" Then
        PropMsg.Show("6201", , "ふりがな")
        Me.クライアントForm.txtふりがな.Focus()
        Return False
      End If

      If .保険者名 = "" Then
        PropMsg.Show("6201", , "保険者名")
        Me.クライアントForm.txt保険者名.Focus()
        Return False
      End If
    End With

    Return True
  End Function

  Private Sub クライアントForm_最小化(ByVal sender As Object, ByVal e As System.EventArgs)
    If Me.クライアントForm Is Nothing = False Then
      'クライアントFormの表示/非表示と削除同期
      If Me.クライアントForm.Visible = True Then
        Me.カテゴリ別共通リスト_通常表示()
      Else
        Me.カテゴリ別共通リスト_非表示()
      End If
    End If
  End Sub

  Private Sub AddHandler_Sub()
    With Me.クライアントForm
      'Handles
      AddHandler .VisibleChanged, AddressOf クライアントForm_最小化
      AddHandler .txt保険者番号.TextBox1.TextChanged, AddressOf txt保険者番号_Changed
      AddHandler .txt保険者名.TextChanged, AddressOf txt保険者名_Changed
      AddHandler .txtふりがな.TextChanged, AddressOf txtふりがな_Changed
      '県別に登録ボタン
      AddHandler .btn県別に登録.Click, AddressOf btn県別に登録_Click
    End With
  End Sub

  Private Sub btn県別に登録_Click(sender As Object, e As EventArgs)
    ' The permission check runs before the dialog opens, so a user without save or new rights
    ' never sees it.
    If PropRes_.Is権限_保存または新規_可否確認() = False Then
      MsgBox("現在のログインユーザーでは、登録できません。")
      Exit Sub
    End If

    Dim diag = New dlg保険者県別設定()
    If diag.ShowDialog() = DialogResult.OK Then
    End If
  End Sub

  Private Sub txt保険者番号_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
    With Me.クライアントForm
      ' Auto-fill fires only for a numeric text of exactly 6 characters, for example when the
      ' sixth digit of a 6-digit number is typed.
      If fc.s文字関係.Is数値(.txt保険者番号.TextBox1.Text, True, True) = True AndAlso
        Len(.txt保険者番号.TextBox1.Text) = 6 Then
        Dim hoken = Find保険者_初期データ(.txt保険者番号.TextBox1.Text)
        ' The reading is overwritten whenever the lookup finds one, but the name is filled only
        ' when empty, so a name the user typed is kept.
        If "" <> hoken.保険者カナ Then
          .txtふりがな.Text = hoken.保険者カナ
          If "" = .txt保険者名.Text Then
            .txt保険者名.Text = hoken.保険者名称
          End If
        End If
      End If
    End With

  End Sub

  Private Sub txtふりがな_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
    ' Skips the update while a previous call is still running.
    If mIsEnter = True Then
      Return
    End If
    mIsEnter = True

    ' Mirrors the reading into the panel label.
    Me.クライアントForm.lbl名称ふりがな.Text = Me.クライアントForm.txtふりがな.Text

    mIsEnter = False
  End Sub

  Private Sub txt保険者名_Changed(ByVal sender As Object, ByVal e As System.EventArgs)
    Me.クライアントForm.lbl名称.Text = Me.クライアントForm.txt保険者名.Text
  End Sub

  ''' <summary>
  ''' 強制的に全てのデータを消去できるようにする(Data)
  ''' </summary>
  ''' <returns>データの全消去の正常終了の場合にTrueが返る事</returns>
  Public Overrides Function InvokeClearData() As Boolean
    MyBase.InvokeClearData()
    With Me.クライアントForm
      ' ReDim to -1 gives an empty array of Length 0, so the list has no rows and the delete
      ' guards find no users.
      ReDim Me.mViewList(-1)
      With .lst利用者一覧
        .ListClear()
        .Refresh()
      End With
      .txt保険者番号.Focus()
    End With
    Me.Notifyカテゴリ別共通リスト_非選択状態()
    Return True
  End Function

  ''' <summary>
  ''' データロード 実行関数
  ''' </summary>
  ''' <param name="findStr">条件文字列</param>
  ''' <param name="key1">条例文字列の中に埋め込まれているみkey1</param>
  ''' <param name="key2">条例文字列の中に埋め込まれているみkey2</param>
  ''' <param name="key3">条例文字列の中に埋め込まれているみkey3</param>
  ''' <param name="key4">条例文字列の中に埋め込まれているみkey4</param>
  ''' <param name="orderStr">必要な場合のSortソート条件</param>
  Public Sub InvokeLoadData(Optional findStr As String = "", Optional key1 As String = "",
                            Optional key2 As String = "", Optional key3 As String = "",
                            Optional key4 As String = "", Optional orderStr As String = "")
    ' A non-empty argument replaces the stored value for later calls, and an empty one leaves the
    ' stored value as it was.
    If findStr <> "" Then
      mFindStr = findStr
    End If
    If key1 <> "" Then
      mKey1 = key1
    End If
    If key2 <> "" Then
      mKey2 = key2
    End If
    If key3 <> "" Then
      mKey3 = key3
    End If
    If key4 <> "" Then
      mKey4 = key4
    End If
    If orderStr <> "" Then
      mOrderStr = orderStr
    End If
    ' Formats the template with the passed keys: with the default template, key1 "K" gives [更新キー]
    ' = 'K'.
    Me.mData.LoadData("", String.Format(mFindStr, key1, key2, key3, key4), "")
  End Sub

  Public Overrides Sub InvokeData2Screen()
    MyBase.InvokeData2Screen()
    ' Converts the selected key to the insurer code used to match users.
    Dim code = mCashManager.Get保険者コード_From更新キー(mFirstCare_共通情報.Selected保険者Key)
    Me.make保険者一覧リスト(code)
    Me.List2MySelectList()
    With Me.クライアントForm
      ' The number box is editable only while the record has no number, so an existing insurer's
      ' number cannot be changed here.
      .txt保険者番号.Enabled = mData.保険者番号 = ""
    End With
  End Sub

  Private Sub make保険者一覧リスト(hokensyaNo As String)
    ReDim Me.mViewList(-1)

    Dim ix As Integer = 0
    Dim riyosya As cCashRiyosya
    ' Scans every cached user and skips empty slots and rows without PK_Key; an empty hokensyaNo
    ' matches nobody and leaves the list empty.
    For i As Integer = 0 To mCashManager.mRiyosya.Length - 1
      riyosya = mCashManager.mRiyosya(i)
      If riyosya Is Nothing OrElse riyosya.PK_Key = "" Then
        Continue For
      End If
      ' 保険者番号
      If hokensyaNo <> "" AndAlso riyosya.システム当月_HihoHokensyaNo = hokensyaNo Then
        ' The array grows by one element per match, so its Length equals the match count.
        ReDim Preserve Me.mViewList(ix)
        Me.mViewList(ix) = riyosya
        ix += 1
      End If
    Next
  End Sub

  Private Sub List2MySelectList()
    Dim code As String = ""
    Dim com As FCLib.cComboData
    Dim s1 As String
    Dim s2 As String
    Dim s3 As String

    ' Start positions handed to cComboData for the columns after the name.
    Dim target1 As Integer = 170 '個人番号開始
    Dim target2 As Integer = 260 '被保険者番号開始

    Dim target3 As Integer = 320 '要介護度開始
    Dim target4 As Integer = 590 '認定期間

    Dim target5 As Integer = 680 '担当者

    With Me.クライアントForm.lst利用者一覧
      .ListClear()
      For i As Integer = 0 To Me.mViewList.Length - 1
        s1 = ""
        s2 = ""
        s3 = ""
        Dim c4 = ""
        Dim s5 = ""
        Dim s6 = ""
        With Me.mViewList(i)
          s1 = _
            " " & .simei
          ' The insured number is shown only when the current-month insurer number is set.
          If "" = .システム当月_HihoHokensyaNo Then
            s2 = ""
          Else
            s2 = .システム当月_HihoHihoNo
          End If
          s3 = .システム当月_HihoYokaigodo

          ' A null start date leaves the period column blank; otherwise both dates are shown as
          ' Japanese-era dates joined by ～.
          If FCLib.mAdo.isNullDate(.システム当月_HihoKaisiBi) Then
            '認定期間が登録されていない
            c4 = ""
          Else
            c4 = _
              "   " & fc.d日付関係.和暦YMD(.システム当月_HihoKaisiBi, False) & _
              " ～ " & _
              fc.d日付関係.和暦YMD(.システム当月_HihoSyuryoBi, False)
          End If

          '//担当者
          s5 = .TantosyaSimei
          '事業所
          Dim s_事業所No As String
          Dim s_事業所名 As String
          s_事業所No = ""
          s_事業所名 = ""
          ' Only the office name returned through s_事業所名 is displayed, and the office number is
          ' discarded.
          mCashManager.Get_サービス事業所情報_JigyosyoNo(43, .システム当月_HihoJigyosyo43, s_事業所No, s_事業所名, False, "", "")
          s6 = s_事業所名
          code = .PK_Key
        End With
        ' The user's PK_Key is stored as the row's code.
        com = New cComboData(s1, s2, target1, s3, target2, c4, target3, s5, target4, s6, target5, code)
        .ListAdd(com)
      Next

      .Refresh()
    End With

  End Sub

  Public Overrides Sub bcShow利用者パネル(更新キー As String)
    Dim コード As String = mCashManager.Get保険者コード_From更新キー(更新キー)
    Dim data = mCashManager.Get保険者情報(コード)
    With Me.クライアントForm
      ' The labels come from mData, which was loaded for the same key.
      .lbl名称ふりがな.Text = mData.保険者名_フリガナ
      .lbl名称.Text = mData.保険者名
    End With
  End Sub

  ''' <summary>
  ''' [保存]ボタンが押された時 コード 
  ''' </summary>
  Public Overrides Sub Click_保存ボタン(ByVal sender As Object, ByVal e As System.EventArgs)
    MyBase.Click_保存ボタン(sender, e)
  End Sub

  Public Overrides Sub bc保存成功()
    With mData
      ' Outside a list-click switch the whole screen reloads with the key that InvokeSaveData
      ' stored; while カテゴリ別共通リスト_Clicking runs, the reload is skipped.
      If mIs画面切替え直前 = False Then
        Me.クライアントForm_Myプログラム開始()
      Else
        Debug.Print("bc保存成功(): 別利用者のクリック時は、利用者リストのリフレッシュは最低必要なはず")
      End If
    End With
  End Sub

  Public Overrides Function bc保存時に二重登録の可否確認() As Boolean
    With mData
      Dim adoObj = fc.AdoObj_Seq
      ' Single quotes in the number and name are doubled before being embedded in the SQL text.
      adoObj.GetRs(String.Format("select * From {0} {1} [保険者番号] <> '{2}' And ([保険者名] = '{3}')",
                                DB_TBL_NAME,
                                mAdo.AdoMakeSqlWhere("", False),
                                Replace(.保険者番号, "'", "''"), Replace(.保険者名, "'", "''")))

      If adoObj.EOF = False Then
      End If
    End With
    Return True
  End Function

  Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
    Dim isSucc = MyBase.InvokeSaveData(isNew)
    If isSucc = True Then
      ' On success the saved record's key becomes the selected key, so the reload shows the saved
      ' insurer, including a newly added one.
      mFirstCare_共通情報.Selected保険者Key = Me.mData.更新キー
    End If
    Return isSucc
  End Function

  ''' <summary>
  ''' [削除]ボタンが押された時 
  ''' </summary>
  Public Overrides Sub Click_削除ボタン(sender As Object, e As EventArgs)
    ' The provisional insurer can never be deleted.
    If Me.mData.保険者番号 = d被保険者証新規作成.Prefix仮保険者番号 Then
      MsgBox("「" & d被保険者証新規作成.Prefix仮保険者名 & "」は、削除できません。")
      Exit Sub
    End If
    ' Any user listed for this insurer blocks deletion, based on the list built at the last screen
    ' load.
    If Me.mViewList IsNot Nothing AndAlso Me.mViewList.Length > 0 Then
      MsgBox("この保険者は、利用者の被保険者証に指定されているので削除できません。")
      Return
    End If

    MyBase.Click_削除ボタン(sender, e)
  End Sub

  ''' <summary>
  ''' データ削除ボタンの処理が実際に行われる部分
  ''' </summary>
  ''' <returns>削除のOK/NGを返す</returns>
  Public Overrides Function InvokeDeleteData() As Boolean
    Dim isNG = True '削除可能かの NG判定条件は、この関数から抜ける直前に記述する。

    ' The same guard is repeated here, so the delete path itself refuses while users reference the
    ' insurer.
    If Me.mViewList IsNot Nothing AndAlso Me.mViewList.Length > 0 Then
      MsgBox("この保険者は、利用者の被保険者証に指定されているので削除できません。")
      Return False
    End If

    Dim isOK = MyBase.InvokeDeleteData()
    If isOK = True Then
      ' After a successful delete the number is cleared and the insurer list selection is removed.
      Me.mData.保険者番号 = ""
      m保険者リスト.UnSelectHokensyaList()
    End If
    Return isOK
  End Function

  Private Sub mふりがな_Converted(ByVal sender As Object, ByVal e As 施設版.IMEComp.ConvertedEventArgs) Handles mふりがな.Converted
    ' Each IME conversion in the name box appends its reading, so a name typed in parts builds up
    ' the full reading.
    Me.クライアントForm.txtふりがな.Text &= e.FuriganaString
  End Sub

  '/************************************************************************
  '*                     モデル共通関数のオーバーライド                    *
  '************************************************************************/
  Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
    MyBase.bcカテゴリ別共通リスト_Refresh()
    Me.Notifyカテゴリ別共通リスト_Refresh()
  End Sub

  Dim mIs画面切替え直前 As Boolean = False
  Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
    ' The flag is set only around the base handling, so bc保存成功 can tell that a save triggered by
    ' the switch is running.
    mIs画面切替え直前 = True
    MyBase.カテゴリ別共通リスト_Clicking(isCancel)
    mIs画面切替え直前 = False
  End Sub

  Public Overrides Sub カテゴリ別共通リスト_Click(ByVal 更新キー As String)
    ' An empty key is ignored and the current screen stays as it is.
    If 更新キー = "" Then
      Return
    End If

    mFirstCare_共通情報.Selected保険者Key = 更新キー
    Me.クライアントForm_Myプログラム開始()
  End Sub

  ''' <summary>
  ''' Tells the base class that this screen uses the insurer list.
  ''' </summary>
  Public Overrides Function 選択タブとカテゴリ別_共通リスト表示() As en.XXリスト表示
    '選択タブ時、通常の画面では、モデルの標準動作
    'と一致するものは省略可能

    Return en.XXリスト表示.保険者情報リスト
  End Function

End Class
