' Edits per-user care records, each holding a 作成日, a 食事区分, 主食形態 and 副食形態 choice for breakfast,
' lunch and dinner, and a remark, on top of the user-list screen base. The 作成日 combo lists the
' selected user's records newest first. Picking an entry runs the load handler, which first offers
' to save pending edits and then copies the record from listケア情報 into the controls. Editing any
' input only enables the save button, and that enabled button is the signal of unsaved changes
' checked before switching record or user. Save and delete lock the database, rebuild the combo
' and refresh the user list's latest-record summary, while handlers are detached around
' programmatic control changes so filling the form neither counts as an edit nor reloads a record.
Imports FCLib
Imports FCLib.fc.d日付関係

Public Class c日常業務_ケア情報
   Inherits c画面_基本_利用者リストあり

   Private WithEvents クライアントForm As f日常常務_ケア情報

   ''' <summary>
   ''' Record shown or being edited; replaced by a blank instance in Newケア情報 and by an entry of
   ''' listケア情報 when a 作成日 is picked.
   ''' </summary>
   Private mData As cデータ_登録_ケア情報
   ''' <summary>
   ''' Every loaded 食種 name by its PK, whatever its 区分.
   ''' </summary>
   Private list食種 As Dictionary(Of Integer, String)
   ''' <summary>
   ''' Stored 作成日 strings of the selected user's records, in the yyyy/MM/dd form they are saved in,
   ''' used by checkケア情報 to reject duplicate dates.
   ''' </summary>
   Private list作成日 As List(Of String)
   ''' <summary>
   ''' Records keyed by the same index that each 作成日 combo entry carries as its DictionaryEntry key.
   ''' </summary>
   Private listケア情報 As Dictionary(Of Integer, cデータ_登録_ケア情報)
   ''' <summary>
   ''' Set in 新規作成のデータ複写後の処理 and read in Click_新規ボタン after the base dialog returns, so a copy keeps
   ''' the copied values instead of a cleared form.
   ''' </summary>
   Private isCopyData As Boolean = False
   ''' <summary>
   ''' Result of the last Saveケア情報; callers reset it to False first, so an early return on failed
   ''' validation also reads as a failed save.
   ''' </summary>
   Private is保存成功 As Boolean = False
   ''' <summary>
   ''' Combo index restored when the user cancels the save prompt raised by picking another 作成日; -1
   ''' while a new record is being entered.
   ''' </summary>
   Private old作成日Index As Integer = -1
   ''' <summary>
   ''' True while the form holds no stored record; makes Saveケア情報 take the new-record path and
   ''' disables copying in the new-record dialog.
   ''' </summary>
   Private isNewData As Boolean = True
   Private mIs画面切替え直前 As Boolean = False
   ''' <summary>
   ''' Last user key handled by カテゴリ別共通リスト_Click, so a repeated click on the same user does not
   ''' rebuild the form.
   ''' </summary>
   Private Old_Selected利用者Key As String

   Public Overrides Function IsDataOK(isNew As Boolean) As Boolean
   End Function
   Public Overrides Function Getデータ_基本() As cデータ_基本
      Return mData
   End Function
   Public Overrides Function Getフォーム_クライアント() As Form
      Return クライアントForm
   End Function
   Public Overrides Sub クライアントForm_Nothing()
      Me.クライアントForm = Nothing
   End Sub
   ''' <summary>
   ''' Resets the form for the current user: with no user selected, the inputs, combo and 新規 stay
   ''' disabled; otherwise the list is reloaded and its first entry is selected.
   ''' </summary>
   Public Overrides Sub クライアントForm_Myプログラム開始()
      isNewData = True

      If mFirstCare_共通情報.Selected利用者Key = "" Then
         Newケア情報(False, True)
         クライアントForm.cbx作成日.Enabled = False
         クライアントForm.btn新規.Enabled = False
      Else
         ' Cleared before the list is read again: the list reselects the entry shown, whose index the newest's may already be.
         Newケア情報(False, True)
         setケア情報リスト()
         With クライアントForm
            If .cbx作成日.Items.Count > 0 Then
               .cbx作成日.Enabled = True
               ' Index 0 is the latest 作成日 because the list is read in descending date order;
               ' selecting it loads that record through the attached combo handler.
               .cbx作成日.SelectedIndex = 0
               old作成日Index = 0
            Else
               .cbx作成日.Enabled = False
            End If
         End With

      End If
      bcShow利用者パネル(mFirstCare_共通情報.Selected利用者Key)
   End Sub
   Public Overrides ReadOnly Property Is新規作成の許可あり() As Boolean
      Get
         Return True
      End Get
   End Property
   Public Overrides ReadOnly Property Is新規作成時の複写あり() As Boolean
      Get
         Return True
      End Get
   End Property
   ''' <summary>
   ''' Copy is offered only while an existing record is displayed, that is after the load handler
   ''' has set isNewData to False.
   ''' </summary>
   Public Overrides ReadOnly Property Is新規作成時のダイアログで複写を有効にする() As Boolean
      Get
         Return (Not isNewData)
      End Get
   End Property
   ''' <summary>
   ''' The combo handler is detached so clearing the selection neither loads a record nor prompts to
   ''' save; the copied field values remain in the controls and only the date is reset to now.
   ''' </summary>
   Public Overrides Sub 新規作成のデータ複写後の処理()
      HandlerControl作成日(False)

      isNewData = True
      クライアントForm.cbx作成日.SelectedIndex = -1
      クライアントForm.date作成日._My日付 = Now
      isCopyData = True

      HandlerControl作成日(True)
   End Sub
   ''' <summary>
   ''' isCopyData is cleared before the base dialog so only a copy made during this dialog counts.
   ''' </summary>
   Public Overrides Sub Click_新規ボタン(sender As Object, e As EventArgs)
      Dim isNew As Boolean
      isCopyData = False
      MyBase.Click_新規ボタン(sender, e)

      If m新規作成ダイアログ_Closeステータス = FCLib.en.保存ボタン_ステータス.保存に失敗またはキャンセル Then
         Return
      End If


      ' Without a copy the inputs are cleared and enabled with every button off until the first
      ' edit; with a copy, save is enabled at once since the copied values are already filled in.
      If Not isCopyData Then
         setケア情報リスト()
         isNew = True
         Newケア情報(True, isNew)
         btnStateChanging(False, False, False)
      Else
         btnStateChanging(False, True, False)
      End If

      With クライアントForm
         .txt備考.Focus()
         .cbx作成日.Enabled = False
         ' Clearing the combo with its handler detached keeps the pending entry from being
         ' replaced by a stored record; old作成日Index -1 lets a later cancel return to no selection.
         HandlerControl作成日(False)
         .cbx作成日.SelectedIndex = -1
         HandlerControl作成日(True)
         old作成日Index = -1
      End With
   End Sub

   Public Overrides Sub bcカテゴリ別共通リスト_Refresh()
      MyBase.bcカテゴリ別共通リスト_Refresh()
      Notifyカテゴリ別共通リスト_Refresh()
   End Sub
   ''' <summary>
   ''' Runs before switching user: with unsaved edits the base save dialog runs; a save continues
   ''' the switch only when Saveケア情報 succeeds, "no change" continues, and any other answer cancels
   ''' the switch.
   ''' </summary>
   Public Overrides Sub カテゴリ別共通リスト_Clicking(ByRef isCancel As Boolean)
      mIs画面切替え直前 = True
      is保存成功 = False
      isCancel = False
      If クライアントForm.btn保存.Enabled = True Then
         MyBase.Click_保存ボタン(Nothing, Nothing)
         Me.IsUpdate = False
         Select Case mClick保存ボタン_ステータス
            Case FCLib.en.保存ボタン_ステータス.保存してから済み
               Saveケア情報()
               isCancel = Not is保存成功
            Case FCLib.en.保存ボタン_ステータス.閉じる場合_保持データ変更なし
            Case Else
               isCancel = True
         End Select
      End If
      MyBase.カテゴリ別共通リスト_Clicking(isCancel)

      mIs画面切替え直前 = False

   End Sub
   ''' <summary>
   ''' Empty keys are ignored, and the form is rebuilt only when the key differs from the last one
   ''' handled.
   ''' </summary>
   Public Overrides Sub カテゴリ別共通リスト_Click(PK_Riyosya As String)
      If PK_Riyosya = "" Then
         Return
      End If
      If Old_Selected利用者Key <> PK_Riyosya Then
         Old_Selected利用者Key = PK_Riyosya
         クライアントForm_Myプログラム開始()
      End If
   End Sub

   ''' <summary>
   ''' Fills the user panel from cached user data; does nothing when the form has no panel.
   ''' </summary>
   Public Overrides Sub bcShow利用者パネル(PK_Key As String)
      Dim obj As cCashRiyosya

      If クライアントForm.My利用者パネル1 Is Nothing Then Return
      obj = mCashManager.Get利用者情報(PK_Key)
      m利用者パネル情報.Set利用者パネル情報(クライアントForm.My利用者パネル1, obj, Date.MinValue, True)
   End Sub

   ''' <summary>
   ''' Recomputes the user's latest 作成番号 and 作成日 from the care table, reloads the cache and
   ''' refreshes the user list; save and delete call it whether or not they succeeded.
   ''' </summary>
   Private Sub 利用者リスト更新()
      mBrivariaModule.利用者個人_計画書作成日_update(cデータ_登録_ケア情報.TBL_NAME, "作成番号", "ケア情報_最新作成番号", "作成日", "ケア情報_最新作成日", True, "", Nothing)
      mCashManager.ReloadCashData(False)
      m利用者リスト.RefreshRiyosyaList()
   End Sub
   ''' <summary>
   ''' The meal combos are filled before any handler is attached, so filling them fires nothing;
   ''' then the combo, buttons and field handlers are wired and the form is registered with Run.
   ''' </summary>
   Public Sub New()
      クライアントForm = New f日常常務_ケア情報

      make食種ListData()

      HandlerControl作成日(True)
      AddHandler クライアントForm.btn新規.Click, AddressOf Me.Click_新規ボタン

      AddHandler クライアントForm.btn保存.Click, AddressOf クライアントForm_btn保存Click
      AddHandler クライアントForm.btn削除.Click, AddressOf クライアントForm_btn削除Click

      HandlerControl(True)
      Run.クライアントForm = Me.クライアントForm
      Run.クライアントFormLoadCompeted = True
   End Sub
   ''' <summary>
   ''' Calls must alternate add and remove, because a second AddHandler for the same delegate would
   ''' run the handler twice per change.
   ''' </summary>
   Private Sub HandlerControl作成日(added As Boolean)
      If added Then
         AddHandler クライアントForm.cbx作成日.SelectedIndexChanged, AddressOf クライアントForm_ケア情報データ_Changed
      Else
         RemoveHandler クライアントForm.cbx作成日.SelectedIndexChanged, AddressOf クライアントForm_ケア情報データ_Changed
      End If
   End Sub
   ''' <summary>
   ''' Field handlers whose only effect is to mark the form as edited by enabling save.
   ''' </summary>
   Private Sub HandlerControl(added As Boolean)
      If added Then
         AddHandler クライアントForm.date作成日._MyTextChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx食事区分_朝食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx主食形態_朝食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx副食形態_朝食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx食事区分_昼食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx主食形態_昼食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx副食形態_昼食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx食事区分_夕食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx主食形態_夕食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.cbx副食形態_夕食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         AddHandler クライアントForm.txt備考.TextChanged, AddressOf クライアントForm_ケア情報_Changed
      Else
         RemoveHandler クライアントForm.date作成日._MyTextChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx食事区分_朝食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx主食形態_朝食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx副食形態_朝食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx食事区分_昼食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx主食形態_昼食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx副食形態_昼食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx食事区分_夕食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx主食形態_夕食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.cbx副食形態_夕食.SelectedIndexChanged, AddressOf クライアントForm_ケア情報_Changed
         RemoveHandler クライアントForm.txt備考.TextChanged, AddressOf クライアントForm_ケア情報_Changed
      End If
   End Sub
   ''' <summary>
   ''' Replaces mData with a blank record and sets every input's Enabled state; with isNew the
   ''' selections and remark are cleared while field handlers are detached, so clearing does not
   ''' enable save. Leaves only 新規 enabled.
   ''' </summary>
   Private Sub Newケア情報(enabled As Boolean, isNew As Boolean)
      mData = New cデータ_登録_ケア情報
      Me.IsUpdate = False

      With クライアントForm
         .date作成日._My日付 = Now
         .date作成日.Enabled = enabled
         .cbx食事区分_朝食.Enabled = enabled
         .cbx主食形態_朝食.Enabled = enabled
         .cbx副食形態_朝食.Enabled = enabled
         .cbx食事区分_昼食.Enabled = enabled
         .cbx主食形態_昼食.Enabled = enabled
         .cbx副食形態_昼食.Enabled = enabled
         .cbx食事区分_夕食.Enabled = enabled
         .cbx主食形態_夕食.Enabled = enabled
         .cbx副食形態_夕食.Enabled = enabled
         .txt備考.Enabled = enabled

         If isNew Then
            HandlerControl(False)
            .cbx食事区分_朝食.SelectedIndex = -1
            .cbx主食形態_朝食.SelectedIndex = -1
            .cbx副食形態_朝食.SelectedIndex = -1
            .cbx食事区分_昼食.SelectedIndex = -1
            .cbx主食形態_昼食.SelectedIndex = -1
            .cbx副食形態_昼食.SelectedIndex = -1
            .cbx食事区分_夕食.SelectedIndex = -1
            .cbx主食形態_夕食.SelectedIndex = -1
            .cbx副食形態_夕食.SelectedIndex = -1
            .txt備考.Text = ""
            HandlerControl(True)
         End If
      End With

      btnStateChanging(True, False, False)
   End Sub

   Private Sub btnStateChanging(isNew As Boolean, isSave As Boolean, isDelete As Boolean)
      With クライアントForm
         .btn新規.Enabled = isNew
         .btn保存.Enabled = isSave
         .btn削除.Enabled = isDelete
      End With
   End Sub
   ''' <summary>
   ''' Collects every failed rule and shows them together in one message box, returning False if any
   ''' rule failed.
   ''' </summary>
   Private Function checkケア情報() As Boolean
      Dim rtn As Boolean = True
      Dim msg As New List(Of String)

      With クライアントForm
         If mData.更新キー = "" Then
            ' Duplicate check for a new entry. The picked date, written as it is stored (yyyy/MM/dd),
            ' must not equal any stored 作成日 string.
            If list作成日.Contains(.date作成日._My日付.ToString("yyyy/MM/dd")) = True Then
               msg.Add("指定した作成日のケア情報が既に存在していますので保存できません。")
            End If
         ElseIf (CDate(mData.作成日) <> .date作成日._My日付) Then
            ' A stored record is checked only when its date was changed, so keeping its own date
            ' is no duplicate. Example: a record moved from 2021/04/01 to 2021/05/01 fails if
            ' 2021/05/01 is already in list作成日.
            If list作成日.Contains(.date作成日._My日付.ToString("yyyy/MM/dd")) = True Then
               msg.Add("指定した作成日のケア情報が既に存在していますので保存できません。")
            End If
         End If

         ' Date.MinValue formats as 00010101, so this catches a date that was never set.
         If .date作成日._My日付.ToString("yyyyMMdd").Equals("00010101") Then
            msg.Add("作成日は必須ですので入力してください。")
         End If

         If .cbx食事区分_朝食.SelectedIndex < 0 Then
            msg.Add("朝食の食事区分は必須ですので選択してください。")
         End If

         If .cbx主食形態_朝食.SelectedIndex < 0 Then
            msg.Add("朝食の主食形態は必須ですので選択してください。")
         End If

         If .cbx副食形態_朝食.SelectedIndex < 0 Then
            msg.Add("朝食の副食形態は必須ですので選択してください。")
         End If

         If .cbx食事区分_昼食.SelectedIndex < 0 Then
            msg.Add("昼食の食事区分は必須ですので選択してください。")
         End If

         If .cbx主食形態_昼食.SelectedIndex < 0 Then
            msg.Add("昼食の主食形態は必須ですので選択してください。")
         End If

         If .cbx副食形態_昼食.SelectedIndex < 0 Then
            msg.Add("昼食の副食形態は必須ですので選択してください。")
         End If

         If .cbx食事区分_夕食.SelectedIndex < 0 Then
            msg.Add("夕食の食事区分は必須ですので選択してください。")
         End If

         If .cbx主食形態_夕食.SelectedIndex < 0 Then
            msg.Add("夕食の主食形態は必須ですので選択してください。")
         End If

         If .cbx副食形態_夕食.SelectedIndex < 0 Then
            msg.Add("夕食の副食形態は必須ですので選択してください。")
         End If

         If .txt備考.Text.Length > 100 Then
            msg.Add("食事についての備考は最大100文字以内で入力してください。")
         End If
      End With

      If msg.Count > 0 Then
         MsgBox(String.Join(vbCrLf, msg))
         rtn = False
      End If

      Return rtn
   End Function
   ''' <summary>
   ''' Runs when another 作成日 is picked. Both handler sets are detached first so restoring the old
   ''' index, the list rebuild inside Saveケア情報 and filling the fields cannot re-enter this handler
   ''' or enable save.
   ''' </summary>
   Private Sub クライアントForm_ケア情報データ_Changed(sender As Object, e As EventArgs)
      HandlerControl作成日(False)
      HandlerControl(False)
      With クライアントForm
         is保存成功 = False
         Dim is保存ダイアログで編集作成日をキャンセル = False
         If .btn保存.Enabled = True Then
            MyBase.Click_保存ボタン(Nothing, Nothing)
            Select Case mClick保存ボタン_ステータス
               Case FCLib.en.保存ボタン_ステータス.保存してから済み
                  ' isChanged作成日 True keeps Saveケア情報 from resetting the combo, so the entry just
                  ' picked, reselected by setケア情報リスト, stays selected.
                  Saveケア情報(True)
                  is保存ダイアログで編集作成日をキャンセル = Not is保存成功
               Case FCLib.en.保存ボタン_ステータス.閉じる場合_保持データ変更なし
               Case Else
                  is保存ダイアログで編集作成日をキャンセル = True
            End Select
         End If
         If is保存ダイアログで編集作成日をキャンセル Then
            ' Save was declined or failed: the previous entry is reselected and the unsaved edits
            ' stay in the form.
            .cbx作成日.SelectedIndex = old作成日Index

            HandlerControl(True)
            HandlerControl作成日(True)
            Return
         End If
         old作成日Index = .cbx作成日.SelectedIndex
         ' Inputs are enabled without clearing, and each field is then overwritten from the chosen
         ' record.
         Newケア情報(True, False)
         Dim ce As DictionaryEntry = .cbx作成日.SelectedItem
         ' The combo key is the index into listケア情報 assigned by setケア情報リスト.
         mData = listケア情報(CInt(ce.Key))

         .date作成日._My日付 = DateJp.Parse(mData.作成日)

         ' Selects the item whose DictionaryEntry key equals the stored 食種 PK; if no item matches,
         ' the combo keeps whatever it showed before.
         Dim setIndexCombo = Sub(ByRef cmb As ComboBox, value As Integer)
                                For i As Integer = 0 To cmb.Items.Count - 1
                                   Dim item As DictionaryEntry = cmb.Items(i)
                                   If CInt(item.Key) = value Then
                                      cmb.SelectedIndex = i
                                      Exit For
                                   End If
                                Next
                             End Sub

         setIndexCombo(.cbx食事区分_朝食, mData.FK食種_食事区分_朝食)
         setIndexCombo(.cbx食事区分_昼食, mData.FK食種_食事区分_昼食)
         setIndexCombo(.cbx食事区分_夕食, mData.FK食種_食事区分_夕食)
         setIndexCombo(.cbx主食形態_朝食, mData.FK食種_主食形態_朝食)
         setIndexCombo(.cbx主食形態_昼食, mData.FK食種_主食形態_昼食)
         setIndexCombo(.cbx主食形態_夕食, mData.FK食種_主食形態_夕食)
         setIndexCombo(.cbx副食形態_朝食, mData.FK食種_副食形態_朝食)
         setIndexCombo(.cbx副食形態_昼食, mData.FK食種_副食形態_昼食)
         setIndexCombo(.cbx副食形態_夕食, mData.FK食種_副食形態_夕食)

         ' Chr(11) characters in the stored remark are shown as CR LF line breaks.
         .txt備考.Text = Replace(mData.備考, Chr(11), vbCrLf)

         isNewData = False
      End With
      HandlerControl(True)
      ' A loaded record can be deleted but has no edits, so save stays off until a field changes.
      btnStateChanging(True, False, True)
      HandlerControl作成日(True)
   End Sub

   Private Sub クライアントForm_ケア情報_Changed(sender As Object, e As EventArgs)
      btnStateChanging(クライアントForm.btn新規.Enabled, True, クライアントForm.btn削除.Enabled)
   End Sub
   Private Sub クライアントForm_btn保存Click(sender As Object, e As EventArgs)
      Saveケア情報()
   End Sub
   Private Sub クライアントForm_btn削除Click(sender As Object, e As EventArgs)
      Deleteケア情報()
   End Sub
   ''' <summary>
   ''' Rebuilds listケア情報, list作成日 and the combo for the selected user, newest 作成日 first, then
   ''' reselects the entry whose date text matches the one selected before, or leaves none selected.
   ''' </summary>
   Private Sub setケア情報リスト()

      Dim where As String = ""
      ' Single quotes are doubled so the key stays inside the quoted SQL literal.
      where = "[FK_利用者] = '" & Replace(mFirstCare_共通情報.Selected利用者Key, "'", "''") & "'"
      Dim l As List(Of cデータ_登録_ケア情報) = cデータ_登録_ケア情報.MakeリストOf基本データ(Of cデータ_登録_ケア情報)(cデータ_登録_ケア情報.TBL_NAME(), where, "作成日 desc", "")
      listケア情報 = New Dictionary(Of Integer, cデータ_登録_ケア情報)
      list作成日 = New List(Of String)
      Dim txt作成日 As String = String.Empty

      If クライアントForm.cbx作成日.SelectedItem IsNot Nothing Then
         Dim e As DictionaryEntry = クライアントForm.cbx作成日.SelectedItem
         ' Mid from position 4 drops the three-digit sequence number, so matching uses only the
         ' date part, which survives renumbering.
         txt作成日 = Mid(e.Value.ToString, 4)
      End If

      クライアントForm.cbx作成日.Items.Clear()

      For i As Integer = 0 To l.Count - 1
         Dim o As cデータ_登録_ケア情報 = l(i)
         listケア情報.Add(i, l(i))
         list作成日.Add(o.作成日)
         ' Numbers count down from the total so the oldest record is 001; with three records the
         ' entries read 003, 002, 001 from the newest.
         Dim n As Integer = l.Count - i
         クライアントForm.cbx作成日.Items.Add(New DictionaryEntry(i, Format(n, "0##") & " " & 和暦YMD(DateJp.Parse(o.作成日), False)))
      Next
      クライアントForm.cbx作成日.ValueMember = "key"
      クライアントForm.cbx作成日.DisplayMember = "value"

      Dim idx As Integer = -1
      For i As Integer = 0 To クライアントForm.cbx作成日.Items.Count - 1
         Dim e As DictionaryEntry = クライアントForm.cbx作成日.Items(i)
         Dim val As String = Mid(e.Value.ToString, 4)
         If val = txt作成日 Then
            idx = i
            Exit For
         End If
      Next
      クライアントForm.cbx作成日.SelectedIndex = idx
   End Sub
   ''' <summary>
   ''' Clears the nine meal combos and refills them from 食種 rows with [無効] = 1 in PK order: 区分 0
   ''' goes to the 食事区分 combos, 1 to 主食形態 and 2 to 副食形態, each for all three meals; any other 区分
   ''' reaches only list食種.
   ''' </summary>
   Private Sub make食種ListData()
      list食種 = New Dictionary(Of Integer, String)
      With クライアントForm
         Dim setコンボリストの状態 = Sub(ByRef cmb As ComboBox)
                                  cmb.Items.Clear()
                                  cmb.ValueMember = "key"
                                  cmb.DisplayMember = "value"
                               End Sub

         setコンボリストの状態(.cbx食事区分_朝食)
         setコンボリストの状態(.cbx主食形態_朝食)
         setコンボリストの状態(.cbx副食形態_朝食)
         setコンボリストの状態(.cbx食事区分_昼食)
         setコンボリストの状態(.cbx主食形態_昼食)
         setコンボリストの状態(.cbx副食形態_昼食)
         setコンボリストの状態(.cbx食事区分_夕食)
         setコンボリストの状態(.cbx主食形態_夕食)
         setコンボリストの状態(.cbx副食形態_夕食)
      End With
      Dim where As String = ""
      where = "[無効] = 1"
      Dim l As List(Of cデータ_登録_食種) = cデータ_登録_食種.MakeリストOf基本データ(Of cデータ_登録_食種)(cデータ_登録_食種.TBL_NAME(), where, "[PK_食種] ASC", "")
      For i As Integer = 0 To l.Count - 1
         Dim o As cデータ_登録_食種 = l(i)
         Dim key As Integer = o.PK_食種
         Dim value As String = o.名称
         Dim kbn As Integer = o.区分
         list食種.Add(key, value)
         If kbn = 0 Then
            クライアントForm.cbx食事区分_朝食.Items.Add(New DictionaryEntry(key, value))
            クライアントForm.cbx食事区分_昼食.Items.Add(New DictionaryEntry(key, value))
            クライアントForm.cbx食事区分_夕食.Items.Add(New DictionaryEntry(key, value))

         ElseIf kbn = 1 Then
            クライアントForm.cbx主食形態_朝食.Items.Add(New DictionaryEntry(key, value))
            クライアントForm.cbx主食形態_昼食.Items.Add(New DictionaryEntry(key, value))
            クライアントForm.cbx主食形態_夕食.Items.Add(New DictionaryEntry(key, value))

         ElseIf kbn = 2 Then
            クライアントForm.cbx副食形態_朝食.Items.Add(New DictionaryEntry(key, value))
            クライアントForm.cbx副食形態_昼食.Items.Add(New DictionaryEntry(key, value))
            クライアントForm.cbx副食形態_夕食.Items.Add(New DictionaryEntry(key, value))

         End If
      Next
   End Sub
   ''' <summary>
   ''' Validates, copies the controls into mData, writes it under a database lock and rebuilds the
   ''' list; is保存成功 reports the outcome to callers.
   ''' </summary>
   Private Sub Saveケア情報(Optional isChanged作成日 As Boolean = False)
      If Not checkケア情報() Then Return
      Dim ado As cAdo = Nothing
      Dim IsSaveOK As Boolean = False
      Dim isUpdata As Boolean
      ' isUpdata is True for a record without 更新キー or while isNewData is set; it is passed to
      ' SaveData_Ado and picks which recordset query is opened below.
      If mData.更新キー = "" OrElse isNewData = True Then
         isUpdata = True
      End If

      Try
         With クライアントForm
            mData.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            ' Stored in the same yyyy/MM/dd form that checkケア情報 compares against list作成日.
            mData.作成日 = .date作成日._My日付.ToString("yyyy/MM/dd")
            ' SelectedItem is not Nothing here because checkケア情報 already required a selection in
            ' every combo.
            mData.FK食種_食事区分_朝食 = Int32.Parse(CType(.cbx食事区分_朝食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.FK食種_主食形態_朝食 = Int32.Parse(CType(.cbx主食形態_朝食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.FK食種_副食形態_朝食 = Int32.Parse(CType(.cbx副食形態_朝食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.FK食種_食事区分_昼食 = Int32.Parse(CType(.cbx食事区分_昼食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.FK食種_主食形態_昼食 = Int32.Parse(CType(.cbx主食形態_昼食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.FK食種_副食形態_昼食 = Int32.Parse(CType(.cbx副食形態_昼食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.FK食種_食事区分_夕食 = Int32.Parse(CType(.cbx食事区分_夕食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.FK食種_主食形態_夕食 = Int32.Parse(CType(.cbx主食形態_夕食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.FK食種_副食形態_夕食 = Int32.Parse(CType(.cbx副食形態_夕食.SelectedItem, DictionaryEntry).Key.ToString())
            mData.備考 = .txt備考.Text

            ado = mLock.LockDB(FCLib.en.LOCK_TYPE.データベース)

            If isUpdata Then
               ado.GetRs_Update(cデータ_登録_ケア情報.TBL_NAME, FCLib.mV4_Ado.SQL_検索_更新キー("", False))
            Else
               ado.GetRs_Update(cデータ_登録_ケア情報.TBL_NAME, String.Format("[更新キー] = '{0}'", Replace(mData.更新キー, "'", "''")))
            End If

            mData.SaveData_Ado(ado, isUpdata)

            mCashManager.Update管理情報_利用者基本(ado, Old_Selected利用者Key)

            IsSaveOK = True
         End With
      Catch ex As Exception
         MsgBox("保存に失敗しました - " & ex.Message)
      Finally
         ' Save is disabled before the list is rebuilt, so a reselection that fires the load
         ' handler finds no pending edits and skips the save prompt.
         If IsSaveOK Then
            mLock.UnLockDB(ado, "", Date.MinValue)
            クライアントForm.btn保存.Enabled = False
            setケア情報リスト()
            ' Outside the combo-change path, or when nothing was reselected, the combo is
            ' re-enabled; a new record then selects index 0, the latest 作成日, which the handler
            ' loads.
            If isChanged作成日 = False OrElse クライアントForm.cbx作成日.SelectedIndex < 0 Then
               クライアントForm.cbx作成日.Enabled = True
               If isUpdata Then
                  クライアントForm.cbx作成日.SelectedIndex = 0
               Else
               End If
               old作成日Index = クライアントForm.cbx作成日.SelectedIndex
            End If
            Me.IsUpdate = False
         Else
            ' The lock is cancelled instead of released when any step failed.
            Call mLock.CancelLockDB(ado)
         End If
         利用者リスト更新()
         is保存成功 = IsSaveOK
      End Try
   End Sub
   ''' <summary>
   ''' After a Yes answer, deletes each row with mData's 更新キー under a database lock, then reloads
   ''' the list and shows the latest remaining record, or disables the combo when none remain.
   ''' </summary>
   Private Sub Deleteケア情報()
      Dim ado As cAdo = Nothing
      Dim IsSaveOK As Boolean = False

      If MsgBox("削除しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
         Return
      End If

      Try
         ado = mLock.LockDB(FCLib.en.LOCK_TYPE.データベース)

         For Each row As cAdo In New SelectUpdate(cデータ_登録_ケア情報.TBL_NAME, String.Format("[更新キー] = '{0}'", Replace(mData.更新キー, "'", "''")), Nothing)
            row.Delete()
            row.Update()
         Next

         mCashManager.Update管理情報_利用者基本(ado, Old_Selected利用者Key)

         IsSaveOK = True
      Catch ex As Exception
         MsgBox("削除に失敗しました - " & ex.Message)
      Finally
         If IsSaveOK Then
            mLock.UnLockDB(ado, "", Date.MinValue)

            setケア情報リスト()

            ' Newケア情報 disables save first, so selecting index 0 loads the latest record without a
            ' save prompt.
            Newケア情報(False, True)
            If クライアントForm.cbx作成日.Items.Count > 0 Then
               クライアントForm.cbx作成日.Enabled = True
               クライアントForm.cbx作成日.SelectedIndex = 0
               old作成日Index = 0
            Else
               クライアントForm.cbx作成日.Enabled = False
            End If
         Else
            Call mLock.CancelLockDB(ado)
         End If
         利用者リスト更新()
      End Try
   End Sub
End Class
