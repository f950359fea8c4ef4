''' <summary>
''' Holds one user's public-expense record, by default a row of M_利用者情報_公費, and remembers the shown
''' validity period and both public-expense numbers so a save can ask whether to add a new record.
''' For a new record, the key and owner are set right after locking, from the selected user and that
''' user's cached insurance data. Each successful save or delete then refreshes the user's cached
''' management data.
''' </summary>
Public Class cデータ_利用者_公費
    Inherits cデータ_基本
    '下記はすべてメニータブ用である
    Public ログ更新情報 As String
    Public PK_資格証明等 As String
    Public FK_利用者 As String

    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 公費負担者番号 As String
    Public 公費受給者番号 As String
    Public 制度 As String '対象とする制度名 

    Public 交付年月日 As DateTime '2004/02/19追加
    Public 認定年月日 As DateTime '2004/02/19追加
    Public 利用者負担額 As Integer '2004/02/19追加

    Public 有効期間_開始 As DateTime '' 2016/09/06 被保険者証の開始、終了日追加
    Public 有効期間_終了 As DateTime '' 2016/09/06 被保険者証の開始、終了日追加

    Private mOld有効期間_開始 As DateTime '' 2016/09/06 被保険者証の開始、終了日追加
    Private mOld有効期間_終了 As DateTime '' 2016/09/06 被保険者証の開始、終了日追加
    Private mOld公費負担者番号 As String
    Private mOld公費受給者番号 As String

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType
    End Function

    Public Sub New()
        MyClass.New(Nothing, "M_利用者情報_公費")
    End Sub
    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ModifyList("PK_資格証明等")
        ModifyList("FK_利用者")
    End Sub

    Public Overrides Sub ClearData()
        MyBase.ClearData()

    End Sub


    Public Overrides Sub Data2Screen()
        MyBase.Data2Screen()
        ' Taken after the base class fills the fields, so these hold the values as first shown and
        ' the check before saving compares edits against them.
        mOld有効期間_開始 = 有効期間_開始
        mOld有効期間_終了 = 有効期間_終了
        mOld公費負担者番号 = 公費負担者番号
        mOld公費受給者番号 = 公費受給者番号
    End Sub

    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        Is保存時に新規追加確認必要 = False
        ' A changed start or end falls through the empty branch to True; with the period
        ' unchanged, only a changed burden or recipient number asks. Example: same period, new
        ' 公費負担者番号, returns True.
        If mOld有効期間_開始 <> 有効期間_開始 OrElse mOld有効期間_終了 <> 有効期間_終了 Then

        ElseIf mOld公費負担者番号 = 公費負担者番号 AndAlso mOld公費受給者番号 = 公費受給者番号 Then
            GoTo 変更無し
        End If

        Is保存時に新規追加確認必要 = True
        oMsgInf = "期間など"
変更無し:
        Return Is保存時に新規追加確認必要
    End Function

    Public Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean
        Dim curKey As String = mFirstCare_共通情報.Selected利用者Key
        Dim curUserCache As cCashRiyosya = mCashManager.Get利用者情報(curKey)
        Dim hokenCache As cCashHokensyo
        If isNew Then
            hokenCache = curUserCache.GetHokensyoInf(#12/31/2099#, False, "") '' 2017/01/23 公費に被保険者番号追加の為

            ' Example: key K1, insurer 123, insured 456 and name gives K1_123_456_ followed by the
            ' name.
            PK_資格証明等 = String.Format("{0}_{1}_{2}_{3}", curKey, hokenCache.HokensyaNo, hokenCache.HihoNo, curUserCache.simei) '' 2017/01/23 被保険者番号追加の為
            FK_利用者 = curKey
        End If
        Return True
    End Function

    Public Overrides Function SaveData_Ado(ByVal adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If isNew Then
            ' 初期値を設定

        End If
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        ' Reached only after the base save succeeds.
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)
        Return True
    End Function
    Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False
        mCashManager.Update管理情報_利用者基本(adoObj, FK_利用者)
        Return True
    End Function

End Class
