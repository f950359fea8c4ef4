''' <summary>
''' Facility service plan: one monitoring evaluation of a sheet-2 row.
''' </summary>
Public Class cデータ_施設計画書_モニタリング評価
    Inherits cデータ_基本

    ''' <summary>
    ''' The seventeen public fields from FK_計画_基準 to 評価者名 are the same seventeen names that the
    ''' second constructor passes to ModifyList.
    ''' </summary>
    Public FK_計画_基準 As Integer
    Public FK_計画書2 As String
    Public FK_モニタリング総括_メイン As String
    Public FK_モニタリング評価 As String
    Public FK_利用者 As String
    Public 計画書番号 As Integer
    Public 計画書2番号 As Integer
    Public 評価日付 As Date
    Public 本人満足度 As String
    Public 家族満足度 As String
    Public 達成度 As String
    Public 継続 As String
    Public 所見 As String
    Public PK_モニタリング評価 As Integer
    Public 記録区分 As String
    Public 評価者 As String
    Public 評価者名 As String
    '■ Not stored.
    Public 利用者名 As String
    Public 設定画面ID As en.設定画面ID

    Public Sub New()
        Me.New(Nothing, "T_サービス計画_施設サービス計画_モニタリング評価")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        ' Each name in this array goes to ModifyList. 利用者名 and 設定画面ID are not in it.
        For Each s As String In {"FK_計画_基準", "FK_計画書2", "FK_モニタリング総括_メイン", "FK_モニタリング評価", "FK_利用者", "計画書番号", "計画書2番号",
                                 "評価日付", "本人満足度", "家族満足度", "達成度", "継続", "所見", "PK_モニタリング評価", "記録区分", "評価者", "評価者名"}
            Me.ModifyList(s)
        Next
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>A new evaluation is numbered: the summary's rows point at it (FK_モニタリング評価).</summary>
    Public Overrides Function SaveData_Lock直後(adoObj As cAdo, isNew As Boolean) As Boolean
        ' Only a new row is numbered, inside the save lock, from this table's PK_モニタリング評価 column.
        ' An existing row keeps its PK.
        If isNew Then PK_モニタリング評価 = Get最大_計画基準番号_改(adoObj, SQL_TblName, "PK_モニタリング評価", True)
        ' This returns True without calling the base SaveData_Lock直後, unlike the sheet classes.
        Return True
    End Function

    Public ReadOnly Property GetString記録者 As String
        Get
            ' The recorder shown is the evaluator's name, not the 評価者 code.
            Return 評価者名
        End Get
    End Property

    ''' <summary>The plan (sheet 1) this evaluation belongs to.</summary>
    Public Function Get計画書1() As cデータ_施設計画書_計画書1
        Dim d As New cデータ_施設計画書_計画書1
        ' Sheet 1 is found by FK_計画_基準 alone. The object is returned without checking whether a
        ' row matched.
        d.LoadData(mAdo.TBL_KEIKAKUSYO_1, mV4_Ado.SQL_検索_任意のキー("FK_計画_基準", FK_計画_基準), "")
        Return d
    End Function

    ''' <summary>The sheet-2 row this evaluation belongs to.</summary>
    Public Function Get計画書2() As cデータ_施設計画書_計画書2_行
        Dim d As New cデータ_施設計画書_計画書2_行
        ' FK_計画書2 is matched against PK_計画書2 within the same FK_計画_基準, so both keys must be set
        ' before calling.
        d.LoadData(mAdo.TBL_KEIKAKUSYO_2, mV4_Ado.SQL_検索_任意のキー("FK_計画_基準", FK_計画_基準) & " And " & mV4_Ado.SQL_検索_任意のキー("PK_計画書2", FK_計画書2), "")
        Return d
    End Function
End Class
