' Builds the billing rows for one month from schedule rows, and holds the billing fields each row
' carries. Make提供票 copies and sorts the schedule list, wraps each row in the class for its service
' kind, and adds one clone for each option service code right after that row. Each clone gets
' fresh public-expense arrays from Clear数値など_請求情報関連. A second pass looks up each row's master name
' and unit count, clears dates on linked option rows where the parent row has none, and sets the
' billing counts. Rows over 30 days that carry the improvement addition are removed unless the
' calculation mode keeps them, and Calc請求回数_Make提供票の後 then works on the returned list.
Option Explicit On

Imports System.Runtime

Imports FCLib

Partial Public Class cV4_請求_基本
    Inherits cV4_提供票_月間DB_データ

    '------------------------------------------------------
    'Screen用
    Public Is明細行 As Boolean

    '＜請求用＞  bool系は提供票データクラスで定義済み
    '≪共通系≫
    Public 予定_請求回数 As Integer
    ''' <summary>
    ''' Billing counts for plan and actual. Make提供票 copies them from the actual counts, except for
    ''' kinds 65 and 66, where it sets them to 1.
    ''' </summary>
    Public 実績_請求回数 As Integer

    '公費を含めた請求金額
    Public 公費含む回数 As Integer()
    ''' <summary>
    ''' Clear数値など_請求情報関連 allocates each 公費含む array with nine elements, indexes 0 to 8, so all of
    ''' them share the bounds of 公費含む回数.
    ''' </summary>
    Public 公費含むサービス単位数_金額 As Integer()

    '種類・区分等単位数
    Public 公費含む種類支給限度基準内単位数 As Integer()
    ''' <summary>
    ''' Sized together with 公費含む回数, so the same index can be used across all the 公費含む arrays.
    ''' </summary>
    Public 公費含む区分支給限度基準内単位数 As Integer()

    '公費別情報
    Public 公費請求額() As Integer
    ''' <summary>
    ''' 公費請求額 and 公費本人負担額 get three elements each, indexes 0 to 2, when Clear数値など_請求情報関連 runs.
    ''' </summary>
    Public 公費本人負担額() As Integer

    '↓↓負担に関する変数↓↓
    Public 公費含む区分支給限度対象外_単位数 As Integer()
    ''' <summary>
    ''' Allocated with the same nine elements as 公費含む回数.
    ''' </summary>
    Public 公費含む公費別請求額 As Integer()
    Public 公費含む利用者負担額 As Integer()

#Region "請求関係追加ツール"

    ''' <summary>
    ''' Assigns brand-new zero-filled arrays rather than zeroing the existing ones in place, so any
    ''' other object that still holds the old arrays keeps its values. Make提供票 calls it on every
    ''' option clone, which starts each clone's public-expense figures at zero whatever Cloneスケジュール
    ''' carried over from the parent.
    ''' </summary>
    Public Shared Sub Clear数値など_請求情報関連(ByVal io提供票データ As cV4_請求_基本)
        With io提供票データ
            ' New Integer(8) has upper bound 8, so it has nine slots. UBound then gives 8, which
            ' sizes every following array the same way.
            .公費含む回数 = New Integer(8) {}
            .公費含むサービス単位数_金額 = New Integer(UBound(.公費含む回数)) {}
            .公費含む種類支給限度基準内単位数 = New Integer(UBound(.公費含む回数)) {}
            .公費含む区分支給限度基準内単位数 = New Integer(UBound(.公費含む回数)) {}
            .公費含む区分支給限度対象外_単位数 = New Integer(UBound(.公費含む回数)) {}
            .公費含む公費別請求額 = New Integer(UBound(.公費含む回数)) {}
            .公費含む利用者負担額 = New Integer(UBound(.公費含む回数)) {}

            ' Upper bound 2 gives three slots. 公費本人負担額 copies this size through UBound.
            .公費請求額 = New Integer(2) {}
            .公費本人負担額 = New Integer(UBound(.公費請求額)) {}

        End With
    End Sub

    '-------------------------------------------------------------
    '           提供票データ（スケジュール）─> 請求データ
    '-------------------------------------------------------------
    Public Shared Function Make提供票(ByVal ソート順 As en.ソート_請求_基本,
                              ByVal iプランまたは実績 As FCLib.en.プランまたは実績,
                              ByVal i請求_月単位情報 As cV4_請求_月単位情報,
                              ByRef iスケジュールリスト As List(Of cV4_提供票_月間DB_データ),
                              ByRef i公費リスト As List(Of c請求_公費情報)) As List(Of cV4_請求_基本)

        ' Works on a copy, so the sort below does not reorder the list the caller passed in.
        Dim SchList事業所抽出と行展開済 As New List(Of cV4_提供票_月間DB_データ)
        For Each cur As cV4_提供票_月間DB_データ In iスケジュールリスト
            SchList事業所抽出と行展開済.Add(cur)
        Next
        ' Fixes the order of the parent groups in the output. Each parent's option clones are
        ' still added directly after it, whatever the comparer does.
        SchList事業所抽出と行展開済.Sort(New cソート_提供票Load直後_居宅系時間_短期系_用具_親子順)

        ' Filled in dispatch order: each parent row, then one clone per option code, so a parent
        ' and its options sit next to each other.
        Dim lstWith請求情報 As New List(Of cV4_請求_基本)
        For Each cur As cV4_提供票_月間DB_データ In SchList事業所抽出と行展開済
            With cur
                Select Case (.intサービス種類)
                    ' These kinds only show a message box and add no row, so their schedules do
                    ' not appear in the result.
                    Case 11, 12, 13, 14, 17, 23, 26, 31, 34, 61, 62, 63, 64, 67, 71, 72, 73, 74, 75
                        MsgBox("Make提供票(): 未定義")
                    ' Kind 99 adds only the parent row, with no option expansion.
                    Case 99
                        Dim 親行 As New cV4_月間スケジュール99_保険外(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)

                    ' Shared pattern: wrap the row, copy the actual counts into the billing
                    ' counts, add it, then add one clone per option service code with fresh
                    ' public-expense arrays.
                    Case 15
                        Dim 親行 As New cV4_月間スケジュール15_通所介護(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            ' Each option row starts as a copy of the parent and differs in its
                            ' service code.
                            Dim オプション行 As cV4_月間スケジュール15_通所介護 = cV4_月間スケジュール15_通所介護.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            ' Replaces the public-expense arrays on the clone only; the parent's
                            ' arrays stay as they were.
                            Clear数値など_請求情報関連(オプション行)
                            親行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 16
                        Dim 親行 As New cV4_月間スケジュール16_通所リハ(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール16_通所リハ = cV4_月間スケジュール16_通所リハ.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    ' For this kind both billing counts are fixed at 1, whatever the actual count
                    ' is.
                    Case 65
                        Dim 親行 As New cV4_月間スケジュール65_予防通所介護(cur)
                        親行.予定_請求回数 = 1
                        親行.実績_請求回数 = 1
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール65_予防通所介護 = cV4_月間スケジュール65_予防通所介護.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    ' Same as kind 65: billing counts are fixed at 1.
                    Case 66
                        Dim 親行 As New cV4_月間スケジュール66_予防通所リハ(cur)
                        親行.予定_請求回数 = 1
                        親行.実績_請求回数 = 1
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール66_予防通所リハ = cV4_月間スケジュール66_予防通所リハ.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 22
                        Dim 親行 As New cV4_月間スケジュール22_短期老健(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール22_短期老健 = cV4_月間スケジュール22_短期老健.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 25
                        Dim 親行 As New cV4_月間スケジュール25_予防短期老健(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール25_予防短期老健 = cV4_月間スケジュール25_予防短期老健.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 52
                        Dim 親行 As New cV4_月間スケジュール52_保健施設(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール52_保健施設 = cV4_月間スケジュール52_保健施設.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next

                    ' One case handles two kinds, and the numeric check below picks the class: 51
                    ' goes to the welfare-facility class, anything else in this case goes to the
                    ' 54 class.
                    Case 51, 54
                        If (51 = .intサービス種類) Then
                            Dim 親行 As New cV4_月間スケジュール51_福祉施設(cur)
                            親行.予定_請求回数 = 親行.予定_実回数
                            親行.実績_請求回数 = 親行.実績_実回数
                            親行.Is明細行 = True
                            lstWith請求情報.Add(親行)
                            For Each コード In 親行.Getオプション_サービスコード_リスト
                                Dim オプション行 As cV4_月間スケジュール51_福祉施設 = cV4_月間スケジュール51_福祉施設.Cloneスケジュール(親行)
                                オプション行.サービスコード = コード
                                Clear数値など_請求情報関連(オプション行)
                                オプション行.Is明細行 = True
                                lstWith請求情報.Add(オプション行)
                            Next
                        Else
                            Dim 親行 As New cV4_月間スケジュール54_小規模特養(cur)
                            親行.予定_請求回数 = 親行.予定_実回数
                            親行.実績_請求回数 = 親行.実績_実回数
                            親行.Is明細行 = True
                            lstWith請求情報.Add(親行)
                            For Each コード In 親行.Getオプション_サービスコード_リスト
                                Dim オプション行 As cV4_月間スケジュール54_小規模特養 = cV4_月間スケジュール54_小規模特養.Cloneスケジュール(親行)
                                オプション行.サービスコード = コード
                                Clear数値など_請求情報関連(オプション行)
                                オプション行.Is明細行 = True
                                lstWith請求情報.Add(オプション行)
                            Next
                        End If
                    Case 21
                        Dim 親行 As New cV4_月間スケジュール21_短期生活(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール21_短期生活 = cV4_月間スケジュール21_短期生活.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 24
                        Dim 親行 As New cV4_月間スケジュール24_予防短期生活(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール24_予防短期生活 = cV4_月間スケジュール24_予防短期生活.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 32
                        Dim 親行 As New cV4_月間スケジュール32_認知GH(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール32_認知GH = cV4_月間スケジュール32_認知GH.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 37
                        Dim 親行 As New cV4_月間スケジュール37_予防認知GH(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール37_予防認知GH = cV4_月間スケジュール37_予防認知GH.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    ' Kind 36 is tested first. Every other value in this case, which can only be
                    ' 33, takes the Else branch.
                    Case 33, 36
                        If (36 = .intサービス種類) Then
                            Dim 親行 As New cV4_月間スケジュール36_地域密着型特定施設(cur)
                            親行.予定_請求回数 = 親行.予定_実回数
                            親行.実績_請求回数 = 親行.実績_実回数
                            親行.Is明細行 = True
                            lstWith請求情報.Add(親行)
                            For Each コード In 親行.Getオプション_サービスコード_リスト
                                Dim オプション行 As cV4_月間スケジュール33_特定施設 = cV4_月間スケジュール33_特定施設.Cloneスケジュール(親行)
                                オプション行.サービスコード = コード
                                Clear数値など_請求情報関連(オプション行)
                                オプション行.Is明細行 = True
                                lstWith請求情報.Add(オプション行)
                            Next
                        Else
                            Dim 親行 As New cV4_月間スケジュール33_特定施設(cur)
                            親行.予定_請求回数 = 親行.予定_実回数
                            親行.実績_請求回数 = 親行.実績_実回数
                            親行.Is明細行 = True
                            lstWith請求情報.Add(親行)
                            For Each コード In 親行.Getオプション_サービスコード_リスト
                                Dim オプション行 As cV4_月間スケジュール33_特定施設 = cV4_月間スケジュール33_特定施設.Cloneスケジュール(親行)
                                オプション行.サービスコード = コード
                                Clear数値など_請求情報関連(オプション行)
                                オプション行.Is明細行 = True
                                lstWith請求情報.Add(オプション行)
                            Next
                        End If
                    Case 35
                        Dim 親行 As New cV4_月間スケジュール35_予防特定施設(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール35_予防特定施設 = cV4_月間スケジュール35_予防特定施設.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 38
                        Dim 親行 As New cV4_月間スケジュール38_短期認知GH(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール38_短期認知GH = cV4_月間スケジュール38_短期認知GH.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 39
                        Dim 親行 As New cV4_月間スケジュール39_予防短期認知GH(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数

                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール39_予防短期認知GH = cV4_月間スケジュール39_予防短期認知GH.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 27
                        Dim 親行 As New cV4_月間スケジュール27_短期特定施設(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール27_短期特定施設 = cV4_月間スケジュール27_短期特定施設.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case 28
                        Dim 親行 As New cV4_月間スケジュール28_短期地域特定施設(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール28_短期地域特定施設 = cV4_月間スケジュール28_短期地域特定施設.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                End Select

                ' A second, separate Select on the string kind runs for every row after the first
                ' one. It handles 2A, 2B and 55 here. A row that matches neither Select produces
                ' nothing.
                Select Case (.strサービス種類)
                    Case "2A"
                        Dim 親行 As New cV4_月間スケジュール2A_短期医療院(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール2A_短期医療院 = cV4_月間スケジュール2A_短期医療院.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case "2B"
                        Dim 親行 As New cV4_月間スケジュール2B_予防短期医療院(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール2B_予防短期医療院 = cV4_月間スケジュール2B_予防短期医療院.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                    Case "55"
                        Dim 親行 As New cV4_月間スケジュール55_介護医療院(cur)
                        親行.予定_請求回数 = 親行.予定_実回数
                        親行.実績_請求回数 = 親行.実績_実回数
                        親行.Is明細行 = True
                        lstWith請求情報.Add(親行)
                        For Each コード In 親行.Getオプション_サービスコード_リスト
                            Dim オプション行 As cV4_月間スケジュール55_介護医療院 = cV4_月間スケジュール55_介護医療院.Cloneスケジュール(親行)
                            オプション行.サービスコード = コード
                            Clear数値など_請求情報関連(オプション行)
                            オプション行.Is明細行 = True
                            lstWith請求情報.Add(オプション行)
                        Next
                End Select
            End With
        Next

        '請求情報
        Dim cur親 As cV4_請求_基本 = Nothing
        ' Counter used only by the no-op line below as a breakpoint hook; it has no effect on the
        ' result.
        Dim pk As Integer = 0   'debug用
        '↓↓↓予定実績日付をSet↓↓↓
        Dim IsオプションSet済み As New List(Of cV4_請求_基本)
        ' cur親 is the latest row whose Isオプション行 is False. Because each parent is added just before
        ' its clones, option rows that follow it are compared with that parent.
        For Each ch As cV4_請求_基本 In lstWith請求情報
            If (8 = pk) Then pk = pk
            pk += 1
            IsオプションSet済み.Add(ch)

            '親行
            If Not ch.Isオプション行 Then cur親 = ch

            ' Both defaults stay in place if the master lookup does not fill them.
            Dim サービスコード名称 As String = ""
            Dim サービス単位数 As Integer = 0
            ' The lookup key is the kind string followed by the service code, and the date is the
            ' first day of the target month. For example, kind "15" with code "1234" gives key
            ' "151234".
            ServiceCodeManager.GetKaigoMasterNameAndTanniSu_V4(FCLib.fc.d日付関係.西暦YM_Int2Date月初(ch.対象年月), ch.strサービス種類 & ch.サービスコード, サービスコード名称, サービス単位数)
            Dim サービス種類名称 As String = ""
            ' Rows flagged as over 30 days get the prefix "30日超" in front of the master name.
            If (ch.Is加減算M_短期系_30日超え) Then サービス種類名称 = "30日超"
            ch.サービスコード名称 = サービス種類名称 & サービスコード名称
            ch.サービス単位数 = サービス単位数

            ' Only option rows have their dates rebuilt and their billing counts reset here.
            ' Parent counts were already set in the first loop.
            If (ch.Isオプション行) Then
                ' Takes the option row's dates from its own option date list for this service code
                ' before any clearing by the parent.
                ch.Copy日付リスト_オプション日付リストから(ch.サービスコード)
                ' For options that follow the parent, a day on which the parent has status 0 is
                ' also set to 0 on the option, separately for plan and for actual.
                If ch.Isオプション行_親と連動(ch.サービスコード) Then
                    ' In this edition, a day where the other-department consultation fee applies
                    ' is cleared only for options tied to that fee. On other days the plain rule
                    ' holds. Example: parent plan status 0 on day 5, and day 5 is not a fee day,
                    ' so the option's plan day 5 becomes 0.
                    If (FCLib.fc.Is介護医療院版) Then
                        For day As Integer = 1 To 31
                            Dim stt As Integer
                            stt = cur親.Get日付(FCLib.en.プランまたは実績.プラン, day, "")
                            If (0 = stt) Then
                                If (ch.Is他科受診時費用_対象日に算定(FCLib.en.プランまたは実績.プラン, day)) Then
                                    If (ch.Isオプション行_他科受診時費用と連動(ch.サービスコード)) Then ch.Set予定_日付(day, 0)
                                Else
                                    ch.Set予定_日付(day, 0)
                                End If
                            End If
                            stt = cur親.Get日付(FCLib.en.プランまたは実績.実績, day, "")
                            If (0 = stt) Then
                                If ch.Is他科受診時費用_対象日に算定(FCLib.en.プランまたは実績.実績, day) Then
                                    If ch.Isオプション行_他科受診時費用と連動(ch.サービスコード) Then ch.Set実績_日付(day, 0)
                                Else
                                    ch.Set実績_日付(day, 0)
                                End If
                            End If
                        Next
                    Else
                        ' Plain rule: each day from 1 to 31 where the parent's plan or actual
                        ' status is 0 is cleared on the option for that same side.
                        For day As Integer = 1 To 31
                            Dim stt As Integer
                            stt = cur親.Get日付(FCLib.en.プランまたは実績.プラン, day, "")
                            If (0 = stt) Then ch.Set予定_日付(day, 0)
                            stt = cur親.Get日付(FCLib.en.プランまたは実績.実績, day, "")
                            If (0 = stt) Then ch.Set実績_日付(day, 0)
                        Next
                    End If
                End If

                ' Set after the date edits above, so the counts are read from the adjusted row.
                ch.予定_請求回数 = ch.予定_実回数
                ch.実績_請求回数 = ch.実績_実回数
            End If
        Next ch

        ' In the mode that bills the excess and the over-30-day schedules as private cost, every
        ' row is kept. Otherwise, over-30-day rows whose code is an improvement addition are
        ' removed.
        If c介護職員処遇改善_加算率.Is処遇改善加算_超過分単位数に対しても請求計算する = c介護職員処遇改善_加算率.en介護職員処遇改善加算_計算方法.超過分と30日超過スケジュールを自費分として計算する Then
        Else
            ' Walks the list from the last row, so RemoveAt at the current index never moves rows
            ' that have not been visited yet.
            Dim 逆順リスト As New cFor(Of cV4_請求_基本)(IsオプションSet済み, cFor(Of cV4_請求_基本).en処理順.最後から)
            For Each ch As cV4_請求_基本 In 逆順リスト
                If ch.Is30日超スケジュール AndAlso c介護職員処遇改善_加算率.f_Is介護職員処遇改善加算(ch.strサービス種類, ch.サービスコード) Then IsオプションSet済み.RemoveAt(逆順リスト._pInt処理中Index)
            Next
        End If

        ' Debug output only: it notes that the home-care edition still needs the billing counts
        ' recalculated.
        System.Diagnostics.Debug.Print("cV4_請求_基本：Make提供票() 居宅版は請求回数の再計算を行う必要あり！")
        ' Returns the filtered list, which can be shorter than lstWith請求情報.
        Return IsオプションSet済み

    End Function
    ''' <summary>
    ''' Meant to run on the list Make提供票 returns. It calculates the billing counts first and then
    ''' the units or amounts, and the second call gets only the list.
    ''' </summary>
    Public Shared Sub Calc請求回数_Make提供票の後(ByVal iプランまたは実績 As FCLib.en.プランまたは実績,
                                 ByVal io親とオプション行の合成リスト As List(Of cV4_請求_基本),
                                 ByVal i公費リスト As List(Of c請求_公費情報),
                                 ByVal i月単位情報 As cV4_請求_月単位情報)
        ' Runs first, so the unit or amount step that follows works on rows whose counts are
        ' already set.
        calc請求回数(iプランまたは実績, io親とオプション行の合成リスト, i公費リスト, i月単位情報)
        calc請求_サービス単位数または金額(io親とオプション行の合成リスト)
    End Sub
#End Region

End Class
