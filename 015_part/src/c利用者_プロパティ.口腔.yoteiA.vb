' Keeps the days on which the oral-care (口腔) add-ons appear in a month's provision rows, so they
' can still be looked up by day after the rows are rebuilt. f口腔加算 builds a table of add-on code to
' name from the three facility schedules. The backup merges each matching option code's days into
' the shared list, and the lookup then reads the names set on one day from that list.
Partial Public Class c利用者_プロパティ
    Partial Public Class c部屋情報に存在しない加算_保存用

        ''' <summary>The 口腔 (oral care) add-on codes of the residential types, with their add-on names.</summary>
        Private Shared Function f口腔加算() As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)
            For Each p As KeyValuePair(Of String, String) In {
                New KeyValuePair(Of String, String)(cV4_月間スケジュール51_福祉施設.Code口腔衛生管理加算, "口腔衛生管理加算"),
                New KeyValuePair(Of String, String)(cV4_月間スケジュール51_福祉施設.Code口腔衛生管理体制加算, "口腔衛生管理体制加算"),
                New KeyValuePair(Of String, String)(cV4_月間スケジュール54_小規模特養.Code口腔衛生管理加算, "口腔衛生管理加算"),
                New KeyValuePair(Of String, String)(cV4_月間スケジュール54_小規模特養.Code口腔衛生管理体制加算, "口腔衛生管理体制加算"),
                New KeyValuePair(Of String, String)(cV4_月間スケジュール52_保健施設.Code口腔衛生管理加算, "口腔衛生管理加算"),
                New KeyValuePair(Of String, String)(cV4_月間スケジュール52_保健施設.Code口腔衛生管理体制加算, "口腔衛生管理体制加算")}
                ' A Nothing key becomes "" and is skipped. If two schedules give the same code,
                ' the first name is kept, and ContainsKey stops Add from throwing.
                If "" <> p.Key & "" AndAlso Not d.ContainsKey(p.Key) Then d.Add(p.Key, p.Value)
            Next
            Return d
        End Function

        ''' <summary>Keeps, per 口腔 add-on of the rows, the days it is set on before the rows are rebuilt.</summary>
        Shared Sub s_口腔機能維持管理XX加算_バックアップ(ByVal i予定または実績 As FCLib.en.プランまたは実績, ByVal i月単位情報 As cV4_請求_月単位情報,
                                            ByVal ioリスト As List(Of c部屋情報に存在しない加算_保存用), ByVal i提供票データ_リスト As List(Of cV4_提供票_月間DB_データ))
            Dim 口腔 As Dictionary(Of String, String) = f口腔加算()
            For Each v As cV4_提供票_月間DB_データ In i提供票データ_リスト
                For Each c As String In v.Getオプション_サービスコード_リスト
                    If Not 口腔.ContainsKey(c) Then Continue For
                    ' There is one entry per code across all rows, so a code found in several rows
                    ' adds to one entry.
                    Dim r As c部屋情報に存在しない加算_保存用 = ioリスト.Find(Function(x) x.サービスコード = c)
                    If r Is Nothing Then
                        Dim 名称 As String = "", 単位数 As Integer = 0
                        ServiceCodeManager.GetKaigoMasterNameAndTanniSu(Nothing, v.strサービス種類 & c, 名称, 単位数)
                        ' The array runs from 0 to 32, so days 1 to 32 index it directly. The
                        ' master's name is used only when it mentions 口腔.
                        r = New c部屋情報に存在しない加算_保存用 With {.サービスコード = c, .サービス名称 = If(0 < InStr(名称, "口腔"), 名称, 口腔(c)), .日付List = New Integer(32) {}}
                        ioリスト.Add(r)
                    End If
                    For i As Integer = 1 To 32
                        ' Only nonzero values are written, so a zero in a later row never erases
                        ' an earlier day. For example, row A sets day 5 to 1 and row B has 0, so
                        ' day 5 stays 1.
                        If 0 < v.Get日付(i予定または実績, i, c) Then r.日付List(i) = v.Get日付(i予定または実績, i, c)
                    Next
                Next
            Next
        End Sub

        ''' <summary>The names of the kept 口腔 add-ons that were set on day i日.</summary>
        Shared Function Is口腔機能維持管理XX加算の指定日での算定有無(ByVal i日 As Integer, ByVal iリスト As List(Of c部屋情報に存在しない加算_保存用)) As List(Of String)
            ' i日 must be from 0 to 32, or the index throws.
            Return iリスト.Where(Function(x) 0 < x.日付List(i日)).Select(Function(x) x.サービス名称).ToList
        End Function
    End Class
End Class
