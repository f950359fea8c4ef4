' Holds one row of table T_利用者情報_負担額 as public fields, which the inherited base class reads and
' writes. Data2Screen snapshots the validity period and 制度, so Is保存時に新規追加確認必要 can later report a
' change to them. When a new row is saved, SaveData_Lock直後 fills PK_負担額 and FK_利用者 from the
' currently selected user. After a base save or delete succeeds, the user's management info is
' refreshed through mCashManager.
Option Strict On
Option Explicit On

Imports FCLib

Public Class cデータ_利用者_負担
    Inherits cデータ_基本

    Public ログ更新情報 As String
    Public PK_負担額 As String
    Public FK_利用者 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 制度 As String
    Public 制度_その他 As String
    Public 助成費の支給方法 As String
    Public 利用者負担割合_小数点付き As String
    Public 食費居住費負担割合_小数点付き As String
    Public 社福_食費のみ_軽減率 As Integer
    Public 社福_居住費のみ_軽減率 As Integer
    Public 交付年月日 As Date
    Public 有効期間_開始 As Date
    Public 有効期間_終了 As Date
    Public 段階 As String
    Public 特定負担限度額_食費 As Integer
    Public 特定負担限度額_ユニット型個室 As Integer
    Public 特定負担限度額_ユニット型準個室 As Integer
    Public 特定負担限度額_従来型個室 As Integer
    Public 特定負担限度額_多床室 As Integer
    Public 種類11_訪問介護 As Boolean
    Public 種類12_訪問入浴 As Boolean
    Public 種類13_訪問看護 As Boolean
    Public 種類14_訪問リハ As Boolean
    Public 種類15_通所介護 As Boolean
    Public 種類16_通所リハ As Boolean
    Public 種類17_用具貸与 As Boolean
    Public 種類21_短期生活 As Boolean
    Public 種類22_短期老健 As Boolean
    Public 種類23_短期医療 As Boolean
    Public 種類31_療養指導 As Boolean
    Public 種類32_痴呆共同 As Boolean
    Public 種類36_地域密着型特定施設 As Boolean
    Public 種類33_特定施設 As Boolean
    Public 種類43_サービス計画 As Boolean
    Public 種類51_老人福祉施設 As Boolean
    Public 種類54_小規模特養 As Boolean
    Public 種類52_老人保健施設 As Boolean
    Public 種類53_療養医療施設 As Boolean
    Public 種類71_地域密着夜間対応訪問介護 As Boolean
    Public 種類72_地域密着通所介護 As Boolean
    Public 種類73_小規模多機能 As Boolean
    Public 種類38_短期痴呆共同 As Boolean
    Public 種類27_特定施設短期利用 As Boolean
    Public 種類28_地域特定施設短期利用 As Boolean
    Public 種類2A_短期医療院 As Boolean
    Public 種類55_介護医療院 As Boolean
    Public 小数点以下の調整方法 As String
    Public 軽減額の算定方法 As String
    Public 備考 As String


    ''' <summary>
    ''' Baselines for the save-time change check. They keep their defaults until Data2Screen has
    ''' run.
    ''' </summary>
    Private mOld有効期間_開始 As Date
    Private mOld有効期間_終了 As Date
    Private mOld制度 As String

    ''' <summary>
    ''' Returns 1 to 3 only when 制度 converts to 4 and the food limit is exactly 300, 390 or 650. For
    ''' example, 制度 "4" with 390 gives 2. Any other 制度 value or amount gives 4.
    ''' </summary>
    Public ReadOnly Property _p食費_居住費_第n段階 As Integer
        Get
            If 4 <> fc.ToInt(制度, False) Then
                Return 4
            ElseIf 300 = mAdo.Null2Int(特定負担限度額_食費) Then
                Return 1
            ElseIf 390 = mAdo.Null2Int(特定負担限度額_食費) Then
                Return 2
            ElseIf 650 = mAdo.Null2Int(特定負担限度額_食費) Then
                Return 3
            Else
                Return 4
            End If
        End Get
    End Property

#Region "WebDB: MyPublicFieldList"
    ''' <summary>
    ''' Starts as an empty array, so UBound is -1 and the first read fills it by reflection. Later
    ''' reads reuse the shared array.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo = {}
    Public Shared ReadOnly Property MyPublicFieldList() As System.Reflection.FieldInfo()
        Get
            If UBound(mPublicFieldList) < 0 Then
                mPublicFieldList = New cデータ_利用者_負担().GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
#End Region

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public Sub New()
        ' With no item list, the instance is bound to the fixed table name.
        Me.New(Nothing, "T_利用者情報_負担額")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)

        '重複チェックをかけない
        ModifyList("PK_負担額")
        ModifyList("FK_利用者")
        ModifyList("食費居住費負担割合_小数点付き")
        ModifyList("段階")


    End Sub

    Public Overrides Sub ClearData()
        MyBase.ClearData()
    End Sub

    ''' <summary>
    ''' 画面表示用
    ''' </summary>
    Public Overrides Sub Data2Screen()

        MyBase.Data2Screen()

        ' Stored after the base call; these are the values the save-time check compares against.
        mOld有効期間_開始 = 有効期間_開始
        mOld有効期間_終了 = 有効期間_終了
        mOld制度 = 制度


    End Sub

    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        ' The function name serves as the return variable. If nothing changed, the function
        ' returns False and leaves oMsgInf untouched. If only 有効期間_終了 changed, it returns True and
        ' oMsgInf becomes "期間や制度".
        Is保存時に新規追加確認必要 = False
        If mOld有効期間_開始 <> 有効期間_開始 OrElse
            mOld有効期間_終了 <> 有効期間_終了 OrElse
            mOld制度 <> 制度 Then
            GoTo L_Yes
        End If
        Return False

L_Yes:
        Is保存時に新規追加確認必要 = True
        oMsgInf = "期間や制度"
    End Function

    ''' <summary>
    ''' 保存直前（ロックやトランザクションは自動的にかかる）
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <remarks></remarks>
    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        ' The key comes from the currently selected user, not from this record's FK_利用者.
        Dim Key利用者 As String = mFirstCare_共通情報.Selected利用者Key


        '値更新陛下
        Dim cash利用者 As cCashRiyosya = mCashManager.Get利用者情報(Key利用者)

        ' Existing rows keep their stored key; only new rows get PK_負担額 and FK_利用者 assigned here.
        If isNew Then
            '新規登録時には、管理用更新と識別用キー生成が必要

            Dim cHokensyo As cCashHokensyo = cash利用者.GetHokensyoInf(New Date(2099, 12, 31), False, "")
            ' Joins user key, insurer number, insured number and name with underscores; "K", "H",
            ' "N", "S" give "K_H_N_S".
            PK_負担額 = String.Format("{0}_{1}_{2}_{3}", Key利用者, cHokensyo.HokensyaNo, cHokensyo.HihoNo, cash利用者.simei)


            FK_利用者 = Key利用者

        End If

        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional isNew As Boolean = False) As Boolean

        If isNew Then
        End If

        If Not MyBase.SaveData_Ado(adoObj, isNew) Then
            Return False
        End If
        ' Runs only after the base save succeeded, with the same adoObj.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)

        Return True
    End Function

    ''' <summary>
    ''' 削除陛下と登録
    ''' </summary>
    ''' <param name="adoObj"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As cAdo) As Boolean
        If Not MyBase.DeleteData_Ado(adoObj) Then
            Return False
        End If
        ' As with saving, the refresh runs only after the base delete succeeds, keyed by this
        ' record's FK_利用者.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)

        Return True
    End Function
End Class
