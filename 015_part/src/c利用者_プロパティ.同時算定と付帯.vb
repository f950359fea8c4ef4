Option Strict Off
Imports FCLib

Partial Public Class c利用者_プロパティ

    ''' <summary>Month-start add-on 1: the 専門ケア加算 start-month flag of the 4-item level on some day.</summary>
    Public Function Has月単位初日のみ算定加算_1(ByVal i日 As c利用者_一日単位の情報) As Boolean
        Return i日 IsNot Nothing AndAlso i日.is開始月_認知症専門ケア加算_４項目以上
    End Function
    ''' <summary>Month-start add-on 2: the same at the 5-item level (区分２).</summary>
    Public Function Has月単位初日のみ算定加算_2(ByVal i日 As c利用者_一日単位の情報) As Boolean
        Return i日 IsNot Nothing AndAlso i日.is開始月_認知症専門ケア加算_５項目以上
    End Function
    Public Function GetCode月単位初日のみ算定加算_1(ByVal iサービス種類 As Integer) As String
        Return getCode月単位初日のみ算定加算_専門ケア加算(iサービス種類)
    End Function
    Public Function GetCode月単位初日のみ算定加算_2(ByVal iサービス種類 As Integer) As String
        Return getCode月単位初日のみ算定加算_専門ケア加算_区分２(iサービス種類)
    End Function
    ''' <summary>The facility's 認知症専門ケア加算Ⅰ code; "" for a service type without one.</summary>
    Private Function getCode月単位初日のみ算定加算_専門ケア加算(ByVal iサービス種類 As Integer) As String
        Select Case iサービス種類
            Case 51 : Return cV4_月間スケジュール51_福祉施設.Code認知症専門ケア加算Ⅰ
            Case 54 : Return cV4_月間スケジュール54_小規模特養.Code認知症専門ケア加算Ⅰ
            Case 55 : Return cV4_月間スケジュール55_介護医療院.Code認知症専門ケア加算Ⅰ
        End Select
        Return ""
    End Function
    Private Function getCode月単位初日のみ算定加算_専門ケア加算_区分２(ByVal iサービス種類 As Integer) As String
        Select Case iサービス種類
            Case 51 : Return cV4_月間スケジュール51_福祉施設.Code認知症専門ケア加算Ⅱ
            Case 54 : Return cV4_月間スケジュール54_小規模特養.Code認知症専門ケア加算Ⅱ
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' A facility-setup add-on: the name holds the item of one of the day's "〇_体制" properties
    ''' (the text after their last "_", e.g. 夜勤職員配置加算).
    ''' </summary>
    Public Shared Function f_Is事業所体制加算(ByVal iサービス名称 As String) As Boolean
        Return GetType(c利用者_一日単位の情報).GetProperties().Any(Function(p) 0 < InStr(p.Name, "〇_体制") AndAlso 0 < InStr(iサービス名称, Mid(p.Name, InStrRev(p.Name, "_") + 1)))
    End Function

    ''' <summary>Zeroes the plan or the actual side (days 1 to 32) of the service and of its option codes.</summary>
    Public Shared Sub s_Clear提供票_日付情報_予定または実績部分(ByVal i予定または実績 As en.プランまたは実績, ByVal io提供票_リスト As List(Of cV4_提供票_月間DB_データ))
        For Each v As cV4_提供票_月間DB_データ In io提供票_リスト
            For i As Integer = 1 To 32
                v.Set日付(i予定または実績, i, 0)
                For Each c As String In v.Getオプション_サービスコード_リスト
                    v.Set日付(i予定または実績, i, 0, c)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Which of the add-ons that cannot be billed together is kept. No file states the pairs or the meaning of
    ''' the selected value, so no code is treated as such: Nothing (left untouched).
    ''' </summary>
    Public Shared Function Is同時算定不可の加算可否(ByVal iサービス種類 As Integer, ByVal iコード As String, ByVal i継続支援加算Orサービス提供体制強化加算 As Object) As Boolean?
        Return Nothing
    End Function
    ''' <summary>Zeroes, on the mode's side, the option codes Is同時算定不可の加算可否 answers False for.</summary>
    Public Shared Sub Clear提供票_同時算定不可(ByVal i予定または実績 As en.プランまたは実績, ByVal io提供票_リスト As List(Of cV4_提供票_月間DB_データ), ByVal i継続支援加算Orサービス提供体制強化加算 As Object)
        For Each v As cV4_提供票_月間DB_データ In io提供票_リスト
            For Each c As String In v.Getオプション_サービスコード_リスト
                If False = Is同時算定不可の加算可否(v.intサービス種類, c, i継続支援加算Orサービス提供体制強化加算) Then
                    For i As Integer = 1 To 31
                        v.Set日付(i予定または実績, i, 0, c)
                    Next
                End If
            Next
        Next
    End Sub

    ''' <summary>Adds to the 付帯 backup the codes of i記録反映後_リスト (actual days) that it does not hold yet.</summary>
    Public Sub s_Merge付帯サービス_バックアップリスト(ByVal i記録反映後_リスト As List(Of cV4_提供票_月間DB_データ), ByVal i提供票_リスト As List(Of cV4_提供票_月間DB_データ))
        If 付帯サービス_バックアップ_リスト Is Nothing Then 付帯サービス_バックアップ_リスト = New List(Of c付帯サービス_保存用)
        Dim x記録 As New List(Of c付帯サービス_保存用)
        c付帯サービス_保存用.s_付帯サービス_バックアップ(x記録, i記録反映後_リスト)
        For Each s As c付帯サービス_保存用 In x記録
            If Not 付帯サービス_バックアップ_リスト.Any(Function(b) b.付帯サービス_コード = s.付帯サービス_コード) Then 付帯サービス_バックアップ_リスト.Add(s)
        Next
    End Sub

    ''' <summary>Warns when a booking of this resident has 排せつ支援加算 chosen but no start month.</summary>
    Public Sub Show排せつ加算開始月未設定警告IfNeeded()
        If m部屋予約情報キャッシュ_対象利用者に限定_リスト Is Nothing Then Exit Sub
        If m部屋予約情報キャッシュ_対象利用者に限定_リスト.Any(Function(r) r.Is排せつ支援加算_開始月未設定()) Then
            MsgBox("排せつ支援加算の支援開始月が設定されていません。部屋予約で設定してください。", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
