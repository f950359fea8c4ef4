Imports FCLib

''' <summary>
''' One resident's claim form (様式) of an office for the 国保連 transmission: the basic-information record
''' (01), the detail (02), total (10), 特定入所者 (11), 社会福祉法人 (12) and emergency-treatment (03) records.
''' The exchange identifiers (交換情報識別番号) are codes of the 国保連 specification that are in no file of the
''' project: m交換識別番号 holds those of the master file beside the program (国保連サービスコード loads them); a key
''' it lacks gives "" and each record's check reports it (BF).
''' </summary>
Public Class cV4_データ_様式_共通
    ''' <summary>Key: CInt(type) &amp; "|" &amp; is予防 &amp; "|" &amp; is特定施設 &amp; "|" &amp; is短期.</summary>
    Public Shared ReadOnly m交換識別番号 As New Dictionary(Of String, String)

    Public FK_利用者 As String
    Public Is予防 As Boolean
    Public 様式タイプ As en.伝送様式_タイプ
    Public 伝送_01_基本情報 As c伝送データ_01_基本情報
    Public 伝送_02_明細情報_リスト As New List(Of c伝送データ_02_明細情報)
    Public 伝送_03_緊急時治療管理_入所_リスト As New List(Of c伝送データ_03_緊急時治療管理)
    Public 伝送_03_緊急時治療管理_短期_リスト As New List(Of c伝送データ_03_緊急時治療管理)
    Public 伝送_10_集計情報_リスト As New List(Of c伝送データ_10_集計情報)
    Public 伝送_11_特定入所者情報_リスト As New List(Of c伝送データ_11_特定入所者情報)
    Public 伝送_12_社会福祉法人_リスト As New List(Of c伝送データ_12_社会福祉法人)

    Public Shared Function Get交換識別番号(ByVal i様式 As en.伝送様式_タイプ, ByVal is予防 As Boolean, ByVal is特定施設 As Boolean, ByVal is短期 As Boolean) As String
        Dim ret As String = ""
        m交換識別番号.TryGetValue(CInt(i様式) & "|" & is予防 & "|" & is特定施設 & "|" & is短期, ret)
        Return ret
    End Function

    ''' <summary>
    ''' Builds the resident's form per office from the bill rows (rows of a 予防 type for the 予防 form, the others
    ''' otherwise) and adds it to the office's claim (cデータ_請求_国保連) in the list of its 様式. False when
    ''' the resident has no such row. Each total row is added to the office's claim summary (様式第一), the
    ''' resident counted once. A type's only row is its detail and its total at once (Make別表).
    ''' </summary>
    Public Shared Function Add利用者(ByVal i様式 As en.伝送様式_タイプ, ByVal i請求計算方法 As c画面_国保連or包括.en請求計算方法, ByVal i利用者 As cV4_請求_利用者情報,
                                    ByVal i別表リスト As List(Of cV4_請求_基本), ByVal io国保連データ_リスト As List(Of cデータ_請求_国保連), ByVal is予防 As Boolean, ByVal is短期 As Boolean) As Boolean
        Dim 行リスト As List(Of cV4_請求_基本) = i別表リスト.Where(Function(r) Not r.Is保険外サービス AndAlso (cV4_請求_基本.Get予防To居宅_サービス種類(r.strサービス種類) <> r.strサービス種類) = is予防).ToList
        If 0 = 行リスト.Count Then Return False
        Dim is公費() As Boolean = {0 < i利用者.公費リスト.Count, 1 < i利用者.公費リスト.Count, 2 < i利用者.公費リスト.Count}
        For Each 事業所番号 As String In 行リスト.Select(Function(r) r.事業所番号).Distinct
            Dim 様式 As New cV4_データ_様式_共通 With {.FK_利用者 = i利用者.FK_利用者, .Is予防 = is予防, .様式タイプ = i様式}
            Dim 事業所行 As List(Of cV4_請求_基本) = 行リスト.Where(Function(r) r.事業所番号 = 事業所番号).ToList
            Dim 国保連 As cデータ_請求_国保連 = cデータ_請求_国保連.Add(i利用者, 事業所番号, io国保連データ_リスト)
            If 国保連.V4_様式第一 Is Nothing Then 国保連.V4_様式第一 = New c伝送データ_様式第一(事業所行(0).FK_事業所, i利用者.請求年月_月初)
            Dim 実日数 As New Dictionary(Of String, Integer)
            For Each s As String In 事業所行.Select(Function(r) r.strサービス種類).Distinct
                Dim 種類 As String = s
                実日数(s) = Enumerable.Range(1, 31).Count(Function(d) 事業所行.Any(Function(r) r.strサービス種類 = 種類 AndAlso r.Is明細行 AndAlso 0 < r.Get日付(en.プランまたは実績.実績, d, "")))
            Next
            Dim i実日数 As Integer = If(実日数.Count = 0, 0, 実日数.Values.Max)
            様式.伝送_01_基本情報 = New c伝送データ_01_基本情報(Get交換識別番号(i様式, is予防, False, is短期))
            様式.伝送_01_基本情報.Set請求データから(i利用者, 事業所番号, i実日数)
            For Each r As cV4_請求_基本 In 事業所行
                If r.Is合計行 Then
                    Dim d10 As New c伝送データ_10_集計情報(i様式, is予防, False, is短期)
                    d10.Set請求_集計データから(i利用者, r, 実日数, is公費, CInt(i利用者.保険証情報.制限給付率))
                    d10.エラーチェック()
                    国保連.V4_様式第一.Add保険請求_サービス費用(d10.項番14_保険_単位数合計, r.費用総額, d10.項番16_保険_請求額, d10.項番19_公費1_請求額 + d10.項番22_公費2_請求額 + d10.項番25_公費3_請求額,
                                                      d10.項番17_保険_利用者負担額, 0 < 様式.伝送_10_集計情報_リスト.Count)
                    様式.伝送_10_集計情報_リスト.Add(d10)
                End If
                If r.Is明細行 Then
                    Dim d02 As New c伝送データ_02_明細情報(i様式, is予防, False, is短期)
                    d02.Set請求データから(i利用者, r, 事業所行.FirstOrDefault(Function(t) t.Is合計行 AndAlso t.strサービス種類 = r.strサービス種類), is公費)
                    d02.エラーチェック(i実日数)
                    ' An add-on registered on the month's row but given on no day is no claim line.
                    If 0 < d02.項番10_日数または回数 OrElse Not r.Isオプション行 Then 様式.伝送_02_明細情報_リスト.Add(d02)
                End If
            Next
            If Not is予防 AndAlso i利用者.特定入所者サービス費_リスト IsNot Nothing Then
                Dim n As Integer = 0
                For Each t As cV4_データ_特定入所者サービス費 In i利用者.特定入所者サービス費_リスト
                    n += 1
                    Dim d11 As New c伝送データ_11_特定入所者情報(i様式, is予防)
                    d11.Set請求_特定入所者データから(i利用者, t, 事業所番号, If(t.Is合計行, 99, n))
                    d11.エラーチェック()
                    様式.伝送_11_特定入所者情報_リスト.Add(d11)
                Next
            End If
            様式.伝送_01_基本情報.エラーチェック()
            Select Case CInt(i様式)
                Case 3 : 国保連.V4_様式第三_リスト.Add(様式)
                Case 4 : 国保連.V4_様式第四_リスト.Add(様式)
                Case 6 : If is短期 Then 国保連.V4_様式第六_短期_リスト.Add(様式) Else 国保連.V4_様式第六_リスト.Add(様式)
                Case 8 : 国保連.V4_様式第八_リスト.Add(様式)
                Case 9 : 国保連.V4_様式第九_リスト.Add(様式)
                Case Else : 国保連.V4_様式第二_リスト.Add(様式)
            End Select
        Next
        Return True
    End Function
End Class

''' <summary>
''' The basic-information record (01) of a form. Its layout is part of the 国保連 specification, in no file of
''' the project; it carries the keys the other records share and the service days.
''' </summary>
Public Class c伝送データ_01_基本情報
    Public 項番01_交換情報識別番号, 項番04_事業所番号, 項番05_保険者番号, 項番06_被保険者番号, 氏名 As String
    Public 項番03_サービス提供年月, サービス実日数 As Integer
    Private mエラー情報 As New List(Of String)

    Public Sub New(ByVal i交換情報識別番号 As String)
        項番01_交換情報識別番号 = i交換情報識別番号
    End Sub
    Public Sub Set請求データから(ByVal i利用者 As cV4_請求_利用者情報, ByVal i事業所番号 As String, ByVal i実日数 As Integer)
        項番03_サービス提供年月 = fc.d日付関係.西暦YM_Int(i利用者.請求年月_月初)
        項番04_事業所番号 = i事業所番号
        項番05_保険者番号 = i利用者.保険証情報.保険者番号
        項番06_被保険者番号 = i利用者.保険証情報.被保険者番号
        氏名 = i利用者.氏名
        サービス実日数 = i実日数
    End Sub
    Public Sub エラーチェック()
        mエラー情報 = New List(Of String)
        Dim h As String = "【基本情報】" & 氏名 & " "
        If "" = 項番01_交換情報識別番号 & "" Then mエラー情報.Add(h & Ver4対応_伝送エラーコード表.Get伝送エラーメッセージ("BF"))
        If "" = 項番05_保険者番号 & "" OrElse "" = 項番06_被保険者番号 & "" Then mエラー情報.Add(h & "保険者番号または被保険者番号がありません。")
    End Sub
    Public Function エラー情報(ByVal Index As Integer) As String
        Return If(0 <= Index AndAlso Index < mエラー情報.Count, mエラー情報(Index), "")
    End Function
    Public Function Get伝送出力データ() As String
        Return String.Format("""{0}"",""{1}"",""{2}"",""{3}"",""{4}"",{5}", 項番01_交換情報識別番号, 項番03_サービス提供年月, 項番04_事業所番号, 項番05_保険者番号, 項番06_被保険者番号, サービス実日数)
    End Function
End Class

''' <summary>The emergency-treatment record (03); no code of the project fills one, so its lists stay empty.</summary>
Public Class c伝送データ_03_緊急時治療管理
    Private mエラー情報 As New List(Of String)
    Public Function エラー情報(ByVal Index As Integer) As String
        Return If(0 <= Index AndAlso Index < mエラー情報.Count, mエラー情報(Index), "")
    End Function
End Class
