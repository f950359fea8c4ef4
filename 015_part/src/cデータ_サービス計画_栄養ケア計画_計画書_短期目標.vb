' Represents one short-term goal row of a nutrition care plan, linked to its plan through
' FK_栄養ケア計画_計画書 and grouped by the 分類 text. The plan class loads these rows into its shared list,
' updates matched ones in place and inserts the rest. On insert, SaveData_Lock直後 here supplies the
' row's key and the selected user.
Imports FCLib

Public Class cデータ_サービス計画_栄養ケア計画_計画書_短期目標
    Inherits cデータ_基本

    Public 登録Seq番号 As Integer
    Public FK_利用者 As String
    Public 利用者氏名 As String
    Public PK_栄養ケア計画_計画書_短期目標 As Integer         '<----PKコード
    Public FK_栄養ケア計画_計画書 As Integer

    ''' <summary>
    ''' Stored as text, not as enum_分類; the plan's per-category list compares it with
    ''' en.enumToString of an enum_分類 value, so both must give identical strings.
    ''' </summary>
    Public 分類 As String
    ''' <summary> 分類</summary>
    Public Enum enum_分類
        栄養補給__食事 = 1
        ' Under Mono GetName gives this second name for 1, so 分類 stores "1.課題解決のための目標": keep both, in this order.
        課題解決のための目標 = 栄養補給__食事
        栄養食事相談 = 2
        多職種による課題の解決など = 3
    End Enum

    ''' <summary> 表示SEQ番号</summary>
    Public 表示SEQ番号 As Integer

    ''' <summary> 短期目標と期間(特記事項)</summary>
    Public 短期目標と期間 As String

    ''' <summary> 栄養ケアの具体的内容(項目)</summary>
    Public 栄養ケアの具体的内容 As String

    ''' <summary> 担当者</summary>
    Public 担当者 As String

    ''' <summary> 頻度</summary>
    Public 頻度 As String

    ''' <summary> 期間</summary>
    Public 期間 As String

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_栄養ケア計画_計画書_短期目標")
    End Sub
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("FK_利用者")
        ModifyList("利用者氏名")
        ModifyList("PK_栄養ケア計画_計画書_短期目標")
        ModifyList("FK_栄養ケア計画_計画書")
        ModifyList("分類")
        ModifyList("表示SEQ番号")
    End Sub


    ''' <summary> Insert直後にNewした主キーの確定</summary>
    ''' <returns>False：以後の処理を中止(SaveData_Ado自体False)</returns>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        ' New rows get their key from Get最大_計画基準番号_改 over the whole table with no filter, and
        ' their user key and name from the currently selected user; existing rows keep their
        ' values.
        If isNew Then
            PK_栄養ケア計画_計画書_短期目標 = mBrivariaModule.Get最大_計画基準番号_改(adoObj, SQL_TblName, "PK_栄養ケア計画_計画書_短期目標", True, "")
            FK_利用者 = mFirstCare_共通情報.Selected利用者Key
            利用者氏名 = mCashManager.Get利用者情報(FK_利用者).simei
        End If
        Return True
    End Function

End Class
