' Builds a twenty-node decision tree over assessment answers and intermediate scores, then hands
' it to sum樹形図結果 for the BPSD result. Each c樹形図 gets a node name, the value it tests, two lists of
' codes or numbers, and after each list either another node's name from ad_BPSD or a numeric
' string that ends that branch. Nodes refer to each other only through these names, so a renamed
' enum member must be changed at both ends.
Option Strict Off
Option Explicit On
Partial Public Class cデータ_認定調査
    Inherits cデータ_基本


#Region "樹形図"

    Function 樹形図6_BPSD() As Double


        ' Indices run from 0 to 19 and every slot is filled, so adding a node means raising this
        ' bound.
        Dim tree(19) As c樹形図

        ' Root node: its name is the only one that no other node points to.
        tree(0) = New c樹形図(ad_BPSD.L1_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {81}, ad_BPSD.L2_1_麻痺の種類.ToString, {0}, ad_BPSD.L2_2_精神行動障害.ToString)

        tree(1) = New c樹形図(ad_BPSD.L2_1_麻痺の種類.ToString, K1_1麻痺の種類, {1}, ad_BPSD.L3_1_意思の伝達.ToString, {2, 3, 4, 5}, ad_BPSD.L3_2_外出して戻れない.ToString)
        tree(2) = New c樹形図(ad_BPSD.L2_2_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {90.8}, ad_BPSD.L3_3_意思の伝達.ToString, {0}, ad_BPSD.L3_4_精神行動障害.ToString)

        ' Example: 意思の伝達 codes 1 or 2 continue to the walking node in tree(7), while codes 3 or 4
        ' end at 21.2.
        tree(3) = New c樹形図(ad_BPSD.L3_1_意思の伝達.ToString, K3_1_意思の伝達, {1, 2}, ad_BPSD.L4_1_歩行.ToString, {3, 4}, "21.2")
        tree(4) = New c樹形図(ad_BPSD.L3_2_外出して戻れない.ToString, K3_9_外出して戻れない, {1}, ad_BPSD.L4_2_身体機能起居動作.ToString, {2, 3}, "10.8")
        tree(5) = New c樹形図(ad_BPSD.L3_3_意思の伝達.ToString, K3_1_意思の伝達, {1, 2, 3}, ad_BPSD.L4_3_徘徊.ToString, {4}, "10.1")
        tree(6) = New c樹形図(ad_BPSD.L3_4_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {95.3}, ad_BPSD.L4_4_麻痺の種類.ToString, {0}, ad_BPSD.L4_5_身体機能起居動作.ToString)

        tree(7) = New c樹形図(ad_BPSD.L4_1_歩行.ToString, K1_7_歩行, {1}, ad_BPSD.L5_1_身体機能起居動作.ToString, {2, 3}, ad_BPSD.L5_2_座位保持.ToString)
        tree(8) = New c樹形図(ad_BPSD.L4_2_身体機能起居動作.ToString, 中間評価項目1_身体起居(), {48.6}, ad_BPSD.L5_3_日常の意思決定.ToString, {0}, "9.0")
        tree(9) = New c樹形図(ad_BPSD.L4_3_徘徊.ToString, K3_8_徘徊, {1}, ad_BPSD.L5_4_身体機能起居動作.ToString, {2, 3}, "8.7")
        tree(10) = New c樹形図(ad_BPSD.L4_4_麻痺の種類.ToString, K1_1麻痺の種類, {1}, ad_BPSD.L5_5_認知機能.ToString, {2, 3, 4, 5}, "6.2")
        tree(11) = New c樹形図(ad_BPSD.L4_5_身体機能起居動作.ToString, 中間評価項目1_身体起居(), {18.3}, "5.8", {0}, ad_BPSD.L5_6_口腔清潔.ToString)

        tree(12) = New c樹形図(ad_BPSD.L5_1_身体機能起居動作.ToString, 中間評価項目1_身体起居(), {90.2}, "16.1", {0}, "10.5")
        tree(13) = New c樹形図(ad_BPSD.L5_2_座位保持.ToString, K1_5_座位保持, {1}, "10.6", {2, 3, 4}, "7.6")
        tree(14) = New c樹形図(ad_BPSD.L5_3_日常の意思決定.ToString, K5_3_日常の意思決定, {1, 2, 3}, "6.7", {4}, "8.1")
        tree(15) = New c樹形図(ad_BPSD.L5_4_身体機能起居動作.ToString, 中間評価項目1_身体起居(), {68.1}, "6.3", {0}, ad_BPSD.L6_1_認知機能.ToString)
        tree(16) = New c樹形図(ad_BPSD.L5_5_認知機能.ToString, 中間評価項目3_認知機能(), {75.8}, "7.6", {0}, "6.4")
        tree(17) = New c樹形図(ad_BPSD.L5_6_口腔清潔.ToString, K2_7_口腔清潔, {1}, "5.8", {2, 3}, ad_BPSD.L6_2_歩行.ToString)
        tree(18) = New c樹形図(ad_BPSD.L6_1_認知機能.ToString, 中間評価項目3_認知機能(), {80.5}, "7.5", {0}, "6.2")
        tree(19) = New c樹形図(ad_BPSD.L6_2_歩行.ToString, K1_7_歩行, {1, 2}, "6.4", {3}, "6.1")
        ' The whole array is passed at once.
        Return sum樹形図結果(tree)

    End Function


#End Region
End Class
