' Builds the printed detail rows for the waiting-priority list and holds the helpers that order
' and look up list entries. print明細_valtatra_特養 takes the previous row's cells by reference,
' copies each one downward into pdList, fills it from one c一覧表示_データクラス item, and hands the new
' cells back, so each call stacks the next row under the last. c一覧表示データ_ソート is an IComparer whose
' ordering depends on which screen ID it was built with. c判定会職務別_評価 keeps one entry per user and
' application number, each with a list of per-job verdicts, which Add fills and Get判定会職務別_情報 reads
' back.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports FCLib
Imports FcBackupKit.mBackup
Imports FcBackupKit.c転送ファイル

Partial Public Class c施設利用管理_一覧
    Inherits c一覧表示_基本クラス

    ''' <summary>
    ''' Every ByRef cell is replaced by its downward copy, so after the call the caller holds this
    ''' row's cells and the next call copies from them. Each copy is shifted by the same wTop, so
    ''' the row stays level across all columns.
    ''' </summary>
    Private Sub print明細_valtatra_特養(ByVal pdList As List(Of c印刷_Cell), ByVal printWidth As Integer, ByVal itemData As c一覧表示_データクラス, ByVal isTopOfページ As Boolean, ByVal 行番号 As Integer,
                                    ByRef 番号Cell As c印刷_Cell, ByRef 点数Cell As c印刷_Cell, ByRef 利用者名Cell As c印刷_Cell, ByRef 性別Cell As c印刷_Cell, ByRef 介護度Cell As c印刷_Cell,
                                    ByRef 介護者の有無Cell As c印刷_Cell, ByRef 介護者の氏名Cell As c印刷_Cell, ByRef 介護者の続柄Cell As c印刷_Cell, ByRef 介護者の状況Cell As c印刷_Cell,
                                    ByRef 日常生活自立度Cell As c印刷_Cell, ByRef 問題行動の程度Cell As c印刷_Cell, ByRef 家族等の介護能力Cell As c印刷_Cell, ByRef 生活の場所Cell As c印刷_Cell)
        Dim wTop As Integer = 0
        ' The first row on a page is pushed down 30 units more than the rows below it.
        If isTopOfページ Then wTop = wTop + 30

        番号Cell = 番号Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        Dim wLine As c印刷_Cell
        With 番号Cell
            .top += wTop
            .Text1 = 行番号 & " "
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
        End With

        点数Cell = 点数Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 点数Cell
            .top += wTop
            ' IIf evaluates both branches before choosing, and prints "--" when mAdo.isNullInt
            ' reports the score as null. For example, a score of 85 prints as "85点 ".
            .Text1 = CStr(IIf(mAdo.isNullInt(itemData.施設利用_待機者優先_評価基準点数), "--", itemData.施設利用_待機者優先_評価基準点数)) & "点 "
            .TextAlignH = en.印刷セル_テキスト印刷位置.右
        End With

        利用者名Cell = 利用者名Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 利用者名Cell
            .top += wTop
            ' The name is clipped by Mid_半角文字数指定 with 13 as the half-width length so it fits the
            ' column.
            .Text1 = fc.s文字関係.Mid_半角文字数指定(itemData.利用者キャッシュデータ.simei, 13, True)
            .TextAlignH = en.印刷セル_テキスト印刷位置.左
        End With

        性別Cell = 性別Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 性別Cell
            .top += wTop
            .Text1 = itemData.利用者キャッシュデータ.seibetu
        End With

        介護度Cell = 介護度Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 介護度Cell
            .top += wTop
            .Text1 = itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護度
        End With

        介護者の有無Cell = 介護者の有無Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 介護者の有無Cell
            .top += wTop
            .Text1 = itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の有無
        End With

        介護者の状況Cell = 介護者の状況Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 介護者の状況Cell
            .top += wTop
            .Text1 = itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況1
            ' Both situation values are joined with a full-width slash only when the second is
            ' non-empty. For example, "A" and "B" print as "A／B", while "A" and "" print as "A".
            If "" <> itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況2 Then
                .Text1 &= "／" & itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況2
            End If
            ' This check runs after the join, so a 非該当 answer blanks the cell whatever the two
            ' situation fields hold.
            If "非該当" = itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_介護者の状況_有無 Then .Text1 = ""
        End With

        日常生活自立度Cell = 日常生活自立度Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 日常生活自立度Cell
            .top += wTop
            .Text1 = itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_日常生活自立度
        End With

        問題行動の程度Cell = 問題行動の程度Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 問題行動の程度Cell
            .top += wTop
            .Text1 = itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_問題行動の程度
        End With

        家族等の介護能力Cell = 家族等の介護能力Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 家族等の介護能力Cell
            .top += wTop
            .Text1 = itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_家族等の介護能力
        End With

        生活の場所Cell = 生活の場所Cell.CellCopy(pdList, en.印刷セル_コピー方向.下)
        With 生活の場所Cell
            .top += wTop
            .Text1 = itemData.施設利用_待機者優先_愛媛県新居浜市準拠_点数データ_生活の場所
        End With

        ' The rule runs along the bottom edge of the number cell, from its left edge to
        ' printWidth, and is then raised 5 units so it sits just above the next row.
        wLine = 番号Cell.CellCreate直線(pdList, 番号Cell.left, 番号Cell.top + 番号Cell.height, printWidth - 番号Cell.left, 1, en.印刷セル_線色.黒)
        wLine.top -= 5
    End Sub

#Region "Private Enum"
#End Region

#Region "Private Class"
    ''' <summary>
    ''' The sort order is chosen by the screen ID given at construction, so one instance must be
    ''' built for each screen being sorted.
    ''' </summary>
    Private Class c一覧表示データ_ソート
        Implements IComparer(Of c一覧表示_データクラス)

        Private m施設利用管理一覧画面ID As en施設利用管理一覧画面

        Public Sub New(ByVal i施設利用管理一覧画面ID As en施設利用管理一覧画面)
            Me.m施設利用管理一覧画面ID = i施設利用管理一覧画面ID
        End Sub


        ''' <summary>
        ''' A Nothing item sorts before any real item, and two Nothing items compare equal.
        ''' </summary>
        Public Function Compare(x As c一覧表示_データクラス, y As c一覧表示_データクラス) As Integer Implements IComparer(Of c一覧表示_データクラス).Compare

            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso Not y Is Nothing Then Return -1
            If Not x Is Nothing AndAlso y Is Nothing Then Return 1

            ''並び順
            If Me.m施設利用管理一覧画面ID = en施設利用管理一覧画面.待機者優先一覧画面 Then

                ' Subtracting the score from 500 turns a higher score into a smaller key, so
                ' higher scores come first. For example, 480 gives 20 and 300 gives 200.
                Dim x_評価点数 As Integer = 500 - mAdo.Null2Int(x.施設利用_待機者優先_評価基準点数)
                Dim y_評価点数 As Integer = 500 - mAdo.Null2Int(y.施設利用_待機者優先_評価基準点数)
                ' The missing-input flag defaults to one rule set, and the PropIni_ settings below
                ' can swap it for another.
                Dim x_点数計算可能_FALSE As Boolean = x.Is施設利用_待機者優先_千葉県市川市準拠_未入力項目あり
                Dim y_点数計算可能_FALSE As Boolean = y.Is施設利用_待機者優先_千葉県市川市準拠_未入力項目あり
                If PropIni_.Isdorribex_特養 Then
                    x_点数計算可能_FALSE = x.Is施設利用_待機者優先_神奈川県準拠_未入力項目あり
                    y_点数計算可能_FALSE = y.Is施設利用_待機者優先_神奈川県準拠_未入力項目あり
                ElseIf PropIni_.Isアソカ園_特養 Then
                    x_点数計算可能_FALSE = x.Is施設利用_待機者優先_愛媛県新居浜市準拠_未入力項目あり
                    y_点数計算可能_FALSE = y.Is施設利用_待機者優先_愛媛県新居浜市準拠_未入力項目あり
                End If
                ' Items whose missing-input flag is False get 1000 added, so every one of them
                ' sorts after all items whose flag is True. For example, a complete item scored
                ' 480 gets 1020, while an incomplete item scored 0 gets 500 and comes first.
                If x_点数計算可能_FALSE = False Then
                    x_評価点数 = x_評価点数 + 1000
                End If
                If y_点数計算可能_FALSE = False Then
                    y_評価点数 = y_評価点数 + 1000
                End If
                If x_評価点数 > y_評価点数 Then Return 1
                If x_評価点数 < y_評価点数 Then Return -1

                ' Items with equal keys fall back to kana name order. On this screen the よみ
                ' comparison further down is never reached.
                If x.利用者キャッシュデータ.simeiKana > y.利用者キャッシュデータ.simeiKana Then Return 1
                If x.利用者キャッシュデータ.simeiKana < y.利用者キャッシュデータ.simeiKana Then Return -1

            Else

                ' Newest reception first, with the reception time breaking ties on the same date.
                If Me.m施設利用管理一覧画面ID = en施設利用管理一覧画面.申込み状況一覧画面 Then
                    If x.施設利用_受付日付 > y.施設利用_受付日付 Then Return -1
                    If x.施設利用_受付日付 < y.施設利用_受付日付 Then Return 1
                    If x.施設利用_受付時間 > y.施設利用_受付時間 Then Return -1
                    If x.施設利用_受付時間 < y.施設利用_受付時間 Then Return 1
                ElseIf Me.m施設利用管理一覧画面ID = en施設利用管理一覧画面.面談状況一覧画面 Then
                    ' When both interview dates are today or later, they sort in ascending order,
                    ' so the soonest upcoming interview comes first. Today's date is rebuilt on
                    ' every comparison.
                    If x.施設利用_面談日付 >= DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) AndAlso
                        y.施設利用_面談日付 >= DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) Then
                        If x.施設利用_面談日付 > y.施設利用_面談日付 Then Return 1
                        If x.施設利用_面談日付 < y.施設利用_面談日付 Then Return -1
                        If x.施設利用_面談時間 > y.施設利用_面談時間 Then Return 1
                        If x.施設利用_面談時間 < y.施設利用_面談時間 Then Return -1
                    End If
                    ' When only one item has an interview date, the item without one goes last.
                    If mAdo.isNullDate(x.施設利用_面談日付) AndAlso mAdo.isNullDate(y.施設利用_面談日付) = False Then Return 1
                    If mAdo.isNullDate(x.施設利用_面談日付) = False AndAlso mAdo.isNullDate(y.施設利用_面談日付) Then Return -1

                    ' An item with no interview date is compared by its reception date and time.
                    ' The comparison then runs newest first, so a future interview sorts ahead of
                    ' a past one.
                    Dim xDate As Date = x.施設利用_面談日付
                    Dim xTime As Date = x.施設利用_面談時間
                    If mAdo.isNullDate(xDate) Then
                        xDate = x.施設利用_受付日付
                        xTime = x.施設利用_受付時間
                    End If
                    Dim yDate As Date = y.施設利用_面談日付
                    Dim yTime As Date = y.施設利用_面談時間
                    If mAdo.isNullDate(yDate) Then
                        yDate = y.施設利用_受付日付
                        yTime = y.施設利用_受付時間
                    End If

                    If xDate > yDate Then Return -1
                    If xDate < yDate Then Return 1
                    If xTime > yTime Then Return -1
                    If xTime < yTime Then Return 1
                ElseIf Me.m施設利用管理一覧画面ID = en施設利用管理一覧画面.判定会事前評価一覧画面 Then

                    ' Same pattern as the interview screen, using the assessment meeting date and
                    ' time: upcoming meetings come first, soonest first, and items with no date go
                    ' last.
                    If x.施設利用_判定会予定日 >= DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) AndAlso
                        y.施設利用_判定会予定日 >= DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) Then
                        If x.施設利用_判定会予定日 > y.施設利用_判定会予定日 Then Return 1
                        If x.施設利用_判定会予定日 < y.施設利用_判定会予定日 Then Return -1
                        If x.施設利用_判定会時刻 > y.施設利用_判定会時刻 Then Return 1
                        If x.施設利用_判定会時刻 < y.施設利用_判定会時刻 Then Return -1
                    End If
                    If mAdo.isNullDate(x.施設利用_判定会予定日) AndAlso mAdo.isNullDate(y.施設利用_判定会予定日) = False Then Return 1
                    If mAdo.isNullDate(x.施設利用_判定会予定日) = False AndAlso mAdo.isNullDate(y.施設利用_判定会予定日) Then Return -1

                    ' An item with no meeting date falls back to its reception date and time for
                    ' the newest-first comparison.
                    Dim xDate As Date = x.施設利用_判定会予定日
                    Dim xTime As Date = x.施設利用_判定会時刻
                    If mAdo.isNullDate(xDate) Then
                        xDate = x.施設利用_受付日付
                        xTime = x.施設利用_受付時間
                    End If
                    Dim yDate As Date = y.施設利用_判定会予定日
                    Dim yTime As Date = y.施設利用_判定会時刻
                    If mAdo.isNullDate(yDate) Then
                        yDate = y.施設利用_受付日付
                        yTime = y.施設利用_受付時間
                    End If

                    If xDate > yDate Then Return -1
                    If xDate < yDate Then Return 1
                    If xTime > yTime Then Return -1
                    If xTime < yTime Then Return 1

                ElseIf Me.m施設利用管理一覧画面ID = en施設利用管理一覧画面.待機者状況一覧画面 Then
                    ' Upcoming planned admission dates sort soonest first. This screen has no time
                    ' on the planned date.
                    If x.施設利用_入所予定日 >= DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) AndAlso
                        y.施設利用_入所予定日 >= DateJp.CDate(fc.d日付関係.西暦YMD(fc.d日付関係.当日(False))) Then
                        If x.施設利用_入所予定日 > y.施設利用_入所予定日 Then Return 1
                        If x.施設利用_入所予定日 < y.施設利用_入所予定日 Then Return -1
                    End If
                    If mAdo.isNullDate(x.施設利用_入所予定日) AndAlso mAdo.isNullDate(y.施設利用_入所予定日) = False Then Return 1
                    If mAdo.isNullDate(x.施設利用_入所予定日) = False AndAlso mAdo.isNullDate(y.施設利用_入所予定日) Then Return -1

                    Dim xDate As Date = x.施設利用_入所予定日
                    ' xTime keeps the default Date value unless the item falls back to reception
                    ' data, so the time comparison only separates items whose planned dates are
                    ' both empty.
                    Dim xTime As Date
                    If mAdo.isNullDate(xDate) Then
                        xDate = x.施設利用_受付日付
                        xTime = x.施設利用_受付時間
                    End If
                    Dim yDate As Date = y.施設利用_入所予定日
                    Dim yTime As Date
                    If mAdo.isNullDate(yDate) Then
                        yDate = y.施設利用_受付日付
                        yTime = y.施設利用_受付時間
                    End If

                    If xDate > yDate Then Return -1
                    If xDate < yDate Then Return 1
                    If xTime > yTime Then Return -1
                    If xTime < yTime Then Return 1
                End If

                ' Screens other than the priority screen break remaining ties by よみ in ascending
                ' order, and fully equal items return 0.
                If x.よみ > y.よみ Then Return 1
                If x.よみ < y.よみ Then Return -1

            End If

            Return 0
        End Function

    End Class
    ''' <summary>
    ''' 判定会事前予定一覧に必要な情報を取得するためのクラス
    ''' </summary>
    ''' <remarks></remarks>
    Private Class c判定会職務別_評価
        ''' <summary>
        ''' Together with 申込み番号 this forms the key; Add keeps at most one entry per key pair.
        ''' </summary>
        Public FK_利用者 As String
        Public 申込み番号 As Integer
        ''' <summary>
        ''' Counts the members whose 判定 was empty when they were added. Members are never updated
        ''' later, so the count does not change after that.
        ''' </summary>
        Public 評価_残件数 As Integer
        Public 職務別_評価リスト As List(Of cMember)


        ''' <summary>
        ''' Search is linear over ioリスト and then over the job list. If the job already exists for
        ''' the key, the call does nothing, so the first verdict recorded for a job is the one kept.
        ''' </summary>
        Public Shared Sub Add(ByVal ioリスト As List(Of c判定会職務別_評価), ByVal iFK_利用者 As String, ByVal i申込み番号 As Integer, ByVal i職務 As String, ByVal i判定 As String, ByVal i判定日付 As Date)
            For Each mData As c判定会職務別_評価 In ioリスト
                With mData
                    If iFK_利用者 = .FK_利用者 AndAlso i申込み番号 = .申込み番号 Then
                        For Each wM As cMember In .職務別_評価リスト
                            If i職務 = wM.職務 Then
                                Exit Sub
                            End If
                        Next

                        Dim weiMem As New cMember
                        With weiMem
                            .職務 = i職務
                            .判定 = i判定
                            .判定日付 = i判定日付
                            If "" = .判定 Then
                                mData.評価_残件数 = mData.評価_残件数 + 1
                            End If
                        End With
                        .職務別_評価リスト.Add(weiMem)
                        Exit Sub
                    End If
                End With
            Next

            ' No entry matched the key, so a new one is created with this single job. Its
            ' remaining count starts at 1 only when the verdict is empty.
            Dim wData As New c判定会職務別_評価
            With wData
                .FK_利用者 = iFK_利用者
                .申込み番号 = i申込み番号
                .職務別_評価リスト = New List(Of cMember)
                Dim weiMem As New cMember
                With weiMem
                    .職務 = i職務
                    .判定 = i判定
                    .判定日付 = i判定日付
                    If "" = .判定 Then
                        wData.評価_残件数 = 1
                    End If
                End With
                .職務別_評価リスト.Add(weiMem)
            End With
            ioリスト.Add(wData)
        End Sub
        ''' <summary>
        ''' Outputs are reset first, so an unmatched key or job returns empty strings and a default
        ''' date. The date is copied only when the verdict is non-empty, so an empty verdict always
        ''' comes back with a default date.
        ''' </summary>
        Public Shared Sub Get判定会職務別_情報(ByVal iリスト As List(Of c判定会職務別_評価), ByVal iFK_利用者 As String, ByVal i申込み番号 As Integer, ByVal i職務 As String, ByRef o職務 As String, ByRef o判定 As String, ByRef o判定日付 As DateTime)
            o職務 = "" : o判定 = "" : o判定日付 = Nothing
            For Each mData As c判定会職務別_評価 In iリスト
                With mData
                    If iFK_利用者 = .FK_利用者 AndAlso i申込み番号 = .申込み番号 Then
                        For Each wM As cMember In .職務別_評価リスト
                            If i職務 = wM.職務 Then
                                o職務 = i職務
                                o判定 = wM.判定
                                If "" <> o判定 Then
                                    o判定日付 = wM.判定日付
                                End If
                                Exit Sub
                            End If
                        Next
                    End If
                End With
            Next
        End Sub
        Public Class cMember
            Public 職務 As String
            Public 判定日付 As DateTime
            Public 判定 As String
        End Class
    End Class

    ''' <summary>
    ''' Picks the branch used in c一覧表示データ_ソート.Compare. Only 待機者優先一覧画面 uses the score ordering.
    ''' </summary>
    Private Enum en施設利用管理一覧画面
        申込み状況一覧画面
        面談状況一覧画面
        判定会事前評価一覧画面
        待機者状況一覧画面
        待機者優先一覧画面
    End Enum
#End Region
End Class
