''' <summary>
''' Holds one ICF assessment record for a facility resident and keeps its dependent plan records in
''' step with it. Its fields mirror the assessment table's columns, and the base class drives
''' loading and saving, with this class hooking in after the save lock, after saving and on delete.
''' On a new save it numbers the record, then either copies the linked plan rows from the source
''' assessment (when Is複写 is set) or creates blank linked rows. Every save writes the pre-admission
''' ID onto those linked rows, deleting removes the linked rows keyed by the same ID, and both save
''' and delete refresh the cached resident management info.
''' </summary>
Public Class cデータ_R4_6_ICFアセスメント
    Inherits cデータ_基本

    ''' <summary>
    ''' Returns the runtime type, so a subclass instance reports its own type rather than this
    ''' class.
    ''' </summary>
    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public FK_利用者 As String

    ''' <summary>
    ''' Key shared with the linked plan tables: SaveData_Lock直後 assigns it on a new save, and linked
    ''' rows are created, updated and deleted by it.
    ''' </summary>
    Public PK_作成ID_入所後 As String

    Public 作成基準日 As Date
    ''' <summary>
    ''' Per-resident sequence number, assigned on a new save from the selected resident's rows only.
    ''' </summary>
    Public 個人作成番号 As Integer
    ''' <summary>
    ''' Written onto every linked plan row at the end of each SaveData_Lock直後 call.
    ''' </summary>
    Public FK_作成ID_入所前 As String

    Public アセスメント時期 As String
    Public 入所月数 As String
    Public 評価日 As Date

    Public 障害老人自立度 As String
    Public 認知症自立度 As String
    Public 要介護度 As String

    Public 医療 As String
    Public 基本動作 As String
    Public 基本動作レベル As String
    Public 歩行移動 As String
    Public 歩行移動レベル As String
    Public 移動に用いる装具 As String
    Public オリエンテーション As String
    Public オリエンテーションレベル As String
    Public コミュニケーション As String
    Public コミュニケーションレベル As String
    Public 精神活動 As String
    Public 精神活動レベル As String
    Public 行動障害A As String
    Public 行動障害B As String
    Public 食事嚥下機能 As String
    Public 食事嚥下機能レベル As String
    Public 食事動作介助 As String
    Public 食事動作介助レベル As String
    Public 食事形態 As String
    Public 排泄動作 As String
    Public 排泄動作レベル As String
    Public 尿意 As String
    Public 便意 As String
    Public 排泄器具 As String
    Public 入浴動作 As String
    Public 入浴動作レベル As String
    Public 入浴手段 As String
    Public 口腔ケアレベル As String
    Public 口腔ケア As String
    Public 整容レベル As String
    Public 整容 As String
    Public 衣服レベル As String
    Public 衣服 As String

    Public 移動装具_1_T字杖 As Boolean
    Public 移動装具_2_器具 As Boolean
    Public 移動装具_3_歩行器 As Boolean
    Public 移動装具_4_しがみつき As Boolean
    Public 移動装具_5_車椅子 As Boolean
    Public 移動装具_6_リクライニング As Boolean
    Public 移動装具_7_介助 As Boolean

    Public 行動障害A_1_拒否 As Boolean
    Public 行動障害A_2_不安定 As Boolean
    Public 行動障害A_3_興奮 As Boolean
    Public 行動障害A_4_金切り声 As Boolean
    Public 行動障害A_5_破壊 As Boolean
    Public 行動障害A_6_物投げ As Boolean

    Public 行動障害B_1_食べ過ぎ As Boolean
    Public 行動障害B_2_タンス As Boolean
    Public 行動障害B_3_徘徊 As Boolean
    Public 行動障害B_4_昼寝 As Boolean
    Public 行動障害B_5_繰り返し As Boolean
    Public 行動障害B_6_尿失禁 As Boolean

    Public その他の行動障害 As String

    Public 現在の主食形態 As String
    Public 現在の副食形態 As String

    Public 排泄器具_1_ポータブル As Boolean
    Public 排泄器具_2_尿カテーテル As Boolean
    Public 排泄器具_3_人工肛門 As Boolean
    Public 排泄器具_4_おむつ As Boolean
    Public 排泄器具_5_尿意 As Boolean

    Public 入浴手段_1_一般浴 As Boolean
    Public 入浴手段_2_介助浴 As Boolean
    Public 入浴手段_3_座位機械浴 As Boolean
    Public 入浴手段_4_臥位機械浴 As Boolean

    ''' <summary>
    ''' These improvement-state fields are registered with ModifyList in the constructor and blanked
    ''' when a copy is saved.
    ''' </summary>
    Public 医療_改善状態 As String
    Public 基本動作_改善状態 As String
    Public 歩行移動_改善状態 As String
    Public オリエンテーション_改善状態 As String
    Public コミュニケーション_改善状態 As String
    Public 精神活動_改善状態 As String
    Public 食事嚥下機能_改善状態 As String
    Public 食事動作介助_改善状態 As String
    Public 排泄動作_改善状態 As String
    Public 尿意便意_改善状態 As String
    Public 入浴動作_改善状態 As String
    Public 口腔ケア_改善状態 As String
    Public 整容_改善状態 As String
    Public 衣服_改善状態 As String


    Public 早期訪問の情報 As String
    Public 特記事項 As String

    Private _Is複写 As Boolean = False
    ''' <summary>
    ''' When True, a new save copies linked plan rows from the record whose ID was held before
    ''' renumbering and clears the evaluation date and improvement states; when False, blank linked
    ''' rows are created instead.
    ''' </summary>
    Public Property Is複写 As Boolean
        Get
            Return Me._Is複写
        End Get
        Set(value As Boolean)
            Me._Is複写 = value
        End Set
    End Property


    Public Sub New()
        ' Binds the instance to the ICF assessment table with no item list.
        Call Me.New(Nothing, "T_施設利用管理_R4_6_ICFアセスメント")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        Call MyBase.New(itemList, tblName)
        ' The key fields and every improvement-state field go through the base class's ModifyList,
        ' after the base constructor has run.
        Me.ModifyList("FK_利用者")
        Me.ModifyList("PK_作成ID_入所後")
        Me.ModifyList("個人作成番号")

        Me.ModifyList("医療_改善状態")
        Me.ModifyList("基本動作_改善状態")
        Me.ModifyList("歩行移動_改善状態")
        Me.ModifyList("オリエンテーション_改善状態")
        Me.ModifyList("コミュニケーション_改善状態")
        Me.ModifyList("精神活動_改善状態")
        Me.ModifyList("食事嚥下機能_改善状態")
        Me.ModifyList("食事動作介助_改善状態")
        Me.ModifyList("排泄動作_改善状態")
        Me.ModifyList("尿意便意_改善状態")
        Me.ModifyList("入浴動作_改善状態")
        Me.ModifyList("口腔ケア_改善状態")
        Me.ModifyList("整容_改善状態")
        Me.ModifyList("衣服_改善状態")
    End Sub


    Public Overrides Function LoadData(Optional defaultTblName As String = "", Optional defaultFindStr As String = "", Optional defaultOrderStr As String = "") As Boolean
        ' Adds nothing beyond the base load; a failed base load returns False.
        If Not MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr) Then Return False

        Return True
    End Function


    Public Overrides Function SaveData_Lock直後(adoObj As FCLib.cAdo, isNew As Boolean) As Boolean

        ' The current ID is kept before renumbering because the copy branches look up source rows
        ' by the old ID.
        Dim 元ID = Me.PK_作成ID_入所後
        ' Linked tables keyed by PK_作成ID_入所後; DeleteData_Ado uses the same four tables.
        Dim createIDList() As String = {"T_施設利用管理_R4_7_総合計画書1", "T_施設利用管理_R4_8_総合計画書2", "T_施設利用管理_R4_9_週間サービス計画", "T_施設利用管理_R4_12_見直し判定"}
        If isNew Then

            ' Worked example: if the helper yields 42, "RD00000" & 42 is "RD0000042", and
            ' Right(...,6) leaves "000042", a six-character zero-padded number.
            Me.PK_作成ID_入所後 = Right("RD00000" & Val(Get最大_計画基準番号_改(adoObj, "T_施設利用管理_R4_6_ICFアセスメント", "PK_作成ID_入所後", True, "")), 6)
            ' The filter limits numbering to the selected resident's assessments.
            Me.個人作成番号 = Get最大_計画基準番号_改(adoObj, "T_施設利用管理_R4_6_ICFアセスメント", "個人作成番号", False, $"[FK_利用者] = '{Selected利用者Key}'")

            If Me.Is複写 Then
                ' A copy starts unevaluated, so the evaluation date and every improvement state
                ' are cleared on the new record's fields.
                Me.評価日 = Nothing

                Me.医療_改善状態 = ""
                Me.基本動作_改善状態 = ""
                Me.歩行移動_改善状態 = ""
                Me.オリエンテーション_改善状態 = ""
                Me.コミュニケーション_改善状態 = ""
                Me.精神活動_改善状態 = ""
                Me.食事嚥下機能_改善状態 = ""
                Me.食事動作介助_改善状態 = ""
                Me.排泄動作_改善状態 = ""
                Me.尿意便意_改善状態 = ""
                Me.入浴動作_改善状態 = ""
                Me.口腔ケア_改善状態 = ""
                Me.整容_改善状態 = ""
                Me.衣服_改善状態 = ""
            End If

            For Each id In createIDList
                ' Each copy branch loads the source row by the old ID, re-keys it to the new ID
                ' and number, gives it a fresh update key and appends it as a new row.
                If id = "T_施設利用管理_R4_7_総合計画書1" And Is複写 Then
                    Dim totalPlan1 As New cデータ_R4_7_総合計画書1
                    totalPlan1.LoadData(id, $"[PK_作成ID_入所後] = '{元ID}'", "")
                    totalPlan1.PK_作成ID_入所後 = Me.PK_作成ID_入所後
                    totalPlan1.個人作成番号 = Me.個人作成番号
                    totalPlan1.更新キー = Guid.NewGuid.ToString
                    ' Opening with the old-ID filter and then calling Append adds a new row; the
                    ' source row is left in place.
                    adoObj.GetRs_Update(id, $"[PK_作成ID_入所後] = '{元ID}'")
                    adoObj.Append()
                    adoObj.Save_1レコード(totalPlan1, cデータ_R4_7_総合計画書1.MyPublicFieldList)
                ElseIf id = "T_施設利用管理_R4_8_総合計画書2" And Is複写 Then
                    Dim totalPlan2 As New cデータ_R4_8_総合計画書2
                    totalPlan2.LoadData(id, $"[PK_作成ID_入所後] = '{元ID}'", "")
                    totalPlan2.PK_作成ID_入所後 = Me.PK_作成ID_入所後
                    totalPlan2.個人作成番号 = Me.個人作成番号
                    totalPlan2.更新キー = Guid.NewGuid.ToString
                    ' The copied plan starts with no creation or evaluation date.
                    totalPlan2.作成日 = Nothing
                    totalPlan2.評価日 = Nothing
                    adoObj.GetRs_Update(id, $"[PK_作成ID_入所後] = '{元ID}'")
                    adoObj.Append()
                    adoObj.Save_1レコード(totalPlan2, cデータ_R4_8_総合計画書2.MyPublicFieldList)

                    '内容
                    For Each dt As cデータ_R4_8_総合計画書2_内容 In cデータ_R4_8_総合計画書2.データ内容リスト
                        ' Content rows come from the class-level list rather than the totalPlan2
                        ' instance; each is re-pointed at the new ID and resident, and its
                        ' evaluation is cleared.
                        dt.FK_作成ID = Me.PK_作成ID_入所後
                        dt.FK_利用者 = Me.FK_利用者
                        dt.更新キー = Guid.NewGuid.ToString
                        dt.評価 = ""
                        adoObj.GetRs_Update("T_施設利用管理_R4_8_総合計画書2_内容", $"[FK_作成ID] = '{元ID}'")
                        adoObj.Append()
                        adoObj.Save_1レコード(dt, cデータ_R4_8_総合計画書2_内容.MyPublicFieldList)
                    Next dt
                ElseIf id = "T_施設利用管理_R4_9_週間サービス計画" And Is複写 Then
                    Dim plnWeek As New cデータ_R4_9_週間サービス計画
                    plnWeek.LoadData(id, $"[PK_作成ID_入所後] = '{元ID}'", "")
                    plnWeek.PK_作成ID_入所後 = Me.PK_作成ID_入所後
                    plnWeek.個人作成番号 = Me.個人作成番号
                    plnWeek.更新キー = Guid.NewGuid.ToString
                    adoObj.GetRs_Update(id, $"[PK_作成ID_入所後] = '{元ID}'")
                    adoObj.Append()
                    adoObj.Save_1レコード(plnWeek, cデータ_R4_9_週間サービス計画.MyPublicFieldList)

                    For Each db As c週間DB_計画書 In cデータ_R4_9_週間サービス計画.計画書_週間リスト
                        ' CInt turns the zero-padded ID into a number, e.g. "000042" becomes 42.
                        db.FK_計画_基準 = CInt(Me.PK_作成ID_入所後)
                        db.FK_利用者 = Me.FK_利用者
                        db.更新キー = Guid.NewGuid.ToString

                        adoObj.GetRs_Update("T_施設利用管理_R4_9_週間サービス計画_詳細", $"[FK_計画_基準] = '{db.FK_計画_基準}'")
                        adoObj.Append()
                        db.SaveData_Ado(adoObj)
                        ' Unlike the other copies, this loop saves through the row's own
                        ' SaveData_Ado and then calls Update explicitly.
                        adoObj.Update()
                    Next db
                Else
                    ' Reached for every table when not copying, and for the review-judgement table
                    ' even when copying; it appends a row holding only the resident, ID and
                    ' number.
                    adoObj.GetRs_Update(id, $"[PK_作成ID_入所後] = '{Me.PK_作成ID_入所後}'")
                    adoObj.Append()
                    adoObj.SetString("FK_利用者", Selected利用者Key)
                    adoObj.SetString("PK_作成ID_入所後", Me.PK_作成ID_入所後)
                    adoObj.SetInt("個人作成番号", Me.個人作成番号)
                    adoObj.Update()

                    If id = "T_施設利用管理_R4_8_総合計画書2" Then
                        ' A blank plan 2 gets three empty content rows sorted 1 to 3.
                        For i As Integer = 1 To 3
                            adoObj.GetRs_Update("T_施設利用管理_R4_8_総合計画書2_内容", $"[FK_作成ID] = '{Me.PK_作成ID_入所後}'")
                            adoObj.Append()
                            adoObj.SetString("FK_利用者", Selected利用者Key)
                            adoObj.SetString("FK_作成ID", Me.PK_作成ID_入所後)
                            adoObj.SetInt("ソート番号", i)
                            adoObj.Update()
                        Next i
                    ElseIf id = "T_施設利用管理_R4_12_見直し判定" Then
                        ' Sort numbers count only non-empty members: if only members 1 and 3 are
                        ' set, they get sort 1 and 2.
                        Dim sort As Integer = 1
                        With mCashManager.m初期値情報
                            ' The eight configured member IDs come from the cached initial
                            ' settings; empty entries are skipped below.
                            Dim confirmationList() As String = {.判定会メンバー_職種別1, .判定会メンバー_職種別2, .判定会メンバー_職種別3, .判定会メンバー_職種別4,
                                                                .判定会メンバー_職種別5, .判定会メンバー_職種別6, .判定会メンバー_職種別7, .判定会メンバー_職種別8}
                            For Each userID In confirmationList
                                If userID <> "" Then
                                    adoObj.GetRs_Update("T_施設利用管理_R4_4_判定会議_出席者", $"[FK_作成ID] = '{Me.PK_作成ID_入所後}'")
                                    adoObj.Append()
                                    adoObj.SetString("FK_利用者", Selected利用者Key)
                                    adoObj.SetString("FK_作成ID", Me.PK_作成ID_入所後)
                                    adoObj.SetString("出席者ID", userID)
                                    adoObj.SetInt("ソート番号", sort)
                                    adoObj.SetString("区分", "見直し")
                                    adoObj.Update()
                                    sort += 1
                                End If
                            Next userID

                        End With
                    End If
                End If
            Next id
        End If
        ' Runs on every save, new or not, after any linked rows have been created, so all of them
        ' carry the current pre-admission ID.
        For Each id In createIDList
            ' No Append here, so the opened linked rows are edited in place rather than added.
            adoObj.GetRs_Update(id, $"[PK_作成ID_入所後] = '{Me.PK_作成ID_入所後}'")
            adoObj.SetString("FK_作成ID_入所前", Me.FK_作成ID_入所前)
            adoObj.Update()
        Next id

        Return True
    End Function


    Public Overrides Function SaveData_Ado(adoObj As FCLib.cAdo, Optional isNew As Boolean = False) As Boolean

        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False

        ' The cached management info for the resident is refreshed only after the base save
        ' succeeds.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)

        Return True
    End Function

    Public Overrides Function DeleteData_Ado(adoObj As FCLib.cAdo) As Boolean
        ' Linked rows are removed only after the base delete succeeds.
        If Not MyBase.DeleteData_Ado(adoObj) Then Return False

        Dim delIDList() As String = {"T_施設利用管理_R4_7_総合計画書1", "T_施設利用管理_R4_8_総合計画書2", "T_施設利用管理_R4_9_週間サービス計画", "T_施設利用管理_R4_12_見直し判定"}
        For Each del In delIDList
            ' Removes the rows in each linked table that carry this record's ID.
            adoObj.GetRs_Update(del, $"[PK_作成ID_入所後] = '{Me.PK_作成ID_入所後}'")
            adoObj.Delete()
            adoObj.Update()
        Next del

        ' Refreshes the resident's cached management info after the linked rows are gone.
        mCashManager.Update管理情報_利用者基本(adoObj, Me.FK_利用者)
        Return True
    End Function

End Class
