' Builds and prints a list of residents (利用者). s_一覧印刷 shows the filter dialog.
' Cls利用者一覧データ.f_Make利用者データ_リスト then filters the cached residents by active status, birth month,
' reduction stage, room occupancy in the target month, floor, staff and care level, and sorts
' them. The report pulls its header, rows and footer through event handlers that index into that
' list by row number. Filter and sort settings live in a shared object on the dialog class, so
' they carry over between runs. cNew印刷ダイアログ_利用者一覧 wraps the dialog form and copies the sort order,
' print date and copy count into shared fields when its OK button is pressed.
Imports FCLib
Imports FCLib.en

Public Class cNew印刷_利用者一覧
    Inherits cデータ_基本

    ''' <summary>
    ''' Created fresh on each print run; its paper control raises the events handled below.
    ''' </summary>
    Private report利用者一覧 As rep印刷_利用者一覧
    ''' <summary>
    ''' Filled once per run before printing; the row, footer and post-process handlers all read it
    ''' by row index.
    ''' </summary>
    Private list利用者一覧データ As List(Of Cls利用者一覧データ)
    ''' <summary>
    ''' Created once on first use by sInit利用者スケジュール情報 and kept for later runs.
    ''' </summary>
    Private m利用者スケジュール情報 As cデータ_利用者_スケジュール情報       'サービス退所日が必要だから
    Public Shared 利用者一覧印刷_ソート順 As en印刷順 = en印刷順.氏名順
    Public Shared 印刷日付 As Date = Nothing
    '------------------------------
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    ''' <summary>
    ''' The shared filter object is created only on the first call, with the target month set to the
    ''' start of the current month. For any login other than "admin" (case-insensitive), the staff
    ''' filter defaults to that login. The print date is reset to today on every call, while the
    ''' other settings keep what the user chose last time.
    ''' </summary>
    Public Sub s_一覧印刷()
        Dim frm As New dNew利用者一覧印刷
        If dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順 Is Nothing Then
            dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順 = New dNew利用者一覧印刷.Cls一覧_絞り込み条件やソート順
            With dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順
                .date対象年月_初日 = fc.d日付関係.月初(fc.d日付関係.当日(True))
                If LCase("admin") <> LCase(PropRes.LoginUserId) Then .担当者コード = PropRes.LoginUserId
            End With
        End If
        dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付 = fc.d日付関係.当日(False)
        If frm.ShowDialog(Run.クライアントForm) = Windows.Forms.DialogResult.OK Then
            Using wc As New cWaitカーソル(Run.クライアントForm, True)
                ' The schedule data must exist before the list is built, because the list uses it
                ' to find each resident's room in the target month.
                sInit利用者スケジュール情報()       'サービス退所日が必要だから
                list利用者一覧データ = Cls利用者一覧データ.f_Make利用者データ_リスト(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順, m利用者スケジュール情報)
                report利用者一覧 = New rep印刷_利用者一覧
                With report利用者一覧
                    ' These handlers must be attached before _My印刷_実行, because printing calls back
                    ' into them for every header, row and footer.
                    AddHandler .My印刷用紙1._My印刷_ヘッダ_データ取得, AddressOf ev印刷_利用者一覧_ヘッダ処理
                    AddHandler .My印刷用紙1._My印刷_明細行_データ取得, AddressOf ev印刷_利用者一覧_明細行処理
                    AddHandler .My印刷用紙1._My印刷_明細行_後処理, AddressOf ev印刷_利用者一覧_明細行_後処理
                    AddHandler .My印刷用紙1._My印刷_フッタ_データ取得, AddressOf ev印刷_利用者一覧_フッタ処理
                    ' The copy count comes from the shared filter object's int部数.
                    .My印刷用紙1._My印刷_実行(m印刷処理.PrintDataListOfList, dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.int部数, False)
                    .Close()
                End With
            End Using
        End If
        frm.Dispose()
    End Sub
    Private Sub ev印刷_利用者一覧_ヘッダ処理(ByVal sender As Object, ByVal ep As System.EventArgs)
        Dim e As My印刷用紙.印刷EventArgs = ep
        With e
            ' Turns the sort order enum name into the title by replacing "_" with "・". Also
            ' produces the page number and the print date in Japanese era form.
            .list印刷データ_値 = New List(Of String)({"　利 用 者 一 覧 (" & Replace(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.enソート_印刷順.ToString, "_", "・") & ")", "- " & e.intページ番号 & " -", "印刷日　" & fc.d日付関係.__和暦YMD_MyDate内部用(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付, "")})
        End With
    End Sub

    ''' <summary>
    ''' Maps the food-cost limit to a stage. A limit of 300 or less gives 1, exactly 390 gives 2 and
    ''' exactly 650 gives 3. Any other value, or Nothing, gives 4 (no limit).
    ''' </summary>
    Private Shared Function f_get第n段階(i減額認定証 As cデータ_利用者_負担) As Integer

        If i減額認定証 IsNot Nothing Then
            If (i減額認定証.特定負担限度額_食費 <= 300) Then
                Return 1        '第1段階の限度額
            ElseIf (i減額認定証.特定負担限度額_食費 = 390) Then
                Return 2        '第2段階の限度額
            ElseIf (i減額認定証.特定負担限度額_食費 = 650) Then
                Return 3        '第3段階の限度額
            End If
        End If
        Return 4                '限度額なし
    End Function

    Private Sub ev印刷_利用者一覧_明細行処理(ByVal sender As Object, ByVal ep As System.EventArgs)
        Dim e As My印刷用紙.印刷EventArgs = ep
        ' The paper may ask for more rows than there are residents, and those extra rows are left
        ' without values.
        If list利用者一覧データ.Count <= e.int明細_行相対番号 Then Exit Sub

        Dim obj As Cls利用者一覧データ = list利用者一覧データ.Item(e.int明細_行相対番号)
        Dim yy As Integer
        Dim kanreki As Integer
        Dim nenreiMei As String
        ' Age is computed at the print date, or at today when the print date is null.
        kanreki = fc.d日付関係.年齢(obj.clCashRiyosyaデータ.birth, If(mAdo.isNullDate(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付), fc.d日付関係.当日(False), dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付))
        nenreiMei = ""
        ' Counts age the traditional way: print year minus birth year, plus one, ignoring month
        ' and day. For example, a year difference of 69 gives 70, which prints 古希(70歳). Only the
        ' listed values get a name; any other value leaves the name empty.
        yy = (1 + fc.d日付関係.西暦Y_Int(If(mAdo.isNullDate(dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付), fc.d日付関係.当日(False), dNew利用者一覧印刷._cl一覧_絞り込み条件やソート順.date印刷日付)) - fc.d日付関係.西暦Y_Int(obj.clCashRiyosyaデータ.birth))
        If yy = 66 Then
            nenreiMei = "緑寿(" & yy & "歳)"
        ElseIf yy = 70 Then
            nenreiMei = "古希(" & yy & "歳)"
        ElseIf yy = 77 Then
            nenreiMei = "喜寿(" & yy & "歳)"
        ElseIf yy = 80 Then
            nenreiMei = "傘寿(" & yy & "歳)"
        ElseIf yy = 81 Then
            nenreiMei = "半寿(" & yy & "歳)"
        ElseIf yy = 88 Then
            nenreiMei = "米寿(" & yy & "歳)"
        ElseIf yy = 90 Then
            nenreiMei = "卒寿(" & yy & "歳)"
        ElseIf yy = 99 Then
            nenreiMei = "白寿(" & yy & "歳)"
        ElseIf yy = 108 Then
            nenreiMei = "茶寿(" & yy & "歳)"
        ElseIf yy = 111 Then
            nenreiMei = "皇寿(" & yy & "歳)"
        End If

        Dim obj職員 As cデータ_ログイン = mCashManager.Get職員情報(obj.clCashRiyosyaデータ.TantosyaId)

        Const cstrその他 As String = "" ': 要介護度・その他
        Const cst第1段階 As String = "第一段階" ': １,1,要介護１
        Const cst第2段階 As String = "第二段階" ': ２,2,要介護２
        Const cst第3段階 As String = "第三段階" ': ３,3,要介護３
        Const cst第4段階 As String = "" ': ４,4,要介護４
        ' f_get第n段階 returns 1 to 4, so it picks one of the four stage labels; stage 4 prints
        ' empty.
        Dim str第n段階 As String = {cstrその他, cst第1段階, cst第2段階, cst第3段階, cst第4段階}(f_get第n段階(obj.cl負担額減額認定証))

        With e
            ' The order of values must match the cell order of the report's detail row. The first
            ' value is the 1-based row number. Names are cut to a half-width character width of
            ' 15, and the staff name to 11.
            .list印刷データ_値 = New List(Of String) _
                ({CStr(e.int明細_行相対番号 + 1), obj.cl被保険者証.HokensyaNo, obj.cl被保険者証.HihoNo _
                , fc.s文字関係.Mid_半角文字数指定(obj.clCashRiyosyaデータ.simei, 15, False) _
                , fc.s文字関係.Mid_半角文字数指定(obj.clCashRiyosyaデータ.simeiKana, 15, False) _
                , Mid(obj.clCashRiyosyaデータ.seibetu, 1, 1) _
                , IIf(obj.clCashRiyosyaデータ.Is中山間地域に居住, "山", "") _
                , obj.cl被保険者証.認知症 _
                , If(obj.clCashRiyosyaデータ.Is独居高齢者, "独", "") _
                , fc.d日付関係.和暦YMD(obj.clCashRiyosyaデータ.birth, False) _
                , CStr(kanreki), nenreiMei _
                , obj.cl被保険者証.Yokaigodo _
                , fc.d日付関係.__和暦YMD_MyDate内部用(obj.cl被保険者証.syuryoBi(False), "") & " " & CStr(IIf(0 <= obj.int期限切れ月数, obj.int期限切れ月数, "")) _
                , fc.s文字関係.Mid_半角文字数指定(obj職員.氏名, 11, False) _
                , str第n段階})
        End With
    End Sub
    Private Sub ev印刷_利用者一覧_明細行_後処理(ByVal sender As Object, ByVal ep As System.EventArgs)
        Dim e As My印刷用紙.印刷EventArgs = ep
        ' Scans backwards so that only the last cell tagged "d99" (case-insensitive) moves to the
        ' top of the next row.
        If 0 < e.list印刷Cell.Count Then
            For intIX As Integer = e.list印刷Cell.Count - 1 To 0 Step -1
                If "d99" = LCase(e.list印刷Cell(intIX).Tag) Then
                    e.list印刷Cell(intIX).top = e.int明細行の次行_Top座標
                    Exit For
                End If
            Next
        End If
    End Sub
    Private Sub ev印刷_利用者一覧_フッタ処理(ByVal sender As Object, ByVal ep As System.EventArgs)
        Dim e As My印刷用紙.印刷EventArgs = ep
        With e
            ' Prints the resident count only once the requested row number has run past the list;
            ' before that, the footer is empty.
            .list印刷データ_値 = New List(Of String)({IIf(list利用者一覧データ.Count <= e.int明細_行相対番号, CStr(list利用者一覧データ.Count) & " 名", "")})
        End With
    End Sub

    Private Sub sInit利用者スケジュール情報()
        If m利用者スケジュール情報 Is Nothing Then
            ' Created only when missing, so later print runs reuse the same schedule data.
            m利用者スケジュール情報 = New cデータ_利用者_スケジュール情報(#4/1/2018#, DateJp.CDate("2020/12/31"), 0, False)
        End If
    End Sub

    '*********************************************************************************************
    '＊
    '＊	クラス	
    '＊
    '*********************************************************************************************
    Private Class Cls利用者一覧データ
        '·-------------------------------------------------------------------------------------------------
        Public clCashRiyosyaデータ As cCashRiyosya
        Public cl被保険者証 As cCashHokensyo
        ''' <summary>
        ''' Months from the print date to the insurance card's end date, set only when that value is
        ''' 0 to 2, otherwise -1. The row prints it only when it is 0 or more.
        ''' </summary>
        Public int期限切れ月数 As Integer
        Public cl負担額減額認定証 As cデータ_利用者_負担   '同じ月に限度額変更は無いと思われる
        '·-------------------------------------------------------------------------------------------------

        '*********************************************************************************************
        Private Shared enソート順 As dNew利用者一覧印刷.enum印刷順序

        Public Shared Function f_Make利用者データ_リスト(iCls一覧_絞り込み条件 As dNew利用者一覧印刷.Cls一覧_絞り込み条件やソート順, iCls部屋情報 As cデータ_利用者_スケジュール情報) As List(Of Cls利用者一覧データ)
            Dim listデータ As New List(Of Cls利用者一覧データ)
            Dim lis負担額 As New List(Of cデータ_利用者_負担)

            ' Loads burden records whose first 制度 character is '4' and whose validity period
            ' overlaps the target month: either the month's first or last day falls inside the
            ' period, or the period starts within the month.
            For Each ado As cAdo In New SelectAll("T_利用者情報_負担額" _
                    , $"SubString([制度], 1, 1) = '4' And (('{fc.d日付関係.西暦YMD(iCls一覧_絞り込み条件.date対象年月_初日)}' Between [有効期間_開始] And [有効期間_終了]) Or ('{fc.d日付関係.西暦YMD(fc.d日付関係.月末(iCls一覧_絞り込み条件.date対象年月_初日))}' Between [有効期間_開始] And [有効期間_終了]) Or ([有効期間_開始] Between '{fc.d日付関係.西暦YMD(iCls一覧_絞り込み条件.date対象年月_初日)}' And '{fc.d日付関係.西暦YMD(fc.d日付関係.月末(iCls一覧_絞り込み条件.date対象年月_初日))}'))", "", fc.AdoObj_Seq)
                Dim item負担額 As New cデータ_利用者_負担
                item負担額.LoadData_Ado(ado)
                lis負担額.Add(item負担額)
            Next
            For Each riyosya1 As cCashRiyosya In mCashManager.mRiyosya
                If riyosya1 Is Nothing Then Continue For
                ' Inactive residents are kept only when is無効も含む is set.
                If riyosya1.IsYuko Then
                ElseIf iCls一覧_絞り込み条件.is無効も含む Then
                Else
                    Continue For
                End If
                If iCls一覧_絞り込み条件.is誕生月の利用者のみ Then
                    Dim m見出しの月, m誕生月 As Integer
                    m見出しの月 = fc.d日付関係.西暦M_Int(iCls一覧_絞り込み条件.date対象年月_初日)
                    m誕生月 = fc.d日付関係.西暦M_Int(riyosya1.birth)
                    If m見出しの月 <> m誕生月 Then Continue For
                End If

                Dim obj負担額 As cデータ_利用者_負担 = Nothing
                ' Takes the first loaded burden record for this resident. If there is none, the
                ' value stays Nothing and the resident counts as stage 4.
                For Each 負担額 As cデータ_利用者_負担 In lis負担額
                    If riyosya1.PK_Key = 負担額.FK_利用者 Then
                        obj負担額 = 負担額
                        Exit For
                    End If
                Next
                ' A filter value of 0 turns this filter off. A value of 1 to 3 needs an exact
                ' stage match. A value of 4 keeps only residents at stages 1 to 3.
                If 0 < iCls一覧_絞り込み条件.int認定証_第n段階 Then
                    Dim int第n段階 As Integer = f_get第n段階(obj負担額)
                    If 4 > iCls一覧_絞り込み条件.int認定証_第n段階 Then
                        If int第n段階 <> iCls一覧_絞り込み条件.int認定証_第n段階 Then Continue For
                    ElseIf 4 = iCls一覧_絞り込み条件.int認定証_第n段階 Then
                        If 4 = int第n段階 Then Continue For
                    End If
                End If

                Dim obj部屋情報 As cデータ_予約情報 = Nothing
                ' Checks each day from the 1st to the month's last day and stops at the first day
                ' with a room record. That day's room decides the floor check below.
                For intIX As Integer = 1 To fc.d日付関係.日付D_Int(fc.d日付関係.月末(iCls一覧_絞り込み条件.date対象年月_初日)) '月末まで
                    obj部屋情報 = iCls部屋情報.Find利用者_部屋情報データ(riyosya1.PK_Key, fc.d日付関係.西暦YMD_Date日指定(iCls一覧_絞り込み条件.date対象年月_初日, intIX))
                    If obj部屋情報 IsNot Nothing Then Exit For  '「1/1入所」から「1/5再入所」に変わった場合、利用者一覧に出さない
                Next
                If obj部屋情報 Is Nothing Then      '入所していない人
                    ' When is対象月入所中 is set, residents with no room on any day of the month are
                    ' dropped.
                    If iCls一覧_絞り込み条件.is対象月入所中 Then Continue For
                End If
                If obj部屋情報 IsNot Nothing Then   '入所中の人
                    If "" <> iCls一覧_絞り込み条件.strフロア情報 Then
                        Dim obj部屋情報2 As cデータ_NewType_登録_部屋情報 = mCashManager.Get部屋情報(obj部屋情報.FK_部屋コード)
                        ' The floor filter holds the building name and the floor, separated by a
                        ' tab. ReDim Preserve makes sure there are two elements, even when no tab
                        ' is present.
                        Dim str1() As String = Split(iCls一覧_絞り込み条件.strフロア情報, vbTab)
                        ReDim Preserve str1(1)
                        If obj部屋情報2.棟名 <> str1(0) OrElse obj部屋情報2.フロア情報 <> str1(1) Then Continue For
                    End If
                End If

                If "" <> iCls一覧_絞り込み条件.担当者コード Then
                    If riyosya1.TantosyaId <> iCls一覧_絞り込み条件.担当者コード Then Continue For
                End If

                Dim obj被保険者証 As cCashHokensyo = riyosya1.GetHokensyoInf(iCls一覧_絞り込み条件.date対象年月_初日, False, "")
                ' If the card for the target month has no insured number, the code falls back to
                ' the card for a fixed later date.
                If "" = obj被保険者証.HihoNo Then obj被保険者証 = riyosya1.GetHokensyoInf(#12/31/2099#, False, "")

                If "" <> iCls一覧_絞り込み条件.要介護度 Then
                    If obj被保険者証.Yokaigodo <> iCls一覧_絞り込み条件.要介護度 Then Continue For
                End If
                Dim obj As New Cls利用者一覧データ
                obj.clCashRiyosyaデータ = riyosya1
                obj.cl被保険者証 = obj被保険者証
                obj.int期限切れ月数 = -1
                If Not mAdo.isNullDate(obj被保険者証.syuryoBi(False)) Then
                    ' DateDiff by month counts calendar month boundaries. A print date in one
                    ' month and an end date two months later gives 2, which is stored. Three or
                    ' more months ahead, or any negative value, leaves -1.
                    If 0 <= DateDiff(DateInterval.Month, iCls一覧_絞り込み条件.date印刷日付, obj被保険者証.syuryoBi(False)) AndAlso DateDiff(DateInterval.Month, iCls一覧_絞り込み条件.date印刷日付, obj被保険者証.syuryoBi(False)) < 3 Then
                        obj.int期限切れ月数 = CInt(DateDiff(DateInterval.Month, iCls一覧_絞り込み条件.date印刷日付, obj被保険者証.syuryoBi(False)))
                    End If
                End If
                obj.cl負担額減額認定証 = obj負担額
                listデータ.Add(obj)
            Next
            enソート順 = iCls一覧_絞り込み条件.enソート_印刷順
            ' Sorts with the comparer below, which reads the shared enソート順 set just above.
            listデータ.Sort(New Cls利用者一覧_ソート)
            Return listデータ
        End Function

        Public Shadows Function ToString() As String
            Return clCashRiyosyaデータ.ToString
        End Function

        '·-------------------------------------------------------------------------------------------------
        Private Class Cls利用者一覧_ソート
            Implements IComparer(Of Cls利用者一覧データ)

            ''' <summary>
            ''' Nothing sorts before any item. The default key is the name kana converted to narrow
            ''' width, followed by the resident key, so equal names still sort in a fixed order. The
            ''' insurer order appends the resident key too. The staff and care-level key has no such
            ''' tie-breaker, so those rows can compare equal.
            ''' </summary>
            Public Function Compare(x As Cls利用者一覧データ, y As Cls利用者一覧データ) As Integer Implements System.Collections.Generic.IComparer(Of Cls利用者一覧データ).Compare
                If x Is Nothing AndAlso y Is Nothing Then
                    Return 0
                ElseIf x IsNot Nothing AndAlso y Is Nothing Then
                    Return 1
                ElseIf x Is Nothing AndAlso y IsNot Nothing Then
                    Return -1
                End If
                Dim strX As String = StrConv(x.clCashRiyosyaデータ.simeiKana, vbNarrow) & x.clCashRiyosyaデータ.PK_Key
                Dim strY As String = StrConv(y.clCashRiyosyaデータ.simeiKana, vbNarrow) & y.clCashRiyosyaデータ.PK_Key
                If enソート順 = dNew利用者一覧印刷.enum印刷順序.保険者番号_被保険者番号順 Then
                    strX = x.cl被保険者証.HokensyaNo & x.cl被保険者証.HihoNo & x.clCashRiyosyaデータ.PK_Key
                    strY = y.cl被保険者証.HokensyaNo & y.cl被保険者証.HihoNo & y.clCashRiyosyaデータ.PK_Key
                ElseIf enソート順 = dNew利用者一覧印刷.enum印刷順序.担当者_要介護度順 Then
                    strX = x.clCashRiyosyaデータ.TantosyaId & "_" & x.cl被保険者証.Yokaigodo
                    strY = y.clCashRiyosyaデータ.TantosyaId & "_" & y.cl被保険者証.Yokaigodo
                End If

                ' StrComp uses the project's Option Compare setting.
                If StrComp(strX, strY) < 0 Then
                    Return -1
                ElseIf StrComp(strX, strY) > 0 Then
                    Return 1
                Else
                    Return 0
                End If
            End Function
        End Class
    End Class

    Public Enum en印刷順
        氏名順
        保険者_被保険者番号順
        担当者_要介護度順
    End Enum

End Class

Public Class cNew印刷ダイアログ_利用者一覧
    Inherits c画面_基本_XXリストなし

    Public WithEvents クライアントForm As dNew利用者一覧印刷
    Public mData As cNew印刷_利用者一覧

    Dim mIs初期化中 As Boolean
    ''' <summary>
    ''' Creates the form before attaching handlers and initializing controls, because both steps
    ''' touch the form's controls.
    ''' </summary>
    Public Sub New()
        mIs初期化中 = True
        クライアントForm = New dNew利用者一覧印刷

        Me.AddHandler_Sub()
        mData = New cNew印刷_利用者一覧
        Me.クライアントForm_Myプログラム開始()
    End Sub
    Public Overrides Function Getデータ_基本() As cデータ_基本
        Return mData
    End Function
    Public Overrides Function Getフォーム_クライアント() As Form
        Return クライアントForm
    End Function
    ''' <summary>
    ''' Always accepts and marks the dialog result as OK.
    ''' </summary>
    Public Overrides Function IsDataOK(ByVal isNew As Boolean) As Boolean
        With mData

        End With
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = 吹き出し_戻り値.OK_0
        Return True
    End Function

    Public Overrides Sub クライアントForm_Nothing()
        クライアントForm = Nothing
    End Sub
    Public Overrides Sub カテゴリ別共通リスト_Click(ByVal PK_Key As String)
        MyBase.カテゴリ別共通リスト_Click(PK_Key)
    End Sub
    Public Overrides Sub クライアントForm_Myプログラム開始()
        With クライアントForm
            InitContorols()
        End With
    End Sub

#Region " ==共通 クライアントForm ボタンClick処理 関連"
    Private Sub AddHandler_Sub()
        AddHandler クライアントForm.Cancel_Button.Click, AddressOf クライアントForm_キャンセルボタンClick
        AddHandler クライアントForm.OK_Button.Click, AddressOf クライアントForm_プレビューボタンClick
    End Sub
    ''' <summary>
    ''' Stores the chosen sort order, print date and copy count (list index + 1) in shared fields.
    ''' It then closes the form by calling the cancel handler.
    ''' </summary>
    Private Sub クライアントForm_プレビューボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        With クライアントForm
            If .RadioButton1.Checked Then
                cNew印刷_利用者一覧.利用者一覧印刷_ソート順 = cNew印刷_利用者一覧.en印刷順.氏名順
            ElseIf .RadioButton2.Checked Then
                cNew印刷_利用者一覧.利用者一覧印刷_ソート順 = cNew印刷_利用者一覧.en印刷順.保険者_被保険者番号順
            ElseIf .RadioButton5.Checked Then
                cNew印刷_利用者一覧.利用者一覧印刷_ソート順 = cNew印刷_利用者一覧.en印刷順.担当者_要介護度順
            End If
            cNew印刷_利用者一覧.印刷日付 = .MyDate1._My日付
            PropRes.DlgPrintBusu = .ComboBox1.SelectedIndex + 1
        End With
        Run.利用者一覧リスト付き_ダイアログ_戻り値 = 吹き出し_戻り値.OK_0
        クライアントForm_キャンセルボタンClick(Nothing, Nothing)       'クライアントFormを閉じるため
    End Sub
    Private Sub クライアントForm_キャンセルボタンClick(ByVal sender As Object, ByVal e As System.EventArgs)
        クライアントForm.Close()
    End Sub
#End Region
    ''' <summary>
    ''' Defaults to the first copy count entry and today's date.
    ''' </summary>
    Public Sub InitContorols()
        With クライアントForm
            mIs初期化中 = False
            Me.クライアントForm.ComboBox1.SelectedIndex = 0

            Dim obj日付 As Date = fc.d日付関係.当日(False)
            Me.クライアントForm.MyDate1._My日付 = obj日付
        End With
    End Sub
End Class
