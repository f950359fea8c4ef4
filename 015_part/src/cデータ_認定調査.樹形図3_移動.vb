' Builds a fixed thirty-node decision tree from the object's current survey answers and returns
' whatever sum樹形図結果 derives from that array. Nodes are linked by text: each node's first argument
' is an ad_移動 member's ToString, and each of its two outcomes is either another node's name or a
' quoted number that ends the path. A node tests either a raw item such as K2_2_移動 against lists
' of answer codes, or an intermediate score from a 中間評価項目 function against a single number paired
' with {0}.
Option Strict Off
Option Explicit On

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

#Region "2.生活機能"

#End Region
#Region "3.認知機能"
#End Region
#Region "5.社会的な生活適応"
#End Region

#Region "要介護度"

    ''' <summary>
    ''' The tree and every intermediate score are rebuilt on each call. Node 0 is the root, since no
    ''' other node names L1_生活機能 as an outcome.
    ''' </summary>
    Public Function 樹形図3_移動() As Double
        ' A bound of 29 gives thirty slots, indices 0 to 29, and each one is filled below. A new
        ' node needs a larger bound, or its index falls outside the array.
        Dim fx樹形図(29) As c樹形図

        ' Arguments are ordered as: this node's name, the value tested, the first list and its
        ' outcome, then the second list and its outcome. Both outcomes here are L2_1_生活機能 and
        ' L2_2_生活機能, the names of nodes 1 and 2.
        fx樹形図(0) = New c樹形図(ad_移動.L1_生活機能.ToString,
            CStr(中間評価項目2_生活機能()),
            New Double() {63.2},
            ad_移動.L2_1_生活機能.ToString,
            New Double() {0},
            ad_移動.L2_2_生活機能.ToString)
        ' 中間評価項目2_生活機能 is called afresh for each node that tests it (nodes 0, 1, 2 and 8), and
        ' each node pairs it with its own number, here 3.4.
        fx樹形図(1) = New c樹形図(ad_移動.L2_1_生活機能.ToString,
            CStr(中間評価項目2_生活機能()),
            New Double() {3.4},
            ad_移動.L3_1_精神行動障害.ToString,
            New Double() {0},
            ad_移動.L3_2_移動.ToString)

        fx樹形図(2) = New c樹形図(ad_移動.L2_2_生活機能.ToString,
            CStr(中間評価項目2_生活機能()),
            New Double() {79.9},
            ad_移動.L3_3_排便.ToString,
            New Double() {0},
            ad_移動.L3_4_移動.ToString)
        ' A quoted number such as "11.4" names no node, so the path ends there instead of moving
        ' on.
        fx樹形図(3) = New c樹形図(ad_移動.L3_1_精神行動障害.ToString,
            CStr(中間評価項目4_精神行動障害()),
            New Double() {97.6},
            "11.4",
            New Double() {0},
            ad_移動.L4_1_聴力.ToString)

        ' Raw items are passed without CStr. This split puts codes 1–2 against 3–4, while node 6
        ' tests the same item as {1} against {2,3,4}.
        fx樹形図(4) = New c樹形図(ad_移動.L3_2_移動.ToString,
            K2_2_移動,
            New Double() {1, 2},
            ad_移動.L4_2_生活機能.ToString,
            New Double() {3, 4},
            ad_移動.L4_3_社会生活への適応.ToString)
        fx樹形図(5) = New c樹形図(ad_移動.L3_3_排便.ToString,
            K2_6_排便,
            New Double() {1, 2},
            ad_移動.L4_4_短期記憶.ToString,
            New Double() {3, 4},
            ad_移動.L4_5_移乗.ToString)
        fx樹形図(6) = New c樹形図(ad_移動.L3_4_移動.ToString,
            K2_2_移動,
            New Double() {1},
            ad_移動.L4_6_ズボン等の着脱.ToString,
            New Double() {2, 3, 4},
            ad_移動.L4_7_身体機能起居動作.ToString)
        fx樹形図(7) = New c樹形図(ad_移動.L4_1_聴力.ToString,
            K1_13_聴力,
            New Double() {1, 2},
            "10.4",
            New Double() {3, 4, 5},
            ad_移動.L5_1_身体機能起居動作.ToString)
        fx樹形図(8) = New c樹形図(ad_移動.L4_2_生活機能.ToString,
            CStr(中間評価項目2_生活機能()),
            New Double() {43.7},
            "14.6",
            New Double() {0},
            ad_移動.L5_2_日常の意思決定.ToString)
        fx樹形図(9) = New c樹形図(ad_移動.L4_3_社会生活への適応.ToString,
            CStr(中間評価項目5_社会生活への適応()),
            New Double() {3.6},
            ad_移動.L5_3_認知機能.ToString,
            New Double() {0},
            ad_移動.L5_4_寝返り.ToString)
        ' Both outcomes are quoted numbers: code 1 is listed with "4.7" and code 2 with "7.8", and
        ' no other code appears in either list.
        fx樹形図(10) = New c樹形図(ad_移動.L4_4_短期記憶.ToString,
            K3_4_短期記憶,
            New Double() {1},
            "4.7",
            New Double() {2},
            "7.8")

        fx樹形図(11) = New c樹形図(ad_移動.L4_5_移乗.ToString,
            K2_1_移乗,
            New Double() {1},
            "8.2",
            New Double() {2, 3, 4},
            ad_移動.L5_5_麻痺の種類.ToString)
        fx樹形図(12) = New c樹形図(ad_移動.L4_6_ズボン等の着脱.ToString,
            K2_11_ズボン等の着脱,
            New Double() {1, 2},
            ad_移動.L5_6_認知機能.ToString,
            New Double() {3, 4},
            "4.6")
        fx樹形図(13) = New c樹形図(ad_移動.L4_7_身体機能起居動作.ToString,
            CStr(中間評価項目1_身体起居()),
            New Double() {79.4},
            "7.6",
            New Double() {0},
            "4.1")
        fx樹形図(14) = New c樹形図(ad_移動.L5_1_身体機能起居動作.ToString,
            CStr(中間評価項目1_身体起居()),
            New Double() {1.6},
            "8.8",
            New Double() {0},
            "7.3")

        fx樹形図(15) = New c樹形図(ad_移動.L5_2_日常の意思決定.ToString,
            K5_3_日常の意思決定,
            New Double() {1, 2},
            ad_移動.L6_1_移乗.ToString,
            New Double() {3, 4},
            "12.6")

        fx樹形図(16) = New c樹形図(ad_移動.L5_3_認知機能.ToString,
            CStr(中間評価項目3_認知機能()),
            New Double() {19.7},
            "21.4",
            New Double() {0},
            "19.2")
        fx樹形図(17) = New c樹形図(ad_移動.L5_4_寝返り.ToString,
            K1_3_寝返り,
            New Double() {1, 2},
            ad_移動.L6_2_身体機能起居動作.ToString,
            New Double() {3},
            ad_移動.L6_3_今の季節を理解.ToString)
        ' This item lists five codes, {1} against {2,3,4,5}, one more than the four-code items.
        ' Node 28 repeats the same split.
        fx樹形図(18) = New c樹形図(ad_移動.L5_5_麻痺の種類.ToString,
            K1_1麻痺の種類,
            New Double() {1},
            "14.2",
            New Double() {2, 3, 4, 5},
            "10.2")
        fx樹形図(19) = New c樹形図(ad_移動.L5_6_認知機能.ToString,
            CStr(中間評価項目3_認知機能()),
            New Double() {61.7},
            "3.8",
            New Double() {0},
            ad_移動.L6_4_身体機能起居動作.ToString)

        fx樹形図(20) = New c樹形図(ad_移動.L6_1_移乗.ToString,
            K2_1_移乗,
            New Double() {1, 2},
            "7.6",
            New Double() {3, 4},
            "11.1")
        fx樹形図(21) = New c樹形図(ad_移動.L6_2_身体機能起居動作.ToString,
            CStr(中間評価項目1_身体起居()),
            New Double() {64.3},
            ad_移動.L7_1_洗身.ToString,
            New Double() {0},
            ad_移動.L7_2_座位保持.ToString)
        fx樹形図(22) = New c樹形図(ad_移動.L6_3_今の季節を理解.ToString,
            K3_6_今の季節を理解,
            New Double() {1},
            "20.8",
            New Double() {2},
            ad_移動.L7_3_身体機能起居動作.ToString)
        fx樹形図(23) = New c樹形図(ad_移動.L6_4_身体機能起居動作.ToString,
            CStr(中間評価項目1_身体起居()),
            New Double() {87.5},
            "2.0",
            New Double() {0},
            "0.4")

        fx樹形図(24) = New c樹形図(ad_移動.L7_1_洗身.ToString,
            K1_10_洗身,
            New Double() {1, 2},
            "15.2",
            New Double() {3, 4},
            "17.2")
        fx樹形図(25) = New c樹形図(ad_移動.L7_2_座位保持.ToString,
            K1_5_座位保持,
            New Double() {1},
            "20.5",
            New Double() {2, 3, 4},
            "17.6")
        fx樹形図(26) = New c樹形図(ad_移動.L7_3_身体機能起居動作.ToString,
            CStr(中間評価項目1_身体起居()),
            New Double() {15.8},
            "19.3",
            New Double() {0},
            ad_移動.L8_食事摂取.ToString)

        fx樹形図(27) = New c樹形図(ad_移動.L8_食事摂取.ToString,
            K2_4_食事摂取,
            New Double() {1, 2},
            "19.1",
            New Double() {3, 4},
            ad_移動.L9_麻痺の種類.ToString)
        fx樹形図(28) = New c樹形図(ad_移動.L9_麻痺の種類.ToString,
            K1_1麻痺の種類,
            New Double() {1},
            "19.0",
            New Double() {2, 3, 4, 5},
            ad_移動.L10_認知機能.ToString)
        ' L10 is the deepest level. Both outcomes here are numbers, so the chain that runs through
        ' L7_3, L8 and L9 ends at this node or earlier.
        fx樹形図(29) = New c樹形図(ad_移動.L10_認知機能.ToString,
            CStr(中間評価項目3_認知機能()),
            New Double() {36.2},
            "17.8",
            New Double() {0},
            "16.3")

        ' Every outcome above that is not a number equals the first argument of exactly one node,
        ' because both are built from the same ad_移動 member's ToString.
        Return sum樹形図結果(fx樹形図)
    End Function


#End Region

End Class
