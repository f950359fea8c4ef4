' Computes parts of a care-needs assessment from the record's own item values. Decision trees are
' arrays of c樹形図 nodes, each linked to others by address strings; sum樹形図結果 reduces a tree by
' following those addresses forward to a numeric leaf. The stability score sums weighted c中間評価
' items through sum中間評価項目, adds an intercept and turns the result into a stable/unstable label and
' then a benefit category. A summed time is banded into a 判定結果 level, and that level has a display
' label. None of these methods store anything, so each call recomputes from the current item
' values.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms

Partial Public Class cデータ_認定調査
    Inherits cデータ_基本

#Region "給付区分の蓋然性判定｜主治医意見書の結果との突合データ"
    ''' <summary>
    ''' Builds a 17-node tree and returns the numeric leaf reached from the root. Node order matters
    ''' because sum樹形図結果 scans forward only once, so each node must come after every node that names
    ''' its address. The chain L4_4 → L5_4 → L6 → L7 at indexes 10, 14, 15 and 16 follows this rule.
    ''' </summary>
    Public Function 給付区分_蓋然性_判定ロジック() As Double
        Dim tArray() As c樹形図
        ' Upper bound 16 gives exactly the 17 slots filled below, so adding a node means raising
        ' this bound.
        ReDim tArray(16)
' Each node takes its own address, an item value, a first value set with its outcome, and a second
' value set with its outcome. An outcome is either another node's address or a numeric string, and
' c樹形図 decides which one 結果 returns.
tArray(0) = New c樹形図(ad_蓋然性.L1_認知機能.ToString _
                  , 中間評価項目3_認知機能 _
                  , New Double() {93.8} _
                  , ad_蓋然性.L2_1_医_日常の意思決定.ToString _
                  , New Double() {0} _
                  , ad_蓋然性.L2_2_医_日常の意思決定.ToString)
tArray(1) = New c樹形図(ad_蓋然性.L2_1_医_日常の意思決定.ToString _
                  , D2_日常の意思決定 _
                  , New Double() {1.0} _
                  , ad_蓋然性.L3_1_社会生活への適応.ToString _
                  , New Double() {2, 3, 4} _
                  , ad_蓋然性.L3_2_金銭の管理.ToString)
tArray(2) = New c樹形図(ad_蓋然性.L2_2_医_日常の意思決定.ToString _
                  , D2_日常の意思決定 _
                  , New Double() {1.0} _
                  , ad_蓋然性.L3_3_精神行動障害.ToString _
                  , New Double() {2, 3, 4} _
                  , ad_蓋然性.L3_4_日常の意思決定.ToString)
' Both outcomes here are numeric strings, so a walk that reaches this node stops here.
tArray(3) = New c樹形図(ad_蓋然性.L3_1_社会生活への適応.ToString _
                  , 中間評価項目5_社会生活への適応 _
                  , New Double() {58.4} _
                  , "67.6" _
                  , New Double() {0} _
                  , "15.6")
tArray(4) = New c樹形図(ad_蓋然性.L3_2_金銭の管理.ToString _
                  , K5_2_金銭の管理 _
                  , New Double() {1.0} _
                  , "69.5" _
                  , New Double() {2, 3} _
                  , ad_蓋然性.L4_1_認知機能.ToString)
tArray(5) = New c樹形図(ad_蓋然性.L3_3_精神行動障害.ToString _
                  , 中間評価項目4_精神行動障害 _
                  , New Double() {82.9} _
                  , "20.9" _
                  , New Double() {0} _
                  , ad_蓋然性.L4_2_日常の意思決定.ToString)
tArray(6) = New c樹形図(ad_蓋然性.L3_4_日常の意思決定.ToString _
                  , K5_3_日常の意思決定 _
                  , New Double() {1.0} _
                  , ad_蓋然性.L4_3_薬の内服.ToString _
                  , New Double() {2, 3, 4} _
                  , ad_蓋然性.L4_4_薬の内服.ToString)
tArray(7) = New c樹形図(ad_蓋然性.L4_1_認知機能.ToString _
                  , 中間評価項目3_認知機能 _
                  , New Double() {90.7} _
                  , "99.4" _
                  , New Double() {0} _
                  , ad_蓋然性.L5_1_医_日常の意思決定.ToString)
tArray(8) = New c樹形図(ad_蓋然性.L4_2_日常の意思決定.ToString _
                  , K5_3_日常の意思決定 _
                  , New Double() {1.0} _
                  , "0.3" _
                  , New Double() {2, 3, 4} _
                  , ad_蓋然性.L5_2_医_短期記憶.ToString)
tArray(9) = New c樹形図(ad_蓋然性.L4_3_薬の内服.ToString _
                  , K5_1_薬の内服 _
                  , New Double() {1.0} _
                  , "3.6" _
                  , New Double() {2, 3} _
                  , ad_蓋然性.L5_3_精神行動障害.ToString)
tArray(10) = New c樹形図(ad_蓋然性.L4_4_薬の内服.ToString _
                  , K5_1_薬の内服 _
                  , New Double() {1.0} _
                  , "35.6" _
                  , New Double() {2, 3} _
                  , ad_蓋然性.L5_4_医_日常の意思決定.ToString)

tArray(11) = New c樹形図(ad_蓋然性.L5_1_医_日常の意思決定.ToString _
                  , D2_日常の意思決定 _
                  , New Double() {2.0} _
                  , "87.4" _
                  , New Double() {3, 4} _
                  , "99.0")
tArray(12) = New c樹形図(ad_蓋然性.L5_2_医_短期記憶.ToString _
                  , D1_短期記憶 _
                  , New Double() {1.0} _
                  , "3.0" _
                  , New Double() {2} _
                  , "17.7")
tArray(13) = New c樹形図(ad_蓋然性.L5_3_精神行動障害.ToString _
                  , 中間評価項目4_精神行動障害 _
                  , New Double() {97.2} _
                  , "49.0" _
                  , New Double() {0} _
                  , "17.5")
tArray(14) = New c樹形図(ad_蓋然性.L5_4_医_日常の意思決定.ToString _
                  , D2_日常の意思決定 _
                  , New Double() {2.0} _
                  , ad_蓋然性.L6_精神行動障害.ToString _
                  , New Double() {3, 4} _
                  , "95.7")
tArray(15) = New c樹形図(ad_蓋然性.L6_精神行動障害.ToString _
                  , 中間評価項目4_精神行動障害 _
                  , New Double() {93.5} _
                  , "81.9" _
                  , New Double() {0} _
                  , ad_蓋然性.L7_精神行動障害.ToString)
' Last node in array order: its outcomes are leaves, which end the deepest chain, L4_4 through L7.
tArray(16) = New c樹形図(ad_蓋然性.L7_精神行動障害.ToString _
                  , 中間評価項目4_精神行動障害 _
                  , New Double() {99.5} _
                  , "62.9" _
                  , New Double() {0} _
                  , "49.2")
        Return sum樹形図結果(tArray)
    End Function

#End Region
#Region "状態安定性"
    ''' <summary>
    ''' Maps the stability label to a benefit category. 給付区分_状態安定性 may be called twice here, and
    ''' each call recomputes the full weighted score.
    ''' </summary>
    Public Function 給付区分_状態安定性_結果() As String
        If 給付区分_状態安定性() = "安定" Then
            Return "予防給付"
        ElseIf 給付区分_状態安定性() = "不安定" Then
            Return "介護給付"
        Else
            Return ""
        End If
    End Function
    Public Function 給付区分_状態安定性() As String
        ' Only scores strictly above 0.5 count as 不安定; exactly 0.5 falls to 安定.
        If 給付区分_状態安定性_判定ロジック() > 0.5 Then
            Return "不安定"
        Else : Return "安定"
        End If
    End Function
    ''' <summary>
    ''' The score is -1.047 plus whatever sum中間評価項目 totals for the thirteen item/weight pairs, and
    ''' every weight array starts with 0. The score passes 0.5 only when that total exceeds 1.547.
    ''' For example, a total of 1.6 gives 0.553 (不安定, then 介護給付), while a total of 1.5 gives 0.453
    ''' (安定, then 予防給付).
    ''' </summary>
    Public Function 給付区分_状態安定性_判定ロジック() As Double
        Dim tArray() As c中間評価 = New c中間評価() _
            {New c中間評価(K1_7_歩行 _
                      , New Double() {0, 0.187, 0.871}) _
            , New c中間評価(K1_11_つめ切り _
                      , New Double() {0, 0.117, 0.117}) _
            , New c中間評価(K1_10_洗身 _
                      , New Double() {0, 0.248, 0.789, 0.789}) _
            , New c中間評価(K2_1_移乗 _
                      , New Double() {0, 0.332, 0.76, 0.76}) _
            , New c中間評価(K2_5_排尿 _
                      , New Double() {0, 0.406, 0.839, 0.839}) _
            , New c中間評価(K2_11_ズボン等の着脱 _
                      , New Double() {0, 0.366, 0.451, 0.775}) _
            , New c中間評価(K2_7_口腔清潔 _
                      , New Double() {0, 0.521, 0.521}) _
            , New c中間評価(K3_6_今の季節を理解 _
                      , New Double() {0, 0.525}) _
            , New c中間評価(K3_2_毎日の日課を理解 _
                      , New Double() {0, 0.438}) _
            , New c中間評価(K4_7_介護に抵抗 _
                      , New Double() {0, 0.421, 0.496}) _
            , New c中間評価(K5_3_日常の意思決定 _
                      , New Double() {0, 0.338, 0.618, 1.445}) _
            , New c中間評価(K5_2_金銭の管理 _
                      , New Double() {0, 0.32, 0.771}) _
            , New c中間評価(K5_1_薬の内服 _
                      , New Double() {0, 0.482, 1.079})}
        Return -1.047 + sum中間評価項目(tArray)
    End Function
#End Region

    ''' <summary>
    ''' Adds the results of eight trees, and 樹形図1_食事 below is one of them. The Double total is not
    ''' rounded here.
    ''' </summary>
    Public Function 基準時間合計() As Double
        Return 樹形図1_食事() + 樹形図2_排泄() + 樹形図3_移動() + 樹形図4_清潔保持() + _
               樹形図5_間接生活介助() + 樹形図6_BPSD() + 樹形図7_機能訓練行為() + 樹形図8_医療関連行為()
    End Function

    ''' <summary>
    ''' 要支援２ is shown as the combined label "支２/介１". Any enum value not listed falls back to "非該当",
    ''' so callers cannot tell it apart from a real 非該当.
    ''' </summary>
    Public Shared Function 一次判定_結果Str(pEnum As 判定結果) As String
        Select Case pEnum
            Case 判定結果.非該当
                Return "非該当"
            Case 判定結果.要支援１
                Return "要支援１"
            Case 判定結果.要支援２
                Return "支２/介１"
            Case 判定結果.要介護２
                Return "要介護２"
            Case 判定結果.要介護３
                Return "要介護３"
            Case 判定結果.要介護４
                Return "要介護４"
            Case 判定結果.要介護５
                Return "要介護５"
            Case Else
                Return "非該当"
        End Select
    End Function
    ''' <summary>
    ''' The bands have inclusive lower bounds: under 25, 25–31.x, 32–49.x, 50–69.x, 70–89.x,
    ''' 90–109.x, and 110 or more. For example, 49.9 gives 要支援２ (labelled "支２/介１"), 50 gives 要介護２,
    ''' and 24.99 gives 非該当.
    ''' </summary>
    Public Shared Function 一次判定_結果(pSum As Double) As 判定結果
        ' If pSum is NaN, every comparison is false, so tCheck keeps the enum's default value.
        Dim tCheck As 判定結果

        If pSum < 25 Then
            tCheck = 判定結果.非該当
        ElseIf pSum >= 25 And pSum < 32 Then
            tCheck = 判定結果.要支援１
        ElseIf pSum >= 32 And pSum < 50 Then
            tCheck = 判定結果.要支援２
        ElseIf pSum >= 50 And pSum < 70 Then
            tCheck = 判定結果.要介護２
        ElseIf pSum >= 70 And pSum < 90 Then
            tCheck = 判定結果.要介護３
        ElseIf pSum >= 90 And pSum < 110 Then
            tCheck = 判定結果.要介護４
        ElseIf pSum >= 110 Then
            tCheck = 判定結果.要介護５
        End If
        Return tCheck
    End Function
    ''' <summary>
    ''' Starts from the root's outcome, then passes once through the array. Whenever the current
    ''' string equals a node's address, it replaces the string with that node's outcome. For
    ''' example, if the root yields the L2_2 address, index 2 matches; if that node yields L3_3,
    ''' index 5 matches, and its "20.9" never equals an address, so 20.9 is returned.
    ''' </summary>
    Private Function sum樹形図結果(aClass() As c樹形図) As Double
        Dim tStr As String = aClass(0).結果
        ' The loop runs forward only, so a node placed before the node that points to it is never
        ' visited. In that case the address text remains in tStr.
        For i As Integer = 0 To UBound(aClass)
            If tStr = aClass(i).アドレス Then
                tStr = aClass(i).結果
            End If
        Next
        ' Val reads leading numeric text, so the leaf "34.2" becomes 34.2, and a string that does
        ' not begin with a number gives 0.
        Return Val(tStr)
    End Function

#Region "一次判定"
    ''' <summary>
    ''' Meal tree with 19 nodes. The declared upper bound of 18 must match the initializer count,
    ''' because Visual Basic rejects a size mismatch at compile time. As with the other tree, each
    ''' node sits after its referrer; for example, L5_1 at index 11 points forward to L6_1 at index
    ''' 16. If the root yields L2_2 and that node yields its "1.1" leaf, the method returns 1.1
    ''' after two hops.
    ''' </summary>
    Public Function 樹形図1_食事() As Double
        Dim tArray() As c樹形図 = New c樹形図(18) _
            {New c樹形図(ad_食事.L1_食事摂取.ToString _
                  , K2_4_食事摂取 _
                  , New Double() {1, 2} _
                  , ad_食事.L2_1_生活機能.ToString _
                  , New Double() {3, 4} _
                  , ad_食事.L2_2_えん下.ToString) _
            , New c樹形図(ad_食事.L2_1_生活機能.ToString _
                  , 中間評価項目2_生活機能 _
                  , New Double() {31.2} _
                  , ad_食事.L3_1_認知機能.ToString _
                  , New Double() {0} _
                  , ad_食事.L3_2_移動.ToString) _
            , New c樹形図(ad_食事.L2_2_えん下.ToString _
                  , K2_3_えん下 _
                  , New Double() {1, 2} _
                  , ad_食事.L3_3_生活機能.ToString _
                  , New Double() {3} _
                  , "1.1") _
            , New c樹形図(ad_食事.L3_1_認知機能.ToString _
                  , 中間評価項目3_認知機能 _
                  , New Double() {40.3} _
                  , "18.6" _
                  , New Double() {0} _
                  , ad_食事.L4_1_精神行動障害.ToString) _
            , New c樹形図(ad_食事.L3_2_移動.ToString _
                  , K2_2_移動 _
                  , New Double() {1, 2} _
                  , ad_食事.L4_2_短期記憶.ToString _
                  , New Double() {3, 4} _
                  , ad_食事.L4_3_短期記憶.ToString) _
            , New c樹形図(ad_食事.L3_3_生活機能.ToString _
                  , 中間評価項目2_生活機能 _
                  , New Double() {11.5} _
                  , ad_食事.L4_4_認知機能.ToString _
                  , New Double() {0} _
                  , ad_食事.L4_5_口腔清潔.ToString) _
            , New c樹形図(ad_食事.L4_1_精神行動障害.ToString _
                  , 中間評価項目4_精神行動障害 _
                  , New Double() {88.9} _
                  , "13.7" _
                  , New Double() {0} _
                  , "11.2") _
            , New c樹形図(ad_食事.L4_2_短期記憶.ToString _
                  , K3_4_短期記憶 _
                  , New Double() {1} _
                  , "3.4" _
                  , New Double() {2} _
                  , ad_食事.L5_1_外出頻度.ToString) _
            , New c樹形図(ad_食事.L4_3_短期記憶.ToString _
                  , K3_4_短期記憶 _
                  , New Double() {1} _
                  , "6.8" _
                  , New Double() {2} _
                  , ad_食事.L5_2_身体機能起居動作.ToString) _
            , New c樹形図(ad_食事.L4_4_認知機能.ToString _
                  , 中間評価項目3_認知機能 _
                  , New Double() {27.7} _
                  , ad_食事.L5_3_身体機能起居動作.ToString _
                  , New Double() {0} _
                  , "45.4") _
            , New c樹形図(ad_食事.L4_5_口腔清潔.ToString _
                  , K2_7_口腔清潔 _
                  , New Double() {1, 2} _
                  , ad_食事.L5_4_生活機能.ToString _
                  , New Double() {3} _
                  , ad_食事.L5_5_寝返り.ToString) _
            , New c樹形図(ad_食事.L5_1_外出頻度.ToString _
                  , K2_12_外出頻度 _
                  , New Double() {1, 2} _
                  , "10.1" _
                  , New Double() {3} _
                  , ad_食事.L6_1_生活機能.ToString) _
            , New c樹形図(ad_食事.L5_2_身体機能起居動作.ToString _
                  , 中間評価項目1_身体起居 _
                  , New Double() {67.1} _
                  , "11.1" _
                  , New Double() {0} _
                  , "7.5") _
            , New c樹形図(ad_食事.L5_3_身体機能起居動作.ToString _
                  , 中間評価項目1_身体起居 _
                  , New Double() {12.3} _
                  , "71.4" _
                  , New Double() {0} _
                  , ad_食事.L6_2_視力.ToString) _
            , New c樹形図(ad_食事.L5_4_生活機能.ToString _
                  , 中間評価項目2_生活機能 _
                  , New Double() {35.4} _
                  , "21.6" _
                  , New Double() {0} _
                  , "15.4") _
            , New c樹形図(ad_食事.L5_5_寝返り.ToString _
                  , K1_3_寝返り _
                  , New Double() {1, 2} _
                  , ad_食事.L6_3_麻痺の種類.ToString _
                  , New Double() {3} _
                  , "34.9") _
            , New c樹形図(ad_食事.L6_1_生活機能.ToString _
                  , 中間評価項目2_生活機能 _
                  , New Double() {48.6} _
                  , "8.8" _
                  , New Double() {0} _
                  , "5.0") _
            , New c樹形図(ad_食事.L6_2_視力.ToString _
                  , K1_12_視力 _
                  , New Double() {1} _
                  , "65.9" _
                  , New Double() {2, 3, 4, 5} _
                  , "56.0") _
            , New c樹形図(ad_食事.L6_3_麻痺の種類.ToString _
                  , K1_1麻痺の種類 _
                  , New Double() {1} _
                  , "34.2" _
                  , New Double() {2, 3, 4, 5} _
                  , "25.3")}
        ' The reduction starts at index 0, so the first element of the initializer must remain the
        ' root node.
        Return sum樹形図結果(tArray)
    End Function
#End Region
End Class
