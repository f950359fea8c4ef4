' Moves care-record search conditions between a per-user XML file, an in-memory condition object
' and the controls of the search-settings dialog. Construction attaches handlers, resets the
' controls to defaults, overlays the logged-in user's saved entry from the XML, then snapshots the
' form into _p検索条件. Opening the dialog pushes that snapshot back onto the controls. Search checks
' the dates, merges the form into the XML user list, rewrites the file and re-snapshots; Cancel
' restores the snapshot instead. The category and job-type rows are built in code, and their
' counts set the array sizes stored per user.
Imports FCLib

''' <summary>
''' ケア記録・検索設定画面の（データクラスに対しての）入出力処理
''' 全ての操作は、ｘｍｌにより始まり、ｘｍｌで終わる。
''' 　−＞Ｘｍｌの内容を元に、Classを作成。
''' 　−＞フォームに表示。
''' 　−＞閉じた時に、フォームの内容をXMLに書き戻す。
''' </summary>
''' <remarks></remarks>
Public Class cケア記録_画面制御_検索設定
	''' <summary>
	''' Last accepted condition set. makeClassFromForm rebuilds it from the form after loading,
	''' searching and clearing, and OpenForm and Cancel push it back onto the controls.
	''' </summary>
	Private _p検索条件 As cケア記録_データ_検索条件.検索条件

	''' <summary>
	''' Linkage-record sub-control, created once per instance. SetClassToForm adds it to pnl連携記録
	''' only when its system-name list has items, and SetClassFromForm reads its radio button,
	''' checkbox and selected rows directly.
	''' </summary>
	Private m連携記録Ctl As New ケア記録_検索_連携記録Ctl

	Public ReadOnly Property get検索条件セット() As cケア記録_データ_検索条件.検索条件
		Get
			Return _p検索条件
		End Get
	End Property

	''' <summary>
	''' One settings file beside the executable, shared by every login on the installation; each
	''' user gets its own entry inside, matched by login user ID.
	''' </summary>
	Private ReadOnly _pFileNameXml As String = My.Application.Info.DirectoryPath & "\CareDataInput.xml"
	Private WithEvents fm As fケア記録_検索条件指定

	''' <summary>
	''' The order matters. Handlers go on first so the radio and checkbox changes in SetDefaultValue
	''' enable and clear the dependent controls. Defaults must exist before a saved entry overlays
	''' them. makeClassFromForm runs last so _p検索条件 holds the defaults when no saved entry matches
	''' the user.
	''' </summary>
	Sub New(ByRef 検索設定Form As fケア記録_検索条件指定)

		fm = 検索設定Form
		AddHandler_Sub()	'Change:などのイベントを追加
		SetDefaultValue()

		Dim WriteClass As cケア記録_データ_検索条件.職員一覧 = ReadXml()
		' ReadXml yields Nothing for a missing or unreadable file, so a first run just keeps the
		' defaults.
		If WriteClass IsNot Nothing Then SetXmlToClassAndForm(WriteClass)
		makeClassFromForm()
	End Sub

	''' <summary>
	''' フォームを開く時に使う
	''' </summary>
	''' <remarks></remarks>
	Sub OpenForm()
		' Passing True restores the snapshot's own start and end dates; loading from XML passes
		' False, so dates there are never applied.
		If _p検索条件 IsNot Nothing Then
			SetClassToForm(_p検索条件, True)
		End If
		' ShowDialog cannot be called on a form that is already visible, so it is hidden first.
		fm.Visible = False
		fm.ShowDialog()
	End Sub

	''' <summary>
	''' 画面モードの変更時に使う
	''' まずフォームを生成し、そのフォームを使ってこのclassを作成し、
	''' それをもとにフォームを作り直す
	''' </summary>
	''' <param name="検索設定Form"></param>
	''' <remarks></remarks>
	Public Sub RebuildForm(ByRef 検索設定Form As fケア記録_検索条件指定)
		' The new form instance needs its own handlers and freshly built row panels before the
		' retained snapshot is pushed onto it by OpenForm.
		fm = 検索設定Form
		AddHandler_Sub()	'Change:などのイベントを追加
		SetDefaultValue()
		OpenForm()
	End Sub

	''' <summary>
	''' 「クリア」ボタンクリック時には、フォームをクリアすると共に、
	''' このclassもクリアする
	''' </summary>
	''' <remarks></remarks>
	Public Sub ClearForm()
		' The reset state is merged into this user's XML entry and written at once, so the cleared
		' settings persist even if the dialog is then cancelled.
		SetDefaultValue()
		Dim WriteClass As cケア記録_データ_検索条件.職員一覧 = Make書き込み用XML()
		OutputXmlFile(WriteClass)
		makeClassFromForm()
	End Sub

	''' <summary>
	''' フォームの内容を元に、クラスを作成。
	''' </summary>
	''' <remarks></remarks>
	Private Sub makeClassFromForm()
		_p検索条件 = GetDataClassFromForm()
	End Sub

	''' <summary>
	''' フォームの初期表示時\クリアに際して、表示を変更する
	''' </summary>
	''' <remarks></remarks>
	Private Sub SetDefaultValue()
		With fm
			' Default period runs from one month before today to today. SetClassToForm uses the
			' same fallback when it does not apply stored dates.
			.Date開始日._My日付 = FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.当日(), -1)
			.Date終了日._My日付 = FCLib.fc.d日付関係.当日()
			.rb期間指定有.Checked = True				'期間指定：true

			' These strings are passed to the category rows, and saved row states are matched back
			' by the row names they produce, so changing a string leaves saved selections for that
			' row unmatched.
			m分類_経過記録_名称 = "経過記録のみ"
			m分類_バイタル_名称 = "バイタル記録"
			m分類_入浴記録_名称 = "入浴記録"
			m分類_排泄記録_名称 = "排泄記録"
			m分類_食事水分_名称 = "食事/水分摂取記録"
			m分類_経口移行加算_名称 = "食事箋/経口移行加算"
			m分類_経口維持加算_名称 = "食事箋/経口維持加算"
			m分類_リハビリ_名称表示 = "リハビリ記録"
			m分類_リハビリ_名称内部 = "リハビリ記録"
			m分類_居住サービス記録_名称 = "居住サービス"
			m分類_モニタリング_名称 = "モニタリング"
			m分類_服薬記録_名称 = "服薬記録"

			' The list boxes are filled before the ALL checkboxes are set, because checking ALL
			' clears any list selection through its handler.
			Remake分類ComboList()

			.rb経過記録表示.Checked = True					'経過記録表示
			.chk経過記録分類ALL.Checked = True			'経過記録分類の全選択：true
			.chk経過記録場所ALL.Checked = True			'経過記録場所の全選択：true

			' The library's leading blank row is turned off; RemakeCombo職員情報List inserts its own
			' "(全員)" row with an empty key at index 0 instead.
			.MyCombo職員情報1._Isリスト先頭に空行あり = False
			RemakeCombo職員情報List(Nothing)

			RemakePanel分類表示()

			' This call also builds the job-type rows, except in 生活介護版, where that panel stays
			' empty and every job-type count read elsewhere is zero.
			Ctl職種検索PanelOn生活介護版()

			.txtキーワード.Text = "" 'キーワード
		End With
	End Sub

	''' <summary>
	''' Each call binds to the controls of the current fm, so every form instance passed to the
	''' constructor or RebuildForm gets its own set.
	''' </summary>
	Private Sub AddHandler_Sub()
		With fm
			AddHandler .rb期間指定有.CheckedChanged, AddressOf rb期間指定_CheckedChanged
			AddHandler .rb経過記録表示.CheckedChanged, AddressOf rb経過記録表示_CheckedChanged
			AddHandler .chk経過記録分類ALL.CheckedChanged, AddressOf chk経過記録分類ALL_CheckedChanged
			AddHandler .chk経過記録場所ALL.CheckedChanged, AddressOf chk経過記録場所ALL_CheckedChanged

			AddHandler .lst経過記録_分類.SelectedValueChanged, AddressOf lst経過記録_分類_SelectedValueChanged
			AddHandler .lst経過記録_場所.SelectedValueChanged, AddressOf lst経過記録_場所_SelectedValueChanged
		End With
	End Sub

	''' <summary>
	''' 検索ボタンクリック時の処理
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function Click_btn検索() As Boolean
		' On failure nothing is written, the dialog stays open and the caller gets False.
		If 日付チェック() = False Then	'開始日＞終了日のとき、メッセージ
			ShowMessage()
			Return False
		End If

		' The user's entry is merged into the whole user list re-read from disk, written out, and
		' then the form is snapshotted so get検索条件セット returns the new conditions.
		Dim WriteClass As cケア記録_データ_検索条件.職員一覧 = Make書き込み用XML()
		OutputXmlFile(WriteClass)
		makeClassFromForm()

		fm.Close()
		Return True

	End Function

	Public Sub Click_btnキャンセル()
		' Cancel discards edits by pushing the last snapshot back onto the controls, including its
		' dates.
		SetClassToForm(_p検索条件, True)
		fm.Close()
	End Sub

	''' <summary>
	''' 開始日が、終了日よりも過去かどうか確認する
	''' </summary>
	''' <returns>開始日＞終了日　の時はFalse、他はTrue</returns>
	''' <remarks></remarks>
	Private Function 日付チェック() As Boolean
		' Checked only while a period is enabled, and equal dates pass. For example, a start date
		' one day after the end date gives False.
		If fm.rb期間指定有.Checked = True And fm.Date開始日._My日付 > fm.Date終了日._My日付 Then
			Return False
		Else
			Return True
		End If

	End Function

	''' <summary>
	''' 開始日＞終了日の時に、メッセージを表示
	''' </summary>
	''' <remarks></remarks>
	Private Sub ShowMessage()
		Const MSG As String = "開始日が終了日よりも未来の日付です。"

		MsgBox(MSG)
	End Sub

	''' <summary>
	''' 期間指定のコントロールを、チェックと共に有効・無効にする
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub rb期間指定_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		With fm
			' Both date pickers follow the 有 button, so turning the period off greys them out
			' without changing their values.
			.Date開始日.Enabled = .rb期間指定有.Checked
			.Date終了日.Enabled = .rb期間指定有.Checked
		End With
	End Sub

	''' <summary>
	''' 経過記録リスト(lst経過記録_分類)を、チェックと共に有効・無効にする
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub rb経過記録表示_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		With fm
			' The list boxes and their ALL checkboxes are disabled together when the
			' progress-record display is off; their selections are kept.
			.lst経過記録_分類.Enabled = .rb経過記録表示.Checked
			.lst経過記録_場所.Enabled = .rb経過記録表示.Checked
			.chk経過記録分類ALL.Enabled = .rb経過記録表示.Checked
			.chk経過記録場所ALL.Enabled = .rb経過記録表示.Checked
		End With
	End Sub

	''' <summary>
	''' chk経過記録分類ALLのCheckedが変わったときに呼ばれる
	''' </summary>
	''' <remarks>全てのチェックを外す</remarks>
	Private Sub chk経過記録分類ALL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		' Only checking ALL acts, by clearing the list. Together with the list handler below, a
		' checked ALL and a selected item never coexist after user actions.
		If fm.chk経過記録分類ALL.Checked = True Then
			fm.lst経過記録_分類.ClearSelected()
		End If
	End Sub

	''' <summary>
	''' chk経過記録場所ALLのCheckedが変わったときに呼ばれる
	''' </summary>
	''' <remarks>全てのチェックを外す</remarks>
	Private Sub chk経過記録場所ALL_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		If fm.chk経過記録場所ALL.Checked = True Then
			fm.lst経過記録_場所.ClearSelected()
		End If
	End Sub

	''' <summary>
	''' lst経過記録_分類_SelectedValueChanged
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks>1つ以上が選択されている時には、chk経過記録分類ALLのチェックをはずす</remarks>
	Private Sub lst経過記録_分類_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		' Any selected item unchecks ALL. With nothing selected the checkbox is left as it is, so
		' deselecting by hand does not re-check ALL.
		For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1
			If fm.lst経過記録_分類.GetSelected(i) Then
				fm.chk経過記録分類ALL.Checked = False
			End If
		Next
	End Sub

	''' <summary>
	''' lst経過記録_場所_SelectedValueChanged
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks>1つ以上が選択されている時には、chk経過記録場所ALLのチェックをはずす</remarks>
	Private Sub lst経過記録_場所_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
		For i As Integer = 0 To fm.lst経過記録_場所.Items.Count - 1
			If fm.lst経過記録_場所.GetSelected(i) Then
				fm.chk経過記録場所ALL.Checked = False
			End If
		Next
	End Sub

	''' <summary>
	''' 報告者の一覧を更新する
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub 職種RadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)

		'現在の選択内容を保持
		Dim SaveCode As String = fm.MyCombo職員情報1._Selected職員Key
		' The key is read from the item at SelectedIndex, so a selection must exist whenever a
		' job-type radio changes. RemakeCombo職員情報List leaves index 0 selected.
		SaveCode = CType(fm.MyCombo職員情報1.Items(fm.MyCombo職員情報1.SelectedIndex), FCLib.cComboData).内部キー
		fm.MyCombo職員情報1.Items.Clear()

		Dim ctl As Control
		' Every child of the sub-panel is cast to a job-type row, which holds because
		' RemakePanel職種表示 adds only those. Staff of each row whose すべて radio is checked are
		' appended through a finder for that job type; other rows add no one.
		For Each ctl In fm.pnl職種_サブ.Controls
			Dim p As ケア記録_検索行表示Ctl_職種 = CType(ctl, ケア記録_検索行表示Ctl_職種)

			If p.rbすべて.Checked = True Then
				fm.MyCombo職員情報1._AddCombo検索(New Finder職員情報_施設の職種(p.名称))
			Else
			End If

		Next
		' The "(全員)" row with an empty key goes back on top after the rebuild, the same as in
		' RemakeCombo職員情報List.
		fm.MyCombo職員情報1.Items.Insert(0, New FCLib.cComboData("(全員)", ""))

		'再生成されたコンボに対し、選択内容を復元する
		fm.MyCombo職員情報1.SelectedIndex = 0
		For i As Integer = 0 To fm.MyCombo職員情報1.Items.Count - 1
			If CType(fm.MyCombo職員情報1.Items(i), FCLib.cComboData).内部キー = SaveCode Then
				fm.MyCombo職員情報1.SelectedIndex = i
				Exit For
			End If
		Next

	End Sub

	''' <summary>
	''' Loads each history list through a throw-away MySentakuCombo and copies its items into the
	''' list box as cComboData, so that 内部キー can be read later for saving and restoring.
	''' </summary>
	Private Sub Remake分類ComboList()
		With fm
			Dim C経過記録_分類 As New MySentakuCombo

			.lst経過記録_分類.Items.Clear()
			C経過記録_分類._Myヒストリ項目名 = "経過記録_分類"
			C経過記録_分類._Myデータ読込み("", True, False)
			For i As Integer = 0 To C経過記録_分類.ComboBox1.Items.Count - 1
				.lst経過記録_分類.Items.Add(CType(C経過記録_分類.ComboBox1.Items(i), FCLib.cComboData))
			Next


			Dim C経過記録_場所 As New MySentakuCombo
			.lst経過記録_場所.Items.Clear()
			C経過記録_場所._Myヒストリ項目名 = "経過記録_場所"
			C経過記録_場所._Myデータ読込み("", True, False)
			For i As Integer = 0 To C経過記録_場所.ComboBox1.Items.Count - 1
				.lst経過記録_場所.Items.Add(CType(C経過記録_場所.ComboBox1.Items(i), FCLib.cComboData))
			Next
		End With
	End Sub

	Private Sub RemakeCombo職員情報List(ByVal argFinder As Finder職員情報)
		fm.MyCombo職員情報1._InitCombo検索(argFinder)
		fm.MyCombo職員情報1.Items.Insert(0, New FCLib.cComboData("(全員)", ""))
		fm.MyCombo職員情報1.SelectedIndex = 0
	End Sub

	''' <summary>
	''' Rows are stacked every Interval_vertival_分類 (35) px, so row i sits at y = 35 × i; for
	''' example, the third row is at 70. The panel is placed 136 px below the top of grp経過記録 at the
	''' same width, and its height is the sum of the rows' gb heights.
	''' </summary>
	Private Sub RemakePanel分類表示()
		fm.pnl分類_サブ.Controls.Clear()
		' Clearing first stops repeated SetDefaultValue calls from piling up rows. Panel order
		' equals list order, which is the index order used when row states are written to the 分類
		' array.
		Dim Lst分類 As List(Of ケア記録_検索行表示Ctl_分類) = RemakePanel分類リスト()
		With fm
			.pnl分類_サブ.Location = New Point(fm.grp経過記録.Location.X, fm.grp経過記録.Location.Y + 136)
			.pnl分類_サブ.Width = fm.grp経過記録.Width
		End With
		Dim Height_計 As Integer = 0
		Dim i As Integer = 0
		For Each Item As ケア記録_検索行表示Ctl_分類 In Lst分類
			Item.Location = New Point(0, 0 + Interval_vertival_分類 * i)
			fm.pnl分類_サブ.Controls.Add(Item)
			i += 1
			Height_計 += Item.gb.Height
		Next
		fm.pnl分類_サブ.Height = Height_計
	End Sub

	'1行分を、ケア記録_検索行表示.vbで作成いただいたオブジェクトでご対応
	Private Function RemakePanel分類リスト() As List(Of ケア記録_検索行表示Ctl_分類)
		' Which rows appear depends on the edition flags and on a database check, so the row count
		' varies between installations; restoring therefore matches rows by name, not by position.
		With fm
			Dim Lst分類 As New List(Of ケア記録_検索行表示Ctl_分類)

			Dim ct分類 As ケア記録_検索行表示Ctl_分類

			ct分類 = New ケア記録_検索行表示Ctl_分類(True, True, True, m分類_バイタル_名称, m分類_バイタル_名称, 0, m分類_バイタル_名称 & "1")
			Lst分類.Add(ct分類)

			ct分類 = New ケア記録_検索行表示Ctl_分類(True, True, True, m分類_食事水分_名称, m分類_食事水分_名称, 0, m分類_食事水分_名称 & "2")
			Lst分類.Add(ct分類)

			ct分類 = New ケア記録_検索行表示Ctl_分類(True, True, True, m分類_排泄記録_名称, m分類_排泄記録_名称, 0, m分類_排泄記録_名称 & "3")
			Lst分類.Add(ct分類)

			ct分類 = New ケア記録_検索行表示Ctl_分類(True, True, True, m分類_入浴記録_名称, m分類_入浴記録_名称, 0, m分類_入浴記録_名称 & "4")
			Lst分類.Add(ct分類)

			' The two oral-intake rows are left out in 生活介護版.
			If Not FCLib.fc.Is生活介護版 Then
				ct分類 = New ケア記録_検索行表示Ctl_分類(True, True, True, m分類_経口移行加算_名称, m分類_経口移行加算_名称, 0, m分類_経口移行加算_名称 & "5")
				Lst分類.Add(ct分類)
				ct分類 = New ケア記録_検索行表示Ctl_分類(True, True, True, m分類_経口維持加算_名称, m分類_経口維持加算_名称, 0, m分類_経口維持加算_名称 & "6")
				Lst分類.Add(ct分類)
			End If

			ct分類 = New ケア記録_検索行表示Ctl_分類(True, True, True, m分類_居住サービス記録_名称, m分類_居住サービス記録_名称, 0, m分類_居住サービス記録_名称 & "7")
			' Only the caption of this row's memo radio changes; the stored row name stays the
			' same.
			ct分類.rbメモあり.Text = "コメントあり"
			Lst分類.Add(ct分類)

			If FCLib.fc.Is老健版 Then
				' The rehab row exists only in 老健版 and is built from separate display and internal
				' name fields. Its memo caption is set through メモありキャプション, which is also saved
				' with the row state.
				ct分類 = New ケア記録_検索行表示Ctl_分類(True, True, True, m分類_リハビリ_名称表示, m分類_リハビリ_名称内部, 0, m分類_リハビリ_名称内部 & "7")
				ct分類.メモありキャプション = "内容あり"
				Lst分類.Add(ct分類)
			End If

			ct分類 = New ケア記録_検索行表示Ctl_分類(True, False, True, m分類_モニタリング_名称, m分類_モニタリング_名称, 0, m分類_モニタリング_名称 & "7")
			Lst分類.Add(ct分類)

			' The medication row is added only when Is服薬記録有効 finds data.
			If Is服薬記録有効() Then
				ct分類 = New ケア記録_検索行表示Ctl_分類(True, False, True, m分類_服薬記録_名称, m分類_服薬記録_名称, 0, m分類_服薬記録_名称 & "9")
				Lst分類.Add(ct分類)
			End If

			Return Lst分類

		End With

	End Function

	''' <summary>
	''' True when the table query returns at least one row; the query runs again every time the
	''' category panel is rebuilt.
	''' </summary>
	Function Is服薬記録有効() As Boolean
		Dim db As New FCLib.SelectAll("K_服やっくん連携")

		Return db.Count > 0
	End Function

	'サブパネルはfm側で作成済み
	Private Sub RemakePanel職種表示()
		Dim Lst職種 As List(Of ケア記録_検索行表示Ctl_職種) = RemakePanel職種リスト()
		Dim i As Integer = 0
		fm.pnl職種_サブ.Controls.Clear()
		fm.pnl職種_サブ.Location = New Point(LocationX_サブパネル, 0)
		fm.pnl職種_サブ.Width = PnlWidth_職種
		Dim Height_計 As Integer = 0
		For Each Item As ケア記録_検索行表示Ctl_職種 In Lst職種
			If i Mod 2 = 0 Then
				Item.Location = New Point(0, 0 + Interval_vertival_職種 * (i / 2))
			Else
				Item.Location = New Point(Interval_horizonal, 0 + Interval_vertival_職種 * ((i - 1) / 2))
			End If
			fm.pnl職種_サブ.Controls.Add(Item)
			i += 1
		Next
		If i Mod 2 = 0 Then
			Height_計 = Interval_vertival_職種 * i / 2
		Else
			Height_計 = Interval_vertival_職種 * (i + 1) / 2
		End If

		fm.pnl職種_サブ.Height = Height_計
	End Sub

	'1行分を、ケア記録_検索行表示.vbで作成いただいたオブジェクトでご対応
	Private Function RemakePanel職種リスト() As List(Of ケア記録_検索行表示Ctl_職種)
		With fm
			Dim Lst職種 As New List(Of ケア記録_検索行表示Ctl_職種)

			Dim ct職種 As ケア記録_検索行表示Ctl_職種

			' Only rb非表示 is hooked on each row; the handler then reads rbすべて on every row to
			' rebuild the reporter combo.
			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_介護員, Finder職員情報.文字列_介護員, Finder職員情報.文字列_介護員 & "1")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_看護師, Finder職員情報.文字列_看護師, Finder職員情報.文字列_看護師 & "2")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_療法士, Finder職員情報.文字列_療法士, Finder職員情報.文字列_療法士 & "3")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_介護支援専門員, Finder職員情報.文字列_介護支援専門員, Finder職員情報.文字列_介護支援専門員 & "4")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_支援相談員, Finder職員情報.文字列_支援相談員, Finder職員情報.文字列_支援相談員 & "5")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_管理栄養士, Finder職員情報.文字列_管理栄養士, Finder職員情報.文字列_管理栄養士 & "6")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_医師, Finder職員情報.文字列_医師, Finder職員情報.文字列_医師 & "7")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_施設長, Finder職員情報.文字列_施設長, Finder職員情報.文字列_施設長 & "8")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			ct職種 = New ケア記録_検索行表示Ctl_職種(Finder職員情報.文字列_その他, Finder職員情報.文字列_その他, Finder職員情報.文字列_その他 & "9")
			AddHandler ct職種.rb非表示.CheckedChanged, AddressOf 職種RadioButton_CheckedChanged
			Lst職種.Add(ct職種)

			Return Lst職種

		End With

	End Function

	''' <summary>
	''' In 生活介護版 the job-type section is hidden and the remaining labels and fields move up to the
	''' _職種なし coordinates, with the category panel cut from 357 to 287 px. Otherwise the rows are
	''' built and the standard coordinates are used.
	''' </summary>
	Private Sub Ctl職種検索PanelOn生活介護版()
		With fm
			If FCLib.fc.Is生活介護版 Then
				.lbl検索_職種.Visible = False
				.pnl職種.Visible = False
				.lbl期間.Location = New Point(LocationX_表題, LocationY_期間ラベル_職種なし)
				.grp期間.Location = New Point(LocationX_項目, LocationY_期間_職種なし)
				.lbl分類.Location = New Point(LocationX_表題, LocationY_分類ラベル_職種なし)
				.pnl分類.Location = New Point(LocationX_項目, LocationY_分類_職種なし)
				.pnl分類.Height = 分類パネル_Height_職種なし
				.lbl検索_報告者.Location = New Point(LocationX_表題, LocationY_報告者ラベル_職種なし)
				.MyCombo職員情報1.Location = New Point(LocationX_項目, LocationY_報告者_職種なし)
				.lbl検索_キーワード.Location = New Point(LocationX_表題, LocationY_キーワードラベル_職種なし)
				.txtキーワード.Location = New Point(LocationX_項目, LocationY_キーワード_職種なし)
			Else
				RemakePanel職種表示()

				.lbl検索_職種.Visible = True
				.pnl職種.Visible = True
				.lbl期間.Location = New Point(LocationX_表題, LocationY_期間ラベル)
				.grp期間.Location = New Point(LocationX_項目, LocationY_期間)
				.lbl分類.Location = New Point(LocationX_表題, LocationY_分類ラベル)
				.pnl分類.Location = New Point(LocationX_項目, LocationY_分類)
				.pnl分類.Height = 分類パネル_Height
				.lbl検索_職種.Location = New Point(LocationX_表題, LocationY_職種ラベル)
				.pnl職種.Location = New Point(LocationX_項目, LocationY_職種)
				.lbl検索_報告者.Location = New Point(LocationX_表題, LocationY_報告者ラベル)
				.MyCombo職員情報1.Location = New Point(LocationX_項目, LocationY_報告者)
				.lbl検索_キーワード.Location = New Point(LocationX_表題, LocationY_キーワードラベル)
				.txtキーワード.Location = New Point(LocationX_項目, LocationY_キーワード)
			End If
		End With
	End Sub

	''' <summary>
	''' Layout values in pixels. Every Y position is an offset from LocationY, which is 0, and each
	''' label sits 5 to 20 px below its field so the two line up.
	''' </summary>
	Private Const LocationY As Integer = 0
	Private Const LocationX As Integer = 0

	Private Const LocationY_サブパネル As Integer = 0
	Private Const LocationX_サブパネル As Integer = 10
	Private Const PnlWidth_分類 As Integer = 390
	Private Const PnlWidth_職種 As Integer = 445
	Private Const Interval_vertival_分類 As Integer = 35
	Private Const Interval_vertival_職種 As Integer = 32

	Private Const Interval_horizonal As Integer = 225

	Private Const LocationX_項目 As Integer = 105
	Private Const LocationX_表題 As Integer = 22

	Private Const LocationY_期間 As Integer = LocationY + 0
	Private Const LocationY_期間ラベル As Integer = LocationY + 20
	Private Const LocationY_分類 As Integer = LocationY + 80
	Private Const LocationY_分類ラベル As Integer = LocationY + 95
	Private Const LocationY_職種 As Integer = LocationY + 445
	Private Const LocationY_職種ラベル As Integer = LocationY + 460
	Private Const LocationY_報告者 As Integer = LocationY + 631
	Private Const LocationY_報告者ラベル As Integer = LocationY + 636
	Private Const LocationY_キーワード As Integer = LocationY + 666
	Private Const LocationY_キーワードラベル As Integer = LocationY + 671

	Private Const LocationY_期間_職種なし As Integer = LocationY + 40
	Private Const LocationY_期間ラベル_職種なし As Integer = LocationY + 60
	Private Const LocationY_分類_職種なし As Integer = LocationY + 165
	Private Const LocationY_分類ラベル_職種なし As Integer = LocationY + 185
	Private Const LocationY_報告者_職種なし As Integer = LocationY + 497
	Private Const LocationY_報告者ラベル_職種なし As Integer = LocationY + 502
	Private Const LocationY_キーワード_職種なし As Integer = LocationY + 562
	Private Const LocationY_キーワードラベル_職種なし As Integer = LocationY + 567

	Private Const 分類パネル_Height As Integer = 357
	Private Const 分類パネル_Height_職種なし As Integer = 287

	''' <summary>
	''' Names assigned in SetDefaultValue and used to build and identify the category rows.
	''' </summary>
	Private m分類_経過記録_名称 As String
	Private m分類_バイタル_名称 As String
	Private m分類_入浴記録_名称 As String
	Private m分類_排泄記録_名称 As String
	Private m分類_食事水分_名称 As String
	Private m分類_経口移行加算_名称 As String
	Private m分類_経口維持加算_名称 As String
	Private m分類_リハビリ_名称表示 As String
	Private m分類_リハビリ_名称内部 As String
	Private m分類_居住サービス記録_名称 As String
	Private m分類_モニタリング_名称 As String
	Private m分類_服薬記録_名称 As String

#Region "単純にフォームのコントロール(チェックボックスやテキスト)の値を読み、クラスに書き込む"

	''' <summary>
	''' フォームに入っている内容を、XML書き込み用に変換
	'''
	''' ＣＴｌの数を先に調べてから呼ばれる。
	''' </summary>
	''' <returns></returns>
	''' <remarks>ＸＭｌにはClass構造にて書き込むので、相応に書く</remarks>
	Function Make書き込み用XML() As cケア記録_データ_検索条件.職員一覧

		' Works from the file re-read from disk rather than from _p検索条件, so other users' entries
		' are kept. There are three cases: with no file or no list, a one-entry list for this user
		' is built; with a matching entry, it is overwritten in place and the same list returned;
		' with no match, a list one longer is built with this user appended.
		Try
			'以前のXMLを呼び出し、
			Dim XmlClass As cケア記録_データ_検索条件.職員一覧 = ReadXml()
			'XMLに記録が無いときは、新しく作る。
			If XmlClass Is Nothing OrElse XmlClass.職員 Is Nothing Then
				XmlClass = New cケア記録_データ_検索条件.職員一覧
				' ReDim to upper bound 0 gives a one-element array.
				ReDim XmlClass.職員(0)
				' The ByRef call replaces the array element with a new entry sized to the current
				' row counts, which SetClassFromForm then fills.
				InitXmlClass_ALL(XmlClass.職員(0), fm.pnl分類_サブ.Controls.Count, fm.pnl職種_サブ.Controls.Count)
				SetClassFromForm(XmlClass.職員(0))
				Return XmlClass

			Else
				'XmlClass.職員()の内容の数の分だけ、レコードが存在する。
				'更新する時には、該当する職員の所に上書きする。

				Dim WriteIndex As Integer = XmlClass.職員.Length - 1
				Dim IsUserFound As Boolean = False

				For i As Integer = 0 To WriteIndex
					' A Nothing element in the loaded array throws here, and the Catch below
					' handles it.
					If XmlClass.職員(i).職員番号 = FCLib.PropRes.LoginUserId Then
						SetClassFromForm(XmlClass.職員(i))

						IsUserFound = True
						Exit For
					End If
				Next
				If IsUserFound = False Then
					'新規書き込み時
					Dim InputCount As Integer = XmlClass.職員.Length
					Dim WriteNewClass As New cケア記録_データ_検索条件.職員一覧
					' Upper bound InputCount gives one slot more than before. For example, with
					' two stored users, indexes 0–1 are copied and index 2 becomes this user's
					' entry.
					ReDim WriteNewClass.職員(InputCount)
					For i As Integer = 0 To InputCount - 1
						'既存のXMLに登録されている職員（ユーザー)の数だけ、新しいClassにコピーする
						WriteNewClass.職員(i) = XmlClass.職員(i)
					Next
					InitXmlClass_ALL(WriteNewClass.職員(InputCount), fm.pnl分類_サブ.Controls.Count, fm.pnl職種_サブ.Controls.Count)

					SetClassFromForm(WriteNewClass.職員(InputCount))
					Return WriteNewClass
				Else
					Return XmlClass
				End If
			End If

		Catch ex As Exception
			'ケア記録・検索設定にて"クリア"ボタンを押すと、初期状態になった後、
			'閉じるとここに来る。
			'・・・職員（ユーザー)の項目がNothingとして書き込まれており、ｘｍｌが正しくない形式になる。
			'故に、XMLを削除する。

			Try
				' After any failure the file is removed and Nothing returned, so the next ReadXml
				' finds no file and the defaults apply.
				IO.File.Delete(_pFileNameXml)
			Catch
			End Try
			Return Nothing
		End Try
	End Function

	''' <summary>
	''' Xmlへの書き込み
	''' </summary>
	''' <param name="WriteClass">書き込む内容が入っているClass</param>
	''' <remarks></remarks>
	Private Sub OutputXmlFile(ByVal WriteClass As cケア記録_データ_検索条件.職員一覧)
		Try
			'ファイルが存在しない時は、書き込み用ファイルを作成する
			If IO.File.Exists(_pFileNameXml) = False Then
				' The handle from Create is closed at once so the StreamWriter below can open the
				' same path.
				Dim fs As IO.FileStream = IO.File.Create(_pFileNameXml)
				fs.Close()
				'ファイルがなければ、例外は発生しない
			End If

			' A StreamWriter opened on a path overwrites it, so the file ends up holding only the
			' newly serialized list; write errors are swallowed.
			Dim sw As New IO.StreamWriter(_pFileNameXml)
			Try
				If WriteClass Is Nothing Then Return

				'ファイル書き込み処理
				'xmlファイル書き込み
				Dim serializer As New System.Xml.Serialization.XmlSerializer(GetType(cケア記録_データ_検索条件.職員一覧))
				' The same XmlSerializer type that ReadXml uses, so the two must stay in step.
				serializer.Serialize(sw, WriteClass)
				sw.Close()
			Catch ex As Exception
				If sw IsNot Nothing Then sw.Close()
			End Try
		Catch ex As Exception

		End Try
	End Sub

	''' <summary>
	''' フォームに入っている内容を、Class書き込み用に変換（書き移し）
	''' </summary>
	''' <param name="WriteClass">書き込み先のクラス</param>
	''' <remarks></remarks>
	Private Sub SetClassFromForm(ByRef WriteClass As cケア記録_データ_検索条件.検索条件)
		' Fills one user's XML entry from the controls. Unlike GetDataClassFromForm it stores no
		' dates, so the dates in the file are never set here.
		With WriteClass
			Dim Count分類 As Integer = fm.pnl分類_サブ.Controls.Count
			Dim Count職種 As Integer = fm.pnl職種_サブ.Controls.Count

			' Sizes 分類 and 職種 to the current row counts before the indexed writes below.
			InitXmlClass_Control(WriteClass, Count分類, Count職種)	'Createの中にも存在

			' The string form of the login ID is the key that Make書き込み用XML and
			' SetXmlToClassAndForm match on.
			.職員番号 = FCLib.PropRes.LoginUserId.ToString
			.期間指定有 = fm.rb期間指定有.Checked
			.キーワード = fm.txtキーワード.Text

			.経過記録表示 = fm.rb経過記録表示.Checked

			Dim 分類Index As Integer = 0
			Dim 場所Index As Integer = 0

			' With ALL unchecked, the selected items' keys are collected in list order, the array
			' growing by one through ReDim Preserve, and the first key is also stored in 経過記録分類.
			' For example, with items 1 and 4 selected, the list holds two keys and 経過記録分類 is item
			' 1's. With ALL checked, both are emptied.
			If fm.chk経過記録分類ALL.Checked = False Then	'chk経過記録分類ALLが選択されていない時
				For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1
					If fm.lst経過記録_分類.GetSelected(i) Then
						ReDim Preserve .経過記録分類リスト(分類Index)
						.経過記録分類リスト(分類Index) = New cケア記録_データ_検索条件.経過記録条件
						.経過記録分類リスト(分類Index).名称 = CType(fm.lst経過記録_分類.Items(i), cComboData).内部キー
						分類Index += 1
					End If
				Next
				If 分類Index > 0 Then .経過記録分類 = .経過記録分類リスト(0).名称
			Else
				.経過記録分類 = ""
				.経過記録分類リスト = Nothing
			End If

			' The same for places, which have no single-value field.
			If fm.chk経過記録場所ALL.Checked = False Then	'chk経過記録場所ALLが選択されていない時
				For i As Integer = 0 To fm.lst経過記録_場所.Items.Count - 1
					If fm.lst経過記録_場所.GetSelected(i) Then
						ReDim Preserve .経過記録場所リスト(場所Index)
						.経過記録場所リスト(場所Index) = New cケア記録_データ_検索条件.経過記録条件
						.経過記録場所リスト(場所Index).名称 = CType(fm.lst経過記録_場所.Items(i), cComboData).内部キー
						場所Index += 1
					End If
				Next
			Else
				.経過記録場所リスト = Nothing
			End If

			.報告者番号 = fm.MyCombo職員情報1._Selected職員Key

			' Row states are written by panel index together with each row's name; restoring
			' matches on the name.
			For i As Integer = 0 To Count分類 - 1
				Dim cntl As ケア記録_検索行表示Ctl_分類 = CType(fm.pnl分類_サブ.Controls(i), ケア記録_検索行表示Ctl_分類)

				.分類(i) = New cケア記録_データ_検索条件.コントロール情報
				.分類(i).選択 = cntl.CheckedRadioBtn
				.分類(i).名称 = cntl.名称
				.分類(i).メモありキャプション = cntl.メモありキャプション
			Next

			For i As Integer = 0 To Count職種 - 1
				Dim cntl As ケア記録_検索行表示Ctl_職種 = CType(fm.pnl職種_サブ.Controls(i), ケア記録_検索行表示Ctl_職種)

				.職種(i) = New cケア記録_データ_検索条件.コントロール情報
				.職種(i).選択 = cntl.CheckedRadioBtn
				.職種(i).名称 = cntl.名称
			Next

			.連携記録_表示 = m連携記録Ctl.rb表示.Checked
			.連携記録_全て = m連携記録Ctl.chk全て.Checked

			' With 全て checked no list is kept; otherwise the list is rebuilt from the ID and NAME
			' columns of the selected DataRowView rows.
			If m連携記録Ctl.chk全て.Checked = True Then
				.連携記録_リスト = Nothing
			Else
				.連携記録_リスト = Nothing
				Dim Index As Integer = 0
				For Each view As DataRowView In m連携記録Ctl.lstシステム名.SelectedItems
					Dim ID As String = view.Row.Item("ID").ToString
					Dim NAME As String = view.Row.Item("NAME").ToString

					ReDim Preserve .連携記録_リスト(Index)
					.連携記録_リスト(Index) = New cケア記録_データ_検索条件.連携記録条件
					.連携記録_リスト(Index).ID = ID
					.連携記録_リスト(Index).名称 = NAME
					Index = Index + 1

				Next
			End If
		End With
	End Sub

	''' <summary>
	''' フォームに入っている内容を、Class書き込み用に変換（検索条件プロパティを使用）
	''' </summary>
	''' <remarks></remarks>
	Private Function GetDataClassFromForm() As cケア記録_データ_検索条件.検索条件

		' Builds the in-memory snapshot. It differs from SetClassFromForm in three ways: the
		' object is new, the dates are included and 職員番号 is blank. The linkage values come from
		' the control found by name in pnl連携記録, not from m連携記録Ctl.
		Dim WriteClass As cケア記録_データ_検索条件.検索条件 = New cケア記録_データ_検索条件.検索条件
		With WriteClass
			Dim Count分類 As Integer = fm.pnl分類_サブ.Controls.Count
			Dim Count職種 As Integer = fm.pnl職種_サブ.Controls.Count
			InitXmlClass_Control(WriteClass, Count分類, Count職種)	'Createの中にも存在

			.職員番号 = ""										'一度Classにしてしまえば、このFormを使う人=ユーザー本人だから。
			.期間指定有 = fm.rb期間指定有.Checked
			.キーワード = fm.txtキーワード.Text
			.開始日 = fm.Date開始日._My日付
			.終了日 = fm.Date終了日._My日付

			.経過記録表示 = fm.rb経過記録表示.Checked

			Dim 分類Index As Integer = 0
			Dim 場所Index As Integer = 0

			If fm.chk経過記録分類ALL.Checked = False Then	'chk経過記録分類ALLが選択されていない時
				For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1
					If fm.lst経過記録_分類.GetSelected(i) Then
						ReDim Preserve .経過記録分類リスト(分類Index)
						.経過記録分類リスト(分類Index) = New cケア記録_データ_検索条件.経過記録条件
						.経過記録分類リスト(分類Index).名称 = CType(fm.lst経過記録_分類.Items(i), cComboData).内部キー
						分類Index += 1
					End If
				Next
				If 分類Index > 0 Then .経過記録分類 = .経過記録分類リスト(0).名称
			Else
				.経過記録分類 = ""
				.経過記録分類リスト = Nothing
			End If

			If fm.chk経過記録場所ALL.Checked = False Then	'chk経過記録場所ALLが選択されていない時
				For i As Integer = 0 To fm.lst経過記録_場所.Items.Count - 1
					If fm.lst経過記録_場所.GetSelected(i) Then
						ReDim Preserve .経過記録場所リスト(場所Index)
						.経過記録場所リスト(場所Index) = New cケア記録_データ_検索条件.経過記録条件
						.経過記録場所リスト(場所Index).名称 = CType(fm.lst経過記録_場所.Items(i), cComboData).内部キー
						場所Index += 1
					End If
				Next
			Else
				.経過記録場所リスト = Nothing
			End If

			If fm.MyCombo職員情報1 IsNot Nothing Then .報告者番号 = fm.MyCombo職員情報1._Selected職員Key

			For i As Integer = 0 To Count分類 - 1
				Dim cntl As ケア記録_検索行表示Ctl_分類 = CType(fm.pnl分類_サブ.Controls(i), ケア記録_検索行表示Ctl_分類)

				.分類(i) = New cケア記録_データ_検索条件.コントロール情報
				.分類(i).選択 = cntl.CheckedRadioBtn
				.分類(i).名称 = cntl.名称
				.分類(i).メモありキャプション = cntl.メモありキャプション
			Next

			For i As Integer = 0 To Count職種 - 1
				Dim cntl As ケア記録_検索行表示Ctl_職種 = CType(fm.pnl職種_サブ.Controls(i), ケア記録_検索行表示Ctl_職種)

				.職種(i) = New cケア記録_データ_検索条件.コントロール情報
				.職種(i).選択 = cntl.CheckedRadioBtn
				.職種(i).名称 = cntl.名称

			Next

			' If pnl連携記録 holds no control with this name, the linkage fields keep their defaults.
			' The list is filled from the selected rows whether or not 全て is checked.
			For i As Integer = 0 To fm.pnl連携記録.Controls.Count - 1
				If fm.pnl連携記録.Controls(i).Name = "ケア記録_検索_連携記録Ctl" Then
					Dim panel As ケア記録_検索_連携記録Ctl = CType(fm.pnl連携記録.Controls(0), ケア記録_検索_連携記録Ctl)
					' The children of the linkage control's first child GroupBox are read by
					' control name.
					Dim gb As GroupBox = CType(panel.Controls(0), GroupBox)
					For j As Integer = 0 To gb.Controls.Count - 1

						Select Case gb.Controls(j).Name
							Case "rb表示"
								.連携記録_表示 = CType(gb.Controls(j), RadioButton).Checked
							Case "chk全て"
								.連携記録_全て = CType(gb.Controls(j), CheckBox).Checked
							Case "lstシステム名"
								Dim SysName As ListBox = CType(gb.Controls(j), ListBox)

								Dim Index As Integer = 0
								For Each view As DataRowView In SysName.SelectedItems
									Dim ID As String = view.Row.Item("ID").ToString
									Dim NAME As String = view.Row.Item("NAME").ToString

									ReDim Preserve .連携記録_リスト(Index)
									.連携記録_リスト(Index) = New cケア記録_データ_検索条件.連携記録条件
									.連携記録_リスト(Index).ID = ID
									.連携記録_リスト(Index).名称 = NAME
									Index = Index + 1
								Next

						End Select
					Next
				End If
			Next

		End With

		Return WriteClass
	End Function

	''' <summary>
	''' Xml内部のＣｌａｓｓを所定の長さまで伸ばす
	'''
	''' Xml関係のclass構造を調整する時に使う
	''' </summary>
	''' <param name="arg">調整するClass</param>
	''' <remarks>add集計等で後から要素を追加した時</remarks>
	Private Sub InitXmlClass_ALL(ByRef arg As cケア記録_データ_検索条件.検索条件, ByVal Count分類 As Integer, ByVal Count職種 As Integer)

		' ByRef lets the caller's array element receive the new instance. The arrays then get
		' upper bound count − 1; for example, nine rows give indexes 0–8. A count of 0 or 1 leaves
		' them as the new object has them.
		arg = New cケア記録_データ_検索条件.検索条件


		'短い時は、不足分をnewしておく。
		If Count分類 > 1 Then
			ReDim arg.分類(Count分類 - 1)
		End If

		If Count職種 > 1 Then
			ReDim arg.職種(Count職種 - 1)
		End If
	End Sub

	''' <summary>
	''' Xml内部のＣｌａｓｓを所定の長さまで伸ばす
	''' </summary>
	''' <param name="arg">調整するClass</param>
	''' <remarks>add集計等で後から要素を追加した時</remarks>
	Private Sub InitXmlClass_Control(ByRef arg As cケア記録_データ_検索条件.検索条件, ByVal Count分類 As Integer, ByVal Count職種 As Integer)

		'短い時は、不足分をnewしておく。
		If Count分類 > 1 Then
			' The same sizing without replacing the object. ReDim without Preserve drops the old
			' elements, which is fine because callers rewrite every index.
			ReDim arg.分類(Count分類 - 1)
		End If

		If Count職種 > 1 Then
			ReDim arg.職種(Count職種 - 1)
		End If
	End Sub

#End Region

#Region "Xmlを読み込む"

	''' <summary>　Xmlを読み込む</summary>
	''' <returns></returns>
	''' <remarks>
	''' </remarks>
	Private Function ReadXml() As cケア記録_データ_検索条件.職員一覧
		Try
			' DTD processing is prohibited on the reader. Any exception, from a missing file or
			' malformed XML, ends in Nothing, and the reader is closed on both the success and the
			' failure paths.
			Dim reader As System.Xml.XmlTextReader = New Xml.XmlTextReader(_pFileNameXml)
			reader.DtdProcessing = Xml.DtdProcessing.Prohibit
			Dim deserializeObject As Object
			Dim WriteClass As cケア記録_データ_検索条件.職員一覧

			Try
				If IO.File.Exists(_pFileNameXml) Then
					Dim XmlSerializer As New System.Xml.Serialization.XmlSerializer(GetType(cケア記録_データ_検索条件.職員一覧))

					deserializeObject = XmlSerializer.Deserialize(reader)
					WriteClass = CType(deserializeObject, cケア記録_データ_検索条件.職員一覧)
					reader.Close()
					Return WriteClass
				Else
					Return Nothing
				End If

			Catch ex As Exception
				If reader IsNot Nothing Then reader.Close()
				Return Nothing
			End Try
		Catch ex As Exception
			Return Nothing
		End Try
	End Function

#End Region

	''' <summary>
	''' Class内容をフォームへ反映
	''' Ｘｍｌオブジェクトを読んだだけでは値が無い可能性があるため、
	''' nothingや""の場合、方法を考えないと・・・新規登録するか？
	''' </summary>
	''' <param name="ReadClass"></param>
	''' <remarks></remarks>
	Private Sub SetXmlToClassAndForm(ByVal ReadClass As cケア記録_データ_検索条件.職員一覧)
		Try
			' Nothing entries are skipped. Each entry matching the login ID is applied without
			' dates and snapshotted, so if several match, the last one wins; an error quietly
			' abandons the rest.
			For Each ReadItem As cケア記録_データ_検索条件.検索条件 In ReadClass.職員
				If ReadItem Is Nothing Then Continue For

				If ReadItem.職員番号 = FCLib.PropRes.LoginUserId Then
					SetClassToForm(ReadItem, False)
					makeClassFromForm()
				End If
			Next

		Catch
		End Try
	End Sub

	''' <summary>
	''' Class内容をフォームへ反映
	''' </summary>
	''' <param name="ReadClass">画面に表示するClass</param>
	''' <remarks>このＦｏｒｍを開く時や、Classに変更があった時に使う</remarks>
	Private Sub SetClassToForm(ByVal ReadClass As cケア記録_データ_検索条件.検索条件, ByVal IsSetDate As Boolean)

		With ReadClass
			' Both flags start True and turn False as soon as any saved key matches a list item,
			' then decide the ALL checkboxes below.
			Dim BlnALL_分類 As Boolean = True  '選択された報告者data ... chk経過記録分類ALL   false:何処か一か所が選択されている
			Dim BlnALL_場所 As Boolean = True  '選択された報告者data ... chk経過記録場所ALL

			fm.rb期間指定有.Checked = .期間指定有
			' Both radios are set explicitly, so the state is right whichever one was checked
			' before.
			fm.rb期間指定無.Checked = Not .期間指定有
			' Stored dates are applied only when asked for and when both are set, that is, not
			' Date.MinValue; otherwise the default one-month period is used.
			If IsSetDate = True AndAlso .開始日 <> Date.MinValue AndAlso .終了日 <> Date.MinValue Then
				fm.Date開始日._My日付 = .開始日
				fm.Date終了日._My日付 = .終了日
			Else
				fm.Date開始日._My日付 = FCLib.fc.d日付関係.翌月または前月(FCLib.fc.d日付関係.当日(), -1)
				fm.Date終了日._My日付 = FCLib.fc.d日付関係.当日()
			End If

			fm.txtキーワード.Text = .キーワード

			fm.rb経過記録表示.Checked = .経過記録表示
			fm.rb経過記録非表示.Checked = Not .経過記録表示


			'分類及び場所が選択されていれば、選択状態にする
			If .経過記録分類 <> "" Then
				For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1
					If .経過記録分類 = CType(fm.lst経過記録_分類.Items(i), cComboData).内部キー Then
						fm.lst経過記録_分類.SetSelected(i, True)
						BlnALL_分類 = False
						Exit For
					End If
				Next
			End If
			If .経過記録分類リスト IsNot Nothing Then
				For i As Integer = 0 To fm.lst経過記録_分類.Items.Count - 1
					' For each list item, any saved entry with the same key selects it; saved keys
					' no longer in the list are ignored.
					For Each KeikaDataItem As cケア記録_データ_検索条件.経過記録条件 In .経過記録分類リスト
						If KeikaDataItem.名称 = CType(fm.lst経過記録_分類.Items(i), cComboData).内部キー Then
							fm.lst経過記録_分類.SetSelected(i, True)
							BlnALL_分類 = False
							Exit For
						End If
					Next
				Next
			End If
			' Set after the selections: a True value makes the handler clear the list again, and
			' False keeps what was selected.
			fm.chk経過記録分類ALL.Checked = BlnALL_分類

			If .経過記録場所リスト IsNot Nothing Then
				For i As Integer = 0 To fm.lst経過記録_場所.Items.Count - 1
					For Each KeikaDataItem As cケア記録_データ_検索条件.経過記録条件 In .経過記録場所リスト
						If KeikaDataItem.名称 = CType(fm.lst経過記録_場所.Items(i), cComboData).内部キー Then
							fm.lst経過記録_場所.SetSelected(i, True)
							BlnALL_場所 = False
							Exit For
						End If
					Next
				Next
			End If
			fm.chk経過記録場所ALL.Checked = BlnALL_場所

			For i As Integer = 0 To fm.pnl職種_サブ.Controls.Count - 1
				' Rows are matched to saved entries by name, so saved order and count need not
				' match the current panel; rows with no match keep their current state.
				For Each readcn As cケア記録_データ_検索条件.コントロール情報 In .職種
					If readcn Is Nothing Then Continue For
					Dim cntl As ケア記録_検索行表示Ctl_職種 = CType(fm.pnl職種_サブ.Controls(i), ケア記録_検索行表示Ctl_職種)
					If readcn.名称 = cntl.名称 Then
						cntl.CheckedRadioBtn = readcn.選択
						Exit For
					End If
				Next
			Next

			If .分類 IsNot Nothing Then
				For i As Integer = 0 To fm.pnl分類_サブ.Controls.Count - 1
					For Each readcn As cケア記録_データ_検索条件.コントロール情報 In .分類
						If readcn Is Nothing Then Continue For
						Dim cntl As ケア記録_検索行表示Ctl_分類 = CType(fm.pnl分類_サブ.Controls(i), ケア記録_検索行表示Ctl_分類)
						If readcn.名称 = cntl.名称 Then
							cntl.CheckedRadioBtn = readcn.選択
							Exit For
						End If
					Next
				Next
			End If

			' The reporter is restored only if its key is still in the combo; otherwise the
			' current selection stays.
			For i As Integer = 0 To fm.MyCombo職員情報1.Items.Count - 1
				If .報告者番号 = CType(fm.MyCombo職員情報1.Items(i), FCLib.cComboData).内部キー Then
					fm.MyCombo職員情報1.SelectedIndex = i
					Exit For
				End If
			Next

			' The linkage panel is shown only when the sub-control lists systems. The sub-control
			' is loaded, placed under the category sub-panel and added just once, growing the
			' panel by 25 px; later calls leave its state as it is.
			fm.pnl連携記録.Visible = False
			If m連携記録Ctl.lstシステム名.Items.Count > 0 Then
				fm.pnl連携記録.Visible = True

				If fm.pnl連携記録.Controls.Contains(m連携記録Ctl) = False Then
					m連携記録Ctl.Load検索条件(ReadClass)

					fm.pnl連携記録.Location = New Point(fm.pnl分類_サブ.Location.X, fm.pnl分類_サブ.Location.Y + fm.pnl分類_サブ.Height)
					fm.pnl連携記録.Controls.Add(m連携記録Ctl)
					fm.pnl連携記録.Height += 25
				End If
			End If

		End With

	End Sub

End Class
