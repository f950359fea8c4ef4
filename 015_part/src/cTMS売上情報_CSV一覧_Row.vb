' Totals one table row of sales figures from a list of TMS sales records.
' sum金額AtTMSアップロード_CSVデータ一覧 adds each record that is not a detail record into private running
' sums, and the read-only properties expose those sums. The sums start at zero and are never
' reset, so a second call adds onto the earlier totals.
Imports FCLib

Public Class cTMS売上情報_CSV一覧_Row
    Private m総売上 As Integer
    Private m国保連分 As Integer
    Private m利用者総額 As Integer
    Private m介護保険分 As Integer
    Private m保険外分 As Integer
    Private mその他分 As Integer

    Public ReadOnly Property 総売上 As Integer
        Get
            Return m総売上
        End Get
    End Property

    Public ReadOnly Property 国保連分 As Integer
        Get
            Return m国保連分
        End Get
    End Property

    Public ReadOnly Property 利用者総額 As Integer
        Get
            Return m利用者総額
        End Get
    End Property

    Public ReadOnly Property 介護保険分 As Integer
        Get
            Return m介護保険分
        End Get
    End Property

    Public ReadOnly Property 保険外分 As Integer
        Get
            Return m保険外分
        End Get
    End Property

    Public ReadOnly Property その他分 As Integer
        Get
            Return mその他分
        End Get
    End Property

    Public Sub sum金額AtTMSアップロード_CSVデータ一覧(ByVal iTMSデータ_CSVリスト As List(Of cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ))
        Dim tms As cデータ_TMS_アップロード用_売上情報データ.cTMS_売上情報データ
        For Each tms In iTMSデータ_CSVリスト
            If tms.is明細系レコード Then
                Continue For
            End If

            Me.m総売上 += tms.費用総額
            Me.m国保連分 += tms.保険請求額 + tms.公費負担額
            Me.m利用者総額 += tms.利用者分総額

            ' Categories 6, 7, 8 and 9 send the user payment to 保険外分. Every other category,
            ' including unknown ones, counts it together with 公費本人負担額 under 介護保険分. Example: a
            ' category 6 record with 利用者負担額 500 and 限度額超過分金額 200 adds 700 to 保険外分.
            If fc.ToInt(tms.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._6_付帯サービス OrElse _
                fc.ToInt(tms.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._7_単独サービス OrElse _
                fc.ToInt(tms.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._8_居住サービス Then
                Me.m保険外分 += tms.利用者負担額

            ElseIf fc.ToInt(tms.レコード区分, False) = cデータ_TMS_アップロード用_売上情報データ.レコード区分._9_30日超ショートステイ Then
                Me.m保険外分 += tms.利用者負担額
            Else
                Me.m介護保険分 += tms.利用者負担額 + tms.公費本人負担額
            End If
            Me.m保険外分 += tms.限度額超過分金額
            ' The reductions are subtracted, so その他分 becomes negative whenever they are positive.
            Me.mその他分 -= (tms.社福軽減分 + tms.制度１軽減分 + tms.制度３軽減分)

        Next
    End Sub

End Class
