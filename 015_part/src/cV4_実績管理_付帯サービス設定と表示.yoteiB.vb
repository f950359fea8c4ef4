' Reads one month's actual monthly records from the database, expands the rows of the selected
' service types into one row per day, and shows them as day rows (pages 0 and 1), per-day totals
' (page 2) or per-resident totals (page 3). createRiyosyaList loads the data and builds
' m利用者日付別_全利用者List, and refresh一覧 builds the display rows from it. Display1行分 and show合計_金額と件数
' then read those lists. set付帯サービスコード changes a day row's slots and flags its monthly record, and
' InvokeSaveData writes only the flagged records back. m読込み年月 caches which month m月間データList holds.
Imports FCLib

''' <summary>
''' 付帯サービス設定と表示のデータ: 対象月の実績の月間データ（T_予定管理_提供票_月間 のうち実績の月単位情報に
''' 属する行）を読み、選んだサービス種類の行を日ごとの行（c一覧_日常業務_日付別）にして一覧に出す。
''' 付帯サービスの該当は月間データの 付帯日付_リスト に入れ、保存で書き戻す。
''' </summary>
Partial Public Class cV4_実績管理_付帯サービス設定と表示

    Private m月間データList As New List(Of cV4_提供票_月間DB_データ)
    Private m読込み年月 As Integer

    ''' <summary>選択中の種類ボタンのサービス種類。居宅・予防の指定があればその一方だけ</summary>
    Private Function 対象サービス種類List() As List(Of String)
        Dim ret As New List(Of String)
        For i As Integer = 0 To mサービス種類ボタンList.Length - 1
            If Not mサービス種類ボタンList(i)._MyIs選択状態 Then Continue For
            ' With 居宅 chosen only the 居宅 code for a selected button is added, with 予防 only the 予防
            ' code, and with any other option both codes are added.
            If Option居宅予防 <> EN_居宅_予防.予防 Then ret.Add(m居宅_サービスList(i))
            If Option居宅予防 <> EN_居宅_予防.居宅 Then ret.Add(m予防_サービスList(i))
        Next
        Return ret
    End Function

    ''' <summary>頁 0 は対象年月日の月、ほかは基準年月コンボの月</summary>
    Private Function 対象月初() As Date
        With クライアントForm
            ' Page 0 uses the month of the date picker. Other pages use the selected combo month,
            ' and fall back to the month of the shared 基準年月日 when the combo has no selection.
            If 0 = mPageNo Then Return fc.d日付関係.月初(.date対象年月日._My日付)
            If .cmb基準年月.SelectedItem IsNot Nothing Then Return DateJp.CDate(CType(.cmb基準年月.SelectedItem, cComboData).内部キー)
        End With
        Return fc.d日付関係.月初(mFirstCare_共通情報.Selected付帯サービス_基準年月日)
    End Function

    ''' <summary>
    ''' 月が変わったか isReload の時に月間データを読みなおし、対象期間（頁 0 は対象日、ほかは月）の日ごとの行を作って一覧を出す。
    ''' 入所系は実績のない日も（外泊などの算定日として）Add利用者 にまかせ、ほかは実績のある日だけ。
    ''' </summary>
    Private Sub createRiyosyaList(ByVal isReload As Boolean)
        Dim d月初 As Date = 対象月初()
        Dim iYM As Integer = fc.d日付関係.西暦YM_Int(d月初)
        ' The database is read only when a reload is forced or the month differs from the one
        ' cached in m読込み年月, so switching pages within a month reuses the loaded records.
        If isReload OrElse iYM <> m読込み年月 Then
            m月間データList = New List(Of cV4_提供票_月間DB_データ)
            Dim ado As New cAdo(False)
            ado.GetRs("Select P.* From [T_予定管理_提供票_月間] P Inner Join [T_実績管理_月間個人実績_月単位] M On M.[PK_メイン] = P.[FK_メイン] And M.[レコード削除情報] Is Null Where P.[レコード削除情報] Is Null And M.[対象年月] = @p0", iYM)
            Do Until ado.EOF
                Dim md As New cV4_提供票_月間DB_データ
                ado.Load_1レコード(md, Nothing)
                ' Each loaded record is stamped with the month it was read for.
                md.対象年月 = iYM
                m月間データList.Add(md)
                ado.MoveNext()
            Loop
            ado.Close()
            m読込み年月 = iYM
        End If

        Dim d開始 As Date = d月初, d終了 As Date = fc.d日付関係.月末(d月初)
        ' Page 0 narrows the range to the single target day. Other pages cover the first to the
        ' last day of the month.
        If 0 = mPageNo Then d開始 = クライアントForm.date対象年月日._My日付 : d終了 = d開始
        Dim 種類 As List(Of String) = 対象サービス種類List()
        ' オプション行（自分のコードがオプションのコードにある行）は親の行と同じ日に重なるので除く
        Dim mdList As List(Of cV4_提供票_月間DB_データ) = m月間データList.FindAll(Function(m) 種類.Contains(m.strサービス種類) AndAlso Array.IndexOf(m.Getオプション_サービスコード_リスト, m.サービスコード) < 0)
        ' A VB bound of n gives n+1 slots, so there is room for one row per record per day. For
        ' example, 3 records over a 30-day month give bound 90.
        Dim a(mdList.Count * (d終了.Day - d開始.Day + 1)) As c一覧_日常業務_日付別
        For Each md As cV4_提供票_月間DB_データ In mdList
            For d As Integer = d開始.Day To d終了.Day
                Dim 日 As New Date(d月初.Year, d月初.Month, d)
                ' Residential records are passed for every day in the range. Other records are
                ' passed only on days where Get実績_日付 is above zero.
                If md.Is入所系 OrElse 0 < md.Get実績_日付(d) Then c一覧_日常業務_日付別.Add利用者(a, md, 日, 日)
            Next
        Next
        ' Only as many entries as c一覧_日常業務_日付別.Count reports are kept, which drops the unused tail
        ' of the array.
        m利用者日付別_全利用者List = a.Take(c一覧_日常業務_日付別.Count).ToArray
        Array.Sort(m利用者日付別_全利用者List, New cCashComparer(Of c一覧_日常業務_日付別)(en.ソート順.昇順))
        refresh一覧()
    End Sub

    ''' <summary>
    ''' 表示する行を選び（頁 1 は選択中の利用者）、頁 0・1 は日ごと、頁 2 は日付毎、頁 3 は利用者毎の集計を一覧に出す
    ''' </summary>
    Private Sub refresh一覧()
        If m利用者日付別_全利用者List Is Nothing Then Return
        ' Page 1 keeps only the selected resident's rows. Every other page keeps all rows.
        m利用者日付別_画面表示用List = Array.FindAll(m利用者日付別_全利用者List, Function(r) 1 <> mPageNo OrElse r.FK_利用者 = mFirstCare_共通情報.Selected利用者Key)
        一覧データリスト = New List(Of c一覧表示_データクラス)
        If 2 = mPageNo Then
            ' The aggregate array is indexed by day of month, so it is cleared and refilled on
            ' each refresh. "---" marks an empty slot and is never counted.
            Array.Clear(m月別表示_日付毎用List, 0, m月別表示_日付毎用List.Length)
            For Each r As c一覧_日常業務_日付別 In m利用者日付別_画面表示用List
                Dim m As c一覧_日常業務_月別表示_日付毎用 = m月別表示_日付毎用List(r.サービス日.Day)
                If m Is Nothing Then
                    m = New c一覧_日常業務_月別表示_日付毎用 With {.サービス年月日 = r.サービス日, .付帯サービスリスト = New List(Of String), .付帯サービス件数 = New List(Of Integer)}
                    m月別表示_日付毎用List(r.サービス日.Day) = m
                End If
                m.Add利用者(r.FK_利用者)
                For Each s As String In r.付帯_サービスコードList.Where(Function(c) "---" <> c)
                    m.Add付帯サービス(s)
                Next
            Next
            ' The day number becomes 行Index, which Display1行分 uses to look the aggregate up again,
            ' so rows appear in day order with empty days skipped.
            For d As Integer = 1 To 31
                If m月別表示_日付毎用List(d) IsNot Nothing Then 一覧データリスト.Add(New c一覧表示_データクラス With {.行Index = d})
            Next
        ElseIf 3 = mPageNo Then
            Dim l As New List(Of c一覧_日常業務_月別表示_利用者毎用)
            For Each r As c一覧_日常業務_日付別 In m利用者日付別_画面表示用List
                c一覧_日常業務_月別表示_利用者毎用.Add利用者(l, r.サービス日, r.FK_利用者, r.付帯_サービスコードList, r.更新キー)
            Next
            ' Page 3 shows every aggregated resident, so the display list is the same array as the
            ' full list.
            m月別表示_利用者毎_全利用者分List = l.ToArray
            m月別表示_利用者毎_表示用List = m月別表示_利用者毎_全利用者分List
            For i As Integer = 0 To l.Count - 1
                一覧データリスト.Add(New c一覧表示_データクラス With {.行Index = i, .利用者キャッシュデータ = l(i).cr})
            Next
        Else
            For i As Integer = 0 To m利用者日付別_画面表示用List.Length - 1
                一覧データリスト.Add(New c一覧表示_データクラス With {.行Index = i, .利用者キャッシュデータ = m利用者日付別_画面表示用List(i).cr})
            Next
        End If
        Reload画面上のリスト(True)
        show合計_金額と件数()
    End Sub

    Private Function 選択コード(ByVal i列 As Integer) As String
        ' An empty or non-cComboData selection yields "", which callers treat as no column code.
        Dim cd As cComboData = TryCast(mCmb付帯サービスList(i列).SelectedItem, cComboData)
        Return If(cd Is Nothing, "", cd.内部キー)
    End Function

    ''' <summary>頁 0・1: 氏名または月日、サービス名称、種類数と金額。頁 2・3: 月日または氏名、人数または回数、件数と金額、列ごとの件数</summary>
    Public Overrides Sub Display1行分(ByRef cd As c一覧ComboData, ByVal id As c一覧表示_データクラス)
        Dim 件数 As Integer, 金額 As Integer
        Dim codes As List(Of String), counts As List(Of Integer)
        cd.表示テキスト情報.Clear()
        If mPageNo <= 1 Then
            Dim r As c一覧_日常業務_日付別 = m利用者日付別_画面表示用List(id.行Index)
            ' The amount sums per slot, so a repeated code counts twice, while the type count uses
            ' distinct codes. For example, slots A, A, B, --- with A at 500 and B at 300 give "2種
            ' \1,300".
            Dim 該当() As String = Array.FindAll(r.付帯_サービスコードList, Function(s) "---" <> s)
            金額 = 該当.Sum(Function(s) mCashManager.Get保険外サービス情報(s).金額)
            id.表示用_サービス種類数 = 該当.Distinct.Count
            Create表示項目(cd, If(0 = mPageNo, r.a氏名, fc.d日付関係.和暦MD(r.サービス日, False)), 0, Color.Black)
            Create表示項目(cd, r.サービス名称, 124, Color.Black)
            Create表示項目(cd, id.表示用_サービス種類数 & "種 \" & Format(金額, "#,##0"), 260, Color.Black)
            Return
        ElseIf 2 = mPageNo Then
            Dim m As c一覧_日常業務_月別表示_日付毎用 = m月別表示_日付毎用List(id.行Index)
            m.Calc日付単位の合計(件数, 金額)
            Create表示項目(cd, fc.d日付関係.和暦MD(m.サービス年月日, False), 0, Color.Black)
            Create表示項目(cd, m.利用者リスト.Count & " 名", 124, Color.Black)
            codes = m.付帯サービスリスト : counts = m.付帯サービス件数
        Else
            Dim m As c一覧_日常業務_月別表示_利用者毎用 = m月別表示_利用者毎_表示用List(id.行Index)
            m.Calc利用者単位の合計(件数, 金額)
            cd.内部キー = m.FK_利用者
            Create表示項目(cd, m.cr.simei, 0, Color.Black)
            Create表示項目(cd, m.利用回数 & " 回", 124, Color.Black)
            codes = m.付帯サービスリスト : counts = m.付帯サービス件数
        End If
        Create表示項目(cd, 件数 & " 件 \" & Format(金額, "#,##0"), 180, Color.Black)
        For c As Integer = 0 To mCmb付帯サービスList.Length - 1
            ' A column shows a count only when its selected code appears in the aggregate's code
            ' list. The position is the combo's left edge relative to the list.
            Dim k As Integer = codes.IndexOf(選択コード(c))
            If 0 <= k Then Create表示項目(cd, counts(k) & " 件", mCmb付帯サービスList(c).Left - クライアントForm.My一覧SelectList1.Left, Color.Black)
        Next
    End Sub

    ''' <summary>表示中の行について、列ごとの件数と金額、全付帯サービスの合計</summary>
    Private Sub show合計_金額と件数()
        If m利用者日付別_画面表示用List Is Nothing Then Return
        Dim 該当() As String = m利用者日付別_画面表示用List.SelectMany(Function(r) r.付帯_サービスコードList).Where(Function(s) "---" <> s).ToArray
        For c As Integer = 0 To mCmb付帯サービスList.Length - 1
            Dim code As String = 選択コード(c)
            ' The count is the number of slot occurrences of the column's code across the shown
            ' rows. For example, 4 occurrences at 500 show "4 件" and "\2,000", and zero leaves
            ' both labels blank.
            Dim n As Integer = If("" = code, 0, 該当.Count(Function(s) s = code))
            m合計件数List(c).Text = If(0 = n, "", n & " 件")
            m合計金額List(c).Text = If(0 = n, "", "\" & Format(n * mCashManager.Get保険外サービス情報(code).金額, "#,##0"))
        Next
        m対象日数合計件数 = 該当.Length
        m対象日数合計金額 = 該当.Sum(Function(s) mCashManager.Get保険外サービス情報(s).金額)
        クライアントForm.lbl画面別_対象XX合計.Text = "合計 " & m対象日数合計件数 & " 件 \" & Format(m対象日数合計金額, "#,##0")
    End Sub

    ''' <summary>
    ''' 行の日の付帯サービス iコード を、該当なら i回数 個（空きの枠まで）、でなければなしにして月間データにも入れる。
    ''' 居住費が一日に二つになる時は戻して False。
    ''' </summary>
    Private Function set付帯サービスコード(ByVal i行 As c一覧_日常業務_日付別, ByVal iコード As String, ByVal is該当 As Boolean, ByVal i回数 As Integer) As Boolean
        ' The copy lets the row be put back if the residence-cost check fails.
        Dim 元() As String = CType(i行.付帯_サービスコードList.Clone, String())
        Dim n As Integer = 0
        For k As Integer = 0 To i行.付帯_サービスコードList.Length - 1
            ' Every existing occurrence of the code is cleared first, so the following loop sets
            ' the exact count rather than adding to it.
            If iコード = i行.付帯_サービスコードList(k) Then i行.付帯_サービスコードList(k) = "---"
        Next
        For k As Integer = 0 To i行.付帯_サービスコードList.Length - 1
            ' Free slots are filled left to right up to i回数. For example, A, ---, B, --- with code
            ' A and count 2 becomes ---, ---, B, --- and then A, A, B, ---, giving n = 2. When
            ' is該当 is False, n stays 0.
            If is該当 AndAlso n < i回数 AndAlso "---" = i行.付帯_サービスコードList(k) Then i行.付帯_サービスコードList(k) = iコード : n += 1
        Next
        If i行.is居住費_重複算定 Then
            MsgBox("居住費は１日に１つしか設定できません。")
            i行.付帯_サービスコードList = 元
            Return False
        End If
        ' The monthly record is found by 更新キー, and the filled count n is what gets stored for that
        ' day. The edit flag marks it for InvokeSaveData.
        Dim md As cV4_提供票_月間DB_データ = m月間データList.Find(Function(m) m.更新キー = i行.更新キー)
        If md IsNot Nothing Then
            md.Add付帯サービス(iコード)
            md.Set日付_付帯サービス(en.プランまたは実績.実績, i行.サービス日.Day, n, iコード)
            md.Is編集したスケジュール = True
        End If
        Return True
    End Function

    ''' <summary>付帯サービスを変えた月間データの 付帯_サービスコード_リスト と 付帯日付_リスト を書き戻す</summary>
    Public Overrides Function InvokeSaveData(ByVal isNew As Boolean) As Boolean
        Dim ado As New cAdo(True)
        ' Only flagged records are written. A record whose row is no longer found is skipped and
        ' keeps its flag.
        For Each md As cV4_提供票_月間DB_データ In m月間データList.FindAll(Function(m) m.Is編集したスケジュール)
            ado.GetRs_Update("T_予定管理_提供票_月間", SQL_検索_更新キー(md.更新キー))
            If ado.EOF Then Continue For
            ado.SetString("付帯_サービスコード_リスト", md.付帯_サービスコード_リスト)
            ado.SetString("付帯日付_リスト", md.付帯日付_リスト)
            ado.Update()
            md.Is編集したスケジュール = False
        Next
        ado.Close()
        IsUpdate = False
        Return True
    End Function

    ''' <summary>表示中の頁の一覧表を横向きで印刷する。付帯サービスの十列は列コンボの選択（残りは空の列）</summary>
    Public Overrides Function InvokePrintData() As Boolean
        Dim pv As New c印刷プレビュー(en.印刷_方向.横, "利用者付帯サービス一覧表")
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        a表示_付帯サービスリスト = New List(Of c付帯サービスリスト)
        ' Printing always uses ten service columns, and columns past the number of combos get "".
        For c As Integer = 0 To 9
            a表示_付帯サービスリスト.Add(New c付帯サービスリスト With {.サービスコード = If(c < mCmb付帯サービスList.Length, 選択コード(c), "")})
        Next
        Int付帯カウント = 0
        Dim codes() As String = a表示_付帯サービスリスト.Select(Function(s) s.サービスコード).ToArray
        Dim 単価() As Integer = codes.Select(Function(s) mCashManager.Get保険外サービス情報(s).金額).ToArray
        Dim 分類 As String = クライアントForm.cmb分類.Text, 種類 As String = selectedサービス種類ボタン番号()
        Dim 基準年月 As String = "基準年月：" & fc.d日付関係.和暦YM(対象月初())
        If mPageNo <= 1 Then
            Print利用者別表示(mPageNo, m印刷処理.PrintableSize.Width, 分類, クライアントForm.date対象年月日._My日付, 種類, codes, 単価, New Integer(9) {}, m利用者日付別_画面表示用List)
        ElseIf 2 = mPageNo Then
            ' Only the days that have an aggregate are passed to the print routine.
            Print月別表示日付毎(mPageNo, m印刷処理.PrintableSize.Width, 分類, 基準年月, "", 種類, codes, 単価, New Integer(9) {}, m月別表示_日付毎用List.Where(Function(m) m IsNot Nothing).ToArray)
        Else
            Print月別表示利用者毎(mPageNo, m印刷処理.PrintableSize.Width, 分類, 基準年月, "", 種類, codes, 単価, New Integer(9) {}, m月別表示_利用者毎_表示用List)
        End If
        pv.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        Return True
    End Function

    ''' <summary>頁 1 で選択中の利用者のスケジュールに使われている付帯サービス（列の数だけ、足りない分は ""）</summary>
    Private Sub create利用者別付帯サービスコンボ_リスト()
        Dim l As New List(Of String)
        Dim 種類 As List(Of String) = 対象サービス種類List()
        For Each md As cV4_提供票_月間DB_データ In m月間データList
            ' Codes are gathered from every record of the selected resident that has one of the
            ' selected types.
            If md.FK_利用者 = mFirstCare_共通情報.Selected利用者Key AndAlso 種類.Contains(md.strサービス種類) Then l.AddRange(md.Get付帯_サービスコード_リスト)
        Next
        l = l.Distinct.ToList
        ' The list is padded up to the combo count but not trimmed when longer.
        Do While l.Count < mCmb付帯サービスList.Length
            l.Add("")
        Loop
        mスケジュール中で使用中の付帯サービスList = l.ToArray
    End Sub

    ''' <summary>利用者・サービス種類ごとの列の選択（ini の i区分 の節、"," 区切り）。io の長さぶんだけ読む</summary>
    Private Sub Load利用者別ヒストリ(ByVal i区分 As String, ByVal iFK_利用者 As String, ByVal iサービス種類 As String, ByRef ioList() As String)
        ' The key joins the resident key and the service type with "_". Only the first min(stored,
        ' slots) entries are copied, and the remaining slots keep their values.
        Dim a() As String = Split(PropIni.GetString(i区分, iFK_利用者 & "_" & iサービス種類), ",")
        For i As Integer = 0 To Math.Min(a.Length, ioList.Length) - 1
            ioList(i) = a(i)
        Next
    End Sub

    Private Sub Save利用者別ヒストリ(ByVal i区分 As String, ByVal iFK_利用者 As String, ByVal iサービス種類 As String, ByVal iList() As String)
        PropIni.SetString(i区分, iFK_利用者 & "_" & iサービス種類, Join(iList, ","))
    End Sub

    ''' <summary>選択中の利用者の最初の行を選ぶ</summary>
    Private Sub s_select行_FK_利用者より()
        If m利用者日付別_画面表示用List Is Nothing Then Return
        ' The first display row of the selected resident is selected. Without a match the
        ' selection stays as it was.
        Dim i As Integer = Array.FindIndex(m利用者日付別_画面表示用List, Function(r) r.FK_利用者 = mFirstCare_共通情報.Selected利用者Key)
        If 0 <= i Then クライアントForm.My一覧SelectList1.My一覧SelectList1.ListIndex = i
    End Sub
End Class
