' Produces the monthly resident summary for the facility list, either as print-preview pages or as
' a CSV file. exec在所者集計表印刷 shows the options dialog and passes the list and base month to
' c印刷_在所者集計表印刷. Both the print path and the CSV path build one 在所者集計データ per list row. They then
' drop residents who have no facility schedule actuals in the month, and after that drop those
' whose admission, discharge or certification dates do not fit the month-end. The print path
' appends pages to m印刷処理.PrintDataListOfList, which the caller then previews, and c集計 tallies
' residents per insurer number and sex for the summary pages.
Imports FCLib
Imports System.Data.SqlClient
Partial Public Class cV4_施設実績管理_一覧
    Inherits c一覧表示_基本クラス

    '印刷向け定数/変数/クラス

    Private Sub exec在所者集計表印刷()
        ' Clears any pages left from an earlier run, so the preview shows only pages built now.
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
        mold_selected利用者Key = mFirstCare_共通情報.Selected利用者Key
        ' The title word comes from fc_.Get在所Or入居(), so one routine serves both wordings; the same
        ' string is the title passed to the preview.
        m印刷タイプ = fc_.Get在所Or入居() & "者集計表"
        Dim xDialog As New c印刷ダイアログ_在所者集計表印刷
        xDialog.クライアントForm.ShowDialog()
        If xDialog.IsOK Then
            Dim xCsv As c印刷_在所者集計表印刷
            ' The shared IsCSV flag is read after the dialog closes and chooses CSV output; that
            ' path writes a file and exits without opening the preview.
            If c印刷_在所者集計表印刷.IsCSV Then
                xCsv = New c印刷_在所者集計表印刷(m一覧表示_データリスト, mOld_Option基準年月)
                xCsv.Exec_在所者集計表CSV出力()
                Exit Sub
            End If
            ' Cleared again right before page building, so the page list holds only this run's
            ' pages.
            m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))
            Dim xPreview As c印刷プレビュー
            Dim x方向 As FCLib.en.印刷_方向 = FCLib.en.印刷_方向.横
            Dim xForm As d印刷中
            Dim xPrint As c印刷_在所者集計表印刷
            ' The wait cursor and progress form last only while pages are built; Exec_在所者集計表印刷
            ' updates the form's label and bar and polls its cancel flag between residents.
            Using xWait As New cWaitカーソル(クライアントForm, True)
                xForm = New d印刷中
                xForm.InitContols("印刷中です...", "印刷準備をしています...")
                xForm.Show()
                xPrint = New c印刷_在所者集計表印刷(m一覧表示_データリスト, mOld_Option基準年月)
                xPrint.Exec_在所者集計表印刷(xForm, xForm.lblMsg, xForm.pbar進行状況)
                xForm.Close()
            End Using
            xPreview = New c印刷プレビュー(x方向, m印刷タイプ)
            ' Previews every page built, from index 0 to the last.
            xPreview.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
        End If
    End Sub

    ''' <summary>
    ''' Holder of per-resident monthly amounts; it has fields only, and nothing in this class
    ''' computes them.
    ''' </summary>
    Private Class c一覧_補助情報
        '前の月の実績が存在するか
        Public Is前月分の実績データあり As Boolean

        '当月提供票（月間)の単位数の合計
        Public 利用単位数 As Integer

        '当月介護給付（予定及び実績）の単位数の合計
        Public 給付単位数 As Integer

        '利用単位数と給付単位数の単位数の差分
        Public 自費単位数 As Integer

        '介護給付（予定及び実績）の保険分負担額の合計
        Public 保険分負担額 As Integer
        '介護給付（予定及び実績）の公費分負担額の合計
        Public 公費分負担額 As Integer

        '（保険分負担額＋公費分負担額）×端数処理後の利用サービス負担額（予定）
        Public 利用者負担額 As Integer
    End Class

    ''' <summary>
    ''' One insurer-level tally row holding a code, a name and a head count; Add and merge集計 keep
    ''' lists of it unique by code.
    ''' </summary>
    Private Class c集計
        Implements IComparable
        Public _コード As String
        Public _名称 As String
        Public _件数 As Integer
        ''' <summary>
        ''' Searches the list by code: a match has its count raised by one and keeps its first name;
        ''' otherwise a new entry starts at 1. For example, three residents of the same insurer give
        ''' one entry with count 3.
        ''' </summary>
        Public Shared Sub Add(i集計リスト As List(Of c集計), iコード As String _
                              , i名称 As String)
            Dim xResult As c集計 = Nothing
            For Each xCheck In i集計リスト
                If xCheck._コード = iコード Then
                    With xCheck
                        ._件数 += 1
                    End With
                    Return
                End If
            Next
            xResult = New c集計
            With xResult
                ._コード = iコード
                ._名称 = i名称
                ._件数 = 1
            End With
            i集計リスト.Add(xResult)
        End Sub
        Public Sub New()

        End Sub
        Public Sub New(_コード As String, _名称 As String, _件数 As Integer)
            Me._コード = _コード
            Me._名称 = _名称
            Me._件数 = _件数
        End Sub
        ''' <summary>
        ''' Returns the count of the first entry whose code matches; if none matches, the function
        ''' ends without Return, so VB yields the Integer default of 0.
        ''' </summary>
        Public Shared Function Get件数(i集計リスト As List(Of c集計), iコード As String) As Integer
            For Each x In i集計リスト
                If x._コード = iコード Then
                    Return x._件数
                End If
            Next
        End Function
        ''' <summary>
        ''' Sum of all counts, 0 for an empty list.
        ''' </summary>
        Public Shared Function Get合計(i集計リスト As List(Of c集計)) As Integer
            Dim xResult As Integer = 0
            For Each c In i集計リスト
                xResult += c._件数
            Next
            Return xResult
        End Function
        ''' <summary>
        ''' Returns a new list, so neither input is changed. List1 is copied entry by entry, and
        ''' each list2 entry is then added to the copy with the same code or appended to it. For
        ''' example, {A:2, B:1} and {B:3, C:1} give {A:2, B:4, C:1}, sorted by code; on a shared
        ''' code the name from list1 is kept.
        ''' </summary>
        Public Shared Function merge集計(i集計リスト1 As List(Of c集計), i集計リスト2 As List(Of c集計)) As List(Of c集計)
            Dim xResult As New List(Of c集計)
            For Each xRow In i集計リスト1
                xResult.Add(New c集計(xRow._コード, xRow._名称, xRow._件数))
            Next
            ' True here means no copy with this code has been found yet; a match sets it False so
            ' the entry is not appended a second time.
            Dim xFound As Boolean
            For Each xRow In i集計リスト2
                xFound = True
                For Each xrslt In xResult
                    If xrslt._コード = xRow._コード Then
                        xFound = False
                        xrslt._件数 += xRow._件数
                        Continue For
                    End If
                Next
                If xFound Then xResult.Add(New c集計(xRow._コード, xRow._名称, xRow._件数))
            Next
            ' Sort uses CompareTo below, so rows come out in code order.
            xResult.Sort()
            Return xResult
        End Function

        ''' <summary>
        ''' Any instance compares greater than Nothing, and comparing with another type throws
        ''' ArgumentException; codes are compared with String.CompareTo.
        ''' </summary>
        Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
            If obj Is Nothing Then
                Return 1
            Else
                If Me.GetType IsNot obj.GetType() Then
                    Throw New ArgumentException("別の型とは比較できません。", "obj")
                End If
                Return Me._コード.CompareTo(CType(obj, c集計)._コード)
            End If
        End Function
    End Class

    '在所者集計表
    Private Class 在所者集計データ : Implements IComparable
        Public FK_利用者 As String
        Public Is有効 As Boolean
        Public 氏名 As String
        Public 氏名カナ As String
        Public 性別 As String
        Public 入所日 As Date
        Public 退所日 As Date
        Public 生年月日 As Date
        Public 保険者番号 As String
        Public 被保険者番号 As String
        Public 申請区分 As String
        Public 認定の有効期間_開始 As Date
        Public 認定の有効期間_終了 As Date
        Public 要介護度 As String
        Public 保険者名 As String
        Public 入所前の状況 As String

        ''' <summary>
        ''' Set per record, but as CompareTo shows, every value currently sorts by 氏名カナ.
        ''' </summary>
        Public SortKey As mySort

        Public Enum mySort
            氏名カナ
            生年月日
            被保険者番号
        End Enum

        ''' <summary>
        ''' Same Nothing and type rules as c集計.CompareTo; the Select has only Case Else, so ordering
        ''' is by 氏名カナ whatever SortKey holds.
        ''' </summary>
        Public Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
            If obj Is Nothing Then
                Return 1
            Else
                If Me.GetType IsNot obj.GetType Then
                    Throw New ArgumentException("別の型とは比較できません。", "obj")
                End If
                Select Case Me.SortKey
                    Case Else
                        Return Me.氏名カナ.CompareTo(CType(obj, 在所者集計データ).氏名カナ)
                End Select
            End If
        End Function
    End Class

    Partial Public Class c印刷_在所者集計表印刷 : Inherits cデータ_基本

        ''' <summary>
        ''' Shared, so the value is common to every instance of this class.
        ''' </summary>
        Public Shared 印刷日付 As Date

        Dim m一覧表示_データリスト As List(Of c一覧表示_データクラス)
        Private mIsPrintCancel As Boolean
        Private mMaxGyo As Integer = 30 '１ページあたり30行
        ''' <summary>
        ''' Rows per half of a tally page; with two halves a page takes 60 rows (see
        ''' DoPrint_在所者集計表).
        ''' </summary>
        Dim mMaxGyo2 As Integer = 30 '１ページあたり30行
        Dim str事業所名 As String = ""
        Dim hgtGyou As Integer = 50


        Dim widItem1 As Integer = 250
        Dim widItem2 As Integer = 250
        Dim widItem2_s1 As Integer = 175
        Dim widItem2_s5 As Integer = 225
        Dim widItem3 As Integer = 250

        Dim widtop As Integer = 270
        Dim No1Top As Integer = 125
        Dim No2Top As Integer = 300
        Dim No3Top As Integer = 675
        Dim No4Top As Integer = 1000
        Dim No5Top As Integer = 1325


        Dim widNo2 As Integer = 80
        Dim wid保険者番号2 As Integer = 200
        Dim wid保険者名2 As Integer = 490
        Dim wid男性2 As Integer = 180
        Dim wid女性2 As Integer = 180
        Dim wid合計2 As Integer = 180
        ''' <summary>
        ''' Six summary column widths plus 153: 80+200+490+180+180+180+153 = 1463.
        ''' </summary>
        Dim widLeftStart2 As Integer = widNo2 + wid保険者番号2 + wid保険者名2 + wid男性2 + wid女性2 + wid合計2 + 153
        Dim hgtHeader2 As Integer = 65
        Dim HeaderTop2 As Integer = 140

        Dim topStartHeader As Integer = 150

        Dim widNo As Integer = 80
        Dim wid有効無効 As Integer = 105
        Dim wid利用者名 As Integer = 320
        Dim wid性別 As Integer = 105
        Dim wid年齢 As Integer = 105
        Dim wid入所日 As Integer = 320
        Dim wid在所日数 As Integer = 105
        Dim wid要介護度 As Integer = 170
        Dim wid申請区分 As Integer = 290
        Dim wid保険者番号 As Integer = 200
        Dim wid保険者名 As Integer = 480
        Dim wid入所前の状況 As Integer = 493
        Dim hgtHeader As Integer = 85
        Dim hgtDetail As Integer = 50

        ''' <summary>
        ''' Shared flags, so a value set anywhere is seen by exec在所者集計表印刷 without needing an
        ''' instance.
        ''' </summary>
        Public Shared IsCSV As Boolean = False
        Public Shared IsPrint As Boolean = False

        Public Overrides Function GetDataClassType() As Type
            Return Me.GetType
        End Function
        ''' <summary>
        ''' Keeps the list and the base month; getumatu is derived from the month at the start of
        ''' each run.
        ''' </summary>
        Public Sub New(m一覧表示_データリスト As List(Of c一覧表示_データクラス), mOld_Option基準年月 As Date)
            With Me
                .mOld_Option基準年月 = mOld_Option基準年月
                .m一覧表示_データリスト = m一覧表示_データリスト
            End With
        End Sub
        Public Sub New()

        End Sub
        ''' <summary>
        ''' The order matters: records are built, filtered by schedule actuals, then checked one by
        ''' one for date errors, and only the survivors are printed. Cancelling on the progress form
        ''' returns before any page is added.
        ''' </summary>
        Public Sub Exec_在所者集計表印刷(formx As d印刷中, lblMsg As Label, pBar As ProgressBar)

            With Me
                Dim List_CydaTec_PrintData As List(Of 在所者集計データ) = New List(Of 在所者集計データ)
                Dim xMax As Integer
                Dim n As Integer = 0

                ' Month-end of the base month; the insurance lookup, the schedule query and every
                ' date test use this day.
                getumatu = fc.d日付関係.月末(.mOld_Option基準年月)

                For Each xRow In .m一覧表示_データリスト
                    Set在所者集計データ(List_CydaTec_PrintData, xRow)
                Next

                ' Runs before the progress maximum is set, so the bar counts only residents with
                ' actuals.
                Checkスケジュール実績(List_CydaTec_PrintData) 'スケジュールがない人をスキップする
                xMax = List_CydaTec_PrintData.Count
                If pBar IsNot Nothing Then
                    With pBar
                        .Value = 0
                        .Maximum = xMax
                    End With
                End If
                ' Walks from the last index down because Checkスケジュールその他エラー may remove item n;
                ' removing from the end leaves the indices still to visit unchanged.
                n = List_CydaTec_PrintData.Count - 1
                Do While n >= 0
                    If lblMsg IsNot Nothing Then
                        With lblMsg
                            ' Progress shows items done: with xMax 5 the first pass has n 4 and
                            ' shows 1/5, and the last has n 0 and shows 5/5.
                            .Text = "計算中です... (" & xMax - n & "/" & xMax & ")"
                            .Refresh()
                        End With
                        With pBar
                            .Value = xMax - n
                            .Refresh()
                        End With
                    End If
                    Checkスケジュールその他エラー(List_CydaTec_PrintData, n)
                    ' Lets the form process events, so the cancel button can be pressed between
                    ' residents.
                    fc._DoEvents()

                    If formx.Isキャンセル Then
                        Exit Sub
                    End If
                    n -= 1
                Loop

                ' Summary pages come first, then the per-resident list; with nobody left, no page
                ' is added.
                If List_CydaTec_PrintData.Count > 0 Then
                    '印刷
                    .DoPrint_在所者集計表(List_CydaTec_PrintData)
                    .DoPrint_在所者一覧表(List_CydaTec_PrintData)
                Else
                    Debug.Print("在所者集計表 印刷対象なし")
                End If
            End With
        End Sub


        ''' <summary>
        ''' Always appends one record before filling it, and returns True. Insurance data is taken
        ''' as of getumatu, so callers set getumatu first; the insurer name comes from the cache by
        ''' insurer number.
        ''' </summary>
        Private Function Set在所者集計データ(ByRef wList As List(Of 在所者集計データ) _
                                              , iRow As c一覧表示_データクラス) As Boolean
            Dim xRiyosya As cCashRiyosya = iRow.利用者キャッシュデータ
            Dim xHokenInf As cCashHokensyo = xRiyosya.GetHokensyoInf(Me.getumatu, False, "")
            Dim xList_Row As New 在所者集計データ
            wList.Add(xList_Row)

            With xList_Row
                .FK_利用者 = xRiyosya.PK_Key
                .Is有効 = xRiyosya.IsYuko
                .氏名 = xRiyosya.simei
                .氏名カナ = xRiyosya.simeiKana
                .性別 = xRiyosya.seibetu
                .入所日 = xRiyosya.SisetuNyusyoBi
                .退所日 = xRiyosya.SisetuTaisyoBi
                .生年月日 = xRiyosya.birth
                .保険者番号 = xHokenInf.HokensyaNo
                .被保険者番号 = xHokenInf.HihoNo
                .申請区分 = xHokenInf.SinseiKubun
                .認定の有効期間_開始 = xHokenInf.hyojiKaisiBi
                .認定の有効期間_終了 = xHokenInf.hyojiSyuryoBi
                .要介護度 = xHokenInf.Yokaigodo
                .入所前の状況 = xRiyosya.入所前の状況
                Dim xH As cデータ_保険者 = mCashManager.Get保険者情報(xHokenInf.HokensyaNo)
                .保険者名 = xH.保険者名

            End With

            Return True
        End Function


        ''' <summary>
        ''' Keeps only residents who have a facility schedule with at least one actual for the
        ''' getumatu month in T_予定管理_提供票_月間. xSqlString1 gathers every resident key, quoted and
        ''' comma separated, to narrow the query; xSqlString2 collects the keys that pass.
        ''' </summary>
        Private Sub Checkスケジュール実績(wList As List(Of 在所者集計データ))
            Dim xSqlString1 As New cSqlString
            With xSqlString1
                Dim xRow As 在所者集計データ
                For Each xRow In wList
                    .Add(xRow.FK_利用者, "'", ",", "")
                Next
            End With
            Dim xSqlString2 As New cSqlString
            With xSqlString2
                ' Filters on the year-month of getumatu plus the key condition built from
                ' xSqlString1.
                For Each xAdo As cAdo In New SelectAll("T_予定管理_提供票_月間", String.Format("対象年月 = '{0}' {1}", fc.d日付関係.西暦YM_Int(getumatu), xSqlString1.Text("FK_利用者", True, False)), "", Nothing)
                    Dim xData As New cV4_提供票_月間DB_データ
                    xData.LoadData_Ado(xAdo)
                    ' Non-facility schedules are ignored, and a facility schedule with zero
                    ' actuals does not qualify the resident.
                    If xData.Is施設系スケジュール Then
                        If 0 < xData.実績_実回数 Then
                            .Add(xData.FK_利用者, True, "'", ",", "")
                        Else
                            Debug.Print("実績回数=0 " & mCashManager.Get利用者情報(xData.FK_利用者).simei)
                        End If
                    End If
                Next
            End With


            ' Runs backwards so RemoveAt does not skip the next record; an empty string from Find
            ' means no qualifying schedule.
            For n As Integer = wList.Count - 1 To 0 Step -1
                If "" = xSqlString2.Find(wList(n).FK_利用者) Then
                    Debug.Print("入所スケジュールなしで除外 " & wList(n).氏名)
                    wList.RemoveAt(n)
                    Continue For
                End If
            Next

        End Sub

        ''' <summary>
        ''' Collects every reason that applies to record n, so one message lists them all, then
        ''' removes the record; callers must iterate downward because the list shrinks.
        ''' </summary>
        Private Sub Checkスケジュールその他エラー(wList As List(Of 在所者集計データ), n As Integer)
            Dim strMsg As String = ""
            With wList(n)
                If mAdo.IsNullDate(.入所日) Then
                    Debug.Print("入所日 NULLで除外 " & wList(n).氏名)

                    strMsg &= fc_.Get入所Or入居() & "日が未設定です。 "

                End If
                ' An admission after month-end means the resident has not yet entered the facility
                ' this month.
                If getumatu < .入所日 Then
                    Debug.Print("入所日が月末以降で除外 " & wList(n).氏名)
                    strMsg &= fc_.Get入所Or入居() & "日に翌月以降が指定されています。"
                End If
                ' Only a set discharge date is checked. One earlier than month-end excludes the
                ' resident, for example a discharge on the 20th, while a discharge on month-end
                ' itself does not.
                If Not mAdo.IsNullDate(.退所日) Then
                    If getumatu > .退所日 Then
                        Debug.Print("退所日が月末以前で除外 " & wList(n).氏名)
                        strMsg &= "月の途中で" & fc_.Get退所Or退居() & "しています。"
                    End If
                End If
                ' The certification period must include month-end, with both bounds inclusive.
                If (.認定の有効期間_開始 <= getumatu AndAlso getumatu <= .認定の有効期間_終了) Then
                Else
                    Debug.Print("被保険者証期間で除外 " & wList(n).氏名)
                    ' Only the certification reason starts on a new line when other reasons come
                    ' before it; the other reasons run on the same line.
                    If Not String.IsNullOrEmpty(strMsg) Then strMsg &= vbNewLine
                    strMsg &= "被保険者証の期間が不正です。"
                End If
            End With
            ' The dialog only informs the user; with OK as its sole button, the record is removed
            ' either way.
            If Not String.IsNullOrEmpty(strMsg) Then
                Dim xDialogResult = MessageBox.Show(wList(n).氏名 & " さんは、以下の理由により対象から除外されました。" & vbNewLine _
                                          & vbNewLine _
                                          & strMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                wList.RemoveAt(n)
            End If
        End Sub

        ''' <summary>
        ''' Builds the summary: a first page from print_在所者集計表, then insurer tally pages with male,
        ''' female and total counts. Each tally page has two halves of mMaxGyo2 rows; c is the row
        ''' within a half, and r is the half, 0 or 1.
        ''' </summary>
        Private Sub DoPrint_在所者集計表(List_CydaTec_PrintData As List(Of 在所者集計データ))
            ' Recomputed here so the method does not depend on a value left from an earlier run.
            getumatu = fc.d日付関係.月末(mOld_Option基準年月)
            Dim lst As New List(Of c印刷_Cell)
            Dim topStart As Integer = 2773
            Dim x As Integer
            Dim c As Integer
            Dim r As Integer

            c事業所情報 = Get_BRIVARIA_施設系_自社事業所情報(str事業所名)
            mFootTop = 1750

            ' The first page is numbered 1; mPage is reset to 0 later, so the tally pages count
            ' again from 1.
            mPage = 1
            lst = New List(Of c印刷_Cell)
            m印刷処理.PrintDataListOfList.Add(lst)
            print_在所者集計表(lst, topStart, List_CydaTec_PrintData)

            Dim 集計データ As c集計
            Dim 男性集計List As List(Of c集計)
            Dim 女性集計List As List(Of c集計)
            Dim 性別集計List As List(Of c集計)
            男性集計List = New List(Of c集計)
            女性集計List = New List(Of c集計)
            性別集計List = New List(Of c集計)
            Dim CheckData As 在所者集計データ
            Dim _CheckData As 在所者集計データ
            ' Tallies by insurer number per sex; a 性別 other than 男性 or 女性 is counted in neither
            ' list.
            For Each CheckData In List_CydaTec_PrintData
                With CheckData
                    _CheckData = CheckData
                    Select Case _CheckData.性別
                        Case "男性"
                            c集計.Add(男性集計List, _CheckData.保険者番号, _CheckData.保険者名)
                        Case "女性"
                            c集計.Add(女性集計List, _CheckData.保険者番号, _CheckData.保険者名)
                    End Select
                    _CheckData = Nothing
                End With
            Next
            性別集計List = c集計.merge集計(男性集計List, 女性集計List)
            ' 性別集計List, merged above, is the sorted union of insurer codes, so each insurer gets
            ' one row, with both counts taken from the two per-sex lists.
            c = 1
            x = 0
            r = 0
            mPage = 0
            For Each 集計データ In 性別集計List
                ' After 30 rows the counter restarts and the half flips: row 31 goes to half 1 of
                ' the same page, and row 61 goes back to half 0.
                If c > mMaxGyo2 Then
                    c = 1
                    If r = 0 Then
                        r = 1
                    Else
                        r = 0
                    End If
                End If
                ' A new page with its header starts only at the first row of half 0, that is,
                ' every 60 rows.
                If c = 1 And r = 0 Then
                    mPage += 1
                    lst = New List(Of c印刷_Cell)
                    m印刷処理.PrintDataListOfList.Add(lst)
                    x = 0
                    Me.printHeader_在所者集計表2(lst, topStart, x, r)
                End If
                printDetail_在所者集計表2(lst, topStart, 集計データ, 男性集計List, 女性集計List _
                                            , x, r, c)
                c += 1
            Next

            ' The totals row takes the next slot by the same rule. With exactly 60 insurers, c is
            ' 31 and r is 1 here, so the totals go alone on a new page; with no insurers, a page
            ' with a header and totals is still added.
            If c > mMaxGyo2 Then
                c = 1
                If r = 0 Then
                    r = 1
                Else
                    r = 0
                End If
            End If
            If c = 1 And r = 0 Then
                mPage += 1
                lst = New List(Of c印刷_Cell)
                m印刷処理.PrintDataListOfList.Add(lst)
                x = 0
                Me.printHeader_在所者集計表2(lst, topStart, x, r)
            End If
            Me.printDetailEnd_在所者集計表2(lst, topStart, 男性集計List, 女性集計List _
                                            , x, r, c)

        End Sub

        ''' <summary>
        ''' Builds and filters records as the print path does, but without progress or cancel;
        ''' failing residents are still reported by message box. Writes one CSV row per remaining
        ''' resident.
        ''' </summary>
        Public Sub Exec_在所者集計表CSV出力()
            With Me
                Dim List_CydaTec_PrintData As List(Of 在所者集計データ) = New List(Of 在所者集計データ)
                Dim xMax As Integer
                Dim n As Integer = 0

                getumatu = fc.d日付関係.月末(.mOld_Option基準年月)
                xMax = .m一覧表示_データリスト.Count
                For Each xRow In .m一覧表示_データリスト
                    Set在所者集計データ(List_CydaTec_PrintData, xRow)
                Next

                Checkスケジュール実績(List_CydaTec_PrintData) 'スケジュールがない人をスキップする
                ' Runs downward for the same reason as in the print path: records may be removed.
                n = List_CydaTec_PrintData.Count - 1
                Do While n >= 0
                    Checkスケジュールその他エラー(List_CydaTec_PrintData, n)
                    n -= 1
                Loop
                If List_CydaTec_PrintData.Count > 0 Then
                    'CSV出力


                    Dim strファイル名 As String = ""

                    Dim sa As New SaveFileDialog
                    With sa
                        .Title = "出力するファイルを指定してください"
                        .CheckPathExists = True
                        .InitialDirectory = fc.fファイル関係.デスクトップ_フォルダ名取得()
                        .Filter = fc_.Get在所Or入居() & "者一覧CSVデータ(*.csv)|*.csv|全てのファイル(*.*)|*.*"
                        .FileName = fc.d日付関係.和暦YM(Me.mOld_Option基準年月, False) & "分_" & fc_.Get在所Or入居() & "者一覧"
                        ' Cancelling the save dialog ends the export without writing anything.
                        If .ShowDialog = Windows.Forms.DialogResult.OK Then
                            strファイル名 = .FileName
                        Else
                            Exit Sub
                        End If
                    End With

                    Dim xSB As New System.Text.StringBuilder
                    ' Replaces the chosen name's extension with "csv", or adds it when there is none. For
                    ' example, a.b.txt becomes a.b.csv.
                    Dim xCsvFileName As String = System.IO.Path.ChangeExtension(strファイル名, "csv")
                    Dim sb As New System.Text.StringBuilder
                    Debug.Print("在所者集計データ*************(" & .m一覧表示_データリスト.Count & "名中" & List_CydaTec_PrintData.Count & "名)*****************************")
                    ' Header of 14 columns, in the same order as the values appended below.
                    sb.Append("有効・無効,氏名,性別,年齢," & fc_.Get入所Or入居() & "日," & fc_.Get在所Or入居() & "日数,被保険者証開始日,被保険者証終了日,申請区分,要介護度,保険者番号,保険者名," & fc_.Get入所Or入居() & "前の状況,被保険者番号")
                    Dim riyou As 在所者集計データ
                    For Each riyou In List_CydaTec_PrintData
                        ' Days in residence count both ends: admission on the 1st of a 31-day
                        ' month gives 30 + 1 = 31.
                        Dim 在所日数 As Double
                        With riyou
                            在所日数 = DateDiff(DateInterval.Day, .入所日, getumatu) + 1
                            ' Text fields are wrapped in double quotes; dates, age and day count
                            ' are not. Age is taken at month-end, and an invalid record gets 無効
                            ' while a valid one gets an empty column.
                            sb.Append(vbNewLine _
                                        & IIf(.Is有効 = True, "", "無効") & "," _
                                        & """" & .氏名 & """,""" _
                                        & .性別 & """," _
                                        & fc.d日付関係.年齢(.生年月日, getumatu).ToString & "," _
                                        & fc.d日付関係.西暦YMD(.入所日) & "," _
                                        & 在所日数 & "," _
                                        & fc.d日付関係.西暦YMD(.認定の有効期間_開始) & "," _
                                        & fc.d日付関係.西暦YMD(.認定の有効期間_終了) & "," _
                                        & """" & .申請区分 & """,""" _
                                        & .要介護度 & """,""" _
                                        & .保険者番号 & """,""" _
                                        & .保険者名 & """,""" _
                                        & .入所前の状況 & """,""" _
                                        & .被保険者番号 & """")
                        End With
                    Next
                    ' Loops until a write succeeds or the user declines to retry; each retry
                    ' writes the same text to the same path.
                    Dim xRetry As Boolean = True
                    While (xRetry = True)
                        xRetry = False
                        Dim xRetryError As Boolean = False
                        Try
                            ' False means the file is overwritten, not appended to.
                            My.Computer.FileSystem.WriteAllText(xCsvFileName, sb.ToString(), False, System.Text.Encoding.Default)
                            MsgBox(List_CydaTec_PrintData.Count & " 件のデータを出力しました。" & vbCr & vbCr & xCsvFileName)
                            ' Despite its name, True marks success, which ends the loop without
                            ' asking to retry.
                            xRetryError = True
                        Catch ex As Exception
                            MsgBox("ファイルの書出しに失敗しました - " & xCsvFileName)
                        End Try
                        If xRetryError = False Then
                            If MsgBox("再度、出力しますか？", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                xRetry = True
                            End If
                        End If
                    End While
                Else
                    Debug.Print("在所者集計表 CSV出力対象なし")
                    MsgBox("出力対象のデータがありません。")
                End If
            End With
        End Sub

    End Class

End Class
