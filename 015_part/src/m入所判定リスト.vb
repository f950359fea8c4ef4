' Builds and shows a side list of applicants whose 判定会予定日 falls in a chosen month, grouped by that
' date under Tab-led caption rows that carry a head count, followed by a group for applicants with
' no date. make入所判定リスト queries the database, summarises each applicant's verdicts and fills the
' module array. Renew入所判定リスト turns that array into MyNameList items keyed by date text and user
' key, while Disp行情報 paints each item from the same array by index, so the two must stay aligned.
' Combo, checkbox and kana-tab handlers change the filter fields and call Renew. A click is first
' held as a pending key by MyClicking, then committed by MyClick or Renew, and キャッシュ自動更新 consumes
' the shared cache flag to choose between a full rebuild and a repaint.
Option Explicit On
Option Strict On

Imports System.Drawing
Imports FCLib

Module m入所判定リスト
	''' <summary>
	''' Rows in display order: Tab-led caption rows mixed with applicant rows. make入所判定リスト rebuilds
	''' the whole array, and Disp行情報 and Refresh選択行のみ index it directly with list positions.
	''' </summary>
	Private 入所判定リスト() As DB申込み利用者_データ
	''' <summary>
	''' Counts every applicant with a user key in the month before the kana filter is applied, so
	''' the footer total does not change when a kana tab is chosen.
	''' </summary>
	Public 入所判定リスト全利用者数 As Integer
#Region "MyNameList1関連"

    Private m選択済_対象年月データ As cComboData
    Public mClick利用者_内部キー As String '事前選択情報として使用する

    '変更を検出するための内部メンバー
    Private mClick直前の利用者Keyと判定予定日 As String           'クリック・前
    ''' <summary>
    ''' Committed row key in the form built by Editキー項目. The getters below read the date text from
    ''' the first 12 characters and the user key from the 14th character on.
    ''' </summary>
    Private mmClickされた利用者Keyと判定予定日 As String
    Private YOMI_KANA As String = "　あかさたなはまやらわ"
    ''' <summary>
    ''' Kana tab index. A value of 1 keeps every applicant; a higher value keeps only readings in
    ''' 行頭文字 group (value - 1).
    ''' </summary>
    Public 入所判定リストYomi As Integer = 1 'カテゴリ
    ''' <summary>
    ''' Snapshot values that isNeedRenew compares with the live filter fields. The -1 start makes
    ''' the first comparison differ from any tab index.
    ''' </summary>
    Private old入所判定リストYomi As Integer = -1
    Private m入所判定リスト対象年月日 As New DateTime
    Private old入所判定リスト対象年月日 As New DateTime
    Public 入所判定リスト役職 As String = ""
    Private old入所判定リスト役職 As String = ""
    Public 入所判定リストKyotakuYobo As Integer = 0
    Private old入所判定リストKyotakuYobo As Integer = 0
    Public 入所判定リストYuko As Boolean = True
    Private old入所判定リストYuko As Boolean = True
    Public 入所判定リストSakuseibiJun As Boolean = True
    Private old入所判定リストSakuseibiJun As Boolean = True
    ''' <summary>
    ''' Set for the whole of MyClick, so a nested _MyClick raised while the client handles the
    ''' selection returns at once.
    ''' </summary>
    Private mIs再帰呼び出し回避 As Boolean = False
    ''' <summary>
    ''' Raised only while Select基準年月 assigns the combo selection.
    ''' </summary>
    Private mIs強制クリックイベント As Boolean = False 'MySelectListなし
    ''' <summary>
    ''' True only inside Refresh入所判定リスト, while it repaints the list or moves the selection.
    ''' </summary>
    Public Is入所判定リストRefresh中 As Boolean = False

#Region "対象年月関連"
    Public Property 入所判定リスト対象年月日() As Date
        Get
            ' A null field is filled lazily: from the month combo's selected item when the form
            ' and a selection exist, otherwise from today's date.
            If mAdo.isNullDate(m入所判定リスト対象年月日) Then
                If Not 入所判定リストForm Is Nothing AndAlso 入所判定リストForm.cmb対象年月.SelectedItem IsNot Nothing Then
                    m入所判定リスト対象年月日 = DateJp.CDate(CType(入所判定リストForm.cmb対象年月.SelectedItem, cComboData).内部キー)
                Else
                    m入所判定リスト対象年月日 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))
                End If
            End If
            Return m入所判定リスト対象年月日
        End Get
        Set(ByVal Value As Date)
            ' The field is stored before the combo changes. The SelectedIndexChanged handler
            ' raised by the assignment therefore compares against the new value and renews only if
            ' the matched item's date differs from it.
            m入所判定リスト対象年月日 = Value
            '
            If Not 入所判定リストForm Is Nothing Then
                'コンボからもセット
                For Each Item As cComboData In 入所判定リストForm.cmb対象年月.Items
                    ' Matching uses year and month only, so any day in a month selects that
                    ' month's item. The first match wins.
                    If (fc.d日付関係.西暦YM_Int(Value) = fc.d日付関係.西暦YM_Int(DateJp.CDate(Item.内部キー))) Then
                        入所判定リストForm.cmb対象年月.SelectedItem = Item
                        Exit For
                    End If
                Next
            End If
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Creates the list window once and registers it. It is also called by Renew入所判定リスト with
    ''' Nothing for both combos, which only ensures that the form exists.
    ''' </summary>
    Public Sub 入所判定リスト_Init(ByVal cmb対象年月 As ComboBox, _
                                    ByVal cmb役職名 As ComboBox)
        If 入所判定リストForm Is Nothing Then
            入所判定リストForm = New f入所判定リスト
            入所判定リストForm.Icon = fc_.iアイコン関係.Getアイコン
            入所判定リストForm.Tag = en.XXリスト表示.入所判定リスト.ToString

            ' Runs once per form instance, because each AddHandler call adds a further
            ' subscription.
            AddHandlerSub_入所判定リストForm()
            If (入所判定リスト Is Nothing) Then
                ' On first creation the list is built through RenewCashAnd入所判定リスト(True), which
                ' re-enters Renew and this Init. The form field is already set by then, so the
                ' inner call skips this block.
                RenewCashAnd入所判定リスト(True)
            End If

            XXリストForm_リスト.Add(入所判定リストForm)
            XXリストForm_Show_リスト.Add(AddressOf Show入所判定リスト)
        End If

		' Combos passed in from tab pages are filled with the month list and the job names.
		If Not cmb対象年月 Is Nothing Then '各タブのコンボがあるとき・・・
            入所判定リスト_make対象年月コンボ(cmb対象年月, Nothing)      'コンボを初期化する
            入所判定リスト_make役職名コンボ(cmb役職名)    'コンボを初期化する
		End If
	End Sub
    ''' <summary>
    ''' Hides the controls, changes the form's visibility and position, then reveals the controls
    ''' again. The job label and combo come back only on page 0.
    ''' </summary>
    Public Sub Show入所判定リスト(ByVal isVisible As Boolean)
        With 入所判定リストForm
            .MyBtnLeft.Visible = False
            .MyBtnRight.Visible = False
            .chk無効.Visible = False
            .cmb対象年月.Visible = False
            .cmb役職.Visible = False
            .lbl年月.Visible = False
            .lbl役職.Visible = False
            .MyNameList1.Visible = False

            .Visible = isVisible
            If isVisible Then
                ' Placed only on the first show. Example: main frame Left 0, Width 800, border 4,
                ' form width 256, work area right edge 1024. Then X = min(1060, 1024) - 256 = 768,
                ' so the window sits flush with the screen edge instead of overflowing it.
                If False = Is入所判定リスト座標初期化済み Then
                    Is入所判定リスト座標初期化済み = True
                    .ClientSize = New Drawing.Size(240, 631)
                    '
                    With メインフレームForm
                        利用者リスト_表示座標.X = Math.Min( _
                                            .Left + .Width + SystemInformation.FrameBorderSize.Width + 入所判定リストForm.Width, _
                                            My.Computer.Screen.WorkingArea.Left + My.Computer.Screen.WorkingArea.Width _
                                            ) - 入所判定リストForm.Width
                        '
                        利用者リスト_表示座標.Y = (.Top + 70) - My.Computer.Screen.WorkingArea.Top
                    End With
                    .Location = 利用者リスト_表示座標
                End If
            Else
                .TopMost = False
            End If

            .chk無効.Visible = True
            .lbl年月.Visible = True
            .cmb対象年月.Visible = True
            ' The job filter affects only the per-job vote counts of page 0, so it is hidden on
            ' other pages. Its handler also ignores a hidden combo.
            If 0 = PageNo Then
                .lbl役職.Visible = True
                .cmb役職.Visible = True
            Else
                .lbl役職.Visible = False
                .cmb役職.Visible = False
            End If
            .MyNameList1.Visible = True
        End With
	End Sub

	''' <summary>
	''' Owner-draw callback for one list item. Caption rows are recognised by a Tab-led key;
	''' applicant rows are painted from the module array at the same index.
	''' </summary>
	Public Sub Disp行情報(ByVal sender As MyButton, ByVal Index As Integer, ByVal g As Graphics, ByVal Status As FCLib.en.ボタン_表示状態, ByRef cd As cComboData, ByRef isNoDisp As Boolean)
		isNoDisp = True
		With cd
			' Caption keys are a Tab, a caption and a count, split at the first space. For
			' example, Tab + "入所判定予定日：未定 2名" draws "入所判定予定日：未定" at x 10 and "2名" at x 200.
			If vbTab = Mid(.内部キー, 1, 1) Then
				isNoDisp = True '当初からTrue
				Dim sType申込み日 As String = Mid(.内部キー, 2)
				Dim sCount人数 As String = ""
				If 0 < InStr(sType申込み日, " ") Then
					sCount人数 = Mid(sType申込み日, InStr(sType申込み日, " ") + 1)
					sType申込み日 = Mid(sType申込み日, 1, InStr(sType申込み日, " ") - 1)
				End If
				fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height - 1, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
                fc.gグラフィック関係.draw直線(g, 0, sender.Height - 1, sender.Width, sender.Height - 1, Color.FromArgb(0, 153, 255), 1)
				fc.gグラフィック関係.draw文字列(g, 10, 2, sType申込み日, Color.Black, "ＭＳ ゴシック", 9, True)
				fc.gグラフィック関係.draw文字列(g, 200, 2, sCount人数, Color.Black, "ＭＳ ゴシック", 9, False)
			Else
				' Items past the end of the array, and array rows without a user key, are left
				' unpainted.
				If 入所判定リスト.Length <= Index Then Exit Sub
				With 入所判定リスト(Index + 0)
                    If "" = .FK_利用者 Then Exit Sub
                    Dim back色 As Color = System.Drawing.Color.White
					Dim fore色 As Color = System.Drawing.Color.Black

					' A row accepted in MyClicking but not yet committed is drawn in the clicked
					' colours, whatever state the list passes in.
					If mClick直前の利用者Keyと判定予定日 = cd.内部キー Then
						Status = FCLib.en.ボタン_表示状態.クリックされている
					End If
					'
					Select Case Status
						Case FCLib.en.ボタン_表示状態.普通
						Case FCLib.en.ボタン_表示状態.クリックされている
							back色 = Color.FromArgb(&HC0, &HC0, &HC0)
							fore色 = Color.White
						Case FCLib.en.ボタン_表示状態.マウスが上にある
							back色 = Color.FromArgb(&HD1, &HEA, &HFC)
					End Select
					fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, back色, back色, 1)

                    Dim YOffset As Integer = 2
                    '利用者_氏名
                    Dim brash色 As Color = Color.Black
                    ' The name is drawn at x 2 and the summary at x 115, under the captions that
                    ' 入所判定リスト_ヘッダ描画 draws at x 10 and x 110.
                    fc.gグラフィック関係.draw文字列(g, 2, YOffset, .利用者_氏名, brash色, "ＭＳ ゴシック", 9, False)
                    fore色 = Color.Black
                    '
                    Dim sCount人数 As String = "   "
                    Dim sType申込み日 As String = " "
                    If 0 = PageNo Then
                        If (.Is全職務) Then
                            ' With all jobs selected, the three counts are printed in the header's
                            ' column order (可, 不可, 保留), each fixed to two half-width columns by
                            ' To文字列_半角文字数桁固定.
                            sCount人数 = fc.s文字関係.To文字列_半角文字数桁固定(CStr(.人数_可), 2, False) & "名  " & fc.s文字関係.To文字列_半角文字数桁固定(CStr(.人数_不可), 2, False) & "名  " & fc.s文字関係.To文字列_半角文字数桁固定(CStr(.人数_保留), 2, False) & "名  "
                        Else
                            ' With one job selected, the job's record update date is printed
                            ' before the status. An empty date is replaced by spaces so that the
                            ' status column stays aligned.
                            sType申込み日 = fc.d日付関係.__和暦MD_MyDate内部用(.職務別_データ更新日, "", True)
                            If ("" = sType申込み日) Then
                                sType申込み日 = "  　  　"
                            End If
                            sCount人数 = sType申込み日 & "   " & .全職務を通した現在の状況
                        End If
                    Else
                        'i入所判定結果
                        sCount人数 = sCount人数 & "   " & .全職務を通した現在の状況
                    End If
                    '
                    fc.gグラフィック関係.draw文字列(g, 115, YOffset, sCount人数, fore色, "ＭＳ ゴシック", 9, False)
                End With
            End If
		End With
	End Sub
    ''' <summary>
    ''' Connects the list's click and kana-tab events and the three filter controls to the handlers
    ''' in this module.
    ''' </summary>
    Public Sub AddHandlerSub_入所判定リストForm()
        AddHandler 入所判定リストForm.MyNameList1._MyClicking, AddressOf 入所判定リストForm_MyClicking
        AddHandler 入所判定リストForm.MyNameList1._MyClick, AddressOf 入所判定リストForm_MyClick
        AddHandler 入所判定リストForm.MyNameList1._MySelectYomi, AddressOf 入所判定リストForm_MySelectYomi
        AddHandler 入所判定リストForm.chk無効.Click, AddressOf 入所判定リストForm_無効_Click
        AddHandler 入所判定リストForm.cmb対象年月.SelectedIndexChanged, AddressOf 入所判定リストForm_cmb対象年月Click
        AddHandler 入所判定リストForm.cmb役職.SelectedIndexChanged, AddressOf 入所判定リストForm_cmb役職_Click
    End Sub

#Region "リスト関連の関数"
    Private Property mClickされた利用者Keyと判定予定日() As String
        Get
            Return mmClickされた利用者Keyと判定予定日
        End Get
        Set(ByVal Value As String)
            mmClickされた利用者Keyと判定予定日 = Value
        End Set
    End Property

    ''' <summary>
    ''' Cancels clicks on rows without "KY" at that position, so caption rows cannot be selected.
    ''' Other clicks are passed to the client, which may also cancel them.
    ''' </summary>
    Private Sub 入所判定リストForm_MyClicking(ByVal sender As MyButton, ByRef isCancel As Boolean, ByRef obj As cComboData, ByRef クリック直前のObj As cComboData, ByRef クリックされようとしているObj As cComboData)
        If クライアントClass Is Nothing Then Exit Sub
        ' Only rows with "KY" at characters 14-15 of the key can be clicked. Tab-led header rows
        ' are built from a caption, so clicks on them are cancelled.
        If "KY" <> Mid(クリックされようとしているObj.内部キー, 14, 2) Then
            isCancel = True 'Disable時
        Else
            クライアントClass.カテゴリ別共通リスト_Clicking(isCancel)
            If Not isCancel Then
                If Not クリックされようとしているObj Is Nothing Then
                    ' Only a click that neither check cancelled becomes the pending key.
                    mClick直前の利用者Keyと判定予定日 = クリックされようとしているObj.内部キー
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the user-key part of the committed key. With no row committed the key is empty, and
    ''' so is the result.
    ''' </summary>
    Public Function Getクリック行のFK_利用者() As String
        If IsDate(Mid(mClickされた利用者Keyと判定予定日, 1, 12)) Then
            Return Mid(mClickされた利用者Keyと判定予定日, 14)
        Else
            Return Mid(mClickされた利用者Keyと判定予定日, 14)
        End If
    End Function
    ''' <summary>
    ''' Returns Nothing (the default Date) when the first 12 characters are not a date, for example
    ''' when no row is committed.
    ''' </summary>
    Public Function Getクリック行の判定会日付() As Date
        If IsDate(Mid(mClickされた利用者Keyと判定予定日, 1, 12)) Then
            Return DateJp.CDate(Mid(mClickされた利用者Keyと判定予定日, 1, 12))
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Re-keys the committed row with a new date and refreshes the list. When iFK_利用者 is omitted,
    ''' the user key is taken from the current key, so the call does nothing if no row is committed
    ''' either.
    ''' </summary>
    Public Sub Setクリックした行の判定会日付(ByVal i日付 As Date, Optional ByVal iFK_利用者 As String = "")
        If ("" = iFK_利用者 AndAlso "" = mClickされた利用者Keyと判定予定日) Then Exit Sub

        If ("" = iFK_利用者) Then
            iFK_利用者 = Mid(mClickされた利用者Keyと判定予定日, 14)
        End If

        mClickされた利用者Keyと判定予定日 = Editキー項目(i日付, iFK_利用者)
        Refresh入所判定リスト()
    End Sub
    ''' <summary>
    ''' Produces the same form of key that Renew入所判定リスト gives applicant rows, so the result can be
    ''' compared with item keys to find the row.
    ''' </summary>
    Public Function Editキー項目(ByVal i日付 As Date, ByVal iFK_利用者 As String) As String
        Return fc.d日付関係.__和暦YMD_MyDate内部用(i日付, "") & "_" & iFK_利用者
    End Function

    ''' <summary>
    ''' Commits a click: records the row key, publishes the user key to the shared selection and
    ''' notifies the client. Wait cursors are shown on both forms while this runs.
    ''' </summary>
    Private Sub 入所判定リストForm_MyClick( _
                    ByVal Index As Integer, _
                    ByRef obj As cComboData)
        If クライアントClass Is Nothing Then Exit Sub
        '利用者リストから呼び出している利用者選択用のクリック処理
        If mIs再帰呼び出し回避 Then Exit Sub

        mIs再帰呼び出し回避 = True

        ' Clicking the row that is already committed does nothing, so the client is not notified
        ' twice.
        If mClickされた利用者Keyと判定予定日 <> obj.内部キー Then
            Using mWaitCursor As New cWaitカーソル(クライアントForm, True)
                Using mWait AS New cWaitカーソル(入所判定リストForm, True)
                    'クリックの時のみ
                    mClickされた利用者Keyと判定予定日 = obj.内部キー
                    ' The user key is the part of the row key from character 14 on.
                    mFirstCare_共通情報.Selected利用者Key = Mid(obj.内部キー, 14)
                    クライアントClass.カテゴリ別共通リスト_Click(mFirstCare_共通情報.Selected利用者Key)
                End Using
            End Using
        End If

        mIs再帰呼び出し回避 = False
    End Sub

    ''' <summary>
    ''' A kana tab sets the filter index and rebuilds the list in full.
    ''' </summary>
    Private Sub 入所判定リストForm_MySelectYomi(ByVal Index As Integer)
        入所判定リストYomi = Index
        Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
    End Sub

    ''' <summary>
    ''' Selects the month item whose key date equals the argument exactly. This is unlike the
    ''' property setter, which matches on year and month only.
    ''' </summary>
    Public Sub Select基準年月(ByVal i基準年月_初日 As Date)
        If 入所判定リストForm Is Nothing Then Exit Sub
        With 入所判定リストForm.cmb対象年月
            For Each Item As cComboData In .Items
                If (DateJp.CDate(Item.内部キー) = i基準年月_初日) Then
                    ' The assignment raises SelectedIndexChanged synchronously, so the flag is up
                    ' while the month handler runs.
                    mIs強制クリックイベント = True
                    入所判定リストForm.cmb対象年月.SelectedItem = Item
                    mIs強制クリックイベント = False
                End If
            Next
        End With
    End Sub
    Private Sub 入所判定リストForm_cmb役職_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'デフォルトのキャッシュ更新では、ここで更新しちゃっていいと思う
        Dim cmb As ComboBox = DirectCast(sender, ComboBox)
        ' Ignores events while the combo is hidden (pages other than 0) or has no selection.
        If Not cmb.Visible Or (cmb.SelectedIndex < 0) Then Exit Sub
        Dim str役職 = CType(cmb.SelectedItem, cComboData).内部キー
        ' An empty key is the "all jobs" entry that 入所判定リスト_make役職名コンボ adds first.
        If str役職 <> 入所判定リスト役職 Then
            入所判定リスト役職 = str役職
            Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        End If
    End Sub
    Private Sub 入所判定リストForm_cmb対象年月Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'デフォルトのキャッシュ更新では、ここで更新しちゃっていいと思う
        Dim cmb As ComboBox = DirectCast(sender, ComboBox)
        If Not cmb.Visible Or (cmb.SelectedIndex < 0) Then Exit Sub
        Dim i対象年月 = DateJp.CDate(CType(cmb.SelectedItem, cComboData).内部キー)
        ' Only a real change of month triggers a rebuild. Selections made by the property setter,
        ' which already stored the value, do not trigger a second one.
        If i対象年月 <> 入所判定リスト対象年月日 Then
            入所判定リスト対象年月日 = i対象年月
            Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
        End If
    End Sub

	Public Sub 入所判定リストForm_無効_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		'デフォルトのキャッシュ更新では、ここで更新しちゃっていいと思う
		Dim chk As CheckBox = DirectCast(sender, CheckBox)
		If Not chk.Visible Then Exit Sub
		' The stored flag is the inverse of the box: checked stores False in 入所判定リストYuko.
		Dim boolチェック_無効 As Boolean = Not chk.Checked

		If boolチェック_無効 <> 入所判定リストYuko Then
			入所判定リストYuko = boolチェック_無効
			Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
		End If
	End Sub
	Public Sub 入所判定リストForm_作成日順_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		'デフォルトのキャッシュ更新では、ここで更新しちゃっていいと思う
		Dim chk As CheckBox = DirectCast(sender, CheckBox)
		If Not chk.Visible Then Exit Sub
		' Same inverse pattern as the 無効 box, applied to 入所判定リストSakuseibiJun.
		Dim boolチェック_無効 As Boolean = Not chk.Checked

		If boolチェック_無効 <> 入所判定リストSakuseibiJun Then
			入所判定リストSakuseibiJun = boolチェック_無効
			Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
		End If
	End Sub

    ''' <summary>
    ''' Clears the pending key, the committed key and the shared selected user, then deselects the
    ''' list row.
    ''' </summary>
    Public Sub UnSelect入所判定リスト()
        If 入所判定リストForm Is Nothing Then Exit Sub
        mClick直前の利用者Keyと判定予定日 = ""
        mClickされた利用者Keyと判定予定日 = ""
        mFirstCare_共通情報.Selected利用者Key = ""
        入所判定リストForm.MyNameList1.MySelectList1.ListIndex = -1
    End Sub
    ''' <summary>
    ''' Moves the list selection to the row of the shared selected user without rebuilding the
    ''' items. The flag marks the window in which this happens.
    ''' </summary>
    Public Sub Refresh入所判定リスト()
        If 入所判定リストForm Is Nothing Then Exit Sub
        Dim iフォーカスのある兄貴 As String = mFirstCare_共通情報.Selected利用者Key
        mFirstCare_共通情報.Selected利用者Key = iフォーカスのある兄貴 'Renew中に、再選択イベントが入ってしまう為

        Is入所判定リストRefresh中 = True
        Dim old_CurIndex As Integer = 入所判定リストForm.MyNameList1.ListIndex
        Dim NewIndex As Integer = -1
        ' When a user appears on more than one row, the last match wins. With no selected user,
        ' NewIndex stays -1 and the selection is cleared.
        For i As Integer = 0 To 入所判定リスト.Length - 1
            If "" <> mFirstCare_共通情報.Selected利用者Key AndAlso 入所判定リスト(i).FK_利用者 = mFirstCare_共通情報.Selected利用者Key Then
                NewIndex = i
            End If
        Next
        ' Assigning the same ListIndex would raise no change, so only a repaint is requested.
        If 0 <= NewIndex AndAlso NewIndex = old_CurIndex Then
            入所判定リストForm.MyNameList1.Refresh() 'MyNameList.vb:1294 //ListIndex更新イベントが起こらないのでGlobal変数を送り込む(Selected利用者Key)
        Else
            入所判定リストForm.MyNameList1.ListIndex = NewIndex
        End If
        Is入所判定リストRefresh中 = False
    End Sub

    ''' <summary>
    ''' Rebuilds the data and repaints only if the selected position still holds the same user.
    ''' Otherwise it falls back to a full Renew.
    ''' </summary>
    Public Sub Refresh選択行のみ()
        If "" = mClickされた利用者Keyと判定予定日 Then Exit Sub
        ' Captured before the rebuild so it can be compared afterwards. This relies on ListIndex
        ' pointing at an array row whenever a key is committed.
        Dim old As DB申込み利用者_データ = 入所判定リスト(入所判定リストForm.MyNameList1.ListIndex)
        '

        '今回追加
        make入所判定リスト()
        ' The rebuilt array may be shorter than the old one, which leaves the old index out of
        ' range.
        If (入所判定リストForm.MyNameList1.ListIndex >= 入所判定リスト.Length) Then
            Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
            Exit Sub
        End If

        If old.FK_利用者 <> 入所判定リスト(入所判定リストForm.MyNameList1.ListIndex).FK_利用者 Then
            Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
            Exit Sub
        Else
            入所判定リストForm.MyNameList1.MySelectList1.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Reads the shared user-cache flag and resets it to なし before acting. A pending change is
    ''' therefore consumed even when isNoUpdate is True.
    ''' </summary>
    Public Function キャッシュ自動更新(ByVal isNoUpdate As Boolean) As Boolean
        キャッシュ自動更新 = False
        Dim cash状態 As FCLib.en.キャッシュ更新状態 = mCashManager.IsCash更新あり_利用者情報
        mCashManager.IsCash更新あり_利用者情報 = FCLib.en.キャッシュ更新状態.なし
        If (cash状態 = FCLib.en.キャッシュ更新状態.データ検証のみ) Then
            If Not isNoUpdate Then
                Dim old入所判定リストCount As Integer = 入所判定リスト.Length
                make入所判定リスト()
                ' A different row count means positions have shifted, so the items are rebuilt.
                If old入所判定リストCount <> 入所判定リスト.Length Then
                    Debug.Print("自動キャッシュ更新：入所判定リストReNew")
                    Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
                Else
                    ' With an unchanged count, each row's user key is compared with the key of the
                    ' displayed item at the same position. Any mismatch forces a full rebuild;
                    ' otherwise only the selection is refreshed.
                    Dim isFull更新 As Boolean = False
                    Dim My_ListIndex As Integer = -1
                    For i As Integer = 0 To 入所判定リスト.Length - 1
                        My_ListIndex += 1
                        If 入所判定リストForm IsNot Nothing AndAlso My_ListIndex < 入所判定リストForm.MyNameList1.MySelectList1.List.Count Then
                            If 入所判定リスト(i).FK_利用者 <> 入所判定リストForm.MyNameList1.MySelectList1.List(My_ListIndex).内部キー Then
                                isFull更新 = True
                                Exit For
                            End If
                        End If
                    Next

                    If isFull更新 Then
                        Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
                    Else
                        Debug.Print("自動キャッシュ更新：入所判定リストRefresh")
                        Refresh入所判定リスト()
                    End If
                End If
            End If
            ' True tells the caller that a cache change was handled, even when isNoUpdate skipped
            ' the work.
            Return True
        ElseIf (cash状態 = FCLib.en.キャッシュ更新状態.データと整合性_Server) Then
            ' A server consistency change always rebuilds in full, unless updates are suppressed.
            If Not isNoUpdate Then Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, True)
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' With isRenew False, only the cache check runs. With True, the cache flag is consumed without
    ''' updating, and a full rebuild follows.
    ''' </summary>
    Public Sub RenewCashAnd入所判定リスト(Optional ByVal isRenew As Boolean = False)
        Call キャッシュ自動更新(isRenew)
        If isRenew Then Renew入所判定リスト(en.タブボタン_番号.非初期化, en.タブシート_番号.非初期化, -1, isRenew)
    End Sub
    ''' <summary>
    ''' Rebuilds the data and syncs the MyNameList items with it. Items are updated in place unless
    ''' the list is empty or isRenew is set, in which case it is cleared and refilled.
    ''' </summary>
    Public Sub Renew入所判定リスト(Optional ByVal iMajorNo As en.タブボタン_番号 = en.タブボタン_番号.非初期化, _
                         Optional ByVal iMinorNo As en.タブシート_番号 = en.タブシート_番号.非初期化, _
                         Optional ByVal iPageNo As Integer = -1, _
                         Optional ByVal isRenew As Boolean = False)

        入所判定リスト_Init(Nothing, Nothing)
		' A pending click becomes the committed key before rebuilding, so the row index restore
		' below can find it.
		If "" <> mClick直前の利用者Keyと判定予定日 Then
			mClickされた利用者Keyと判定予定日 = mClick直前の利用者Keyと判定予定日 '利用者Key
			mClick直前の利用者Keyと判定予定日 = "" '再入しないように戻す
		End If
        If 入所判定リストForm Is Nothing Then Exit Sub

        '--------------------------------------
        Dim nameList As MyNameList = 入所判定リストForm.MyNameList1
        If nameList Is Nothing Then
            MsgBox("MyNameListのインスタンスがNothing")
            If fc._IsDebug() Then Stop
        End If

        ' Only non-negative arguments overwrite the shared MajorNo, MinorNo and PageNo. iPageNo
        ' defaults to -1.
        If (iMajorNo >= 0) Then MajorNo = iMajorNo
        If (iMinorNo >= 0) Then MinorNo = iMinorNo
        If (iPageNo >= 0) Then PageNo = iPageNo

        With nameList
            '検索情報の書き換え
            make入所判定リスト()
            ' An empty list is handled as a full rebuild, which also enables the selection restore
            ' at the end.
            If ((.ListCount = 0) Or isRenew) Then
                isRenew = True
                .ListClear()
            End If
            ' Item changes are bracketed by BeginUpdate and EndUpdate, which is called once after
            ' all adds, updates and deletes.
            .BeginUpdate() 'MyNameList.vb:1019

            Dim k As Integer
            Dim cd As cComboData
            Dim tti基準日 As cComboData.ComboTextItem
            Dim i As Integer = 0, i_Clicking As Integer = -1
            Dim i_Count As Integer = .ListCount
			For Each application As DB申込み利用者_データ In 入所判定リスト
				Dim Disp文字列 As String = application.利用者_氏名
				Dim Disp色 As Color = Color.Black
				Dim Disp件数 As String = ""
				Dim back色 As Color = Get背景色と枠色(MajorNo)

				' アイテムデータの編集
				If vbTab = Mid(application.FK_利用者, 1, 1) Then
					cd = New cComboData(" ", application.FK_利用者) '１番目「日付情報」
				Else
					cd = New cComboData(" ", fc.d日付関係.__和暦YMD_MyDate内部用(application.申込み状態の年月日, "") & "_" & application.FK_利用者) '１番目「日付情報」
				End If
					cd.表示テキスト情報 = New System.Collections.Generic.List(Of cComboData.ComboTextItem)
					tti基準日 = New cComboData.ComboTextItem
						tti基準日.表示位置 = 2
						tti基準日.表示色 = Disp色
						' The formatted text is a space followed by at most the first 8 characters
						' of the name.
						tti基準日.表示テキスト = String.Format("{0} {1}", "", Mid(Disp文字列, 1, 8)) '１番目「日付情報」 １文字改行=>スペース=>氏名７文字
					cd.表示テキスト情報.Add(tti基準日)

				' Positions past the old item count are appended; earlier positions are
				' overwritten by index.
				If isRenew Or i >= i_Count Then
					.ListAdd(cd)
				Else
					.ListUpd(i, cd)
				End If
				' クリック状態の確認
				If cd.内部キー = mClickされた利用者Keyと判定予定日 Then
					i_Clicking = i '最後に優先
				End If
				i += 1
            Next
			' Items from the last written position to the end are removed from the back, so the
			' list shrinks when the array lost rows.
			If UBound(入所判定リスト) - 1 < .ListCount Then
				For k = .ListCount - 1 To i Step -1
					.ListDel(k)
				Next
			End If
			.EndUpdate()
			' The selection is restored only after a full rebuild; in-place updates keep the
			' existing positions.
			If isRenew Then
				If 0 <= i_Clicking Then
					.ListIndex = i_Clicking
				End If
			End If
		End With
    End Sub
	''' <summary>
	''' Returns True when isRenew is set or any filter field differs from its snapshot. It then
	''' refreshes every snapshot, so each change is reported only once.
	''' </summary>
	Private Function isNeedRenew(ByVal isRenew As Boolean) As Boolean
		'戻り値：リニューアル必要
		isNeedRenew = False
		If isRenew Then
			isNeedRenew = True
		End If
		'Renewのトリガーとなるプロパティを追加記入
		If 入所判定リストYomi <> old入所判定リストYomi _
		Or 入所判定リスト対象年月日 <> old入所判定リスト対象年月日 _
		Or 入所判定リスト役職 <> old入所判定リスト役職 _
		Or 入所判定リストKyotakuYobo <> old入所判定リストKyotakuYobo _
		Or 入所判定リストSakuseibiJun <> old入所判定リストSakuseibiJun _
		Or 入所判定リストYuko <> old入所判定リストYuko _
		 Then
			isNeedRenew = True
		End If
		old入所判定リストYomi = 入所判定リストYomi
		old入所判定リスト対象年月日 = 入所判定リスト対象年月日
		old入所判定リスト役職 = 入所判定リスト役職
		old入所判定リストKyotakuYobo = 入所判定リストKyotakuYobo
		old入所判定リストSakuseibiJun = 入所判定リストSakuseibiJun
		old入所判定リストYuko = 入所判定リストYuko
    End Function
    ''' <summary>
    ''' One list row. For caption rows, only FK_利用者 is set, holding a Tab-led caption with a head
    ''' count.
    ''' </summary>
    Private Structure DB申込み利用者_データ
        Dim FK_利用者 As String
        Dim 申込み状態 As String '入所日未定
        Dim 申込み状態の年月日 As DateTime '入所日未定

        Dim 全職務を通した現在の状況 As String

        '入所必要度など等など
        Dim Is全職務 As Boolean
        Dim 人数_可 As Integer
        Dim 人数_保留 As Integer
        Dim 人数_不可 As Integer
        Dim 職務別_データ更新日 As DateTime 'レコード更新情報

        Dim 判定会実施日 As Date
        Dim 判定会実施_判定結果 As String

        Dim 利用者_氏名 As String
        Dim 利用者_フリガナ As String
    End Structure
    ''' <summary>
    ''' Rebuilds the module array for the target month. Rows are fetched with per-job verdict
    ''' columns, split into dated and undated lists, filtered by kana, and interleaved with caption
    ''' rows.
    ''' </summary>
    Private Sub make入所判定リスト()
        If mCashManager.mRiyosya Is Nothing Then
            ' With no cached user data the array becomes empty (ReDim to -1 gives zero elements),
            ' and the committed click key is left untouched.
            ReDim 入所判定リスト(-1)
            Exit Sub
        Else
            'サーバからキャッシュ取得
            ReDim 入所判定リスト(UBound(mCashManager.mRiyosya) + 2)
            If 1 = 入所判定リストYomi Then
                ReDim 入所判定リスト(UBound(mCashManager.mRiyosya) + 11)
            End If
        End If

        'DBから取得（判定会未実施分も追加するため）
        Dim iRow As Integer = -1
        Dim fld As String = "判定会予定日"
        If mAdo.isNullDate(入所判定リスト対象年月日) Then
            入所判定リスト対象年月日 = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)))
        End If
        Dim 対象年月_月初 As DateTime = fc.d日付関係.月初(入所判定リスト対象年月日)
        Dim 対象年月_月末 As DateTime = fc.d日付関係.月末_最終時間(対象年月_月初)

        '列情報
        Dim list実施済 As New System.Collections.Generic.List(Of DB申込み利用者_データ)
        Dim list未実施 As New System.Collections.Generic.List(Of DB申込み利用者_データ)
        Dim fld_判定 As String = "判定_"
        Dim sql As String = "Select *"
        For Each 職名 As String In PropIni_.職務リスト
            ' Adds one scalar subquery per configured job, aliased 判定_ plus the job name. It
            ' doubles single quotes in the literal and closing brackets in the identifier, so
            ' names containing them still form valid SQL.
            sql &= String.Format(",(Select TOP 1 [判定] From [{0}] {1} [FK_利用者] = M.[FK_利用者] And [申込み番号] = M.[申込み番号] And [職務] = '{2}') As [{3}{4}]", _
            "T_施設利用管理_判定会前_職務別意見", mAdo.AdoMakeSqlWhere("", False), Replace(職名, "'", "''"), fld_判定, Replace(職名, "]", "]]"))
        Next
		'Sqlコマンド生成
		Dim Sqlコマンド As String = ""
		' Keeps applications whose 判定会予定日 lies between the month's first day and the last moment
		' of its last day, or is Null, ordered by that date.
		sql &= String.Format(" From [{0}] M {1} {2}", _
				"T_施設利用管理_利用申込み", _
				mAdo.AdoMakeSqlWhere("M", False), _
				Sqlコマンド & " " & "(" & mV4_Ado.SQL_検索_任意のキー_Between(fld, fc.d日付関係.西暦YMD(対象年月_月初), fc.d日付関係.西暦YMDHM(対象年月_月末)) & " Or [" & fld & "] Is Null) Order By [判定会予定日]")
		Dim ado As cAdo
		ado = fc.AdoObj_Seq

		With ado
			.GetRs(sql)
			While Not .EOF
				Dim application As New DB申込み利用者_データ
				application.FK_利用者 = ado.GetString("FK_利用者")
				application.申込み状態 = ado.GetString("申込み状態")
				' For a state containing 判定 or 入所, the second If runs last, so the row's date ends
				' up as 判定会予定日. Other states keep the default date and land in the undated list.
				If 0 < InStr(application.申込み状態, "判定") Then
					application.申込み状態の年月日 = ado.GetDate("判定会予定日")
				ElseIf 0 < InStr(application.申込み状態, "入所") Then
					application.申込み状態の年月日 = ado.GetDate("入所待ち予定日")
				End If
				If (0 < InStr(application.申込み状態, "判定") OrElse 0 < InStr(application.申込み状態, "入所")) Then
					application.申込み状態の年月日 = ado.GetDate("判定会予定日")
				End If
                application.判定会実施日 = ado.GetDate("判定会実施日")
                application.判定会実施_判定結果 = ado.GetString("判定会実施_判定結果")
				application.利用者_氏名 = ado.GetString("利用者_氏名")
                application.利用者_フリガナ = ado.GetString("利用者_フリガナ")

				'保留数が1つでもあれば「保留」、1つもなければ「可」、1つも「可」がなければ「不可」
				Dim 状況_保留 As Boolean = True
				Dim 状況_可 As Boolean = True

				' On pages 1 and above, the status comes from the stored meeting result: 保留 first,
				' then 入所可, and anything else becomes 入所不可.
				If 1 <= PageNo Then ''KyotakuYobo
					状況_保留 = ("保留" = application.判定会実施_判定結果)
					状況_可 = ("入所可" = application.判定会実施_判定結果)
					If 状況_保留 Then
						application.全職務を通した現在の状況 = "保留"
					ElseIf 状況_可 Then
						application.全職務を通した現在の状況 = "入所可"
					Else
						application.全職務を通した現在の状況 = "入所不可"
					End If
				Else
					application.人数_可 = 0
					application.人数_保留 = 0
					application.人数_不可 = 0

					' An empty job filter means all jobs and sets Is全職務. A single job instead
					' records the row's update time for display.
					If "" = 入所判定リスト役職 Then
						application.Is全職務 = True
					Else
						application.職務別_データ更新日 = ado.GetDate("レコード更新情報")
					End If

					' With a job selected, only that job's column is read; with none selected,
					' every configured job's column is read.
					For Each 職名 As String In PropIni_.職務リスト
                        If "" = 入所判定リスト役職 Then
                        ElseIf 職名 <> 入所判定リスト役職 Then
                            Continue For
                        End If

                        Dim 状況 As String = ado.GetString(fld_判定 & 職名)
                        If "保留" <> 状況 Then 状況_保留 = False
                        If "可" <> 状況 Then 状況_可 = False

                        If "可" = 状況 Then application.人数_可 += 1
                        If "保留" = 状況 Then application.人数_保留 += 1
                        If "不可" = 状況 Then application.人数_不可 += 1
                    Next

                    ' The later assignments override the earlier ones, so 不可 beats 可, which beats
                    ' 保留. With one job counted at most one count is non-zero, and a row with no
                    ' vote keeps an empty status.
                    If "" = 入所判定リスト役職 Then
                    Else
                        If 0 < application.人数_保留 Then application.全職務を通した現在の状況 = "保留"
                        If 0 < application.人数_可 Then application.全職務を通した現在の状況 = "可"
                        If 0 < application.人数_不可 Then application.全職務を通した現在の状況 = "不可"
                    End If
                End If

				'判定会未実施と判定結果があるものにわけて格納
                If mAdo.isNullDate(application.申込み状態の年月日) Then
                    list未実施.Add(application)
                Else
                    list実施済.Add(application)
                End If
                .MoveNext()
            End While
        End With

        'ふりがな検索
        Dim isFirstID As Boolean() = New Boolean() {False, False, False, False, False, False, False, False, False, False, False, False}
        ' Entries 1 to 10 are the hiragana groups by initial sound, including voiced forms. Entry
        ' 0 is never tested, because the search loop below stops at 1.
        Dim 行頭文字 As String() = New String() {"", "あいうえお", "かきくけこがぎぐげご", "さしすせそざじずぜぞ", _
                                              "たちつてとだぢづでど", "なにぬねの", _
                                              "はひふへほばびぶべぼぱぴぷぺぽ", _
                                              "まみむめも", "やゆよ", "らりるれろ", "わ"}
        入所判定リスト全利用者数 = 0
        Dim kanji1へんかん As Integer = 0

        '全利用者数を計算するために、まず何人いるか、かぞえる
        Dim list基準日順 As New System.Collections.Generic.List(Of DB申込み利用者_データ)
        For i As Integer = 0 To list実施済.Count - 1
            Dim application As DB申込み利用者_データ = list実施済(i)
            If "" = application.FK_利用者 Then Continue For
            ' フリガナをふっているかチェック
            kanji1へんかん = 10
            ' Searches the groups from 10 down to 1 for the first character of the reading,
            ' converted to full-width hiragana. For example, a reading starting with カ matches
            ' group 2, so that row is shown only under tab 3.
            Do
                If "" <> Mid(application.利用者_フリガナ, 1, 1) AndAlso InStr(行頭文字(kanji1へんかん), fc.s文字関係.To全角ひらがな(Mid(application.利用者_フリガナ, 1, 1))) > 0 Then
                    Exit Do
                End If
                kanji1へんかん -= 1
            Loop While (kanji1へんかん >= 1)
            ' A missing or unmatched reading ends the loop at 0 and is mapped to 11, a value that
            ' no kana tab selects.
            If kanji1へんかん = 0 Then
                kanji1へんかん = 11
            End If

            Dim bool = True
            If bool Then 入所判定リスト全利用者数 += 1
            '
            If 1 < 入所判定リストYomi Then
                If 0 < kanji1へんかん AndAlso (入所判定リストYomi = 1 Or kanji1へんかん = 入所判定リストYomi - 1) Then
                    ' OK
                Else
                    bool = False
                End If
            End If

            If bool Then
                list基準日順.Add(application)
            End If
        Next

        Dim listWK基準日順 As New System.Collections.Generic.List(Of DB申込み利用者_データ)
        For i As Integer = 0 To list未実施.Count - 1
            Dim application As DB申込み利用者_データ
            application = list未実施(i)
            If "" = application.FK_利用者 Then Continue For
            ' フリガナをふっているかチェック
            kanji1へんかん = 10
            Do
                If "" <> Mid(application.利用者_フリガナ, 1, 1) AndAlso InStr(行頭文字(kanji1へんかん), fc.s文字関係.To全角ひらがな(Mid(application.利用者_フリガナ, 1, 1))) > 0 Then
                    Exit Do
                End If
                kanji1へんかん -= 1
            Loop While (kanji1へんかん >= 1)
            If kanji1へんかん = 0 Then
                kanji1へんかん = 11
            End If

            Dim boolGReturn As Boolean = True
            If boolGReturn Then 入所判定リスト全利用者数 += 1
            '
            If 1 < 入所判定リストYomi Then
                If 0 < kanji1へんかん AndAlso (入所判定リストYomi = 1 Or kanji1へんかん = 入所判定リストYomi - 1) Then
                    ' OK
                Else
                    boolGReturn = False
                End If
            End If
            If boolGReturn Then
                listWK基準日順.Add(application)
            End If
        Next
        '-----------------------------------
		Dim i基準日題名挿入 As New List(Of DB申込み利用者_データ)
        Dim i利用者人数 As Integer = 0
        ' Walks the dated rows backwards and inserts each one at the front. When the date changes
        ' between a row and the next, the header for the later date goes in front first. For dates
        ' A, A, B this produces: header B 1名 before B, then A, A; the A header is added below.
        For i As Integer = list基準日順.Count - 1 To 0 Step -1
            If i <> list基準日順.Count - 1 Then
                Dim temp_i1 As DB申込み利用者_データ = list基準日順(i)
                Dim temp_i2 As DB申込み利用者_データ = list基準日順(i + 1)
                If temp_i1.申込み状態の年月日 <> temp_i2.申込み状態の年月日 Then
					Dim temp_i As New DB申込み利用者_データ
					temp_i.FK_利用者 = vbTab & fc.d日付関係.和暦MD(temp_i2.申込み状態の年月日, False) & fc.d日付関係.曜日_カッコつき1文字(temp_i2.申込み状態の年月日) & " " & i利用者人数 & "名"
					i基準日題名挿入.Insert(0, temp_i)
					i利用者人数 = 0
				End If
			End If
			i利用者人数 += 1
			i基準日題名挿入.Insert(0, list基準日順(i))
		Next
		' Adds the caption for the earliest date group, using the count left from the loop.
		If 0 < list基準日順.Count Then
			Dim temp_i As New DB申込み利用者_データ
			temp_i.FK_利用者 = vbTab & fc.d日付関係.和暦MD(list基準日順(0).申込み状態の年月日, False) & fc.d日付関係.曜日_カッコつき1文字(list基準日順(0).申込み状態の年月日) & " " & i利用者人数 & "名"
			i基準日題名挿入.Insert(0, temp_i)
		End If
		' The undated caption is always added, even when its group has no rows.
		Dim temp_未定 As New DB申込み利用者_データ
        temp_未定.FK_利用者 = vbTab & "入所判定予定日：未定" & " " & listWK基準日順.Count & "名"
        i基準日題名挿入.Add(temp_未定)
		For i As Integer = 0 To listWK基準日順.Count - 1
			i基準日題名挿入.Add(listWK基準日順(i))
		Next

		ReDim 入所判定リスト(i基準日題名挿入.Count - 1)
		For i As Integer = 0 To i基準日題名挿入.Count - 1
			入所判定リスト(i) = i基準日題名挿入(i)
		Next
		' The committed key survives only if its user is still listed and its date lies in the
		' target month. Otherwise it is cleared so that no stale row is treated as clicked.
		For Each application As DB申込み利用者_データ In 入所判定リスト
			'検索結果がない場合「クリック情報」は変更をかけない。
			If application.FK_利用者 = Getクリック行のFK_利用者() AndAlso fc.d日付関係.西暦YM_Int(対象年月_月初) = fc.d日付関係.西暦YM_Int(Getクリック行の判定会日付()) Then
				Exit Sub
			End If
		Next
		mClickされた利用者Keyと判定予定日 = ""
	End Sub

    ''' <summary>
    ''' Draws the column captions to match the layout of Disp行情報. The three-count caption appears
    ''' only on page 0 with all jobs; page 1 shows the meeting result; any other case shows the
    ''' date-and-content caption.
    ''' </summary>
    Public Sub 入所判定リスト_ヘッダ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As Color)
        fc.gグラフィック関係.draw四角形_グラデーション(g, 0, 0, sender.Width, sender.Height, Color.FromArgb(212, 216, 220), Color.FromArgb(228, 230, 233))
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, sender.Height - 2, sender.Width, sender.Height, i表面色, i表面色, 1)
        fc.gグラフィック関係.draw文字列(g, 10, 4, "利用者名", Color.Black, "ＭＳ ゴシック", 9, True)

        Dim i説明文 As String = "個別設定日　内容"
        If 0 = PageNo Then
            If "" = 入所判定リスト役職 Then
                i説明文 = "　可　 不可　保留"
            End If
        ElseIf 1 = PageNo Then
            i説明文 = "   入所判定結果"
        End If

        i表面色 = Color.FromArgb(&H8C, &HCC, &H3E)
        fc.gグラフィック関係.draw文字列(g, 110, 4, i説明文, i表面色, "ＭＳ ゴシック", 9, True)
    End Sub
    ''' <summary>
    ''' Right-aligns the total 8 pixels from the edge, using the measured text width. The font
    ''' created here is disposed after drawing.
    ''' </summary>
    Public Sub 入所判定リスト_フッタ描画(ByVal sender As My3Dパネル, ByVal g As Graphics, ByVal i表面色 As Color)
        fc.gグラフィック関係.draw四角形_塗りつぶし(g, 0, 0, sender.Width, sender.Height, i表面色, i表面色, 1)
        Dim i文字列 As String = "全利用者数：" & Format(入所判定リスト全利用者数, "##,##0") & "名"
        Dim i文字 As Font = New Font("ＭＳ ゴシック", 9, FontStyle.Regular)
        Dim i大きさ As SizeF = g.MeasureString(i文字列, i文字)
        fc.gグラフィック関係.draw文字列(g, sender.Width - CInt(i大きさ.Width) - 8, 4, i文字列, Color.Black, i文字)
        i文字.Dispose()
    End Sub

    ''' <summary>
    ''' The first, empty entry stands for all jobs; the other entries use the job name as both text
    ''' and key.
    ''' </summary>
    Public Sub 入所判定リスト_make役職名コンボ(ByVal cmb役職名 As ComboBox)
        If cmb役職名 Is Nothing Then Exit Sub
        With cmb役職名
            .Items.Clear()
            .Items.Add(New cComboData("", ""))
            Dim Disp台詞 As String
            For Each Disp台詞 In PropIni_.職務リスト
                .Items.Add(New cComboData(Disp台詞, Disp台詞))
            Next
        End With
    End Sub
    ''' <summary>
    ''' A missing date defaults to the first day of the current month. Months are generated from it,
    ''' then four fixed months are appended after the generated entries.
    ''' </summary>
    Public Sub 入所判定リスト_make対象年月コンボ(ByVal cmb対象年月 As ComboBox, _
                                    Optional ByVal i指定年月日 As Date = Nothing)
        If cmb対象年月 Is Nothing Then Exit Sub
        If mAdo.isNullDate(i指定年月日) Then i指定年月日 = fc.d日付関係.月初(fc.d日付関係.当日(False))
        c統計情報.MakeCombo基準年月(cmb対象年月, fc.d日付関係.西暦YM_Int(i指定年月日))
        cmb対象年月.Items.Add(New cComboData(fc.d日付関係.和暦YM(DateJp.CDate("2009/3/1"), False), "2009/3/1"))
        cmb対象年月.Items.Add(New cComboData(fc.d日付関係.和暦YM(DateJp.CDate("2009/2/1"), False), "2009/2/1"))
        cmb対象年月.Items.Add(New cComboData(fc.d日付関係.和暦YM(DateJp.CDate("2009/1/1"), False), "2009/1/1"))
        cmb対象年月.Items.Add(New cComboData(fc.d日付関係.和暦YM(DateJp.CDate("2008/12/1"), False), "2008/12/1"))

    End Sub
#End Region

#End Region

End Module
