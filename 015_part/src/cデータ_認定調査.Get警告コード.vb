' Cross-checks the answers of a care-needs assessment survey and derives intermediate values from
' them. Get警告コード walks a fixed list of item pairs whose answer codes contradict each other and
' returns the text of the first contradiction it finds. K1_1麻痺の種類 turns the four limb paralysis
' flags into a category by testing each flag pattern through Check麻痺の種類, unless a debug setting
' substitutes a manually entered value. The contracture properties turn Boolean flags into "1"/"2"
' answer codes, and sum中間評価項目 totals the results of a set of intermediate evaluation items.
Imports FCLib

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

    ''' <summary>
    ''' Rules are tested strictly in order, so only the first contradiction is reported. For
    ''' example, with 寝返り "3" and 洗身 "1", warning 01 is returned even when 起きあがり "3" and 立ち上がり "1"
    ''' would also satisfy rule 02. Answers are compared as exact code strings, so an empty or
    ''' differently formatted value matches no rule. Each message begins with its two-digit warning
    ''' number, followed by the two items and their conflicting answers.
    ''' </summary>
    Public ReadOnly Property Get警告コード As String
        Get
            Dim mStrRet As String = ""
            ' VB's And evaluates both operands, which costs nothing here because each side is a
            ' plain string comparison with no side effects.
            If K1_3_寝返り = "3" And
                K1_10_洗身 = "1" Then
                mStrRet = "01  【1-3 寝返り】が「3.できない」にもかかわらず、【1-10 洗身】が「1.介助されていない」"
            ElseIf K1_4_起きあがり = "3" And
                K1_8_立ち上がり = "1" Then
                mStrRet = "02  【1-4 起き上がり】が「3.できない」にもかかわらず、【1-8 立ち上がり】が「1.できる」"
            ElseIf K1_4_起きあがり = "3" And
                K1_10_洗身 = "1" Then
                mStrRet = "03  【1-4 起き上がり】が「3.できない」にもかかわらず、【1-10 洗身】が「1.介助されていない」"
            ElseIf K1_5_座位保持 = "3" And
                K1_9_片足での立位 = "1" Then
                ' Rules 04 to 09 split 座位保持 by code: "3" is only checked against 片足での立位, while "4"
                ' is checked against several standing, walking and washing items in turn.
                mStrRet = "04  【1-5 座位保持】が「3.支えが必要」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            ElseIf K1_5_座位保持 = "4" And
                K1_6_両足での立位 = "1" Then
                mStrRet = "05  【1-5 座位保持】が「4.できない」にもかかわらず、【1-6 両足での立位】が「1.できる」"
            ElseIf K1_5_座位保持 = "4" And
                K1_7_歩行 = "1" Then
                mStrRet = "06  【1-5 座位保持】が「4.できない」にもかかわらず、【1-7 歩行】が「1.できる」"
            ElseIf K1_5_座位保持 = "4" And
                K1_8_立ち上がり = "1" Then
                mStrRet = "07  【1-5 座位保持】が「4.できない」にもかかわらず、【1-8 立ち上がり】が「1.できる」"
            ElseIf K1_5_座位保持 = "4" And
                K1_9_片足での立位 = "1" Then
                mStrRet = "08  【1-5 座位保持】が「4.できない」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            ElseIf K1_5_座位保持 = "4" And
                K1_10_洗身 = "1" Then
                mStrRet = "09  【1-5 座位保持】が「4.できない」にもかかわらず、【1-10 洗身】が「1.介助されていない」"
            ElseIf K1_6_両足での立位 = "3" And
                K1_7_歩行 = "1" Then
                mStrRet = "10  【1-6 両足での立位】が「3.できない」にもかかわらず、【1-7 歩行】が「1.できる」"
            ElseIf K1_6_両足での立位 = "3" And
                K1_8_立ち上がり = "1" Then
                mStrRet = "11  【1-6 両足での立位】が「3.できない」にもかかわらず、【1-8 立ち上がり】が「1.できる」"
            ElseIf K1_6_両足での立位 = "3" And
                K1_9_片足での立位 = "1" Then
                mStrRet = "12  【1-6 両足での立位】が「3.できない」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            ElseIf K1_7_歩行 = "1" And
                K2_1_移乗 = "4" Then
                mStrRet = "13  【1-7 歩行】が「1.できる」にもかかわらず、【2-1 移乗】が「4.全介助」"
            ElseIf K1_7_歩行 = "3" And
                K1_9_片足での立位 = "1" Then
                mStrRet = "14  【1-7 歩行】が「3.できない」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            ElseIf K2_1_移乗 = "4" And
                K1_9_片足での立位 = "1" Then
                mStrRet = "15  【2-1 移乗】が「4.全介助」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            ElseIf K1_8_立ち上がり = "3" And
                K1_9_片足での立位 = "1" Then
                mStrRet = "16  【1_8 立ち上がり】が「3.できない」にもかかわらず、【1-9 片足での立位】が「1.できる」"
            ElseIf K2_3_えん下 = "3" And
                K2_4_食事摂取 = "1" Then
                mStrRet = "17  【2-3 えん下】が「3.できない」にもかかわらず、【2-4 食事摂取】が「1.介助されていない」"
            ElseIf K2_3_えん下 = "3" And
                K5_1_薬の内服 = "1" Then
                mStrRet = "18  【2-3 えん下】が「3.できない」にもかかわらず、【5-1 薬の内服】が「1.介助されていない」"
            ElseIf K1_11_つめ切り = "1" And
                K4_11_物や衣類を壊す = "3" Then
                mStrRet = "19  【1-11 つめ切り】が「1.介助されていない」にもかかわらず、【4-11 物や衣服を壊す】が「3.ある」"
            ElseIf K5_1_薬の内服 = "1" And
                K4_11_物や衣類を壊す = "3" Then
                mStrRet = "20  【5-1 薬の内服】が「1.介助されていない」にもかかわらず、【4-11 物や衣服を壊す】が「3.ある」"
            ElseIf K5_2_金銭の管理 = "1" And
                K3_8_徘徊 = "3" Then
                mStrRet = "21  【5-2 金銭の管理】が「1.介助されていない」にもかかわらず、【3-8 徘徊】が「3.ある」"
            ElseIf K5_2_金銭の管理 = "1" And
                K4_9_一人で出たがる = "3" Then
                mStrRet = "22  【5-2 金銭の管理】が「1.介助されていない」にもかかわらず、【4-9 一人で出たがる】が「3.ある」"
            ElseIf K5_2_金銭の管理 = "1" And
                K4_10_収集癖 = "3" Then
                mStrRet = "23  【5-2 金銭の管理】が「1.介助されていない」にもかかわらず、【4-10 収集癖】が「3.ある」"
            ElseIf K5_2_金銭の管理 = "1" And
                K4_11_物や衣類を壊す = "3" Then
                mStrRet = "24  【5-2 金銭の管理】が「1.介助されていない」にもかかわらず、【4-11 物や衣服を壊す】が「3.ある」"
            ElseIf K1_12_視力 = "5" And
                K3_1_意思の伝達 = "1" Then
                mStrRet = "25  【1-12 視力】が「5.判断不能」にもかかわらず、【3-1 意思の伝達】が「1.できる」"
            ElseIf K1_13_聴力 = "5" And
                K3_1_意思の伝達 = "1" Then
                mStrRet = "26  【1-13 聴力】が「5.判断不能」にもかかわらず、【3-1 意思の伝達】が「1.できる」"
            ElseIf K1_12_視力 = "5" And
                K3_6_今の季節を理解 = "1" And
                K3_3_生年月日をいう = "1" And
                K3_2_毎日の日課を理解 = "1" And
                K3_4_短期記憶 = "1" And
                K3_7_場所の理解 = "1" And
                K3_5_自分の名前を言う = "1" Then
                ' This rule needs all six third-group items to be "1" at once; a single other
                ' answer lets evaluation fall through to rule 28 and beyond. The message spans two
                ' lines: vbCr breaks it, and Space(16) indents the continuation by sixteen spaces.
                mStrRet = "27  【1-12 視力】が「5.判断不能」にもかかわらず、第３群の【3-6 今の季節を理解】【3-3 生年月日をいう】【3-2 毎日の日課を理解】【3-4 短期記憶】" & vbCr &
                    Space(16) & "【3-7 場所の理解】【3-5 自分の名前を言う】の６項目がいずれも「1.できる」"
            ElseIf K1_13_聴力 = "5" And
                K3_6_今の季節を理解 = "1" And
                K3_3_生年月日をいう = "1" And
                K3_2_毎日の日課を理解 = "1" And
                K3_4_短期記憶 = "1" And
                K3_7_場所の理解 = "1" And
                K3_5_自分の名前を言う = "1" Then
                ' Same six-item test as rule 27, but triggered by 聴力 instead of 視力. When both are
                ' "5", rule 27 wins because it comes first.
                mStrRet = "28  【1-13 聴力】が「5.判断不能」にもかかわらず、第３群の【3-6 今の季節を理解】【3-3 生年月日をいう】【3-2 毎日の日課を理解】【3-4 短期記憶】" & vbCr &
                    Space(16) & "【3-7 場所の理解】【3-5 自分の名前を言う】の６項目がいずれも「1.できる」"
            ElseIf K1_13_聴力 = "5" And
                 K5_3_日常の意思決定 = "1" Then
                mStrRet = "29  【1-13 聴力】が「5.判断不能」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            ElseIf K1_12_視力 = "5" And
                K5_3_日常の意思決定 = "1" Then
                mStrRet = "30  【1-12 視力】が「5.判断不能」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            ElseIf K1_13_聴力 = "5" And
                K2_6_排便 = "1" Then
                mStrRet = "31  【1-13 聴力】が「5.判断不能」にもかかわらず、【2-6 排便】が「1.介助されていない」"
            ElseIf K3_1_意思の伝達 = "4" And
                K5_3_日常の意思決定 = "1" Then
                mStrRet = "32　【3-1 意思の伝達】が「4.できない」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            ElseIf K1_13_聴力 = "5" And
                K2_5_排尿 = "1" Then
                mStrRet = "33  【1-13 聴力】が「5.判断不能」にもかかわらず、【2-5 排尿】が「1.介助されていない」"
            ElseIf K1_13_聴力 = "5" And
                K2_2_移動 = "1" Then
                mStrRet = "34  【1-13 聴力】が「5.判断不能」にもかかわらず、【2-2　移動】が「1.介助されていない」"
            ElseIf K4_11_物や衣類を壊す = "3" And
                K5_3_日常の意思決定 = "1" Then
                mStrRet = "35　【4-11 物や衣服を壊す】が「3.ある」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            ElseIf K3_5_自分の名前を言う = "2" And
                K5_3_日常の意思決定 = "1" Then
                mStrRet = "36　【3-5 自分の名前を言う】が「2.できない」にもかかわらず、【5-3 日常の意思決定】が「1.できる」"
            ElseIf K1_12_視力 = "5" And
                K2_6_排便 = "1" Then
                mStrRet = "37  【1-12 視力】が「5.判断不能」にもかかわらず、【2-6 排便】が「1.介助されていない」"
            ElseIf K1_12_視力 = "5" And
                K2_5_排尿 = "1" Then
                mStrRet = "38  【1-12 視力】が「5.判断不能」にもかかわらず、【2-5 排尿】が「1.介助されていない」"
            ElseIf K1_12_視力 = "5" And
                K2_2_移動 = "1" Then
                mStrRet = "39  【1-12 視力】が「5.判断不能」にもかかわらず、【2-2 移動】が「1.介助されていない」"
            ElseIf K1_5_座位保持 = "4" And
                K5_5_買い物 = "1" Then
                mStrRet = "40  【1-5 座位保持】が「4.できない」にもかかわらず、【5-5 買い物】が「1.できる」"
            ElseIf K2_8_洗顔 = "3" And
                   K5_6_簡単な調理 = "1" Then
                mStrRet = "41　【2-8　洗顔】が「3.全介助」にもかかわらず、【5-6 簡単な調理】が「1.できる」"
            ElseIf K2_9_整髪 = "3" And
                K5_6_簡単な調理 = "1" Then
                mStrRet = "42　【2-9　整髪】が「3.全介助」にもかかわらず、【5-6 簡単な調理】が「1.できる」"
            ElseIf K5_2_金銭の管理 = "3" And
                K5_5_買い物 = "1" Then
                mStrRet = "43　【5-2　金銭の管理】が「3.全介助」にもかかわらず、【5-5 買い物】が「1.できる」"
            ElseIf K5_3_日常の意思決定 = "4" And
                K5_5_買い物 = "1" Then
                mStrRet = "44　【5-3 日常の意思決定】が「4.できない」にもかかわらず、【5-5 買い物】が「1.できる」"
            ElseIf K3_1_意思の伝達 = "4" And
                K5_5_買い物 = "1" Then
                mStrRet = "45　【3-1 意思の伝達】が「4.できない」にもかかわらず、【5-5 買い物】が「1.できる」"
            ElseIf K4_11_物や衣類を壊す = "3" And
                K4_14_自分勝手に行動する = "1" Then
                mStrRet = "46　【4-11　物や衣類を壊す】が「3.ある」にもかかわらず、【4-14　自分勝手に行動する】が「1.ない」"

                ' 倫理コンサート2017年5月号 Pach4より、図７補正で追加
            ElseIf K1_3_寝返り = "3" And
                K1_4_起きあがり = "1" Then
                ' Rules from here on are reached only when none of rules 01 to 46 match. So a
                ' record with several contradictions shows one of these only if it has no earlier
                ' one.
                mStrRet = "47　【1-3　寝返り】が「3.できない」にもかかわらず、【1-4　起きあがり】が「1.できる」"
            ElseIf K1_3_寝返り = "3" And
                K1_8_立ち上がり = "1" Then
                mStrRet = "48　【1-3　寝返り】が「3.できない」にもかかわらず、【1-8　立ち上がり】が「1.できる」"
            ElseIf K1_4_起きあがり = "1" And
                K1_5_座位保持 = "4" Then
                mStrRet = "49　【1-4　起きあがり】が「1.できる」にもかかわらず、【1-5　座位保持】が「4.できない」"
            ElseIf K1_7_歩行 = "1" And
                K2_2_移動 = "4" Then
                mStrRet = "50　【1-7　歩行】が「1.できる」にもかかわらず、【2-2 移動】が「4.全介助」"
            ElseIf K2_1_移乗 = "4" And
                K1_8_立ち上がり = "1" Then
                mStrRet = "51　【2-1　移乗】が「4.全介助」にもかかわらず、【1-8 立ち上がり】が「1.できる」"
            ElseIf K1_10_洗身 = "1" And
                K2_8_洗顔 = "3" Then
                mStrRet = "52　【1-10　洗身】が「1.介助されていない」にもかかわらず、【2-8　洗顔】が「3.全介助」"
            ElseIf K1_10_洗身 = "1" And
                K2_10_上衣の着脱 = "4" Then
                mStrRet = "53　【1-10　洗身】が「1.介助されていない」にもかかわらず、【2-10　上衣の着脱】が「4.全介助」"
            ElseIf K1_10_洗身 = "1" And
                K2_11_ズボン等の着脱 = "4" Then
                mStrRet = "54　【1-10　洗身】が「1.介助されていない」にもかかわらず、【2-11　ズボン着脱】が「4.全介助」"
            ElseIf K2_8_洗顔 = "3" And
                K1_11_つめ切り = "1" Then
                mStrRet = "55　【2-8　洗顔】が「3.全介助」にもかかわらず、【1-11　つめ切り】が「1.介助されていない」"
            ElseIf K1_11_つめ切り = "1" And
                K1_12_視力 = "5" Then
                mStrRet = "56　【1-11　つめ切り】が「1.介助されていない」にもかかわらず、【1-12 視力】が「5.判断不能」"
            ElseIf K2_10_上衣の着脱 = "4" And
                K2_11_ズボン等の着脱 = "1" Then
                mStrRet = "57　【2-10　上衣着脱】が「4.全介助」にもかかわらず、【2-11　ズボン着脱】が「1.介助されていない」"
            Else
                ' No rule matched, so the empty string tells the caller that the answers passed
                ' every check.
                mStrRet = ""

            End If

            Return mStrRet
        End Get
    End Property

    ''' <summary>
    ''' Compares the four limb flags, in the order left upper, right upper, left lower, right lower,
    ''' with pIs麻痺(0) to pIs麻痺(3). It returns p麻痺_結果 only when all four are equal. On a mismatch it
    ''' returns Nothing, which for an enum is its zero value, so a category whose value is zero
    ''' cannot be told apart from no match. pIs麻痺 needs at least four elements, and because And does
    ''' not short-circuit, all four are always read.
    ''' </summary>
    Public Function Check麻痺の種類(pIs麻痺() As Boolean, p麻痺_結果 As 麻痺の種類) As 麻痺の種類
        If K1_1_麻痺_2_左上肢 = pIs麻痺(0) And
            K1_1_麻痺_3_右上肢 = pIs麻痺(1) And
            K1_1_麻痺_4_左下肢 = pIs麻痺(2) And
            K1_1_麻痺_5_右下肢 = pIs麻痺(3) Then
            Return p麻痺_結果
        Else
            Return Nothing
        End If

    End Function

    Public ReadOnly Property K1_1麻痺の種類 As String
        Get
            ' The sixteen rows cover each combination of the four flags exactly once, with
            ' Booleans in the order Check麻痺の種類 expects, so one row equals the current flags.
            ' Example: left upper and left lower paralysed gives {True, False, True, False}, row
            ' 7, 左上下肢あるいは右上下肢. Both arms only gives {True, True, False, False}, row 6, その他の四肢の麻痺.
            Dim xClasses() As c麻痺の種類 = {
                New c麻痺の種類(1, {False, False, False, False}, 麻痺の種類.ない),
                New c麻痺の種類(2, {True, False, False, False}, 麻痺の種類.いずれか一肢のみ),
                New c麻痺の種類(3, {False, True, False, False}, 麻痺の種類.いずれか一肢のみ),
                New c麻痺の種類(4, {False, False, True, False}, 麻痺の種類.いずれか一肢のみ),
                New c麻痺の種類(5, {False, False, False, True}, 麻痺の種類.いずれか一肢のみ),
                New c麻痺の種類(6, {True, True, False, False}, 麻痺の種類.その他の四肢の麻痺),
                New c麻痺の種類(7, {True, False, True, False}, 麻痺の種類.左上下肢あるいは右上下肢),
                New c麻痺の種類(8, {True, False, False, True}, 麻痺の種類.その他の四肢の麻痺),
                New c麻痺の種類(9, {False, True, True, False}, 麻痺の種類.その他の四肢の麻痺),
                New c麻痺の種類(10, {False, True, False, True}, 麻痺の種類.左上下肢あるいは右上下肢),
                New c麻痺の種類(11, {False, False, True, True}, 麻痺の種類.両下肢のみ),
                New c麻痺の種類(12, {True, True, True, False}, 麻痺の種類.その他の四肢の麻痺),
                New c麻痺の種類(13, {True, True, False, True}, 麻痺の種類.その他の四肢の麻痺),
                New c麻痺の種類(14, {True, False, True, True}, 麻痺の種類.その他の四肢の麻痺),
                New c麻痺の種類(15, {False, True, True, True}, 麻痺の種類.その他の四肢の麻痺),
                New c麻痺の種類(16, {True, True, True, True}, 麻痺の種類.その他の四肢の麻痺)
            }
            ' Stays 0 when no row is accepted, in which case the property returns "0".
            Dim xResultPare As Integer = 0
            For Each xCls As c麻痺の種類 In xClasses
                ' The first accepted row ends the search. Its enum value is stored as an Integer
                ' and later returned as its numeric text, not its name.
                If Check麻痺の種類(xCls.Is麻痺, xCls.麻痺_結果) <> Nothing Then
                    xResultPare = xCls.麻痺_結果
                    Exit For
                End If
            Next


            ' With the debug setting on, the manually entered Debug麻痺の種類 is returned instead. The
            ' table search above has still run, but its result is discarded.
            If PropIni.IsDebug認定調査_中間評価項目 = True Then
                Return Me.Debug麻痺の種類
            Else
                Return CStr(xResultPare)
            End If
        End Get
    End Property
    ''' <summary>
    ''' デバッグ用手入力プロパティ
    ''' </summary>
    Public Property Debug麻痺の種類 As String

    Public ReadOnly Property K1_2拘縮_肩関節 As String
        Get
            ' Maps the shoulder contracture flag to an answer code: True gives "2" and False gives
            ' "1".
            Return If(K1_2_拘縮_2_肩関節 = True, "2", "1")
        End Get
    End Property

    Public ReadOnly Property K1_2拘縮_股関節 As String
        Get

            ' Same True-to-"2", False-to-"1" mapping, applied to the hip flag.
            Return If(K1_2_拘縮_3_股関節 = True, "2", "1")
        End Get
    End Property
    Public ReadOnly Property K1_2拘縮_膝関節 As String
        Get

            ' Same mapping again, applied to the knee flag.
            Return If(K1_2_拘縮_4_膝関節 = True, "2", "1")
        End Get
    End Property

    ''' <summary>
    ''' Adds up 結果 of each element in array order as a Double. An empty array returns 0, because
    ''' xNumSum starts at its default of zero.
    ''' </summary>
    Private Function sum中間評価項目(aClass() As c中間評価) As Double
        Dim xNumSum As Double
        For Each xC As c中間評価 In aClass
            xNumSum = xNumSum + xC.結果
        Next

        Return xNumSum
    End Function

    ''' <summary>
    ''' Auto-implemented Double that holds 0 until it is assigned.
    ''' </summary>
    Public Property Debug中間評価項目1_身体起居 As Double

End Class
