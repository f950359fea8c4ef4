Option Explicit On

Imports FCLib

''' <summary>
''' One public-expense (公費) certificate of a user for the billing month. The programme data
''' (legal number, rate, service types) come from the table of m公費情報.
''' </summary>
Public Class c請求_公費情報

    ''' <summary>The programme row of m公費情報 that callers read (order, caption, legal number, rate).</summary>
    Public Structure KOHI_INFX
        Dim hyojiIndex As Integer
        Dim caption As String
        Dim hobetu As Integer
        Dim percent As Integer
        Dim IsHokenKyufuritu As Boolean
    End Structure

    Public 対象年月 As Date
    Public 項番 As Integer
    Public 公費負担者番号, 公費受給者番号, 制度 As String
    Public 有効期間_開始, 有効期間_終了 As Date
    Public 公費の給付率 As Integer
    Public Is保険給付率適用 As Boolean
    Public 本人負担額1 As Integer
    Public 計算用_本人負担額 As Integer
    Public サービス種類リスト As Dictionary(Of String, Boolean)
    Public Is被保番号がHの利用者 As Boolean

    ''' <summary>Reads the programme of a stored 制度 key (e.g. "12:1") as of i日付; an unknown key gives an empty row.</summary>
    Public Shared Sub Get公費制度情報(ByVal i制度 As String, ByVal i日付 As Date, ByRef o制度 As KOHI_INFX, ByRef oサービス種類リスト As Dictionary(Of String, Boolean))
        Dim ki As KOHI_INF = Nothing
        GetKohiSeido(i制度, i日付, ki, en.公費情報取得タイプ.公費種類略称)
        o制度 = New KOHI_INFX With {.hyojiIndex = ki.hyojiIndex, .caption = ki.caption, .hobetu = ki.hobetu, .percent = ki.percent, .IsHokenKyufuritu = ki.IsHokenKyufuritu}
        oサービス種類リスト = If(ki.dcServiceBool Is Nothing, New Dictionary(Of String, Boolean), New Dictionary(Of String, Boolean)(ki.dcServiceBool))
    End Sub

    Public Shared Sub Add(ByVal ioリスト As List(Of c請求_公費情報), ByVal i対象年月 As Date, ByVal i項番 As Integer, ByVal i公費負担者番号 As String, ByVal i公費受給者番号 As String,
                          ByVal i制度 As String, ByVal i有効期間_開始 As Date, ByVal i有効期間_終了 As Date, ByVal i公費の給付率 As Integer, ByVal iIs保険給付率考慮 As Boolean,
                          ByVal i本人負担額 As Integer, ByVal iサービス種類リスト As Dictionary(Of String, Boolean), ByVal iIs被保番号がHの利用者 As Boolean)
        ioリスト.Add(New c請求_公費情報 With {.対象年月 = i対象年月, .項番 = i項番, .公費負担者番号 = i公費負担者番号, .公費受給者番号 = i公費受給者番号, .制度 = i制度,
            .有効期間_開始 = i有効期間_開始, .有効期間_終了 = i有効期間_終了, .公費の給付率 = i公費の給付率, .Is保険給付率適用 = iIs保険給付率考慮,
            .本人負担額1 = i本人負担額, .サービス種類リスト = iサービス種類リスト, .Is被保番号がHの利用者 = iIs被保番号がHの利用者})
    End Sub

    ''' <summary>Puts the certificates in the order of the programme table (first, second, third 公費).</summary>
    Public Shared Sub 公費テーブル調整(ByVal ioリスト As List(Of c請求_公費情報))
        Dim sorted As List(Of c請求_公費情報) = ioリスト.OrderBy(Function(k) k.項番).ToList
        ioリスト.Clear()
        ioリスト.AddRange(sorted)
    End Sub

    ''' <summary>For the first three certificates: valid on i日付 and covering the service type.</summary>
    Public Shared Sub Get公費対象判定リスト(ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス種類 As String, ByVal i日付 As Date, ByRef o対象() As Boolean)
        If o対象 Is Nothing OrElse UBound(o対象) < 2 Then o対象 = New Boolean(2) {}
        For i As Integer = 0 To Math.Min(2, i公費リスト.Count - 1)
            With i公費リスト(i)
                Dim b As Boolean = False
                o対象(i) = .有効期間_開始 <= i日付 AndAlso i日付 <= .有効期間_終了 AndAlso .サービス種類リスト IsNot Nothing AndAlso .サービス種類リスト.TryGetValue(Left(iサービス種類, 2), b) AndAlso b
            End With
        Next
    End Sub

End Class
