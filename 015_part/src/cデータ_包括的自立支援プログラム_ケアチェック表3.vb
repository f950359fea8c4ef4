' Holds one client's bathing and body-cleaning care checklist as public flags and free-text
' fields, and lays that checklist out as a printable form. SetParamaterTo関連データAt新規作成時 copies the
' client key, sequence number and name from a parent record, and the constructor applies
' ModifyList to those same three columns of its table. PrintKeikakusyo builds a list of absolutely
' positioned c印刷_Cell objects in a fixed order and hands the list to m印刷処理.PrintDataListOfList.
' Each Boolean array it builds lists the fields in the exact order of the label rows printed
' beside it, so the two orders must change together.
Imports FCLib
Imports FCLib.en

Public Class cデータ_包括的自立支援プログラム_ケアチェック表3
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements Iデータ_計画書系_新規_複写_関連データ有

    '３．入浴、清拭等に関するケア
    Public 準備後始末1_提供 As Boolean
    ''' <summary>
    ''' Each care row, 準備後始末1 through 清拭部分浴7, has three flags (提供, 家族, 予定). PrintKeikakusyo prints
    ''' them as three ○ columns over 30 rows in this order: 準備後始末1–2, 移乗移動1–15, 洗髪1–4, 洗身1–2,
    ''' 清拭部分浴1–7.
    ''' </summary>
    Public 準備後始末1_家族 As Boolean
    Public 準備後始末1_予定 As Boolean
    Public 準備後始末2_提供 As Boolean
    Public 準備後始末2_家族 As Boolean
    Public 準備後始末2_予定 As Boolean
    Public 移乗移動1_提供 As Boolean
    Public 移乗移動1_家族 As Boolean
    Public 移乗移動1_予定 As Boolean
    Public 移乗移動2_提供 As Boolean
    Public 移乗移動2_家族 As Boolean
    Public 移乗移動2_予定 As Boolean
    Public 移乗移動3_提供 As Boolean
    Public 移乗移動3_家族 As Boolean
    Public 移乗移動3_予定 As Boolean
    Public 移乗移動4_提供 As Boolean
    Public 移乗移動4_家族 As Boolean
    Public 移乗移動4_予定 As Boolean
    Public 移乗移動5_提供 As Boolean
    Public 移乗移動5_家族 As Boolean
    Public 移乗移動5_予定 As Boolean
    Public 移乗移動6_提供 As Boolean
    Public 移乗移動6_家族 As Boolean
    Public 移乗移動6_予定 As Boolean
    Public 移乗移動7_提供 As Boolean
    Public 移乗移動7_家族 As Boolean
    Public 移乗移動7_予定 As Boolean
    Public 移乗移動8_提供 As Boolean
    Public 移乗移動8_家族 As Boolean
    Public 移乗移動8_予定 As Boolean
    Public 移乗移動9_提供 As Boolean
    Public 移乗移動9_家族 As Boolean
    Public 移乗移動9_予定 As Boolean
    Public 移乗移動10_提供 As Boolean
    Public 移乗移動10_家族 As Boolean
    Public 移乗移動10_予定 As Boolean
    Public 移乗移動11_提供 As Boolean
    Public 移乗移動11_家族 As Boolean
    Public 移乗移動11_予定 As Boolean
    Public 移乗移動12_提供 As Boolean
    Public 移乗移動12_家族 As Boolean
    Public 移乗移動12_予定 As Boolean
    Public 移乗移動13_提供 As Boolean
    Public 移乗移動13_家族 As Boolean
    Public 移乗移動13_予定 As Boolean
    Public 移乗移動14_提供 As Boolean
    Public 移乗移動14_家族 As Boolean
    Public 移乗移動14_予定 As Boolean
    Public 移乗移動15_提供 As Boolean
    Public 移乗移動15_家族 As Boolean
    Public 移乗移動15_予定 As Boolean
    Public 洗髪1_提供 As Boolean
    Public 洗髪1_家族 As Boolean
    Public 洗髪1_予定 As Boolean
    Public 洗髪2_提供 As Boolean
    Public 洗髪2_家族 As Boolean
    Public 洗髪2_予定 As Boolean
    Public 洗髪3_提供 As Boolean
    Public 洗髪3_家族 As Boolean
    Public 洗髪3_予定 As Boolean
    Public 洗髪4_提供 As Boolean
    Public 洗髪4_家族 As Boolean
    Public 洗髪4_予定 As Boolean
    Public 洗身1_提供 As Boolean
    Public 洗身1_家族 As Boolean
    Public 洗身1_予定 As Boolean
    Public 洗身2_提供 As Boolean
    Public 洗身2_家族 As Boolean
    Public 洗身2_予定 As Boolean
    Public 清拭部分浴1_提供 As Boolean
    Public 清拭部分浴1_家族 As Boolean
    Public 清拭部分浴1_予定 As Boolean
    Public 清拭部分浴2_提供 As Boolean
    Public 清拭部分浴2_家族 As Boolean
    Public 清拭部分浴2_予定 As Boolean
    Public 清拭部分浴3_提供 As Boolean
    Public 清拭部分浴3_家族 As Boolean
    Public 清拭部分浴3_予定 As Boolean
    Public 清拭部分浴4_提供 As Boolean
    Public 清拭部分浴4_家族 As Boolean
    Public 清拭部分浴4_予定 As Boolean
    Public 清拭部分浴5_提供 As Boolean
    Public 清拭部分浴5_家族 As Boolean
    Public 清拭部分浴5_予定 As Boolean
    Public 清拭部分浴6_提供 As Boolean
    Public 清拭部分浴6_家族 As Boolean
    Public 清拭部分浴6_予定 As Boolean
    Public 清拭部分浴7_提供 As Boolean
    Public 清拭部分浴7_家族 As Boolean
    Public 清拭部分浴7_予定 As Boolean
    ''' <summary>
    ''' The eight bathtub-type flags print in the order 1–5, その他, 6, 7, which matches the eight
    ''' label rows in the right-hand block.
    ''' </summary>
    Public 浴槽の種類1 As Boolean
    Public 浴槽の種類2 As Boolean
    Public 浴槽の種類3 As Boolean
    Public 浴槽の種類4 As Boolean
    Public 浴槽の種類5 As Boolean
    Public 浴槽の種類_その他 As Boolean
    Public 浴槽の種類_その他_内容 As String
    Public 浴槽の種類6 As Boolean
    Public 浴槽の種類7 As Boolean
    ''' <summary>
    ''' Fifteen tool rows: 入浴用具1–8, 自助具, その他 and 予備1–5. Each _内容 string is the text printed on its
    ''' row.
    ''' </summary>
    Public 入浴用具1 As Boolean
    Public 入浴用具2 As Boolean
    Public 入浴用具3 As Boolean
    Public 入浴用具4 As Boolean
    Public 入浴用具5 As Boolean
    Public 入浴用具6 As Boolean
    Public 入浴用具7 As Boolean
    Public 入浴用具8 As Boolean
    Public 入浴用具_自助具 As Boolean
    Public 入浴用具_自助具_内容 As String
    Public 入浴用具_その他 As Boolean
    Public 入浴用具_その他_内容 As String
    Public 入浴用具_予備1 As Boolean
    Public 入浴用具_予備1_内容 As String
    Public 入浴用具_予備2 As Boolean
    Public 入浴用具_予備2_内容 As String
    Public 入浴用具_予備3 As Boolean
    Public 入浴用具_予備3_内容 As String
    Public 入浴用具_予備4 As Boolean
    Public 入浴用具_予備4_内容 As String
    Public 入浴用具_予備5 As Boolean
    Public 入浴用具_予備5_内容 As String
    ''' <summary>
    ''' Seven hair-washing-place rows: 洗髪場所1–4, その他 and 予備1–2. These fill the last 7 of the 30
    ''' right-hand rows.
    ''' </summary>
    Public 洗髪場所1 As Boolean
    Public 洗髪場所2 As Boolean
    Public 洗髪場所3 As Boolean
    Public 洗髪場所4 As Boolean
    Public 洗髪場所_その他 As Boolean
    Public 洗髪場所_その他_内容 As String
    Public 洗髪場所_予備1 As Boolean
    Public 洗髪場所_予備1_内容 As String
    Public 洗髪場所_予備2 As Boolean
    Public 洗髪場所_予備2_内容 As String
    ''' <summary>
    ''' Ten 有/立案 pairs, one pair per problem row ① to ⑩ of the lower table.
    ''' </summary>
    Public 問題課題_有_1 As Boolean
    Public 問題課題_立案_1 As Boolean
    Public 問題課題_有_2 As Boolean
    Public 問題課題_立案_2 As Boolean
    Public 問題課題_有_3 As Boolean
    Public 問題課題_立案_3 As Boolean
    Public 問題課題_有_4 As Boolean
    Public 問題課題_立案_4 As Boolean
    Public 問題課題_有_5 As Boolean
    Public 問題課題_立案_5 As Boolean
    Public 問題課題_有_6 As Boolean
    Public 問題課題_立案_6 As Boolean
    Public 問題課題_有_7 As Boolean
    Public 問題課題_立案_7 As Boolean
    Public 問題課題_有_8 As Boolean
    Public 問題課題_立案_8 As Boolean
    Public 問題課題_有_9 As Boolean
    Public 問題課題_立案_9 As Boolean
    Public 問題課題_有_10 As Boolean
    Public 問題課題_立案_10 As Boolean
    ''' <summary>
    ''' Free text printed in the 具体的内容 column, wrapped by MakeSentence with a width argument of 25
    ''' and cut to at most 16 printed lines.
    ''' </summary>
    Public 具体的内容 As String


    ''' <summary>
    ''' Fills the keys of a new record from its parent so the new row belongs to the same client and
    ''' registration sequence.
    ''' </summary>
    Public Sub SetParamaterTo関連データAt新規作成時(ParentData As cデータ_基本) Implements Iデータ_計画書系_新規_複写_関連データ有.SetParamaterTo関連データAt新規作成時
        ' CType throws InvalidCastException when ParentData is not an
        ' Abstractデータ_アセスメント_包括的自立支援プログラム. When ParentData is Nothing, CType yields Nothing and
        ' the first member access throws.
        With CType(ParentData, Abstractデータ_アセスメント_包括的自立支援プログラム)
            Me.FK_利用者 = .FK_利用者
            Me.登録seq番号 = .登録seq番号
            Me.利用者氏名 = .利用者氏名
        End With
    End Sub


    ''' <summary>
    ''' Me.GetType returns the runtime type, so a derived instance reports its own type rather than
    ''' this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' A new empty record starts with no item list and is bound to the fixed table
    ''' T_サービス計画_アセスメント_包括的自立支援_チェック3.
    ''' </summary>
    Sub New()
        MyClass.New(Nothing, "T_サービス計画_アセスメント_包括的自立支援_チェック3")
    End Sub
    Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ' ModifyList is applied to exactly the three columns that SetParamaterTo関連データAt新規作成時
        ' copies from the parent.
        ModifyList("FK_利用者")
        ModifyList("利用者氏名")
        ModifyList("登録seq番号")
    End Sub

    ''' <summary>
    ''' All coordinates are absolute. The 30-row checklist body starts at y = 360 with rows 50 high,
    ''' and the full table is 1710 wide, split into a 990-wide care block and a 720-wide equipment
    ''' block.
    ''' </summary>
    Public Overrides Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        Dim str入浴600字1() As String = {""}

        ' P_W is the row height (50) and P_H is the number of checklist rows (30). P_W * P_H =
        ' 1500 is therefore the height of the checklist body, and later tops use it to jump past
        ' that body.
        Dim P_X, P_Y, P_W, P_H As Integer
        P_X = 0
        P_Y = 100
        Dim CellList As New List(Of c印刷_Cell)
        P_W = 50
        P_H = 30


        Dim cell1 As New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 14
            .FontBold = True
            .NoFrame = True
            .Text1 = "ケアチェック表"
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            .left = P_X
            .top = P_Y
            .height = 60
            .width = 1580
        End With
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .left = P_X + 1300
            .top = P_Y
            .height = 60
            .width = 300
        End With

        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = "３．入浴、清拭等に関するケア"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .left = P_X
            .top = P_Y + 100
            .height = 60
            .width = 900
        End With
        ' Copying the heading sideways reuses its font and size for the client-name cell, whose
        ' text is then replaced.
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.横, 1)
        cell1.Text1 = "要介護者等の氏名：" & KihonData.利用者氏名
        ' After this step P_Y is 200, so the table header below starts at 280.
        P_Y = P_Y + 100

        Dim top_戻し As Integer
        Dim 幅 As Integer
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "ケ　ア　の　内　容"
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            .left = P_X
            .top = P_Y + 80
            ' top_戻し keeps 280, the table's top edge. Every later row and column top is computed
            ' as an offset from it.
            top_戻し = P_Y + 80
            .height = 80
            幅 = 720
            .width = 幅
        End With
        Print包括的自立支援Header(top_戻し, P_W, P_H, cell1, CellList)

        ' These are bold outer frames for the left block, 720 + 270 = 990 wide. Below an 80
        ' header, the heights are the group row counts times 50: 2, 15, 4, 2 and 7 rows, that is
        ' 100 + 750 + 200 + 100 + 350 = 1500.
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .NoFrame = False
            .FrameBold = 10
            .left = P_X
            .top = top_戻し
            .height = 80
            .width = 幅 + 270
        End With
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = P_W * 2
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = P_W * 15
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = P_W * 4
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = P_W * 2
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = P_W * 7

        ' These are bold frames for the right block at x = 990, 1710 − 990 = 720 wide. They cover
        ' 8, 15 and 7 rows, that is 400 + 750 + 350 = 1500, which matches the left block's height.
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .NoFrame = False
            .FrameBold = 10
            .left = P_X + 幅 + 270
            .top = top_戻し
            .height = 80
            .width = 1710 - (幅 + 270)
        End With
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = P_W * 8
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = P_W * 15
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = P_W * 7

        Dim 幅2 As Integer
        ' The category column is 200 wide. Each category cell's height is its row count times P_W,
        ' so its text sits beside the rows it groups.
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10

            .NoFrame = False
            .Text1 = "準　　　備"
            .Text2 = "後　始　末"
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            .left = P_X
            .top = top_戻し + 80
            .height = P_W * 2
            幅2 = 200
            .width = 幅2
        End With
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "移　　　乗"
        cell1.Text2 = "　　・　　"
        cell1.Text3 = "移　　　動"
        cell1.height = P_W * 15

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗　　　髪"
        cell1.height = P_W * 4

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗　　　身"
        cell1.height = P_W * 2

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "清　　　拭"
        cell1.Text2 = "　　・　　"
        cell1.Text3 = "部　分　浴"
        cell1.height = P_W * 7

        ' The item labels, one row per care flag, are 幅 − 幅2 = 520 wide and start at x = 200. They
        ' run down in the same order as the 内容チェック arrays.
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8

            .NoFrame = False
            .Text1 = "浴室準備"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .left = P_X + 幅2
            .top = top_戻し + 80
            .height = P_W
            .width = 幅 - 幅2
        End With
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴室清掃・後始末"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴槽・リフトへの誘導"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "車椅子から浴槽内リフトへ移乗"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "車椅子から浴槽ストレッチャーへ移乗"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "ストレッチャーから浴槽内リフトへ移乗"
        ' This long label is set to size 7, and the next row sets 8 again, so the smaller size
        ' applies only to the rows that need it.
        cell1.Fontsize = 7

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "ストレッチャーから特殊浴槽へ移乗"
        cell1.Fontsize = 8

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴槽内リフトからストレッチャーへ移乗"
        cell1.Fontsize = 7

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴槽内リフトから車椅子へ移乗"
        cell1.Fontsize = 8

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "特殊浴槽からストレッチャーへ移乗"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴槽ストレッチャーから車椅子へ移乗"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "抱える、抱き上げる、背負う"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴槽外から浴槽内へ移乗"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴槽内から浴槽外へ移乗"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴槽内への移動の介助"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "リフトの操作"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴室内の見守り"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗髪の必要物品準備"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗髪の使用物品後始末"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗髪一部介助"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗髪全介助"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗身一部介助"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗身全介助"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "身体清潔の必要物品準備"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "身体清潔の使用物品後始末"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "部分清拭"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "全身清拭"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "手指浴、足浴"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "陰部洗浄"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "乾布清拭"


        ' Element i marks row i of the labels above. Reordering either list puts ○ on the wrong
        ' care item, and the array length (30) drives the copy loop.
        Dim 内容チェック() As Boolean = {Me.準備後始末1_提供, Me.準備後始末2_提供, Me.移乗移動1_提供, Me.移乗移動2_提供, Me.移乗移動3_提供, Me.移乗移動4_提供, Me.移乗移動5_提供, Me.移乗移動6_提供, Me.移乗移動7_提供, Me.移乗移動8_提供, Me.移乗移動9_提供, Me.移乗移動10_提供, Me.移乗移動11_提供, Me.移乗移動12_提供, Me.移乗移動13_提供, Me.移乗移動14_提供, Me.移乗移動15_提供, Me.洗髪1_提供, Me.洗髪2_提供, Me.洗髪3_提供, Me.洗髪4_提供, Me.洗身1_提供, Me.洗身2_提供, Me.清拭部分浴1_提供, Me.清拭部分浴2_提供, Me.清拭部分浴3_提供, Me.清拭部分浴4_提供, Me.清拭部分浴5_提供, Me.清拭部分浴6_提供, Me.清拭部分浴7_提供}
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 内容チェック(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            ' This resolves to 200 + 520 = 720, directly right of the item labels. The 提供 column
            ' is 90 wide.
            .left = P_X + 幅2 + (幅 - 幅2)
            .top = top_戻し + 80
            .height = P_W
            .width = 90

        End With
        ' The loop starts at 1 because element 0 was already applied to the first cell. Each pass
        ' copies one row down and marks it when its flag is set.
        For i As Integer = 1 To 内容チェック.Length - 1
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            If 内容チェック(i) Then
                cell1.Text1 = "○"
            End If
        Next
        内容チェック = {Me.準備後始末1_家族, Me.準備後始末2_家族, Me.移乗移動1_家族, Me.移乗移動2_家族, Me.移乗移動3_家族, Me.移乗移動4_家族, Me.移乗移動5_家族, Me.移乗移動6_家族, Me.移乗移動7_家族, Me.移乗移動8_家族, Me.移乗移動9_家族, Me.移乗移動10_家族, Me.移乗移動11_家族, Me.移乗移動12_家族, Me.移乗移動13_家族, Me.移乗移動14_家族, Me.移乗移動15_家族, Me.洗髪1_家族, Me.洗髪2_家族, Me.洗髪3_家族, Me.洗髪4_家族, Me.洗身1_家族, Me.洗身2_家族, Me.清拭部分浴1_家族, Me.清拭部分浴2_家族, Me.清拭部分浴3_家族, Me.清拭部分浴4_家族, Me.清拭部分浴5_家族, Me.清拭部分浴6_家族, Me.清拭部分浴7_家族}
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 内容チェック(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            ' The 家族 column starts at 720 + 90 = 810.
            .left = P_X + 幅2 + (幅 - 幅2) + 90
            .top = top_戻し + 80
            .height = P_W
            .width = 90

        End With
        For i As Integer = 1 To 内容チェック.Length - 1
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            If 内容チェック(i) Then
                cell1.Text1 = "○"
            End If
        Next
        内容チェック = {Me.準備後始末1_予定, Me.準備後始末2_予定, Me.移乗移動1_予定, Me.移乗移動2_予定, Me.移乗移動3_予定, Me.移乗移動4_予定, Me.移乗移動5_予定, Me.移乗移動6_予定, Me.移乗移動7_予定, Me.移乗移動8_予定, Me.移乗移動9_予定, Me.移乗移動10_予定, Me.移乗移動11_予定, Me.移乗移動12_予定, Me.移乗移動13_予定, Me.移乗移動14_予定, Me.移乗移動15_予定, Me.洗髪1_予定, Me.洗髪2_予定, Me.洗髪3_予定, Me.洗髪4_予定, Me.洗身1_予定, Me.洗身2_予定, Me.清拭部分浴1_予定, Me.清拭部分浴2_予定, Me.清拭部分浴3_予定, Me.清拭部分浴4_予定, Me.清拭部分浴5_予定, Me.清拭部分浴6_予定, Me.清拭部分浴7_予定}
        Dim LEFT_戻し As Integer
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 内容チェック(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            ' The 予定 column starts at 810 + 90 + 10 = 910 and is 80 wide, so LEFT_戻し = 990, the
            ' left edge of the equipment block.
            .left = P_X + 幅2 + (幅 - 幅2) + 90 + 90 + 10
            LEFT_戻し = P_X + 幅2 + (幅 - 幅2) + 90 + 90 + 10 + 80
            .top = top_戻し + 80
            .height = P_W
            .width = 80
        End With
        For i As Integer = 1 To 内容チェック.Length - 1
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            If 内容チェック(i) Then
                cell1.Text1 = "○"
            End If
        Next

        Dim 浴槽の種類_buf As String = "浴槽の種類"
        Dim 入浴用具_buf As String = "入浴用具"
        Dim 洗髪の場所_buf As String = "洗髪の場所"

        ' Each group heading goes through MakeSentence with a width argument of 1. Elements 1–5 of
        ' the result are printed in stacked frameless cells of height 35 inside the 80-wide strip
        ' at x = 990.
        str入浴600字1 = m印刷処理.MakeSentence(浴槽の種類_buf, 1, vbCrLf, False)
        ' ReDim Preserve fixes the upper bound at 5. A shorter result is padded with Nothing and a
        ' longer one is truncated, so indices 1–5 always exist for the loop; element 0 is not
        ' printed.
        ReDim Preserve str入浴600字1(5)
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.右, 1)
        With cell1
            .Text1 = str入浴600字1(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .Fontsize = 10
            .height = 35
            ' Starting at 290 puts the bathtub heading 10 below the top of the first right-hand
            ' row.
            .top = top_戻し + 80 + 10
            .left = LEFT_戻し + 10
            .NoFrame = True
        End With
        For cnt2 As Integer = 2 To 5
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            cell1.Text1 = str入浴600字1(cnt2)
        Next
        str入浴600字1 = m印刷処理.MakeSentence(入浴用具_buf, 1, vbCrLf, False)
        ReDim Preserve str入浴600字1(5)
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.右, 1)
        With cell1
            .Text1 = str入浴600字1(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .Fontsize = 10
            .height = 35
            ' The offset P_W * 8 = 400 skips the eight bathtub rows, so the tool heading starts at
            ' its own group.
            .top = top_戻し + 80 + 10 + P_W * 8
            .left = LEFT_戻し + 10
            .NoFrame = True
        End With
        For cnt2 As Integer = 2 To 5
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            cell1.Text1 = str入浴600字1(cnt2)
        Next
        str入浴600字1 = m印刷処理.MakeSentence(洗髪の場所_buf, 1, vbCrLf, False)
        ReDim Preserve str入浴600字1(5)
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.右, 1)
        With cell1
            .Text1 = str入浴600字1(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .Fontsize = 10
            .height = 35
            ' 23 = 8 bathtub rows + 15 tool rows, so the place heading starts at 280 + 80 + 10 +
            ' 1150 = 1520.
            .top = top_戻し + 80 + 10 + P_W * 23
            .left = LEFT_戻し + 10
            .NoFrame = True
        End With
        For cnt2 As Integer = 2 To 5
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            cell1.Text1 = str入浴600字1(cnt2)
        Next


        ' The option labels start at 990 + 80 = 1070 and are 520 wide. Their 30 rows run through 8
        ' bathtub types, 15 tools and 7 hair-washing places, in field order.
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "一般浴槽"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .left = LEFT_戻し + 80
            .top = top_戻し + 80
            .height = P_W
            .width = 幅 - 幅2
        End With

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "臥床式特殊浴槽"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "座位式特殊浴槽"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "簡易浴槽"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "移動入浴車浴槽"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        ' その他 and 自助具 rows append their free text after the label. 予備 rows print only their stored
        ' text, so an empty value leaves the row blank.
        cell1.Text1 = "その他:" & Me.浴槽の種類_その他_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "シャワーのみ"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "入浴しない"

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "シャンプーハット"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴槽用チェアー"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "シャワーチェアー"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "滑り止めマット"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "バスボード"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "入浴担架"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "入浴用懸吊式リフト"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "入浴用台座式リフト"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "自助具:" & Me.入浴用具_自助具_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "その他:" & Me.入浴用具_その他_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = Me.入浴用具_予備1_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = Me.入浴用具_予備2_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = Me.入浴用具_予備3_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = Me.入浴用具_予備4_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = Me.入浴用具_予備5_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "浴室（入浴時）"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "洗面所"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "ベッドの上"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "布団の上"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "その他：" & Me.洗髪場所_その他_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = Me.洗髪場所_予備1_内容
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = Me.洗髪場所_予備2_内容


        ' The order must mirror the option label rows exactly. Note that 浴槽の種類_その他 sits between
        ' 浴槽の種類5 and 浴槽の種類6 in both lists.
        Dim 内容チェック2() As Boolean = {Me.浴槽の種類1, Me.浴槽の種類2, Me.浴槽の種類3, Me.浴槽の種類4, Me.浴槽の種類5, Me.浴槽の種類_その他, Me.浴槽の種類6, Me.浴槽の種類7, Me.入浴用具1, Me.入浴用具2, Me.入浴用具3, Me.入浴用具4, Me.入浴用具5, Me.入浴用具6, Me.入浴用具7, Me.入浴用具8, Me.入浴用具_自助具, Me.入浴用具_その他, Me.入浴用具_予備1, Me.入浴用具_予備2, Me.入浴用具_予備3, Me.入浴用具_予備4, Me.入浴用具_予備5, Me.洗髪場所1, Me.洗髪場所2, Me.洗髪場所3, Me.洗髪場所4, Me.洗髪場所_その他, Me.洗髪場所_予備1, Me.洗髪場所_予備2}
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 内容チェック2(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            ' 1070 + 520 = 1590 and the width is 120, so this column ends at 1710, the table's
            ' right edge.
            .left = LEFT_戻し + 80 + 幅 - 幅2
            .top = top_戻し + 80
            .height = P_W
            .width = 120

        End With
        For i As Integer = 1 To 内容チェック2.Length - 1
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            If 内容チェック2(i) Then
                cell1.Text1 = "○"
            End If
        Next


        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "要介護者等の健康上や生活上の問題点および解決すべき課題等"
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            .left = P_X
            ' 280 + 80 + 1500 = 1860, which is immediately below the checklist body.
            .top = top_戻し + 80 + P_W * P_H
            .height = 40
            .width = 1710
        End With


        ' The column headers are 540 + 80 + 120 + 970 = 1710 wide, filling the table width. Each
        ' sideways copy is followed by a width change.
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "問題点や解決すべき課題等"
        cell1.width = 540

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.横, 1)
        cell1.Text1 = "有"
        cell1.width = 80

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.横, 1)
        cell1.Text1 = "立案"
        cell1.width = 120

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.横, 1)
        cell1.Text1 = "具体的内容／対応するケア項目"
        cell1.width = 970

        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = ""
        ' This blank box is (50 + 10) * 10 = 600 high, which spans the ten problem rows of height
        ' 60.
        cell1.height = (P_W + 10) * 10


        ' The bold frame covers the 40-high title plus the 40-high column headers (80 in total),
        ' then the 600-high body below it.
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .NoFrame = False
            .FrameBold = 10
            .left = P_X
            .top = top_戻し + 80 + P_W * P_H
            .height = 80
            .width = 1710
        End With
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.height = (P_W + 10) * 10

        ' Only the first 16 wrapped lines are kept. ReDim Preserve drops the rest and pads a
        ' shorter result, so indices 1–16 can always be read.
        str入浴600字1 = m印刷処理.MakeSentence(Me.具体的内容, 25, vbCrLf, False)
        ReDim Preserve str入浴600字1(16)
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.右, 1)
        With cell1
            .Text1 = str入浴600字1(1)
            .FontName = "ＭＳ ゴシック"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .Fontsize = 10
            .height = 30
            ' The text starts at y = 1950 and x = 540 + 80 + 120 + 10 = 750, inside the 970-wide
            ' content column. 16 lines of 30 take 480 of the 600-high box.
            .top = top_戻し + 80 + P_W * P_H + 90
            .left = P_X + 540 + 80 + 120 + 10
            .NoFrame = True
        End With
        For cnt2 As Integer = 2 To 16
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            cell1.Text1 = str入浴600字1(cnt2)
        Next

        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 8
            .NoFrame = False
            .Text1 = "①本人の訴えや希望"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .left = P_X
            ' Problem rows start at 1940, below the 80 of headers, and each row is 60 high to
            ' match the check cells beside it.
            .top = top_戻し + 80 + P_W * P_H + 80
            .height = P_W + 10
            .width = 540
        End With
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "②家族の訴えや希望"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "③医療面での指示・管理等"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "④代替ケアの可能性"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "⑤移乗・移動面での問題等"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "⑥洗身動作面での問題等"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "⑦洗髪動作面での問題等"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "⑧入浴回数面での問題等"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "⑨身体の清潔面での問題等"
        cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
        cell1.Text1 = "⑩その他の問題等"
        ' Order ① to ⑩ must match the problem labels above. Each 有 mark lands on the row with the
        ' same index.
        Dim 内容チェック3() As Boolean = {Me.問題課題_有_1, Me.問題課題_有_2, Me.問題課題_有_3, Me.問題課題_有_4, Me.問題課題_有_5, Me.問題課題_有_6, Me.問題課題_有_7, Me.問題課題_有_8, Me.問題課題_有_9, Me.問題課題_有_10}
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 内容チェック3(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            ' The 有 column sits at x = 540 (80 wide) and the 立案 column at 620 (120 wide), which
            ' lines up under the column headers.
            .left = P_X + 540
            .top = top_戻し + 80 + P_W * P_H + 80
            .height = P_W + 10
            .width = 80

        End With
        For i As Integer = 1 To 内容チェック3.Length - 1
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            If 内容チェック3(i) Then
                cell1.Text1 = "○"
            End If
        Next

        内容チェック3 = {Me.問題課題_立案_1, Me.問題課題_立案_2, Me.問題課題_立案_3, Me.問題課題_立案_4, Me.問題課題_立案_5, Me.問題課題_立案_6, Me.問題課題_立案_7, Me.問題課題_立案_8, Me.問題課題_立案_9, Me.問題課題_立案_10}
        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            If 内容チェック3(0) Then
                .Text1 = "○"
            End If
            .TextAlignH = 印刷セル_テキスト印刷位置.中央配置
            .left = P_X + 540 + 80
            .top = top_戻し + 80 + P_W * P_H + 80
            .height = P_W + 10
            .width = 120

        End With
        For i As Integer = 1 To 内容チェック3.Length - 1
            cell1 = cell1.CellCopy(cell1, CellList, 印刷セル_コピー方向.下, 1)
            If 内容チェック3(i) Then
                cell1.Text1 = "○"
            End If
        Next

        cell1 = New c印刷_Cell
        CellList.Add(cell1)
        With cell1
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .NoFrame = True
            .Text1 = " ※代替ケアとは、自立支援あるいはＱＯＬ向上のために、他のケアの導入を検討。"
            .TextAlignH = 印刷セル_テキスト印刷位置.左詰め
            .left = P_X
            ' 1860 + 80 + 600 + 10 = 2550, just below the problem table.
            .top = top_戻し + 80 + P_W * P_H + 80 + (P_W + 10) * 10 + 10
            .height = 40
            .width = 1710
        End With
        ' Nothing is drawn here. The finished cell list is appended as a single entry of
        ' m印刷処理.PrintDataListOfList.
        m印刷処理.PrintDataListOfList.Add(CellList)

    End Sub
End Class
