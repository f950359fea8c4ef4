' Builds a fixed decision tree for the indirect daily-living assistance estimate and returns the
' Double that sum樹形図結果 computes from it. Each c樹形図 entry names itself with the text of an ad_間接生活
' member, carries one assessed value read from this object, and pairs two value lists with two
' targets. A target is either another entry's name or a numeric string such as "5.4", so entries
' are linked by name text rather than by object references. The item values (K...) and the 中間評価項目
' functions come from the same partial class or its cデータ_基本 base.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Partial Public Class cデータ_認定調査
    Inherits cデータ_基本
    ''' <summary>
    ''' This method only assembles the tree data and does no arithmetic of its own, so any change to
    ''' the estimate's shape belongs in the array below.
    ''' </summary>
    Public Function 樹形図5_間接生活介助() As Double
        ' Entries built on an intermediate score (中間評価項目) pair one number such as 14.4 with {0},
        ' while entries built on an item answer (K...) list small integer codes; for example, L3_4
        ' pairs {1} with L4_5 and {2, 3, 4} with L4_6. Every name target refers to an entry
        ' further down the array, and L1_生活機能 is the only entry that no other entry targets. All
        ' values are evaluated while the array is built, so 中間評価項目4_精神行動障害() runs six times per
        ' call.
        Dim 樹形図() As c樹形図 = { _
                        New c樹形図(ad_間接生活.L1_生活機能.ToString, 中間評価項目2_生活機能(), {14.4}, ad_間接生活.L2_1_自分の名前をいう.ToString, {0}, ad_間接生活.L2_2_精神行動障害.ToString), _
                        New c樹形図(ad_間接生活.L2_1_自分の名前をいう.ToString, K3_5_自分の名前を言う, {1}, ad_間接生活.L3_1_認知機能.ToString, {2}, ad_間接生活.L3_2_身体機能起居動作.ToString), _
                        New c樹形図(ad_間接生活.L2_2_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {95.8}, ad_間接生活.L3_3_外出頻度.ToString, {0}, ad_間接生活.L3_4_移乗.ToString), _
                        New c樹形図(ad_間接生活.L3_1_認知機能.ToString, 中間評価項目3_認知機能(), {58.1}, ad_間接生活.L4_1_生活機能.ToString, {0}, "5.4"), _
                        New c樹形図(ad_間接生活.L3_2_身体機能起居動作.ToString, 中間評価項目1_身体起居(), {10.1}, "0.4", {0}, ad_間接生活.L4_2_精神行動障害.ToString), _
                        New c樹形図(ad_間接生活.L3_3_外出頻度.ToString, K2_12_外出頻度, {1, 2}, ad_間接生活.L4_3_意思の伝達.ToString, {3}, ad_間接生活.L4_4_寝返り.ToString), _
                        New c樹形図(ad_間接生活.L3_4_移乗.ToString, K2_1_移乗, {1}, ad_間接生活.L4_5_金銭の管理.ToString, {2, 3, 4}, ad_間接生活.L4_6_認知機能.ToString), _
                        New c樹形図(ad_間接生活.L4_1_生活機能.ToString, 中間評価項目2_生活機能(), {9.4}, "2.2", {0}, "4.2"), _
                        New c樹形図(ad_間接生活.L4_2_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {80.8}, "3.6", {0}, ad_間接生活.L5_1_視力.ToString), _
                        New c樹形図(ad_間接生活.L4_3_意思の伝達.ToString, K3_1_意思の伝達, {1}, "10.9", {2, 3, 4}, "8.0"), _
                        New c樹形図(ad_間接生活.L4_4_寝返り.ToString, K1_3_寝返り, {1}, ad_間接生活.L5_2_精神行動障害.ToString, {2, 3}, ad_間接生活.L5_3_意思の伝達.ToString), _
                        New c樹形図(ad_間接生活.L4_5_金銭の管理.ToString, K5_2_金銭の管理, {1, 2}, ad_間接生活.L5_4_ズボン等の着脱.ToString, {3}, "2.7"), _
                        New c樹形図(ad_間接生活.L4_6_認知機能.ToString, 中間評価項目3_認知機能(), {51}, "3.6", {0}, ad_間接生活.L5_5_口腔清潔.ToString), _
                        New c樹形図(ad_間接生活.L5_1_視力.ToString, K1_12_視力, {1, 2}, ad_間接生活.L6_1_精神行動障害.ToString, {3, 4, 5}, "1.3"), _
                        New c樹形図(ad_間接生活.L5_2_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {69}, "6.5", {0}, ad_間接生活.L6_2_移乗.ToString), _
                        New c樹形図(ad_間接生活.L5_3_意思の伝達.ToString, K3_1_意思の伝達, {1}, ad_間接生活.L6_3_生活機能.ToString, {2, 3, 4}, ad_間接生活.L6_4_生活機能.ToString), _
                        New c樹形図(ad_間接生活.L5_4_ズボン等の着脱.ToString, K2_11_ズボン等の着脱, {1}, ad_間接生活.L6_5_社会生活への適応.ToString, {2, 3, 4}, "5.1"), _
                        New c樹形図(ad_間接生活.L5_5_口腔清潔.ToString, K2_7_口腔清潔, {1, 2}, ad_間接生活.L6_6_身体機能起居動作.ToString, {3}, "4.6"), _
                        New c樹形図(ad_間接生活.L6_1_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {98.8}, "1.7", {0}, "2.8"), _
                        New c樹形図(ad_間接生活.L6_2_移乗.ToString, K2_1_移乗, {1}, ad_間接生活.L7_1_意思の伝達.ToString, {2, 3, 4}, "6.3"), _
                        New c樹形図(ad_間接生活.L6_3_生活機能.ToString, 中間評価項目2_生活機能(), {58.9}, ad_間接生活.L7_2_生活機能.ToString, {0}, ad_間接生活.L7_3_片足での立位.ToString), _
                        New c樹形図(ad_間接生活.L6_4_生活機能.ToString, 中間評価項目2_生活機能(), {69.7}, ad_間接生活.L7_4_食事摂取.ToString, {0}, "8.2"), _
                        New c樹形図(ad_間接生活.L6_5_社会生活への適応.ToString, 中間評価項目5_社会生活への適応(), {65.5}, "3.2", {0}, "4.7"), _
                        New c樹形図(ad_間接生活.L6_6_身体機能起居動作.ToString, 中間評価項目1_身体起居(), {40.1}, "9.4", {0}, ad_間接生活.L7_5_えん下.ToString), _
                        New c樹形図(ad_間接生活.L7_1_意思の伝達.ToString, K3_1_意思の伝達, {1}, "4.7", {2, 3, 4}, "3.0"), _
                        New c樹形図(ad_間接生活.L7_2_生活機能.ToString, 中間評価項目2_生活機能(), {40}, "7.1", {0}, "11.3"), _
                        New c樹形図(ad_間接生活.L7_3_片足での立位.ToString, K1_9_片足での立位, {1, 2}, "7.7", {3}, "5.8"), _
                        New c樹形図(ad_間接生活.L7_4_食事摂取.ToString, K2_4_食事摂取, {1}, "6.7", {2, 3, 4}, ad_間接生活.L8_1_精神行動障害.ToString), _
                        New c樹形図(ad_間接生活.L7_5_えん下.ToString, K2_3_えん下, {1}, ad_間接生活.L8_2_移乗.ToString, {2, 3}, "7.8"), _
                        New c樹形図(ad_間接生活.L8_1_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {74.4}, "6.4", {0}, ad_間接生活.L9_1_視力.ToString), _
                        New c樹形図(ad_間接生活.L8_2_移乗.ToString, K2_1_移乗, {2}, "4.5", {3, 4}, ad_間接生活.L9_2_移動.ToString), _
                        New c樹形図(ad_間接生活.L9_1_視力.ToString, K1_12_視力, {1}, ad_間接生活.L10_精神行動障害.ToString, {2, 3, 4, 5}, "5.7"), _
                        New c樹形図(ad_間接生活.L9_2_移動.ToString, K2_2_移動, {1, 2}, "5.8", {3, 4}, "7.2"), _
                        New c樹形図(ad_間接生活.L10_精神行動障害.ToString, 中間評価項目4_精神行動障害(), {88.2}, "4.9", {0}, "3.6") _
                        }
        ' Entries are linked only by matching name text, so renaming an ad_間接生活 member, or
        ' mistyping a target, silently changes the tree handed over here.
        Return sum樹形図結果(樹形図)
    End Function
End Class
