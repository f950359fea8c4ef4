' Tallies TMS sales records into one statistics row per category, then fills a grand-total row.
' The constructor copies the caller's selection flags into checkValues in 集計idx order, and
' s_sum統計情報 uses those flags to decide which categories are counted. The selection parameters can
' narrow some categories further, to one office and service type. 集計種類名称 holds display names in
' the same index order, with the total last. The statistics list passed in must follow that layout
' too: one row per 集計idx value from 0 upward, then the total row last.
Option Strict Off
Option Explicit On

Imports System.Reflection
Imports FCLib

Public Class cTMS売上情報_集計

    Private TMS集計パラメータ As New cTMS集計パラメータ

#Region "定数定義"
    ''' <summary>
    ''' Entries 0 to 10 line up with idxサービス提供費 through idx30日超ショートステイ, and the final entry names
    ''' the total row. The 居住サービス name comes from xConst rather than a literal.
    ''' </summary>
    Public Shared 集計種類名称() As String = New String() {
        "サービス提供費",
        "居宅介護支援費",
        "介護予防支援費",
        "医療保険分",
        "特定入所者サービス費",
        "特別療養費",
        "特定治療",
        "付帯サービス",
        "単独サービス",
        xConst.Get居住サービス_名称(),
        "30日超ショートステイ",
        "　合　　　計"
    }

    ''' <summary>
    ''' Holds one flag per 集計idx value, in enum order. The constructor builds it, and is行チェックあり
    ''' reads it directly by index.
    ''' </summary>
    Private checkValues As Boolean()


    ''' <summary>
    ''' idx非選択 (-1) marks a record that matched no category or was excluded. The other values run
    ''' from 0 to 10 and index both checkValues and the statistics list.
    ''' </summary>
    Public Enum 集計idx
        idx非選択 = -1
        idxサービス提供費
        idx居宅介護支援費
        idx予防居宅介護支援費
        idx医療保険分
        idx特定入所者サービス費
        idx特別療養費
        idx特定治療
        idx付帯サービス
        idx単独サービス
        idx居住サービス
        idx30日超ショートステイ
    End Enum

#End Region

#Region "メソッド"

    ''' <summary>
    ''' The is flags choose which categories are counted. Each pair of FK事業所 and サービス種類 selections
    ''' limits one category to a single office and service type. An empty office string means every
    ''' row is counted; for 単独 and 居住, which have only a service type, an empty string or "0" means
    ''' every row is counted.
    ''' </summary>
    Public Class cTMS集計パラメータ
        Public selectedサービス提供費_FK事業所 As String
        Public selectedサービス提供費_サービス種類 As String
        Public selected付帯サービス_FK事業所 As String
        Public selected付帯サービス_サービス種類 As String
        Public selected単独サービス_サービス種類 As String
        Public selected居住サービス_サービス種類 As String
        Public selected特定入所者サービス費_FK事業所 As String
        Public selected特定入所者サービス費_サービス種類 As String
        Public selected特別療養費_FK事業所 As String
        Public selected特別療養費_サービス種類 As String
        Public selected特定治療_FK事業所 As String
        Public selected特定治療_サービス種類 As String

        Public isサービス提供費 As Boolean
        Public is居宅介護支援費 As Boolean
        Public is予防居宅介護支援費 As Boolean
        Public is医療保険分 As Boolean
        Public is特定入所者サービス費 As Boolean
        Public is特別療養費 As Boolean
        Public is特定治療 As Boolean
        Public is付帯サービス As Boolean
        Public is単独サービス As Boolean
        Public is居住サービス As Boolean
        Public is30日超ショートステイ As Boolean
    End Class

    ''' <summary>
    ''' The private parameterless constructor leaves checkValues unset, so outside callers must use
    ''' the public constructor.
    ''' </summary>
    Private Sub New()
    End Sub

    ''' <summary>
    ''' The flags are read in the exact order of 集計idx, so a new category needs its flag added here
    ''' at the matching position.
    ''' </summary>
    Public Sub New(ByVal argTMS集計パラメータ As cTMS集計パラメータ)
        Me.TMS集計パラメータ = argTMS集計パラメータ
        With TMS集計パラメータ
            Me.checkValues = New Boolean() {
                .isサービス提供費,
                .is居宅介護支援費,
                .is予防居宅介護支援費,
                .is医療保険分,
                .is特定入所者サービス費,
                .is特別療養費,
                .is特定治療,
                .is付帯サービス,
                .is単独サービス,
                .is居住サービス,
                .is30日超ショートステイ
            }
        End With
    End Sub

    ''' <summary>
    ''' Adds each usable record into the statistics row chosen by its record category, then adds
    ''' every category row into the last row. Rows are only ever added to and never cleared, so the
    ''' caller supplies the starting values.
    ''' </summary>
    Public Sub s_sum統計情報(ByVal io統計情報_リスト As List(Of dlgTMSデータ_集計情報.cTMS_統計情報), ByVal iTMSデータ_CSVリスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))

        For Each tms売上情報 As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ In iTMSデータ_CSVリスト

            Dim t As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ = tms売上情報

            If tms売上情報.is明細系レコード Then  '合計行を計上する場合は不要
                Continue For
            End If

            '============================================================================================================
            '集計対象項目の選択
            '============================================================================================================
            Dim idx As 集計idx = 集計idx.idx非選択
            Dim selectedFK事業所サービス提供 As String, selectedFK事業所付帯 As String, selectedFK事業所特定入所 As String, selectedFK事業所特療 As String, selectedFK事業所特定 As String

            ' Order matters here. Service types "43" and "46" under category 1 are tested before
            ' the general category-1 branch, which would otherwise take them. Those two types are
            ' never filtered by office.
            If (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._1_サービス提供 AndAlso "43" = t.サービス種類) Then
                idx = 集計idx.idx居宅介護支援費

            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._1_サービス提供 AndAlso "46" = t.サービス種類) Then
                idx = 集計idx.idx予防居宅介護支援費

            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._1_サービス提供) Then
                idx = 集計idx.idxサービス提供費
                selectedFK事業所サービス提供 = TMS集計パラメータ.selectedサービス提供費_FK事業所
                ' The empty branch lets the record through. When an office is set, both the office
                ' and the service type must match, or the record is dropped. Example: with office
                ' A and type 11 selected, a category-1 record from office A with type 12 is
                ' dropped.
                If selectedFK事業所サービス提供 = "" Then  '選択行はなし、全行合計する、と解釈する
                ElseIf selectedFK事業所サービス提供 = t.FK_事業所 AndAlso TMS集計パラメータ.selectedサービス提供費_サービス種類 = t.サービス種類 Then
                Else
                    Continue For
                End If


            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._5_医療保険分) Then
                '============================================================================================================
                '   このレコードは全て集計する
                '============================================================================================================
                idx = 集計idx.idx医療保険分


            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._6_付帯サービス) Then
                idx = 集計idx.idx付帯サービス
                selectedFK事業所付帯 = TMS集計パラメータ.selected付帯サービス_FK事業所
                If selectedFK事業所付帯 = "" Then  '選択行はなし、全行合計する、と解釈する
                ElseIf selectedFK事業所付帯 = t.FK_事業所 AndAlso TMS集計パラメータ.selected付帯サービス_サービス種類 = t.サービス種類 Then
                Else
                    Continue For
                End If

            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._7_単独サービス) Then
                idx = 集計idx.idx単独サービス
                Dim selectedサービス種類 As String = TMS集計パラメータ.selected単独サービス_サービス種類
                ' Only the service type is compared here; the office is never checked.
                If selectedサービス種類 = "0" OrElse selectedサービス種類 = "" Then  '選択行はなし、全行合計する、と解釈する
                ElseIf t.サービス種類 = selectedサービス種類 Then
                Else
                    Continue For
                End If

            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._8_居住サービス AndAlso Me.is行チェックあり(集計idx.idx居住サービス)) Then
                idx = 集計idx.idx居住サービス
                Dim selectedサービス種類 As String = TMS集計パラメータ.selected居住サービス_サービス種類
                If selectedサービス種類 = "0" OrElse selectedサービス種類 = "" Then  '選択行はなし、全行合計する、と解釈する
                ElseIf t.サービス種類 = selectedサービス種類 Then
                Else
                    Continue For
                End If

            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._2_特定入所者サービス費) Then
                idx = 集計idx.idx特定入所者サービス費
                selectedFK事業所特定入所 = TMS集計パラメータ.selected特定入所者サービス費_FK事業所
                If selectedFK事業所特定入所 = "" Then  '選択行はなし、全行合計する、と解釈する
                ElseIf selectedFK事業所特定入所 = t.FK_事業所 AndAlso TMS集計パラメータ.selected特定入所者サービス費_サービス種類 = t.サービス種類 Then
                Else
                    Continue For
                End If

            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._4_特別療養費 AndAlso Me.is行チェックあり(集計idx.idx特別療養費)) Then
                idx = 集計idx.idx特別療養費
                selectedFK事業所特療 = TMS集計パラメータ.selected特別療養費_FK事業所
                If selectedFK事業所特療 = "" Then  '選択行はなし、全行合計する、と解釈する
                ElseIf selectedFK事業所特療 = t.FK_事業所 AndAlso TMS集計パラメータ.selected特別療養費_サービス種類 = t.サービス種類 Then
                Else
                    Continue For
                End If

            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._3_特定治療) Then
                idx = 集計idx.idx特定治療
                selectedFK事業所特定 = TMS集計パラメータ.selected特定治療_FK事業所
                If selectedFK事業所特定 = "" Then  '選択行はなし、全行合計する、と解釈する
                ElseIf selectedFK事業所特定 = t.FK_事業所 AndAlso TMS集計パラメータ.selected特定治療_サービス種類 = t.サービス種類 Then
                Else
                    Continue For
                End If

            ElseIf (fc.ToInt(t.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._9_30日超ショートステイ) Then
                ' Records in this category are counted with no office or service-type filter.
                idx = 集計idx.idx30日超ショートステイ

            End If

            '============================================================================================================
            'チェックされている列のみ値を集計する
            '============================================================================================================
            If idx >= 0 Then
                If Me.is行チェックあり(idx) Then
                    With io統計情報_リスト(idx)
                        .費用合計 += t.費用総額
                        .保険請求額 += t.保険請求額
                        .公費請求額 += t.公費負担額
                        .利用者負担額 += (t.利用者負担額 + t.公費本人負担額)
                        .社福軽減額 += t.社福軽減分
                        .制度１軽減額 += t.制度１軽減分
                        .制度３軽減額 += t.制度３軽減分
                        .限度額超過分 += t.限度額超過分金額
                        .利用者分総額 += t.利用者分総額
                    End With
                End If
            End If


        Next

        '=============================================================================================================
        '合計行へ集計
        '=============================================================================================================
        Dim i As Integer = io統計情報_リスト.Count - 1
        ' The upper bound Count-2 stops before the total row itself. Every category row is added,
        ' whether its category was selected or not.
        For ix As Integer = 0 To io統計情報_リスト.Count - 1 - 1

            For Each p As System.Reflection.MemberInfo In io統計情報_リスト(ix).GetType.GetMembers()
                ' プロパティならば
                If p.MemberType = System.Reflection.MemberTypes.Property Then
                    ' Values come back as Object and are converted to Integer under Option Strict
                    ' Off, so every property must hold a value that converts to Integer.
                    Dim v As Integer = CType(p, PropertyInfo).GetValue(io統計情報_リスト(ix), Nothing)

                    Dim v合計 As Integer = CType(p, PropertyInfo).GetValue(io統計情報_リスト(i), Nothing)
                    CType(p, PropertyInfo).SetValue(io統計情報_リスト(i), v合計 + v, Nothing)
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Looks up the flag for idx. idx非選択 (-1) would fall outside the array, so callers either check
    ''' idx &gt;= 0 first or pass a fixed category.
    ''' </summary>
    Private Function is行チェックあり(ByVal idx As 集計idx) As Boolean
        Return checkValues(idx)
    End Function

#End Region

End Class
