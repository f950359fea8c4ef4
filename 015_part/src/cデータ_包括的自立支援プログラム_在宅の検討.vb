' Holds one assessment record reviewing a user's return home and home support, persists it through
' a shared new/copy/delete executor, and lays out its printed form. The public fields carry the
' form's answers. String answers are stored as option text and compared against printed option
' labels. Boolean flags mark whether each service exists in the area and whether the user intends
' to use it. Saving and deleting run the base-class step first and hand off to the executor only
' when it succeeds, while the three related-list hooks all queue the same seven care-check records
' filtered by 登録seq番号. PrintKeikakusyo builds positioned cells section by section, moving baseTop
' down the page, and appends the finished list to the shared print list.
Option Strict On

Imports FCLib
Imports FCLib.cDB_Accessor
Imports FCLib.cAdo

Imports FirstCareV7S.mFCLib_ForDataLayer
''' <summary>
''' Inherits the assessment base for table persistence and implements the executor's target
''' interface, so the executor built over Me in the constructor can query this record and drive it.
''' </summary>
Public Class cデータ_包括的自立支援プログラム_在宅の検討
    Inherits Abstractデータ_アセスメント_包括的自立支援プログラム
    Implements ITargetExecuterOf計画書系_新規_複写_削除

    ''' <summary>
    ''' Per-user creation number, set by the new-record hook from rows sharing the same FK_利用者.
    ''' 作成年月日 is registered with ModifyList but is not assigned anywhere in this class.
    ''' </summary>
    Public 作成番号 As Integer
    Public 作成年月日 As Date
    ''' <summary>
    ''' Section 1 answers hold the option text itself. Printing ticks a box only on exact string
    ''' equality with the printed option, so an empty or unrecognised value leaves both boxes of
    ''' that row unticked.
    ''' </summary>
    Public 主介護者 As String
    Public 介護意欲 As String
    Public 健康状態 As String
    Public 就労 As String
    Public 介護可能時間 As String
    Public 精神的負担感 As String
    ''' <summary>
    ''' Frequency pairs: the _回 field is free text printed inside parentheses, while the _期間 field
    ''' decides which of 週, 月 or 年 gets a circle.
    ''' </summary>
    Public 面会の頻度_回 As String
    Public 面会の頻度_期間 As String
    Public 副介護者 As String
    ''' <summary>
    ''' Caregiving duration parts, printed as they are, with four spaces standing in for an empty
    ''' part so the brackets keep their width.
    ''' </summary>
    Public 介護期間_年 As String
    Public 介護期間_月 As String
    Public 家族関係 As String
    Public 育児 As String
    Public 身体的負担感 As String
    Public 経済的負担感 As String
    Public 外出外泊_回 As String
    Public 外出外泊_期間 As String
    ''' <summary>
    ''' 特記事項1 to 特記事項6 are free notes for sections 1 to 6. Each is split with MakeSentence, and only
    ''' two of the resulting pieces are printed.
    ''' </summary>
    Public 特記事項1 As String

    ''' <summary>
    ''' Section 2 answers use the same option-text convention. 住宅環境 spans two printed rows, one for
    ''' 家 and one for 自室, and 住宅環境_種類 and 住居環境_回数 sit in the third column group.
    ''' </summary>
    Public 福祉用具の利用 As String
    Public 福祉用具の充足度 As String
    Public 住宅改修の必要性 As String
    Public 住宅環境_家 As String
    Public 住宅環境_自室 As String
    Public 住宅環境_種類 As String
    Public 住居環境_回数 As String
    Public 特記事項2 As String

    ''' <summary>
    ''' Availability flags for the first services table. The print code reads them in this order
    ''' through the domains array, so field order, array order and printed label order must stay in
    ''' step.
    ''' </summary>
    Public 居住地域_訪問介護 As Boolean
    Public 居住地域_訪問入浴介護 As Boolean
    Public 居住地域_訪問看護 As Boolean
    Public 居住地域_訪問リハ As Boolean
    Public 居住地域_居宅療養管理指導 As Boolean
    Public 居住地域_通所介護 As Boolean
    Public 居住地域_通所リハ As Boolean
    Public 居住地域_介護老人福祉施設 As Boolean
    Public 居住地域_介護老人保健施設 As Boolean
    Public 居住地域_介護療養型医療施設 As Boolean
    Public 居住地域_施設_その他 As Boolean

    ''' <summary>
    ''' Usage-intention flags paired one-to-one with the 居住地域 flags above. They are read through
    ''' Iryosi_Options and printed in the column to the right of the availability boxes.
    ''' </summary>
    Public 利用意思_訪問介護 As Boolean
    Public 利用意思_訪問入浴介護 As Boolean
    Public 利用意思_訪問看護 As Boolean
    Public 利用意思_訪問リハ As Boolean
    Public 利用意思_居宅療養管理指導 As Boolean
    Public 利用意思_通所介護 As Boolean
    Public 利用意思_通所リハ As Boolean
    Public 利用意思_介護老人福祉施設 As Boolean
    Public 利用意思_介護老人保健施設 As Boolean
    Public 利用意思_介護療養型医療施設 As Boolean
    Public 利用意思_施設_その他 As Boolean

    ''' <summary>
    ''' Flags for the second services table, read through domains2 and Iryosi_Options2. Each array
    ''' is eight long and has no placeholder entry.
    ''' </summary>
    Public 居住地域_福祉用具貸与 As Boolean
    Public 居住地域_短期入所生活介護 As Boolean
    Public 居住地域_短期入所療養介護 As Boolean
    Public 居住地域_認知症対応型共同生活介護 As Boolean
    Public 居住地域_特定施設入所者生活介護 As Boolean
    Public 居住地域_福祉用具購入 As Boolean
    Public 居住地域_住宅改修 As Boolean
    Public 居住地域_サービス_その他 As Boolean
    Public 利用意思_福祉用具貸与 As Boolean
    Public 利用意思_短期入所生活介護 As Boolean
    Public 利用意思_短期入所療養介護 As Boolean
    Public 利用意思_認知症対応型共同生活介護 As Boolean
    Public 利用意思_特定施設入所者生活介護 As Boolean
    Public 利用意思_福祉用具購入 As Boolean
    Public 利用意思_住宅改修 As Boolean
    Public 利用意思_サービス_その他 As Boolean
    Public 特記事項3 As String
    ''' <summary>
    ''' Sections 4 to 6 follow the option-text convention of section 1. Each row offers two choices,
    ''' such as あり/なし, 受けた/受けていない or 知っている/知らない.
    ''' </summary>
    Public 趣味 As String
    Public 散歩 As String
    Public 付き合い As String
    Public 老人クラブの参加 As String
    Public 買物 As String
    Public その他の活動 As String
    Public 特記事項4 As String
    Public 主治医 As String
    Public 家族間の連絡網 As String
    Public 入院受入先 As String
    Public 特記事項5 As String
    Public 介護方法の指導 As String
    Public 社会資源の利用方法 As String
    Public 社会資源の利用費用 As String
    Public 特記事項6 As String

    '＊＊＊＊＊　複写、新規作成入力時中のformの状態保持　＊＊＊＊＊
    Private _Is複写 As Boolean
    ''' <summary>
    ''' Both flags are reset to False in the constructor and are reached only through the properties
    ''' below.
    ''' </summary>
    Private _Is移行 As Boolean

    '＊＊＊＊＊　複写または新規作成処理中か？　＊＊＊＊＊
    Public Property Is複写 As Boolean
        Get
            ' Is複写 and IsRunning複写処理 share _Is複写, so setting either one changes what both return.
            Return _Is複写
        End Get
        Set(value As Boolean)
            _Is複写 = value
        End Set
    End Property

    ''' <summary>
    ''' Stored flag exposed through the executor's interface. Nothing in this class acts on its
    ''' value.
    ''' </summary>
    Public Property Is移行 As Boolean Implements ITargetExecuterOf計画書系_新規_複写_削除.Is移行
        Get
            Return _Is移行
        End Get
        Set(value As Boolean)
            _Is移行 = value
        End Set
    End Property

    ''' <summary>
    ''' A second view of _Is複写 exposed through the interface, so the executor reads and changes the
    ''' same flag that Is複写 reports.
    ''' </summary>
    Public Property IsRunning複写処理 As Boolean Implements ITargetExecuterOf計画書系_新規_複写_削除.IsRunning複写処理
        Get
            Return _Is複写
        End Get
        Set(value As Boolean)
            _Is複写 = value
        End Set
    End Property

    ''' <summary>
    ''' Set once in the full constructor, which the parameterless constructor also reaches. The save
    ''' and delete overrides forward to it and are not guarded against it being Nothing.
    ''' </summary>
    Private Property executor新規_複写 As ExecuterOf計画書系_新規_複写_削除

    ''' <summary>
    ''' Returns the runtime type, so an instance of a subclass reports its own type rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type Implements ITargetExecuterOf計画書系_新規_複写_削除.GetDataClassType
        Return Me.GetType()
    End Function


    ''' <summary>
    ''' Binds the record to its table and passes Nothing as the item list. It chains into the full
    ''' constructor, so the flags, column registrations and executor are set up the same way.
    ''' </summary>
    Public Sub New()
        Me.New(Nothing, "T_サービス計画_アセスメント_包括的自立支援_在宅医療の検討")
    End Sub

    ''' <summary>
    ''' Base construction runs first, then the flags are reset and five column names go to
    ''' ModifyList. The executor is created last so it receives an instance whose own setup is
    ''' already complete.
    ''' </summary>
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        'コンストラクタ内で色々するときは、このコンストラクタを使う
        _Is複写 = False
        _Is移行 = False
        ' These names match the fields the new-record hook fills (FK_利用者, 利用者氏名, 登録seq番号, 作成番号)
        ' plus 作成年月日.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("登録seq番号")
        Me.ModifyList("作成番号")
        Me.ModifyList("作成年月日")

        ' Passing Me ties the executor to this instance. SaveData_Lock直後, SaveData_Ado and
        ' DeleteData_Ado all forward to it.
        Me.executor新規_複写 = New ExecuterOf計画書系_新規_複写_削除(Me)
    End Sub

    ''' <summary>
    ''' Shared by the new, delete and copy hooks. It appends seven care-check records, in order 1 to
    ''' 7, each with SQL_Find set to the same condition on this record's 登録seq番号.
    ''' </summary>
    Private Sub Create関連データリストインスタンスExtracted(argList As List(Of cデータ_基本))
        ' The number is formatted straight into the condition; for 登録seq番号 = 42 the text is
        ' 登録Seq番号 = 42. The value read is whatever the field holds when the hook runs.
        Dim sqlWhere As String = String.Format("登録Seq番号 = {0}", 登録seq番号)

        Dim ck1 As New cデータ_包括的自立支援プログラム_ケアチェック表1
        ck1.SQL_Find = sqlWhere
        Dim ck2 As New cデータ_包括的自立支援プログラム_ケアチェック表2
        ck2.SQL_Find = sqlWhere
        Dim ck3 As New cデータ_包括的自立支援プログラム_ケアチェック表3
        ck3.SQL_Find = sqlWhere
        Dim ck4 As New cデータ_包括的自立支援プログラム_ケアチェック表4
        ck4.SQL_Find = sqlWhere
        Dim ck5 As New cデータ_包括的自立支援プログラム_ケアチェック表5
        ck5.SQL_Find = sqlWhere
        Dim ck6 As New cデータ_包括的自立支援プログラム_ケアチェック表6
        ck6.SQL_Find = sqlWhere
        Dim ck7 As New cデータ_包括的自立支援プログラム_ケアチェック表7
        ck7.SQL_Find = sqlWhere

        ' Entries are appended after anything the caller already placed in argList. The list is
        ' not cleared, so calling this twice adds fourteen records.
        argList.Add(ck1)
        argList.Add(ck2)
        argList.Add(ck3)
        argList.Add(ck4)
        argList.Add(ck5)
        argList.Add(ck6)
        argList.Add(ck7)
    End Sub


    ''' <summary>
    ''' 新規作成時に同時作成すべき関連するデータクラスのリストデータを返します。
    ''' </summary>
    Public Sub Create新規作成時_関連データリストインスタンス(argList As List(Of cデータ_基本), adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create新規作成時_関連データリストインスタンス
        ' Same seven related records as for delete and copy. adoObj is not used by this hook.
        Create関連データリストインスタンスExtracted(argList)
    End Sub

    ''' <summary>
    ''' 削除時に同時処理すべき（削除処理すべき）関連するデータクラスのリストデータを返します。
    ''' </summary>
    Public Sub Create削除時_関連データリストインスタンス(argList As List(Of cデータ_基本), adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create削除時_関連データリストインスタンス
        ' Deletion receives exactly the list that creation and copying get, so the related records
        ' handed back are those matching this record's 登録seq番号.
        Create関連データリストインスタンスExtracted(argList)
    End Sub

    ''' <summary>
    ''' 複写作成時に同時作成すべき（複写作成すべき）関連するデータクラスのリストデータを返します。
    ''' </summary>
    Public Sub Create複写作成時_関連データリストインスタンス(argList As List(Of cデータ_基本), adoObj As cAdo) Implements ITargetExecuterOf計画書系_新規_複写_削除.Create複写作成時_関連データリストインスタンス
        ' Copying uses the same list too. Its filter is taken from 登録seq番号 at the moment of the
        ' call.
        Create関連データリストインスタンスExtracted(argList)
    End Sub

    ''' <summary>
    ''' 新規作成時のデータセットを行います。
    ''' </summary>
    ''' <returns>正常終了した場合はTrueを返します。</returns>
    Public Function 新規作成時の処理AtSaveDataLocked(adoObj As cAdo) As Boolean Implements ITargetExecuterOf計画書系_新規_複写_削除.新規作成時の処理AtSaveDataLocked
        ' Key and name come from the currently selected user, so a user must be selected before a
        ' new record is saved. Both lookups use the same key, so FK_利用者 and 利用者氏名 refer to one
        ' user.
        Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key
        Me.利用者氏名 = mCashManager.Get利用者情報(mFirstCare_共通情報.Selected利用者Key).simei

        ' 登録seq番号 is taken over the whole table with an empty condition, while 作成番号 below is
        ' scoped to the selected user's rows. The two calls also pass different Boolean flags.
        Me.登録seq番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_アセスメント_包括的自立支援_在宅医療の検討", "登録seq番号", True, "")
        ' The key is quoted as text in the condition; for a key A01 it reads [FK_利用者] = 'A01', so
        ' 作成番号 is numbered separately for each user.
        Me.作成番号 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, "T_サービス計画_アセスメント_包括的自立支援_在宅医療の検討", "作成番号", False, String.Format("[FK_利用者] = '{0}'", mFirstCare_共通情報.Selected利用者Key))
        ' No failure path exists here. A throwing lookup propagates to the caller instead of
        ' producing False.
        Return True
    End Function

    ''' <summary>
    ''' The locked-phase hook is delegated entirely to the executor, without a base-class call.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        Return Me.executor新規_複写.SaveData_Lock直後(adoObj, isNew)
    End Function

    ''' <summary>
    ''' Base save runs first. If it returns False, the executor is never called, so related
    ''' processing only follows a successful save of this record.
    ''' </summary>
    Public Overrides Function SaveData_Ado(adoObj As cAdo, Optional isNew As Boolean = False) As Boolean
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        Return Me.executor新規_複写.SaveData_Ado(adoObj, isNew)
    End Function

    ''' <summary>
    ''' Same order as saving: the base deletes this record first, and the executor handles related
    ''' data only when that returned True.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False

        Return Me.executor新規_複写.DeleteData_Ado(adoObj)
    End Function

    '******　印刷処理　******
    Public Overrides Sub PrintKeikakusyo(printWidth As Integer, KihonData As cデータ_包括的自立支援プログラム_在宅の検討)
        ' Layout works in the units c印刷_Cell takes. baseTop walks down the page: 100 for the
        ' title, then 200, 680, 1010, 1840, 2130 and 2370 for sections 1 to 6. sp receives the
        ' split notes text for each section.
        Dim sp(0) As String
        Dim printCell As c印刷_Cell
        Dim baseLeft As Integer = 0
        Dim baseTop As Integer = 100
        ' Collects every cell in creation order. The finished list is queued as a single entry at
        ' the very end.
        Dim l As New List(Of c印刷_Cell)
        printCell = New c印刷_Cell
        l.Add(printCell)
        ' Title row spans the full form width of 1580 at the starting top of 100.
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .NoFrame = True
            .Text1 = "在宅復帰および在宅支援の検討"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左_空欄すべて埋める
            .left = baseLeft : .top = baseTop : .height = 60 : .width = 1580
        End With

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .FontBold = True
            .NoFrame = True
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 240 : .top = baseTop + 60 : .height = 60 : .width = 900
        End With
        ' CellCopy returns a new cell derived from the current one in the given direction.
        ' Assigning it back to printCell means later settings change the copy, not the source. The
        ' code never adds a copy to l itself. Here the blank bold cell at left 240 is the source
        ' for the name cell to its right.
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.右, 1)
        printCell.Text1 = "要介護者等の氏名：" + 利用者氏名


        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .FontBold = True
            .NoFrame = True
            .Text1 = "包括的自立支援プログラム"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            ' Program name sits at the right end of the title row, at 1300 with width 300, so it
            ' ends at the same 1600 edge as the full-width rows.
            .left = baseLeft + 1300 : .top = baseTop : .height = 60 : .width = 300
        End With
        ' Moves the cursor under the title block. Every cell of section 1 is positioned relative
        ' to this new value of 200.
        baseTop += 100

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "１.介護力"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft : .top = baseTop : .height = 60 : .width = 1580
        End With

        ' Row labels start at left 40, 50 below the section heading, and are chained downward.
        ' Their order fixes which answer row lines up with which label.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "主介護者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 40 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "介護意欲"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "主介護者の健康状態"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "主介護者の就労"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "介護可能時間"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "精神的負担感"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "面会の頻度"

        ' First answer column at left 450. Each cell prints one option, with ■ when the field
        ' equals that option exactly and □ otherwise.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 主介護者 = "あり" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        ' Each downward copy has its text replaced before the comparison, so the answer rows
        ' follow the same order as the label rows.
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)

        printCell.Text1 = "積極的"
        If 介護意欲 = "積極的" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "よい"
        If 健康状態 = "よい" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        ' The employment row puts なし in the left column and あり in the right. The left column
        ' therefore does not always hold the yes option.
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 就労 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        If 介護可能時間 <> "" Then
            printCell.Text1 = "　(" + 介護可能時間 + ")"
        Else
            printCell.Text1 = "　(　)"
        End If

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 精神的負担感 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        If 面会の頻度_回 <> "" Then
            printCell.Text1 = "　(" + 面会の頻度_回 + ")"
        Else
            printCell.Text1 = "　(　)"
        End If


        ' Second answer column at 450 + 200 = 650 carries the other option of each row.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 主介護者 = "なし" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 + 200 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "消極的"
        If 介護意欲 = "消極的" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "悪い"
        If 健康状態 = "悪い" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 就労 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        ' The unit label is pulled left to 600 from the inherited 650. Later copies inherit
        ' whatever left was last set, so the next row moves back to 650 explicitly.
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "時間／日"
        printCell.left = baseLeft + 600

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 精神的負担感 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If
        printCell.left = baseLeft + 650

        ' Moved left to 600 again for the frequency unit text.
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "回／週・月・年"
        printCell.left = baseLeft + 600


        ' Three bare cells at 700, 775 and 850, with top 200 + 370 = 570, mark the chosen period.
        ' WithCircle = 20 is set only where 面会の頻度_期間 equals that period, so an empty or other
        ' value circles none.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            If 面会の頻度_期間 = "週" Then .WithCircle = 20
            .left = baseLeft + 700 : .top = baseTop + 370
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.右, 1)
        If 面会の頻度_期間 = "月" Then printCell.WithCircle = 20
        ' Left is written explicitly for each period cell, 75 apart, instead of relying on the
        ' right-copy offset.
        printCell.left = baseLeft + 775

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.右, 1)
        If 面会の頻度_期間 = "年" Then printCell.WithCircle = 20
        printCell.left = baseLeft + 850

        ' The right half of section 1 mirrors the left: labels at 900, options at 1300 and 1500.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "副介護者"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 900 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "介護期間"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "主介護者との家族関係"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "主介護者の育児"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "身体的負担感"


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "経済的負担感"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "外出＋外泊の頻度"

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 副介護者 = "あり" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1300 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        ' The duration row needs no checkbox, so the copy's text is built from the year and month
        ' fields instead.
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)

        ' Space(4) keeps the bracket width when a part is empty. For 年 3 and an empty 月 the text
        ' is （3年    月）.
        Dim year As String = Space(4)
        Dim month As String = Space(4)
        If 介護期間_年 <> "" Then year = 介護期間_年
        If 介護期間_月 <> "" Then month = 介護期間_月
        printCell.Text1 = String.Format("（{0}年{1}月）", year, month)


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "よい"
        If 家族関係 = "よい" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 育児 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 身体的負担感 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 経済的負担感 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        If 外出外泊_回 <> "" Then
            printCell.Text1 = "　(" + 外出外泊_回 + ")"
        Else
            printCell.Text1 = "　(　)"
        End If

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 副介護者 = "なし" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1500 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        ' The duration row has nothing in the right column, so this copy's text is set to empty
        ' explicitly.
        printCell.Text1 = ""


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "悪い"
        If 家族関係 = "悪い" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 育児 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 身体的負担感 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 経済的負担感 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "回／週・月・年"
        ' The unit text for outings is pulled left to 1450 from the 1500 column it was copied
        ' from.
        printCell.left = baseLeft + 1450


        ' Outing period cells sit 850 to the right of the visiting ones, at 1550, 1625 and 1700,
        ' on the same top of 570. Only the one matching 外出外泊_期間 is circled.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            If 外出外泊_期間 = "週" Then .WithCircle = 20
            .left = baseLeft + 850 + 700 : .top = baseTop + 370
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.右, 1)
        If 外出外泊_期間 = "月" Then printCell.WithCircle = 20
        printCell.left = baseLeft + 850 + 775

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.右, 1)
        If 外出外泊_期間 = "年" Then printCell.WithCircle = 20
        printCell.left = baseLeft + 850 + 850


        ' Framed notes box, 70 high and full width, starting at 200 + 400 = 600. The note text
        ' goes in a separate unframed cell made next.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 50 : .top = baseTop + 400 : .height = 70 : .width = 1580
        End With
        ' MakeSentence splits the notes with width 33 and vbCrLf. ReDim Preserve then fixes the
        ' array at three slots. It pads with Nothing when fewer pieces came back and drops any
        ' beyond index 2, so sp(1) and sp(2) can be read. sp(0) is not printed.
        sp = m印刷処理.MakeSentence(特記事項1, 33, vbCrLf, False)

        ReDim Preserve sp(2)
        ' The note cell starts as a copy of the box, then has size 8, height 30, position and
        ' frame overridden. Top is 20 below the box, and left 250 clears the 特記事項： label.
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.上, 1)
        With printCell
            .Text1 = sp(1)
            .Text2 = sp(2)
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .height = 30
            .top = baseTop + 420
            .left = baseLeft + 250
            .NoFrame = True
        End With

        ' Section 2 starts at 200 + 480 = 680, just below section 1's notes box, which ends at 600
        ' + 70 = 670.
        baseTop += 480
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "２.生活環境"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft : .top = baseTop : .height = 60 : .width = 1580
        End With

        ' Three labels for four answer rows: the 住宅環境 label covers the 家 row, and the 自室 row below
        ' it has no label of its own.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "福祉用具の利用"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 40 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "住宅改修の必要性"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "住宅環境"


        ' Answer columns again sit at 450 and 650. Rows here are 福祉用具の利用, 住宅改修の必要性, 住宅環境_家 and
        ' 住宅環境_自室.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 福祉用具の利用 = "あり" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)

        printCell.Text1 = "不要"
        If 住宅改修の必要性 = "不要" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "持ち家"
        If 住宅環境_家 = "持ち家" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "自室あり"
        If 住宅環境_自室 = "自室あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 福祉用具の利用 = "なし" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 + 200 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "必要"
        If 住宅改修の必要性 = "必要" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "借家"
        If 住宅環境_家 = "借家" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "自室なし"
        If 住宅環境_自室 = "自室なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        ' Third group at 900: the 福祉用具の充足度 label, a blank row, then the first options for housing
        ' type and floor. The blank keeps those options on the same rows as 家 and 自室.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "福祉用具の充足度"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 900 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = ""
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "一戸建て"
        If 住宅環境_種類 = "一戸建て" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "１階"
        If 住居環境_回数 = "１階" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        ' Column at 1100 holds only the second options for type and floor. Its first two rows are
        ' blank to keep the alignment.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = ""
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 900 + 200 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = ""

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "集合住宅"
        If 住宅環境_種類 = "集合住宅" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "２階以上"
        If 住居環境_回数 = "２階以上" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        ' Sufficiency options occupy only the first row, at 1300 and 1500, so they are standalone
        ' cells rather than copies.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "充足"
            If 福祉用具の充足度 = "充足" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1300 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "不足"
            If 福祉用具の充足度 = "不足" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1500 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With


        ' Notes box for section 2 at 680 + 250 = 930, ending at 1000.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 50 : .top = baseTop + 250 : .height = 70 : .width = 1580
        End With
        ' Same split and three-slot padding as section 1, applied to 特記事項2.
        sp = m印刷処理.MakeSentence(特記事項2, 33, vbCrLf, False)

        ReDim Preserve sp(2)
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.上, 1)
        With printCell
            .Text1 = sp(1)
            .Text2 = sp(2)
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .height = 30
            .top = baseTop + 270
            .left = baseLeft + 250
            .NoFrame = True
        End With


        ' Section 3 starts at 680 + 330 = 1010.
        baseTop += 330
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "３.利用できる社会資源"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft : .top = baseTop : .height = 60 : .width = 1580
        End With


        ' Header for the availability column at 500, two lines high. The copy to its right carries
        ' the intention header.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "居住地域に"
            .Text2 = "ある"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 500 : .top = baseTop + 50 : .height = 80 : .width = 220
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.右, 1)
        printCell.Text1 = "利用する"
        printCell.Text2 = "意志あり"

        ' Service labels start 150 below the section top. The blank eighth label separates home
        ' and day services from the facility services and matches index 7 of the arrays below.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "訪問介護(ﾎｰﾑﾍﾙﾌﾟｻｰﾋﾞｽ)"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 40 : .top = baseTop + 150 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "訪問入浴介護"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "訪問看護"
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "訪問ﾘﾊﾋﾞﾘﾃｰｼｮﾝ"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "居宅療養管理指導"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "通所介護(ﾃﾞｲｻｰﾋﾞｽ)"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "通所ﾘﾊﾋﾞﾘﾃｰｼｮﾝ(ﾃﾞｲｹｱ)"
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)

        printCell.Text1 = ""

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "介護老人福祉施設"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "介護老人保健施設"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "介護療養型医療施設"
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "その他"


        ' The arrays list the flags in label order. The False at index 7 is a placeholder, so each
        ' index equals its label row. Both arrays must keep the same length and order as the
        ' twelve labels.
        Dim domains() As Boolean = {居住地域_訪問介護, 居住地域_訪問入浴介護, 居住地域_訪問看護, 居住地域_訪問リハ,
            居住地域_居宅療養管理指導, 居住地域_通所介護, 居住地域_通所リハ, False,
            居住地域_介護老人福祉施設, 居住地域_介護老人保健施設, 居住地域_介護療養型医療施設, 居住地域_施設_その他}

        Dim Iryosi_Options() As Boolean = {利用意思_訪問介護, 利用意思_訪問入浴介護, 利用意思_訪問看護, 利用意思_訪問リハ,
            利用意思_居宅療養管理指導, 利用意思_通所介護, 利用意思_通所リハ, False,
            利用意思_介護老人福祉施設, 利用意思_介護老人保健施設, 利用意思_介護療養型医療施設, 利用意思_施設_その他}

        ' The second table has eight services and no gap, so these arrays are eight long.
        Dim domains2() As Boolean = {居住地域_福祉用具貸与, 居住地域_短期入所生活介護, 居住地域_短期入所療養介護, 居住地域_認知症対応型共同生活介護,
            居住地域_特定施設入所者生活介護, 居住地域_福祉用具購入, 居住地域_住宅改修, 居住地域_サービス_その他}

        Dim Iryosi_Options2() As Boolean = {利用意思_福祉用具貸与, 利用意思_短期入所生活介護, 利用意思_短期入所療養介護, 利用意思_認知症対応型共同生活介護,
            利用意思_特定施設入所者生活介護, 利用意思_福祉用具購入, 利用意思_住宅改修, 利用意思_サービス_その他}

        ' Index 0 gets a freshly built cell at 560. The loop then copies downward for indexes 1
        ' onward, so box i sits on label row i.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            If domains(0) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 560 : .top = baseTop + 150 : .height = 50 : .width = 300
        End With

        ' For i = 7 a cell is still copied to keep the row count, but its text is not set from the
        ' array.
        For i As Integer = 1 To domains.Length - 1
            printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
            If i <> 7 Then
                If domains(i) Then
                    printCell.Text1 = "■"
                Else
                    printCell.Text1 = "□"
                End If
            End If
        Next

        ' Intention boxes follow the same pattern at left 770, reading Iryosi_Options and skipping
        ' index 7 the same way.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            If Iryosi_Options(0) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 770 : .top = baseTop + 150 : .height = 50 : .width = 300
        End With

        For i As Integer = 1 To Iryosi_Options.Length - 1
            printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
            If i <> 7 Then

                If Iryosi_Options(i) Then
                    printCell.Text1 = "■"
                Else
                    printCell.Text1 = "□"
                End If
            End If
        Next

        '第二列
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "居住地域に"
            .Text2 = "ある"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1400 : .top = baseTop + 50 : .height = 80 : .width = 220
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.右, 1)
        printCell.Text1 = "利用する"
        printCell.Text2 = "意志あり"

        ' Second table: labels at 900, with availability boxes at 1460 and intention boxes at
        ' 1670. Its headers sit at 1400 and, by copying right, beside it.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "福祉用具貸与"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 900 : .top = baseTop + 150 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "短期入所生活介護(特養)"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "短期入所療養介護(老健等)"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "認知症対応型共同生活介護"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "特定施設入所者生活介護"
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "福祉用具購入"
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "住宅改修"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "その他"

        ' Boxes start on the same top offset of 150 as the labels, so box i lines up with label i.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            If domains2(0) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1460 : .top = baseTop + 150 : .height = 50 : .width = 300
        End With

        ' No gap to skip here, so every index from 1 to 7 sets its box.
        For i As Integer = 1 To domains2.Length - 1
            printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
            If domains2(i) Then
                printCell.Text1 = "■"
            Else
                printCell.Text1 = "□"
            End If
        Next

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            If Iryosi_Options2(0) Then
                .Text1 = "■"
            Else
                .Text1 = "□"
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1670 : .top = baseTop + 150 : .height = 50 : .width = 300
        End With

        ' Intention column for the second table, following the same order as domains2.
        For i As Integer = 1 To Iryosi_Options2.Length - 1
            printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
            If Iryosi_Options2(i) Then
                printCell.Text1 = "■"
            Else
                printCell.Text1 = "□"
            End If
        Next

        ' Section 3's notes box sits 750 below the section top, at 1760, under the longer
        ' twelve-row table.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 50 : .top = baseTop + 750 : .height = 70 : .width = 1580
        End With

        ' Same split and padding as before, applied to 特記事項3. The note text lands at 1010 + 770 =
        ' 1780.
        sp = m印刷処理.MakeSentence(特記事項3, 33, vbCrLf, False)

        ReDim Preserve sp(2)
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.上, 1)
        With printCell
            .Text1 = sp(1)
            .Text2 = sp(2)
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .height = 30
            .top = baseTop + 770
            .left = baseLeft + 250
            .NoFrame = True
        End With


        ' Section 4 starts at 1010 + 830 = 1840, below the notes box ending at 1830.
        baseTop += 830
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "４.社会活動への参加"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft : .top = baseTop : .height = 60 : .width = 1580
        End With

        ' Left labels for hobbies, walks and social contact. The answer columns at 450 and 650
        ' follow in the same row order.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "趣味"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 40 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "散歩"
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "付き合い(近所、友人)"

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True

            .Text1 = "あり"
            If 趣味 = "あり" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 散歩 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 付き合い = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 趣味 = "なし" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 + 200 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 散歩 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 付き合い = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        ' Right-hand labels at 900, with answers at 1300 and 1500, mirroring the layout of section
        ' 1.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "老人クラブの参加"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 900 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "買物"

        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "その他の活動"

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 老人クラブの参加 = "あり" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1300 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 買物 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If その他の活動 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 老人クラブの参加 = "なし" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1500 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 買物 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If その他の活動 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        ' Notes box at 1840 + 200 = 2040, 70 high.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell

            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 50 : .top = baseTop + 200 : .height = 70 : .width = 1580
        End With
        ' Same split and padding, applied to 特記事項4.
        sp = m印刷処理.MakeSentence(特記事項4, 33, vbCrLf, False)

        ReDim Preserve sp(2)
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.上, 1)
        With printCell
            .Text1 = sp(1)
            .Text2 = sp(2)
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .height = 30
            .top = baseTop + 220
            .left = baseLeft + 250
            .NoFrame = True
        End With


        ' Section 5 starts at 1840 + 290 = 2130.
        baseTop += 290
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "５.緊急時の対応"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft : .top = baseTop : .height = 60 : .width = 1580
        End With

        ' Two left rows, doctor and family contact network. Answers follow at 450 and 650.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "主治医"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 40 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "家族間の連絡網"


        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 主治医 = "あり" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "あり"
        If 家族間の連絡網 = "あり" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 主治医 = "なし" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 + 200 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "なし"
        If 家族間の連絡網 = "なし" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        ' 入院受入先 has a single row, so its label and both options are standalone cells at 900, 1300
        ' and 1500.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "入院受け入れ先"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 900 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With


        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "あり"
            If 入院受入先 = "あり" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1300 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "なし"
            If 入院受入先 = "なし" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 1500 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With


        ' Notes box at 2130 + 150 = 2280, ending at 2350.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 50 : .top = baseTop + 150 : .height = 70 : .width = 1580
        End With
        ' Same split and padding, applied to 特記事項5.
        sp = m印刷処理.MakeSentence(特記事項5, 33, vbCrLf, False)

        ReDim Preserve sp(2)
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.上, 1)
        With printCell
            .Text1 = sp(1)
            .Text2 = sp(2)
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .height = 30
            .top = baseTop + 170
            .left = baseLeft + 250
            .NoFrame = True
        End With


        ' Section 6 starts at 2130 + 240 = 2370. Its notes box at offset 200 puts the last box at
        ' 2570 to 2640.
        baseTop += 240
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "６.家族への指導"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft : .top = baseTop : .height = 60 : .width = 1580
        End With

        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "介護方法の指導"
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 40 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "社会資源の利用方法"
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "社会資源の利用費用"


        ' Positive options in the first column at 450, in the order of the three labels.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "受けた"
            If 介護方法の指導 = "受けた" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "知っている"
        If 社会資源の利用方法 = "知っている" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "知っている"
        If 社会資源の利用費用 = "知っている" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        ' The negative options here are longer, so this column sits at 450 + 250 = 700 instead of
        ' 650.
        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = True
            .Text1 = "受けていない"
            If 介護方法の指導 = "受けていない" Then
                .Text1 = "■" + .Text1
            Else
                .Text1 = "□" + .Text1
            End If
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 450 + 250 : .top = baseTop + 50 : .height = 50 : .width = 300
        End With
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "知らない"
        If 社会資源の利用方法 = "知らない" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.下, 1)
        printCell.Text1 = "知らない"
        If 社会資源の利用費用 = "知らない" Then
            printCell.Text1 = "■" + printCell.Text1
        Else
            printCell.Text1 = "□" + printCell.Text1
        End If


        printCell = New c印刷_Cell
        l.Add(printCell)
        With printCell
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 10
            .NoFrame = False
            .Text1 = "特記事項："
            .TextAlignH = en.印刷セル_テキスト印刷位置.左上
            .left = baseLeft + 50 : .top = baseTop + 200 : .height = 70 : .width = 1580
        End With
        ' Same split and padding, applied to 特記事項6. The note text lands at 2370 + 220 = 2590.
        sp = m印刷処理.MakeSentence(特記事項6, 33, vbCrLf, False)


        ReDim Preserve sp(2)
        printCell = printCell.CellCopy(printCell, l, en.印刷セル_コピー方向.上, 1)
        With printCell
            .Text1 = sp(1)
            .Text2 = sp(2)
            .FontName = "ＭＳ ゴシック" : .Fontsize = 8 : .height = 30
            .top = baseTop + 220
            .left = baseLeft + 250
            .NoFrame = True
        End With

        ' The whole cell list is appended as one entry to the shared print list. Nothing is drawn
        ' in this method, and each call queues another list.
        m印刷処理.PrintDataListOfList.Add(l)
    End Sub
End Class
