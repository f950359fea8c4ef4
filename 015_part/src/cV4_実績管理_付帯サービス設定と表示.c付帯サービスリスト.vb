' Aggregates add-on service codes for monthly displays, either per service date or per user, and
' totals their counts and charges. The per-date type keeps a distinct list of user keys and two
' parallel lists (codes and their counts). The per-user type finds or creates one entry per user
' in a caller's list and adds to that entry's counts. Both totals look up each code's price
' through mCashManager and skip entries equal to "---". A comparer sorts per-date rows by user
' kana name and then by service date.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Linq
Imports FCLib.fc
Imports FCLib.fc.d日付関係
Imports FCLib.fc.入力処理管理_Ver2

Partial Public Class cV4_実績管理_付帯サービス設定と表示
    Inherits c一覧表示_基本クラス

    ''' <summary>付帯サービス情報と、利用者、日付を紐付ける管理クラス</summary>
    Private Class c付帯サービスリスト
        Public サービスコード As String
        Public 件数 As Integer
        Public 合計金額 As Integer
    End Class

    Private Enum PageName
        日付別設定
        利用者別設定
        月別表示_日付毎
        月別表示_利用者毎
    End Enum

    ''' <summary>
    ''' ==V4==
    ''' 月別表示_日付毎のクラス
    ''' </summary>
    Public Class c一覧_日常業務_月別表示_日付毎用
        Public サービス年月日 As DateTime
        ''' <summary>
        ''' Holds user keys for this date with no duplicates, as Add利用者 enforces.
        ''' </summary>
        Public 利用者リスト As List(Of String)
        ''' <summary>
        ''' Parallel to 付帯サービス件数: the count at index i belongs to the code at index i, so both lists
        ''' must always grow together.
        ''' </summary>
        Public 付帯サービスリスト As List(Of String)
        Public 付帯サービス件数 As List(Of Integer)

        ''' <summary>
        ''' Creates the list on first use, then scans it linearly, so adding "A", "B", "A" leaves
        ''' two entries.
        ''' </summary>
        Public Sub Add利用者(ByVal iFK_利用者 As String)
            If 利用者リスト Is Nothing Then
                利用者リスト = New List(Of String)
            End If

            For Each 対象利用者 As String In 利用者リスト
                If iFK_利用者 = 対象利用者 Then
                    Exit Sub
                End If
            Next
            Me.利用者リスト.Add(iFK_利用者)
        End Sub

        ''' <summary>
        ''' Both parallel lists are created together here. For example, adding "X", "Y", "X" gives
        ''' codes [X, Y] with counts [2, 1]. Unlike the per-user path, "---" is stored like any
        ''' other code.
        ''' </summary>
        Public Sub Add付帯サービス(ByVal i付帯サービス As String)
            If Me.付帯サービスリスト Is Nothing Then
                付帯サービスリスト = New List(Of String)
                付帯サービス件数 = New List(Of Integer)
            End If

            For i As Integer = 0 To Me.付帯サービスリスト.Count - 1
                If 付帯サービスリスト(i) = i付帯サービス Then
                    付帯サービス件数(i) += 1
                    Exit Sub
                End If
            Next
            Me.付帯サービスリスト.Add(i付帯サービス)
            Me.付帯サービス件数.Add(1)
        End Sub

        ''' <summary>
        ''' Requires at least one earlier Add付帯サービス call, otherwise 付帯サービスリスト is Nothing when Count
        ''' is read.
        ''' </summary>
        Public Sub Calc日付単位の合計(ByRef o件数 As Integer, ByRef o金額 As Integer)
            Dim c As cデータ_登録_保険外サービス

            o件数 = 0
            o金額 = 0
            For i As Integer = 0 To Me.付帯サービスリスト.Count - 1
                ' "---" entries add nothing to the count or the amount.
                If "---" = 付帯サービスリスト(i) Then
                    Continue For
                End If
                o件数 += 付帯サービス件数(i)
                c = mCashManager.Get保険外サービス情報(付帯サービスリスト(i))
                ' Codes with an empty 課金コード still add to the count but not the amount. For
                ' example, a code with 金額 500 seen 3 times adds 3 to o件数 and 1500 to o金額.
                If "" <> c.課金コード Then
                    o金額 += c.金額 * 付帯サービス件数(i)
                End If
            Next
        End Sub
    End Class


    ''' <summary>
    ''' ==V4==
    ''' 月別表示_利用者毎のクラス
    ''' </summary>
    Partial Public Class c一覧_日常業務_月別表示_利用者毎用

        ''' <summary>
        ''' 月別表示_利用者毎のリストに該当利用者の利用者単位のクラスを追加する
        ''' </summary>
        Public Shared Sub Add利用者(ByRef io月別表示_利用者毎用リスト As List(Of c一覧_日常業務_月別表示_利用者毎用),
                                   ByVal iサービス年月日 As DateTime,
                                   ByVal iFK_利用者 As String,
                                   ByVal i付帯サービスコードList() As String, ByVal i更新キー As String)
            Dim m As c一覧_日常業務_月別表示_利用者毎用
            Dim m対象 As c一覧_日常業務_月別表示_利用者毎用
            Dim i As Integer
            Dim j As Integer
            Dim b_Finded As Boolean
            Dim c保険者 As cCashHokensyo
            Dim sサービスコード As String
            Dim b_Exist As Boolean
            Dim j2 As Integer

            ' Users are matched by the cached record's PK_Key. Every call on an existing user adds
            ' exactly one to 利用回数, however many codes it passes.
            For Each m対象 In io月別表示_利用者毎用リスト
                If m対象.cr.PK_Key = iFK_利用者 Then
                    With m対象
                        .利用回数 += 1
                        For i = 0 To i付帯サービスコードList.Length - 1
                            If "---" = i付帯サービスコードList(i) Then
                                Continue For
                            End If
                            b_Finded = False
                            ' The loop keeps going after a match, so every stored slot equal to
                            ' the code is incremented.
                            For j = 0 To m対象.付帯サービスリスト.Count - 1
                                If "---" = m対象.付帯サービスリスト(j) Then
                                    Continue For
                                End If
                                If i付帯サービスコードList(i) = m対象.付帯サービスリスト(j) Then
                                    m対象.付帯サービス件数(j) += 1
                                    b_Finded = True
                                End If
                            Next
                            If b_Finded = False Then
                                m対象.付帯サービスリスト.Add(i付帯サービスコードList(i))
                                m対象.付帯サービス件数.Add(1)
                            End If
                        Next
                        ' Leaves after the first matching user, so the new-entry path below runs
                        ' only when no entry exists.
                        Exit Sub
                    End With
                End If
            Next

            ' Builds a new user entry. It is added to the list only when the user lookup succeeds.
            m = New c一覧_日常業務_月別表示_利用者毎用
            With m
                .更新キー = i更新キー
                .cr = mCashManager.Get利用者情報(iFK_利用者)
                ' An empty PK_Key from the cache means the user was not found. In that case
                ' nothing is added and the call has no effect.
                If "" = .cr.PK_Key Then
                    Exit Sub
                End If
                .FK_利用者 = iFK_利用者
                ' The month is stored as its first day, and that date selects the insurer record
                ' that supplies 被保番号.
                .サービス年月_1日 = 月初(iサービス年月日)
                c保険者 = .cr.GetHokensyoInf(.サービス年月_1日, False, "")
                .被保番号 = c保険者.HihoNo
                .利用回数 = 1
                .付帯サービスリスト = New List(Of String)
                .付帯サービス件数 = New List(Of Integer)
                For Each sサービスコード In i付帯サービスコードList
                    If "---" = sサービスコード Then
                        Continue For
                    End If
                    b_Exist = False
                    ' Duplicate codes within one call are merged. For example, {"X", "---", "X"}
                    ' gives codes [X] with counts [2].
                    For j2 = 0 To .付帯サービスリスト.Count - 1
                        If .付帯サービスリスト(j2) = sサービスコード Then
                            .付帯サービス件数(j2) += 1
                            b_Exist = True
                            Exit For
                        End If
                    Next
                    If b_Exist = False Then
                        .付帯サービスリスト.Add(sサービスコード)
                        .付帯サービス件数.Add(1)
                    End If
                Next
                io月別表示_利用者毎用リスト.Add(m)
            End With

        End Sub

        ''' <summary>
        ''' Works the same way as the per-date total. Entries created by Add利用者 always have both
        ''' lists set.
        ''' </summary>
        Public Sub Calc利用者単位の合計(ByRef o件数 As Integer, ByRef o金額 As Integer)
            Dim c As cデータ_登録_保険外サービス

            o件数 = 0
            o金額 = 0
            For i As Integer = 0 To Me.付帯サービスリスト.Count - 1
                If "---" = 付帯サービスリスト(i) Then
                    Continue For
                End If
                o件数 += 付帯サービス件数(i)
                c = mCashManager.Get保険外サービス情報(付帯サービスリスト(i))
                If "" <> c.課金コード Then
                    o金額 += c.金額 * 付帯サービス件数(i)
                End If
            Next
        End Sub
    End Class

End Class


#Region "データクラス"
Partial Public Class cV4_実績管理_付帯サービス設定と表示

    ''' <summary>
    ''' ソートクラス　利用者　⇒　日付
    ''' </summary>
    Private Class cソート_利用者別
        Implements IComparer(Of c一覧_日常業務_日付別)
        ''' <summary>
        ''' Nothing sorts before any row. Rows are then ordered by KanaSei, then KanaMei, then
        ''' サービス日, and rows equal in all three compare as 0.
        ''' </summary>
        Public Function Compare(x As c一覧_日常業務_日付別, y As c一覧_日常業務_日付別) As Integer Implements IComparer(Of c一覧_日常業務_日付別).Compare
            If x Is Nothing AndAlso y Is Nothing Then
                Return 0
            End If
            If x Is Nothing AndAlso y IsNot Nothing Then
                Return -1
            End If
            If x IsNot Nothing AndAlso y Is Nothing Then
                Return 1
            End If

            If x.cr.KanaSei < y.cr.KanaSei Then
                Return -1
            End If
            If x.cr.KanaSei > y.cr.KanaSei Then
                Return 1
            End If
            If x.cr.KanaMei < y.cr.KanaMei Then
                Return -1
            End If
            If x.cr.KanaMei > y.cr.KanaMei Then
                Return 1
            End If
            If x.サービス日 < y.サービス日 Then
                Return -1
            ElseIf x.サービス日 > y.サービス日 Then
                Return 1
            Else
                Return 0
            End If


        End Function

    End Class

End Class

#End Region

#Region "データオブジェクト"

''' <summary>
''' カルーセルに表示する為のデータオブジェクト
''' </summary>
''' <remarks></remarks>
Public Class cデータ_付帯サービス_ダミー
    Inherits cデータ_基本

    ''' <summary>
    ''' Me.GetType returns the runtime type, so a derived class reports its own type and not this
    ''' one.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
End Class
#End Region
