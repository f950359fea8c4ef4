' Holds one daily-work report or contact entry and, for new rows, can copy it into two other
' tables. SaveData treats the row as new only when 更新キー is empty, forces the table to T_日常業務_報告連絡
' and numbers a new row within its date before calling the base save. SaveData_Lock直後 receives an
' open adoObj. On new rows only, it appends the entry to the support-history table when Is支援経過にも反映
' is set and to the caution table when Is注意事項にも反映 is set. Each copy is numbered per user.
Imports FCLib
Imports cデータ_Ca支援経過 = 施設版.cデータ_ケア記録用_経過記録

Public Class cデータ_日常業務_報告と連絡
    Inherits cデータ_基本

    Public FK_利用者 As String
    Public 年月日 As Date
    Public 時刻 As Date
    Public Seq番号 As Integer
    Public 分類 As String
    Public 報告者 As String
    Public 報告連絡内容 As String
    Public 表示区分 As String
    Public 表示色 As String

    Public 姓名 As String

    ''' <summary>
    ''' Both flags start False, so nothing is copied unless they are set before a new entry is
    ''' saved.
    ''' </summary>
    Private mIs注意事項にも反映 As Boolean
    Private mIs支援経過にも反映 As Boolean

    Public Property Is注意事項にも反映 As Boolean
        Get
            Return mIs注意事項にも反映
        End Get
        Set(value As Boolean)
            mIs注意事項にも反映 = value
        End Set
    End Property

    Public Property Is支援経過にも反映 As Boolean
        Get
            Return mIs支援経過にも反映
        End Get
        Set(value As Boolean)
            mIs支援経過にも反映 = value
        End Set
    End Property

#Region " コンストラクタ"

    Sub New()
        ' The parameterless form passes no item list and the name M_利用者_個人 to the base, but
        ' SaveData still saves to T_日常業務_報告連絡.
        Me.New(Nothing, "M_利用者_個人")
    End Sub

    Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        ModifyList("FK_利用者")
        ModifyList("姓名")
        ModifyList("Seq番号")
        ModifyList("年月日")
        ModifyList("時刻")

    End Sub


    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function
#End Region

    Public Overrides Function SaveData(ByVal isNew As Boolean, Optional ByVal defaultTblName As String = "", Optional ByVal defaultUniqueKey As String = "") As Boolean

        ' The isNew argument is ignored, so a record loaded with a key is always updated, whatever
        ' the caller passed.
        isNew = (更新キー = "")

        defaultTblName = "T_日常業務_報告連絡"

        If isNew Then
        With fc.AdoObj_Seq
            ' Seq番号 is that date's maximum plus one. If rows 1 to 3 exist the new value is 4, and
            ' if none exist Null2Int gives 0, so the value is 1. This runs only for new rows;
            ' updates keep their existing number.
            .GetRs(String.Format("Select Max([{0}]) As Cnt From [{1}] {2} [{3}] ='{4}'", NameOf(Seq番号), defaultTblName, mAdo.AdoMakeSqlWhere(), NameOf(年月日), fc.d日付関係.西暦YMD(年月日)))
            Seq番号 = mAdo.Null2Int(.GetInt("Cnt")) + 1
        End With
        End If

        SaveData = MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)

    End Function


    ''' <summary>
    ''' Returns True in every case. Each copy takes 分類, 報告者 and 報告連絡内容 from this entry and 姓名 from
    ''' the cached user info. Its Seq番号 is that user's maximum in the target table plus one, so
    ''' copies 1 to 5 lead to 6 and a first copy gets 1.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean

        If isNew Then
            'データ追加時処理にて追加

            If Is支援経過にも反映 Then
                '支援経過へ書き込み

                Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
                Dim 最大Seq番号 As Integer

                With adoObj
                    ' This is numbered per user across all dates, unlike the per-date number in
                    ' SaveData. Quotes in the key are doubled so that it stays inside the literal.
                    .GetRs(String.Format("Select Max([{0}]) as Cnt From [{1}] {2} [{3}] = '{4}'", NameOf(Seq番号), FCLib.mAdo.TBL_KAIGOSHIENKEIKA, mAdo.AdoMakeSqlWhere(), NameOf(FK_利用者), Replace(Me.FK_利用者, "'", "''")))
                    最大Seq番号 = mAdo.Null2Int(.GetInt("Cnt"))

                    .GetRs_Update(FCLib.mAdo.TBL_KAIGOSHIENKEIKA, "[更新キー] Is Not Null")
                    .Append()
                    .SetInt(NameOf(Seq番号), 最大Seq番号 + 1)
                    ' The value is 支援 in 居宅支援 mode and 提供 otherwise.
                    .SetString(NameOf(cデータ_Ca支援経過.サービス名称), CStr(IIf(FCLib.fc.Is居宅支援モード, "支援", "提供")))
                    .SetString(NameOf(cデータ_Ca支援経過.FK_利用者), Me.FK_利用者)
                    .SetString(NameOf(cデータ_Ca支援経過.姓名), 利用者.simei)
                    .SetDate(NameOf(cデータ_Ca支援経過.年月日), Me.年月日)
                    ' Only the time survives: the 時間HM text of 時刻 is joined to the fixed date
                    ' 2099-01-01.
                    .SetDate(NameOf(cデータ_Ca支援経過.時刻), FCLib.DateJp.CDate("2099-01-01 " & FCLib.fc.d日付関係.時間HM(Me.時刻)))
                    .SetBoolean(NameOf(cデータ_Ca支援経過.印刷オプション), True)
                    .SetString(NameOf(cデータ_Ca支援経過.分類), Me.分類)
                    .SetString(NameOf(cデータ_Ca支援経過.報告者), Me.報告者)
                    .SetString(NameOf(cデータ_Ca支援経過.支援経過内容), Me.報告連絡内容)
                    .Update()
                End With
            End If

            If Is注意事項にも反映 Then
                '注意事項へ書き込み
                Dim 利用者 As cCashRiyosya = mCashManager.Get利用者情報(Me.FK_利用者)
                Dim 最大Seq番号 As Integer

                With adoObj
                    .GetRs(String.Format("Select Max([{0}]) as Cnt From [{1}] {2} [{3}] = '{4}'", NameOf(Seq番号), "T_利用者情報_注意事項", mAdo.AdoMakeSqlWhere(), NameOf(FK_利用者), Replace(Me.FK_利用者, "'", "''")))
                    最大Seq番号 = mAdo.Null2Int(.GetInt("Cnt"))

                    .GetRs_Update("T_利用者情報_注意事項", "[更新キー] Is Not Null")
                    .Append()
                    .SetInt(NameOf(Seq番号), 最大Seq番号 + 1)
                    ' The caution copy gets an empty 区分 and, unlike the support-history copy, no
                    ' time.
                    .SetString(NameOf(cデータ_利用者_注意事項.区分), "")
                    .SetString(NameOf(cデータ_利用者_注意事項.FK_利用者), Me.FK_利用者)
                    .SetString(NameOf(cデータ_利用者_注意事項.姓名), 利用者.simei)
                    .SetDate(NameOf(cデータ_利用者_注意事項.年月日), Me.年月日)
                    .SetString(NameOf(cデータ_利用者_注意事項.分類), Me.分類)
                    .SetString(NameOf(cデータ_利用者_注意事項.報告者), Me.報告者)
                    .SetString(NameOf(cデータ_利用者_注意事項.内容), Me.報告連絡内容)
                    .Update()
                End With
            End If
        End If


        Return True
    End Function
End Class
