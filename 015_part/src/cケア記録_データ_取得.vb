Imports FCLib

''' <summary>
''' Reads the care records the search conditions select, for the resident selected on screen: the
''' period (without one, the last 50 years up to today), the keywords (any one, matched as
''' cケア記録's highlight matches them), the reporter (or the staff of the chosen 職種), and per
''' category 選択 0 all, 1 only with content, 2 none (a category missing from the conditions is left
''' out); 経過記録 also by its own display flag and 分類/場所 lists; the linked systems' records by theirs.
''' Values go to the SQL as parameters; the rest is checked row by row.
''' </summary>
Public Class cケア記録_データ_取得
    Private ReadOnly m条件 As cケア記録_データ_検索条件.検索条件
    Private mStart, mEnd As Date
    Private mKeywords As List(Of String)
    Private m報告者List As New List(Of String)

    Public Sub New(ByVal 検索設定 As cケア記録_画面制御_検索設定)
        m条件 = 検索設定.get検索条件セット
    End Sub

    ''' <summary>oKeywords is refilled with the search words, for the caller's highlighting.</summary>
    Public Function CreateListImpケア記録(ByVal is降順 As Boolean, ByVal oKeywords As List(Of String)) As List(Of Iデータ_ケア記録)
        Dim list As New List(Of Iデータ_ケア記録)
        oKeywords.Clear()
        With m条件
            If .期間指定有 Then
                mStart = If(mAdo.isNullDate(.開始日), DateJp.CDate("2000/1/1"), .開始日)
                mEnd = DateJp.CDate(fc.d日付関係.西暦YMD(If(mAdo.isNullDate(.終了日), .開始日, .終了日)) & " 23:59")
            Else
                mStart = fc.d日付関係.翌年または前年(fc.d日付関係.当日(False), -50)
                mEnd = DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False)) & " 23:59")
            End If
            For Each w As String In Split(Replace(.キーワード, "　", " "), " ")
                If w <> "" Then oKeywords.Add(w)
            Next
            mKeywords = oKeywords
            If .職種 IsNot Nothing Then
                For Each c In .職種
                    If c Is Nothing OrElse c.名称 = "" OrElse c.選択 <> 0 Then Continue For
                    Dim n As Integer = m報告者List.Count
                    For Each s As cデータ_ログイン In mCashManager.mSyokuinJoho
                        If s IsNot Nothing AndAlso 0 < InStr(s.職種(False), c.名称) Then m報告者List.Add(s.SyokuinCode)
                    Next
                    ' A chosen 職種 with no staff still narrows (to nobody) rather than dropping the condition.
                    If n = m報告者List.Count Then m報告者List.Add(Chr(9))
                Next
            End If
            ' Outside 生活介護版 no chosen 職種 shows nothing, as in the report list.
            If Not fc.Is生活介護版 AndAlso m報告者List.Count = 0 Then Return list

            If .経過記録表示 Then Load(Of cデータ_ケア記録用_経過記録)(list, "", mAdo.TBL_KAIGOSHIENKEIKA, "支援経過内容", "報告者", "年月日")
            Load(Of cデータ_ケア記録用_バイタル記録)(list, "バイタル記録", "T_日常業務_バイタル", "コメント", "職員コード", "記録日時")
            Load(Of cデータ_ケア記録用_食事摂取記録)(list, "食事/水分摂取記録", "T_日常業務_食事摂取記録", "メモ", "職員コード", "対象年月日")
            Load(Of cデータ_ケア記録用_排泄記録)(list, "排泄記録", "T_日常業務_排泄記録", "コメント", "記録者", "記録日時")
            Load(Of cデータ_ケア記録用_入浴記録)(list, "入浴記録", "T_日常業務_入浴記録", "メモ", "職員コード", "対象年月日")
            Load(Of cデータ_ケア記録_経口移行加算)(list, "食事箋/経口移行加算", "T_日常業務_経口移行加算_記録", "メモ", "職員コード", "記録日時")
            Load(Of cデータ_ケア記録_経口維持加算)(list, "食事箋/経口維持加算", "T_日常業務_経口維持加算_記録", "メモ", "職員コード", "記録日時")
            Load(Of cデータ_服やっくん服薬情報)(list, "服薬記録", "T_服やっくん服薬情報", "投薬メモ", "職員コード", "投薬日時")
            If .連携記録_表示 Then Load連携記録(list)
        End With
        list.Sort(New cケア記録.compareケア記録by記録日時(is降順))
        Return list
    End Function

    ''' <summary>分類名 "" is 経過記録, filtered by its 分類/場所 conditions instead of a category entry.</summary>
    Private Sub Load(Of T As {cデータ_基本, Iデータ_ケア記録, New})(list As List(Of Iデータ_ケア記録), 分類名 As String, tbl As String, fld内容 As String, fld報告者 As String, fld日時 As String)
        Dim 選択 As Integer = 0
        If 分類名 <> "" Then
            選択 = 2
            If m条件.分類 IsNot Nothing Then
                For Each c In m条件.分類
                    If c IsNot Nothing AndAlso c.名称 = 分類名 Then 選択 = c.選択
                Next
            End If
            If 選択 = 2 Then Return
        End If
        Dim ado As cAdo = fc.AdoObj_Seq
        ado.GetRs("Select * From [" & tbl & "] Where [レコード削除情報] Is Null And [FK_利用者] = @p0 And [" & fld日時 & "] >= @p1 And [" & fld日時 & "] <= @p2",
                  mFirstCare_共通情報.Selected利用者Key, mStart, mEnd)
        Do Until ado.EOF
            Dim 内容 As String = ado.GetString(fld内容)
            Dim 報告者 As String = ado.GetString(fld報告者)
            If (選択 <> 1 OrElse 内容 <> "") AndAlso
               Is報告者(報告者) AndAlso IsKeyword(内容) AndAlso
               (分類名 <> "" OrElse Is経過記録条件(ado)) Then
                Dim d As New T
                d.SQL_TblName = tbl
                ' Classes that register no fields (the meal additions) take the columns by name.
                ado.Load_1レコード(d, Nothing)
                d.LoadData_Ado(ado)
                list.Add(d)
            End If
            ado.MoveNext()
        Loop
    End Sub

    ''' <summary>
    ''' Records of the linked systems (M_連携: all, or those whose 連携ファイルID the conditions list), each with its
    ''' system name and the labels of its shown custom items (M_連携_独自項目, 表示フラグ 1) for its content.
    ''' </summary>
    Private Sub Load連携記録(list As List(Of Iデータ_ケア記録))
        Dim ado As cAdo = fc.AdoObj_Seq
        Dim systems As New List(Of String())
        For Each v In New SelectAll("M_連携", "", "[ソート順]")
            Dim id As String = v.GetString("連携ファイルID")
            If m条件.連携記録_全て OrElse (m条件.連携記録_リスト IsNot Nothing AndAlso m条件.連携記録_リスト.Any(Function(c) c IsNot Nothing AndAlso c.ID = id)) Then systems.Add({v.GetString("連携先ID"), id, v.GetString("連携機器名称")})
        Next
        For Each sys As String() In systems
            Dim names As New Dictionary(Of String, String)
            ado.GetRs("Select * From [M_連携_独自項目] Where [レコード削除情報] Is Null And [連携先ID] = @p0 And [連携ファイルID] = @p1 And [表示フラグ] = '1' Order By [独自項目_ID]", sys(0), sys(1))
            Do Until ado.EOF
                names(ado.GetString("独自項目_ID")) = ado.GetString("独自項目_名称")
                ado.MoveNext()
            Loop
            ado.GetRs("Select * From [T_記録_共通] Where [レコード削除情報] Is Null And [PK_利用者] = @p0 And [連携先ID] = @p1 And [連携ファイルID] = @p2 And [記録日時] >= @p3 And [記録日時] <= @p4",
                      mFirstCare_共通情報.Selected利用者Key, sys(0), sys(1), mStart, mEnd)
            Do Until ado.EOF
                Dim d As New cデータ_連携情報 With {._pDic独自項目名 = names, ._p連携システム名 = sys(2)}
                ado.Load_1レコード(d, Nothing)
                If Is報告者(d.職員コード) AndAlso IsKeyword(d.GetString内容) Then list.Add(d)
                ado.MoveNext()
            Loop
        Next
    End Sub

    Private Function Is報告者(報告者 As String) As Boolean
        If If(m条件.報告者番号, "") <> "" Then Return 報告者 = m条件.報告者番号
        Return m報告者List.Count = 0 OrElse m報告者List.Contains(報告者)
    End Function

    Private Function IsKeyword(内容 As String) As Boolean
        Return mKeywords.Count = 0 OrElse mKeywords.Any(Function(k) Text.RegularExpressions.Regex.IsMatch(内容, cケア記録.Make正規表現_RichText_検索文字列(k)))
    End Function

    ''' <summary>Names in the 分類 and 場所 lists (any one of each); without a list, the single 分類 unless it is 経過記録のみ.</summary>
    Private Function Is経過記録条件(ado As cAdo) As Boolean
        Dim 分類 As String = ado.GetString("分類")
        With m条件
            If .経過記録分類リスト IsNot Nothing Then
                Dim names = .経過記録分類リスト.Where(Function(c) c IsNot Nothing AndAlso c.名称 <> "").Select(Function(c) c.名称).ToList
                If names.Count > 0 AndAlso Not names.Contains(分類) Then Return False
            ElseIf If(.経過記録分類, "") <> "" AndAlso .経過記録分類 <> "経過記録のみ" AndAlso .経過記録分類 <> 分類 Then
                Return False
            End If
            If .経過記録場所リスト IsNot Nothing Then
                Dim names = .経過記録場所リスト.Where(Function(c) c IsNot Nothing AndAlso c.名称 <> "").Select(Function(c) c.名称).ToList
                If names.Count > 0 AndAlso Not names.Contains(ado.GetString("場所")) Then Return False
            End If
        End With
        Return True
    End Function
End Class
