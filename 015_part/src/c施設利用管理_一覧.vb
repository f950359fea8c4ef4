' Builds and filters the facility-use application lists shown on five switchable screens, with the
' screen picked by 施設利用管理一覧画面ID. Make初期データリスト queries T_施設利用管理_利用申込み with a screen-specific filter
' and order, turns each record into a c一覧表示_データクラス row, sorts the rows and hands them to the base
' class as 一覧データリスト. Is条件_一致 then narrows the rows using the check boxes and score combos.
' Display1行分 sends each row to a per-screen formatter. Double-clicking a row on the
' waiting-priority screen opens the priority dialog, then rebuilds and reloads the list.
Option Strict Off
Option Explicit On
Imports FCLib
Partial Public Class c施設利用管理_一覧
	Inherits c一覧表示_基本クラス

	''' <summary>
	''' Selects the screen variant; it drives the date and time columns, the SQL filter, the sort
	''' comparer, the extra filtering and the row formatter.
	''' </summary>
	Private 施設利用管理一覧画面ID As en施設利用管理一覧画面

	''' <summary>
	''' Screen-switch buttons; the click handler matches the sender against these fields by Equals
	''' to pick the page index.
	''' </summary>
	Private m申込み状況一覧 As MyButton
	Private m面談状況一覧 As MyButton
	Private m入所判定事前評価一覧 As MyButton
	Private m待機者状況一覧 As MyButton
	Private m待機者優先一覧 As MyButton

	''' <summary>
	''' Filter check boxes; Is条件_一致 reads them only on the waiting-priority screen.
	''' </summary>
	Private mChk未入力ありの待機者は表示する As System.Windows.Forms.CheckBox
	Private mChk男性 As System.Windows.Forms.CheckBox
	Private mChk女性 As System.Windows.Forms.CheckBox
	Private mChk面談待ち As System.Windows.Forms.CheckBox
	Private mChk判定会待ち As System.Windows.Forms.CheckBox
	Private mChk入所待ち As System.Windows.Forms.CheckBox
	Private mChkその他 As System.Windows.Forms.CheckBox

	''' <summary>
	''' Lower and upper bounds for the evaluation score; an empty Text means that bound is not
	''' applied.
	''' </summary>
	Private mCmb待機者優先_点数_最低 As System.Windows.Forms.ComboBox
	Private mCmb待機者優先_点数_最高 As System.Windows.Forms.ComboBox

	''' <summary>
	''' Created only for the judging-meeting screen and filled after the main record loop, so it is
	''' Nothing on other screens until that screen loads.
	''' </summary>
	Private m判定会職務別_評価リスト As List(Of c判定会職務別_評価)

	Private m画面_申込み状態combo As System.Windows.Forms.ComboBox

	''' <summary>
	''' Replaced with a new list on every Make初期データリスト call, so earlier rows never carry over.
	''' </summary>
	Private m一覧表示_データリスト As List(Of c一覧表示_データクラス)

	''' <summary>
	''' Owner form passed to the priority-setting dialog.
	''' </summary>
	Public クライアントForm As System.Windows.Forms.Form

	''' <summary>
	''' Handles a row double-click only on the waiting-priority screen and only when the row key
	''' holds a tab. The text before the first tab is matched to 施設利用_FK_利用者; for example, "U01"
	''' &amp; vbTab &amp; "7" looks up user "U01". If no row matches, the dialog receives Nothing.
	''' </summary>
	Private Sub クライアントForm_lst一覧DoubleClick(ByVal Index As Integer, ByRef obj As c一覧ComboData)
		If 施設利用管理一覧画面ID <> en施設利用管理一覧画面.待機者優先一覧画面 Then
			Return
		End If
		If InStr(obj.内部キー, vbTab) = 0 Then
			Return
		End If
		If mIs再帰呼び出し回避 Then
			Return
		End If
		' Blocks re-entry while the dialog is open and the list is rebuilt; the flag is cleared
		' only after the reload.
		mIs再帰呼び出し回避 = True

		Dim id一覧 As c一覧表示_データクラス = Nothing
		For Each id一覧1 As c一覧表示_データクラス In 表示データリスト
			If id一覧1.施設利用_FK_利用者 <> Mid(obj.内部キー, 1, InStr(obj.内部キー, vbTab) - 1) Then Continue For
			id一覧 = id一覧1
			Exit For
		Next

        Dlg待機者優先順位設定(Me.クライアントForm, id一覧)

        ' The dialog may change priority data, so the list is re-queried before being redrawn.
        Make初期データリスト(Nothing)
		Reload画面上のリスト(True)
		mIs再帰呼び出し回避 = False
	End Sub

	''' <summary>
	''' Re-entrancy guard shared by the double-click handler.
	''' </summary>
	Private mIs再帰呼び出し回避 As Boolean

	''' <summary>
	''' Copies the screen's base month into the shared info before switching, so the target page
	''' sees the same month. The five buttons map to page indices 0 to 4.
	''' </summary>
	Private Sub クライアントForm_btn一覧Click(ByVal sender As Object, ByVal e As System.EventArgs)
        mFirstCare_共通情報.Selected実績一覧用_基準年月日 = 画面_基準年月

        If sender.Equals(m申込み状況一覧) Then
			Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_一覧, 0, False)

		ElseIf sender.Equals(m面談状況一覧) Then
			Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_一覧, 1, False)

		ElseIf sender.Equals(m入所判定事前評価一覧) Then
			Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_一覧, 2, False)

		ElseIf sender.Equals(m待機者状況一覧) Then
			Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_一覧, 3, False)

        ElseIf sender.Equals(m待機者優先一覧) Then
            Run.DispatchPage(en.タブボタン_番号.施設利用管理, en.タブシート_番号.施設管理_一覧, 4, False)

        End If
	End Sub

    ''' <summary>
    ''' Reloading is a full rebuild from the database.
    ''' </summary>
    Public Overrides Sub 一覧表示データ_読み直し()
        Make初期データリスト(Nothing)
    End Sub

    Private Function create一覧表示_データリスト() As c一覧表示_データクラス
        Return New c一覧表示_データクラス
    End Function

    ''' <summary>
    ''' Rebuilds the application-state combo while keeping the current choice. The item shown as
    ''' "キャンセル" carries the key "その他". An empty or missing selection falls back to index 0,
    ''' "(指定なし)".
    ''' </summary>
    Private Sub makeCombo申込み状態()

        If m画面_申込み状態combo Is Nothing Then Return

        Dim Item1 As cComboData = New cComboData("", "")
        With m画面_申込み状態combo.Items
            If m画面_申込み状態combo.SelectedItem IsNot Nothing Then
                Item1 = m画面_申込み状態combo.SelectedItem
            End If
            .Clear()
            .Add(New cComboData("(指定なし)", ""))
            .Add(New cComboData("面談待ち", "面談待ち"))
            .Add(New cComboData("判定会待ち", "判定会待ち"))
            .Add(New cComboData("入所待ち", "入所待ち"))
            .Add(New cComboData("キャンセル", "その他"))

        End With
        If "" = Item1.内部キー Then
            m画面_申込み状態combo.SelectedIndex = 0
        Else
            m画面_申込み状態combo.SelectedItem = Item1
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the row list from the database. The steps are: gather update keys for applications
    ''' whose service code starts with '5' or '2'; restrict the main query to those keys; pick the
    ''' date and time columns and the filter for the screen; convert each record; load judging
    ''' opinions if needed; sort; publish.
    ''' </summary>
    Public Overrides Sub Make初期データリスト(ByVal LoadList() As Object)

        m一覧表示_データリスト = New List(Of c一覧表示_データクラス)

        Dim ss As cSqlString = New cSqlString()
        For Each Adox As cAdo In New SelectSQL("T_施設利用管理_利用申込み", "[更新キー], [FK_利用者]", _
         "SubString([希望サービス], 1, 1) = '5'", "[申込み番号] desc", Nothing)
            ' Each 利用者 is added with its 更新キー as the extra value. Newer application numbers come
            ' first because of the descending order.
            ss.Add(Adox.GetString("FK_利用者"), True, "'", ",", Adox.GetString("更新キー"))
        Next

        Dim sc As cSqlString = New cSqlString()
        For Each Adox As cAdo In New SelectSQL("T_施設利用管理_利用申込み", "[更新キー], [FK_利用者]", _
         "SubString([希望サービス], 1, 1) = '2'", "[申込み番号] desc", Nothing)
            sc.Add(Adox.GetString("FK_利用者"), True, "'", ",", Adox.GetString("更新キー"))
        Next

        'まず、待機者ごとに、キーを取得
        Dim str受付日付 As String
        Dim strキー As String = ""
        ' Joins the collected update keys into a quoted list; keys A and B give 'A','B'.
        For Each ss1 As String In ss.ExtraList
            If "" <> strキー Then
                strキー &= ","
            End If
            strキー &= "'" & ss1 & "'"
        Next
        For Each sc1 As String In sc.ExtraList
            If "" <> strキー Then
                strキー &= ","
            End If
            strキー &= "'" & sc1 & "'"
        Next

        ' With no keys the main query stays unrestricted by 更新キー instead of getting an empty In ()
        ' clause.
        If "" <> strキー Then
            strキー = " And [更新キー] In (" & strキー & ")"
        End If

        Dim s優先 As Integer = -1
        str受付日付 = "受付_日付"
        Dim str受付時刻 As String = "受付_時刻"
        ' The date and time columns chosen here feed both the default month filter and the
        ' descending sort order.
        If 施設利用管理一覧画面ID = en施設利用管理一覧画面.面談状況一覧画面 Then
            str受付日付 = "面談予定日"
            str受付時刻 = "面談時刻"
        ElseIf 施設利用管理一覧画面ID = en施設利用管理一覧画面.判定会事前評価一覧画面 Then
            str受付日付 = "判定会予定日"
            str受付時刻 = "判定会時刻"
        ElseIf 施設利用管理一覧画面ID = en施設利用管理一覧画面.待機者状況一覧画面 OrElse _
            施設利用管理一覧画面ID = en施設利用管理一覧画面.待機者優先一覧画面 Then
            str受付日付 = "入所待ち予定日"
            str受付時刻 = "レコード更新情報"
        End If

        If 施設利用管理一覧画面ID = en施設利用管理一覧画面.判定会事前評価一覧画面 Then
            m判定会職務別_評価リスト = New List(Of c判定会職務別_評価)
        End If

        Dim sq更新キー As cSqlString = New cSqlString()

        ' The default filter keeps records whose date column falls between the first day and the
        ' last moment of the month in Option受付年月. The screen-specific branches below replace it.
        Dim strフィルタ As String = mv4_Ado.SQL_検索_任意のキー_Between(str受付日付, fc.d日付関係.西暦YMD(fc.d日付関係.月初(Option受付年月)), fc.d日付関係.西暦YMDHMS(fc.d日付関係.月末_最終時間(Option受付年月)))
        ' On the waiting-status screen the filter depends on the product flags. If neither flag is
        ' set, the month filter stays.
        If 施設利用管理一覧画面ID = en施設利用管理一覧画面.待機者状況一覧画面 Then
            If fc.Is老健版 OrElse fc.Is介護医療院版 Then
                strフィルタ = "SubString([希望サービス], 1, 1) = '5' And " & _
                                mv4_Ado.SQL_検索_任意のキー("申込み状態", "入所待ち", False) & _
                    " And ([入所待ち予定日] Is Null Or [入所待ち予定日] >= '" & fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)) & "')"
            ElseIf fc.Is特養版 Then
                strフィルタ = "SubString([希望サービス], 1, 1) = '5' And ([申込み状態] = '面談待ち')"
            End If
        ElseIf 施設利用管理一覧画面ID = en施設利用管理一覧画面.面談状況一覧画面 Then
            strフィルタ = mv4_Ado.SQL_検索_任意のキー("申込み状態", "面談待ち", False)
        ElseIf 施設利用管理一覧画面ID = en施設利用管理一覧画面.判定会事前評価一覧画面 Then
            strフィルタ = mv4_Ado.SQL_検索_任意のキー("申込み状態", "判定会待ち", False)
        ElseIf 施設利用管理一覧画面ID = en施設利用管理一覧画面.待機者優先一覧画面 Then
            strフィルタ = "SubString([希望サービス], 1, 1) = '5' And " & _
                "([申込み状態] = '面談待ち' Or " & _
                "[申込み状態] = '判定会待ち' Or " & _
                "([申込み状態] = '入所待ち' And ([入所待ち予定日] Is Null Or [入所待ち予定日] >= '" & fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)) & "')))"

            ' Set after the filter is built, so it only affects ordering: application number
            ' descending, then record update info descending.
            str受付日付 = "申込み番号"
        End If
        ' Applied to every screen, so the update-key restriction narrows each variant's filter.
        strフィルタ &= strキー

        Dim strオーダー As String
        strオーダー = String.Format("[{0}] desc, [{1}] desc", str受付日付, str受付時刻)

        For Each Adox As cAdo In New SelectAll("T_施設利用管理_利用申込み", strフィルタ, strオーダー, Nothing)
            Dim Id As New cデータ_施設利用管理_利用申込み
            Adox.Load_1レコード(Id, cデータ_施設利用管理_利用申込み.MyPublicFieldList)
            If (PropIni_.Isdorribex_特養) Then Id.点数データ_評価基準点数 = Id._p点数データ_評価基準点数

            ' Because records arrive newest application number first, a user's later,
            ' lower-numbered records are dropped once a higher number is already in the list. For
            ' example, numbers 7 then 5 for one user keep only 7.
            If 施設利用管理一覧画面ID = en施設利用管理一覧画面.待機者優先一覧画面 Then
                '既に新しい情報申込みがあったら、それ以前の申込み(取り消し)を表示
                Dim IsOKでも = True
                For Each id1 In m一覧表示_データリスト
                    If id1.利用者キャッシュデータ.PK_Key = Id.FK_利用者 AndAlso _
                        id1.施設利用_申込み番号 > Id.申込み番号 Then
                        IsOKでも = False
                        Exit For
                    End If
                Next
                If IsOKでも = False Then Continue For
            End If

            Dim id一覧 As c一覧表示_データクラス = create一覧表示_データリスト()
            ' The running counter becomes the row's 行Index, recording the query order before
            ' sorting.
            s優先 += 1
            With id一覧
                .施設利用_待機者優先_更新キー = Id.更新キー
                .要介護度 = Id.要介護度
                .行Index = s優先
                .内部キー_FK_利用者 = Id.FK_利用者
                .利用者キャッシュデータ = mCashManager.Get利用者情報(Id.FK_利用者)

                ' Users whose cached name is empty are left out of the list.
                If "" = .利用者キャッシュデータ.simei Then
                    Continue For
                End If
                .よみ = .利用者キャッシュデータ.KanaSei & " " & .利用者キャッシュデータ.KanaMei

                .施設利用_FK_利用者 = Id.FK_利用者
                .施設利用_申込み番号 = Id.申込み番号
                ' Builds keys like "U01_7". The opinion query below matches them against the same
                ' concatenation of FK_利用者, '_' and 申込み番号.
                sq更新キー.Add(.施設利用_FK_利用者 & "_" & CStr(.施設利用_申込み番号), "'", ",", "")


                ' Service codes 15 or 16 count as day services. 21, 22 or a "2A" prefix count as
                ' short stay. fc.特養版_サービス種類, 52 or 55 count as facility services.
                .施設利用_通所系サービス = (15 = fc.ToInt(Id.希望サービス, False) OrElse _
                    16 = fc.ToInt(Id.希望サービス, False))

                .施設利用_短期系サービス = (21 = fc.ToInt(Id.希望サービス, False) OrElse _
                    22 = fc.ToInt(Id.希望サービス, False) OrElse _
                        "2A" = Left(Id.希望サービス, 2))
                .施設利用_施設系サービス = (fc.特養版_サービス種類 = fc.ToInt(Id.希望サービス, False) OrElse _
                    52 = fc.ToInt(Id.希望サービス, False) OrElse _
                        55 = fc.ToInt(Id.希望サービス, False))
                .施設利用_受付日付 = Id.受付_日付
                .施設利用_受付時間 = Id.受付_時刻
                .施設利用_受付担当 = Id.受付_担当者ID

                .施設利用_利用者名 = .利用者キャッシュデータ.simei
                .施設利用_申込者名 = Id.申込者_氏名
                .施設利用_本人との関係 = Id.申込者_本人との関係
                .施設利用_申込み状態 = Id.申込み状態
                .施設利用_申込み状態_その他 = Id.申込み状態_その他
                .施設利用_申込日 = Id.申込み日
                ' The shown scheduled date follows the state text, tested in this order: 面談, 判定,
                ' 入所, then 他. "その他" therefore takes the cancellation date, and a state matching
                ' none leaves it unset.
                If 0 < InStr(Id.申込み状態, "面談") Then
                    .施設利用_予定日 = Id.面談予定日
                ElseIf 0 < InStr(Id.申込み状態, "判定") Then
                    .施設利用_予定日 = Id.判定会予定日
                ElseIf 0 < InStr(Id.申込み状態, "入所") Then
                    .施設利用_予定日 = Id.入所待ち予定日
                ElseIf 0 < InStr(Id.申込み状態, "他") Then
                    .施設利用_予定日 = Id.キャンセル日
                End If
                .施設利用_利用希望時期_区分 = Id.利用希望時期_区分
                .施設利用_利用希望時期_期日 = Id.利用希望時期_期日
                .施設利用_利用希望時期_その他 = Id.利用希望時期_その他
                .施設利用_要介護度 = Id.要介護度
                .施設利用_申込み区分 = Id.申込み区分
                .施設利用_面談日付 = Id.面談予定日
                .施設利用_面談時間 = Id.面談時刻
                .施設利用_面談場所 = Id.面談場所
                .施設利用_面談担当者 = Id.面談担当者
                .施設利用_判定会予定日 = Id.判定会予定日
                .施設利用_判定会時刻 = Id.判定会時刻

                .施設利用_性別 = .利用者キャッシュデータ.seibetu

                .施設利用_希望する部屋 = Id.希望する部屋
                .施設利用_認知症度 = Id.認知症度
                .施設利用_入所予定日 = Id.入所待ち予定日
                .施設利用_待機者優先_評価基準点数 = Id.点数データ_評価基準点数

                .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護度 = Id.点数データ_千葉県市川市準拠_介護度
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_不適応行動 = Id.点数データ_千葉県市川市準拠_不適応行動
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_利用率 = Id.点数データ_千葉県市川市準拠_利用率
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の年齢 = Id.点数データ_千葉県市川市準拠_介護者の年齢
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護負担 = Id.点数データ_千葉県市川市準拠_介護負担
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の障害_疾病 = Id.点数データ_千葉県市川市準拠_介護者の障害_疾病
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の就労 = Id.点数データ_千葉県市川市準拠_介護者の就労
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_育児_家族の病気 = Id.点数データ_千葉県市川市準拠_育児_家族の病気
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_介護者の意欲 = Id.点数データ_千葉県市川市準拠_介護者の意欲
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_同居家族の補助 = Id.点数データ_千葉県市川市準拠_同居家族の補助
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_別居家族の補助 = Id.点数データ_千葉県市川市準拠_別居家族の補助
                .施設利用_待機者優先_千葉県市川市準拠_点数データ_近隣者の協力 = Id.点数データ_千葉県市川市準拠_近隣者の協力

                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_第一次判定_点数合計 = Id.点数データ_愛媛県新居浜市準拠_第一次判定_点数合計
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_第二次判定_点数合計 = Id.点数データ_愛媛県新居浜市準拠_第二次判定_点数合計
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護度 = Id.点数データ_愛媛県新居浜市準拠_介護度
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の有無 = Id.点数データ_愛媛県新居浜市準拠_介護者の有無
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況_有無 = Id.点数データ_愛媛県新居浜市準拠_介護者の状況_有無
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況_介護者氏名 = Id.点数データ_愛媛県新居浜市準拠_介護者の状況_介護者氏名
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況_続柄 = Id.点数データ_愛媛県新居浜市準拠_介護者の状況_続柄
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況1 = Id.点数データ_愛媛県新居浜市準拠_介護者の状況1
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況2 = Id.点数データ_愛媛県新居浜市準拠_介護者の状況2
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_日常生活自立度 = Id.点数データ_愛媛県新居浜市準拠_日常生活自立度
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_問題行動の程度 = Id.点数データ_愛媛県新居浜市準拠_問題行動の程度
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_家族等の介護能力 = Id.点数データ_愛媛県新居浜市準拠_家族等の介護能力
                .施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_生活の場所 = Id.点数データ_愛媛県新居浜市準拠_生活の場所

                .施設利用_待機者優先_評価基準点数 = Id.点数データ_評価基準点数
                .施設利用_待機者優先_神奈川県準拠_点数データ_介護度 = Id.点数データ_神奈川県準拠_介護度
                .施設利用_待機者優先_神奈川県準拠_点数データ_介護者の状況 = Id.神奈川県準拠_介護者の状況_文章

                .施設利用_待機者優先_神奈川県準拠_点数データ_自由項目1 = Id.点数データ_神奈川県準拠_自由項目1
                .施設利用_待機者優先_神奈川県準拠_点数データ_自由項目2 = Id.点数データ_神奈川県準拠_自由項目2
                .施設利用_待機者優先_神奈川県準拠_点数データ_自由項目3 = Id.点数データ_神奈川県準拠_自由項目3

                .施設利用_待機者優先_神奈川県準拠_点数データ_自由項目1_点数 = Id.点数データ_神奈川県準拠_自由項目1_点数
                .施設利用_待機者優先_神奈川県準拠_点数データ_自由項目2_点数 = Id.点数データ_神奈川県準拠_自由項目2_点数
                .施設利用_待機者優先_神奈川県準拠_点数データ_自由項目3_点数 = Id.点数データ_神奈川県準拠_自由項目3_点数

                ' The waiting-period score is computed from the application date, not read from
                ' the record.
                .施設利用_待機者優先_神奈川県準拠_点数データ_入所待機期間 = cデータ_施設利用管理_利用申込み.点数データ_神奈川県準拠_入所待機期間(Id.申込み日)

                .施設利用_待機者優先_神奈川県準拠_点数データ_備考 = Id.点数データ_神奈川県準拠_備考


            End With
            m一覧表示_データリスト.Add(id一覧)
        Next

        ' Loads the per-role opinions for exactly the applications listed above; c判定会職務別_評価.Add
        ' files each one into m判定会職務別_評価リスト.
        If 施設利用管理一覧画面ID = en施設利用管理一覧画面.判定会事前評価一覧画面 Then
            strフィルタ = sq更新キー.Text("([FK_利用者] + '_' + Convert(varchar(10), [申込み番号]))", False, True)
            For Each Adox As cAdo In New SelectAll("T_施設利用管理_判定会前_職務別意見", strフィルタ, "", Nothing)
                c判定会職務別_評価.Add(m判定会職務別_評価リスト, Adox.GetString("FK_利用者"), Adox.GetInt("申込み番号"), _
                                        Adox.GetString("職務"), Adox.GetString("判定"), Adox.GetDate("レコード更新情報"))
            Next
        End If


        ' The comparer gets the screen ID, so the final order is per screen and not the query
        ' order.
        m一覧表示_データリスト.Sort(New c施設利用管理_一覧.c一覧表示データ_ソート(施設利用管理一覧画面ID))

        一覧データリスト = m一覧表示_データリスト
        データセット_現在情報更新()
    End Sub


    ''' <summary>
    ''' Does nothing here; rows are fully filled in Make初期データリスト.
    ''' </summary>
    Public Overrides Sub SetData1行分(ByVal id As c一覧表示_データクラス)

    End Sub

    ''' <summary>
    ''' Returns the first row for the user, or Nothing when none matches.
    ''' </summary>
    Private Function find一覧_補助情報リスト(ByVal iFK_利用者 As String) As c一覧表示_データクラス
        Dim id1 As c一覧表示_データクラス
        For Each id1 In m一覧表示_データリスト
            If id1.内部キー_FK_利用者 = iFK_利用者 Then
                Return id1
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Starts from the base class result and only narrows it. Rows without cached user data and
    ''' rows on other screens keep the base result.
    ''' </summary>
    Public Overrides Function Is条件_一致(ByVal id As c一覧表示_データクラス) As Boolean
        Is条件_一致 = MyBase.Is条件_一致(id)

        If Is条件_一致 Then
            If id.利用者キャッシュデータ Is Nothing Then
            ElseIf 施設利用管理一覧画面ID = en施設利用管理一覧画面.待機者優先一覧画面 Then
                Dim IsNyuryokuMisyuryoku As Boolean = id.Is施設利用_待機者優先_千葉県市川市準拠_未入力項目あり
                ' The missing-entry flag comes from the 神奈川県準拠 data when Isdorribex_特養 is set, and
                ' from the 愛媛県新居浜市準拠 data otherwise.
                If (PropIni_.Isdorribex_特養) Then IsNyuryokuMisyuryoku = id.Is施設利用_待機者優先_神奈川県準拠_未入力項目あり Else IsNyuryokuMisyuryoku = id.Is施設利用_待機者優先_愛媛県新居浜市準拠_未入力項目あり
                ' Rows with missing entries are hidden unless the check box asks to show them.
                If mChk未入力ありの待機者は表示する.Checked = False Then
                    If IsNyuryokuMisyuryoku = True Then Is条件_一致 = False
                End If

                ' When all four state boxes are clear, no state filter applies. Otherwise a row is
                ' hidden when its state text contains the word of an unchecked box.
                If (mChk面談待ち.Checked = False AndAlso mChk判定会待ち.Checked = False AndAlso mChk入所待ち.Checked = False) AndAlso _
                    (mChkその他.Checked = False) Then
                ElseIf mChk面談待ち.Checked = False AndAlso 0 < InStr(id.施設利用_申込み状態, "面談") Then
                    Is条件_一致 = False
                ElseIf mChk判定会待ち.Checked = False AndAlso 0 < InStr(id.施設利用_申込み状態, "判定") Then
                    Is条件_一致 = False
                ElseIf mChk入所待ち.Checked = False AndAlso 0 < InStr(id.施設利用_申込み状態, "入所") Then
                    Is条件_一致 = False
                ElseIf mChkその他.Checked = False AndAlso 0 < InStr(id.施設利用_申込み状態, "その他") Then
                    Is条件_一致 = False
                End If

                ' When both sex boxes are clear, no sex filter applies. Otherwise a row is hidden
                ' when its cached sex matches the unchecked box.
                If (mChk男性.Checked = False AndAlso _
                    mChk女性.Checked = False) Then
                ElseIf mChk男性.Checked = False AndAlso 0 < InStr(id.利用者キャッシュデータ.seibetu, "男") Then
                    Is条件_一致 = False
                ElseIf mChk女性.Checked = False AndAlso 0 < InStr(id.利用者キャッシュデータ.seibetu, "女") Then
                    Is条件_一致 = False
                End If

                ' The score must lie within the inclusive bounds given. With minimum 10 and
                ' maximum 30, a score of 25 passes and 35 fails.
                If "" <> mCmb待機者優先_点数_最高.Text OrElse _
                    "" <> mCmb待機者優先_点数_最低.Text Then
                    Dim is点数OK As Boolean = True
                    If "" <> mCmb待機者優先_点数_最高.Text Then
                        If Not (fc.ToInt(mCmb待機者優先_点数_最高.Text, False) >= Null2Int(id.施設利用_待機者優先_評価基準点数)) Then
                            is点数OK = False
                        End If
                    End If
                    If "" <> mCmb待機者優先_点数_最低.Text Then
                        If Not (fc.ToInt(mCmb待機者優先_点数_最低.Text, False) <= Null2Int(id.施設利用_待機者優先_評価基準点数)) Then
                            is点数OK = False
                        End If
                    End If
                    ' The score test can only turn a match into a non-match, never restore a row
                    ' already rejected.
                    If Is条件_一致 Then
                        Is条件_一致 = is点数OK
                    End If
                End If

            End If
        End If
    End Function

    ''' <summary>
    ''' Any change to a filter control redraws the on-screen list.
    ''' </summary>
    Private Sub クライアントForm_検索条件Changed(ByVal sender As Object, ByVal e As System.EventArgs)
        Reload画面上のリスト(True)
    End Sub

    Public Overrides Sub Renew表示用リストBy条件一致()
        MyBase.Renew表示用リストBy条件一致()
    End Sub

    ''' <summary>
    ''' Sends the row to the formatter for the current screen; an ID outside these five leaves cd
    ''' unchanged.
    ''' </summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        Select Case 施設利用管理一覧画面ID
            Case en施設利用管理一覧画面.申込み状況一覧画面
                一覧リスト_1行編集_申込み状況一覧(cd, id)
            Case en施設利用管理一覧画面.面談状況一覧画面
                一覧リスト_1行編集_面談状況一覧(cd, id)
            Case en施設利用管理一覧画面.判定会事前評価一覧画面
                一覧リスト_1行編集_判定会事前評価一覧(cd, id)
            Case en施設利用管理一覧画面.待機者状況一覧画面
                一覧リスト_1行編集_待機者状況一覧(cd, id)
            Case en施設利用管理一覧画面.待機者優先一覧画面
                一覧リスト_1行編集_待機者優先一覧(cd, id)
        End Select
    End Sub

End Class
