' Supports the schedule screen's handling of differences from the main record and of
' service-ticket rows. One function walks two parallel property arrays index by index and builds a
' message that shows, for each mismatched entry, the current value and the value after applying.
' The other function prunes a service-ticket list in place, dropping option rows that carry no day
' flags and no counts. The two methods share no state and can be called in any order.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class c施設系_予定管理_スケジュール画面
	Inherits c画面_基本_利用者リストあり
	
	''' <summary>
	''' 本体相違メッセージのために、相違部分を反映前後での名称にして連結する
	''' </summary>
	''' <param name="iスケジュール_プロパティList">「利用者」または「サービス種類」のプロパティ（0から始まる）</param>
	''' <param name="i展開_プロパティList">展開元</param>
	Private Function f_make本体相違部分_メッセージ(ByVal iスケジュール_プロパティList() As String, ByVal i展開_プロパティList() As String) As String
        ' The return value stays empty until the final assignment. The loop runs over the first
        ' array's length and reads the second array at the same indexes.
        f_make本体相違部分_メッセージ = ""

        Dim i As Integer
        Dim sスケジュール値 As String
        Dim s展開Pスケジュール値 As String
        Dim s反映後値 As String
        sスケジュール値 = ""
        s展開Pスケジュール値 = ""
        s反映後値 = ""
        For i = 0 To iスケジュール_プロパティList.Length - 1
            ' Only indexes whose two values differ contribute to the message. Matching entries are
            ' skipped entirely.
            If iスケジュール_プロパティList(i) <> i展開_プロパティList(i) Then
                sスケジュール値 = iスケジュール_プロパティList(i)
                ' The separator is added only when the new value is non-empty and something is
                ' already accumulated. An empty differing value therefore adds neither text nor
                ' separator.
                If "" <> sスケジュール値 AndAlso "" <> s展開Pスケジュール値 Then
                    '２項目目に来たら、区切りを表示する
                    s展開Pスケジュール値 = s展開Pスケジュール値 & "・"
                End If

                ' Only the text after the first period is kept, so "3.田中" gives "田中". A value
                ' without a period is used whole.
                If 0 < InStr(sスケジュール値, ".") Then
                    s展開Pスケジュール値 = s展開Pスケジュール値 & Mid(sスケジュール値, InStr(sスケジュール値, ".") + 1)
                Else
                    s展開Pスケジュール値 = s展開Pスケジュール値 & sスケジュール値
                End If

                '-------反映後
                sスケジュール値 = i展開_プロパティList(i)
                If "" <> sスケジュール値 AndAlso "" <> s反映後値 Then
                    '２項目目に来たら、区切りを表示する
                    s反映後値 = s反映後値 & "・"
                End If

                If 0 < InStr(sスケジュール値, ".") Then
                    s反映後値 = s反映後値 & Mid(sスケジュール値, InStr(sスケジュール値, ".") + 1)
                Else
                    s反映後値 = s反映後値 & sスケジュール値
                End If
            End If
        Next
        ' If no non-empty values differ, that side reads "なし". Example: current {"1.田中","2.訪問"}
        ' and after {"1.田中","2.通所"} give 本体の相違：現在「訪問」→反映後「通所」.
        If "" = s展開Pスケジュール値 Then s展開Pスケジュール値 = "なし"
        If "" = s反映後値 Then s反映後値 = "なし"
        f_make本体相違部分_メッセージ = "本体の相違：現在「" & s展開Pスケジュール値 & "」→反映後「" & s反映後値 & "」"

	End Function

	''' <summary>
	''' 提供票データから、オプション行でオプション行でない項目のない行を取り除く
	''' </summary>
    Private Sub s_remake提供票の不要なオプショ行を削除(ByVal io提供票データ_リスト As List(Of cV4_提供票_画面や印刷など))
        Dim i As Integer
        ' The loop walks backwards so that RemoveAt(i) only shifts rows that have already been
        ' visited.
        For i = io提供票データ_リスト.Count - 1 To 0 Step -1
            Dim c提供票データ As cV4_提供票_画面や印刷など
            c提供票データ = io提供票データ_リスト(i)
            With c提供票データ
                If False = .Isオプション行 Then
                    'オプション行ではないのでパス
                    GoTo NextLineObosho
                End If
                Dim bフラグ As Boolean
                bフラグ = False
                Dim j As Integer
                ' Day slots 1 to 32 are checked. A row with any flagged day, in either plan or
                ' actual, is kept.
                For j = 1 To 32
                    If .日付色違い表示_日付リスト_予定(j) OrElse .日付色違い表示_日付リスト_実績(j) Then
                        'オプション項目があるので、パス
                        bフラグ = True
                        Exit For
                    End If
                Next
                If True = bフラグ Then
                    'オプション項目があるので、パス
                    GoTo NextLineObosho
                End If

                ' Both branches remove a row only when its plan and actual counts are both zero.
                If True = c利用者_プロパティ.f_Is事業所体制加算(.サービス名称) Then
                    '事業所体制加算なら…

                    If 0 = .実績_実回数 AndAlso 0 = .予定_実回数 Then
                        '実績・予定ともに回数が未定義（０）なら、この行は　消す
                        ' ただし、3-3,2-7,3-5,5-2の【口腔衛生】は消さない
                        If (52 = c提供票データ.intサービス種類 OrElse FCLib.fc.特養版_サービス種類 = c提供票データ.intサービス種類) _
                         AndAlso cV4_月間スケジュール52_保健施設.Code口腔衛生管理体制加算 = c提供票データ.サービスコード Then
                            'パス
                        ElseIf (32 = c提供票データ.intサービス種類 OrElse 37 = c提供票データ.intサービス種類) AndAlso _
                            c提供票データ.サービスコード = cV4_月間スケジュール32_認知GH.Code口腔衛生管理体制加算 Then
                            'パス
                        ElseIf (33 = c提供票データ.intサービス種類 OrElse 35 = c提供票データ.intサービス種類 OrElse 36 = c提供票データ.intサービス種類) _
                         AndAlso c提供票データ.サービスコード = cV4_月間スケジュール33_特定施設.Code口腔衛生管理体制加算 Then
                            'パス
                        ElseIf (55 = c提供票データ.intサービス種類 AndAlso cV4_月間スケジュール55_介護医療院.Code口腔衛生管理体制加算 = c提供票データ.サービスコード) Then
                            'パス
                        Else
                            io提供票データ_リスト.RemoveAt(i)
                        End If

                    End If

                Else
                    '事業所体制加算でない場合の処理。

                    If 0 < InStr(.サービス名称, "在宅中重度者") Then
                        If 0 = .実績_実回数 AndAlso 0 = .予定_実回数 Then
                            io提供票データ_リスト.RemoveAt(i)
                        End If
                    End If
                End If
            End With
' Every skipped or processed row ends here, and the loop continues with the next lower index.
NextLineObosho:
        Next
    End Sub
	
End Class
