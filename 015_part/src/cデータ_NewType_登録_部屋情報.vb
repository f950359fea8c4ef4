' Holds one row of the M_登録情報_部屋 table and derives further values from its code and bed fields.
' The code string is read by position: its 1st character picks the dwelling type when 居住区分 is
' empty, and its 2nd character gives the floor. On a new save, SaveData_Lock直後 assigns the next
' display number and rewrites characters 5 to 7 of the code, and SaveData_Ado gives an empty
' update key a GUID before the base save. Successful saves and deletes both refresh the cached
' room information. Shared helpers fill floor and remark combo boxes from a list of rooms.
Imports FCLib
Imports log4net

Public Class cデータ_NewType_登録_部屋情報
    Inherits cデータ_基本
    ' *****************************************************************************************************
    ' 属性
    ' *****************************************************************************************************
    ' 2014.03.03 ログ更新情報を追加。
    Public ログ更新情報 As String

    Public コード As String                 ' 4桁-3桁-1桁 でコード

    Public 棟コード As String               ' 名称マスタの棟区分の コード
    Public 棟名 As String
    ' フロア情報 列
    Public 表示用通番 As Integer
    Public 備考 As String
    Public 家賃 As Integer
    Public 人数 As Integer
    Public 部屋名称 As String
    Public ベッド区分1 As String
    Public ベッド区分2 As String
    Public ベッド区分3 As String
    Public ベッド区分4 As String
    Public 居住区分 As String

    Public 看護体制加算_有無 As Boolean             ' true:加算有り  false:加算無し
    Public 看護体制加算Ⅰ As Boolean               ' true:加算Ⅰ      false:加算Ⅱ
    Public 看護体制加算Ⅱ As Boolean               ' true:加算Ⅱ      false:加算Ⅰ

    Public VI_NURSE_サーバID As Integer     ' VI_NURSE マスタ 連携用
    Public VI_NURSE_病棟コード As String    ' 　〃
    Public VI_NURSE_部屋番号 As String      ' 　〃
    ''' <summary>
    ''' Not a stored column; LoadData_直後の処理 fills it from the VI_NURSE ward table after each load.
    ''' </summary>
    Public Property VI_NURSE_病棟名 As String   ' 　〃


    ' 基本プロパティのデータ型変換
    Public Overrides Function GetDataClassType() As Type
        ' Returns the runtime type, so a subclass reports its own type rather than this one.
        Return Me.GetType
    End Function

    Public ReadOnly Property フロア情報() As String
        ' フロア情報 は、 コードの 2バイト目で判断
        Get
            ' For example, code "A3020011" gives "3階"; the combo helpers build and compare against
            ' this same "N階" text.
            Return Mid(Me.コード, 2, 1) & "階"
        End Get
    End Property

    ''' <summary>
    ''' Default indexer: No "2" returns ベッド区分2, while any number outside 1 to 4, including one ToInt
    ''' cannot read, returns "".
    ''' </summary>
    Default Public ReadOnly Property ベッド名称(No As String) As String
        Get
            Dim ret As String
            Dim NoInt As Integer

            ' No が "1" を指している/いない を   ベッド区分1 or ベッド区分2 の判断で取得する!!
            NoInt = ToInt(No, False)

            ' When No contains a dot, only the text after the first dot is passed to ToInt.
            If 0 < InStr(No, ".") Then
                ' No は  "棟名.フロア名.部屋番号" をさしている
                '   ベッド区分の決定には、 部屋番号のみ を利用する
                NoInt = ToInt(Mid(No, InStr(No, ".") + 1), False)
            End If

            If 1 = NoInt Then
                ret = Me.ベッド区分1
            ElseIf 2 = NoInt Then
                ret = Me.ベッド区分2
            ElseIf 3 = NoInt Then
                ret = Me.ベッド区分3
            ElseIf 4 = NoInt Then
                ret = Me.ベッド区分4
            Else
                ret = ""
            End If
            Return ret
        End Get
    End Property

    ' 2011.06.13
    Public Enum en部屋情報_居住区分
        未定義 = 0
        ' The new-room dialog (dlg利用者追加) gives a 個室 or 多床室 code "J", a 認知症専門棟 one "N", a unit one "U",
        ' and _p居住区分 reads those codes back as 1 to 5.
        従来型個室 = 1
        多床室 = 2
        認知症専門棟個室 = 3
        認知症専門棟多床室 = 4
        ユニット型個室 = 5
        lx = 6
        ' Names the code uses that no line ties to a code: members of their own (the room dialog stores and reads them back).
        ユニット型準個室 = 7
        ユニット型準従来個室 = 8
        従来型多床室 = 9
        従来型準個室 = 10
    End Enum


    ' ******************************************************************************
    '	プロパティ( p* )
    ' Descriotion   :   居住区分 の 値 or 部屋情報のベッド数 による 値
    Public ReadOnly Property _p居住区分() As en部屋情報_居住区分
        Get
            Dim bse As String
            Dim i As Integer
            Dim boMultiUse As Boolean             ' 2名使用でtrue
            ' 登録情報で、居住区分の登録をした場合、
            ' コード(種類)=NをDBに登録する。
            ' DBのコード(種類)=Nを下記処理の判定条件としている。

            If "" <> Me.居住区分 Then
                ' An explicit 居住区分 always wins and is converted to the enum value as a number, so
                ' a stored "5" yields ユニット型個室 whatever the code or beds say.
                Return ToInt(Me.居住区分, False)
            End If

            bse = UCase(Mid(Me.コード, 1, 1))


            ' ベッド区分の設定 人数を計算
            i = 0
            If "" <> Me.ベッド区分1 Then i = i + 1
            If "" <> Me.ベッド区分2 Then i = i + 1
            If "" <> Me.ベッド区分3 Then i = i + 1
            If "" <> Me.ベッド区分4 Then i = i + 1

            If 1 < i Then
                boMultiUse = True
            End If


            ' The 1st code character is upper-cased first, so "u" and "n" behave like "U" and
            ' "N"; e.g. "N" with two beds gives 認知症専門棟多床室, any other letter with one bed gives 従来型個室.
            If "U" = bse Then
                ' A "U" room is a unit private room whatever its bed count.
                Return en部屋情報_居住区分.ユニット型個室
            ElseIf "N" = bse Then
                If boMultiUse Then
                    Return en部屋情報_居住区分.認知症専門棟多床室
                Else
                    Return en部屋情報_居住区分.認知症専門棟個室
                End If
            Else
                If boMultiUse Then
                    Return en部屋情報_居住区分.多床室
                Else
                    Return en部屋情報_居住区分.従来型個室
                End If
            End If
        End Get
    End Property


    Sub New()
        ' The default constructor binds the record to the room table with no item list.
        Me.New(Nothing, "M_登録情報_部屋")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        Call MyBase.New(itemList, tblName)

        ' 検索時にファイル情報により、一覧表のソートが変更となる場合があります。
        ' 列にフィールド名(asでなく、フィールド名)を入れると ソートを変更できます。
        ModifyList("コード")
        ModifyList("表示用通番")
        ModifyList("棟名")
        ModifyList("居住区分")
        ModifyList("VI_NURSE_サーバID")
        ModifyList("VI_NURSE_病棟コード")
    End Sub

    Public Overrides Sub LoadData_直後の処理()
        ' VI_NURSE 病棟マスタの病棟名を取得する
        Dim ado As cAdo = AdoObj_Upd
        ' The server ID is an integer and goes straight into the filter, while the ward code has
        ' its single quotes doubled so it stays inside the SQL string literal.
        Call ado.GetRs_SelectAll(cデータ_登録_ViNurse病棟.TBL_NAME, _
                                    String.Format("[VI_NURSE_サーバID] = {0} AND [VI_NURSE_病棟コード] = '{1}'", _
                                                    Me.VI_NURSE_サーバID, Replace(Me.VI_NURSE_病棟コード, "'", "''")), "")
        ' When no ward row matches, the name is left empty rather than unchanged from an earlier
        ' load.
        If ado.EOF Then
            Me.VI_NURSE_病棟名 = ""
        Else
            Me.VI_NURSE_病棟名 = ado.GetString("VI_NURSE_病棟名")
        End If
    End Sub

    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub

    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        ' No confirmation is asked before adding a new room, and oMsgInf is left untouched.
        Return False
    End Function

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean
        Dim wSql As String
        If isNew Then
            ' The MAX is taken over the rows selected by the shared WHERE text; an aggregate with
            ' no GROUP BY still returns one row, so its value passes through Null2Int.
            wSql = mAdo.AdoMakeSqlWhere("", True)
            Call adoObj.GetRs(String.Format("Select Max([表示用通番]) As MaxCnt From [{0}] {1}", "M_登録情報_部屋", wSql))
            Me.表示用通番 = 1

            If Not adoObj.EOF Then
                Me.表示用通番 = mAdo.Null2Int(adoObj.GetInt("MaxCnt")) + 1
            End If
            ' Example: code "A1020051" with a largest number of 41 gives 表示用通番 42 and code "A102"
            ' & "042" & "1" = "A1020421"; past 999 the number takes four digits and the code
            ' grows.
            Me.コード = Mid(Me.コード, 1, 4) & Format(Me.表示用通番, "000") & Mid(Me.コード, 8, 1)
        End If
        Return True
    End Function


    Public Overrides Function SaveData_Ado(ByVal adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If isNew Then
            ' The key is set before the base save so that a new row is written with it.
            If "" = 更新キー Then
                更新キー = System.Guid.NewGuid.ToString
            End If
        End If
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then
            Return False
        End If

        ' 初期化が必要な管理データの更新
        Call mCashManager.Update管理情報_部屋情報(adoObj)
        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then
            Return False
        End If
        ' 初期化が必要な管理データの更新
        Call mCashManager.Update管理情報_部屋情報(adoObj)
        Return True
    End Function

    ''' <summary>
    ''' フロア情報コンボの作成:以下から "1階フロア" を作成
    ''' </summary>
    ''' <param name="combo"></param>
    ''' <remarks></remarks>
    Public Shared Sub Make建物区分Combo(ByVal i部屋情報List() As cデータ_NewType_登録_部屋情報, ByVal combo As ComboBox)
        ' Copies the array into a list and hands it to the list overload.
        Dim list As New List(Of cデータ_NewType_登録_部屋情報)(i部屋情報List)

        Call Make建物区分Combo(list, combo)
    End Sub

    Public Shared Sub Make建物区分Combo(ByVal i部屋情報リスト As List(Of cデータ_NewType_登録_部屋情報), ByVal combo As ComboBox)
        Dim data As cデータ_NewType_登録_部屋情報
        Dim sqlMaker As New cSqlString
        Dim comboVal As String()
        Dim tbl As ComboBox.ObjectCollection = combo.Items
        Dim wItem As cComboData
        Dim wStr As String


        For Each data In i部屋情報リスト
            ' Nothing entries are skipped.
            If data Is Nothing Then
            Else
                Call sqlMaker.Add(data.棟名 & " " & data.フロア情報, True, "", ",", "")
            End If
        Next

        ' When nothing was added and List has length zero, ReDim to -1 gives an empty array, and
        ' the combo then holds only the "(全フロア)" entry.
        ReDim comboVal(sqlMaker.List.Length - 1)
        Array.Copy(sqlMaker.List, comboVal, comboVal.Length)
        Array.Sort(comboVal)

        tbl.Clear()
        ' The all-floors entry always comes first, with an empty value, followed by the sorted "棟名
        ' N階" texts, each used as both text and value.
        tbl.Add(New cComboData("(全フロア)", ""))
        For Each wStr In comboVal
            wItem = New cComboData(wStr, wStr)
            Call tbl.Add(wItem)
        Next

    End Sub


    Public Shared Sub Make備考区分Combo(ByVal i部屋情報List() As cデータ_NewType_登録_部屋情報, ByVal combo As ComboBox, _
                        ByVal _棟名 As String, ByVal _フロア情報 As String)
        Dim list As New List(Of cデータ_NewType_登録_部屋情報)(i部屋情報List)

        Call Make備考区分Combo(list, combo, _棟名, _フロア情報)
    End Sub

    Public Shared Sub Make備考区分Combo(ByVal i部屋情報リスト As List(Of cデータ_NewType_登録_部屋情報), ByVal combo As ComboBox, _
                        ByVal _棟名 As String, ByVal _フロア情報 As String)
        Dim data As cデータ_NewType_登録_部屋情報
        Dim sqlMaker As New cSqlString
        Dim comboVal As String()
        Dim tbl As ComboBox.ObjectCollection = combo.Items
        Dim wItem As cComboData
        Dim wStr As String


        For Each data In i部屋情報リスト
            If data Is Nothing Then
            Else
                ' An empty building or floor argument means no filtering on that field; a
                ' non-empty floor must match the "N階" form, for example "3階".
                If ("" <> _棟名) AndAlso (data.棟名 <> _棟名) Then
                    Continue For
                End If
                If ("" <> _フロア情報) AndAlso (data.フロア情報 <> _フロア情報) Then
                    Continue For
                End If
                Call sqlMaker.Add(data.備考, True, "", ",", "")
            End If
        Next

        ReDim comboVal(sqlMaker.List.Length - 1)
        Array.Copy(sqlMaker.List, comboVal, comboVal.Length)
        Array.Sort(comboVal)

        tbl.Clear()
        ' The combo is cleared first, and the all-remarks entry with an empty value heads the
        ' sorted remark list.
        tbl.Add(New cComboData("(全備考)", ""))
        For Each wStr In comboVal
            wItem = New cComboData(wStr, wStr)
            Call tbl.Add(wItem)
        Next

    End Sub


End Class
