' Scores the excretion area with a fixed decision tree of 32 nodes. The function builds every
' node, then passes the whole array to sum樹形図結果, and that call's result is the function's return
' value. Each node is named by an ad_排泄 member and tests one value: either a survey item such as
' K2_6_排便 or an intermediate evaluation item such as 中間評価項目2_生活機能. Each of its two branches names
' either another node or a number held as text.
Option Strict Off
Option Explicit On

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本
#Region "認定調査データ"
#End Region

#Region "樹形図"
    ''' <summary>
    ''' Every node reads its test value from this object when the array is built, so the survey and
    ''' intermediate items must be filled before the call.
    ''' </summary>
    Function 樹形図2_排泄() As Double
        ' The array bound 31 gives exactly 32 slots, and each slot is assigned below. Adding a
        ' node means raising this bound.
        Dim tree(31) As c樹形図
        ' The L1 node is the only one that no other entry names as a branch target, so it is the
        ' tree's entry point.
        tree(0) = New c樹形図(ad_排泄.L1_生活機能.ToString, 中間評価項目2_生活機能, {65.8}, ad_排泄.L2_1_移乗.ToString, {0}, ad_排泄.L2_2_排便.ToString)
        ' Survey-item nodes list answer codes on each side. Here codes 1 or 2 for K2_1_移乗 lead to
        ' L3_1, and codes 3 or 4 lead to L3_2.
        tree(1) = New c樹形図(ad_排泄.L2_1_移乗.ToString, K2_1_移乗, {1, 2}, ad_排泄.L3_1_排便.ToString, {3, 4}, ad_排泄.L3_2_精神行動障害.ToString)
        tree(2) = New c樹形図(ad_排泄.L2_2_排便.ToString, K2_6_排便, {1, 2}, ad_排泄.L3_3_生活機能.ToString, {3, 4}, ad_排泄.L3_4_ズボン等の着脱.ToString)
        tree(3) = New c樹形図(ad_排泄.L3_1_排便.ToString, K2_6_排便, {1, 2, 3}, ad_排泄.L4_1_認知機能.ToString, {4}, ad_排泄.L4_2_口腔清潔.ToString)
        tree(4) = New c樹形図(ad_排泄.L3_2_精神行動障害.ToString, 中間評価項目4_精神行動障害, {96.4}, ad_排泄.L4_3_日常の意思決定.ToString, {0}, ad_排泄.L4_4_身体機能起居動作.ToString)
        tree(5) = New c樹形図(ad_排泄.L3_3_生活機能.ToString, 中間評価項目2_生活機能, {87.7}, ad_排泄.L4_5_両足での立位.ToString, {0}, ad_排泄.L4_6_身体機能起居動作.ToString)
        ' "8.3" is not a node name, so this branch ends a path with that number instead of
        ' continuing to a lower level.
        tree(6) = New c樹形図(ad_排泄.L3_4_ズボン等の着脱.ToString, K2_11_ズボン等の着脱, {1, 2}, "8.3", {3, 4}, ad_排泄.L4_7_生活機能.ToString)
        ' Intermediate-item nodes pair a single decimal in the first set with {0} in the second,
        ' unlike the code lists on item nodes. Both branches here end with numbers.
        tree(7) = New c樹形図(ad_排泄.L4_1_認知機能.ToString, 中間評価項目3_認知機能, {58.2}, "15.1", {0}, "11.6")
        tree(8) = New c樹形図(ad_排泄.L4_2_口腔清潔.ToString, K2_7_口腔清潔, {1, 2}, "19.1", {3}, "22.6")
        tree(9) = New c樹形図(ad_排泄.L4_3_日常の意思決定.ToString, K5_3_日常の意思決定, {1}, "25.9", {2, 3, 4}, ad_排泄.L5_1_生活機能.ToString)
        tree(10) = New c樹形図(ad_排泄.L4_4_身体機能起居動作.ToString, 中間評価項目1_身体起居, {11.9}, "22.1", {0}, ad_排泄.L5_2_両足での立位.ToString)
        tree(11) = New c樹形図(ad_排泄.L4_5_両足での立位.ToString, K1_6_両足での立位, {1}, "2.9", {2, 3}, ad_排泄.L5_3_麻痺の種類.ToString)
        tree(12) = New c樹形図(ad_排泄.L4_6_身体機能起居動作.ToString, 中間評価項目1_身体起居, {85.1}, "2.0", {0}, "0.2")
        tree(13) = New c樹形図(ad_排泄.L4_7_生活機能.ToString, 中間評価項目2_生活機能, {77.3}, "16.1", {0}, "11.1")
        tree(14) = New c樹形図(ad_排泄.L5_1_生活機能.ToString, 中間評価項目2_生活機能, {45.5}, ad_排泄.L6_1_身体機能起居動作.ToString, {0}, "20.5")
        tree(15) = New c樹形図(ad_排泄.L5_2_両足での立位.ToString, K1_6_両足での立位, {1, 2}, ad_排泄.L6_2_身体機能起居動作.ToString, {3}, ad_排泄.L6_3_社会生活への適応.ToString)
        ' The split is uneven: code 1 gives "8.2", and codes 2 through 5 together give "4.7".
        tree(16) = New c樹形図(ad_排泄.L5_3_麻痺の種類.ToString, K1_1麻痺の種類, {1}, "8.2", {2, 3, 4, 5}, "4.7")
        tree(17) = New c樹形図(ad_排泄.L6_1_身体機能起居動作.ToString, 中間評価項目1_身体起居, {41.3}, ad_排泄.L7_1_身体機能起居動作.ToString, {0}, ad_排泄.L7_2_精神行動障害.ToString)
        tree(18) = New c樹形図(ad_排泄.L6_2_身体機能起居動作.ToString, 中間評価項目1_身体起居, {55}, "24.5", {0}, "20.1")
        tree(19) = New c樹形図(ad_排泄.L6_3_社会生活への適応.ToString, 中間評価項目5_社会生活への適応, {27}, ad_排泄.L7_3_生活機能.ToString, {0}, "21.7")
        tree(20) = New c樹形図(ad_排泄.L7_1_身体機能起居動作.ToString, 中間評価項目1_身体起居, {35.3}, ad_排泄.L8_1_生活機能.ToString, {0}, "20.8")
        tree(21) = New c樹形図(ad_排泄.L7_2_精神行動障害.ToString, 中間評価項目4_精神行動障害, {84.9}, ad_排泄.L8_2_日常の意思決定.ToString, {0}, "22.9")
        tree(22) = New c樹形図(ad_排泄.L7_3_生活機能.ToString, 中間評価項目2_生活機能, {17.5}, ad_排泄.L8_3_拘縮_股関節.ToString, {0}, "17.4")
        tree(23) = New c樹形図(ad_排泄.L8_1_生活機能.ToString, 中間評価項目2_生活機能, {20.6}, ad_排泄.L9_1_精神行動障害.ToString, {0}, "25.9")
        tree(24) = New c樹形図(ad_排泄.L8_2_日常の意思決定.ToString, K5_3_日常の意思決定, {2, 3}, "24.1", {4}, "28.0")
        tree(25) = New c樹形図(ad_排泄.L8_3_拘縮_股関節.ToString, K1_2拘縮_股関節, {1}, "21.5", {2}, ad_排泄.L9_2_視力.ToString)
        tree(26) = New c樹形図(ad_排泄.L9_1_精神行動障害.ToString, 中間評価項目4_精神行動障害, {77.9}, "24.5", {0}, ad_排泄.L10_精神行動障害.ToString)
        tree(27) = New c樹形図(ad_排泄.L9_2_視力.ToString, K1_12_視力, {1}, "19.7", {2, 3, 4, 5}, "18.4")
        tree(28) = New c樹形図(ad_排泄.L10_精神行動障害.ToString, 中間評価項目4_精神行動障害, {82.9}, "19.8", {0}, ad_排泄.L11_生活機能.ToString)
        tree(29) = New c樹形図(ad_排泄.L11_生活機能.ToString, 中間評価項目2_生活機能, {3.5}, "24.0", {0}, ad_排泄.L12_拘縮_肩関節.ToString)
        tree(30) = New c樹形図(ad_排泄.L12_拘縮_肩関節.ToString, K1_2拘縮_肩関節, {1}, "21.0", {2}, ad_排泄.L13_精神行動障害.ToString)
        ' Deepest node, reached only through the chain L9_1, L10, L11, L12 and L13. Both its
        ' branches end in numbers, which closes the last path.
        tree(31) = New c樹形図(ad_排泄.L13_精神行動障害.ToString, 中間評価項目4_精神行動障害, {91.4}, "23.9", {0}, "22.1")

        樹形図2_排泄 = sum樹形図結果(tree)
    End Function
#End Region
End Class
