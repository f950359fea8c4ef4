Imports System.Reflection
''' <summary>
''' Common base of the special care fees (特別療養費) and specific treatments (特定治療): one detail
''' or total line of the billing with its insurance and public-expense shares. It also drives the
''' edit dialogs: s_InitForm binds the controls whose Tag names a field and the buttons tagged
''' 新規 / 確定 / 行削除 / クリア, and raises the Ev_ events for the dialog to act on.
''' </summary>
Public MustInherit Class cデータ_共通_特別療養費と特定治療
    Inherits cデータ_基本

    Public Enum enSummaryコマンド
        新規
        複写
        マージ
    End Enum

    Public Class Click各ボタンEventArgs
        Inherits EventArgs
        Public IsDataOK As Boolean
        Public IsCancel As Boolean
        ''' <summary>The edited row's index in the dialog's list; -1 for a new row.</summary>
        Public Indexデータ_リスト As Integer = -1
        Public 共通のデータ_インスタンス As cデータ_共通_特別療養費と特定治療
    End Class

    Public FK_利用者 As String
    Public 対象年月 As Integer
    Public FK_事業所 As String
    Public サービス種類 As String
    Public 算定日 As Integer
    Public 回数 As Integer
    Public 単位数または点数 As Integer
    Public 摘要 As String
    Public 傷病名 As String

    Public Sub New()
        For Each s As String In {"FK_利用者", "対象年月", "FK_事業所", "サービス種類", "算定日", "回数", "単位数または点数", "摘要", "傷病名"}
            Me.ModifyList(s)
        Next
    End Sub

#Region "明細・合計の値"
    Public Property _pサービス種類 As String
        Get
            Return サービス種類
        End Get
        Set(value As String)
            サービス種類 = value
        End Set
    End Property
    Public Property _pIs合計行 As Boolean
    Public Property _p30日超_合計_回数 As Integer
    Public Property _p公費1_回数 As Integer
    Public Property _p公費2_回数 As Integer
    Public Property _p公費3_回数 As Integer
    Public Property _p公費1_点数 As Integer
    Public Property _p公費2_点数 As Integer
    Public Property _p公費3_点数 As Integer
    Public ReadOnly Property _p明細_点数X回数 As Integer
        Get
            Return 単位数または点数 * 回数
        End Get
    End Property
    Public ReadOnly Property _p明細_公費1_点数X回数 As Integer
        Get
            Return _p公費1_点数 * _p公費1_回数
        End Get
    End Property
    Public ReadOnly Property _p明細_公費2_点数X回数 As Integer
        Get
            Return _p公費2_点数 * _p公費2_回数
        End Get
    End Property
    ''' <summary>Yen per point (the service's unit price).</summary>
    Public Property _p保険単価 As Decimal
    Public Property _p合計_保険給付率 As Integer
    Public Property _p合計_公費1_給付率 As Integer
    Public Property _p合計_公費2_給付率 As Integer
    Public Property _p合計_公費3_給付率 As Integer
    Public Property _p合計_保険分_単位数X回数 As Integer
    Public Property _p合計_公費1_単位数X回数 As Integer
    Public Property _p合計_公費2_単位数X回数 As Integer
    Public Property _p合計_公費3_単位数X回数 As Integer
    Public Property _p合計_費用総額 As Integer
    Public Property _p合計_保険分_請求額 As Integer
    Public Property _p合計_公費1_請求額 As Integer
    Public Property _p合計_公費2_請求額 As Integer
    Public Property _p合計_公費3_請求額 As Integer
    Public Property _p合計_公費1_本人負担額 As Integer
    Public Property _p合計_公費2_本人負担額 As Integer
    Public Property _p合計_公費3_本人負担額 As Integer
    Public Property _p合計_利用者負担額 As Integer
#End Region

    Public Function Clone(Of T As cデータ_共通_特別療養費と特定治療)() As T
        Return CType(Me.MemberwiseClone, T)
    End Function

    ''' <summary>Merges (or copies) a detail into a total row; False when it does not belong to it.</summary>
    Public Overridable Function f_Summary個別データ(ByVal iSummaryコマンド As enSummaryコマンド, Optional iマージ元データ As cデータ_共通_特別療養費と特定治療 = Nothing, Optional ByRef o新インスタンスでサマリ後のデータ As cデータ_共通_特別療養費と特定治療 = Nothing) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The first public expense (in list order, up to three) whose period holds the day gets this
    ''' row's count and points.
    ''' </summary>
    Public Overridable Sub s_Set明細データ_公費対象単位数(ByVal i公費リスト As List(Of c請求_公費情報))
        _p公費1_回数 = 0 : _p公費2_回数 = 0 : _p公費3_回数 = 0
        If i公費リスト Is Nothing Then Return
        Dim d As Date = FCLib.fc.d日付関係.西暦YM_Int2Date日指定(対象年月, 算定日)
        For i As Integer = 0 To Math.Min(i公費リスト.Count, 3) - 1
            If FCLib.fc.d日付関係.Is期間の中に完全に含まれる(i公費リスト(i).有効期間_開始, i公費リスト(i).有効期間_終了, d, d) Then
                Select Case i
                    Case 0 : _p公費1_回数 = 回数 : _p公費1_点数 = 単位数または点数
                    Case 1 : _p公費2_回数 = 回数 : _p公費2_点数 = 単位数または点数
                    Case 2 : _p公費3_回数 = 回数 : _p公費3_点数 = 単位数または点数
                End Select
                Exit For
            End If
        Next
    End Sub

#Region "計算"
    ''' <summary>
    ''' The rows of the month with their service kind (from the schedule of their day; a short stay
    ''' beyond 30 days gets the "-" kind, charged in full to the resident) and public-expense
    ''' shares, followed by one total row per service kind. The amounts are the points times the unit
    ''' price of that day's schedule row; i給付率 (-1: that of the insurance card is unknown, 0) gives
    ''' the insurance share.
    ''' </summary>
    Public Shared Function f_Calc請求計算(Of T As cデータ_共通_特別療養費と特定治療, P As cV4_提供票_月間DB_データ)(ByVal i対象年月 As Integer, ByVal i提供票リスト As List(Of P), ByVal i公費リスト As List(Of c請求_公費情報), ByVal iデータリスト As List(Of T), ByVal i給付率 As Integer) As List(Of cデータ_共通_特別療養費と特定治療)
        Dim ret As New List(Of cデータ_共通_特別療養費と特定治療)
        If iデータリスト Is Nothing Then Return ret
        Dim 合計 As New Dictionary(Of String, cデータ_共通_特別療養費と特定治療)
        For Each d As T In iデータリスト
            If d._pIs合計行 Then Continue For
            d.対象年月 = i対象年月
            d._p保険単価 = 0
            If i提供票リスト IsNot Nothing Then
                For Each pr As P In i提供票リスト
                    If pr.Get日付(FCLib.en.プランまたは実績.実績, d.算定日, "") <= 0 OrElse Not 特別療養費と特定治療.Is療養費_標準サービス種類コード(pr.strサービス種類) Then Continue For
                    d._pサービス種類 = If(pr.Is加減算M_短期系_30日超え, 特別療養費と特定治療.Get療養費_30日超サービス種類コード(pr.strサービス種類), pr.strサービス種類)
                    Dim b As cV4_請求_基本 = TryCast(pr, cV4_請求_基本)
                    If b IsNot Nothing Then d._p保険単価 = CDec(b.単位数単価) / 100
                Next
            End If
            d.s_Set明細データ_公費対象単位数(i公費リスト)
            ret.Add(d)
            If Not 合計.ContainsKey(d._pサービス種類 & "") Then
                Dim g As T = d.Clone(Of T)()
                g._pIs合計行 = True
                g.単位数または点数 = 0 : g.回数 = 1 : g.摘要 = ""
                g._p30日超_合計_回数 = 0
                合計.Add(d._pサービス種類 & "", g)
            End If
            With 合計(d._pサービス種類 & "")
                .単位数または点数 += d._p明細_点数X回数
                If 特別療養費と特定治療.Is療養費_30日超サービス種類コード(d._pサービス種類) Then ._p30日超_合計_回数 += d.回数
                ._p合計_公費1_単位数X回数 += d._p明細_公費1_点数X回数
                ._p合計_公費2_単位数X回数 += d._p明細_公費2_点数X回数
                ._p合計_公費3_単位数X回数 += d._p公費3_点数 * d._p公費3_回数
                If "" <> d.摘要 Then ._摘要追加(d.摘要)
            End With
        Next
        For Each g As cデータ_共通_特別療養費と特定治療 In 合計.Values
            g._p合計_保険給付率 = If(特別療養費と特定治療.Is療養費_30日超サービス種類コード(g._pサービス種類), 0, Math.Max(0, i給付率))
            g._p合計_保険分_単位数X回数 = If(特別療養費と特定治療.Is療養費_30日超サービス種類コード(g._pサービス種類), 0, g.単位数または点数)
            g.s_Calc金額()
            f_Cals公費本人負担額(i公費リスト, g)
            ret.Add(g)
        Next
        Return ret
    End Function

    ''' <summary>
    ''' The service kind of each day (index 1 to 31) of the month's schedule rows: a special-care kind
    ''' ("-" prefixed beyond the 30th short-stay day), "-1" on a day of leave, "0" without a stay.
    ''' Index 0 packs flags: ones digit an admission day, tens a designated-illness fee, hundreds an
    ''' emergency treatment.
    ''' </summary>
    Public Shared Function f_Makeサービス種類別_入所日List(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, ByVal i提供票リスト As List(Of cV4_提供票_月間DB_データ)) As String()
        Dim ret(31) As String
        Dim is入所 As Boolean, is所定疾患 As Boolean, is緊急時 As Boolean
        For d As Integer = 1 To 31
            ret(d) = "0"
        Next
        If i提供票リスト IsNot Nothing Then
            For Each pr As cV4_提供票_月間DB_データ In i提供票リスト
                If Not 特別療養費と特定治療.Is療養費_標準サービス種類コード(pr.strサービス種類) Then Continue For
                For d As Integer = 1 To 31
                    If pr.Is加減算_外泊時費用(iプランまたは実績, d) Then
                        ret(d) = "-1"
                    ElseIf 0 < pr.Get日付(iプランまたは実績, d, "") Then
                        ret(d) = If(pr.Is加減算M_短期系_30日超え, 特別療養費と特定治療.Get療養費_30日超サービス種類コード(pr.strサービス種類), pr.strサービス種類)
                        If pr.strサービス種類 = 特別療養費と特定治療.Get療養費_入所サービス種類コード() Then is入所 = True
                    End If
                    For Each code As String In {cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅰ, cV4_月間スケジュール52_保健施設.Code所定疾患施設療養費Ⅱ}
                        If "" <> code AndAlso 0 < pr.Get日付(iプランまたは実績, d, code) Then is所定疾患 = True
                    Next
                    For Each code As String In {cV4_月間スケジュール52_保健施設.Code緊急時治療管理１, cV4_月間スケジュール52_保健施設.Code緊急時治療管理２, cV4_月間スケジュール55_介護医療院.Code緊急時治療管理, cV4_月間スケジュール2A_短期医療院.Code緊急時治療管理}
                        If "" <> code AndAlso 0 < pr.Get日付(iプランまたは実績, d, code) Then is緊急時 = True
                    Next
                Next
            Next
        End If
        ret(0) = CStr(If(is入所, 1, 0) + If(is所定疾患, 10, 0) + If(is緊急時, 100, 0))
        Return ret
    End Function

    Private Sub _摘要追加(ByVal i摘要 As String)
        If "" <> 摘要 AndAlso Not 摘要.EndsWith(vbCrLf) Then 摘要 &= vbCrLf
        摘要 &= i摘要
    End Sub

    ''' <summary>費用総額 = points × unit price; the insurance pays its rate of it, the rest is the resident's.</summary>
    Private Sub s_Calc金額()
        _p合計_費用総額 = CInt(Fix(単位数または点数 * _p保険単価))
        _p合計_保険分_請求額 = CInt(Fix(CDec(_p合計_保険分_単位数X回数) * _p保険単価 * _p合計_保険給付率 / 100))
        _p合計_利用者負担額 = _p合計_費用総額 - _p合計_保険分_請求額 - _p合計_公費1_請求額 - _p合計_公費2_請求額 - _p合計_公費3_請求額
    End Sub

    ''' <summary>
    ''' The public expenses' share of a total row: each pays up to its rate above the insurance's on
    ''' its points; the resident's share shrinks by it. Returns the resident's share.
    ''' </summary>
    Public Shared Function f_Cals公費本人負担額(ByVal i公費リスト As List(Of c請求_公費情報), ByVal io合計 As cデータ_共通_特別療養費と特定治療) As Integer
        With io合計
            Dim pts() As Integer = {._p合計_公費1_単位数X回数, ._p合計_公費2_単位数X回数, ._p合計_公費3_単位数X回数}
            Dim rates() As Integer = {._p合計_公費1_給付率, ._p合計_公費2_給付率, ._p合計_公費3_給付率}
            Dim amt(2) As Integer
            For i As Integer = 0 To 2
                If 0 < rates(i) AndAlso rates(i) > ._p合計_保険給付率 Then amt(i) = CInt(Fix(CDec(pts(i)) * ._p保険単価 * (rates(i) - ._p合計_保険給付率) / 100))
            Next
            ._p合計_公費1_請求額 = amt(0) : ._p合計_公費2_請求額 = amt(1) : ._p合計_公費3_請求額 = amt(2)
            .s_Calc金額()
            Return ._p合計_利用者負担額
        End With
    End Function

    ''' <summary>
    ''' One total row over the given total rows, with service kind iサービス種類 ("-1": the grand
    ''' total); Nothing when there is none.
    ''' </summary>
    Public Shared Function f_Calcサービス種類別_合計(ByVal iサービス種類 As String, ByVal i合計行リスト As List(Of cデータ_共通_特別療養費と特定治療)) As cデータ_共通_特別療養費と特定治療
        Dim r As cデータ_共通_特別療養費と特定治療 = Nothing
        For Each g As cデータ_共通_特別療養費と特定治療 In i合計行リスト
            If Not g._pIs合計行 Then Continue For
            If r Is Nothing Then
                r = g.Clone(Of cデータ_共通_特別療養費と特定治療)()
                r._pサービス種類 = iサービス種類
                Continue For
            End If
            r.単位数または点数 += g.単位数または点数
            r._p30日超_合計_回数 += g._p30日超_合計_回数
            r._p合計_保険分_単位数X回数 += g._p合計_保険分_単位数X回数
            r._p合計_公費1_単位数X回数 += g._p合計_公費1_単位数X回数
            r._p合計_公費2_単位数X回数 += g._p合計_公費2_単位数X回数
            r._p合計_公費3_単位数X回数 += g._p合計_公費3_単位数X回数
            r._p合計_費用総額 += g._p合計_費用総額
            r._p合計_保険分_請求額 += g._p合計_保険分_請求額
            r._p合計_公費1_請求額 += g._p合計_公費1_請求額
            r._p合計_公費2_請求額 += g._p合計_公費2_請求額
            r._p合計_公費3_請求額 += g._p合計_公費3_請求額
            r._p合計_公費1_本人負担額 += g._p合計_公費1_本人負担額
            r._p合計_公費2_本人負担額 += g._p合計_公費2_本人負担額
            r._p合計_公費3_本人負担額 += g._p合計_公費3_本人負担額
            r._p合計_利用者負担額 += g._p合計_利用者負担額
        Next
        Return r
    End Function
#End Region

#Region "摘要・表示"
    ''' <summary>
    ''' The lines the remarks take on the claim: those of the facility care / emergency records and
    ''' of the given rows, each remark's lines counted by its line breaks.
    ''' </summary>
    Public Shared Function f_Count合成後の行数_摘要行(ByVal i施設療養費リスト As List(Of cデータ_所定疾患と緊急時_施設療養費), ByVal iリスト As IEnumerable(Of cデータ_共通_特別療養費と特定治療)) As Integer
        Dim n As Integer = 0
        Dim all As New List(Of cデータ_共通_特別療養費と特定治療)
        If i施設療養費リスト IsNot Nothing Then all.AddRange(i施設療養費リスト)
        If iリスト IsNot Nothing Then all.AddRange(iリスト)
        For Each d As cデータ_共通_特別療養費と特定治療 In all
            Dim s As String = FCLib.fc.s文字関係.DecodeChar(d.摘要 & "", True)
            If "" <> s Then n += Split(s.TrimEnd(vbCr(0), vbLf(0)), vbCrLf).Length
        Next
        Return n
    End Function

    Public Shared Function f_ConvertAll全角文字(ByVal iText As String) As String
        Return StrConv(iText, VbStrConv.Wide)
    End Function

    ''' <summary>The public expenses with their periods, one a line.</summary>
    Public Function f_Make表示用_公費情報(ByVal i公費リスト As List(Of c請求_公費情報)) As String
        Dim s As String = ""
        If i公費リスト Is Nothing Then Return s
        For i As Integer = 0 To i公費リスト.Count - 1
            s &= String.Format("公費{0}：{1}～{2}", i + 1, FCLib.fc.d日付関係.和暦YMD(i公費リスト(i).有効期間_開始, False), FCLib.fc.d日付関係.和暦YMD(i公費リスト(i).有効期間_終了, False)) & vbCrLf
        Next
        Return s.TrimEnd(vbCr(0), vbLf(0))
    End Function
#End Region

#Region "読込み・保存"
    ''' <summary>The rows of the table whose key columns (iKeys: name, value, name, value…) hold the values.</summary>
    Public Function f_Loadリスト(Of T As {cデータ_共通_特別療養費と特定治療, New})(ByVal iTblName As String, ByVal iKeys() As String, ByVal iOrder As String) As List(Of T)
        Dim w As New List(Of String)
        For i As Integer = 0 To iKeys.Length - 2 Step 2
            w.Add(mV4_Ado.SQL_検索_任意のキー(iKeys(i), iKeys(i + 1)))
        Next
        Return MakeList(Of T)(iTblName, String.Join(" And ", w), If(iOrder, "")).ToList
    End Function

    ''' <summary>
    ''' Writes the resident's rows of the month under the caller's lock: stored rows no longer in the
    ''' list are deleted, the detail rows of the list written.
    ''' </summary>
    Public Shared Function f_Saveデータ_リスト(Of T As {cデータ_共通_特別療養費と特定治療, New})(ByVal i請求計算情報 As cV4_請求_利用者情報, ByVal iリスト As List(Of T), ByVal iTblName As String, ByVal adoObj As cAdo) As Boolean
        Dim keys As New List(Of String)
        If iリスト IsNot Nothing Then
            For Each d As T In iリスト
                If Not d._pIs合計行 Then keys.Add(d.更新キー)
            Next
        End If
        Dim find As String = mV4_Ado.SQL_検索_FK_利用者(i請求計算情報.FK_利用者) & " And " & mV4_Ado.SQL_検索_任意のキー("対象年月", FCLib.fc.d日付関係.西暦YM_Int(i請求計算情報.請求年月_月初))
        For Each old As T In MakeList(Of T)(iTblName, find, "")
            If keys.Contains(old.更新キー) Then Continue For
            adoObj.GetRs_Update(iTblName, mV4_Ado.SQL_検索_更新キー(old.更新キー))
            If Not adoObj.EOF Then old.DeleteData_Ado(adoObj)
        Next
        If iリスト Is Nothing Then Return True
        For Each d As T In iリスト
            If d._pIs合計行 Then Continue For
            d.SQL_TblName = iTblName
            If Not d.SaveData_Lock直後(adoObj, False) Then Return False
        Next
        Return True
    End Function
#End Region
#Region "編集ダイアログ"
    Public Event Ev_Click新規ボタン As EventHandler
    Public Event Ev_Click確定ボタン As EventHandler
    Public Event Ev_Click削除ボタン As EventHandler
    Public Event Ev_Clickクリアボタン As EventHandler
    Public Event Ev_ValueChanged As EventHandler
    Public Event Ev_Data2Screenの直後 As EventHandler
    ''' <summary>The open dialog's check of a row before it is confirmed (set by s_InitForm).</summary>
    Public Shared evIsDataOK As EventHandler

    Private m画面項目 As New List(Of cItemData)
    Private m一覧 As MyGradSelectList
    Private m編集中 As cデータ_共通_特別療養費と特定治療
    Private m編集中Index As Integer = -1
    Private m表示中 As Boolean

    ''' <summary>The row's check: True unless the dialog's evIsDataOK says otherwise.</summary>
    Public Overridable Function IsDataOK() As Boolean
        Dim p As New Click各ボタンEventArgs With {.IsDataOK = True, .共通のデータ_インスタンス = Me}
        If evIsDataOK IsNot Nothing Then evIsDataOK(Me, p)
        Return p.IsDataOK
    End Function

    Public Sub s_InitForm(ByVal iForm As Form, ByVal iTblName As String, ByVal i対象年月 As Integer, ByVal iIsDataOK As EventHandler)
        SQL_TblName = iTblName
        対象年月 = i対象年月
        evIsDataOK = iIsDataOK
        m画面項目.Clear()
        s_Bind(iForm)
    End Sub

    Private Sub s_Bind(ByVal iParent As Control)
        For Each c As Control In iParent.Controls
            Dim tag As String = FCLib.fc.s文字関係.Null2String(c.Tag)
            If TypeOf c Is Button Then
                Select Case tag
                    Case "新規" : AddHandler c.Click, AddressOf s_Click新規
                    Case "確定" : AddHandler c.Click, AddressOf s_Click確定
                    Case "行削除" : AddHandler c.Click, AddressOf s_Click削除
                    Case "クリア" : AddHandler c.Click, AddressOf s_Clickクリア
                End Select
            ElseIf "" <> tag AndAlso GetDataClassType.GetField(tag.Split(","c)(0)) IsNot Nothing Then
                cItemData.Add(m画面項目, c, tag, GetDataClassType.GetField(tag.Split(","c)(0)))
                AddHandler c.TextChanged, AddressOf s_ValueChanged
                Continue For
            End If
            s_Bind(c)
        Next
    End Sub

    Public Sub s_CloseForm()
        evIsDataOK = Nothing
        m一覧 = Nothing
        m編集中 = Nothing
    End Sub

    ''' <summary>Fills the list control with one line per row (f_Make一行データ); a click on a line edits that row.</summary>
    Public Sub s_Init一覧リスト_コントロール(Of T)(ByVal iList As MyGradSelectList, ByVal iデータ As List(Of T))
        If m一覧 IsNot iList Then
            m一覧 = iList
            AddHandler iList._MyListClick, AddressOf s_一覧Click
        End If
        iList.ListClear()
        If iデータ IsNot Nothing Then
            For Each d As T In iデータ
                iList.ListAdd(f_Make一行データ(d))
            Next
        End If
        iList.ListIndexWithNoEvent = -1
        iList.Refresh()
        s_画面クリア()
    End Sub

    Public Overridable Function f_Make一行データ(Of T)(ByVal data As T) As FCLib.cComboData
        Return Nothing
    End Function

    Private Sub s_一覧Click(ByVal Index As Integer, ByRef obj As FCLib.cComboData)
        m編集中Index = Index
        s_Click一覧リストの行(Index)
    End Sub

    ''' <summary>Shows the row of the list line clicked.</summary>
    Public Overridable Sub s_Click一覧リストの行(ByVal Index As Integer)
    End Sub

    Public Sub s_Set画面編集中_データ(ByVal iData As cデータ_共通_特別療養費と特定治療)
        m編集中 = iData
    End Sub

    Public Sub s_Data2Screen(ByVal iData As cデータ_共通_特別療養費と特定治療)
        If iData IsNot Nothing Then m編集中 = iData
        m表示中 = True
        Try
            For Each item As cItemData In m画面項目
                If m編集中 IsNot Nothing Then cItemData.DispVal(item, m編集中)
            Next
        Finally
            m表示中 = False
        End Try
        RaiseEvent Ev_Data2Screenの直後(Me, New Click各ボタンEventArgs With {.共通のデータ_インスタンス = m編集中, .Indexデータ_リスト = m編集中Index})
    End Sub

    Private Sub s_画面クリア()
        m編集中 = Nothing
        m編集中Index = -1
        m表示中 = True
        Try
            For Each item As cItemData In m画面項目
                If TypeOf item.画面_コントロール Is TextBox Then item.画面_コントロール.Text = ""
            Next
        Finally
            m表示中 = False
        End Try
    End Sub

    Private Sub s_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If m表示中 Then Return
        RaiseEvent Ev_ValueChanged(sender, New Click各ボタンEventArgs With {.共通のデータ_インスタンス = m編集中, .Indexデータ_リスト = m編集中Index})
    End Sub

    Private Sub s_Click新規(ByVal sender As Object, ByVal e As EventArgs)
        Dim a As New Click各ボタンEventArgs
        RaiseEvent Ev_Click新規ボタン(sender, a)
        If a.IsCancel OrElse a.共通のデータ_インスタンス Is Nothing Then Return
        If m一覧 IsNot Nothing Then m一覧.ListIndexWithNoEvent = -1
        m編集中Index = -1
        s_Data2Screen(a.共通のデータ_インスタンス)
    End Sub

    ''' <summary>The screen's values go into the edited row; after its check the dialog takes it (Ev_Click確定ボタン).</summary>
    Private Sub s_Click確定(ByVal sender As Object, ByVal e As EventArgs)
        If m編集中 Is Nothing Then Return
        For Each item As cItemData In m画面項目
            cItemData.ReadVal(item, m編集中)
        Next
        If Not m編集中.IsDataOK() Then
            s_Data2Screen(Nothing)
            Return
        End If
        Dim a As New Click各ボタンEventArgs With {.IsDataOK = True, .共通のデータ_インスタンス = m編集中, .Indexデータ_リスト = m編集中Index}
        RaiseEvent Ev_Click確定ボタン(sender, a)
        If a.IsCancel Then Return
        s_画面クリア()
    End Sub

    Private Sub s_Click削除(ByVal sender As Object, ByVal e As EventArgs)
        Dim a As New Click各ボタンEventArgs With {.共通のデータ_インスタンス = m編集中, .Indexデータ_リスト = m編集中Index}
        RaiseEvent Ev_Click削除ボタン(sender, a)
        If a.IsCancel Then Return
        If m一覧 IsNot Nothing AndAlso 0 <= a.Indexデータ_リスト AndAlso a.Indexデータ_リスト < m一覧.List.Count Then
            m一覧.List.RemoveAt(a.Indexデータ_リスト)
            m一覧.ListIndexWithNoEvent = -1
            m一覧.Refresh()
        End If
        s_画面クリア()
    End Sub

    Private Sub s_Clickクリア(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent Ev_Clickクリアボタン(sender, New Click各ボタンEventArgs With {.共通のデータ_インスタンス = m編集中, .Indexデータ_リスト = m編集中Index})
        If m一覧 IsNot Nothing Then m一覧.ListIndexWithNoEvent = -1
        s_画面クリア()
    End Sub
#End Region
End Class
