' Holds one nutrition-care screening/assessment/monitoring record for a care user as public
' fields, and turns those fields into display text. Underscore-prefixed read-only properties
' format values for the screen, and the _rpt_ properties build the longer report text. Set印刷行
' copies one record's report text into numbered column slots, and Get_印刷データテーブル packs records four
' per DataRow. For a new record, SaveData_Lock直後 fills the key, user key and user name;
' SaveData_Ado and DeleteData_Ado then update the user's management info through mCashManager.
' Many values are strings whose flag value, usually "有", decides which text is shown.
Imports FCLib.fc.CashData
''' <summary>
''' サービス計画_栄養ケア計画_S_A_M
''' </summary>
Partial Public Class cデータ_サービス計画_栄養ケア計画_S_A_M
    Inherits cデータ_基本

    ' 基本項目
    Public FK_利用者 As String
    Public 利用者氏名 As String

    ''' <summary>
    ''' Record key. For a new record, SaveData_Lock直後 assigns it from Get最大_計画基準番号_改 over this
    ''' table's key column.
    ''' </summary>
    Public PK_栄養ケア計画_スクリーニング_アセスメント_モニタリング As Integer

    ''' <summary>
    ''' Staff code of the writer. _rpt_記入者 turns it into a name through mCashManager each time it is
    ''' read.
    ''' </summary>
    Public 記入者名_職員コード As String
    Public 実施日 As Date
    Public プロセス As String

    Public ReadOnly Property _プロセス As String
        Get
            Return プロセス
        End Get
    End Property


    Public 低栄養状態のリスクレベル As String
    Public ReadOnly Property _低栄養状態のリスクレベル As String
        Get
            Return 低栄養状態のリスクレベル
        End Get
    End Property


    ''' <summary>
    ''' Screen form of 実施日 as a Japanese-era date, built by 和暦YMD with False as the second argument.
    ''' Set印刷行 calls the same function with True instead.
    ''' </summary>
    Public ReadOnly Property _実施日 As String
        Get
            Return FCLib.fc.d日付関係.和暦YMD(Me.実施日, False)
        End Get
    End Property


    Public 本人の意欲 As String
    Public ReadOnly Property _本人の意欲 As String
        Get
            Return Me.本人の意欲
        End Get
    End Property

    Public 本人の意欲_健康感_生活機能_身体機能 As String
    Public ReadOnly Property _本人の意欲_健康感_生活機能_身体機能 As String
        Get
            Return Me.本人の意欲_健康感_生活機能_身体機能
        End Get
    End Property


    ' 身長
    Public 身長 As String
    ''' <summary>
    ''' 身長_整数 and 身長_小数 are two views over the single string 身長, with no backing field of their own.
    ''' Every get and set goes through Get整数/Get小数/Set整数/Set小数, passing 身長 as the stored value. 体重,
    ''' 体重減少_減少数_キロ and 体重減少_パーセンテージ repeat this pattern.
    ''' </summary>
    Public Property 身長_整数 As String
        Get
            Return Get整数(身長)
        End Get
        Set(ByVal Value As String)
            Set整数(身長, Value)
        End Set
    End Property
    Public Property 身長_小数 As String
        Get
            Return Get小数(身長)
        End Get
        Set(ByVal Value As String)
            Set小数(身長, Value)
        End Set
    End Property
    Public ReadOnly Property _身長 As String
        Get
            Return Me.身長
        End Get
    End Property

    ' 体重
    Public 体重 As String
    Public Property 体重_整数 As String
        Get
            Return Get整数(体重)
        End Get
        Set(ByVal Value As String)
            Set整数(体重, Value)
        End Set
    End Property
    Public Property 体重_小数 As String
        Get
            Return Get小数(体重)
        End Get
        Set(ByVal Value As String)
            Set小数(体重, Value)
        End Set
    End Property
    Public ReadOnly Property _体重 As String
        Get
            Return Me.体重
        End Get
    End Property

    ' BMI
    Public BMI As String
    Public ReadOnly Property _BMI As String
        Get
            Return Me.BMI
        End Get
    End Property

    Public BMI_リスク As String

    ' 3パーセント以上の体重減少
    Public 体重減少_有無 As String
    Public 体重減少_減少数_キロ As String
    Public Property 体重減少_減少数_キロ_整数 As String
        Get
            Return Get整数(体重減少_減少数_キロ)
        End Get
        Set(ByVal Value As String)
            Set整数(体重減少_減少数_キロ, Value)
        End Set
    End Property
    Public Property 体重減少_減少数_キロ_小数 As String
        Get
            Return Get小数(体重減少_減少数_キロ)
        End Get
        Set(ByVal Value As String)
            Set小数(体重減少_減少数_キロ, Value)
        End Set
    End Property
    Public 体重減少_月数 As String
    Public 体重減少_パーセンテージ As String
    Public Property 体重減少_パーセンテージ_整数 As String
        Get
            Return Get整数(体重減少_パーセンテージ)
        End Get
        Set(ByVal Value As String)
            Set整数(体重減少_パーセンテージ, Value)
        End Set
    End Property
    Public Property 体重減少_パーセンテージ_小数 As String
        Get
            Return Get小数(体重減少_パーセンテージ)
        End Get
        Set(ByVal Value As String)
            Set小数(体重減少_パーセンテージ, Value)
        End Set
    End Property
    Public 体重減少率_リスク As String

    ''' <summary>
    ''' Builds text only when 体重減少_有無 is exactly "有". Kilograms, months and percent go through
    ''' To文字列_半角文字数桁固定 at widths 4, 1 and 4 into "{0}kg/{1}ヶ月 {2}%". Any other flag value, including
    ''' empty, yields "", even if the three numbers are filled in.
    ''' </summary>
    Public ReadOnly Property _３パーセント以上の体重減少 As String
        Get
            If Me.体重減少_有無 = "有" Then
                Return String.Format("{0}kg/{1}ヶ月 {2}%", FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.体重減少_減少数_キロ, 4, False), FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.体重減少_月数, 1, False), FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.体重減少_パーセンテージ, 4, False))
            Else
                Return ""
            End If
        End Get
    End Property


    ' 血清アルブミン値
    Public 血清アルブミン値_有無 As String
    Public 血清アルブミン値 As String
    ''' <summary>
    ''' With the flag "有", the result is "有 ", the value at width 3, " g/dl " and the label from
    ''' _血清アルブミン値_リスク. Otherwise the flag itself is returned, so "無" or "" passes through unchanged.
    ''' </summary>
    Public ReadOnly Property _血清アルブミン値 As String
        Get
            If Me.血清アルブミン値_有無 = "有" Then
                Return "有 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.血清アルブミン値, 3, False) & " g/dl " & Me._血清アルブミン値_リスク
            Else
                Return Me.血清アルブミン値_有無
            End If
        End Get
    End Property
    Public 血清アルブミン値_リスク As String

    ' 褥瘡
    Public 褥瘡_有無 As String
    Public 褥瘡_リスク As String
    ''' <summary>
    ''' An empty flag is replaced by four spaces so the risk label keeps its position. For example,
    ''' "有" with no risk gives "有  リスク：--", and an empty flag gives "    リスク：--".
    ''' </summary>
    Public ReadOnly Property _褥瘡 As String
        Get
            If Me.褥瘡_有無 = "" Then
                Return "    " & Me._褥瘡_リスク
            Else
                Return Me.褥瘡_有無 & "  " & Me._褥瘡_リスク
            End If
        End Get
    End Property

    ' 栄養補給法
    Public 栄養補給法 As String
    ''' <summary>
    ''' Joins the method and its raw risk value with no separator. It does not go through _リスク_表示,
    ''' so an empty risk adds nothing here.
    ''' </summary>
    Public ReadOnly Property _栄養補給法 As String
        Get
            Return Me.栄養補給法 & Me._栄養補給法_リスク
        End Get
    End Property

    Public 栄養補給法_リスク As String
    Public ReadOnly Property _栄養補給法_リスク As String
        Get
            Return Me.栄養補給法_リスク
        End Get
    End Property


    ' 低栄養状態のリスク_その他
    Public 低栄養状態のリスク_その他 As String
    Public ReadOnly Property _低栄養状態のリスク_その他 As String
        Get
            Return Me.低栄養状態のリスク_その他
        End Get
    End Property

    ' 食事摂取量
    Public 食事摂取量_パーセンテージ As String
    ''' <summary>
    ''' Pads the value to width 3 and appends a full-width percent sign. The 主食, 主菜 and 副菜
    ''' properties below use the same form, and _rpt_栄養補給の状況 combines all four.
    ''' </summary>
    Public ReadOnly Property _食事摂取量_パーセンテージ As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.食事摂取量_パーセンテージ, 3, False) & "％"
        End Get
    End Property

    Public 食事摂取量_リスク As String

    ' 栄養補給の状況
    Public 主食の摂取量_パーセンテージ As String
    Public ReadOnly Property _主食の摂取量_パーセンテージ As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.主食の摂取量_パーセンテージ, 3, False) & "％"
        End Get
    End Property
    Public 主菜の摂取量_パーセンテージ As String
    Public ReadOnly Property _主菜の摂取量_パーセンテージ As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.主菜の摂取量_パーセンテージ, 3, False) & "％"
        End Get
    End Property
    Public 副菜の摂取量_パーセンテージ As String
    Public ReadOnly Property _副菜の摂取量_パーセンテージ As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.副菜の摂取量_パーセンテージ, 3, False) & "％"
        End Get
    End Property
    Public 栄養補給の状況_その他 As String
    Public ReadOnly Property _栄養補給の状況_その他 As String
        Get
            Return Me.栄養補給の状況_その他
        End Get
    End Property


    ' 必要栄養量
    Public 必要栄養量_エネルギー_キロカロリー As String
    ''' <summary>
    ''' The screen form uses width 6, while _rpt_必要栄養量 pads the same fields to width 14.
    ''' </summary>
    Public ReadOnly Property _必要栄養量_カロリー_キロカロリー As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.必要栄養量_エネルギー_キロカロリー, 6, False) & "  kcal"
        End Get
    End Property
    Public 必要栄養量_たんぱく質_グラム As String
    Public ReadOnly Property _必要栄養量_たんぱく質_グラム As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.必要栄養量_たんぱく質_グラム, 6, False) & "  g"
        End Get
    End Property

    ' 食事時の摂食嚥下状況
    Public 食事時の摂食嚥下状況 As String
    Public ReadOnly Property _食事時の摂食嚥下状況 As String
        Get
            Return Me.食事時の摂食嚥下状況
        End Get
    End Property

    ' 食欲食事の満足感
    Public 食欲食事の満足感 As String
    Public ReadOnly Property _食欲食事の満足感 As String
        Get
            Return Me.食欲食事の満足感
        End Get
    End Property

    ' 食事に対する意識
    Public 食事に対する意識 As String
    Public ReadOnly Property _食事に対する意識 As String
        Get
            Return Me.食事に対する意識
        End Get
    End Property

    ' 食事の留意事項の有無
    Public 食事の留意事項の有無 As String
    Public 食事の留意事項の有無_内容 As String
    ''' <summary>
    ''' With the flag "有", only the content is returned and the flag itself is dropped; any other
    ''' flag is returned unchanged. _rpt_食事の留意事項の有無 keeps "有" and puts the content on the next line.
    ''' </summary>
    Public ReadOnly Property _食事の留意事項の有無 As String
        Get
            If Me.食事の留意事項の有無 = "有" Then
                Return Me.食事の留意事項の有無_内容
            Else
                Return Me.食事の留意事項の有無
            End If
        End Get
    End Property

    ' 食生活状況等_その他
    Public 食生活状況等_その他 As String
    Public ReadOnly Property _食生活状況等_その他 As String
        Get
            Return Me.食生活状況等_その他
        End Get
    End Property

    ' 多職種による栄養ケアの課題
    Public 多職種による栄養ケアの課題_有無 As String
    ''' <summary>
    ''' The fifteen flags carry numbers 01 to 15 in their names. Both summary properties rely on
    ''' array position ii becoming circled number ii+1, so the array order must follow that
    ''' numbering. Only items 14 and 15 have a content field.
    ''' </summary>
    Public 多職種による栄養ケアの課題_01_褥瘡 As Boolean
    Public 多職種による栄養ケアの課題_02_口腔摂食嚥下 As Boolean
    Public 多職種による栄養ケアの課題_03_嘔気嘔吐 As Boolean
    Public 多職種による栄養ケアの課題_04_下痢 As Boolean
    Public 多職種による栄養ケアの課題_05_便秘 As Boolean
    Public 多職種による栄養ケアの課題_06_浮腫 As Boolean
    Public 多職種による栄養ケアの課題_07_脱水 As Boolean
    Public 多職種による栄養ケアの課題_08_感染発熱 As Boolean
    Public 多職種による栄養ケアの課題_09_経腸静脈栄養 As Boolean
    Public 多職種による栄養ケアの課題_10_生活機能の低下 As Boolean
    Public 多職種による栄養ケアの課題_11_閉じこもり As Boolean
    Public 多職種による栄養ケアの課題_12_うつ As Boolean
    Public 多職種による栄養ケアの課題_13_認知機能 As Boolean
    Public 多職種による栄養ケアの課題_14_医薬品 As Boolean
    Public 多職種による栄養ケアの課題_15_その他 As Boolean
    Public 多職種による栄養ケアの課題_14_医薬品_内容 As String
    Public 多職種による栄養ケアの課題_15_その他_内容 As String
    Public 多職種による栄養ケアの課題_特記事項 As String
    ''' <summary>
    ''' When the flag is "有", each set item adds its circled number, joined with commas by
    ''' 文字列追加_区切有. For example, items 01, 05 and 14 give "①,⑤,⑭". If no item is ticked the result is
    ''' empty; any other flag value is returned as is.
    ''' </summary>
    Public ReadOnly Property _多職種による栄養ケアの課題 As String
        Get
            If Me.多職種による栄養ケアの課題_有無 = "有" Then

                Dim src As Boolean() = New Boolean() { _
                Me.多職種による栄養ケアの課題_01_褥瘡, _
                Me.多職種による栄養ケアの課題_02_口腔摂食嚥下, _
                Me.多職種による栄養ケアの課題_03_嘔気嘔吐, _
                Me.多職種による栄養ケアの課題_04_下痢, _
                Me.多職種による栄養ケアの課題_05_便秘, _
                Me.多職種による栄養ケアの課題_06_浮腫, _
                Me.多職種による栄養ケアの課題_07_脱水, _
                Me.多職種による栄養ケアの課題_08_感染発熱, _
                Me.多職種による栄養ケアの課題_09_経腸静脈栄養, _
                Me.多職種による栄養ケアの課題_10_生活機能の低下, _
                Me.多職種による栄養ケアの課題_11_閉じこもり, _
                Me.多職種による栄養ケアの課題_12_うつ, _
                Me.多職種による栄養ケアの課題_13_認知機能, _
                Me.多職種による栄養ケアの課題_14_医薬品, _
                Me.多職種による栄養ケアの課題_15_その他 _
                }

                Dim rtn As String = ""
                For ii As Integer = 0 To src.Length - 1
                    If src(ii) = True Then
                        文字列追加_区切有(rtn, Getまる番(ii + 1))
                    End If
                Next
                Return rtn
            Else
                Return 多職種による栄養ケアの課題_有無
            End If

        End Get
    End Property


    Public ReadOnly Property _多職種による栄養ケアの課題_特記事項 As String
        Get
            Return Me.多職種による栄養ケアの課題_特記事項
        End Get
    End Property


    ' 評価判定
    Public 評価判定_問題点_有無 As String
    Public 評価判定_問題点_内容 As String
    ''' <summary>
    ''' Same rule as the meal notes: "有" returns only the content, and any other flag is returned
    ''' unchanged.
    ''' </summary>
    Public ReadOnly Property _評価判定_問題点 As String
        Get
            If Me.評価判定_問題点_有無 = "有" Then
                Return Me.評価判定_問題点_内容
            Else
                Return Me.評価判定_問題点_有無
            End If
        End Get
    End Property

    ' 総合判定
    Public 総合評価 As String
    Public ReadOnly Property _総合評価 As String
        Get
            Return Me.総合評価
        End Get
    End Property


    ' リスク
    Public ReadOnly Property _体重減少率_リスク As String
        Get
            Return Me._リスク_表示(Me.体重減少率_リスク)
        End Get
    End Property


    Public ReadOnly Property _褥瘡_リスク As String
        Get
            Return Me._リスク_表示(Me.褥瘡_リスク)
        End Get
    End Property


    Public ReadOnly Property _血清アルブミン値_リスク As String
        Get
            Return Me._リスク_表示(Me.血清アルブミン値_リスク)
        End Get
    End Property


    ''' <summary>
    ''' Prefixes "リスク：" to the stored risk. An empty value becomes "--", and VB string equality
    ''' treats Nothing as "", so an unset field also shows "リスク：--".
    ''' </summary>
    Private Function _リスク_表示(ByVal value As String) As String
        If value = "" Then value = "--"
        Return String.Format("リスク：{0}", value)
    End Function


    ''' <summary>
    ''' These three free-text fields have no screen property; Set印刷行 prints them unchanged.
    ''' </summary>
    Public 要介護度_病名_特記事項等 As String
    Public 身体状況_栄養_食事に関する意向 As String
    Public 家族構成とキーパーソン As String


    ''' <summary>
    ''' Converts between the stored form, comma-separated 1-based numbers, and text in which each
    ''' number becomes the matching entry of list. The getter returns "" for Nothing, skips empty
    ''' tokens and puts line breaks between entries. For example, stored "1,3" with list
    ''' {"A","B","C"} gives "A", a line break, then "C".
    ''' </summary>
    Public Property _食事時の摂食嚥下状況_変換(ByVal list As String()) As String

        Get

            If Me.食事時の摂食嚥下状況 Is Nothing Then
                Return ""
            End If

            With Me.食事時の摂食嚥下状況.Split(","c)
                Dim sb As New System.Text.StringBuilder
                For i As Integer = 0 To .Length - 1
                    Dim t As String = .GetValue(i)
                    If t = "" Then
                        Continue For
                    End If

                    ' Token n reads list(n - 1), so stored numbers are expected to run from 1 to
                    ' list.Length.
                    Dim n As Integer = FCLib.fc.ToInt(t, False)
                    sb.Append(list(n - 1))

                    If i < .Length - 1 Then
                        sb.Append(vbNewLine)
                    End If

                Next

                Return sb.ToString

            End With

        End Get
        Set(ByVal value As String)

            ' Splits the incoming text on vbNewLine. A single line is stored unchanged; several
            ' lines are each converted with FCLib.fc.ToInt and joined by commas, so "2", a line
            ' break, then "4" is stored as "2,4".
            With value.Split(New String() {vbNewLine}, StringSplitOptions.None)
                If .Length = 1 Then
                    食事時の摂食嚥下状況 = .GetValue(0)
                Else
                    Dim sb As New System.Text.StringBuilder
                    For i As Integer = 0 To .Length - 1
                        sb.Append(FCLib.fc.ToInt(.GetValue(i), False))

                        If i < .Length - 1 Then
                            sb.Append(",")
                        End If
                    Next

                    食事時の摂食嚥下状況 = sb.ToString
                End If
            End With

        End Set
    End Property


    '---------------------------------------------------------------------------------

    Public Sub New()
        ' Passes no item list and the fixed table name. Get_印刷データテーブル also builds its blank filler
        ' records through this form.
        Me.New(Nothing, "T_サービス計画_栄養ケア計画_スクリーニング_アセスメント_モニタリング")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' Calls ModifyList for exactly these 13 field names. A field added to the class is not
        ' included here unless it is listed too.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("利用者氏名")
        Me.ModifyList("PK_栄養ケア計画_スクリーニング_アセスメント_モニタリング")
        Me.ModifyList("身長")
        Me.ModifyList("体重")
        Me.ModifyList("BMI")
        Me.ModifyList("体重減少_有無")
        Me.ModifyList("体重減少_減少数_キロ")
        Me.ModifyList("体重減少_月数")
        Me.ModifyList("体重減少_パーセンテージ")
        Me.ModifyList("体重減少率_リスク")
        Me.ModifyList("血清アルブミン値_リスク")
        Me.ModifyList("褥瘡_リスク")
    End Sub


    Overrides Function GetDataClassType() As System.Type
        Return (Me.GetType)
    End Function

    ''' <summary>
    ''' 前提　Lock --> 直後実行
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean

        ' Only a new record gets a key, user key and user name. On an update, nothing is changed
        ' and True is returned.
        If isNew Then
            ' The key is computed with the same adoObj and SQL_TblName that the save uses.
            Me.PK_栄養ケア計画_スクリーニング_アセスメント_モニタリング = Get最大_計画基準番号_改(adoObj, Me.SQL_TblName, "PK_栄養ケア計画_スクリーニング_アセスメント_モニタリング", True, "")
            ' The user key is whichever user is currently selected in mFirstCare_共通情報, not a value
            ' set earlier on the record. The name is then copied from mCashManager's user info.
            Me.FK_利用者 = mFirstCare_共通情報.Selected利用者Key

            Me.利用者氏名 = mCashManager.Get利用者情報(Me.FK_利用者).simei
        End If



        Return True
    End Function

    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean


        ' A failed base save returns False before anything else happens. Update管理情報_利用者基本 is
        ' called for FK_利用者 only after a successful save.
        Dim result As Boolean = MyBase.SaveData_Ado(adoObj, isNew)

        If result = False Then
            Return False
        End If

        If result Then
            '更新ロック
            mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        End If

        Return result
    End Function
    Public Overrides Function DeleteData_Ado(adoObj As FCLib.cAdo) As Boolean


        ' Same order as SaveData_Ado: the user's management info is updated only after the base
        ' delete succeeds, using the FK_利用者 this object still holds.
        Dim result As Boolean = MyBase.DeleteData_Ado(adoObj)

        If result = False Then
            Return False
        End If

        If result Then
            '更新ロック
            mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        End If

        Return result
    End Function


    ''' <summary>
    ''' Maps 1 to 20 to the circled digits ① to ⑳. Any other number, such as 0 or 21, falls back to
    ''' its plain text "0" or "21".
    ''' </summary>
    Public Shared Function Getまる番(no As Integer) As String
        Select Case no
            Case 1
                Return "①"
            Case 2
                Return "②"
            Case 3
                Return "③"
            Case 4
                Return "④"
            Case 5
                Return "⑤"
            Case 6
                Return "⑥"
            Case 7
                Return "⑦"
            Case 8
                Return "⑧"
            Case 9
                Return "⑨"
            Case 10
                Return "⑩"
            Case 11
                Return "⑪"
            Case 12
                Return "⑫"
            Case 13
                Return "⑬"
            Case 14
                Return "⑭"
            Case 15
                Return "⑮"
            Case 16
                Return "⑯"
            Case 17
                Return "⑰"
            Case 18
                Return "⑱"
            Case 19
                Return "⑲"
            Case 20
                Return "⑳"
            Case Else
                Return no.ToString
        End Select
    End Function
    ''' <summary>
    ''' Appends to the ByRef string, adding the separator only when the string is already non-empty,
    ''' so there is no leading separator. For example, "" plus "①" gives "①", then "③" gives "①,③".
    ''' Nothing counts as empty, and an empty separator runs the items together.
    ''' </summary>
    Public Shared Sub 文字列追加_区切有(ByRef 文字列 As String, 追加する文字列 As String, Optional 区切り文字 As String = ",")
        If 文字列 = "" Then
            文字列 = 追加する文字列
        Else
            文字列 = 文字列 & 区切り文字 & 追加する文字列
        End If
    End Sub

#Region "◆見ため用"
    ''' <summary>
    ''' Reads the writer's name from the cached staff info by 記入者名_職員コード on every access.
    ''' </summary>
    Public ReadOnly Property _rpt_記入者 As String
        Get
            Return mCashManager.Get職員情報(Me.記入者名_職員コード).氏名
        End Get
    End Property
    ''' <summary>
    ''' The report forms pad the number to width 14 with To文字列_半角文字数桁固定 and add a unit. 体重, BMI and
    ''' 必要栄養量 use the same width.
    ''' </summary>
    Public ReadOnly Property _rpt_身長 As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.身長, 14, False) & " cm"
        End Get
    End Property
    Public ReadOnly Property _rpt_体重 As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.体重, 14, False) & " kg"
        End Get
    End Property
    Public ReadOnly Property _rpt_BMI As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.BMI, 14, False) & " kg/㎡"
        End Get
    End Property
    ''' <summary>
    ''' Places one ○ under the 低, 中 or 高 position using full-width spaces. Any other value,
    ''' including empty, prints no mark.
    ''' </summary>
    Public ReadOnly Property _rpt_低栄養状態のリスクレベル As String
        Get
            Select Case Me.低栄養状態のリスクレベル
                Case "低"
                    Return "  ○　　"
                Case "中"
                    Return "  　○　"
                Case "高"
                    Return "  　　○"
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    ''' <summary>
    ''' Builds four lines: overall intake first, then 主食, then 主菜 and 副菜 together on the third line,
    ''' then the free-text その他.
    ''' </summary>
    Public ReadOnly Property _rpt_栄養補給の状況 As String
        Get
            Return "　　 " & Me._食事摂取量_パーセンテージ _
                & vbNewLine & "主食" & " " & Me._主食の摂取量_パーセンテージ _
                & vbNewLine & "主菜" & " " & Me._主菜の摂取量_パーセンテージ _
                & "副菜" & " " & Me._副菜の摂取量_パーセンテージ & vbNewLine _
                & Me.栄養補給の状況_その他
        End Get
    End Property
    Public ReadOnly Property _rpt_食事の留意事項の有無 As String
        Get
            If Me.食事の留意事項の有無 = "有" Then
                Return "有" & vbNewLine & Me.食事の留意事項の有無_内容
            Else
                Return Me.食事の留意事項の有無
            End If
        End Get
    End Property
    ''' <summary>
    ''' Unlike _血清アルブミン値, this form uses width 12 and leaves out the risk label.
    ''' </summary>
    Public ReadOnly Property _rpt_血清アルブミン値 As String
        Get
            If Me.血清アルブミン値_有無 = "有" Then
                Return "有 " & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.血清アルブミン値, 12, False) & " g/dl "
            Else
                Return Me.血清アルブミン値_有無
            End If
        End Get
    End Property
    ''' <summary>
    ''' Draws a two-box checkbox. "有" ticks the second box and adds the content on a new line, "無"
    ''' ticks the first box, and any other value, such as empty, leaves both boxes open.
    ''' </summary>
    Public ReadOnly Property _rpt_評価判定_問題点 As String
        Get
            If Me.評価判定_問題点_有無 = "有" Then
                Return "□無　　■有" & vbNewLine & Me.評価判定_問題点_内容
            ElseIf Me.評価判定_問題点_有無 = "無" Then
                Return "■無　　□有"
            Else
                Return "□無　　□有"
            End If
        End Get
    End Property
    ''' <summary>
    ''' Only items 01 to 13 go into the run of circled numbers, joined with no separator. Items 14
    ''' and 15 each get their own line with their content. For example, 02, 05 and 14 give the
    ''' checkbox line, "②⑤", then "⑭" plus its content. The checkbox follows the same three-state
    ''' rule as _rpt_評価判定_問題点.
    ''' </summary>
    Public ReadOnly Property _rpt_多職種による栄養ケアの課題 As String
        Get
            If Me.多職種による栄養ケアの課題_有無 = "有" Then

                Dim src As Boolean() = New Boolean() { _
                Me.多職種による栄養ケアの課題_01_褥瘡, _
                Me.多職種による栄養ケアの課題_02_口腔摂食嚥下, _
                Me.多職種による栄養ケアの課題_03_嘔気嘔吐, _
                Me.多職種による栄養ケアの課題_04_下痢, _
                Me.多職種による栄養ケアの課題_05_便秘, _
                Me.多職種による栄養ケアの課題_06_浮腫, _
                Me.多職種による栄養ケアの課題_07_脱水, _
                Me.多職種による栄養ケアの課題_08_感染発熱, _
                Me.多職種による栄養ケアの課題_09_経腸静脈栄養, _
                Me.多職種による栄養ケアの課題_10_生活機能の低下, _
                Me.多職種による栄養ケアの課題_11_閉じこもり, _
                Me.多職種による栄養ケアの課題_12_うつ, _
                Me.多職種による栄養ケアの課題_13_認知機能 _
                }

                Dim rtn As String = ""
                For ii As Integer = 0 To src.Length - 1
                    If src(ii) = True Then
                        文字列追加_区切有(rtn, Getまる番(ii + 1), "")
                    End If
                Next

                If Me.多職種による栄養ケアの課題_14_医薬品 Then
                    rtn = rtn & vbNewLine & "⑭" & Me.多職種による栄養ケアの課題_14_医薬品_内容
                End If
                If Me.多職種による栄養ケアの課題_15_その他 Then
                    rtn = rtn & vbNewLine & "⑮" & Me.多職種による栄養ケアの課題_15_その他_内容
                End If

                Return "□無　　■有" & vbNewLine & rtn
            Else
                If Me.多職種による栄養ケアの課題_有無 = "無" Then
                    Return "■無　　□有"
                Else
                    Return "□無　　□有"
                End If

            End If
        End Get
    End Property

    Public ReadOnly Property _rpt_食欲食事の満足感_食事に対する意識 As String
        Get
            Return Me.食欲食事の満足感 & vbNewLine & Me.食事に対する意識
        End Get
    End Property

    Public ReadOnly Property _rpt_必要栄養量 As String
        Get
            Return FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.必要栄養量_エネルギー_キロカロリー, 14, False) & " kcal" & vbNewLine & FCLib.fc.s文字関係.To文字列_半角文字数桁固定(Me.必要栄養量_たんぱく質_グラム, 14, False) & " g"
        End Get
    End Property

    ''' <summary>
    ''' Splits the stored value on vbNewLine. A single line is returned unchanged; several lines are
    ''' each converted with ToInt and joined by commas, the same conversion the _変換 setter uses.
    ''' </summary>
    Public ReadOnly Property _rpt_食事時の摂食嚥下状況 As String
        Get
            If Me.食事時の摂食嚥下状況 Is Nothing Then
                Return ""
            End If

            With Split(Me.食事時の摂食嚥下状況, vbNewLine)
                If .Length = 1 Then
                    Return Me.食事時の摂食嚥下状況
                Else
                    Dim sb As New System.Text.StringBuilder
                    For i As Integer = 0 To .Length - 1
                        sb.Append(FCLib.fc.ToInt(.GetValue(i), False))

                        If i < .Length - 1 Then
                            sb.Append(",")
                        End If
                    Next

                    Return sb.ToString
                End If
            End With
        End Get
    End Property


#End Region


    ''' <summary>
    ''' Builds a report table in which each DataRow holds up to four records side by side, in column
    ''' groups with suffixes 1 to 4.
    ''' </summary>
    Public Shared Function Get_印刷データテーブル(ByRef mViewList() As cデータ_サービス計画_栄養ケア計画_S_A_M) As DataTable


        Dim rtn As New DataTable
        ' Must equal the 1 To 4 column loop below, because Set印刷行 writes to columns whose suffix
        ' is the slot number.
        Dim rowOnePageMax As Integer = 4

        With rtn.Columns
            ' Adds 27 String columns per slot, 108 in all. Each name must match a key that Set印刷行
            ' writes.
            For ii As Integer = 1 To 4
                .Add("実施日" & ii, GetType(String))
                .Add("プロセス" & ii, GetType(String))
                .Add("記入者名" & ii, GetType(String))
                .Add("低栄養状態のリスクレベル" & ii, GetType(String))
                .Add("本人の意欲" & ii, GetType(String))
                .Add("身長" & ii, GetType(String))
                .Add("体重" & ii, GetType(String))
                .Add("BMI" & ii, GetType(String))
                .Add("体重減少" & ii, GetType(String))
                .Add("体重減少_有無" & ii, GetType(String))
                .Add("血清アルブミン値" & ii, GetType(String))
                .Add("褥瘡" & ii, GetType(String))
                .Add("栄養補給法" & ii, GetType(String))
                .Add("低栄養状態のリスク_その他" & ii, GetType(String))
                .Add("栄養補給の状況" & ii, GetType(String))
                .Add("必要栄養量" & ii, GetType(String))
                .Add("食事の留意事項" & ii, GetType(String))
                .Add("食事時の摂食嚥下状況" & ii, GetType(String))
                .Add("食欲食事の満足感_食事に対する意識" & ii, GetType(String))
                .Add("食生活状況等_その他" & ii, GetType(String))
                .Add("多職種による栄養ケアの課題" & ii, GetType(String))
                .Add("特記事項" & ii, GetType(String))
                .Add("評価判定_問題点" & ii, GetType(String))
                .Add("総合評価" & ii, GetType(String))
                .Add("要介護度_病名_特記事項等" & ii, GetType(String))
                .Add("身体状況_栄養_食事に関する意向" & ii, GetType(String))
                .Add("家族構成とキーパーソン" & ii, GetType(String))
            Next
        End With


        Dim countMax As Integer = rowOnePageMax
        Dim count As Integer = 1

        ' A row is added only when a fifth record arrives. Tracing six records: slots 1 to 4 fill
        ' the first row, record five adds that row and restarts at slot 1, record six takes slot
        ' 2, and count ends at 3.
        Dim row As DataRow = rtn.NewRow()
        For Each obj As cデータ_サービス計画_栄養ケア計画_S_A_M In mViewList
            '枠オーバー 新規行
            If countMax < count Then
                rtn.Rows.Add(row)
                count = 1
                row = rtn.NewRow
            End If

            Set印刷行(row, obj, count)
            count += 1
        Next

        '残った空行
        For ii As Integer = count To countMax
            ' Empty slots are filled from new blank records so every column of the last row holds
            ' formatted text. With six records, slots 3 and 4 get blanks; an empty list gives one
            ' row of four blanks.
            Dim 空行 As New cデータ_サービス計画_栄養ケア計画_S_A_M
            Set印刷行(row, 空行, ii)
        Next
        ' The last row, whether partly filled or padded with blanks, is only added here.
        rtn.Rows.Add(row)

        Return rtn
    End Function

    ''' <summary>
    ''' Writes one record into the columns for slot Index, mostly through the report properties.
    ''' Index must be 1 to 4, since DataRow throws ArgumentException for an unknown column name. 褥瘡
    ''' is written from the raw flag rather than from _褥瘡.
    ''' </summary>
    Public Shared Sub Set印刷行(ByRef 印刷行 As DataRow, ByRef データ As cデータ_サービス計画_栄養ケア計画_S_A_M, Index As Integer)

        With データ
            印刷行("実施日" & Index) = FCLib.fc.d日付関係.和暦YMD(.実施日, True)
            印刷行("プロセス" & Index) = .プロセス
            印刷行("記入者名" & Index) = ._rpt_記入者
            印刷行("低栄養状態のリスクレベル" & Index) = ._rpt_低栄養状態のリスクレベル
            印刷行("本人の意欲" & Index) = ._本人の意欲 & vbNewLine & ._本人の意欲_健康感_生活機能_身体機能
            印刷行("身長" & Index) = ._rpt_身長
            印刷行("体重" & Index) = ._rpt_体重
            印刷行("BMI" & Index) = ._rpt_BMI
            印刷行("体重減少_有無" & Index) = .体重減少_有無
            印刷行("体重減少" & Index) = ._３パーセント以上の体重減少
            印刷行("血清アルブミン値" & Index) = ._rpt_血清アルブミン値
            印刷行("褥瘡" & Index) = .褥瘡_有無

            印刷行("栄養補給法" & Index) = .栄養補給法
            印刷行("低栄養状態のリスク_その他" & Index) = .低栄養状態のリスク_その他
            印刷行("栄養補給の状況" & Index) = ._rpt_栄養補給の状況
            印刷行("必要栄養量" & Index) = ._rpt_必要栄養量
            印刷行("食事の留意事項" & Index) = ._rpt_食事の留意事項の有無
            印刷行("食事時の摂食嚥下状況" & Index) = ._rpt_食事時の摂食嚥下状況
            印刷行("食欲食事の満足感_食事に対する意識" & Index) = ._rpt_食欲食事の満足感_食事に対する意識
            印刷行("食生活状況等_その他" & Index) = .食生活状況等_その他

            印刷行("多職種による栄養ケアの課題" & Index) = ._rpt_多職種による栄養ケアの課題
            印刷行("特記事項" & Index) = .多職種による栄養ケアの課題_特記事項
            印刷行("評価判定_問題点" & Index) = ._rpt_評価判定_問題点
            印刷行("総合評価" & Index) = .総合評価
            印刷行("要介護度_病名_特記事項等" & Index) = .要介護度_病名_特記事項等
            印刷行("身体状況_栄養_食事に関する意向" & Index) = .身体状況_栄養_食事に関する意向
            印刷行("家族構成とキーパーソン" & Index) = .家族構成とキーパーソン

        End With


    End Sub

End Class
