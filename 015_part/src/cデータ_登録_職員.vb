' Holds one staff registration record for table "M_登録情報_職員" and moves it through the load, save
' and delete routines of cデータ_基本 using an FCLib.cAdo connection. On load it remembers the staff
' code that was read, so the save step can tell when the code has changed. Before each save it
' rebuilds every 種類 service flag from the matching 職員区分 string, then calls the base save. After a
' successful save or delete it refreshes the staff information held by mCashManager. Subscribers
' to _MySaveData_Lock直後 can cancel a save after the base lock step succeeds.
Option Explicit On

Public Class cデータ_登録_職員
    Inherits cデータ_基本

    Public ログ更新情報 As String
    Public 職員コード As String
    Public 職員名称_姓 As String
    Public 職員名称_名 As String
    Public 職員名称_姓F As String
    Public 職員名称_名F As String
    ''' <summary>
    ''' Reset to True by ClearData, so a cleared record counts as valid unless it is changed.
    ''' </summary>
    Public 有効フラグ As Boolean
    Public 無効理由 As String
    Public 性別 As String
    Public 生年月日 As Date
    Public 自宅電話番号 As String
    Public 携帯電話番号 As String
    Public ＦＡＸ番号 As String
    Public eメール As String
    Public 携帯メール As String
    Public 郵便番号 As String
    Public 都道府県 As String
    Public 市区町村 As String
    Public 住所 As String
    Public 住所その他2 As String
    Public 採用年月日 As Date
    Public 職種 As String
    Public 職種_施設長 As Boolean
    Public 職種_医師 As Boolean
    Public 職種_介護支援専門員 As Boolean
    Public 職種_看護師 As Boolean
    Public 職種_療法士 As Boolean
    Public 職種_介護員 As Boolean
    Public 職種_支援相談員 As Boolean
    Public 職種_管理栄養士 As Boolean
    Public 職種_その他 As Boolean
    Public 運転手 As Boolean

    ''' <summary>
    ''' Each of these strings decides one 種類 flag at save time; その他職員区分 feeds no flag here.
    ''' </summary>
    Public 職員区分43 As String
    Public 職員区分11 As String
    Public 職員区分12 As String
    Public 職員区分13 As String
    Public 職員区分14 As String
    Public 職員区分15 As String
    Public 職員区分16 As String
    Public 職員区分17 As String
    Public 職員区分71 As String
    Public 職員区分72 As String
    Public 職員区分31 As String
    Public 職員区分32 As String
    Public 職員区分36 As String
    Public 職員区分33 As String
    Public 職員区分22 As String
    Public 職員区分52 As String
    Public 職員区分21 As String
    Public 職員区分51 As String
    Public 職員区分54 As String
    Public 職員区分38 As String
    Public 職員区分27 As String
    Public 職員区分28 As String
    Public 職員区分2A As String
    Public 職員区分55 As String
    Public その他職員区分 As String

    ' R6.3.2 ADD START
    Public 常勤換算時間 As String
    ' R6.3.2 ADD E N D

    Public 対象年月 As Date
    Public 介護支援専門員番号 As String
    Public 介護支援専門員番号_有効期限 As Date

    Public 担当業務43_介護支援専門員 As Boolean
    Public 担当業務43_主任介護支援専門員 As Boolean
    Public 担当業務43_事務員 As Boolean
    Public 担当業務43_その他 As Boolean
    Public 担当業務43_その他名称 As String
    Public 担当業務43_管理者 As Boolean

    ''' <summary>
    ''' LoadData_Ado forces this to True whenever 種類11_訪問介護 was loaded as True.
    ''' </summary>
    Public 担当業務_訪問介護員 As Boolean
    Public 担当業務_サービス提供責任者 As Boolean
    Public 担当業務_事務員 As Boolean
    Public 担当業務_管理者 As Boolean

    Public 担当業務_看護師 As Boolean
    Public 担当業務_准看護師 As Boolean
    Public 担当業務_介護職員 As Boolean
    Public 担当業務_保健師 As Boolean
    Public 担当業務_助産師 As Boolean
    Public 担当業務_理学療法士 As Boolean
    Public 担当業務_作業療法士 As Boolean
    Public 担当業務_言語聴覚士 As Boolean
    Public 担当業務_生活相談員 As Boolean
    Public 担当業務_看護職員 As Boolean
    Public 担当業務_機能訓練指導員 As Boolean
    Public 担当業務_医師 As Boolean
    Public 担当業務_相談援助員 As Boolean
    Public 担当業務_訪福祉用具専門相談員 As Boolean

    Public 担当業務11_その他 As Boolean
    Public 担当業務11_その他名称 As String
    Public 担当業務12_その他 As Boolean
    Public 担当業務12_その他名称 As String
    Public 担当業務13_その他 As Boolean
    Public 担当業務13_その他名称 As String
    Public 担当業務14_その他 As Boolean
    Public 担当業務14_その他名称 As String
    Public 担当業務15_その他 As Boolean
    Public 担当業務15_その他名称 As String
    Public 担当業務16_その他 As Boolean
    Public 担当業務16_その他名称 As String
    Public 担当業務17_その他 As Boolean
    Public 担当業務17_その他名称 As String
    Public 担当業務71_その他 As Boolean
    Public 担当業務71_その他名称 As String
    Public 担当業務72_その他 As Boolean
    Public 担当業務72_その他名称 As String
    Public 担当業務31_その他 As Boolean
    Public 担当業務31_その他名称 As String

    Public 担当業務11_管理者 As Boolean
    Public 担当業務12_管理者 As Boolean
    Public 担当業務13_管理者 As Boolean
    Public 担当業務14_管理者 As Boolean
    Public 担当業務15_管理者 As Boolean
    Public 担当業務16_管理者 As Boolean
    Public 担当業務17_管理者 As Boolean
    Public 担当業務71_管理者 As Boolean
    Public 担当業務72_管理者 As Boolean
    Public 担当業務31_管理者 As Boolean


    Public 資格_医師 As Boolean
    Public 資格_歯科医師 As Boolean
    Public 資格_薬剤師 As Boolean
    Public 資格_保健師 As Boolean
    Public 資格_助産師 As Boolean
    Public 資格_看護師 As Boolean
    Public 資格_准看護師 As Boolean
    Public 資格_看護師及び准看護師 As Boolean
    Public 資格_理学療法士 As Boolean
    Public 資格_作業療法士 As Boolean
    Public 資格_言語聴覚士 As Boolean
    Public 資格_社会福祉士 As Boolean
    Public 資格_介護福祉士 As Boolean
    Public 資格_介護職員基礎研修 As Boolean
    Public 資格_視能訓練士 As Boolean
    Public 資格_義肢装具士 As Boolean
    Public 資格_歯科衛生士 As Boolean
    Public 資格_あん摩マッサージ指圧師 As Boolean
    Public 資格_はり師 As Boolean
    Public 資格_きゅう師 As Boolean
    Public 資格_柔道整復師 As Boolean
    Public 資格_栄養士 As Boolean
    Public 資格_管理栄養士 As Boolean
    Public 資格_精神保健福祉士 As Boolean
    Public 資格_その他 As Boolean
    Public 資格_その他名称 As String
    Public 資格_訪問介護員１級 As Boolean
    Public 資格_訪問介護員２級 As Boolean
    Public 資格_訪問介護員３級 As Boolean
    Public 資格_訪問介護員研修修了者 As Boolean
    Public 資格_厚生労働大臣講習会修了者 As Boolean
    Public 資格_都道府県知事講習会修了者 As Boolean
    Public 資格_介護支援専門員 As Boolean

    ''' <summary>
    ''' Every 種類 flag is overwritten by SaveData_Ado from its 職員区分 string, so setting a flag
    ''' directly before saving has no lasting effect.
    ''' </summary>
    Public 種類11_訪問介護 As Boolean           '追加 No.7 訪問で使用する場合チェック。

    Public 種類12_訪問入浴 As Boolean
    Public 種類13_訪問看護 As Boolean
    Public 種類14_訪問リハ As Boolean
    Public 種類15_通所介護 As Boolean
    Public 種類16_通所リハ As Boolean
    Public 種類17_用具貸与 As Boolean
    Public 種類21_短期生活 As Boolean
    Public 種類31_療養指導 As Boolean
    Public 種類32_痴呆共同 As Boolean
    Public 種類36_地域密着型特定施設 As Boolean
    Public 種類33_特定施設 As Boolean
    Public 種類51_老人福祉施設 As Boolean
    Public 種類54_小規模特養 As Boolean
    Public 種類71_夜間対応型訪問介護 As Boolean
    Public 種類72_地域密着型通所介護 As Boolean
    Public 種類22_短期老健 As Boolean
    Public 種類52_老人保健施設 As Boolean
    Public 種類38_短期痴呆共同 As Boolean

    Public 種類27_短期特定施設 As Boolean
    Public 種類28_短期地域密着型特定施設 As Boolean
    Public 種類43_サービス計画 As Boolean
    Public 種類2A_短期医療院 As Boolean
    Public 種類55_介護医療院 As Boolean

    Public 写真データKey As String

    ''' <summary>
    ''' Returns the runtime type, so a subclass reports its own type and not this class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' The default constructor passes no item list and the fixed staff table name to the main
    ''' constructor.
    ''' </summary>
    Public Sub New()
        MyClass.New(Nothing, "M_登録情報_職員")
    End Sub

    ''' <summary>
    ''' After base construction, the listed 種類 field names are each passed to the base ModifyList;
    ''' 種類31, 38, 27 and 28 are not among them.
    ''' </summary>
    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)

        '追加
        MyBase.ModifyList("種類43_サービス計画")
        MyBase.ModifyList("種類11_訪問介護")
        MyBase.ModifyList("種類12_訪問入浴")
        MyBase.ModifyList("種類13_訪問看護")
        MyBase.ModifyList("種類14_訪問リハ")
        MyBase.ModifyList("種類15_通所介護")
        MyBase.ModifyList("種類16_通所リハ")
        MyBase.ModifyList("種類17_用具貸与")
        MyBase.ModifyList("種類71_夜間対応型訪問介護")
        MyBase.ModifyList("種類72_地域密着型通所介護")
        MyBase.ModifyList("種類32_痴呆共同")
        MyBase.ModifyList("種類33_特定施設")
        MyBase.ModifyList("種類36_地域密着型特定施設")
        MyBase.ModifyList("種類22_短期老健")
        MyBase.ModifyList("種類52_老人保健施設")
        MyBase.ModifyList("種類21_短期生活")
        MyBase.ModifyList("種類51_老人福祉施設")
        MyBase.ModifyList("種類54_小規模特養")
        MyBase.ModifyList("種類2A_短期医療院")
        MyBase.ModifyList("種類55_介護医療院")

    End Sub
    ''' <summary>
    ''' The base clears the fields first, then the valid flag is set again, so the True is not lost.
    ''' </summary>
    Public Overrides Sub ClearData()
        MyBase.ClearData()
        有効フラグ = True
    End Sub
    ''' <summary>
    ''' Staff code as last loaded; it stays "" before any load or after a failed load, and
    ''' Is保存時に新規追加確認必要 compares against it.
    ''' </summary>
    Private m更新チェック用_職員コード As String
    ''' <summary>
    ''' The snapshot is reset before loading, so a failed load cannot leave an older code behind. If
    ''' the base load fails, the function returns its default False. On success it records the code
    ''' and makes the home-care worker duty agree with the loaded service flag.
    ''' </summary>
    Public Overrides Function LoadData_Ado(adoObj As FCLib.cAdo) As Boolean
        m更新チェック用_職員コード = ""
        If MyBase.LoadData_Ado(adoObj) = True Then
            m更新チェック用_職員コード = 職員コード
            LoadData_Ado = True
            If 種類11_訪問介護 Then
                If 担当業務_訪問介護員 = False Then
                    担当業務_訪問介護員 = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns True and puts the field name in oMsgInf when the current code differs from the
    ''' loaded one. For example, loaded "A001" then edited to "A002" gives True with "職員コード". A
    ''' record never loaded has snapshot "", so any non-empty code also gives True. Otherwise the
    ''' function returns False and leaves oMsgInf unchanged.
    ''' </summary>
    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        If m更新チェック用_職員コード <> 職員コード Then
            oMsgInf = "職員コード"
            Is保存時に新規追加確認必要 = True
        End If
    End Function


    ''' <summary>
    ''' Raised only after the base lock step succeeds; a handler sets isCancel to True to stop the
    ''' save.
    ''' </summary>
    Public Event _MySaveData_Lock直後(adoObj As FCLib.cAdo, ByRef isCancel As Boolean)

    ''' <summary>
    ''' The base result is stored first, so a failed base lock returns False without raising the
    ''' event. A cancel from a handler turns a success into False.
    ''' </summary>
    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean
        SaveData_Lock直後 = MyBase.SaveData_Lock直後(adoObj, isNew)

        If SaveData_Lock直後 Then
            Dim mIsCancel As Boolean = False

            RaiseEvent _MySaveData_Lock直後(adoObj, mIsCancel)

            If mIsCancel Then
                SaveData_Lock直後 = False
                Exit Function
            End If

        End If

    End Function

    ''' <summary>
    ''' Each 種類 flag becomes False when its 職員区分 is empty or "なし", and True for any other text. For
    ''' example, 職員区分15 = "なし" gives 種類15_通所介護 = False, while 職員区分15 = "X" gives True. In VB a
    ''' Nothing string equals "", so an unset 職員区分 also gives False. The flags are set before the
    ''' base save so the saved values match.
    ''' </summary>
    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean
        If isNew Then
        End If
        種類43_サービス計画 = If(職員区分43 = "" OrElse 職員区分43 = "なし", False, True)

        種類11_訪問介護 = If(職員区分11 = "" OrElse 職員区分11 = "なし", False, True)
        種類12_訪問入浴 = If(職員区分12 = "" OrElse 職員区分12 = "なし", False, True)
        種類13_訪問看護 = If(職員区分13 = "" OrElse 職員区分13 = "なし", False, True)
        種類14_訪問リハ = If(職員区分14 = "" OrElse 職員区分14 = "なし", False, True)
        種類15_通所介護 = If(職員区分15 = "" OrElse 職員区分15 = "なし", False, True)
        種類16_通所リハ = If(職員区分16 = "" OrElse 職員区分16 = "なし", False, True)
        種類17_用具貸与 = If(職員区分17 = "" OrElse 職員区分17 = "なし", False, True)

        種類71_夜間対応型訪問介護 = If(職員区分71 = "" OrElse 職員区分71 = "なし", False, True)
        種類72_地域密着型通所介護 = If(職員区分72 = "" OrElse 職員区分72 = "なし", False, True)

        種類31_療養指導 = If(職員区分31 = "" OrElse 職員区分31 = "なし", False, True)
        種類32_痴呆共同 = If(職員区分32 = "" OrElse 職員区分32 = "なし", False, True)
        種類33_特定施設 = If(職員区分33 = "" OrElse 職員区分33 = "なし", False, True)
        種類36_地域密着型特定施設 = If(職員区分36 = "" OrElse 職員区分36 = "なし", False, True)

        種類22_短期老健 = If(職員区分22 = "" OrElse 職員区分22 = "なし", False, True)
        種類52_老人保健施設 = If(職員区分52 = "" OrElse 職員区分52 = "なし", False, True)

        種類21_短期生活 = If(職員区分21 = "" OrElse 職員区分21 = "なし", False, True)
        種類51_老人福祉施設 = If(職員区分51 = "" OrElse 職員区分51 = "なし", False, True)
        種類54_小規模特養 = If(職員区分54 = "" OrElse 職員区分54 = "なし", False, True)
        ' R6.3.25 ADD START
        種類38_短期痴呆共同 = If(職員区分38 = "" OrElse 職員区分38 = "なし", False, True)
        種類27_短期特定施設 = If(職員区分27 = "" OrElse 職員区分27 = "なし", False, True)
        種類28_短期地域密着型特定施設 = If(職員区分28 = "" OrElse 職員区分28 = "なし", False, True)
        ' R6.3.25 ADD E N D

        '介護医療院
        種類2A_短期医療院 = If(職員区分2A = "" OrElse 職員区分2A = "なし", False, True)
        種類55_介護医療院 = If(職員区分55 = "" OrElse 職員区分55 = "なし", False, True)

        ' The function returns early when the base save fails, so the cache is refreshed only
        ' after a successful write.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        ' The refresh uses the same adoObj as the save, so mCashManager sees the staff information
        ' just written.
        Call mCashManager.Update管理情報_職員情報(adoObj)

        Return True
    End Function

    Public Overrides Function DeleteData_Ado(adoObj As FCLib.cAdo) As Boolean

        ' As with saving, the cache refresh runs only after the base delete succeeds.
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False
        Call mCashManager.Update管理情報_職員情報(adoObj)

        Return True
    End Function

End Class
