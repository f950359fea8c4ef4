' Declares the assessment's result levels, paralysis categories and per-area lists of labelled
' positions, plus three private helpers used in scoring. c中間評価 turns a one-based answer code into
' a score taken from an array. c給付区分評価 combines two yes/no judgements into one verdict and carries
' a result string with it. c樹形図 models one node that reads a value as a number, compares it with
' its stored numbers and returns one of two branch results, or "0" when nothing applies.
Imports FCL = FCLib.cFCLib　　'2015.02.09

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

    ''' <summary>
    ''' Values run 0 to 6 with no gaps, so each member's number is its position in the declaration.
    ''' </summary>
    Public Enum 判定結果
        非該当 = 0
        要支援１ = 1
        要支援２ = 2
        要介護２ = 3
        要介護３ = 4
        要介護４ = 5
        要介護５ = 6
    End Enum

    ''' <summary>
    ''' Numbering starts at 1, so an uninitialised variable of this type (0) matches no member.
    ''' </summary>
    Public Enum 麻痺の種類
        ない = 1
        いずれか一肢のみ = 2
        両下肢のみ = 3
        左上下肢あるいは右上下肢 = 4
        その他の四肢の麻痺 = 5
    End Enum

    ''' <summary>
    ''' Members have no explicit values, so they are numbered 0 upward in declaration order;
    ''' inserting or reordering a member renumbers every member after it in this list and in the
    ''' lists below.
    ''' </summary>
    Public Enum ad_移動
        L1_生活機能
        L2_1_生活機能
        L2_2_生活機能
        L3_1_精神行動障害
        L3_2_移動
        L3_3_排便
        L3_4_移動
        L4_1_聴力
        L4_2_生活機能
        L4_3_社会生活への適応
        L4_4_短期記憶
        L4_5_移乗
        L4_6_ズボン等の着脱
        L4_7_身体機能起居動作
        L5_1_身体機能起居動作
        L5_2_日常の意思決定
        L5_3_認知機能
        L5_4_寝返り
        L5_5_麻痺の種類
        L5_6_認知機能
        L6_1_移乗
        L6_2_身体機能起居動作
        L6_3_今の季節を理解
        L6_4_身体機能起居動作
        L7_1_洗身
        L7_2_座位保持
        L7_3_身体機能起居動作
        L8_食事摂取
        L9_麻痺の種類
        L10_認知機能
    End Enum

    Public Enum ad_食事
        L1_食事摂取
        L2_1_生活機能
        L2_2_えん下
        L3_1_認知機能
        L3_2_移動
        L3_3_生活機能
        L4_1_精神行動障害
        L4_2_短期記憶
        L4_3_短期記憶
        L4_4_認知機能
        L4_5_口腔清潔
        L5_1_外出頻度
        L5_2_身体機能起居動作
        L5_3_身体機能起居動作
        L5_4_生活機能
        L5_5_寝返り
        L6_1_生活機能
        L6_2_視力
        L6_3_麻痺の種類
    End Enum

    Public Enum ad_排泄
        L1_生活機能
        L2_1_移乗
        L2_2_排便
        L3_1_排便
        L3_2_精神行動障害
        L3_3_生活機能
        L3_4_ズボン等の着脱
        L4_1_認知機能
        L4_2_口腔清潔
        L4_3_日常の意思決定
        L4_4_身体機能起居動作
        L4_5_両足での立位
        L4_6_身体機能起居動作
        L4_7_生活機能
        L5_1_生活機能
        L5_2_両足での立位
        L5_3_麻痺の種類
        L6_1_身体機能起居動作
        L6_2_身体機能起居動作
        L6_3_社会生活への適応
        L7_1_身体機能起居動作
        L7_2_精神行動障害
        L7_3_生活機能
        L8_1_生活機能
        L8_2_日常の意思決定
        L8_3_拘縮_股関節
        L9_1_精神行動障害
        L9_2_視力
        L10_精神行動障害
        L11_生活機能
        L12_拘縮_肩関節
        L13_精神行動障害
    End Enum

    Public Enum ad_清潔保持
        L1_生活機能
        L2_1_起きあがり
        L2_2_上衣の着脱
        L3_1_精神行動障害
        L3_2_意思の伝達
        L3_3_生活機能
        L3_4_身体機能起居動作
        L4_1_身体機能起居動作
        L4_2_外出して戻れない
        L4_3_短期記憶
        L4_4_視力
        L4_5_認知機能
        L4_6_身体機能起居動作
        L4_7_排尿
        L4_8_社会生活への適応
        L5_1_生活機能
        L5_2_麻痺の種類
        L5_3_精神行動障害
        L5_4_精神行動障害
        L5_5_生活機能
        L5_6_生活機能
        L5_7_拘縮_膝関節
        L5_8_精神行動障害
        L6_1_麻痺の種類
        L6_2_自分の名前をいう
        L6_3_麻痺の種類
        L6_4_精神行動障害
        L6_5_身体機能起居動作
        L6_6_聴力
        L6_7_身体機能起居動作
        L6_8_生活機能
        L6_9_身体機能起居動作
        L7_1_食事摂取
        L7_2_認知機能
        L8_1_精神行動障害
        L8_2_精神行動障害
    End Enum

    Public Enum ad_間接生活
        L1_生活機能
        L2_1_自分の名前をいう
        L2_2_精神行動障害
        L3_1_認知機能
        L3_2_身体機能起居動作
        L3_3_外出頻度
        L3_4_移乗
        L4_1_生活機能
        L4_2_精神行動障害
        L4_3_意思の伝達
        L4_4_寝返り
        L4_5_金銭の管理
        L4_6_認知機能
        L5_1_視力
        L5_2_精神行動障害
        L5_3_意思の伝達
        L5_4_ズボン等の着脱
        L5_5_口腔清潔
        L6_1_精神行動障害
        L6_2_移乗
        L6_3_生活機能
        L6_4_生活機能
        L6_5_社会生活への適応
        L6_6_身体機能起居動作
        L7_1_意思の伝達
        L7_2_生活機能
        L7_3_片足での立位
        L7_4_食事摂取
        L7_5_えん下
        L8_1_精神行動障害
        L8_2_移乗
        L9_1_視力
        L9_2_移動
        L10_精神行動障害
    End Enum

    Public Enum ad_蓋然性
        L1_認知機能
        L2_1_医_日常の意思決定
        L2_2_医_日常の意思決定
        L3_1_社会生活への適応
        L3_2_金銭の管理
        L3_3_精神行動障害
        L3_4_日常の意思決定
        L4_1_認知機能
        L4_2_日常の意思決定
        L4_3_薬の内服
        L4_4_薬の内服
        L5_1_医_日常の意思決定
        L5_2_医_短期記憶
        L5_3_精神行動障害
        L5_4_医_日常の意思決定
        L6_精神行動障害
        L7_精神行動障害
    End Enum

    Public Enum ad_医療関連行為
        L1_えん下
        L2_1_移動
        L2_2_視力
        L3_1_移乗
        L3_2_歩行
        L3_3_精神行動障害
        L3_4_身体機能起居動作
        L4_1_立ち上がり
        L4_2_精神行動障害
        L4_3_認知機能
        L4_4_麻痺の種類
        L4_5_身体機能起居動作
        L5_1_外出頻度
        L5_2_場所の理解
        L5_3_片足での立位
        L5_4_意思の伝達
        L5_5_身体機能起居動作
        L6_1_社会生活への適応
        L6_2_身体機能起居動作
        L6_3_生活機能
        L6_4_毎日の日課を理解
        L7_1_生活機能
        L7_2_生活機能
        L7_3_自分の名前をいう
        L8_食事摂取
        L9_精神行動障害
        L10_精神行動障害
    End Enum

    Public Enum ad_機能訓練行為
        L1_場所の理解
        L2_1_拘縮_肩関節
        L2_2_麻痺の種類
        L3_1_身体機能起居動作
        L3_2_生活機能
        L3_3_えん下
        L3_4_麻痺の種類
        L4_1_麻痺の種類
        L4_2_精神行動障害
        L4_3_日常の意思決定
        L4_4_えん下
        L4_5_日常の意思決定
        L4_6_集団への不適応
        L5_1_精神行動障害
        L5_2_社会生活への適応
        L5_3_つめ切り
        L5_4_排尿
        L5_5_認知機能
        L5_6_日常の意思決定
        L5_7_身体機能起居動作
        L6_1_生活機能
        L6_2_生活機能
        L6_3_精神行動障害
        L6_4_薬の内服
        L6_5_意思の伝達
        L6_6_麻痺の種類
        L6_7_視力
        L7_1_精神行動障害
        L7_2_認知機能
        L7_3_集団への不適応
        L7_4_日常の意思決定
        L7_5_精神行動障害
        L7_6_精神行動障害
        L7_7_生活機能
        L8_1_麻痺の種類
        L8_2_身体機能起居動作
        L9_1_移乗
    End Enum

    Public Enum ad_BPSD
        L1_精神行動障害
        L2_1_麻痺の種類
        L2_2_精神行動障害
        L3_1_意思の伝達
        L3_2_外出して戻れない
        L3_3_意思の伝達
        L3_4_精神行動障害
        L4_1_歩行
        L4_2_身体機能起居動作
        L4_3_徘徊
        L4_4_麻痺の種類
        L4_5_身体機能起居動作
        L5_1_身体機能起居動作
        L5_2_座位保持
        L5_3_日常の意思決定
        L5_4_身体機能起居動作
        L5_5_認知機能
        L5_6_口腔清潔
        L6_1_認知機能
        L6_2_歩行
    End Enum


    ''' <summary>
    ''' Holds an answer code as text together with the scores that the answer codes select.
    ''' </summary>
    Private Class c中間評価
        Public Str判定 As String
        Public aDbl結果 As Double()

        Public ReadOnly Property 結果() As Double
            Get
                Dim l_c As Integer
                Dim l_結果 As Double
                ' Code "1" selects element 0, "2" element 1, and so on; for example code "3" with
                ' scores {0.5, 1.2, 2.0, 3.1} gives 2.0. The comparison is on exact strings, so
                ' "03", "0", an empty code or a code past the array's end matches nothing and the
                ' result stays at the Double default of 0.
                For l_c = 0 To UBound(aDbl結果)
                    If Str判定 = CStr(l_c + 1) Then
                        l_結果 = aDbl結果(l_c)
                        Exit For
                    End If
                Next
                Return l_結果
            End Get
        End Property

        Public Sub New(ByVal p1 As String, ByVal p2 As Double())
            Str判定 = p1
            aDbl結果 = p2
        End Sub
    End Class

    ''' <summary>
    ''' Pairs two boolean judgements with a result string that the class stores but never reads.
    ''' </summary>
    Private Class c給付区分評価
        Public 医_判定 As Boolean
        Public 認_判定 As Boolean
        Public 結果 As String

        Public ReadOnly Property 判定結果() As Boolean
            Get
                ' True only when both flags are true; And evaluates both sides, which costs
                ' nothing here because they are plain fields.
                If 医_判定 And 認_判定 Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        Public Sub New(ByVal p1 As Boolean, ByVal p2 As Boolean, ByVal a1 As String)
            医_判定 = p1
            認_判定 = p2
            結果 = a1
        End Sub
    End Class

    ''' <summary>
    ''' One node holding a position label, the value to test as text, and two number arrays, each
    ''' with the result it leads to.
    ''' </summary>
    Private Class c樹形図
        Public アドレス As String
        Public 比較対象の値 As String
        Public a比較値1 As Double()
        Public 結果1 As String

        Public a比較値2 As Double()
        Public 結果2 As String

        Public Sub New(ByVal p1 As String, ByVal p2 As String,
                       ByVal a1 As Double(), ByVal a2 As String,
                       ByVal a3 As Double(), ByVal a4 As String)

            アドレス = p1
            比較対象の値 = p2

            a比較値1 = a1
            結果1 = a2

            a比較値2 = a3
            結果2 = a4
        End Sub

        Public ReadOnly Property 結果() As String
            Get
                Const cstrOutOfRange As String = "0"     '範囲外は「0」(本来の値を残す）
                Dim l_結果 As String = cstrOutOfRange
                Dim item As Double

                ' An empty value returns "0" at once rather than reaching Val, which would read it
                ' as 0 and pick a branch.
                If 比較対象の値 = "" Then Return l_結果

                ' A zero first entry in a比較値2 selects threshold mode, where only a比較値1(0) matters:
                ' with threshold 5, "5" gives 結果1 and "5.5" gives 結果2. Val reads text that is not
                ' a number, such as "abc", as 0, so it lands in 結果1 whenever the threshold is 0 or
                ' more.
                If a比較値2(0) = 0 Then
                    '一数値なら
                    If Val(比較対象の値) <= a比較値1(0) Then
                        Return 結果1
                    Else
                        Return 結果2
                    End If
                Else
                    '二数値なら
                    For Each item In a比較値1
                        ' In list mode an exact numeric match is needed: with a比較値1 {1, 2} and
                        ' a比較値2 {3, 4}, "2" gives 結果1, "4" gives 結果2 and "5" falls through to "0".
                        ' a比較値1 is searched first, so a number present in both arrays yields 結果1.
                        If Val(比較対象の値) = item Then
                            Return 結果1
                        End If
                    Next
                    ' A 0 can only be matched here if it is not a比較値2's first entry, since a
                    ' leading 0 would have chosen threshold mode.
                    For Each item In a比較値2
                        If Val(比較対象の値) = item Then
                            Return 結果2
                        End If
                    Next
                    Return l_結果   '該当なし
                End If
            End Get
        End Property
    End Class

End Class
