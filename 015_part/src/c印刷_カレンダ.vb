Imports FCLib

''' <summary>
''' The month calendar page of a resident's plan: a week-by-week grid of the month, each day listing the
''' service kinds planned on it (DB月間プラン_リスト). Coordinates are the printer units of the provision slip.
''' </summary>
Public Class c印刷_カレンダ
    Private Const 左 As Integer = 60, 上 As Integer = 220, 幅 As Integer = 370, 高さ As Integer = 300

    Public Sub printカレンダ(ByVal i請求計算情報 As c請求_利用者情報, ByVal io印刷データ As List(Of List(Of c印刷_Cell)))
        Dim page As New List(Of c印刷_Cell)
        With i請求計算情報
            Dim 月初 As Date = .請求年月_月初
            Dim 表題 As New c印刷_Cell(page, 左, 60, 幅 * 7, 80, Color.White, fc.d日付関係.和暦YM(月初, False) & "　月間カレンダ　　" & .氏名 & " 様", "ＭＳ ゴシック", 16, en.印刷_枠指定.あり_枠あり)
            Dim 曜日() As String = {"日", "月", "火", "水", "木", "金", "土"}
            For w As Integer = 0 To 6
                Dim h As New c印刷_Cell(page, 左 + 幅 * w, 上 - 60, 幅, 60, Color.White, 曜日(w)) With {.TextAlignH = en.印刷セル_テキスト印刷位置.中央}
            Next
            Dim 列 As Integer = 月初.DayOfWeek
            Dim 行 As Integer = 0
            For d As Integer = 1 To Date.DaysInMonth(月初.Year, 月初.Month)
                Dim 日 As Integer = d
                Dim 種類 As IEnumerable(Of String) = .DB月間プラン_リスト.Where(Function(m) m.サービス開始日時.Day = 日).Select(Function(m) c請求_基本.Getサービス種類名称(m.対象_サービス種類, en.Getサービス種類名称_オプション.カレンダー表示名称)).Distinct
                Dim c As New c印刷_Cell(page, 左 + 幅 * 列, 上 + 高さ * 行, 幅, 高さ, Color.White, CStr(d))
                c.Text2 = String.Join(vbCrLf, 種類)
                列 += 1
                If 列 = 7 Then 列 = 0 : 行 += 1
            Next
        End With
        io印刷データ.Add(page)
    End Sub
End Class
