' Holds one meal-instruction record of table T_予定管理_食事箋_連絡票, either a 食事箋 (食事管理ID "1") or a 連絡票,
' loads it through the base class's ADO loading, and prints it as a one-page form. Shared helpers
' query the same table: Make食事管理情報リスト loads a resident's records for a month range, and Get日付_範囲内
' sorts a list newest first with the nested comparer and returns a copy of the record in force for
' a date and meal, filling a 連絡票 from the 食事箋 that covers the same day. The overlap-message
' function checks a period against a 療養食 食事箋 and the two oral-intake care-record tables and
' returns a warning text or an empty string. Meals are compared as bit weights (朝食 1 up to 夕食 16)
' in f_get食事Index値, enum食事 and the comparer, so meal order decides ties within a day. Resident
' data comes from the shared cache manager keyed by FK_利用者 and is fetched anew on each read.
Option Strict Off
Option Explicit On

Imports FCLib
Imports FCLib.fc
Imports FCLib.mV4_Ado

''' <summary>
''' Public fields are filled from one table row by LoadData_Ado; the private fields further down
''' hold values outside the table, set only through their properties and read by the print layout.
''' </summary>
Public Class cデータ_食事管理情報
    Inherits cデータ_基本

    '------------------------------------------------
    ' Fieldオブジェクト規約7.6.0
    '
    ' 1. Static変数を用意する
    ' Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}
    '
    ' 2. 変数を宣言する
    ' Public 連番 As Integer
    ' Public 内容 As String
    '------------------------------------------------

    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = New System.Reflection.FieldInfo() {}

    '***************************************************************************************************
    'テーブルフィールド定義
    '***************************************************************************************************
    Public 食事管理ID As String
    ''' <summary>
    ''' Resident key: each read of 利用者キャッシュデータ, and so of the name and furigana properties, looks
    ''' the resident up in the cache manager by this value, and Make食事管理情報リスト filters on it.
    ''' </summary>
    Public FK_利用者 As String
    Public 利用者名 As String
    ''' <summary>
    ''' Shown in ToString as × when set and ● otherwise; none of the queries here filter on it.
    ''' </summary>
    Public 非表示フラグ As Boolean
    ''' <summary>
    ''' With 期間_開始_食事, fixes the first day and meal the record applies to; it is the primary
    ''' descending key of the comparer.
    ''' </summary>
    Public 期間_開始_年月日 As Date
    ''' <summary>
    ''' A meal name; after LoadData_Ado a one-character value such as 朝 becomes 朝食. On the start day
    ''' Get日付_範囲内 compares it as a bit weight against the requested meal.
    ''' </summary>
    Public 期間_開始_食事 As String
    ''' <summary>
    ''' A null date means open-ended: the queries treat the record as still running, and the sort
    ''' and range search replace it with a far-future sentinel.
    ''' </summary>
    Public 期間_終了_年月日 As Date
    ''' <summary>
    ''' Meal on the last day; when empty on a record that is not first in sort order, Get日付_範囲内
    ''' derives the limit from the newer record's start meal.
    ''' </summary>
    Public 期間_終了_食事 As String
    ''' <summary>
    ''' Staff code looked up with Get職員情報 to print the 主治医 name on a 食事箋.
    ''' </summary>
    Public 確認_医師_担当者コード As String
    Public 確認_医師_年月日 As Date
    Public 確認_介護員_担当者コード As String
    Public 確認_介護員_年月日 As Date
    Public 確認_管理栄養士_担当者コード As String
    Public 確認_管理栄養士_年月日 As Date
    ''' <summary>
    ''' Staff code printed on the 看護師 line of both forms.
    ''' </summary>
    Public 確認_看護師_担当者コード As String
    Public 確認_看護師_年月日 As Date
    ''' <summary>
    ''' Staff code printed as 提出者 in place of the physician on a 連絡票.
    ''' </summary>
    Public 確認_提供者_担当者コード As String
    Public 確認_提供者_年月日 As Date
    Public 確認_相談員_担当者コード As String
    Public 確認_相談員_年月日 As Date
    Public 利用サービス As String
    ''' <summary>
    ''' Values 開始, 変更 and 中止 choose which reason field is printed; Get日付_範囲内_中止の食事回数 counts a meal
    ''' as stopped when this is 中止.
    ''' </summary>
    Public 区分 As String
    Public 区分_理由 As String
    Public 区分_変更_理由 As String
    Public 区分_中止_理由 As String
    ''' <summary>
    ''' Printed in a wrapped box; for a 連絡票 result it is taken from the covering 食事箋.
    ''' </summary>
    Public 病名 As String
    ''' <summary>
    ''' For a 連絡票 result, replaced by the covering 食事箋's value only when empty.
    ''' </summary>
    Public 備考 As String
    Public 注意事項 As String
    ''' <summary>
    ''' Key into the 約束食事箋 master; 0 means none, and the overlap check reads 療養食算定有無 from the master
    ''' row with this number.
    ''' </summary>
    Public 約束食事箋番号 As Integer
    ''' <summary>
    ''' Copied into a 連絡票 result, but the print form looks the name up from the master by number
    ''' instead of printing this field.
    ''' </summary>
    Public 約束食事箋名称 As String
    ''' <summary>
    ''' 　未使用。「食種区分_経管用濃厚流動食_備考」「食種区分_糖尿病食_備考」「食種区分_その他_備考」に変更
    ''' </summary>
    ''' <remarks></remarks>
    Public 食種区分 As String
    ''' <summary>
    ''' 　食種区分が経管用濃厚流動食時に選択されている食種区分
    ''' </summary>
    ''' <remarks></remarks>
    Public 食種区分_経管用濃厚流動食_備考 As String
    Public 食種区分_糖尿病食_備考 As String
    ''' <summary>
    ''' 　食種区分がその他の時の「その他」欄の値
    ''' </summary>
    ''' <remarks></remarks>
    Public 食種区分_その他_備考 As String
    ''' <summary>
    ''' 　食種区分がその他の時の「その他」が療養食加算の算定の対象となる食種かどうか
    ''' 　療養食加算の算定の対象となる食種とは、下記いずれも含まない
    ''' 　　・濃厚流動食を通常の食事に代替したもの
    ''' 　　・置き換え式流動食、濃厚流動食を水に溶かしただけの液状のものを取る場合
    ''' </summary>
    ''' <remarks></remarks>
    Public 食種区分_その他_療養食加算対象 As Boolean
    ''' <summary>
    ''' Printed in a single framed row after two leading spaces.
    ''' </summary>
    Public 使用道具 As String
    ''' <summary>
    ''' The value 他 switches the print to a wrapped 他(remark) text taken from 主食区分_他_備考; any other
    ''' value is printed as is.
    ''' </summary>
    Public 主食区分 As String
    '      食事量が選択された時に、combo_選択項目より代入される内容
    Public 主食区分_主食量 As String
    '      他(可　不可又は不明）が選択された時に、comb_選択項目より代入される内容
    Public 主食区分_他_備考 As String
    ''' <summary>
    ''' Bread-meal counterpart of 主食区分 with the same 他 handling.
    ''' </summary>
    Public 主食区分_パン食時 As String
    '      パン食時
    Public 主食区分_パン食時_他_備考 As String
    ''' <summary>
    ''' Printed in the 副食 row; 他 wraps 副食形態_他_備考 over two lines.
    ''' </summary>
    Public 副食形態 As String
    Public 副食形態_他_備考 As String

    ' 請求加算対象_種類　:   ("療養食加算_食事箋" & vbLf & "療養食加算_連絡票")
    '                                      ('         "経口移行加算_食事箋"
    '                                                "経口移行加算_ケア記録"
    '                                      '         "経口維持加算_食事箋"
    '                                                 "経口維持加算_ケア記録"
    '等の組み合わせ
    Public 請求加算対象_種類 As String

    '  ○療養食加算(_初期値）：該当者については回数を１か月　３回にする
    '  　                  ：利用者が朝・昼・夕食の３食とも利用する時療養食加算を算定できる。1日3回を限度
    Public 療養食加算_回数初期値 As Integer
    ''' <summary>
    ''' Read from the レコード作成情報 column on load; the comparer uses it as the last tie-breaker, newest
    ''' first.
    ''' </summary>
    Private m作成日時 As Date

    '******************************************************************
    'テーブルにはないフィールド
    '******************************************************************
    Private mCashRiyosya As cCashRiyosya

    ''' <summary>
    ''' The three service flags pick one print label, 入所 before 短期 before 通所; none set leaves the
    ''' label empty.
    ''' </summary>
    Private mIs日常業務_利用サービス_通所 As Boolean
    Private mIs日常業務_利用サービス_短期 As Boolean
    Private mIs日常業務_利用サービス_入所 As Boolean
    ''' <summary>
    ''' Appended in parentheses after the service label when not empty.
    ''' </summary>
    Private m日常業務_フロア情報 As String

    ''' <summary>
    ''' Only stored and returned by its property within this class.
    ''' </summary>
    Private m外出外泊情報からの状態 As String

    ''' <summary>
    ''' Builds a one-line description: key and name, form type, period with -- for an empty end
    ''' meal, the hidden mark, category fields and the billing-type text. Because it shadows rather
    ''' than overrides Object.ToString, it runs only through a reference typed as this class, and
    ''' reading 本人_氏名 performs a cache lookup.
    ''' </summary>
    Public Shadows Function ToString() As String
        Dim xStr As String = ""
        xStr &= FK_利用者 & "(" & 本人_氏名 & ")"

        ' 食事管理ID "1" marks a 食事箋; any other value, empty included, is shown as 連絡票.
        xStr &= " " & IIf("1" = 食事管理ID, "食事箋", "連絡票")

        xStr &= " " & d日付関係.和暦YMD(期間_開始_年月日) & "<" & 期間_開始_食事 & "> ～ " _
            & d日付関係.__和暦YMD_印刷用_年号の後に空白無し(期間_終了_年月日, "", "　　  年  月  日") _
            & "<" & IIf("" = 期間_終了_食事, "--", 期間_終了_食事) & ">"
        xStr &= " " & IIf(非表示フラグ, "×", "●")

        xStr &= " " & 区分 & " " & 食種区分 & " " & 主食区分 & " " & 副食形態
        xStr &= " <旧Ver>" & 請求加算対象_種類


        Return xStr
    End Function

    ''' <summary>
    ''' Returns the runtime type, so an instance of a derived class reports its own type.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function
    ''' <summary>療養食加算_回数初期値が0以下の時は、標準値３をセットする</summary>
    Public ReadOnly Property 療養食加算_回数初期値_設定用() As Integer
        Get
            ' Example: a stored 0 or -2 yields 3; a stored 2 yields 2.
            If 療養食加算_回数初期値 <= 0 Then Return 3 Else Return 療養食加算_回数初期値
        End Get
    End Property
    '20060724 DBバージョンの管理に備え作成日時をプロパティ化
    Public Property 作成日時() As Date
        Get
            Return m作成日時
        End Get
        Set(ByVal value As Date)
            m作成日時 = value
        End Set
    End Property

    ''' <summary>
    ''' Shallow copy through MemberwiseClone: value and string fields are independent afterwards,
    ''' while the cached resident object reference is shared.
    ''' </summary>
    Public Function f_Clone() As cデータ_食事管理情報
        Return Me.MemberwiseClone
    End Function

    Public Property 利用者キャッシュデータ() As cCashRiyosya
        Get
            ' The getter always fetches from the cache manager and overwrites the field, so a
            ' value given to the setter is replaced on the next read.
            mCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
            Return mCashRiyosya
        End Get
        Set(ByVal value As cCashRiyosya)
            mCashRiyosya = value
        End Set
    End Property

    Public ReadOnly Property 本人_氏名() As String
        Get
            Return 利用者キャッシュデータ.simei
        End Get
    End Property


    Public ReadOnly Property 本人_フリガナ() As String
        Get
            Return 利用者キャッシュデータ.simeiKana
        End Get
    End Property


    Public ReadOnly Property 本人_フリガナ_Trimなし() As String
        Get
            Return 利用者キャッシュデータ.simeiKana_Trimなし
        End Get
    End Property

    Public Property Is日常業務_利用サービス_通所() As Boolean
        Get
            Return mIs日常業務_利用サービス_通所
        End Get
        Set(ByVal value As Boolean)
            mIs日常業務_利用サービス_通所 = value
        End Set
    End Property

    Public Property Is日常業務_利用サービス_短期() As Boolean
        Get
            Return mIs日常業務_利用サービス_短期
        End Get
        Set(ByVal value As Boolean)
            mIs日常業務_利用サービス_短期 = value
        End Set
    End Property

    Public Property Is日常業務_利用サービス_入所() As Boolean
        Get
            Return mIs日常業務_利用サービス_入所
        End Get
        Set(ByVal value As Boolean)
            mIs日常業務_利用サービス_入所 = value
        End Set
    End Property

    Public Property 日常業務_フロア情報() As String
        Get
            Return m日常業務_フロア情報
        End Get
        Set(ByVal value As String)
            m日常業務_フロア情報 = value
        End Set
    End Property

    Public Property 外出外泊情報からの状態() As String
        Get
            Return m外出外泊情報からの状態
        End Get
        Set(ByVal value As String)
            m外出外泊情報からの状態 = value
        End Set
    End Property

    Public Sub New()
        ' Parameterless form binds to the meal-instruction table with no item list; the shared
        ' loaders and MyPublicFieldList create instances this way.
        Me.New(Nothing, "T_予定管理_食事箋_連絡票")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        Me.ModifyList("食事管理ID")

        Me.ModifyList("FK_利用者")

        Me.ModifyList("利用者名")
    End Sub


    Public Overrides Function LoadData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        ' The base load runs first; the steps below then adjust fields it has filled.
        Dim xRetB As Boolean = MyBase.LoadData_Ado(adoObj)

        '●GetData文字列取得の代入禁止フィールド
        Me.m作成日時 = adoObj.GetDate("レコード作成情報")    '20060724 DBバージョンの管理に備え作成日時をプロパティ化


        ' Drops any cached resident so the next read fetches for the newly loaded FK_利用者.
        mCashRiyosya = Nothing


        ' One-character meal names are widened, 朝 to 朝食 and 夕 to 夕食; empty or longer values stay.
        ' f_get食事Index値 accepts both forms, but the comparer recognizes only the full names.
        If 1 = Len(期間_開始_食事) Then
            期間_開始_食事 = 期間_開始_食事 & "食"
        End If
        If 1 = Len(期間_終了_食事) Then
            期間_終了_食事 = 期間_終了_食事 & "食"
        End If

        ' Returns the base class's result; the adjustments above run whatever it returned.
        Return xRetB


    End Function
    '------------------------------------------------
    'レコードをロックした直後、最初の項目がセットされた直後にコールされる
    'トランザクション内です
    '------------------------------------------------
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean
        ' Only delegates to the base class and returns its result unchanged.
        Dim xRetB As Boolean = MyBase.SaveData_Lock直後(adoObj, isNew)
        Return xRetB
    End Function
    '******************************************************************
    'ダンプリスト作成用のPublic Field の FieldInfo リストを返す
    'ダンプリスト作成以外で使ってはならない
    'Static変数のため全オブジェクトで１インスタンスになる(詳細は規約参照のこと)
    '******************************************************************
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            ' An empty array has UBound -1, so the first read builds a throwaway instance and
            ' caches its public fields for every later read, shared by all instances.
            If UBound(mPublicFieldList) < 0 Then
                Dim xBuffData As New cデータ_食事管理情報()
                ' GetFields with no flags returns public fields only, so the private members stay
                ' out of the dump list.
                mPublicFieldList = xBuffData.GetType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property


    Public Shared Function Get日付_範囲内(ByVal iList() As cデータ_食事管理情報, ByVal i日付 As Date, ByVal i食事 As String) As cデータ_食事管理情報
        ' A Nothing array gives Nothing; Nothing entries are dropped here because the list
        ' overload does not check its elements.
        If iList Is Nothing Then Return Nothing
        Dim xCol As New List(Of cデータ_食事管理情報)
        For Each x As cデータ_食事管理情報 In iList
            If x Is Nothing Then Continue For
            xCol.Add(x)
        Next
        Return Get日付_範囲内(xCol, i日付, i食事)
    End Function

    '2008/07/29外出外泊情報からの状態３からの割り込み修正
    ''' <summary>
    ''' 引数の範囲にある食事箋または連絡票のリストを返します
    ''' </summary>
    ''' <param name="i開始年月_YYYYMM">指定が無い場合、0又は省略してください</param>
    ''' <param name="i終了年月_YYYYMM">指定が無い場合、0又は省略してください</param>
    Public Shared Function Make食事管理情報リスト(ByVal iFK_利用者 As String, ByVal i開始年月_YYYYMM As Integer, ByVal i終了年月_YYYYMM As Integer) As List(Of cデータ_食事管理情報)
        ' Always returns a list, empty when nothing matches.
        Dim xRet As New List(Of cデータ_食事管理情報)

        Dim xWhere As String = ""
        ' An empty resident key leaves the query unfiltered by resident.
        If "" <> iFK_利用者 Then
            xWhere &= SQL_検索_FK_利用者(iFK_利用者)
        End If

        ' The period filter applies only when both months are positive; one positive month with a
        ' zero gives no date filter at all.
        If 0 < i開始年月_YYYYMM AndAlso 0 < i終了年月_YYYYMM Then
            If "" <> xWhere Then xWhere &= " And "
            ' Widens the months to whole months, first day of the start month to last day of the
            ' end month; equal start and end months cover that single month completely.
            Dim s開始年月 As Date = d日付関係.西暦YM_Int2Date月初(i開始年月_YYYYMM)
            Dim s終了年月 As Date = d日付関係.西暦YM_Int2Date月末(i終了年月_YYYYMM)
            ' A row matches when it is open-ended and started by the range end, or when the
            ' library's two-column range condition holds for the start and end dates.
            xWhere &= "(([期間_終了_年月日] Is Null And [期間_開始_年月日] <= '" & d日付関係.西暦YMD(s終了年月) & "')" _
                   & " Or " & "(" & SQL_検索_任意のキー_両方の範囲内("期間_開始_年月日", "期間_終了_年月日", s開始年月, s終了年月, True) & "))"
        End If

        ' No sort order is requested; each row is loaded through LoadData_Ado, so meal names are
        ' normalized before the list is returned.
        For Each xAdoObj As FCLib.cAdo In New SelectAll("T_予定管理_食事箋_連絡票", xWhere, "", fc.AdoObj_Seq)
            Dim x As New cデータ_食事管理情報
            x.LoadData_Ado(xAdoObj)
            xRet.Add(x)
        Next

        Return xRet
    End Function

    ''' <summary>
    ''' Returns a warning when the period clashes with another billing basis, or an empty string. It
    ''' finds the 食事箋 in force at i開始日, or at i終了日 when no prescription number is found there, and
    ''' marks it 療養食 when its master row has 療養食算定有無 equal to 2. The kind then picks the checks: 食事箋
    ''' checks both care-record tables, only when 療養食; 経口移行加算 checks 経口維持 care records and the 療養食
    ''' 食事箋; 経口維持加算 checks 経口移行 care records and the 療養食 食事箋. The first overlap found returns its
    ''' message.
    ''' </summary>
    Public Shared Function f_Get食事箋_経口XX加算の期間と重なっている期間のメッセージ(ByVal i食事箋_経口XX加算_区分 As cデータ_食事管理情報.enum食事箋_経口XX加算_区分, ByVal iFK_利用者 As String, ByVal i開始日 As Date, ByVal i終了日 As Date) As String

        Dim s食事箋開始日 As Date = i開始日
        Dim s食事箋終了日 As Date = i終了日
        If mAdo.isNullDate(s食事箋終了日) Then
            s食事箋終了日 = #12/31/2099#
        End If

        Dim x約束食事箋番号 As Integer = 0
        Dim s食事箋開始日現在の食事箋の開始日 As Date = Nothing
        Dim s食事箋開始日現在の食事箋の終了日 As Date = Nothing


        Dim x療養食の食事箋 As Boolean = False



        '開始日時点の食事箋取得
        For Each xTmp As FCLib.cAdo In New FCLib.SelectAll("T_予定管理_食事箋_連絡票", _
                                                  FCLib.mV4_Ado.SQL_検索_FK_利用者(iFK_利用者) _
                                                  & " And [食事管理ID] = '1' And " _
                                                  & String.Format("[期間_開始_年月日] <= '{0}' And ([期間_終了_年月日] Is NULL Or '{0}' <= [期間_終了_年月日])", _
                                                                  FCLib.fc.d日付関係.西暦YMD(i開始日)), _
                                                  "[期間_開始_年月日] desc", Nothing)
            ' Rows come by start date descending and only the first is read, so the
            ' latest-starting 食事箋 covering the day wins; a null prescription number reads as 0.
            x約束食事箋番号 = mAdo.Null2Int(xTmp.GetInt("約束食事箋番号"))
            s食事箋開始日現在の食事箋の開始日 = xTmp.GetDate("期間_開始_年月日")
            s食事箋開始日現在の食事箋の終了日 = xTmp.GetDate("期間_終了_年月日")
            Exit For
        Next
        ' Only a positive number is looked up; if the master returns several rows, any one with
        ' value 2 sets the flag.
        If 0 < x約束食事箋番号 Then
            For Each xTmp As FCLib.cAdo In New FCLib.SelectAll(cデータ_約束食事箋._TBL名, _
                                                                FCLib.mV4_Ado.SQL_検索_任意のキー("約束食事箋番号", CStr(x約束食事箋番号)), "", Nothing)
                If 2 = FCLib.fc.ToInt(xTmp.GetString("療養食算定有無")) Then
                    x療養食の食事箋 = True
                End If
            Next
        End If

        ' With no prescription number at the start date, the same search runs at the end date, and
        ' the period quoted in a 療養食 message then belongs to that record.
        If x約束食事箋番号 = 0 Then
            '2008/01/18外出外泊情報からの状態３自動把握対象期間の復活修正

            For Each xTmp As FCLib.cAdo In New FCLib.SelectAll("T_予定管理_食事箋_連絡票", _
                                                      FCLib.mV4_Ado.SQL_検索_FK_利用者(iFK_利用者) _
                                                      & " And [食事管理ID] = '1' And " _
                                                      & String.Format("[期間_開始_年月日] <= '{0}' And ([期間_終了_年月日] Is NULL Or '{0}' <= [期間_終了_年月日])", _
                                                                      FCLib.fc.d日付関係.西暦YMD(i終了日)), _
                                                      "[期間_開始_年月日] desc", Nothing)
                x約束食事箋番号 = mAdo.Null2Int(xTmp.GetInt("約束食事箋番号"))
                s食事箋開始日現在の食事箋の開始日 = xTmp.GetDate("期間_開始_年月日")
                s食事箋開始日現在の食事箋の終了日 = xTmp.GetDate("期間_終了_年月日")
                Exit For
            Next
            If 0 < x約束食事箋番号 Then
                For Each xTmp As FCLib.cAdo In New FCLib.SelectAll(cデータ_約束食事箋._TBL名, _
                                                                    FCLib.mV4_Ado.SQL_検索_任意のキー("約束食事箋番号", CStr(x約束食事箋番号)), "", Nothing)
                    If 2 = FCLib.fc.ToInt(xTmp.GetString("療養食算定有無")) Then
                        x療養食の食事箋 = True
                    End If
                Next
            End If
        End If


        ' A non-療養食 result ends the check at once for the 食事箋 kind; the two 加算 kinds go on to the
        ' care-record tables.
        If x療養食の食事箋 Then
        Else
            '    療養食の記録ではない状態
            If i食事箋_経口XX加算_区分 = enum食事箋_経口XX加算_区分.食事箋 Then Return ""

        End If


        ' Runs for the 食事箋 and 経口維持加算 kinds: a 療養食 食事箋 or a 維持 request is tested against 経口移行加算
        ' care records.
        If i食事箋_経口XX加算_区分 <> cデータ_食事管理情報.enum食事箋_経口XX加算_区分.経口移行加算 Then
            If x療養食の食事箋 OrElse i食事箋_経口XX加算_区分 = cデータ_食事管理情報.enum食事箋_経口XX加算_区分.経口維持加算 Then
                For Each xTmp As FCLib.cAdo In New FCLib.SelectAll(cデータ_ケア記録_経口移行加算._TBL名, _
                                                          SQL_検索_FK_利用者(iFK_利用者) & " And " &
                                                SQL_検索_任意のキー_両方の範囲内("開始日", "終了日", i開始日, i終了日, True), "", Nothing)
                    ' Returns on the first overlapping row; an open end date prints as (無期限).
                    Return "ケア記録での経口移行加算の期間と重なっています。" _
                           & vbCr & "( " & d日付関係.和暦YMD(xTmp.GetDate("開始日")) & " ～ " & f_edit終了日_文字列(xTmp.GetDate("終了日")) & " )"
                Next
            End If
        End If
        ' Mirror of the block above for the 食事箋 and 経口移行加算 kinds, testing the 経口維持加算 care records.
        If i食事箋_経口XX加算_区分 <> cデータ_食事管理情報.enum食事箋_経口XX加算_区分.経口維持加算 Then
            If x療養食の食事箋 OrElse i食事箋_経口XX加算_区分 = cデータ_食事管理情報.enum食事箋_経口XX加算_区分.経口移行加算 Then
                For Each xTmp As FCLib.cAdo In New FCLib.SelectAll(cデータ_ケア記録_経口維持加算._TBL名, _
                                                          SQL_検索_FK_利用者(iFK_利用者) & " And " &
                                                SQL_検索_任意のキー_両方の範囲内("開始日", "終了日", i開始日, i終了日, True), "", Nothing)
                    Return "ケア記録での経口維持加算の期間と重なっています。" _
                                         & vbCr & "( " & d日付関係.和暦YMD(xTmp.GetDate("開始日")) & " ～ " & f_edit終了日_文字列(xTmp.GetDate("終了日")) & " )"
                Next
            End If

        End If
        ' Reached only when no care record overlapped; a 加算 request gets a message while the 食事箋
        ' found above is 療養食, quoting that 食事箋's period.
        If i食事箋_経口XX加算_区分 = cデータ_食事管理情報.enum食事箋_経口XX加算_区分.経口移行加算 OrElse i食事箋_経口XX加算_区分 = cデータ_食事管理情報.enum食事箋_経口XX加算_区分.経口維持加算 Then
            If x療養食の食事箋 Then
                Return "(療養食)食事箋の期間と重なっています。" _
                & vbCr & "( " & d日付関係.和暦YMD(s食事箋開始日現在の食事箋の開始日) & " ～ " & f_edit終了日_文字列(s食事箋開始日現在の食事箋の終了日) & " )"
            End If
        End If



        Return ""
    End Function

    ''' <summary>
    ''' Formats an end date for messages, showing the null date as (無期限).
    ''' </summary>
    Private Shared Function f_edit終了日_文字列(ByVal iDate As Date) As String
        If mAdo.isNullDate(iDate) Then Return "(無期限)"
        Return d日付関係.和暦YMD(iDate)
    End Function

    ''' <summary>朝食=1 午前おやつ=2 昼食=4 午後おやつ=8 夕食=16、該当なしは0</summary>
    Private Shared Function f_get食事Index値(ByVal i食事_区分 As String) As Integer
        ' The separate Ifs test distinct strings, so at most one matches; any other text, empty
        ' included, stays 0. Short forms 朝, 昼, 夕, a and p are accepted beside the full names.
        Dim x As Integer = 0


        If "朝" = i食事_区分 OrElse "朝食" = i食事_区分 Then
            x = 1
        End If
        If "amおやつ" = i食事_区分 OrElse "午前おやつ" = i食事_区分 OrElse "a" = i食事_区分 Then
            x = 2
        End If
        If "昼" = i食事_区分 OrElse "昼食" = i食事_区分 Then
            x = 4
        End If
        If "pmおやつ" = i食事_区分 OrElse "午後おやつ" = i食事_区分 OrElse "p" = i食事_区分 Then
            x = 8
        End If

        If "夕" = i食事_区分 OrElse "夕食" = i食事_区分 Then
            x = 16
        End If
        Return x

    End Function

    ''' <summary>
    ''' Returns a copy of the record that applies on i日付 at meal i食事, or Nothing. The list is copied
    ''' and sorted newest first, and the first record whose date range and meal bounds contain the
    ''' request wins. When the winner is a 連絡票, prescription fields are filled from the first older
    ''' 食事箋 covering the same day.
    ''' </summary>
    Public Shared Function Get日付_範囲内(ByVal iリスト As List(Of cデータ_食事管理情報), ByVal i日付 As Date, ByVal i食事 As String) As cデータ_食事管理情報
        If iリスト Is Nothing Then Return Nothing
        Dim xSortedList As New List(Of cデータ_食事管理情報)
        For Each x As cデータ_食事管理情報 In iリスト
            xSortedList.Add(x)
        Next
        ' Sorting a copy leaves the caller's list order untouched; keys are start date, start
        ' meal, ID, end date and creation time, all descending.
        xSortedList.Sort(New cソート_食事管理_開始日_終了日_作成日を降順())
        Dim xi As Integer, i As cデータ_食事管理情報, xs開始日 As Date, xe終了日 As Date, x食事_i食事箋_期間_開始_年月日 As Integer

        ' The date is rebuilt from its year-month-day text so that only the calendar day takes
        ' part in the comparisons.
        Dim i日付_yyyymmdd As Date = DateJp.CDate(d日付関係.西暦YMD(i日付))

        For xi = 0 To xSortedList.Count - 1
            i = xSortedList(xi)
            xs開始日 = i.期間_開始_年月日
            xe終了日 = i.期間_終了_年月日
            ' An open end is treated as the far-future sentinel, so a record still being entered
            ' matches every later day.
            If mAdo.isNullDate(xe終了日) Then xe終了日 = #12/31/2099#    'ﾚｺｰﾄﾞ作成中などに終了の開始日のメッセージ抑制


            ' For later records the nearest newer 食事箋 (earlier in sorted order) is found; when its
            ' end date lies beyond this record's end, the end moves to it, one day earlier if that
            ' 食事箋's start meal contains 朝, and is then capped again at this record's own end if it
            ' has one.
            If 0 < xi Then '２個目以降の時、終了年月日調整必要
                Dim x1つ前食事管理情報 As cデータ_食事管理情報 = Nothing
                For xi1つ前 As Integer = xi - 1 To 0 Step -1
                    If "1" = xSortedList(xi1つ前).食事管理ID Then

                        x1つ前食事管理情報 = xSortedList(xi1つ前)
                        Exit For
                    End If
                Next
                If Not (x1つ前食事管理情報 Is Nothing) Then
                    If Not mAdo.isNullDate(x1つ前食事管理情報.期間_終了_年月日) Then
                        If xe終了日 < x1つ前食事管理情報.期間_終了_年月日 Then
                            xe終了日 = x1つ前食事管理情報.期間_終了_年月日
                            If 0 < InStr(x1つ前食事管理情報.期間_開始_食事, "朝") Then
                                xe終了日 = d日付関係.翌日または前日(xe終了日, -1)
                            End If
                            If Not mAdo.isNullDate(i.期間_終了_年月日) Then
                                If i.期間_終了_年月日 < xe終了日 Then xe終了日 = i.期間_終了_年月日
                            End If
                        End If
                    End If
                End If

            End If
            ' Day inside the range; the meal bounds below matter only on the first or last day.
            If (xs開始日 <= i日付_yyyymmdd AndAlso i日付_yyyymmdd <= xe終了日) Then
                Dim n食事箋_期間_開始_食事あぶんcht As Integer '朝食  午前おやつ　昼食 午後おやつ 夕食
                Dim n食事箋_期間_終了_食事あぶんcht As Integer '朝食  午前おやつ　昼食 午後おやつ 夕食
                ' Requested meal weight; 0 for an unknown meal name, which passes both boundary
                ' tests.
                x食事_i食事箋_期間_開始_年月日 = f_get食事Index値(i食事)

                If i日付_yyyymmdd < xs開始日 OrElse xe終了日 < i日付_yyyymmdd Then
                    'i日付_yyyymmdd がx期間範囲外の時、処理をしない
                    Continue For
                ElseIf xs開始日 < i日付_yyyymmdd AndAlso i日付_yyyymmdd < xe終了日 Then

                ElseIf xs開始日 = i日付_yyyymmdd Then
                    ' On the start day the requested meal must be at or after the start meal.
                    ' Example: a record starting at 昼食 (4) rejects 朝 (1) and accepts 夕 (16).
                    n食事箋_期間_開始_食事あぶんcht = f_get食事Index値(i.期間_開始_食事)

                    If n食事箋_期間_開始_食事あぶんcht <= x食事_i食事箋_期間_開始_年月日 Then

                    ElseIf 0 < x食事_i食事箋_期間_開始_年月日 Then
                        Continue For
                    End If
                End If
                ' A separate If, so when start and end fall on the same day both bounds apply.
                If xe終了日 = i日付_yyyymmdd Then
                    n食事箋_期間_終了_食事あぶんcht = f_get食事Index値(i.期間_終了_食事)


                    ' No end meal on a later record: the limit becomes the newer record's start
                    ' weight minus 1, so a newer start at 昼食 (4) gives 3, admitting 朝食 and 午前おやつ
                    ' but not 昼食. A newer start at breakfast gives 1 - 1 = 0, turned into 99 so
                    ' every meal passes.
                    If 0 = n食事箋_期間_終了_食事あぶんcht AndAlso 0 < xi Then

                        n食事箋_期間_終了_食事あぶんcht = f_get食事Index値(xSortedList(xi - 1).期間_開始_食事) - 1
                        If 0 = n食事箋_期間_終了_食事あぶんcht Then
                            n食事箋_期間_終了_食事あぶんcht = 99
                        End If
                    End If

                    ' The requested meal must not come after the end meal; a rejected record lets
                    ' the loop try the next older one.
                    If x食事_i食事箋_期間_開始_年月日 <= n食事箋_期間_終了_食事あぶんcht Then

                    ElseIf 0 < x食事_i食事箋_期間_開始_年月日 Then
                        Continue For
                    End If
                End If

                ' A shallow copy is returned, so the assignments below never change the list's
                ' entries.
                Dim x戻り値 As cデータ_食事管理情報 = DirectCast(xSortedList(xi).MemberwiseClone(), cデータ_食事管理情報)
                ' Only a 連絡票 (ID other than "1") is completed from an older 食事箋.
                If "1" <> x戻り値.食事管理ID Then

                    ' Scans older records in sort order; the first 食事箋 whose own range, open end
                    ' as sentinel, contains the day supplies the fields and stops the scan. With
                    ' none covering it, the 連絡票 is returned as it is.
                    For xj分戻り値基本情報取得 As Integer = xi + 1 To xSortedList.Count - 1

                        If "1" = xSortedList(xj分戻り値基本情報取得).食事管理ID Then
                            xs開始日 = xSortedList(xj分戻り値基本情報取得).期間_開始_年月日
                            xe終了日 = xSortedList(xj分戻り値基本情報取得).期間_終了_年月日
                            If mAdo.isNullDate(xe終了日) Then
                                xe終了日 = #12/31/2099#   '期間設定中メッセージ抑制
                            End If
                            '基本情報取得
                            If (xs開始日 <= i日付_yyyymmdd AndAlso i日付_yyyymmdd <= xe終了日) Then
                                x戻り値.約束食事箋番号 = xSortedList(xj分戻り値基本情報取得).約束食事箋番号
                                x戻り値.約束食事箋名称 = xSortedList(xj分戻り値基本情報取得).約束食事箋名称
                                x戻り値.療養食加算_回数初期値 = xSortedList(xj分戻り値基本情報取得).療養食加算_回数初期値
                                x戻り値.食種区分 = xSortedList(xj分戻り値基本情報取得).食種区分
                                x戻り値.食種区分_その他_備考 = xSortedList(xj分戻り値基本情報取得).食種区分_その他_備考
                                x戻り値.病名 = xSortedList(xj分戻り値基本情報取得).病名
                                x戻り値.利用サービス = xSortedList(xj分戻り値基本情報取得).利用サービス
                                x戻り値.請求加算対象_種類 = xSortedList(xj分戻り値基本情報取得).請求加算対象_種類
                                ' 備考 keeps the 連絡票's own text and falls back to the 食事箋's only
                                ' when empty; the other fields are overwritten.
                                If "" = x戻り値.備考 Then
                                    x戻り値.備考 = xSortedList(xj分戻り値基本情報取得).備考
                                End If
                                x戻り値.注意事項 = xSortedList(xj分戻り値基本情報取得).注意事項

                                Exit For
                            End If
                        End If
                    Next

                End If

                Return x戻り値
            End If
        Next
        ' No record covers the day and meal.
        Return Nothing
    End Function


    ''' <summary>
    ''' Counts how many of breakfast, lunch and dinner are not served on i日付: a meal counts when no
    ''' record applies, or when the applying record has 区分 中止 and a non-empty 食事管理ID. Snacks are
    ''' ignored, so the result is 0 to 3; e.g. no record for breakfast, a 中止 record for lunch and a
    ''' normal one for dinner gives 2.
    ''' </summary>
    Public Shared Function Get日付_範囲内_中止の食事回数(ByVal iリスト As List(Of cデータ_食事管理情報), ByVal i日付 As Date) As Integer

        Dim i中止の食事 As Integer
        For Each xStr As String In {enum食事.朝食.ToString, enum食事.昼食.ToString, enum食事.夕食.ToString}
            ' The first character of each enum name (朝, 昼, 夕) is passed, which f_get食事Index値 maps
            ' to 1, 4 and 16; a Nothing list makes every lookup Nothing and so gives 3.
            Dim x食事 As cデータ_食事管理情報 = Get日付_範囲内(iリスト, i日付, Mid(xStr, 1, 1))

            If x食事 Is Nothing Then
                i中止の食事 += 1
            Else
                If "中止" = x食事.区分 Then
                    If "" <> x食事.食事管理ID Then
                        i中止の食事 += 1
                    End If
                End If
            End If
        Next

        Return i中止の食事
    End Function


    ''' <summary>
    ''' Builds the one-page form and opens a portrait print preview. It replaces the shared
    ''' m印刷処理.PrintDataListOfList, discarding pages built there before, adds one page laid out from
    ''' top 0, and previews from index 0 to the last, here that single page. The title is 食事箋 or
    ''' 食事連絡票 per the flag.
    ''' </summary>
    Public Sub Print個別_食事箋または連絡票(ByVal is食事箋 As Boolean)
        m印刷処理.PrintDataListOfList = New List(Of List(Of c印刷_Cell))

        Dim xPdList As New List(Of c印刷_Cell)
        Call print個別_A4半分に印刷(xPdList, is食事箋, 0)

        m印刷処理.PrintDataListOfList.Add(xPdList)
        Dim x帳票名 As String = "食事箋"
        If Not is食事箋 Then x帳票名 = "食事連絡票"

        Dim x印刷プレビュー As New c印刷プレビュー(FCLib.en.印刷_方向.縦, x帳票名)



        x印刷プレビュー.Show(0, m印刷処理.PrintDataListOfList.Count - 1)
    End Sub

    ''' <summary>
    ''' Lays out the form as absolutely positioned cells appended to pdList. Each CellCopy adds a
    ''' cell derived from the previous one, at the same place or beside or below it, so the order of
    ''' steps sets the positions and reordering moves everything after. left2, the staff column's
    ''' right edge, is the right margin of later rows, and the stamp row sits at a fixed top.
    ''' </summary>
    Private Sub print個別_A4半分に印刷(ByVal pdList As System.Collections.Generic.List(Of c印刷_Cell), ByVal is食事箋 As Boolean, ByVal top As Integer)


        Const c1of2BottomLine As Integer = 1700
        Const c1行間隔 As Integer = 10

        '改頁処理（【印刷処理】枠作成 を参照のこと）
        Dim i行連続改頁数 As Integer = 0

        Dim x改頁_上余白 As Integer = 0

        ' All content starts 120 units below the given top.
        top = top + 120
        Dim xBase As New c印刷_Cell(pdList)

        With xBase
            .Left = c1行間隔
            .top = top
            .Height = 0
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中下
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 15
            .FontBold = True
            .Text1 = IIf(is食事箋, "食事箋", "食事連絡票")
            .NoFrame = True
        End With


        ' Print-date cell of width 1 at x 1700 with right alignment, so the text ends at that
        ' line.
        xBase = xBase.CellCopy(pdList)
        With xBase
            .Left = c1of2BottomLine
            .Width = 1
            .Fontsize = 11
            .FontBold = False
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.右上
            .Text1 = d日付関係.和暦YMD(d日付関係.当日()) & " 印刷"
        End With

        '2009/01/21枠幅を少し引き上げる

        Dim i小1行高さ As Integer = 220
        Const cフリガナ高さ As Integer = 190
        Const cフリガナ高さ過渡 As Integer = 60
        Const c氏名高さ過渡 As Integer = 60
        ' Name height 220 - 60 - 60 = 100, so furigana (60), name (100) and birth date (60) fill
        ' the 220-high label box.
        Dim c氏名高さ As Integer = (i小1行高さ - cフリガナ高さ過渡 - c氏名高さ過渡)
        Const c氏名フォントサイズ As Integer = 13
        Const cフリガナフォントサイズ As Integer = 12

        '上段　主治医/提出者　下段 看護師

        xBase = New c印刷_Cell(pdList)

        With xBase
            .Left = c1行間隔
            .top = top
            .Height = i小1行高さ
            .Width = cフリガナ高さ
            .Text1 = "利用者名"
            .FontName = "ＭＳ ゴシック"
            .Fontsize = cフリガナフォントサイズ
            .FrameBold = 4
        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)

        With xBase
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 9
            .Height = cフリガナ高さ過渡
            .Width = 800

            .Text1 = 本人_フリガナ

        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
        With xBase
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 12
            .Height = c氏名高さ
            .Text1 = 本人_氏名
        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
        With xBase
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 11
            .Height = c氏名高さ過渡

            .Width = 800

            ' Birth date with age in years, both from the cached resident.
            .Text1 = d日付関係.和暦YMD(利用者キャッシュデータ.birth) & "生  (" & d日付関係.年齢(利用者キャッシュデータ.birth) & "才)"

        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)
        With xBase
            .top = top
            .Height = i小1行高さ
            .Width = 100
            ' First character of the cached sex value, in a cell spanning the full 220 height.
            .Text1 = Mid(利用者キャッシュデータ.seibetu, 1, 1)
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
        End With


        Dim left2 As Integer = 0

        ' Staff column; its right edge, kept in left2, bounds the period, bread, utensil, 療養食 and
        ' stamp rows.
        Dim yBase As c印刷_Cell = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)


        With yBase
            .top = top
            ' One third of 220 rounds to 73; the third row gets 220 - 73 * 2 = 74, so the three
            ' rows fill the block exactly.
            .Height = CInt(i小1行高さ / 3)
            .Width = 600
            left2 = .Left + .Width
            .Fontsize = 12

            ' A 食事箋 prints the physician; a 連絡票 replaces it with the provider, both looked up by
            ' staff code in the cache manager.
            Dim s担当者 As cデータ_ログイン = mCashManager.Get職員情報(確認_医師_担当者コード)
            .Text1 = "主治医：" & s担当者.氏名
            If Not is食事箋 Then
                s担当者 = mCashManager.Get職員情報(確認_提供者_担当者コード)
                .Text1 = "提出者：" & s担当者.氏名
            End If

            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
        End With


        Dim y2Base As c印刷_Cell = yBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With y2Base
            Dim s担当者 As cデータ_ログイン = mCashManager.Get職員情報(確認_看護師_担当者コード)
            .Text1 = "看護師：" & s担当者.氏名
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
        End With

        xBase = y2Base.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            .Height = i小1行高さ - CInt(i小1行高さ / 3) * 2
            .Text1 = ""
            ' Label by priority 入所, ショート, 通所; the floor, when set, follows in parentheses, and the
            ' 利用ｻｰﾋﾞｽ prefix is added last.
            If Is日常業務_利用サービス_入所 Then
                .Text1 = "入所"
            ElseIf Is日常業務_利用サービス_短期 Then
                .Text1 = "ｼｮｰﾄ"
            ElseIf Is日常業務_利用サービス_通所 Then
                .Text1 = "通所"
            End If
            If "" <> 日常業務_フロア情報 Then
                .Text1 &= "（" & 日常業務_フロア情報 & ")"
            Else
            End If
            .Text1 = "利用ｻｰﾋﾞｽ：" & .Text1


        End With

        Dim y4Base As c印刷_Cell = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
        With y4Base
            .NoFrame = True
            ' Section headings are unframed 60-high cells placed 50 below the previous cell at the
            ' left margin; the same pattern recurs for each heading.
            .top += 50
            .Left = c1行間隔
            .Height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .Text1 = "指示内容"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中下
        End With


        '期間
        Dim i期間枠_高さ As Integer = 180

        xBase = y4Base.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            ' top keeps this row's upper edge so cells placed to the right can be realigned to it.
            top = .top
            .NoFrame = False
            .Width = cフリガナ高さ
            .Height = i期間枠_高さ
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中央
            .Text1 = "期間"
        End With

        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)


        With xBase

            ' Start and end each take half of the 180-high period box.
            .Height = CInt(.Height / 2)
            .Width = 800
            .Text1 = d日付関係.__和暦YMD_印刷用_年号の後に空白無し(期間_開始_年月日, "", "　　  年  月  日") & " " & 期間_開始_食事 & " より"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)


        With xBase


            ' An open-ended period leaves the end half without a まで line.
            If Not mAdo.isNullDate(期間_終了_年月日) Then
                .Text1 = d日付関係.__和暦YMD_印刷用_年号の後に空白無し(期間_終了_年月日, "", "　　  年  月  日") & " " & 期間_終了_食事 & " まで"

            End If
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)

        With xBase
            .top = top
            .Height = i期間枠_高さ
            ' Runs from here to left2, framing the area where the category text is overlaid next.
            .Width = left2 - .Left
            .Text1 = ""
        End With


        xBase = xBase.CellCopy(pdList)


        With xBase
            .Height = i期間枠_高さ
            .NoFrame = True
            ' Category text with its matching reason cut to 16 half-width characters; any other 区分
            ' value sets no text here.
            If "開始" = 区分 Then
                .Text1 = "食開始　( " & fc.s文字関係.Mid_半角文字数指定(区分_理由, 16) & " )"
            ElseIf "変更" = 区分 Then
                .Text1 = "食変更　( " & fc.s文字関係.Mid_半角文字数指定(区分_変更_理由, 16) & " )"
            ElseIf "中止" = 区分 Then
                .Text1 = "中止　( " & fc.s文字関係.Mid_半角文字数指定(区分_中止_理由, 16) & " )"
            End If

        End With

        Dim y6Base As c印刷_Cell = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
        With y6Base
            .NoFrame = True
            .top += 50
            .Left = c1行間隔
            .Height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .Text1 = "食事形態"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中下
        End With


        Dim i主食枠_高さ As Integer = 100
        Dim i主食枠_幅 As Integer = 600
        xBase = y6Base.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
        With xBase
            top = .top
            .NoFrame = False
            .Width = cフリガナ高さ
            .Height = i主食枠_高さ
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中央
            .Text1 = "主食"
        End With
        ' Kept so the 副食 row can be placed directly below the 主食 label.
        Dim yBase3 As c印刷_Cell = xBase
        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)
        With xBase
            .Width = i主食枠_幅


            Dim sa(2) As String
            ' For 他, the wrapped remark spans Text1 and Text2; the array is widened to index 2 so
            ' a short result still has a second slot, and a closing parenthesis is added to a
            ' second line lacking one. A remark over 12 characters drops the font to 11.
            If "他" = 主食区分 Then '他(　可)時はすぐ下の行のセルにも文字列を移動
                If 12 < Len(主食区分_他_備考) Then
                    .FontSet(11)
                End If
                sa = m印刷処理.MakeSentence("他(" & 主食区分_他_備考 & ")", 10)

                ReDim Preserve sa(2)
                If "" <> sa(2) Then
                    If 0 = InStr(sa(2), ")") Then
                        sa(2) &= ")"
                    End If
                End If
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            Else
                sa(1) = 主食区分
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            End If
            ReDim Preserve sa(2)

            .Text1 = sa(1)
            .Text2 = sa(2)
        End With


        Dim y主食量Base As c印刷_Cell = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)

        With y主食量Base
            ' Amount cell: moved back 100 and narrowed to Width - (Width - 100) = 100, so it sits
            ' over the right end of the 主食 content cell.
            .Left -= 100
            .Width -= .Width - 100
            .Text1 = 主食区分_主食量
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
        End With


        ' Copied from the 主食 content cell, not the amount cell, so the bread label starts right
        ' after it.
        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)

        With xBase
            .FontSet(13)
            top = .top
            .NoFrame = False
            .Width = cフリガナ高さ
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中央
            .Text1 = "パン"
        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)

        With xBase


            .Width = left2 - .Left
            Dim sb(2) As String
            If "他" = 主食区分_パン食時 Then '他(　可)時はすぐ下の行のセルにも文字列を移動
                If 12 < Len(主食区分_パン食時_他_備考) Then
                    .FontSet(11)
                End If
                ' Bread text wraps at 14 per line, wider than the 10 used for 主食, as its cell runs
                ' to left2.
                sb = m印刷処理.MakeSentence(主食区分_パン食時 & "(" & 主食区分_パン食時_他_備考 & ")", 14)

                ReDim Preserve sb(2)
                If "" <> sb(2) Then
                    If 0 = InStr(sb(2), ")") Then
                        sb(2) &= ")"
                    End If
                End If
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            Else
                sb(1) = 主食区分_パン食時
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            End If
            ReDim Preserve sb(2)

            .Text1 = sb(1)
            .Text2 = sb(2)
        End With


        xBase = yBase3.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            top = .top
            .NoFrame = False
            .Width = cフリガナ高さ
            .Height = i主食枠_高さ
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中央
            .Text1 = "副食"
        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)
        With xBase


            .Width = i主食枠_幅
            Dim sc(2) As String
            If "他" = 副食形態 Then '他(　可)時はすぐ下の行のセルにも文字列を移動
                If 12 < Len(副食形態_他_備考) Then
                    .FontSet(11)
                End If
                ' Same 他 handling as 主食, without the closing-parenthesis step.
                sc = m印刷処理.MakeSentence(副食形態 & "(" & 副食形態_他_備考 & ")", 14)
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            Else
                sc(1) = 副食形態
                .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            End If
            ReDim Preserve sc(2)

            .Text1 = sc(1)
            .Text2 = sc(2)
        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            .NoFrame = True
            .top += 0
            .Left = c1行間隔
            .Height = i主食枠_高さ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .Text1 = "使用道具"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中下
        End With



        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            top = .top
            .NoFrame = False

            .Width = left2 - .Left
            .Height = 70
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中央
            .Text1 = "  " & 使用道具

        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            .NoFrame = True
            .top += 50
            .Left = c1行間隔
            .Height = i主食枠_高さ
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .Text1 = "療養食加算"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中下
        End With


        Dim b有療養 As Boolean = False

        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            top = .top
            .NoFrame = False
            .Width = cフリガナ高さ
            .Height = 70
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中央

            .Text1 = "無"
            ' 有 whenever the billing-type text contains 療養 anywhere, as in 療養食加算_食事箋 or 療養食加算_連絡票.
            If 0 < InStr(請求加算対象_種類, "療養") Then
                b有療養 = True
                .Text1 = "有"
            End If
        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)

        With xBase
            .Left += 100
            .Width = left2 - .Left
            ' The name comes from the 約束食事箋 master by number, not from this record's 約束食事箋名称
            ' field.
            Dim x約束食事箋Dic As Dictionary(Of Integer, cデータ_約束食事箋) = cデータ_約束食事箋.f_MakeDic約束食事箋(Nothing, True)
            .Text1 = cデータ_約束食事箋.f_FindDic約束食事箋マスター(x約束食事箋Dic, 約束食事箋番号).約束食事箋名称
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
        End With


        Dim z2Base As c印刷_Cell = xBase.CellCopy(pdList)

        With z2Base
            ' Caption placed 60 above the name cell without a frame, serving as a small label over
            ' it.
            .top -= 60
            .Width = 0
            .NoFrame = True
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .Text1 = "約束食事箋名称"
        End With

        Dim cこま幅 As Integer = 35
        Dim iテキスト幅ruby As Integer = 160

        Dim i備考の枠の幅 As Integer = 0
        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            .NoFrame = True
            .Left = c1行間隔
            .top += 50
            .Height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .Text1 = "備考"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中下
        End With
        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            top = .top
            .NoFrame = False

            ' Half the width up to left2 plus 100; the 病名 box reuses this width.
            .Width = CInt((left2 - .Left) / 2) + 100
            i備考の枠の幅 = .Width
            .Height = iテキスト幅ruby
        End With


        Dim z備考枠左上line As c印刷_Cell = xBase
        xBase = xBase.CellCopy(pdList)
        With xBase
            .NoFrame = True
            .Height = cこま幅
            ' The line cursor starts one line height (35) above the box, so the first downward
            ' copy lands on its top edge and each later one steps 35 lower.
            .top -= .Height
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
        End With

        Dim i備考開始Left As Integer = 30
        Dim c備考開始Left As Integer = c1行間隔 + i備考開始Left

        Const x仮行数1間隔Word As Integer = 21
        Dim i行_備考 As Integer
        ' Text is decoded and wrapped at 21 per line, the line array is resized by RedimPreserve
        ' with 3, and one cell is printed per element.
        Dim sa_備考() As String = FCLib.fc.s文字関係.MakeSentence(FCLib.fc.s文字関係.DecodeChar(備考, True), x仮行数1間隔Word)
        sa_備考 = FCLib.fc.s文字関係.RedimPreserve(sa_備考, 3)

        For i行_備考 = 0 To sa_備考.Length - 1
            xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

            With xBase
                .Left = c備考開始Left
                .Fontsize = 11
                .Text1 = sa_備考(i行_備考)
            End With
        Next


        ' Placed below the 備考 box, not its last text line, so the heading position does not depend
        ' on how many lines were printed.
        xBase = z備考枠左上line.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            .NoFrame = True
            .Left = c1行間隔
            .top += 50
            .Height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .Text1 = "病名"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中下

        End With


        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
        With xBase
            top = .top
            .NoFrame = False
            .Width = i備考の枠の幅
            .Height = iテキスト幅ruby

        End With


        Dim left病名 As c印刷_Cell = xBase

        xBase = xBase.CellCopy(pdList)

        With xBase
            .NoFrame = True
            .Height = cこま幅
            .top -= .Height

            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上

        End With

        Dim sa_病名() As String = FCLib.fc.s文字関係.MakeSentence(FCLib.fc.s文字関係.DecodeChar(病名, True), x仮行数1間隔Word)
        sa_病名 = FCLib.fc.s文字関係.RedimPreserve(sa_病名, 3)

        Dim i行_病名 As Integer
        For i行_病名 = 0 To sa_病名.Length - 1
            xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

            With xBase
                .Left = c備考開始Left
                .Fontsize = 11
                .Text1 = sa_病名(i行_病名)
            End With
        Next


        ' Likewise anchored to the 病名 box rather than its text lines.
        xBase = left病名.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase
            .NoFrame = True
            .Left = c1行間隔
            .top += 50
            .Height = 60
            .FontName = "ＭＳ ゴシック"
            .Fontsize = 13
            .Text1 = "注意事項"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上
            .TextAlignV = FCLib.en.印刷セル_テキスト印刷位置.中下
        End With

        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

        With xBase

            top = .top
            .NoFrame = False
            .Width = 1200
            .Height = 220

        End With


        Dim left注意事項 As c印刷_Cell = xBase
        xBase = xBase.CellCopy(pdList)

        With xBase
            .NoFrame = True
            .Height = cこま幅
            .top -= .Height

            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.左上

        End With

        ' 注意事項 uses a 1200-wide, 220-high box, wraps at 28 and resizes with 5.
        Dim sa_注意事項() As String = FCLib.fc.s文字関係.MakeSentence(FCLib.fc.s文字関係.DecodeChar(注意事項, True), 28)
        sa_注意事項 = FCLib.fc.s文字関係.RedimPreserve(sa_注意事項, 5)

        Dim i行_注意事項 As Integer
        For i行_注意事項 = 0 To sa_注意事項.Length - 1
            xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)

            With xBase
                .Left = c備考開始Left
                .Fontsize = 11
                .Text1 = sa_注意事項(i行_注意事項)
            End With
        Next

        Dim x確認左上 As Integer = 750
        ' Equal stamp columns between the label box and left2: (left2 - 190 - 750) / 3 each, the
        ' last one stretched to left2 to take up rounding.
        Dim x確認幅 As Integer = CInt((left2 - cフリガナ高さ - x確認左上) / 3)
        xBase = left注意事項.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)


        With xBase

            .Left = x確認左上
            ' Fixed vertical position, so the stamp row stays at the same height whatever lies
            ' above.
            .top = 2500
            .Width = cフリガナ高さ
            .Height = 200
            .Text1 = ""

        End With


        Dim y確認 As c印刷_Cell = xBase
        xBase = xBase.CellCopy(pdList)

        With xBase
            ' 確, 認 and 印 are stacked as three 50-high cells starting 30 below the box top.
            .top += 30
            .NoFrame = True
            .Height = 50
            .Text1 = "確"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
        End With

        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
        xBase.Text1 = "認"
        xBase = xBase.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.下)
        xBase.Text1 = "印"


        xBase = y確認.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)
        Dim z認印 As c印刷_Cell = xBase
        With xBase
            .Width = x確認幅
        End With
        xBase = xBase.CellCopy(pdList)
        With xBase
            .Height = 50
            .Fontsize = 11
            .Text1 = "管理栄養士"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
        End With


        ' Next column starts right of the previous stamp box; the caption cells overlay the top 50
        ' of each box.
        xBase = z認印.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)


        Dim y職員4つ目確認 As c印刷_Cell = xBase
        xBase = xBase.CellCopy(pdList)

        With xBase
            .Height = 50
            .Fontsize = 11
            .Text1 = "相談員"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
        End With


        xBase = y職員4つ目確認.CellCopy(pdList, FCLib.en.印刷セル_コピー方向.右)
        With xBase
            .Width = left2 - .Left
        End With

        xBase = xBase.CellCopy(pdList)

        With xBase
            .Height = 50
            .Fontsize = 11
            .Text1 = "事務"
            .TextAlignH = FCLib.en.印刷セル_テキスト印刷位置.中央
        End With

    End Sub


#Region "ソートの定義用クラスを作成"

    ''' <summary>
    ''' Orders records newest first for Get日付_範囲内. Keys, each descending: start date, start-meal
    ''' weight, numeric 食事管理ID, end date with an open end counted as latest, and creation time. A
    ''' Nothing sorts ahead of any record.
    ''' </summary>
    Public Class cソート_食事管理_開始日_終了日_作成日を降順
        '降順ソート（大きい、新しい物　優先
        Implements IComparer(Of cデータ_食事管理情報)


        Public Function Compare(ByVal x As cデータ_食事管理情報, ByVal y As cデータ_食事管理情報) As Integer Implements System.Collections.Generic.IComparer(Of cデータ_食事管理情報).Compare
            If x Is Nothing AndAlso y Is Nothing Then Return 0
            If x Is Nothing AndAlso Not (y Is Nothing) Then Return -1
            If Not (x Is Nothing) AndAlso y Is Nothing Then Return 1
            If x.期間_開始_年月日 < y.期間_開始_年月日 Then Return 1
            If y.期間_開始_年月日 < x.期間_開始_年月日 Then Return -1
            '(2)期間_開始_食事
            Dim x開始食事 As Integer = 0
            Dim y開始食事 As Integer = 0
            ' Only full enum names are weighted; 朝食 and any other value, such as 朝, keep weight 0
            ' and so sort after all later meals of the same start day.
            If enum食事.午前おやつ.ToString = x.期間_開始_食事 Then x開始食事 = 2
            If enum食事.昼食.ToString = x.期間_開始_食事 Then x開始食事 = 4
            If enum食事.午後おやつ.ToString = x.期間_開始_食事 Then x開始食事 = 8
            If enum食事.夕食.ToString = x.期間_開始_食事 Then x開始食事 = 16

            If enum食事.午前おやつ.ToString = y.期間_開始_食事 Then y開始食事 = 2
            If enum食事.昼食.ToString = y.期間_開始_食事 Then y開始食事 = 4
            If enum食事.午後おやつ.ToString = y.期間_開始_食事 Then y開始食事 = 8
            If enum食事.夕食.ToString = y.期間_開始_食事 Then y開始食事 = 16
            '期間_終了_年月日が空白(NULL)ならば現在利用中
            Dim x終了日 As Date = x.期間_終了_年月日
            If mAdo.isNullDate(x終了日) Then
                x終了日 = DateJp.CDate(#12/31/2099#)
            End If

            Dim y終了日 As Date = y.期間_終了_年月日
            If mAdo.isNullDate(y終了日) Then
                y終了日 = DateJp.CDate(#12/31/2099#)
            End If

            ' Later start meal first; then the higher numeric ID, so a 食事箋 ("1") comes ahead of an
            ' ID converting to a smaller number.
            If x開始食事 < y開始食事 Then Return 1
            If y開始食事 < x開始食事 Then Return -1

            '食事管理ID
            If fc.ToInt(x.食事管理ID) < fc.ToInt(y.食事管理ID) Then Return 1
            If fc.ToInt(y.食事管理ID) < fc.ToInt(x.食事管理ID) Then Return -1

            '期間_終了_年月日
            If x終了日 < y終了日 Then Return 1
            If y終了日 < x終了日 Then Return -1
            '作成日時
            If x.作成日時 < y.作成日時 Then Return 1
            If y.作成日時 < x.作成日時 Then Return -1


            ' Equal in every key; List.Sort is not stable, so such records may come in either
            ' order.
            Return 0
        End Function

    End Class
#End Region


    ''' <summary>
    ''' Bit weights matching f_get食事Index値; the comparer and the stop count use the names, and meal
    ''' comparisons rely on the values rising through the day.
    ''' </summary>
    Public Enum enum食事

        朝食 = 1
        午前おやつ = 2
        昼食 = 4
        午後おやつ = 8
        夕食 = 16
    End Enum

    ''' <summary>
    ''' Selects which checks the overlap-message function runs: for the prescription itself, or for
    ''' the oral transition or oral maintenance add-on.
    ''' </summary>
    Enum enum食事箋_経口XX加算_区分
        食事箋
        経口移行加算
        経口維持加算
    End Enum


End Class
