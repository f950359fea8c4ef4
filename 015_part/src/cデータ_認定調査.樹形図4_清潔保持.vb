' Scores the 清潔保持 item of the 認定調査 by describing a decision tree as data and passing it to
' sum樹形図結果 of the shared partial class. 樹形図4_清潔保持 builds one c樹形図 per tree node. Each node takes
' its input either from a survey item property (K…) or from a 中間評価項目 score function converted to a
' string. A node lists two sets of values, and each set is paired with a target that is either
' another node's name or a numeric string that ends the path. The method keeps no state of its own
' and reads the survey values when it builds the array, so the result reflects whatever values the
' object holds at the call.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports FCLib.cMSSQL
Imports FCLib.cstr
Imports FCLib.cVb
Imports FCLib.cVb.cItems

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本
    '1-4	起きあがり	header_K__1_4_起きあがり
    '1-12	視力	header_K__1_12_視力
    '1-13	聴力	header_K__1_13_聴力
    '2-4	食事摂取	header_K__2_4_食事摂取
    '2-5	排尿	header_K__2_5_排尿
    '2-10	上衣の着脱	header_K__2_10_上衣の着脱
    '3-1	意思の伝達	header_K__3_1_意思の伝達
    '3-4	短期記憶	header_K__3_4_短期記憶
    '3-5	自分の名前を言う	header_K__3_5_自分の名前を言う
    '3-9	外出して戻れない	header_K__3_9_外出して戻れない

    Public Function 樹形図4_清潔保持() As Double
        ' Node names are ad_清潔保持 member strings, and every name used as a target has its own entry
        ' here, so a branch to a new L name needs a new entry as well. Score-based nodes carry one
        ' threshold in the first array and {0} in the second. Item-based nodes split answer codes:
        ' for example, K1_4_起きあがり codes 1 or 2 pair with L3_1_精神行動障害, and code 3 pairs with
        ' L3_2_意思の伝達. Numeric targets such as "15.1" are strings rather than Doubles, so they
        ' share the type of the node names.
        Dim 樹形図 As c樹形図() = {
            New c樹形図(ad_清潔保持.L1_生活機能.ToString(), CStr(中間評価項目2_生活機能()), {63.5}, ad_清潔保持.L2_1_起きあがり.ToString(), {0}, ad_清潔保持.L2_2_上衣の着脱.ToString()),
            New c樹形図(ad_清潔保持.L2_1_起きあがり.ToString(), K1_4_起きあがり, {1, 2}, ad_清潔保持.L3_1_精神行動障害.ToString(), {3}, ad_清潔保持.L3_2_意思の伝達.ToString()),
            New c樹形図(ad_清潔保持.L2_2_上衣の着脱.ToString(), K2_10_上衣の着脱, {1, 2}, ad_清潔保持.L3_3_生活機能.ToString(), {3, 4}, ad_清潔保持.L3_4_身体機能起居動作.ToString()),
            New c樹形図(ad_清潔保持.L3_1_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), {68.8}, ad_清潔保持.L4_1_身体機能起居動作.ToString(), {0}, ad_清潔保持.L4_2_外出して戻れない.ToString()),
            New c樹形図(ad_清潔保持.L3_2_意思の伝達.ToString(), K3_1_意思の伝達, {1, 2, 3}, ad_清潔保持.L4_3_短期記憶.ToString(), {4}, ad_清潔保持.L4_4_視力.ToString()),
            New c樹形図(ad_清潔保持.L3_3_生活機能.ToString(), CStr(中間評価項目2_生活機能()), {77.6}, ad_清潔保持.L4_5_認知機能.ToString(), {0}, ad_清潔保持.L4_6_身体機能起居動作.ToString()),
            New c樹形図(ad_清潔保持.L3_4_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), {75}, ad_清潔保持.L4_7_排尿.ToString(), {0}, ad_清潔保持.L4_8_社会生活への適応.ToString()),
            New c樹形図(ad_清潔保持.L4_1_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), {70.3}, "15.1", {0}, "10.8"),
            New c樹形図(ad_清潔保持.L4_2_外出して戻れない.ToString(), K3_9_外出して戻れない, {1, 2}, ad_清潔保持.L5_1_生活機能.ToString(), {3}, ad_清潔保持.L5_2_麻痺の種類.ToString()),
            New c樹形図(ad_清潔保持.L4_3_短期記憶.ToString(), K3_4_短期記憶, {1}, ad_清潔保持.L5_3_精神行動障害.ToString(), {2}, ad_清潔保持.L5_4_精神行動障害.ToString()),
            New c樹形図(ad_清潔保持.L4_4_視力.ToString(), K1_12_視力, {1, 2}, ad_清潔保持.L5_5_生活機能.ToString(), {3, 4, 5}, ad_清潔保持.L5_6_生活機能.ToString()),
            New c樹形図(ad_清潔保持.L4_5_認知機能.ToString(), CStr(中間評価項目3_認知機能()), {73}, "11.4", {0}, "8.0"),
            New c樹形図(ad_清潔保持.L4_6_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), {85.5}, ad_清潔保持.L5_7_拘縮_膝関節.ToString(), {0}, ad_清潔保持.L5_8_精神行動障害.ToString()),
            New c樹形図(ad_清潔保持.L4_7_排尿.ToString(), K2_5_排尿, {1, 2}, "11.6", {3, 4}, "16.4"),
            New c樹形図(ad_清潔保持.L4_8_社会生活への適応.ToString(), CStr(中間評価項目5_社会生活への適応()), {26.3}, "10.5", {0}, "8.0"),
            New c樹形図(ad_清潔保持.L5_1_生活機能.ToString(), CStr(中間評価項目2_生活機能()), {51.2}, ad_清潔保持.L6_1_麻痺の種類.ToString(), {0}, "13.6"),
            New c樹形図(ad_清潔保持.L5_2_麻痺の種類.ToString(), K1_1麻痺の種類, {1, 2}, "15.8", {3, 4, 5}, "20.4"),
            New c樹形図(ad_清潔保持.L5_3_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), {98.4}, "23.1", {0}, "17.1"),
            New c樹形図(ad_清潔保持.L5_4_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), {96.1}, ad_清潔保持.L6_2_自分の名前をいう.ToString(), {0}, ad_清潔保持.L6_3_麻痺の種類.ToString()),
            New c樹形図(ad_清潔保持.L5_5_生活機能.ToString(), CStr(中間評価項目2_生活機能()), {3.4}, "23.3", {0}, ad_清潔保持.L6_4_精神行動障害.ToString()),
            New c樹形図(ad_清潔保持.L5_6_生活機能.ToString(), CStr(中間評価項目2_生活機能()), {5.2}, ad_清潔保持.L6_5_身体機能起居動作.ToString(), {0}, ad_清潔保持.L6_6_聴力.ToString()),
            New c樹形図(ad_清潔保持.L5_7_拘縮_膝関節.ToString(), K1_2拘縮_膝関節, {1}, ad_清潔保持.L6_7_身体機能起居動作.ToString(), {2}, ad_清潔保持.L6_8_生活機能.ToString()),
            New c樹形図(ad_清潔保持.L5_8_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), {87.5}, "6.7", {0}, ad_清潔保持.L6_9_身体機能起居動作.ToString()),
            New c樹形図(ad_清潔保持.L6_1_麻痺の種類.ToString(), K1_1麻痺の種類, {1}, "18.1", {2, 3, 4, 5}, "14.8"),
            New c樹形図(ad_清潔保持.L6_2_自分の名前をいう.ToString(), K3_5_自分の名前を言う, {1}, ad_清潔保持.L7_1_食事摂取.ToString(), {2}, "15.8"),
            New c樹形図(ad_清潔保持.L6_3_麻痺の種類.ToString(), K1_1麻痺の種類, {1, 2, 3, 4}, "15.6", {5}, "13.0"),
            New c樹形図(ad_清潔保持.L6_4_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), {96}, "20.5", {0}, "17.6"),
            New c樹形図(ad_清潔保持.L6_5_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), {5.2}, "17.7", {0}, "15.4"),
            New c樹形図(ad_清潔保持.L6_6_聴力.ToString(), K1_13_聴力, {1, 2, 3}, "18.5", {4, 5}, "24.3"),
            New c樹形図(ad_清潔保持.L6_7_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), {75.3}, "9.8", {0}, ad_清潔保持.L7_2_認知機能.ToString()),
            New c樹形図(ad_清潔保持.L6_8_生活機能.ToString(), CStr(中間評価項目2_生活機能()), {91.3}, "5.8", {0}, "3.0"),
            New c樹形図(ad_清潔保持.L6_9_身体機能起居動作.ToString(), CStr(中間評価項目1_身体起居()), {89.1}, "3.9", {0}, "1.2"),
            New c樹形図(ad_清潔保持.L7_1_食事摂取.ToString(), K2_4_食事摂取, {1, 2}, ad_清潔保持.L8_1_精神行動障害.ToString(), {3, 4}, ad_清潔保持.L8_2_精神行動障害.ToString()),
            New c樹形図(ad_清潔保持.L7_2_認知機能.ToString(), CStr(中間評価項目3_認知機能()), {97.4}, "7.6", {0}, "6.0"),
            New c樹形図(ad_清潔保持.L8_1_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), {84.1}, "17.5", {0}, "15.5"),
            New c樹形図(ad_清潔保持.L8_2_精神行動障害.ToString(), CStr(中間評価項目4_精神行動障害()), {89}, "21.0", {0}, "17.3")
        }
        ' sum樹形図結果 decides how the array is walked and how a numeric leaf becomes the returned
        ' Double. This method only supplies the table, with the L1_生活機能 entry listed first; no
        ' other entry targets that entry.
        Return sum樹形図結果(樹形図)
    End Function

End Class
