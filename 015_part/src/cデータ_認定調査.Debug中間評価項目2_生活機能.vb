' Computes the intermediate evaluation scores of a certification survey from its recorded answers,
' checks whether each survey section has been filled in, and picks a benefit category from the
' dementia-independence grades given by the attending physician (D5) and by the survey (K7_2).
' Sections 1 to 5 each pair an item's answer with a list of points and hand the set to sum中間評価項目.
' Section 6 instead adds a fixed weight for each ticked special-medical flag. When the
' FCLib.PropIni.IsDebug認定調査_中間評価項目 setting is on, sections 1 to 5 return the Debug properties
' instead of the computed sums. The benefit category is worked out by 給付区分評価 with 自立度判定 and
' 給付区分_蓋然性_結果, and can fall back to 給付区分_状態安定性_結果.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

    ''' <summary>
    ''' Values returned in place of the computed sums of sections 2 to 5; the scoring functions read
    ''' them only while the debug setting is on.
    ''' </summary>
    Public Property Debug中間評価項目2_生活機能 As Double
    Public Property Debug中間評価項目3_認知機能 As Double
    Public Property Debug中間評価項目4_精神行動障害 As Double
    Public Property Debug中間評価項目5_社会生活への適応 As Double


    ''' <summary>
    ''' Each entry couples one survey item with its point list, and sum中間評価項目 turns the set into the
    ''' section score. The array is built before the debug check, so with the setting on it is
    ''' constructed and then discarded.
    ''' </summary>
    Public Function 中間評価項目1_身体起居() As Double
        Dim f() As c中間評価
        ' ReDim takes the upper bound, so f holds 15 entries, f(0) to f(14); adding an item means
        ' raising this bound as well, or the new assignment will fail at run time.
        ReDim f(14)
        f(0) = New c中間評価(K1_1麻痺の種類, {6.5, 5.5, 3.9, 3.3, 0})
        f(1) = New c中間評価(K1_2拘縮_肩関節, {2.3, 0})
        f(2) = New c中間評価(K1_2拘縮_股関節, {2.7, 0})
        f(3) = New c中間評価(K1_2拘縮_膝関節, {1.1, 0})
        f(4) = New c中間評価(K1_3_寝返り, {9, 6.5, 0})
        f(5) = New c中間評価(K1_4_起きあがり, {8.8, 6.7, 0})
        f(6) = New c中間評価(K1_5_座位保持, {10, 8.4, 4.7, 0})
        f(7) = New c中間評価(K1_6_両足での立位, {8.7, 6.2, 0})
        f(8) = New c中間評価(K1_7_歩行, {7.6, 5.5, 0})
        f(9) = New c中間評価(K1_8_立ち上がり, {9.7, 7.1, 0})
        f(10) = New c中間評価(K1_9_片足での立位, {7.3, 5.4, 0})
        f(11) = New c中間評価(K1_10_洗身, {6.2, 4.4, 0, 0})
        f(12) = New c中間評価(K1_11_つめ切り, {4.1, 2.8, 0})
        f(13) = New c中間評価(K1_12_視力, {5.2, 4, 2.9, 0, 0})
        f(14) = New c中間評価(K1_13_聴力, {10.8, 10.6, 9.8, 9.0, 0})
        '----------------------------------------------------------
        If FCLib.PropIni.IsDebug認定調査_中間評価項目 Then Return Debug中間評価項目1_身体起居
        Return sum中間評価項目(f)
    End Function
    ''' <summary>
    ''' Same pattern as section 1 with twelve items, f(0) to f(11).
    ''' </summary>
    Public Function 中間評価項目2_生活機能() As Double
        Dim f() As c中間評価
        ReDim f(11)
        f(0) = New c中間評価(K2_1_移乗, {9.1, 6.9, 3.5, 0})
        f(1) = New c中間評価(K2_2_移動, {8.1, 6.4, 3.7, 0})
        f(2) = New c中間評価(K2_3_えん下, {10.2, 7.2, 0})
        f(3) = New c中間評価(K2_4_食事摂取, {9.8, 6.8, 4.6, 0})
        f(4) = New c中間評価(K2_5_排尿, {7.2, 5.9, 5.1, 0})
        f(5) = New c中間評価(K2_6_排便, {7.2, 5.7, 4.9, 0})
        f(6) = New c中間評価(K2_7_口腔清潔, {9.3, 5.2, 0})
        f(7) = New c中間評価(K2_8_洗顔, {9, 5.1, 0})
        f(8) = New c中間評価(K2_9_整髪, {7.9, 4.1, 0})
        f(9) = New c中間評価(K2_10_上衣の着脱, {9.4, 8, 5.7, 0})
        f(10) = New c中間評価(K2_11_ズボン等の着脱, {8.7, 7.3, 5.4, 0})
        f(11) = New c中間評価(K2_12_外出頻度, {4.1, 3.4, 0})
        '----------------------------------------------------------
        If FCLib.PropIni.IsDebug認定調査_中間評価項目 Then Return Debug中間評価項目2_生活機能
        Return sum中間評価項目(f)
    End Function
    ''' <summary>
    ''' Nine items, f(0) to f(8), several of them scored with a single non-zero value.
    ''' </summary>
    Public Function 中間評価項目3_認知機能() As Double
        Dim f() As c中間評価
        ReDim f(8)
        f(0) = New c中間評価(K3_1_意思の伝達, {17.7, 12.5, 4.2, 0})
        f(1) = New c中間評価(K3_2_毎日の日課を理解, {7.6, 0})
        f(2) = New c中間評価(K3_3_生年月日をいう, {11.3, 0})
        f(3) = New c中間評価(K3_4_短期記憶, {7, 0})
        f(4) = New c中間評価(K3_5_自分の名前を言う, {16.3, 0})
        f(5) = New c中間評価(K3_6_今の季節を理解, {9.1, 0})
        f(6) = New c中間評価(K3_7_場所の理解, {11.6, 0})
        f(7) = New c中間評価(K3_8_徘徊, {9.5, 2.7, 0})
        f(8) = New c中間評価(K3_9_外出して戻れない, {9.9, 4.7, 0})
        '----------------------------------------------------------
        If FCLib.PropIni.IsDebug認定調査_中間評価項目 Then Return Debug中間評価項目3_認知機能
        Return sum中間評価項目(f)
    End Function
    ''' <summary>
    ''' Fifteen items, f(0) to f(14), each with three points.
    ''' </summary>
    Public Function 中間評価項目4_精神行動障害() As Double
        Dim f() As c中間評価
        ReDim f(14)
        f(0) = New c中間評価(K4_1_被害的, {7, 3.2, 0})
        f(1) = New c中間評価(K4_2_作話, {8.2, 3.4, 0})
        f(2) = New c中間評価(K4_3_感情が不安定, {5, 2.5, 0})
        f(3) = New c中間評価(K4_4_昼夜逆転, {4.2, 1.9, 0})
        f(4) = New c中間評価(K4_5_同じ話をする, {4.9, 3, 0})
        f(5) = New c中間評価(K4_6_大声を出す, {7, 2.8, 0})
        f(6) = New c中間評価(K4_7_介護に抵抗, {6.1, 2.4, 0})
        f(7) = New c中間評価(K4_8_落ち着きなし, {7.8, 2.1, 0})
        f(8) = New c中間評価(K4_9_一人で出たがる, {8.7, 2.3, 0})
        f(9) = New c中間評価(K4_10_収集癖, {8.3, 1.6, 0})
        f(10) = New c中間評価(K4_11_物や衣類を壊す, {10.7, 2.3, 0})
        f(11) = New c中間評価(K4_12_ひどい物忘れ, {4.0, 3.3, 0})
        f(12) = New c中間評価(K4_13_独り言独り笑い, {6.5, 2.3, 0})
        f(13) = New c中間評価(K4_14_自分勝手に行動する, {6.3, 3, 0})
        f(14) = New c中間評価(K4_15_話がまとまらない, {5.3, 1.9, 0})
        '----------------------------------------------------------
        If FCLib.PropIni.IsDebug認定調査_中間評価項目 Then Return Debug中間評価項目4_精神行動障害
        Return sum中間評価項目(f)
    End Function
    ''' <summary>
    ''' Six items, f(0) to f(5), carrying the largest points of the five sections.
    ''' </summary>
    Public Function 中間評価項目5_社会生活への適応() As Double
        Dim f() As c中間評価
        ReDim f(5)
        f(0) = New c中間評価(K5_1_薬の内服, {21.2, 9.9, 0})
        f(1) = New c中間評価(K5_2_金銭の管理, {18.2, 9.5, 0})
        f(2) = New c中間評価(K5_3_日常の意思決定, {22.5, 13.7, 5.5, 0})
        f(3) = New c中間評価(K5_4_集団への不適応, {6.1, 1.8, 0})
        f(4) = New c中間評価(K5_5_買い物, {16.6, 9.2, 7.4, 0})
        f(5) = New c中間評価(K5_6_簡単な調理, {15.4, 9, 8.6, 0})
        '----------------------------------------------------------
        If FCLib.PropIni.IsDebug認定調査_中間評価項目 Then Return Debug中間評価項目5_社会生活への適応
        Return sum中間評価項目(f)
    End Function
    ''' <summary>
    ''' Unlike sections 1 to 5 this ignores the debug setting and always computes. Example: only 透析
    ''' (index 2) and 経管栄養 (index 8) ticked gives 8.5 + 9.1 = 17.6; nothing ticked gives 0.
    ''' </summary>
    Public Function 中間評価項目6_特別な医療() As Double
        Dim f() As Boolean = {K6_1_点滴の管理, K6_2_中心静脈栄養, K6_3_透析, K6_4_ストーマの処置,
                              K6_5_酸素療法, K6_6_レスピレーター, K6_7_気管切開の処置, K6_8_疼痛の介護,
                              K6_9_経管栄養, K6_10_モニター測定, K6_11_じょくそうの処置, K6_12_カテーテル}
        Dim Ret As Double
        For i As Integer = 0 To VB.UBound(f)
            If f(i) Then
                ' The weight is chosen by position in f, so the order of the initialiser above
                ' must stay in step with these Case labels.
                Select Case i
                    Case 0, 1, 2 : Ret += 8.5
                    Case 3 : Ret += 3.8
                    Case 4 : Ret += 0.8
                    Case 5 : Ret += 4.5
                    Case 6 : Ret += 5.6
                    Case 7 : Ret += 2.1
                    Case 8 : Ret += 9.1
                    Case 9 : Ret += 3.6
                    Case 10 : Ret += 4.0
                    Case 11 : Ret += 8.2
                End Select
            End If
        Next
        Return Ret
    End Function
    ReadOnly Property Get入力チェック_1_済() As Boolean
        Get
            ' Section 1 is complete when at least one paralysis box and at least one contracture
            ' box is ticked and every item from K1_3 to K1_13 has a non-empty answer. And and Or
            ' do not short-circuit, so every field is read.
            If (K1_1_麻痺_1_ない Or K1_1_麻痺_2_左上肢 Or K1_1_麻痺_3_右上肢 Or K1_1_麻痺_4_左下肢 Or K1_1_麻痺_5_右下肢 Or K1_1_麻痺_6_その他) _
                And (K1_2_拘縮_1_ない Or K1_2_拘縮_2_肩関節 Or K1_2_拘縮_3_股関節 Or K1_2_拘縮_4_膝関節 Or K1_2_拘縮_5_その他) _
                And K1_3_寝返り <> "" And K1_4_起きあがり <> "" And K1_5_座位保持 <> "" And K1_6_両足での立位 <> "" _
                And K1_7_歩行 <> "" And K1_8_立ち上がり <> "" And K1_9_片足での立位 <> "" And K1_10_洗身 <> "" _
                And K1_11_つめ切り <> "" And K1_12_視力 <> "" And K1_13_聴力 <> "" Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    ReadOnly Property Get入力チェック_2_済() As Boolean
        Get
            ' The twelve section 2 answers; any empty one makes the section incomplete.
            Dim chk() As String = {K2_1_移乗, K2_2_移動, K2_3_えん下, K2_4_食事摂取, K2_5_排尿,
                                       K2_6_排便, K2_7_口腔清潔, K2_8_洗顔, K2_9_整髪, K2_10_上衣の着脱,
                                       K2_11_ズボン等の着脱, K2_12_外出頻度}
            Return funReturn判定(chk)
        End Get
    End Property
    ReadOnly Property Get入力チェック_3_済() As Boolean
        Get
            Dim chk() As String = {K3_1_意思の伝達, K3_2_毎日の日課を理解, K3_3_生年月日をいう, K3_4_短期記憶, K3_5_自分の名前を言う,
                        K3_6_今の季節を理解, K3_7_場所の理解, K3_8_徘徊, K3_9_外出して戻れない}
            Return funReturn判定(chk)
        End Get
    End Property
    ReadOnly Property Get入力チェック_4_済() As Boolean
        Get
            Dim chk() As String = {K4_1_被害的, K4_2_作話, K4_3_感情が不安定, K4_4_昼夜逆転, K4_5_同じ話をする, K4_6_大声を出す,
                K4_7_介護に抵抗, K4_8_落ち着きなし, K4_9_一人で出たがる, K4_10_収集癖, K4_11_物や衣類を壊す, K4_12_ひどい物忘れ,
                K4_13_独り言独り笑い, K4_14_自分勝手に行動する, K4_15_話がまとまらない}
            Return funReturn判定(chk)
        End Get
    End Property
    ReadOnly Property Get入力チェック_5_済() As Boolean
        Get
            Dim chk() As String = {K5_1_薬の内服, K5_2_金銭の管理, K5_3_日常の意思決定, K5_4_集団への不適応, K5_5_買い物, K5_6_簡単な調理}
            Return funReturn判定(chk)
        End Get
    End Property
    ReadOnly Property Get入力チェック_6_済() As Boolean
        Get
            ' Section 6 counts as answered as soon as any single flag is set, 該当するものなし included.
            If K6_1_点滴の管理 Or K6_2_中心静脈栄養 Or K6_3_透析 Or K6_4_ストーマの処置 Or K6_5_酸素療法 Or K6_6_レスピレーター Or
                K6_7_気管切開の処置 Or K6_8_疼痛の介護 Or K6_9_経管栄養 Or K6_10_モニター測定 Or K6_11_じょくそうの処置 Or
                K6_12_カテーテル Or K6_該当するものなし Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
    ReadOnly Property Get入力チェック_7_済() As Boolean
        Get
            ' Both independence grades of the survey must be present.
            Dim chk() As String = {K7_1_障害高齢者の日常生活自立度, K7_2_認知症高齢者の日常生活自立度}
            Return funReturn判定(chk)
        End Get
    End Property
    ReadOnly Property Get入力チェック_8_済() As Boolean
        Get
            ' Doctor's-opinion items D1 to D5, the same fields the benefit logic reads D5 from.
            Dim chk() As String = {D1_短期記憶, D2_日常の意思決定, D3_意思伝達能力, D4_食事自己動作, D5_認知症高齢者の日常生活自立度}
            Return funReturn判定(chk)
        End Get
    End Property
    ''' <summary>
    ''' Returns False at the first empty entry and True otherwise, including for an empty array.
    ''' Under VB string comparison Nothing equals "", so an unset item also counts as missing.
    ''' </summary>
    Private Function funReturn判定(ByVal aStr() As String) As Boolean
        Dim flg As Boolean = True
        For Each It As String In aStr
            If It = "" Then
                flg = False
                Exit For
            End If
        Next
        Return flg
    End Function


    ''' <summary>
    ''' Combines sections 1 to 7 only; Get入力チェック_8_済 stays a separate check.
    ''' </summary>
    ReadOnly Property Get入力チェックAll() As Boolean
        Get
            If Get入力チェック_1_済 And Get入力チェック_2_済 And Get入力チェック_3_済 And Get入力チェック_4_済 And Get入力チェック_5_済 And
                Get入力チェック_6_済 And Get入力チェック_7_済 Then
                Return True ' 全て通った場合
            Else
                Return False
            End If
        End Get
    End Property

    Public Function 給付区分評価() As String
        ' Each row pairs a physician grade test (D5) with a survey grade test (K7_2) and the
        ' category for that pair. All arguments are evaluated while the table is built, so
        ' 給付区分_状態安定性_結果 and 給付区分_蓋然性_結果 run for their rows even when another row ends up chosen.
        Dim tmp As cデータ_認定調査.c給付区分評価() = {New cデータ_認定調査.c給付区分評価(主治医_認知症自立度_自立, 認定_認知症自立度_自立, 給付区分_状態安定性_結果),
                                        New cデータ_認定調査.c給付区分評価(主治医_認知症自立度_自立, 認定_認知症自立度_Ⅱ以上, 給付区分_蓋然性_結果),
                                        New cデータ_認定調査.c給付区分評価(主治医_認知症自立度_Ⅱ以上, 認定_認知症自立度_自立, 給付区分_蓋然性_結果),
                                        New cデータ_認定調査.c給付区分評価(主治医_認知症自立度_Ⅱ以上, 認定_認知症自立度_Ⅱ以上, "介護給付"),
                                        New cデータ_認定調査.c給付区分評価(主治医_認知症自立度_記載なし, 認定_認知症自立度_自立, 給付区分_状態安定性_結果),
                                        New cデータ_認定調査.c給付区分評価(主治医_認知症自立度_記載なし, 認定_認知症自立度_Ⅱ以上, "介護給付")
                                        }
        ' Returned unchanged when no row's 判定結果 is True; otherwise the first matching row in table
        ' order wins.
        Dim ret As String = "--"
        For Each It As cデータ_認定調査.c給付区分評価 In tmp
            If It.判定結果 Then
                ret = It.結果
                Exit For
            End If
        Next

        Return ret
    End Function
    ''' <summary>
    ''' d1 is a grade code: "1" or "2" fall under 自立またはⅠ, 3 to 8 under Ⅱ以上 and "9" under 記載なし; an
    ''' unknown p1 gives False. Example: d1 = "5" with p1 = "Ⅱ以上" gives Val 5, inside 3 to 8, so
    ''' True.
    ''' </summary>
    Public Function 自立度判定(ByVal d1 As String, ByVal p1 As String) As Boolean
        Select Case p1
            Case "自立またはⅠ" : If d1 = "1" OrElse d1 = "2" Then Return True Else Return False
            ' Val turns an empty or non-numeric code into 0, so such input never counts as Ⅱ以上.
            Case "Ⅱ以上" : If Val(d1) >= 3 And Val(d1) <= 8 Then Return True Else Return False
            Case "記載なし" : If d1 = "9" Then Return True Else Return False
            Case Else : Return False
        End Select
    End Function
    ''' <summary>
    ''' The 主治医 tests read D5 from the doctor's opinion, while the 認定 tests read K7_2 from the
    ''' survey.
    ''' </summary>
    Public Function 主治医_認知症自立度_自立() As Boolean
        Return 自立度判定(D5_認知症高齢者の日常生活自立度, "自立またはⅠ")
    End Function
    Public Function 主治医_認知症自立度_Ⅱ以上() As Boolean
        Return 自立度判定(D5_認知症高齢者の日常生活自立度, "Ⅱ以上")
    End Function
    Public Function 主治医_認知症自立度_記載なし() As Boolean
        Return 自立度判定(D5_認知症高齢者の日常生活自立度, "記載なし")
    End Function
    Public Function 認定_認知症自立度_自立() As Boolean
        Return 自立度判定(K7_2_認知症高齢者の日常生活自立度, "自立またはⅠ")
    End Function
    Public Function 認定_認知症自立度_Ⅱ以上() As Boolean
        Return 自立度判定(K7_2_認知症高齢者の日常生活自立度, "Ⅱ以上")
    End Function
    '''<remarks>
    '''認定調査の身体機能・起居動作の項目の合計点数が２０未満の場合に、給付区分支給限度額が状態安定性に基づくものであることを明
    '''らかにするため、以下の国が示す４項目をすべて満たすことを要件とする。
    '''１　主治医の意見書について、認知症専門医療機関である、「もの忘れ外来」等の医療機関においてかかりつけ医、若しくは医療機関の
    '''医師がすでに認知症の診断をしている患者をさす場合や、医師が主治医意見書にて「認知症日常生活自立度（短期記憶）」について「ま
    '''ったくできない」、「できない」に、または「認知症高齢者の日常生活自立度」について「自立」に「レ」を記入していること。
    '''２　認定調査において、「認知症高齢者の日常生活自立度」が「自立」若しくは「Ⅰ」であること。
    '''３　認定調査において、短期記憶・日常の意思決定・意思伝達能力・食事自己動作のいずれもが「できる」ではないこと。
    '''４　認定調査での現状確認項目の中で、以下の症状や状況がないこと。類推項目((2)又は6)があった場合、その類推された症状や状況が現
    '''状では解消していることを示す。
    '''        ア　徘徊（類推項目（2））
    '''        イ　外出して戻れない（類推項目6）
    '''        ウ　昼夜逆転（質問6-2-4）
    '''        エ　暴言・暴行（質問6-2-5若しくは6-2-7）
    '''        オ　介護に抵抗（質問6-2-6）
    '''        カ　話したがらなかったり、応答がほとんどなかったり、あるいはまったくない（調査員所見欄）
    '''        </remarks>
    Public Function 給付区分_蓋然性_結果() As String
        ' A score of exactly 50 already gives 介護給付; 49.9 falls through, and the stability result
        ' then decides.
        If 給付区分_蓋然性_判定ロジック() >= 50 Then
            Return "介護給付"
        Else
            Return 給付区分_状態安定性_結果()
        End If
    End Function
End Class
