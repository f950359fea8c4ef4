' Lets a user edit one user's monthly list of special care fee rows (特別療養費) in a dialog, checking
' each row against a per-day schedule array before it is accepted. On load the list is either read
' from the table by user and month or taken from the caller and re-sorted. The helper object
' mデータ_特別療養費 drives the list control and the edit buttons and calls back into this form through
' the events wired in addOrRemoveHandler_Sub, plus the evIsDataOK validator. Confirm and delete
' change 特別療養費_リスト in place and recompute totals. Handlers are detached around programmatic
' control changes and again when the form closes.
Imports FCLib

Public Class dlg特別療養費の設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Helper that binds this form's edit controls and list control; every event this form handles,
    ''' except the name box's Leave, is raised by it.
    ''' </summary>
    Private mデータ_特別療養費 As New cデータ_特別療養費
    Private mバックアップ用_特別療養費データ As New cデータ_特別療養費  'バックアップ用
    ''' <summary>
    ''' Set only by the confirm and delete handlers. Cancel asks for confirmation only when it is
    ''' True, and evData2Screenの直後 restores the OK button from it.
    ''' </summary>
    Private mデータ更新あり As Boolean  '削除ボタン処理

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' Confirmed rows are already written into 特別療養費_リスト, so OK only needs to set the result and
    ''' close.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        'キャンセル時にデータに更新がある場合確認
        If mデータ更新あり Then
            ' Answering No returns early and keeps the dialog open with its edits; Yes falls
            ' through to close with Cancel.
            If MsgBox("変更されています。それでもキャンセルしますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.Critical) = MsgBoxResult.No Then Return
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

    Public FK_利用者 As String
    Public 対象年月 As Integer

    Public 公費リスト As List(Of c請求_公費情報)
    Public 提供票データ_リスト As List(Of cV4_提供票_月間DB_データ)
    Public 特別療養費_リスト As List(Of cデータ_特別療養費)
    ''' <summary>
    ''' Indexed by day of month. In this form "0" or "" means no schedule that day, "-1" means the
    ''' resident is away overnight (外泊中), and a code accepted by Is療養費_30日超サービス種類コード means a stay
    ''' past 30 days; any other value is a normal scheduled day.
    ''' </summary>
    Public サービス種類別_入所日リスト() As String


    ''' <summary>
    ''' The helper is shut down first, then all ten handlers are detached so that no callback
    ''' reaches a closing form.
    ''' </summary>
    Private Sub dlg特別療養費の設定_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        mデータ_特別療養費.s_CloseForm()
        'フレックスの再クリック制限を設ける
        addOrRemoveHandler_Sub(True)
    End Sub

    'フレックスの再クリック制限を設ける
    Private Sub addOrRemoveHandler_Sub(ByVal isRemove As Boolean)
        ' Attaches or detaches the same ten handlers as a set. Callers pair a True call with a
        ' False call around code that changes controls, so those changes are not sent back into
        ' this form's handlers.
        If isRemove = True Then
            RemoveHandler mデータ_特別療養費.evRequest特別療養費_一行データ, AddressOf evRequest特別療養費データ_一行編集
            RemoveHandler mデータ_特別療養費.evGet特別療養費データBy行Index, AddressOf evGet特別療養費データBy行Index
            RemoveHandler mデータ_特別療養費.evGet特別療養費データBy行Index終了時, AddressOf evGet特別療養費データBy行Index終了
            RemoveHandler mデータ_特別療養費.Ev_Click新規ボタン, AddressOf evClick新規ボタン
            RemoveHandler mデータ_特別療養費.Ev_Click確定ボタン, AddressOf evClick確定ボタン
            RemoveHandler mデータ_特別療養費.Ev_Click削除ボタン, AddressOf evClick削除ボタン
            RemoveHandler mデータ_特別療養費.Ev_Clickクリアボタン, AddressOf evClickクリアボタン
            RemoveHandler mデータ_特別療養費.Ev_ValueChanged, AddressOf evValueChanged
            RemoveHandler mデータ_特別療養費.Ev_Data2Screenの直後, AddressOf evData2Screenの直後
            RemoveHandler hist特別療養費_病名.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
        Else
            AddHandler mデータ_特別療養費.evRequest特別療養費_一行データ, AddressOf evRequest特別療養費データ_一行編集
            AddHandler mデータ_特別療養費.evGet特別療養費データBy行Index, AddressOf evGet特別療養費データBy行Index
            AddHandler mデータ_特別療養費.evGet特別療養費データBy行Index終了時, AddressOf evGet特別療養費データBy行Index終了
            AddHandler mデータ_特別療養費.Ev_Click新規ボタン, AddressOf evClick新規ボタン
            AddHandler mデータ_特別療養費.Ev_Click確定ボタン, AddressOf evClick確定ボタン
            AddHandler mデータ_特別療養費.Ev_Click削除ボタン, AddressOf evClick削除ボタン
            AddHandler mデータ_特別療養費.Ev_Clickクリアボタン, AddressOf evClickクリアボタン
            AddHandler mデータ_特別療養費.Ev_ValueChanged, AddressOf evValueChanged
            AddHandler mデータ_特別療養費.Ev_Data2Screenの直後, AddressOf evData2Screenの直後
            AddHandler hist特別療養費_病名.Leave, AddressOf evHistoryComboOrTextBox_フォーカスを失うとき
        End If
    End Sub

    ''' <summary>
    ''' Order matters: handlers are attached before the helper is initialised, the list must exist
    ''' before it is bound to the list control, and totals are drawn last. OK stays disabled until
    ''' an edit is made.
    ''' </summary>
    Private Sub dlg特別療養費の設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'フレックスの再クリック制限を設ける
        addOrRemoveHandler_Sub(False)

        If 特別療養費_リスト Is Nothing Then
            create利用者データ(FK_利用者, 対象年月)
        Else
            特別療養費_リスト = mデータ_特別療養費.f_Sortリスト(特別療養費_リスト) 'マルチスレッドによる実行順の違いを吸収するため
        End If

        ' evIsDataOK is handed to the helper as the validator it runs before accepting screen
        ' data.
        mデータ_特別療養費.s_InitForm(Me, cデータ_特別療養費._TBL名, 対象年月, AddressOf evIsDataOK)
        s_initControls()

        mデータ_特別療養費.s_Init一覧リスト_コントロール(Of cデータ_特別療養費)(lst特別療養費情報, 特別療養費_リスト)

        show合計単位数など()

        btn新規.Enabled = True
        OK_Button.Enabled = False
    End Sub

    Private Sub s_initControls()

        ' A blank first item keeps index 0 meaning "nothing selected", which is why the methods
        ' below test 0 < SelectedIndex.
        Dim wList特別療養費コード As List(Of cComboData) = cデータ_特別療養費.f_Make特別療養費コンボ_リスト()
        With Me.cmb特別療養費.Items
            .Add(New cComboData("", "")) '最初は空白データ(未選択状態)

            For Each wCD As cComboData In wList特別療養費コード
                .Add(wCD)
                ' The entry-date controls are made visible only when the master list contains code
                ' 52; enabled入所日 later enables them only while 52 is selected.
                If wCD.内部キー = "52" Then
                    Lbl入所日.Visible = True
                    Lbl入所日補足.Visible = True
                    Date入所日.Visible = True
                End If
            Next
        End With

        ' 対象年月 is a YYYYMM integer, and the calendar defaults to the first day of that month.
        Me.date算定日._Myデフォルト年月 = fc.d日付関係.西暦YM_Int2Date月初(Me.対象年月)
        Me.cmb利用者の状態.DropDownWidth = Me.cmb利用者の状態.Width + 210 '幅を広くする

        Me.lst特別療養費情報.Refresh()

        ' In the 介護医療院 version only the window title and one caption are renamed; the behaviour
        ' stays the same.
        If fc.Is介護医療院版 Then
            Me.Text = "特別診療費の設定"
            Me.Label70.Text = "特別診療費"
        End If
    End Sub

    ''' <summary>
    ''' Filters the table by the pairs FK_利用者 and 対象年月, passing the month as a string, then sorts
    ''' the result the same way as a list supplied by the caller.
    ''' </summary>
    Private Sub create利用者データ(ByVal iFK_利用者 As String, ByVal i対象年月 As Integer)

        特別療養費_リスト = mデータ_特別療養費.f_Loadリスト(Of cデータ_特別療養費)(cデータ_特別療養費._TBL名, _
                                                  New String() {"FK_利用者", iFK_利用者, "対象年月", CStr(i対象年月)}, _
                                                  Nothing)
        特別療養費_リスト = mデータ_特別療養費.f_Sortリスト(特別療養費_リスト)
    End Sub


    ''' <summary>
    ''' Recalculates the claim for the whole month and fills the total labels. If the calculation
    ''' returns no lines, wLine stays a blank instance, so the public-funding and copay labels show
    ''' its defaults.
    ''' </summary>
    Private Sub show合計単位数など()

        Dim wLine As cデータ_特別療養費 = New cデータ_特別療養費
        Dim allLines As List(Of cデータ_共通_特別療養費と特定治療) = _
                    cデータ_共通_特別療養費と特定治療.f_Calc請求計算(Of cデータ_特別療養費, cV4_提供票_月間DB_データ)(Me.対象年月, Me.提供票データ_リスト, Me.公費リスト, Me.特別療養費_リスト, -1)

        If 0 < allLines.Count Then
            ' "-1" asks for the all-service-types total line; if the cast fails, a blank instance
            ' is used instead.
            wLine = TryCast(cデータ_共通_特別療養費と特定治療.f_Calcサービス種類別_合計("-1", allLines), cデータ_特別療養費)
            If wLine Is Nothing Then wLine = New cデータ_特別療養費
        End If

        Dim w_合計_点数X回数 As Integer = 0
        For Each vLine As cデータ_共通_特別療養費と特定治療 In allLines
            ' Total lines already include the detail amounts, so adding them would count each
            ' point twice.
            If vLine._pIs合計行 Then Continue For
            w_合計_点数X回数 += vLine._p明細_点数X回数
        Next

        ' Each total is aligned 2 px right of its column header, matching the list columns built
        ' in f_makeリストの一行.
        Me.lbl合計_単位数回数.Left = Me.Label79.Left + 2
        Me.lbl合計_単位数回数.Text = fc.s文字関係.To文字列_半角文字数桁固定(Format(w_合計_点数X回数, "#,##0"), 6, False) + " 点"

        Me.lbl合計_単位数回数_公費分.Left = Me.Label1.Left + 2
        Me.lbl合計_単位数回数_公費分.Text = fc.s文字関係.To文字列_半角文字数桁固定(Format(wLine._p合計_公費1_単位数X回数 + wLine._p合計_公費2_単位数X回数, "##0"), 13, False) + " 点"

        Me.lbl利用者負担額.Text = Format(wLine._p合計_利用者負担額, "#,##0") + "円"

        Me.Label6.Text = mデータ_特別療養費.f_Make表示用_公費情報(公費リスト)
        ' The count comes from the list control rather than from 特別療養費_リスト.
        Me.lbl合計件数.Text = "全 " & Me.lst特別療養費情報.List.Count & " 件"
    End Sub

#Region " 行単位データを１つ、編集する "

    ''' <summary>
    ''' The helper calls this for each row it displays and reads the row back through the ByRef cd.
    ''' </summary>
    Private Sub evRequest特別療養費データ_一行編集(ByRef cd As FCLib.cComboData, ByVal data As cデータ_特別療養費)

        cd = f_makeリストの一行(data)
    End Sub

    ''' <summary>
    ''' Builds one list row as columns placed at the Left of the header labels. The row key is 更新キー
    ''' (a GUID), not the list position.
    ''' </summary>
    Private Function f_makeリストの一行(ByVal wデータ As cデータ_特別療養費) As FCLib.cComboData

        With wデータ
            ' A null day becomes 0, so day 5 displays as "05日" and a missing day as "00日".
            Dim w算定日 As Integer = FCLib.mAdo.Null2Int(.算定日)
            Dim w行 As FCLib.cComboData = New FCLib.cComboData("", .更新キー)
            Dim w色 As System.Drawing.Color = System.Drawing.Color.Black
            Dim w頭位置 As Integer

            w頭位置 = Label11.Left
            w行._MyAddItem(Format(w算定日, "00") + "日", False, w色, w頭位置)

            w頭位置 = Label61.Left
            w行._MyAddItem(fc.s文字関係.Mid_半角文字数指定(.傷病名, 24, True), False, w色, w頭位置)

            w頭位置 = Label62.Left
            w行._MyAddItem("   " + Format(.特別療養費_識別番号, "00"), False, w色, w頭位置)

            ' The full master row comes back comma-separated and only the text after the last
            ' comma is kept; for "a,b,名称" that is "名称". With no comma, InStrRev gives 0 and the
            ' whole string is kept.
            Dim w名称 As String = cデータ_特別療養費.Find特別療養費(.特別療養費_識別番号, cデータ_特別療養費.en特別療養費マスター情報.行全体)
            w名称 = Mid(w名称, InStrRev(w名称, ",") + 1)
            w頭位置 = Label63.Left
            w行._MyAddItem(FCLib.fc.s文字関係.Mid_半角文字数指定(w名称, 26, True), False, w色, w頭位置)

            w頭位置 = Label67.Left
            w行._MyAddItem(fc.s文字関係.To文字列_半角文字数桁固定(Format(.単位数または点数, "##0"), 4, False), False, w色, w頭位置)

            w頭位置 = Label77.Left
            w行._MyAddItem(fc.s文字関係.To文字列_半角文字数桁固定(Format(.回数, "#0"), 3, False), False, w色, w頭位置)

            w頭位置 = Label79.Left
            w行._MyAddItem(fc.s文字関係.To文字列_半角文字数桁固定(Format(._p明細_点数X回数, "##0"), 9, False), False, w色, w頭位置)

            w頭位置 = Label2.Left
            ' The public-funding count is shown as 0 on days with no schedule, a blank entry, or
            ' an over-30-day code; otherwise the row's _p公費1_回数 is shown.
            w行._MyAddItem(fc.s文字関係.To文字列_半角文字数桁固定(Format(CInt(IIf("0" = Me.サービス種類別_入所日リスト(w算定日) OrElse "" = Me.サービス種類別_入所日リスト(w算定日) OrElse _
                                              特別療養費と特定治療.Is療養費_30日超サービス種類コード(Me.サービス種類別_入所日リスト(w算定日)), 0, ._p公費1_回数)), "#0"), 7, False), False, w色, w頭位置)

            w頭位置 = Label1.Left
            ' The same day rule zeroes the public-funding points column.
            w行._MyAddItem(fc.s文字関係.To文字列_半角文字数桁固定(Format(CInt(IIf("0" = Me.サービス種類別_入所日リスト(w算定日) OrElse "" = Me.サービス種類別_入所日リスト(w算定日) OrElse _
                                                                  特別療養費と特定治療.Is療養費_30日超サービス種類コード(Me.サービス種類別_入所日リスト(w算定日)), 0, ._p明細_公費1_点数X回数)), "##0"), 13, False), False, w色, w頭位置)

            Return w行
        End With
    End Function

#End Region

#Region " 行単位データを１つ、取り出す "

    ''' <summary>
    ''' Returns the list item at the selected index, marks it as the row being edited, and snapshots
    ''' it so that evIsDataOK can restore 算定日 and 回数 from the backup fields.
    ''' </summary>
    Private Sub evGet特別療養費データBy行Index(ByVal Index As Integer, ByRef o特別療養費データ As cデータ_特別療養費)

        o特別療養費データ = 特別療養費_リスト(Index)

        mデータ_特別療養費.s_Set画面編集中_データ(o特別療養費データ)

        o特別療養費データ.s_バックアップ_データ()
    End Sub

    Private Sub evGet特別療養費データBy行Index終了(ByVal Index As Integer, ByRef o特別療養費データ As cデータ_特別療養費)

        ' Moves focus to a dummy picture box once the row has been loaded.
        Me.picダミーフォーカスセット用.Focus()
    End Sub

#End Region


    ''' <summary>
    ''' Sets IsDataOK to False to reject the screen data. The number of days ticked in the calendar
    ''' decides between the single-day path and the multi-day path.
    ''' </summary>
    Private Sub evIsDataOK(ByVal sender As Object, ByVal e As EventArgs)
        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs = CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)
        Dim wData特別療養費 As cデータ_特別療養費 = CType(w.共通のデータ_インスタンス, cデータ_特別療養費)
        Dim w選択数 As Integer = 0
        For wi As Integer = 1 To 31
            If Me.date算定日._My選択日リスト(wi) Then w選択数 += 1
        Next
        If w選択数.Equals(1) Then
            ' On the single-day path the day comes from the row instance, not from the calendar.
            Dim w算定日数 As Integer = FCLib.mAdo.Null2Int(w.共通のデータ_インスタンス.算定日)

            ' With no schedule the row is rejected and its day is reset to the backed-up value.
            If "0" = Me.サービス種類別_入所日リスト(w算定日数) OrElse _
                    "" = Me.サービス種類別_入所日リスト(w算定日数) Then
                MsgBox("指定の算定日には、スケジュールがありません。")
                wData特別療養費.算定日 = wData特別療養費._pバックアップ_算定日
                w.IsDataOK = False
                Return
            End If
            ' Days away overnight are billed only after a Yes answer. In the 介護医療院 version, a 提供票
            ' row showing an actual 他科受診時費用 on that day skips the question.
            If "-1" = Me.サービス種類別_入所日リスト(w算定日数) Then
                Dim isある As Boolean = False
                If fc.Is介護医療院版 Then
                    For Each p As cV4_提供票_月間DB_データ In 提供票データ_リスト
                        If p.Is他科受診時費用_対象日に算定(en.プランまたは実績.実績, w算定日数) Then
                            isある = True
                            Exit For
                        End If
                    Next
                End If
                If Not isある AndAlso MsgBox("" & w算定日数 & "日は「外泊中」なので算定しません。" & vbCr & vbCr & _
                            "登録のみ行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    wData特別療養費.算定日 = wData特別療養費._pバックアップ_算定日
                    w.IsDataOK = False
                    Return
                End If
            ElseIf 特別療養費と特定治療.Is療養費_30日超サービス種類コード(Me.サービス種類別_入所日リスト(w算定日数)) Then
                MsgBox("" & w算定日数 & "日は「30日超スケジュール」なので全額自費となります。")
            End If
        Else
            ' Each list gathers ticked days joined by "、"; for example, days 3 and 7 with no
            ' schedule give "3日、7日". No-schedule days reject outright, away days ask, and over-30
            ' days only inform. Unlike the single-day path, no backup is restored here.
            Dim w算定日数文字列_なし As String = ""
            Dim w算定日数文字列_外泊中 As String = ""
            Dim w算定日数文字列_30日超 As String = ""
            For wi As Integer = 1 To 31
                If Me.date算定日._My選択日リスト(wi) Then
                    If ("0" = Me.サービス種類別_入所日リスト(wi) OrElse _
                                   "" = Me.サービス種類別_入所日リスト(wi)) Then
                        If Not w算定日数文字列_なし.Equals("") Then
                            w算定日数文字列_なし += "、"
                        End If
                        w算定日数文字列_なし += wi.ToString + "日"
                    ElseIf "-1" = Me.サービス種類別_入所日リスト(wi) Then
                        Dim isある As Boolean = False
                        If fc.Is介護医療院版 Then
                            For Each p As cV4_提供票_月間DB_データ In 提供票データ_リスト
                                If p.Is他科受診時費用_対象日に算定(en.プランまたは実績.実績, wi) Then
                                    isある = True
                                    Exit For
                                End If
                            Next
                        End If
                        If Not isある Then
                            If Not w算定日数文字列_外泊中.Equals("") Then
                                w算定日数文字列_外泊中 += "、"
                            End If
                            w算定日数文字列_外泊中 += wi.ToString + "日"
                        End If
                    ElseIf 特別療養費と特定治療.Is療養費_30日超サービス種類コード(Me.サービス種類別_入所日リスト(wi)) Then
                        If Not w算定日数文字列_30日超.Equals("") Then
                            w算定日数文字列_30日超 += "、"
                        End If
                        w算定日数文字列_30日超 += wi.ToString + "日"
                    End If
                End If
            Next
            If Not w算定日数文字列_なし.Equals("") Then
                MsgBox(w算定日数文字列_なし + "には、スケジュールがありません。")
                w.IsDataOK = False
                Return
            End If
            If Not w算定日数文字列_外泊中.Equals("") AndAlso MsgBox(w算定日数文字列_外泊中 + "は「外泊中」なので算定しません。" & vbCr & vbCr & _
                    "登録のみ行いますか？", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                w.IsDataOK = False
                Return
            End If
            If Not w算定日数文字列_30日超.Equals("") Then
                MsgBox(w算定日数文字列_30日超 + "は「30日超スケジュール」なので全額自費となります。")
            End If
        End If

        ' Runs after the day checks. For once-per-day codes a count above 1 shows a message;
        ' unless Shift is held, the count is restored and the data is rejected. With Shift held,
        ' the count is kept.
        If is算定単位は一日に一回(TryCast(w.共通のデータ_インスタンス, cデータ_特別療養費).特別療養費_識別番号) Then
            '算定単位が「一日につき」の場合
            If 1 < w.共通のデータ_インスタンス.回数 Then
                MsgBox("回数は「1」を入力してください。")
                If My.Computer.Keyboard.ShiftKeyDown Then
                Else
                    wData特別療養費.回数 = wData特別療養費._pバックアップ_算定回数
                    w.IsDataOK = False
                End If
            Else
            End If
        Else
        End If

    End Sub

    ''' <summary>
    ''' Refreshes the info labels for the current code selection and turns off the select-all box.
    ''' </summary>
    Private Sub evClickクリアボタン(ByVal sender As Object, e As EventArgs)

        show特別療養費情報()
        Me.ChkAllCheck.Enabled = False
        Me.ChkAllCheck.Checked = False

    End Sub

    ''' <summary>
    ''' A new row starts with a fresh GUID key plus user and month. Multi-day selection is enabled
    ''' only from here, so one new row can be registered on many days.
    ''' </summary>
    Private Sub evClick新規ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs = CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)
        w.共通のデータ_インスタンス = New cデータ_特別療養費
        w.共通のデータ_インスタンス.更新キー = System.Guid.NewGuid.ToString
        w.共通のデータ_インスタンス.FK_利用者 = FK_利用者
        w.共通のデータ_インスタンス.対象年月 = Me.対象年月

        '新規ボタンを押されたとき、スクリーンの文字モードをクリアする
        Me.picダミーフォーカスセット用.Focus()

        Me.OK_Button.Enabled = True
        Me.date算定日._MyIs日付複数選択可 = True
        Me.ChkAllCheck.Enabled = True
        Me.ChkAllCheck.Checked = False

    End Sub

#Region "まとめ登録"

    ''' <summary>
    ''' The first pass aborts the whole save if any ticked day already has another row with the same
    ''' once-per-day code. Equals skips the edited instance itself.
    ''' </summary>
    Private Sub evClick確定ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs = CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)

        '日付まとめ登録チェック
        For i As Integer = 1 To 31
            If Not Me.date算定日._My選択日リスト(i) Then Continue For

            Dim w特別療養費 As cデータ_特別療養費 = DirectCast(w.共通のデータ_インスタンス, cデータ_特別療養費)

            If is算定単位は一日に一回(w特別療養費.特別療養費_識別番号) Then
                For Each vデータ_特別療養費 As cデータ_特別療養費 In 特別療養費_リスト
                    If vデータ_特別療養費.Equals(w特別療養費) Then Continue For
                    If vデータ_特別療養費.特別療養費_識別番号 = w特別療養費.特別療養費_識別番号 AndAlso _
                       vデータ_特別療養費.算定日 = i Then
                        MsgBox(String.Format("同じ日に同一算定単位「一日につき」のデータが存在します。" & vbCr & vbCr & "「 {0}日 {1}」", CStr(vデータ_特別療養費.算定日), vデータ_特別療養費.傷病名))
                        w.IsCancel = True
                        Return
                    End If
                Next
            End If
        Next

        ' The second pass registers the row on each ticked day. The day matching the instance's
        ' own 算定日 reuses the instance; every other ticked day gets a clone with that day and a new
        ' GUID.
        For i As Integer = 1 To 31
            If Not Me.date算定日._My選択日リスト(i) Then Continue For

            Dim w特別療養費 As cデータ_特別療養費 = DirectCast(w.共通のデータ_インスタンス, cデータ_特別療養費)
            If w特別療養費.算定日 = i Then
                ' An index of -1 means the row is not yet in the list. In both branches the points
                ' are reloaded from the master for the chosen code.
                If -1 = w.Indexデータ_リスト Then
                    w特別療養費.単位数または点数 = fc.ToInt(cデータ_特別療養費.Find特別療養費(w特別療養費.特別療養費_識別番号, cデータ_特別療養費.en特別療養費マスター情報.単位数), False)
                    '最初からリストにない場合)
                    '新規追加データをリストに加える
                    特別療養費_リスト.Add(w特別療養費)
                Else
                    w特別療養費.単位数または点数 = fc.ToInt(cデータ_特別療養費.Find特別療養費(w特別療養費.特別療養費_識別番号, cデータ_特別療養費.en特別療養費マスター情報.単位数), False)
                End If
                ' Recomputes the public-funded part of the row from the caller's 公費リスト.
                w特別療養費.s_Set明細データ_公費対象単位数(Me.公費リスト)
            Else
                Dim w診療費情報 As cデータ_特別療養費 = DirectCast(w.共通のデータ_インスタンス, cデータ_特別療養費).Clone(Of cデータ_特別療養費)()
                w診療費情報.算定日 = i
                w診療費情報.更新キー = System.Guid.NewGuid.ToString
                ' A clone is appended to the list only when Indexデータ_リスト is -1.
                If -1 = w.Indexデータ_リスト Then
                    w診療費情報.単位数または点数 = fc.ToInt(cデータ_特別療養費.Find特別療養費(w診療費情報.特別療養費_識別番号, cデータ_特別療養費.en特別療養費マスター情報.単位数), False)
                    '最初からリストにない場合)
                    '新規追加データをリストに加える
                    特別療養費_リスト.Add(w診療費情報)
                End If
                w診療費情報.s_Set明細データ_公費対象単位数(Me.公費リスト)
            End If
        Next

        特別療養費_リスト = mデータ_特別療養費.f_Sortリスト(特別療養費_リスト)
        ' Re-sorts and rebinds so that the new rows appear in order, then redraws the totals.
        ' Multi-day selection is switched off again after the save.
        mデータ_特別療養費.s_Init一覧リスト_コントロール(Of cデータ_特別療養費)(lst特別療養費情報, Me.特別療養費_リスト)
        show合計単位数など()

        mデータ更新あり = True
        Me.OK_Button.Enabled = mデータ更新あり

        Me.date算定日._MyIs日付複数選択可 = False
        Me.ChkAllCheck.Enabled = False
        Me.ChkAllCheck.Checked = False

    End Sub
#End Region
    ''' <summary>
    ''' An index of -1 means no row is selected, so the helper is told to cancel.
    ''' </summary>
    Private Sub evClick削除ボタン(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs = CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)

        ' Any other index is used directly on 特別療養費_リスト, which the list control was bound from.
        If -1 = w.Indexデータ_リスト Then
            MsgBox("行を選択してください。")
            w.IsCancel = True
        Else

            特別療養費_リスト.RemoveAt(w.Indexデータ_リスト)

            '画面をクリアする必要はない
            show合計単位数など()

            mデータ更新あり = True
            Me.OK_Button.Enabled = mデータ更新あり
        End If

    End Sub

    ''' <summary>
    ''' Runs on any edit-control change. OK is disabled until the change is confirmed, then the info
    ''' labels, the state combo and the enable flags are rebuilt.
    ''' </summary>
    Private Sub evValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs = CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)

        Me.OK_Button.Enabled = False

        show特別療養費情報()

        '摘要Combo設定される入所者の状態の　セットします。
        setCombo重度療養管理_摘要(TryCast(w.共通のデータ_インスタンス, cデータ_特別療養費))
        enabled摘要Combo()
        enabled入所日()

        ' The entry date is auto-filled only when the calendar raised the change.
        If TypeOf sender Is MyCalendar Then
            set入所日()
        End If

        setデフォルト算定回数()

        ' After a pick in either combo, focus moves to the next control so that the required state
        ' combo is not skipped.
        If sender.Equals(Me.cmb特別療養費) OrElse sender.Equals(Me.cmb利用者の状態) Then
            '摘要Comboは必須入力のため、漏れないようにする
            Me.SelectNextControl(CType(sender, ComboBox), True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Attached only to the name history combo; converts the text to full-width on Leave. The
    ''' TextBox branch covers a plain TextBox sender.
    ''' </summary>
    Private Sub evHistoryComboOrTextBox_フォーカスを失うとき(ByVal sender As Object, ByVal e As EventArgs)

        If TypeOf sender Is System.Windows.Forms.TextBox Then
            Dim wText As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
            wText.Text = cデータ_共通_特別療養費と特定治療.f_ConvertAll全角文字(wText.Text)

        Else
            Dim wCombo As MyHistoryCombo = CType(sender, MyHistoryCombo)
            wCombo._Myデータ取得または設定 = cデータ_共通_特別療養費と特定治療.f_ConvertAll全角文字(wCombo._Myデータ取得または設定)

        End If
    End Sub

    ''' <summary>
    ''' Runs after the helper has copied a row onto the screen. It rebuilds the dependent controls
    ''' and returns to single-day selection.
    ''' </summary>
    Private Sub evData2Screenの直後(ByVal sender As Object, ByVal e As EventArgs)
        Dim w As cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs = CType(e, cデータ_共通_特別療養費と特定治療.Click各ボタンEventArgs)

        show特別療養費情報()

        '摘要Combo設定される入所者の状態の　セットします。
        setCombo重度療養管理_摘要(TryCast(w.共通のデータ_インスタンス, cデータ_特別療養費))
        enabled摘要Combo()
        enabled入所日()
        Me.OK_Button.Enabled = mデータ更新あり

        Me.date算定日._MyIs日付複数選択可 = False
        Me.ChkAllCheck.Enabled = False
        Me.ChkAllCheck.Checked = False
    End Sub

    ''' <summary>
    ''' Builds the info labels from the master data. For example, a code with unit "1日につき" and 100
    ''' points shows "算定単位：1日につき、100点". With no code selected, the unit is empty and the limit label
    ''' shows "----".
    ''' </summary>
    Private Sub show特別療養費情報()
        Dim w識別番号 As String = ""


        Dim s算定単位 As String = ""
        Dim s制約事項 As String = ""

        If 0 < Me.cmb特別療養費.SelectedIndex Then
            w識別番号 = CType(Me.cmb特別療養費.SelectedItem, cComboData).内部キー

            s算定単位 = cデータ_特別療養費.Find特別療養費(fc.ToInt(w識別番号, False), cデータ_特別療養費.en特別療養費マスター情報.算定単位)
            s算定単位 += "、" + CStr(fc.ToInt(cデータ_特別療養費.Find特別療養費(fc.ToInt(w識別番号, False), cデータ_特別療養費.en特別療養費マスター情報.単位数), False)) + "点"

            s制約事項 = cデータ_特別療養費.Find特別療養費(fc.ToInt(w識別番号, False), cデータ_特別療養費.en特別療養費マスター情報.制約事項)

        End If


        '算定単位label
        Me.lbl算定単位.Text = "算定単位：" + s算定単位


        '制限回数label
        Me.lbl制限回数.Text = "制限回数："
        If "" = s制約事項 Then
            Me.lbl制限回数.Text += "----"
        Else
            Me.lbl制限回数.Text += s制約事項
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the state combo. Handlers are detached so that clearing and adding items is not
    ''' reported back through the helper's events.
    ''' </summary>
    Private Sub setCombo重度療養管理_摘要(ByVal iデータ_インスタンス As cデータ_特別療養費)
        'フレックスの再クリック制限を設ける
        addOrRemoveHandler_Sub(True)
        Dim w識別番号 As String = ""
        If 0 < Me.cmb特別療養費.SelectedIndex Then
            w識別番号 = CType(Me.cmb特別療養費.SelectedItem, cComboData).内部キー
        End If

        ' Only code 35 (重度療養管理) uses the state combo; every other code gets a single blank item.
        If 35 = fc.ToInt(w識別番号, False) Then
            '（３５）重度療養管理の場合
            '重度療養管理には「利用者の状態」入力が必須

            Dim w算定日Index As Integer = date算定日.f_Get選択日Listまたは選択されている最初の日付(Nothing)
            ' The previous choice is matched by the first character of its key: first from the
            ' stored 摘要, overridden by the combo's current selection.
            Dim wSelect摘要内部キー As String = ""
            If iデータ_インスタンス IsNot Nothing Then wSelect摘要内部キー = Mid(iデータ_インスタンス.摘要, 1, 1)
            If cmb利用者の状態.SelectedItem IsNot Nothing Then
                wSelect摘要内部キー = Mid(CType(cmb利用者の状態.SelectedItem, FCLib.cComboData).内部キー, 1, 1)
            End If

            cmb利用者の状態.Items.Clear()
            If 0 = w算定日Index Then
                cmb利用者の状態.Items.Add(New FCLib.cComboData("(算定日を入力)", ""))
                cmb利用者の状態.SelectedIndex = 0
            ElseIf "0" = Me.サービス種類別_入所日リスト(w算定日Index) OrElse _
                    "" = Me.サービス種類別_入所日リスト(w算定日Index) Then
                cmb利用者の状態.Items.Add(New FCLib.cComboData("(算定日のスケジュールなし)", ""))
                cmb利用者の状態.SelectedIndex = 0
            Else
                ' The choices depend on whether that day's service code differs from the inpatient
                ' service code.
                Dim wList摘要 As List(Of FCLib.cComboData) = cV4_請求_基本.f_Make重度療養管理加算_摘要(Me.サービス種類別_入所日リスト(w算定日Index) <> 特別療養費と特定治療.Get療養費_入所サービス種類コード())

                cmb利用者の状態.Items.Add(New FCLib.cComboData("(選択してください)", ""))

                For Each w摘要 As FCLib.cComboData In wList摘要
                    ' The blank entry is skipped because a placeholder has already been added.
                    If "" = w摘要.内部キー Then
                        '先頭の Combo.List空白 は追加しない
                    Else
                        cmb利用者の状態.Items.Add(w摘要)

                        If Not iデータ_インスタンス Is Nothing AndAlso Mid(w摘要.内部キー, 1, 1) = wSelect摘要内部キー Then
                            cmb利用者の状態.SelectedItem = w摘要
                        End If
                    End If
                Next
                ' If nothing matched, the placeholder is selected.
                If cmb利用者の状態.SelectedItem Is Nothing Then cmb利用者の状態.SelectedIndex = 0
            End If
        Else
            '（３５）重度療養管理ではない場合
            cmb利用者の状態.Items.Clear()
            cmb利用者の状態.Items.Add(New FCLib.cComboData("", "")) '最初は空白データ
            cmb利用者の状態.SelectedIndex = 0
        End If
        'フレックスの再クリック制限を設ける
        addOrRemoveHandler_Sub(False)
    End Sub

    ''' <summary>
    ''' The combo is enabled only for code 35. With no code selected, its Enabled state is left
    ''' unchanged.
    ''' </summary>
    Private Sub enabled摘要Combo()
        If 0 < Me.cmb特別療養費.SelectedIndex Then
            Dim w識別番号 As String = CType(Me.cmb特別療養費.SelectedItem, cComboData).内部キー
            Me.cmb利用者の状態.Enabled = (35 = fc.ToInt(w識別番号, False))
        End If
    End Sub


    ''' <summary>
    ''' Acts only while the code combo has focus, that is, when the user has just picked a code. It
    ''' fills only an empty count: "1" for once-per-day codes and blank otherwise.
    ''' </summary>
    Private Sub setデフォルト算定回数()
        If Not Me.cmb特別療養費.Focused Then
            Exit Sub
        End If
        If "" = Me.num算定回数.Text AndAlso 0 < Me.cmb特別療養費.SelectedIndex Then

            Dim w識別番号 As Integer = fc.ToInt(CType(Me.cmb特別療養費.SelectedItem, cComboData).内部キー, False)
            Dim w算定単位は一日に一回 As Boolean = is算定単位は一日に一回(w識別番号)

            ' Detached so that setting the text does not fire a value change back into
            ' evValueChanged.
            addOrRemoveHandler_Sub(True)
            Me.num算定回数.Text = CStr(IIf(w算定単位は一日に一回, "1", ""))
            addOrRemoveHandler_Sub(False)
        End If
    End Sub


    ''' <summary>
    ''' Returns True for every code except those listed, so any other code, such as 35, counts as
    ''' once per day, while 42 returns False.
    ''' </summary>
    Private Function is算定単位は一日に一回(ByVal i識別番号 As Integer) As Boolean
        If 5 = i識別番号 OrElse 10 = i識別番号 OrElse 39 = i識別番号 OrElse 47 = i識別番号 OrElse 50 = i識別番号 Then
            '個別対応
            '     5:有床(診療所療養病床を有するものを除く。)入院基本料 (1日あたり)
            '    10:短期滞在手術基本料１ (1回につき)
            '    39:救急医療管理加算     (1日したがって3日を限度)
            '    47:医療機関相互の連携による夜間の配置医師緊急加算  
            '   50:外泊中の施設入所者を訪問して診療を行った場合  
            Return False
        ElseIf 11 = i識別番号 OrElse 12 = i識別番号 OrElse 18 = i識別番号 OrElse 19 = i識別番号 OrElse 25 = i識別番号 OrElse _
               42 = i識別番号 OrElse 43 = i識別番号 OrElse 45 = i識別番号 OrElse 48 = i識別番号 OrElse 49 = i識別番号 OrElse _
               54 = i識別番号 Then
            '（１１）療養病棟療養環境改善加算１　（初日に限り)
            '（１2）療養病棟療養環境改善加算２　（初日に限り)
            '（１8）経口移行加算　（当該加算の算定を開始した日から起算して180日以内の期間に、１日につき)
            '（１9）経口維持加算１　（１月につき)
            '（２5）個別栄養管理指導加算　(２月を限度とし、２月目においては月１回を限度とする)
            '（４2）療養食加算　（１日に3回を限度として、1日につき)
            '（４3）療養食加算（特別食))  
            '（４5）配置医師緊急時対応加算（８時～１８時）（４回を限度）
            '（４8）在宅復帰支援指導加算（退所1日につき)
            '（４9）再入所時栄養連携加算（再入所1日につき)
            '（５4）栄養アセスメント加算「イ」（１月につき）
            Return False  '一日一回制限推奨ありを個別対応
        End If
        Return True
    End Function
    ''' <summary>
    ''' The entry date can be edited only while code 52 is selected.
    ''' </summary>
    Private Sub enabled入所日()
        If 0 < Me.cmb特別療養費.SelectedIndex Then
            Dim w識別番号 As String = CType(Me.cmb特別療養費.SelectedItem, cComboData).内部キー
            Me.Date入所日.Enabled = (52 = fc.ToInt(w識別番号, False))
        End If
    End Sub

    ''' <summary>
    ''' For code 52 with an empty entry date, the date is filled from the user's admission and
    ''' discharge history in the cached user data.
    ''' </summary>
    Private Sub set入所日()
        If 0 < Me.cmb特別療養費.SelectedIndex Then
            Dim 識別番号 As String = CType(Me.cmb特別療養費.SelectedItem, cComboData).内部キー
            If 52 = fc.ToInt(識別番号, False) Then
                If mAdo.isNullDate(Date入所日._My日付) Then
                    Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(FK_利用者)
                    Dim 入所日 As Date
                    Dim 入所時介護状況 As String = ""
                    Dim 次回入所予定日 As Date
                    Dim 次回入所時介護状況 As String = ""
                    利用者.s_Get施設入所日By入退所履歴(Date入所日._My日付, 入所日, 入所時介護状況, 次回入所予定日, 次回入所時介護状況, False)
                    Date入所日._My日付 = 入所日
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticking the box selects every day whose schedule entry is neither empty nor "0", so away
    ''' days and over-30 days are included. Unticking does nothing, and the existing selection is
    ''' kept.
    ''' </summary>
    Private Sub ChkAllCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ChkAllCheck.CheckedChanged
        If Me.ChkAllCheck.Checked = False Then
            Exit Sub
        End If

        ' The array covers indexes 0 to 31; index 0 is never set and stays False.
        Dim dateSelectFrag(31) As Boolean
        For wi = 1 To 31
            If IsNothing(サービス種類別_入所日リスト(wi)) OrElse サービス種類別_入所日リスト(wi).Equals("") Then
            ElseIf Not サービス種類別_入所日リスト(wi).Equals("0") Then
                dateSelectFrag(wi) = True
                Continue For
            End If
            dateSelectFrag(wi) = False
        Next
        date算定日._My選択日リスト = dateSelectFrag

    End Sub
End Class
