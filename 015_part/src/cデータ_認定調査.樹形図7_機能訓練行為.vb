' Describes one decision tree as a flat table of 37 c樹形図 nodes and returns whatever sum樹形図結果
' computes from that table. Each node holds its own name, an input value as a string, and two
' lists of codes. For each list it also holds either the name of another node or a literal number
' string such as "15.4". Inputs are either survey fields such as K1_1麻痺の種類 or the string form of a
' 中間評価項目 function result. Nodes refer to one another only by the ToString of an ad_機能訓練行為 member,
' so every link depends on those names matching exactly.
Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

    Public Function 樹形図7_機能訓練行為() As Double

        ' The bound 36 gives 37 slots, indices 0 through 36, and every slot is filled below, so
        ' adding a node means raising this bound and using the next index.
        Dim paramsClass(36) As c樹形図
        ' Index 0 is the only node that no other entry names as a target, so it is the root. Each
        ' of the other 36 names appears as a target exactly once, which keeps the table a tree.
        ' Here code 1 of K3_7_場所の理解 lists L2_1_拘縮_肩関節 and code 2 lists L2_2_麻痺の種類.
        paramsClass(0) = New c樹形図(ad_機能訓練行為.L1_場所の理解.ToString, K3_7_場所の理解, New Double() {1}, ad_機能訓練行為.L2_1_拘縮_肩関節.ToString, New Double() {2}, ad_機能訓練行為.L2_2_麻痺の種類.ToString)
        paramsClass(1) = New c樹形図(ad_機能訓練行為.L2_1_拘縮_肩関節.ToString, K1_2拘縮_肩関節, New Double() {1}, ad_機能訓練行為.L3_1_身体機能起居動作.ToString, New Double() {2}, ad_機能訓練行為.L3_2_生活機能.ToString)
        paramsClass(2) = New c樹形図(ad_機能訓練行為.L2_2_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1, 2, 3}, ad_機能訓練行為.L3_3_えん下.ToString, New Double() {4, 5}, ad_機能訓練行為.L3_4_麻痺の種類.ToString)
        ' Nodes fed by a 中間評価項目 score carry one number such as 80.4 in the first list and {0} in
        ' the second, unlike the code lists used with survey fields. Each of these functions is
        ' called while the table is built, whichever path applies, so all 16 such calls run on
        ' every invocation.
        paramsClass(3) = New c樹形図(ad_機能訓練行為.L3_1_身体機能起居動作.ToString, CStr(中間評価項目1_身体起居()), New Double() {80.4}, ad_機能訓練行為.L4_1_麻痺の種類.ToString, New Double() {0}, ad_機能訓練行為.L4_2_精神行動障害.ToString)
        paramsClass(4) = New c樹形図(ad_機能訓練行為.L3_2_生活機能.ToString, CStr(中間評価項目2_生活機能()), New Double() {35.6}, "15.4", New Double() {0}, ad_機能訓練行為.L4_3_日常の意思決定.ToString)
        paramsClass(5) = New c樹形図(ad_機能訓練行為.L3_3_えん下.ToString, K2_3_えん下, New Double() {1, 2}, ad_機能訓練行為.L4_4_えん下.ToString, New Double() {3}, "7.0")
        ' K1_1麻痺の種類 is split twice: index 2 sends codes 4 and 5 here, and this node separates
        ' them. Following the codes, K1_1 = 4 leads to L4_5_日常の意思決定 at index 11, where K5_3 = 4
        ' lists "11.6" and codes 1 to 3 list "4.6".
        paramsClass(6) = New c樹形図(ad_機能訓練行為.L3_4_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {4}, ad_機能訓練行為.L4_5_日常の意思決定.ToString, New Double() {5}, ad_機能訓練行為.L4_6_集団への不適応.ToString)
        paramsClass(7) = New c樹形図(ad_機能訓練行為.L4_1_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1, 2}, ad_機能訓練行為.L5_1_精神行動障害.ToString, New Double() {3, 4, 5}, ad_機能訓練行為.L5_2_社会生活への適応.ToString)
        ' 中間評価項目4_精神行動障害 feeds six nodes with different numbers (90.8, 99.5, 88.4, 97.3, 91.2,
        ' 96.7), so changing one node's number affects only that node.
        paramsClass(8) = New c樹形図(ad_機能訓練行為.L4_2_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害()), New Double() {90.8}, "2.2", New Double() {0}, ad_機能訓練行為.L5_3_つめ切り.ToString)
        paramsClass(9) = New c樹形図(ad_機能訓練行為.L4_3_日常の意思決定.ToString, K5_3_日常の意思決定, New Double() {1}, ad_機能訓練行為.L5_4_排尿.ToString, New Double() {2, 3, 4}, "10.4")
        paramsClass(10) = New c樹形図(ad_機能訓練行為.L4_4_えん下.ToString, K2_3_えん下, New Double() {1}, ad_機能訓練行為.L5_5_認知機能.ToString, New Double() {2}, ad_機能訓練行為.L5_6_日常の意思決定.ToString)
        paramsClass(11) = New c樹形図(ad_機能訓練行為.L4_5_日常の意思決定.ToString, K5_3_日常の意思決定, New Double() {1, 2, 3}, "4.6", New Double() {4}, "11.6")
        paramsClass(12) = New c樹形図(ad_機能訓練行為.L4_6_集団への不適応.ToString, K5_4_集団への不適応, New Double() {1}, ad_機能訓練行為.L5_7_身体機能起居動作.ToString, New Double() {2, 3}, "7.8")
        paramsClass(13) = New c樹形図(ad_機能訓練行為.L5_1_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害()), New Double() {99.5}, ad_機能訓練行為.L6_1_生活機能.ToString, New Double() {0}, "10.5")
        paramsClass(14) = New c樹形図(ad_機能訓練行為.L5_2_社会生活への適応.ToString, CStr(中間評価項目5_社会生活への適応()), New Double() {21.3}, "7.7", New Double() {0}, ad_機能訓練行為.L6_2_生活機能.ToString)
        paramsClass(15) = New c樹形図(ad_機能訓練行為.L5_3_つめ切り.ToString, K1_11_つめ切り, New Double() {1, 2}, "6.1", New Double() {3}, "4.5")
        paramsClass(16) = New c樹形図(ad_機能訓練行為.L5_4_排尿.ToString, K2_5_排尿, New Double() {1, 2}, "7.6", New Double() {3, 4}, "6.0")
        paramsClass(17) = New c樹形図(ad_機能訓練行為.L5_5_認知機能.ToString, CStr(中間評価項目3_認知機能()), New Double() {37.6}, ad_機能訓練行為.L6_3_精神行動障害.ToString, New Double() {0}, ad_機能訓練行為.L6_4_薬の内服.ToString)
        paramsClass(18) = New c樹形図(ad_機能訓練行為.L5_6_日常の意思決定.ToString, K5_3_日常の意思決定, New Double() {1, 2, 3}, ad_機能訓練行為.L6_5_意思の伝達.ToString, New Double() {4}, ad_機能訓練行為.L6_6_麻痺の種類.ToString)
        paramsClass(19) = New c樹形図(ad_機能訓練行為.L5_7_身体機能起居動作.ToString, CStr(中間評価項目1_身体起居()), New Double() {28.5}, ad_機能訓練行為.L6_7_視力.ToString, New Double() {0}, "7.8")
        paramsClass(20) = New c樹形図(ad_機能訓練行為.L6_1_生活機能.ToString, CStr(中間評価項目2_生活機能()), New Double() {64.2}, "8.9", New Double() {0}, "6.1")
        paramsClass(21) = New c樹形図(ad_機能訓練行為.L6_2_生活機能.ToString, CStr(中間評価項目2_生活機能()), New Double() {72.9}, ad_機能訓練行為.L7_1_精神行動障害.ToString, New Double() {0}, "7.1")
        paramsClass(22) = New c樹形図(ad_機能訓練行為.L6_3_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害()), New Double() {88.4}, "2.0", New Double() {0}, "4.6")
        paramsClass(23) = New c樹形図(ad_機能訓練行為.L6_4_薬の内服.ToString, K5_1_薬の内服, New Double() {1, 2}, ad_機能訓練行為.L7_2_認知機能.ToString, New Double() {3}, ad_機能訓練行為.L7_3_集団への不適応.ToString)
        paramsClass(24) = New c樹形図(ad_機能訓練行為.L6_5_意思の伝達.ToString, K3_1_意思の伝達, New Double() {1, 2}, ad_機能訓練行為.L7_4_日常の意思決定.ToString, New Double() {3, 4}, "0.5")
        paramsClass(25) = New c樹形図(ad_機能訓練行為.L6_6_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1}, "5.7", New Double() {2, 3}, ad_機能訓練行為.L7_5_精神行動障害.ToString)
        paramsClass(26) = New c樹形図(ad_機能訓練行為.L6_7_視力.ToString, K1_12_視力, New Double() {1}, ad_機能訓練行為.L7_6_精神行動障害.ToString, New Double() {2, 3, 4, 5}, ad_機能訓練行為.L7_7_生活機能.ToString)
        paramsClass(27) = New c樹形図(ad_機能訓練行為.L7_1_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害()), New Double() {97.3}, "2.0", New Double() {0}, "4.0")
        paramsClass(28) = New c樹形図(ad_機能訓練行為.L7_2_認知機能.ToString, CStr(中間評価項目3_認知機能()), New Double() {54.1}, "1.1", New Double() {0}, "4.1")
        paramsClass(29) = New c樹形図(ad_機能訓練行為.L7_3_集団への不適応.ToString, K5_4_集団への不適応, New Double() {1}, ad_機能訓練行為.L8_1_麻痺の種類.ToString, New Double() {2, 3}, "3.9")
        paramsClass(30) = New c樹形図(ad_機能訓練行為.L7_4_日常の意思決定.ToString, K5_3_日常の意思決定, New Double() {1, 2}, "1.6", New Double() {3}, "3.9")
        paramsClass(31) = New c樹形図(ad_機能訓練行為.L7_5_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害()), New Double() {91.2}, "2.5", New Double() {0}, "4.6")
        paramsClass(32) = New c樹形図(ad_機能訓練行為.L7_6_精神行動障害.ToString, CStr(中間評価項目4_精神行動障害()), New Double() {96.7}, "1.9", New Double() {0}, "3.3")
        paramsClass(33) = New c樹形図(ad_機能訓練行為.L7_7_生活機能.ToString, CStr(中間評価項目2_生活機能()), New Double() {5.2}, ad_機能訓練行為.L8_2_身体機能起居動作.ToString, New Double() {0}, "6.5")
        paramsClass(34) = New c樹形図(ad_機能訓練行為.L8_1_麻痺の種類.ToString, K1_1麻痺の種類, New Double() {1, 2}, ad_機能訓練行為.L9_1_移乗.ToString, New Double() {3}, "4.6")
        paramsClass(35) = New c樹形図(ad_機能訓練行為.L8_2_身体機能起居動作.ToString, CStr(中間評価項目1_身体起居()), New Double() {1.6}, "2.5", New Double() {0}, "3.2")
        ' This last node lists only number strings and names no node, so nothing else in the table
        ' hangs from it.
        paramsClass(36) = New c樹形図(ad_機能訓練行為.L9_1_移乗.ToString, K2_1_移乗, New Double() {1, 2}, "5.5", New Double() {3, 4}, "10.5")

        ' The whole table is passed at once, and sum樹形図結果 decides how paths are followed and how
        ' the number strings become the Double result.
        Return sum樹形図結果(paramsClass)
    End Function

End Class
