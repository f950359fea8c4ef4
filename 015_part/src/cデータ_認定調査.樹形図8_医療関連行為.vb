' Produces scores from the survey item fields inherited through cデータ_基本. A decision-tree table for
' medical-related acts is summed and added to the special-medical intermediate score. A dementia
' add-on in minutes is chosen from the primary judgment result: a weighted formula must exceed 0.5
' for a first-stage amount, and a count of five behaviour items adds a second-stage amount. Every
' judgment-dependent method recomputes 一次判定_結果(基準時間合計()) itself, so they can be called in any
' order. Two helpers turn numeric independence codes into display labels.
Partial Public Class cデータ_認定調査

    Inherits cデータ_基本

    Public Function 樹形図8_医療関連行為() As Double

        ' Each row passes a node name, the value it tests, a first value set paired with its next
        ' node, and a second set paired with another next node. A next node is either a later
        ' row's name or a numeric string. Rows that test an intermediate score pass one number as
        ' the first set and {0} as the second.
        Dim ret1 = New c樹形図() {
            New c樹形図(ad_医療関連行為.L1_えん下.ToString(), K2_3_えん下, {1, 2}, ad_医療関連行為.L2_1_移動.ToString(), {3}, ad_医療関連行為.L2_2_視力.ToString()),
            New c樹形図(ad_医療関連行為.L2_1_移動.ToString(), K2_2_移動, {1, 2}, ad_医療関連行為.L3_1_移乗.ToString(), {3, 4}, ad_医療関連行為.L3_2_歩行.ToString()),
            New c樹形図(ad_医療関連行為.L2_2_視力.ToString(), K1_12_視力, {1, 2}, ad_医療関連行為.L3_3_精神行動障害.ToString(), {3, 4, 5}, ad_医療関連行為.L3_4_身体機能起居動作.ToString()),
            New c樹形図(ad_医療関連行為.L3_1_移乗.ToString(), K2_1_移乗, {1}, ad_医療関連行為.L4_1_立ち上がり.ToString(), {2, 3, 4}, ad_医療関連行為.L4_2_精神行動障害.ToString()),
            New c樹形図(ad_医療関連行為.L3_2_歩行.ToString(), K1_7_歩行, {1, 2}, ad_医療関連行為.L4_3_認知機能.ToString(), {3}, ad_医療関連行為.L4_4_麻痺の種類.ToString()),
            New c樹形図(ad_医療関連行為.L3_3_精神行動障害.ToString(), 中間評価項目4_精神行動障害(), {95.8}, "28.0", {0}, "29.0"),
            New c樹形図(ad_医療関連行為.L3_4_身体機能起居動作.ToString(), 中間評価項目1_身体起居(), {10.1}, ad_医療関連行為.L4_5_身体機能起居動作.ToString(), {0}, "37.2"),
            New c樹形図(ad_医療関連行為.L4_1_立ち上がり.ToString(), K1_8_立ち上がり, {1}, "1.0", {2, 3}, ad_医療関連行為.L5_1_外出頻度.ToString()),
            New c樹形図(ad_医療関連行為.L4_2_精神行動障害.ToString(), 中間評価項目4_精神行動障害(), {66.8}, "6.0", {0}, ad_医療関連行為.L5_2_場所の理解.ToString()),
            New c樹形図(ad_医療関連行為.L4_3_認知機能.ToString(), 中間評価項目3_認知機能(), {52.7}, "3.0", {0}, ad_医療関連行為.L5_3_片足での立位.ToString()),
            New c樹形図(ad_医療関連行為.L4_4_麻痺の種類.ToString(), K1_1麻痺の種類, {1}, ad_医療関連行為.L5_4_意思の伝達.ToString(), {2, 3, 4, 5}, ad_医療関連行為.L5_5_身体機能起居動作.ToString()),
            New c樹形図(ad_医療関連行為.L4_5_身体機能起居動作.ToString(), 中間評価項目1_身体起居(), {0.5}, "32.0", {0}, "33.7"),
            New c樹形図(ad_医療関連行為.L5_1_外出頻度.ToString(), K2_12_外出頻度, {1, 2}, "4.2", {3}, ad_医療関連行為.L6_1_社会生活への適応.ToString()),
            New c樹形図(ad_医療関連行為.L5_2_場所の理解.ToString(), K3_7_場所の理解, {1}, ad_医療関連行為.L6_2_身体機能起居動作.ToString(), {2}, "2.6"),
            New c樹形図(ad_医療関連行為.L5_3_片足での立位.ToString(), K1_9_片足での立位, {1, 2}, "4.4", {3}, "7.4"),
            New c樹形図(ad_医療関連行為.L5_4_意思の伝達.ToString(), K3_1_意思の伝達, {1, 2}, ad_医療関連行為.L6_3_生活機能.ToString(), {3, 4}, "7.0"),
            New c樹形図(ad_医療関連行為.L5_5_身体機能起居動作.ToString(), 中間評価項目1_身体起居(), {16.4}, "8.3", {0}, ad_医療関連行為.L6_4_毎日の日課を理解.ToString()),
            New c樹形図(ad_医療関連行為.L6_1_社会生活への適応.ToString(), 中間評価項目5_社会生活への適応(), {19.5}, "3.3", {0}, "2.0"),
            New c樹形図(ad_医療関連行為.L6_2_身体機能起居動作.ToString(), 中間評価項目1_身体起居(), {76}, ad_医療関連行為.L7_1_生活機能.ToString(), {0}, "5.9"),
            New c樹形図(ad_医療関連行為.L6_3_生活機能.ToString(), 中間評価項目2_生活機能(), {26}, "14.8", {0}, "10.1"),
            New c樹形図(ad_医療関連行為.L6_4_毎日の日課を理解.ToString(), K3_2_毎日の日課を理解, {1}, ad_医療関連行為.L7_2_生活機能.ToString(), {2}, ad_医療関連行為.L7_3_自分の名前をいう.ToString()),
            New c樹形図(ad_医療関連行為.L7_1_生活機能.ToString(), 中間評価項目2_生活機能(), {72.2}, "4.5", {0}, "3.2"),
            New c樹形図(ad_医療関連行為.L7_2_生活機能.ToString(), 中間評価項目2_生活機能(), {41.5}, "9.2", {0}, "5.1"),
            New c樹形図(ad_医療関連行為.L7_3_自分の名前をいう.ToString(), K3_5_自分の名前を言う, {1}, ad_医療関連行為.L8_食事摂取.ToString(), {2}, "6.5"),
            New c樹形図(ad_医療関連行為.L8_食事摂取.ToString(), K2_4_食事摂取, {1, 2, 3}, ad_医療関連行為.L9_精神行動障害.ToString(), {4}, "6.1"),
            New c樹形図(ad_医療関連行為.L9_精神行動障害.ToString(), 中間評価項目4_精神行動障害(), {97.3}, ad_医療関連行為.L10_精神行動障害.ToString(), {0}, "2.9"),
            New c樹形図(ad_医療関連行為.L10_精神行動障害.ToString(), 中間評価項目4_精神行動障害(), {84.6}, "3.9", {0}, "5.3")}

        ' The tree result from sum樹形図結果 is added to the special-medical intermediate score, not
        ' used alone.
        Return 中間評価項目6_特別な医療() + sum樹形図結果(ret1)

    End Function

#Region "要介護1以下のときのスコア"
    Public Function calculate認知症加算ロジック_要介護1以下_スコア表() As Double
        ' Each entry pairs a survey item with a score array that starts at 0. The array lengths
        ' differ by item (three or four values).
        Dim ret1 = New c中間評価() {
            New c中間評価(K1_11_つめ切り, {0, 0.397, 0.662}),
            New c中間評価(K1_10_洗身, {0, 0.696, 0.724, 0.724}),
            New c中間評価(K2_5_排尿, {0, 0.386, 0.926, 1.261}),
            New c中間評価(K2_8_洗顔, {0, 0.8, 0.8}),
            New c中間評価(K2_10_上衣の着脱, {0, 0.796, 1.414, 1.414}),
            New c中間評価(K5_2_金銭の管理, {0, 1, 1.411}),
            New c中間評価(K5_5_買い物, {0, 0.783, 1.205, 1.205})}

        Return sum中間評価項目(ret1)
    End Function
    Public Function 認知症加算ロジック_要介護1以下() As Double

        ' The intercept 6.395 and the table sum are reduced by the weighted physical,
        ' life-function and behaviour intermediate scores, so higher intermediate scores lower the
        ' result. 認知症加算 compares it with 0.5.
        Dim ret = 6.395 + calculate認知症加算ロジック_要介護1以下_スコア表() + 中間評価項目1_身体起居() * -0.047 + 中間評価項目2_生活機能() * -0.015 + 中間評価項目4_精神行動障害() * -0.054

        Return ret

    End Function
#End Region
#Region "要介護2のときのスコア"
    Public Function 認知症加算ロジック_要介護2() As Double

        ' The last entry adds 1 to 理解及び記憶, whose range is -1 to 6, so its index runs 0 to 7.
        Dim ret1 = New c中間評価() {
                New c中間評価(K1_11_つめ切り, {0, 0.397, 0.662}),
                New c中間評価(K1_10_洗身, {0, 0.696, 0.724, 0.724}),
                New c中間評価(K2_1_移乗, {0, 0.386, 0.926, 1.261}),
                New c中間評価(K3_9_外出して戻れない, {0, 0.8, 0.8}),
                New c中間評価(理解及び記憶 + 1, {0, 0.083, 1.01, 1.01, 1.089, 1.089, 1.089})}

        ' The intercept 12.785 minus the weighted life-function, social-adaptation and behaviour
        ' scores; 認知症加算 compares it with 0.5.
        Dim ret = 12.785 + sum中間評価項目(ret1) + 中間評価項目2_生活機能() * -0.122 + 中間評価項目5_社会生活への適応() * -0.018 + 中間評価項目4_精神行動障害() * -0.064

        Return ret

    End Function
    ''' <summary>
    ''' Returns a level from 0 to 6, or -1. D2 values 1 to 3 are graded by the impairment counts. D2
    ''' value 4 is graded by D4, giving 5, 6 or -1. For example, D2="2", D3="3", D1="2" gives an
    ''' impairment count of 3 and a severe count of 1, so the result is 3.
    ''' </summary>
    Public Function 理解及び記憶() As Integer
        Dim ret As Integer

        Select Case D2_日常の意思決定
            Case "1", "2", "3"
                Select Case 理解及び記憶_障害度数()
                    Case 0
                        Return 0
                    Case 1
                        Return 1
                    Case Else
                        Select Case 理解及び記憶_重障害度数()
                            Case 0
                                Return 2
                            Case 1
                                Return 3
                            Case 2
                                Return 4
                        End Select
                        ' Reached only if the severe count is outside 0 to 2, and then returns the
                        ' default 0.
                        Return ret
                End Select
            Case "4"
                Select Case D4_食事自己動作
                    Case "1"
                        Return 5
                    Case "2"
                        Return 6
                    Case Else
                        Return -1
                End Select
        End Select


        ' Reached when D2 is not 1 to 4, and returns the default 0.
        Return ret

    End Function
    ''' <summary>
    ''' Counts impaired items among D2, D3 and D1, giving 0 to 3.
    ''' </summary>
    Public Function 理解及び記憶_障害度数() As Integer
        Dim ret As Integer = 0

        Select Case D2_日常の意思決定
            Case "2", "3"
                ret += 1
            Case Else
        End Select

        Select Case D3_意思伝達能力
            Case "2", "3", "4"
                ret += 1
            Case Else
        End Select

        Select Case D1_短期記憶
            Case "2"
                ret += 1
            Case Else
        End Select


        Return ret


    End Function

    ''' <summary>
    ''' Counts only the severe values of D2 and D3, giving 0 to 2. Each value counted here is also
    ''' counted by 理解及び記憶_障害度数.
    ''' </summary>
    Public Function 理解及び記憶_重障害度数() As Integer
        Dim ret As Integer = 0

        Select Case D2_日常の意思決定
            Case "3"
                ret += 1
            Case Else
        End Select

        Select Case D3_意思伝達能力
            Case "3", "4"
                ret += 1
            Case Else
        End Select


        Return ret


    End Function

#End Region


    ''' <summary>
    ''' Holds a number, an array of flags and a paralysis-type result together, all set once by the
    ''' constructor.
    ''' </summary>
    Private Class c麻痺の種類

        Public Int番号 As Integer
        Public Is麻痺() As Boolean
        Public 麻痺_結果 As 麻痺の種類

        Public Sub New(p1 As Integer, p2() As Boolean, p3 As 麻痺の種類)

            Int番号 = p1
            Is麻痺 = p2
            麻痺_結果 = p3

        End Sub
    End Class

    Public Function 日常生活自立度_障害() As String

        ' Val turns non-numeric text into 0, which falls to "--", as does any code outside 1 to 9.
        Select Case Val(K7_1_障害高齢者の日常生活自立度)

            Case 1
                Return "自立"
            Case 2
                Return "Ｊ１"
            Case 3
                Return "Ｊ２"
            Case 4
                Return "Ａ１"
            Case 5
                Return "Ａ２"
            Case 6
                Return "Ｂ１"
            Case 7
                Return "Ｂ２"
            Case 8
                Return "Ｃ１"
            Case 9
                Return "Ｃ２"
            Case Else
                Return "--"
        End Select

    End Function
    Public Function 日常生活自立度_認知症(p1 As String) As String

        ' Uses the same mapping rule as the disability version, but on the passed code; 9 gives
        ' "記載なし".
        Select Case Val(p1)
            Case 1
                Return "自立"
            Case 2
                Return "Ⅰ"
            Case 3
                Return "Ⅱa"
            Case 4
                Return "Ⅱb"
            Case 5
                Return "Ⅲa"
            Case 6
                Return "Ⅲb"
            Case 7
                Return "Ⅳ"
            Case 8
                Return "Ｍ"
            Case 9
                Return "記載なし"
            Case Else
                Return "--"
        End Select


    End Function

#Region "認知症加算の判定"
    ''' <summary>
    ''' Results other than 非該当, 要支援1, 要支援2 and 要介護2 leave ret at 0, and the second-stage test is
    ''' also false for them. Example: for 要支援1 with a formula value of 0.7 and two behaviour items,
    ''' the result is 12.5 + 19 = 31.5.
    ''' </summary>
    Public Function 認知症加算() As Double

        Dim ret As Double

        Dim x = 一次判定_結果(基準時間合計())
        Select Case x
            Case 判定結果.非該当, 判定結果.要支援１, 判定結果.要支援２
                If (認知症加算ロジック_要介護1以下()) > 0.5 Then
                    ret = 認知症加算_1段階加算_分数()
                Else
                    ret = 0
                End If
            Case 判定結果.要介護２
                If (認知症加算ロジック_要介護2()) > 0.5 Then
                    ret = 認知症加算_1段階加算_分数()
                Else
                    ret = 0
                End If
        End Select
        ' The second stage is added independently of the first, so it can apply even when the
        ' formula is 0.5 or less.
        If 認知症加算_2段階適用基準() Then ret += 認知症加算_2段階加算_分数()
        Return ret

    End Function


    ''' <summary>
    ''' Counts how many of five behaviour items hold "2" or "3", giving 0 to 5.
    ''' </summary>
    Public Function 認知症加算_2段階適用基準_項目数() As Integer


        Dim ret As Integer

        'https://www.city.kobe.lg.jp/documents/28253/02_293.pdf
        If K4_6_大声を出す = "2" Or K4_6_大声を出す = "3" Then ret += 1
        If K4_7_介護に抵抗 = "2" Or K4_7_介護に抵抗 = "3" Then ret += 1
        If K3_8_徘徊 = "2" Or K3_8_徘徊 = "3" Then ret += 1
        If K3_9_外出して戻れない = "2" Or K3_9_外出して戻れない = "3" Then ret += 1
        If K4_9_一人で出たがる = "2" Or K4_9_一人で出たがる = "3" Then ret += 1

        Return ret

    End Function
    ''' <summary>
    ''' The required item count rises with the judgment: 1 for 非該当, 2 for 要支援1, 4 for 要支援2, and all
    ''' 5 for 要介護2.
    ''' </summary>
    Public Function 認知症加算_2段階適用基準() As Boolean

        Dim x = 認知症加算_2段階適用基準_項目数()

        Select Case 一次判定_結果(基準時間合計())
            Case 判定結果.非該当
                If x >= 1 Then Return True Else Return False
            Case 判定結果.要支援１
                If x >= 2 Then Return True Else Return False
            Case 判定結果.要支援２
                If x >= 4 Then Return True Else Return False
            Case 判定結果.要介護２
                If x = 5 Then Return True Else Return False
            Case Else
                Return False
        End Select

    End Function

    ''' <summary>
    ''' Minutes for the first stage; any other judgment result returns 0.
    ''' </summary>
    Public Function 認知症加算_1段階加算_分数() As Double

        Dim ret As Double

        Select Case 一次判定_結果(基準時間合計())
            Case 判定結果.非該当
                ret = 7
            Case 判定結果.要支援１
                ret = 12.5
            Case 判定結果.要支援２
                ret = 19
            Case 判定結果.要介護２
                ret = 20
        End Select

        Return ret

    End Function
    ''' <summary>
    ''' Minutes for the second stage; 要支援2 and 要介護2 both give 20, and other results return 0.
    ''' </summary>
    Public Function 認知症加算_2段階加算_分数() As Double

        Dim ret As Double

        Select Case 一次判定_結果(基準時間合計())
            Case 判定結果.非該当
                ret = 12.5
            Case 判定結果.要支援１
                ret = 19
            Case 判定結果.要支援２
                ret = 20
            Case 判定結果.要介護２
                ret = 20
        End Select

        Return ret

    End Function


#End Region

End Class
