Partial Public Class c施設系_予定管理_スケジュール画面

    ''' <summary>
    ''' Keeps the annex rows of the last computation and the units within the care-level limit, which
    ''' the limit-change dialog shows, and builds the rows both provision sheet views and the print show from the
    ''' sheet rows and the totals of 特別療養費 and 特定治療 the event carries.
    ''' </summary>
    Private Sub m請求計算情報_Notify合計行作成完了(sender As Object, e As cV4_請求_利用者情報.EventArgs請求計算_完了イベント) Handles m請求計算情報.Notify合計行作成完了
        Me.m別表_明細行と合計行リスト = e.別表_合計行リスト
        Dim o種類別 As Dictionary(Of String, Integer) = Nothing
        Dim o単位数管理 As List(Of cV4_単位数管理DB_データ) = Nothing
        Dim n入所, n入所処遇, n利用, n種類超, n種類内, n区分超, n対象外, n費用, n保険, n公費, n本人, n自費 As Integer
        m請求計算情報.Sum単位数_金額(Me.m別表_明細行と合計行リスト, o種類別, o単位数管理, n入所, n入所処遇, n利用, n種類超, n種類内, n区分超, Me.m単位数_区分支給限度内, n対象外, n費用, n保険, n公費, n本人, n自費)
        With m請求計算情報
            .提供票_画面または印刷用_リスト = cV4_提供票_画面や印刷など.Make提供票_請求基本から画面_印刷データ_リスト(False, .提供票_月間スケジュールリスト, .DB特定治療_リスト, .DB特別療養費_リスト,
                e.特別療養費_入所_集計データ, e.特別療養費_短期_居宅_集計データ, e.特別療養費_短期_予防_集計データ, e.特定治療_入所_集計データ, e.特定治療_短期_居宅_集計データ, e.特定治療_短期_予防_集計データ, Nothing, Nothing, Nothing, Nothing)
        End With
    End Sub

End Class

Partial Public Class c施設系_予定管理_スケジュール画面

    ''' <summary>
    ''' Builds the form, the controls the screen adds to it and the lists the other pieces read by index
    ''' (service-type buttons with their home-care and preventive codes, limit buttons), and wires the handlers.
    ''' </summary>
    Public Sub New()
        クライアントForm = New fV4_施設系_スケジュール画面
        With クライアントForm
            mサービス種類ボタンList = {.btn種類_15, .btn種類_16, .btn種類_21, .btn種類_22, .btn種類_2A, .btn種類_99}
            mサービス種類居宅_List = {"15", "16", "21", "22", "2A", "99"}
            mサービス種類予防_List = {"65", "66", "24", "25", "2B", "99"}
            mサービス種類LabelList = mサービス種類ボタンList.Select(Function(b) New Label With {.Text = b._My文字列, .AutoSize = True, .Left = b.Left + 2, .Top = b.Bottom - 14}).ToArray
            .baseサービス種類.Controls.AddRange(mサービス種類LabelList)
            m制限給付ボタン_List = {.btn制限給付1, .btn制限給付2, .btn制限給付3, .btn制限給付4}
            m実施チェックボックス_List = New CheckBox() {}
            objChk提供票1行表示 = New CheckBox With {.Text = "提供票1行表示", .AutoSize = True, .Left = 32, .Top = 390} ' below the view (baseビュー ends at 384), left of the limit buttons
            objCmb外泊日数指定 = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Left = 820, .Top = 8, .Width = 90}
            objCmb外泊日数指定.Items.Add(New cComboData("", ""))
            For d As Integer = 0 To 31
                objCmb外泊日数指定.Items.Add(New cComboData(d & "日", CStr(d)))
            Next
            ' The sheet is shown in the one-page facility form; the 加算 and 特別療養費 dialogs open from their buttons.
            mView表示形式 = en.View表示形式._99_施設系1枚印刷用
            objLbl居住種類の理由 = New Label With {.Visible = False}
            objCmb居住種類の理由 = New ComboBox With {.Visible = False}
            objBtnターミナルケア加算算定 = New Button With {.Text = "加算情報の登録", .AutoSize = True, .Left = 914, .Top = 6}
            objBtn特別療養費 = New Button With {.Text = "特別療養費", .AutoSize = True, .Left = 914, .Top = 34}
            ' The guide lines get their place and size in layout青い線 (a resident picked); till then they take no room.
            pic月間ビュー_青い横線_上段 = New PictureBox With {.Size = Size.Empty}
            pic月間ビュー_青い横線_下段 = New PictureBox With {.Visible = False}
            pic月間ビュー_青い縦線 = New PictureBox With {.Size = Size.Empty}
            ' The drag copy of a service-type button, shown over the button it is hovered on (set座標_開始_btnドラッグ中サービス種類).
            ' It stands from the start with no size and no type to paint, so Mono has its window when set座標 brings it to the front.
            btnドラッグ中サービス種類 = New PictureBox With {.Cursor = Cursors.Hand, .Size = Size.Empty}
            mSyuruiFocusNo = ""
            .Controls.AddRange(New Control() {objChk提供票1行表示, objCmb外泊日数指定, objLbl居住種類の理由, objCmb居住種類の理由, objBtnターミナルケア加算算定, objBtn特別療養費,
                               pic月間ビュー_青い横線_上段, pic月間ビュー_青い横線_下段, pic月間ビュー_青い縦線, btnドラッグ中サービス種類})
        End With
        AddHandler objBtnターミナルケア加算算定.Click, AddressOf クライアントForm_btn加算情報の登録Click
        AddHandler objBtn特別療養費.Click, AddressOf クライアントForm_btn特別療養費算定Click
        AddHandler_Sub()
        AddHandler objCmb外泊日数指定.SelectedIndexChanged, AddressOf クライアントForm_cmb外泊日数指定Click
        Run.クライアントForm = クライアントForm
        Run.クライアントFormLoadCompeted = True
    End Sub

    Public Overrides Sub クライアントForm_Myプログラム開始()
        mIsプログラム開始_終了 = False
        ' The screen starts on the resident the list highlights, as the other screens do.
        If "" = mSelected利用者Key Then mSelected利用者Key = mFirstCare_共通情報.Selected利用者Key
        enabledControls("" <> mSelected利用者Key)
        If "" <> mSelected利用者Key Then disp利用者_プラン情報()
        dispボタン_サービス種類()
        mIsプログラム開始_終了 = True
        IsUpdate = False
    End Sub

    ''' <summary>
    ''' The month combo: every month the resident has a header row for (plan or actual table by mode) and this
    ''' month and the next, newest first. A month without a row gets a new header (keys, 暫定, or 確定 for the actual)
    ''' shown as "(なし)" until it is saved. The month chosen before stays chosen, otherwise this month.
    ''' </summary>
    Private Sub make対象年月Combo()
        Dim n前回 As Integer = If(propSelected_対象年月_なし, fc.d日付関係.西暦YM_Int(fc.d日付関係.当日()), fc.d日付関係.西暦YM_Int(propSelected_対象年月_年月日))
        RemoveHanlder_cmb対象年月()
        mCmb対象年月リスト = New List(Of cV4_請求_月単位情報)
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs("Select * From [" & If(Is実績, DB_TBL_NAME, "T_予定管理_月間個人予定_月単位") & "] Where [FK_利用者] = @p0 And [状態] <> '試算' Order By [対象年月] Desc", mSelected利用者Key)
        Do Until ado.EOF
            Dim o As New cV4_請求_月単位情報(mSelected利用者Key, 0)
            o.LoadData_Ado(ado)
            mCmb対象年月リスト.Add(o)
            ado.MoveNext()
        Loop
        For Each d As Date In {fc.d日付関係.当日(), fc.d日付関係.当日().AddMonths(1)}
            Dim ym As Integer = fc.d日付関係.西暦YM_Int(d)
            If cV4_請求_月単位情報.Find(mCmb対象年月リスト, d, en.プラン_状態.本番) Is Nothing Then mCmb対象年月リスト.Add(New cV4_請求_月単位情報(mSelected利用者Key, ym) With {
                .更新キー = Guid.NewGuid.ToString, .PK_メイン = mSelected利用者Key & "_" & ym & "_0", .状態 = If(Is実績, "確定", "暫定"), .Is新規スケジュール = True})
        Next
        mCmb対象年月リスト.Sort(Function(a, b) b.対象年月.CompareTo(a.対象年月))
        With クライアントForm.cmb対象年月
            .Items.Clear()
            For Each o As cV4_請求_月単位情報 In mCmb対象年月リスト
                .Items.Add(pEdit_Selected_Cmb対象年月(o, If(o.Is新規スケジュール, "", o.状態)))
            Next
            .SelectedIndex = Math.Max(0, mCmb対象年月リスト.FindIndex(Function(o) o.対象年月 = n前回))
        End With
        mOldSelected_Cmb対象年月 = propSelected_Cmb対象年月
        AddHandler_cmb対象年月()
    End Sub

    ''' <summary>The 暫定/確定 buttons show the state of the chosen month; with no month both are off.</summary>
    Private Sub dispボタン_プラン状態()
        Dim o As cV4_請求_月単位情報 = Nothing
        If propSelected_Cmb対象年月 IsNot Nothing AndAlso mCmb対象年月リスト IsNot Nothing AndAlso クライアントForm.cmb対象年月.SelectedIndex < mCmb対象年月リスト.Count Then o = mCmb対象年月リスト(クライアントForm.cmb対象年月.SelectedIndex)
        Dim s状態 As String = If(o Is Nothing, "", o.状態 & "")
        With クライアントForm
            .btn状態_暫定._MyIs選択状態 = ("暫定" = s状態)
            .btn状態_確定._MyIs選択状態 = ("確定" = s状態)
            .btn状態_暫定.Enabled = o IsNot Nothing
            .btn状態_確定.Enabled = o IsNot Nothing
            .btn状態_暫定.Refresh()
            .btn状態_確定.Refresh()
            .baseプラン状態.BringToFront()
        End With
    End Sub

    ''' <summary>
    ''' Loads the billing data of the chosen resident and month afresh (the resident, insurance, public funding,
    ''' reductions, the short-stay days and offices used before this month) and the resident's properties, and
    ''' asks for both calculations. IsStatus空で読込み shows the month as not yet stored.
    ''' </summary>
    Private Sub calcInit請求計算(ByVal IsStatus空で読込み As Boolean)
        m請求計算情報 = New cV4_請求_利用者情報
        If "" = mSelected利用者Key OrElse propSelected_対象年月_なし AndAlso propSelected_Cmb対象年月 Is Nothing Then Return
        Dim d対象年月 As Date = propSelected_対象年月_年月日
        Dim nモード As en.プランまたは実績 = 予定または実績モード
        With m請求計算情報
            .InitLoad(nモード, mSelected利用者Key, d対象年月, en.請求_初期DB読込み_オプション.全データ, True)
            .Make公費情報(.請求年月_月末)
            .Make負担額減額(.請求年月_月末)
            .Calc前月までの短期利用日数情報(nモード, d対象年月)
            .Set前月までのサービス種類別利用事業所情報(d対象年月, nモード)
            If IsStatus空で読込み AndAlso .DB月単位情報_プラン IsNot Nothing Then .DB月単位情報_プラン.状態 = ""
            ' A month not stored yet saves its rows under the new header the month combo made (plan or actual by mode).
            Dim o新規 As cV4_請求_月単位情報 = cV4_請求_月単位情報.Find(mCmb対象年月リスト, propSelected_Cmb対象年月.内部キー)
            If o新規 IsNot Nothing AndAlso o新規.Is新規スケジュール Then If Is実績 Then .DB月単位情報_実績 = o新規 Else .DB月単位情報_プラン = o新規
        End With
        m利用者_プロパティ = New c利用者_プロパティ(nモード, True, True, mSelected利用者Key, fc.d日付関係.西暦YM_Int(d対象年月))
        mIsNeed請求計算_予定 = True
        mIsNeed請求計算_実績 = True
        mIsNeedRefreshView = True
    End Sub

    ''' <summary>
    ''' Recalculates the current mode when it was asked for: the units per service type, the provision sheet
    ''' rows and the annex (whose completion event builds the rows shown), then the day after each type went over
    ''' its limit and the day the care level changed, which both sheet views mark.
    ''' </summary>
    Private Sub calc請求計算()
        If m請求計算情報 Is Nothing OrElse "" = m請求計算情報.FK_利用者 Then Return
        Dim nモード As en.プランまたは実績 = 予定または実績モード
        If Not If(Is実績, mIsNeed請求計算_実績, mIsNeed請求計算_予定) Then Return
        With m請求計算情報
            Dim o月単位 As cV4_請求_月単位情報 = If(Is実績, .DB月単位情報_実績, .DB月単位情報_プラン)
            Dim o単位数管理 As List(Of cV4_単位数管理DB_データ) = If(Is実績, .DB単位数管理実績_リスト, .DB単位数管理プラン_リスト)
            .Makeサービス種類別単位数リスト初期化(nモード, .DB提供票_月間_リスト, o月単位, o単位数管理)
            .提供票_月間スケジュールリスト = .Make提供票リスト(nモード, .DB提供票_月間_リスト)
            .Make別表リスト(nモード, .提供票_月間スケジュールリスト, o単位数管理)
            Myビュー_施設系_提供票._My単位数超過の翌日List = .Getサービス種類ごとの単位数超過日List(nモード, m別表_明細行と合計行リスト)
            Myビュー_施設系_提供票._My要介護度変更日 = 0
            For d As Integer = 2 To fc.d日付関係.日付D_Int(.請求年月_月末)
                If .保険証情報.要介護リスト(d) <> .保険証情報.要介護リスト(d - 1) Then Myビュー_施設系_提供票._My要介護度変更日 = d : Exit For
            Next
        End With
        If Is実績 Then mIsNeed請求計算_実績 = False Else mIsNeed請求計算_予定 = False
        mIsNeedRefreshView = True
    End Sub

    ''' <summary>Opens the balloon of the clicked schedule's service type over the given days (all its days when none are given).</summary>
    Private Sub Show吹き出し_月間スケジュール(ByVal sender As Object, ByVal clickObj As c表示用スケジュール_共通, ByVal i日付Keys() As Integer, ByVal iモード As en.プランまたは実績)
        If clickObj Is Nothing OrElse m請求計算情報 Is Nothing Then Return
        Dim s種類 As String = clickObj.対象_サービス種類 & ""
        Dim db As cV4_提供票_月間DB_データ = cV4_請求_利用者情報.Find提供票_月間DB_データ(clickObj.更新キー, m請求計算情報.DB提供票_月間_リスト)
        ' A type button dropped on the sheet (btnドラッグ中サービス種類_MouseUp) brings a new schedule: a new row of the month, by the
        ' facility's own office of the type (the facility offers no office list; 99's office is its 保険外 service's provider).
        If db Is Nothing AndAlso clickObj.Is変更中スケジュール Then db = New cV4_提供票_月間DB_データ With {.更新キー = clickObj.更新キー, .FK_利用者 = mSelected利用者Key, .対象年月 = fc.d日付関係.西暦YM_Int(m請求計算情報.請求年月_月初), .サービス種類 = s種類,
            .FK_事業所 = If(s種類 = "99", "", mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(s種類))}
        Dim t吹き出し As Type = GetType(cV4_吹き出し_月間_99_保険外).Assembly.GetTypes.FirstOrDefault(Function(t) t.Name.StartsWith("cV4_吹き出し_月間_" & s種類 & "_"))
        Dim tスケジュール As Type = GetType(cV4_月間スケジュール99_保険外).Assembly.GetTypes.FirstOrDefault(Function(t) t.Name.StartsWith("cV4_月間スケジュール" & s種類 & "_") AndAlso GetType(cV4_請求_基本).IsAssignableFrom(t))
        If db Is Nothing OrElse t吹き出し Is Nothing OrElse tスケジュール Is Nothing Then Return
        Dim a日付(31) As Boolean
        For d As Integer = 1 To 31
            a日付(d) = If(i日付Keys Is Nothing, 0 < db.Get日付(iモード, d), i日付Keys.Length > d AndAlso 0 < i日付Keys(d))
        Next
        m吹き出し表示用データ = clickObj
        Dim oスケジュール As Object = Activator.CreateInstance(tスケジュール, New Object() {db})
        Run.Showサービス種類吹き出し(DirectCast(Activator.CreateInstance(t吹き出し, New Object() {iモード, oスケジュール, m請求計算情報, a日付}), c画面_基本))
    End Sub

    ''' <summary>
    ''' A balloon closed with OK: its schedule replaces the row of the same key (or is added); closed with 削除: the row of that
    ''' key leaves the month (as the weekly sheet's close takes it). The month is recalculated.
    ''' </summary>
    Public Overrides Sub サービス種類吹き出し_Closed_V4(ByRef iスケジュールデータ_基本 As cV4_請求_基本)
        If iスケジュールデータ_基本 Is Nothing OrElse m請求計算情報 Is Nothing OrElse Run.サービス種類吹き出し_戻り値 <> en.吹き出し_戻り値.OK AndAlso Run.サービス種類吹き出し_戻り値 <> en.吹き出し_戻り値.削除 Then Return
        Dim key As String = iスケジュールデータ_基本.更新キー
        Dim l As List(Of cV4_提供票_月間DB_データ) = m請求計算情報.DB提供票_月間_リスト
        Dim i As Integer = l.FindIndex(Function(o) o.更新キー = key)
        If i >= 0 Then l.RemoveAt(i)
        If Run.サービス種類吹き出し_戻り値 = en.吹き出し_戻り値.OK Then l.Insert(If(i < 0, l.Count, i), iスケジュールデータ_基本)
        If Is実績 Then mIsNeed請求計算_実績 = True Else mIsNeed請求計算_予定 = True
        calc請求計算()
        dispViewMain()
        IsUpdate = True
    End Sub

    ''' <summary>A row deleted from either provision sheet view leaves the month's schedules; the month is recalculated.</summary>
    Private Sub クライアントForm_Delete提供票スケジュール(ByVal sender As Object, ByVal clickObj As cV4_提供票_画面や印刷など)
        If clickObj Is Nothing OrElse m請求計算情報 Is Nothing Then Return
        If MsgBox("「" & clickObj.サービス名称 & "」のスケジュールを削除します。よろしいですか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return
        m請求計算情報.DB提供票_月間_リスト.RemoveAll(Function(o) o.更新キー = clickObj.更新キー)
        If Is実績 Then mIsNeed請求計算_実績 = True Else mIsNeed請求計算_予定 = True
        calc請求計算()
        dispViewMain()
        IsUpdate = True
    End Sub

    ''' <summary>
    ''' 生活介護版: on a day of the terminal-care period where the 33/32 base service is set but the add-on that
    ''' 看取り介護加算 needs (夜間看護体制加算, under GH 医療連携加算) is not, the warning is shown once.
    ''' </summary>
    Private Function f_Check生活介護版_看取り介護と関連する加算警告あり() As Boolean
        Dim sCode As String = If(m認証.Is認証_生活介護版_GH, cV4_月間スケジュール32_認知GH.Code医療連携加算Ⅰ, cV4_月間スケジュール33_特定施設.Code夜間看護体制加算)
        For Each db As cV4_提供票_月間DB_データ In m請求計算情報.DB提供票_月間_リスト
            If db.intサービス種類 <> 32 AndAlso db.intサービス種類 <> 33 Then Continue For
            For d As Integer = 1 To 31
                If 0 < db.Get日付(予定または実績モード, d) AndAlso 0 = db.Get日付(予定または実績モード, d, sCode) AndAlso
                   f_warning生活介護版_看取り介護加算と関連する加算算定不可(予定または実績モード, m請求計算情報, d) Then Return True
            Next
        Next
        Return False
    End Function

    Private Function f_Check証変時の医療連携加算警告あり() As Boolean
        Return m請求計算情報.f_Is特定施設版_証変時の医療連携加算は両方に算定するとき警告する()
    End Function

End Class
