' Holds one intake record, keyed by PK_作成ID_入所前, together with its child lists: emergency
' contacts, past and current illnesses, care services, daily schedule, attachments and household
' members. LoadData loads the main row through the base class and then replaces each Shared child
' list with rows whose FK_作成ID equals that key. SaveData_Lock直後 does several things in order. For
' a new record it assigns the ID and the per-user number, then seeds or copies rows in the four
' linked assessment, comment, meeting and plan tables. It then stamps every child list with the
' record's keys, syncs each list through SaveData複数行, and finally raises an event that can cancel
' the save. The child lists are Shared, so every instance reads and writes the same lists, and
' they hold whatever the last LoadData or caller put there.
Option Strict Off
Option Explicit On
Imports System.Data

Public Class cデータ_R4_1_インテーク
    Inherits cデータ_基本

    '********************************************************************************
    'テーブル定義情報
    '********************************************************************************
    Public Overrides Function GetDataClassType() As Type
        ' Returns the runtime type, so a subclass instance reports its own type rather than this
        ' class.
        Return Me.GetType()
    End Function

    '********************************************************************************
    'プロパティー
    '********************************************************************************
    Public Property Is複写 As Boolean = False

    '********************************************************************************
    'フィールド
    '********************************************************************************
    '主キー
    Public FK_利用者 As String
    ''' <summary>
    ''' Child rows point back to this value through their FK_作成ID column. For a new record it is
    ''' replaced in SaveData_Lock直後 before anything is written.
    ''' </summary>
    Public PK_作成ID_入所前 As String

    '戻りデータ
    Public 登録日 As Date
    ''' <summary>
    ''' Set only for new records, from Get最大_計画基準番号_改 scoped to the selected user's rows.
    ''' </summary>
    Public 個人作成番号 As Integer

    '基本情報
    Public 区分 As String
    Public 利用状態 As String

    Public 本人_電話番号 As String
    Public 本人_携帯番号 As String
    Public 本人_住所_郵便番号 As String
    Public 本人_住所_都道府県 As String
    Public 本人_住所_市区町村 As String
    Public 本人_住所_その他 As String
    Public 本人_住所_その他2 As String
    Public 保証人_氏名 As String
    Public 保証人_続柄 As String
    Public 保証人_電話番号 As String
    Public 保証人_携帯番号 As String
    Public 保証人_住所_郵便番号 As String
    Public 保証人_住所_都道府県 As String
    Public 保証人_住所_市区町村 As String
    Public 保証人_住所_その他 As String
    Public 保証人_住所_その他2 As String
    Public 連絡先１_氏名 As String
    Public 連絡先１_続柄 As String
    Public 連絡先１_電話番号 As String
    Public 連絡先１_携帯番号 As String
    Public 連絡先１_住所_郵便番号 As String
    Public 連絡先１_住所_都道府県 As String
    Public 連絡先１_住所_市区町村 As String
    Public 連絡先１_住所_その他 As String
    Public 連絡先１_住所_その他2 As String
    Public 保険者番号 As String '保険者番号
    Public 被保険者番号 As String '被保険者番号
    Public 要介護状態区分等 As String '要介護状態区分等
    Public 利用者負担段階 As String '利用者負担段階
    Public 認定の有効期間_開始 As Date '認定の有効期間
    Public 認定の有効期間_終了 As Date '認定の有効期間
    Public 認知症自立度 As String '認知症自立度
    Public 障害自立度 As String '障害自立度
    Public 支援事業者_番号 As String '支援事業者番号
    Public 支援事業者_担当者 As String
    Public 保険者意見等 As String
    Public かかりつけ医 As String
    Public 既往歴_発症日時1 As String
    Public 既往歴_病名1 As String
    Public 既往歴_医療機関1 As String
    Public 既往歴_治療状況1 As String
    Public 現病名_発症日時1 As String
    Public 現病名_病名1 As String
    Public 現病名_医療機関1 As String
    Public 現病名_治療状況1 As String

    '生活状況
    Public 備考 As String
    Public 趣味嗜好 As String
    Public 生活史 As String
    Public 一週間の過ごし方 As String
    Public 現在の居所 As String

    '利用に向けた具体的検討
    Public 特記事項 As String
    Public 家族図 As String
    Public 在宅療養に関する状況 As String
    'サービス利用
    Public サービス利用の目的_日付 As String
    Public サービス利用の目的_利用形態 As String
    Public サービス利用の目的_本人 As String
    Public サービス利用の目的_家族 As String

    Public 介護サービス利用歴_種別1 As String
    Public 介護サービス利用歴_事業者1 As String
    Public 介護サービス利用歴_利用期間1 As String
    Public 介護サービス利用歴_備考1 As String
    Public 居宅ケアマネ連携状況 As String

    Public 添付ファイルKey As String
    Public 添付ファイル備考 As String

    Public 書類名 As String
    Public 不要 As Boolean
    Public 提出依頼 As Boolean
    Public 受領 As Boolean
    Public 確認返却 As Boolean

    Public 重要事項説明 As String

    Public リスク説明_転倒 As Boolean
    Public リスク説明_転落 As Boolean
    Public リスク説明_誤嚥 As Boolean
    Public リスク説明_離苑 As Boolean
    Public リスク説明_その他 As Boolean
    Public リスク説明_その他内容 As String

    Public 本シート合意 As String

    ''' <summary>
    ''' Shared across all instances. LoadData swaps in new lists, and SaveData_Lock直後 writes their
    ''' contents under the current instance's PK_作成ID_入所前.
    ''' </summary>
    Public Shared データ緊急連絡先リスト As New List(Of cデータ_R4_緊急連絡先)

    ''' <summary>
    ''' Both illness lists live in one table. They are told apart only by [区分] = '既往' or '現病', and
    ''' the load and save queries both filter on it.
    ''' </summary>
    Public Shared データ既往歴リスト As New List(Of cデータ_R4_病歴)
    Public Shared データ現病名リスト As New List(Of cデータ_R4_病歴)
    Public Shared データ介護サービスリスト As New List(Of cデータ_R4_介護サービス)
    ''' <summary>
    ''' Loaded with an empty order string, unlike the other child lists, which are ordered by
    ''' [ソート番号].
    ''' </summary>
    Public Shared データ_スケジュール_Data As New List(Of Myビュー_R4_一日の過ごし方.Myビュー_スケジュール_Data)
    Public Shared データ添付ファイルリスト As New List(Of cデータ_R4_添付ファイル)
    Public Shared データ同居家族リスト As New List(Of cデータ_R4_1インテーク_同居家族)

    ''' <summary>
    ''' Binds the instance to the intake table with no item list.
    ''' </summary>
    Public Sub New()
        Me.new(Nothing, "T_施設利用管理_R4_1_インテーク")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        '***************************************************************************
        '機能：クラス始動時の処理
        '
        '備考：
        '***************************************************************************
        MyBase.New(itemList, tblName)

        ' Each name is passed to the base class's ModifyList only after MyBase.New has finished.
        ModifyList("FK_利用者")
        ModifyList("PK_作成ID_入所前")
        ModifyList("個人作成番号")

        ModifyList("在宅環境の状況")
        ModifyList("添付ファイルKey")
    End Sub

    Public Overloads Overrides Function LoadData(Optional ByVal defaultTblName As String = "", Optional ByVal defaultFindStr As String = "", Optional ByVal defaultOrderStr As String = "") As Boolean
        ' If the base load fails, the method returns before the child lists are touched, so they
        ' keep their previous contents. Each child filter quotes PK_作成ID_入所前 as it stands after
        ' the base load.
        If Not MyBase.LoadData(defaultTblName, defaultFindStr, defaultOrderStr) Then Return False

        データ緊急連絡先リスト = New List(Of cデータ_R4_緊急連絡先)(MakeList(Of cデータ_R4_緊急連絡先)("T_施設利用管理_R4_1_インテーク_緊急連絡先", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前), "[ソート番号]", ""))

        データ既往歴リスト = New List(Of cデータ_R4_病歴)(MakeList(Of cデータ_R4_病歴)("T_施設利用管理_R4_1_インテーク_病歴", String.Format("[FK_作成ID] = '{0}' And [区分] = '{1}'", PK_作成ID_入所前, "既往"), "[ソート番号]", ""))
        データ現病名リスト = New List(Of cデータ_R4_病歴)(MakeList(Of cデータ_R4_病歴)("T_施設利用管理_R4_1_インテーク_病歴", String.Format("[FK_作成ID] = '{0}' And [区分] = '{1}'", PK_作成ID_入所前, "現病"), "[ソート番号]", ""))
        データ介護サービスリスト = New List(Of cデータ_R4_介護サービス)(MakeList(Of cデータ_R4_介護サービス)("T_施設利用管理_R4_1_インテーク_介護サービス", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前), "[ソート番号]", ""))
        データ_スケジュール_Data = New List(Of Myビュー_R4_一日の過ごし方.Myビュー_スケジュール_Data)(MakeList(Of Myビュー_R4_一日の過ごし方.Myビュー_スケジュール_Data)("T_施設利用管理_R4_1_インテーク_一日の過ごし方", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前), "", ""))
        データ添付ファイルリスト = New List(Of cデータ_R4_添付ファイル)(MakeList(Of cデータ_R4_添付ファイル)("T_施設利用管理_R4_1_インテーク_添付ファイル", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前), "[ソート番号]", ""))
        データ同居家族リスト = New List(Of cデータ_R4_1インテーク_同居家族)(MakeList(Of cデータ_R4_1インテーク_同居家族)("T_施設利用管理_R4_1_インテーク_同居家族", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前), "[ソート番号]", ""))
        Return True
    End Function

    ''' <summary>
    ''' Raised last in SaveData_Lock直後, after all child lists are saved. A handler that sets
    ''' isCancel to True makes that method return False.
    ''' </summary>
    Public Event _MySaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByRef isCancel As Boolean)
    Public Overloads Overrides Function SaveData_Lock直後(ByVal adoObj As FCLib.cAdo, ByVal isNew As Boolean) As Boolean
        Dim tmpKey As String
        If isNew Then
            ' Keeps the ID held before reassignment. When Is複写 is True, this is the source
            ' record's ID, and it is used to find the assessment and comment rows to copy.
            tmpKey = PK_作成ID_入所前
            ' The max value goes through Val, then is appended to "ID00000", and only the last six
            ' characters are kept. For example, 42 gives "ID0000042" and becomes "000042".
            PK_作成ID_入所前 = Microsoft.VisualBasic.Right("ID00000" & Val(Get最大値複数テーブル("T_施設利用管理_R4_1_インテーク", "T_施設利用管理_R4_1_インテーク", "PK_作成ID_入所前")), 6)
            個人作成番号 = Get最大_計画基準番号_改(adoObj, "T_施設利用管理_R4_1_インテーク", "個人作成番号", False, String.Format("[FK_利用者] = '{0}'", Selected利用者Key))

            ' A fresh record gets one blank household-member row with ソート番号 1. A copy instead
            ' relies on the in-memory データ同居家族リスト, which is saved further down.
            If Me.Is複写 = False Then
                adoObj.GetRs_Update("T_施設利用管理_R4_1_インテーク_同居家族", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))
                adoObj.Append()
                adoObj.SetString("FK_利用者", Selected利用者Key)
                adoObj.SetString("FK_作成ID", PK_作成ID_入所前)
                adoObj.SetInt("ソート番号", 1)
                adoObj.Update()
            End If
            ' These four tables each get one row keyed by the new PK_作成ID_入所前. DeleteData_Ado
            ' walks the same list.
            Dim tblAry = {"T_施設利用管理_R4_2_適正アセスメント", "T_施設利用管理_R4_3_専門職コメント", "T_施設利用管理_R4_4_判定会議", "T_施設利用管理_R4_5_暫定ケアプラン"}
            ' Eight member slots from the initial settings. Empty slots are skipped when rows are
            ' created, so only filled slots produce rows.
            Dim memberAry = {m初期値情報.判定会メンバー_職種別1,
                             m初期値情報.判定会メンバー_職種別2,
                             m初期値情報.判定会メンバー_職種別3,
                             m初期値情報.判定会メンバー_職種別4,
                             m初期値情報.判定会メンバー_職種別5,
                             m初期値情報.判定会メンバー_職種別6,
                             m初期値情報.判定会メンバー_職種別7,
                             m初期値情報.判定会メンバー_職種別8}
            For Each tblName In tblAry '適正化アセスメント等をインサート
                ' In copy mode, the source assessment is loaded by tmpKey, given the new ID, the
                ' new number and a new 更新キー, and appended as a new row.
                If tblName = "T_施設利用管理_R4_2_適正アセスメント" And Me.Is複写 Then
                    Dim retrinData As New cデータ_R4_2_適正アセスメント
                    retrinData.LoadData("T_施設利用管理_R4_2_適正アセスメント", String.Format("[PK_作成ID_入所前] = '{0}'", tmpKey), "")
                    retrinData.PK_作成ID_入所前 = PK_作成ID_入所前
                    retrinData.個人作成番号 = 個人作成番号
                    retrinData.更新キー = Guid.NewGuid.ToString
                    adoObj.GetRs_Update("T_施設利用管理_R4_2_適正アセスメント", String.Format("[PK_作成ID_入所前] = '{0}'", tmpKey))
                    adoObj.Append()
                    adoObj.Save_1レコード(retrinData, cデータ_R4_2_適正アセスメント.MyPublicFieldList)
                ElseIf tblName = "T_施設利用管理_R4_3_専門職コメント" And Me.Is複写 Then
                    ' Same copy as the assessment, but the loaded object also carries its comment
                    ' rows in データ行リスト, and those are copied next.
                    Dim retrinData As New cデータ_R4_3_専門職コメント
                    retrinData.LoadData("T_施設利用管理_R4_3_専門職コメント", String.Format("[PK_作成ID_入所前] = '{0}'", tmpKey), "")
                    retrinData.PK_作成ID_入所前 = PK_作成ID_入所前
                    retrinData.個人作成番号 = 個人作成番号
                    retrinData.更新キー = Guid.NewGuid.ToString
                    adoObj.GetRs_Update("T_施設利用管理_R4_3_専門職コメント", String.Format("[PK_作成ID_入所前] = '{0}'", tmpKey))
                    adoObj.Append()
                    adoObj.Save_1レコード(retrinData, cデータ_R4_3_専門職コメント.MyPublicFieldList)

                    ' The comment-row objects loaded with the source record are changed in place to
                    ' the new ID, user and 更新キー, then appended as the new record's rows.
                    For Each Row In retrinData.データ行リスト
                        Row.FK_作成ID = PK_作成ID_入所前
                        Row.FK_利用者 = FK_利用者
                        Row.更新キー = Guid.NewGuid.ToString
                        adoObj.GetRs_Update("T_施設利用管理_R4_3_専門職コメント行", String.Format("[FK_作成ID] = '{0}'", tmpKey))
                        adoObj.Append()
                        adoObj.Save_1レコード(Row, cデータ_R4_3_専門職コメント行.MyPublicFieldList)
                    Next

                Else '↑コピー☓初回時保存　以下実際にデータがある場合追加
                    adoObj.GetRs_Update(tblName, String.Format("[PK_作成ID_入所前] = '{0}'", PK_作成ID_入所前))
                    adoObj.Append()

                    adoObj.SetString("FK_利用者", Selected利用者Key)
                    adoObj.SetString("PK_作成ID_入所前", PK_作成ID_入所前)
                    adoObj.SetInt("個人作成番号", 個人作成番号)
                    adoObj.Update()

                    ' One comment row per filled member slot. ソート番号 counts only filled slots: with
                    ' slots 1 and 3 filled, the rows get 1 and 2.
                    If tblName = "T_施設利用管理_R4_3_専門職コメント" Then
                        Dim sortNum = 1
                        For Each iName In memberAry
                            If iName <> "" Then
                                adoObj.GetRs_Update("T_施設利用管理_R4_3_専門職コメント行", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))
                                adoObj.Append()
                                adoObj.SetString("FK_利用者", Selected利用者Key)
                                adoObj.SetString("FK_作成ID", PK_作成ID_入所前)
                                adoObj.SetString("担当者ID", iName)
                                adoObj.SetInt("ソート番号", sortNum)
                                adoObj.Update()
                                sortNum += 1
                            End If
                        Next
                    ElseIf tblName = "T_施設利用管理_R4_4_判定会議" Then
                        ' Attendees follow the same slot rule as the comment rows, and each is
                        ' tagged 区分 '利用'.
                        Dim sortNum = 1
                        For Each iName In memberAry
                            If iName <> "" Then
                                adoObj.GetRs_Update("T_施設利用管理_R4_4_判定会議_出席者", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))
                                adoObj.Append()
                                adoObj.SetString("FK_利用者", Selected利用者Key)
                                adoObj.SetString("FK_作成ID", PK_作成ID_入所前)
                                adoObj.SetString("出席者ID", iName)
                                adoObj.SetInt("ソート番号", sortNum)
                                adoObj.SetString("区分", "利用")
                                adoObj.Update()
                                sortNum += 1
                            End If
                        Next
                    ElseIf tblName = "T_施設利用管理_R4_5_暫定ケアプラン" Then '暫定ケアプランなのでインサート楽勝
                        ' Always exactly two content rows: リスク with ソート番号 1 and リハビリテーション with 2.
                        Dim sortNum As Integer = 1
                        Dim plan1Ary() = New String() {"リスク", "リハビリテーション"}
                        For Each iName In plan1Ary
                            adoObj.GetRs_Update("T_施設利用管理_R4_5_暫定ケアプラン_内容", String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))
                            adoObj.Append()
                            adoObj.SetString("FK_利用者", Selected利用者Key)
                            adoObj.SetString("FK_作成ID", PK_作成ID_入所前)

                            adoObj.SetString("暫定ケアプラン項目", iName)
                            adoObj.SetInt("ソート番号", sortNum)
                            adoObj.Update()
                            sortNum += 1
                        Next
                    End If
                End If
            Next

        End If
        ' Each value goes to _Myデータ保存 under the item name set just before it, so the name must be
        ' assigned first on every pair.
        Dim myHac As New MyHistoryCombo
        ' Every row is re-stamped with this record's user and ID, so that new or copied lists are
        ' saved under the current record. The seeding above used Selected利用者Key, while this uses
        ' the FK_利用者 field.
        For Each buf In データ緊急連絡先リスト
            buf.FK_利用者 = FK_利用者
            buf.FK_作成ID = PK_作成ID_入所前

            myHac._Myヒストリ項目名 = "続柄" : myHac._Myデータ保存(buf.連絡先_続柄)
            myHac._Myヒストリ項目名 = "都道府県" : myHac._Myデータ保存(buf.連絡先_住所_都道府県)
            myHac._Myヒストリ項目名 = "市区町村" : myHac._Myデータ保存(buf.連絡先_住所_市区町村)
        Next
        ' The select string and the find string must cover the same rows. Rows from the select
        ' that are missing from the list get deleted, and rows from the find are updated.
        SaveData複数行(adoObj, データ緊急連絡先リスト, "T_施設利用管理_R4_1_インテーク_緊急連絡先", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}'", "T_施設利用管理_R4_1_インテーク_緊急連絡先", FCLib.mAdo.AdoMakeSqlWhere("", False), PK_作成ID_入所前), String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))

        For Each buf In データ既往歴リスト
            buf.FK_利用者 = FK_利用者
            buf.FK_作成ID = PK_作成ID_入所前

            myHac._Myヒストリ項目名 = "病名" : myHac._Myデータ保存(buf.病名)
            myHac._Myヒストリ項目名 = "医療機関" : myHac._Myデータ保存(buf.医療機関)
        Next
        ' The 区分 '既往' filter keeps the sync to past-illness rows. Without it, the current-illness
        ' rows in the same table would be absent from this list and would be deleted.
        SaveData複数行(adoObj, データ既往歴リスト, "T_施設利用管理_R4_1_インテーク_病歴", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}' And [区分] = '{3}'", "T_施設利用管理_R4_1_インテーク_病歴", FCLib.mAdo.AdoMakeSqlWhere("", False), PK_作成ID_入所前, "既往"), String.Format("[FK_作成ID] = '{0}' And [区分] = '{1}'", PK_作成ID_入所前, "既往"))

        For Each buf In データ現病名リスト
            buf.FK_利用者 = FK_利用者
            buf.FK_作成ID = PK_作成ID_入所前

            myHac._Myヒストリ項目名 = "病名" : myHac._Myデータ保存(buf.病名)
            myHac._Myヒストリ項目名 = "医療機関" : myHac._Myデータ保存(buf.医療機関)
        Next
        ' Mirror of the past-illness sync with 区分 '現病', so each sync leaves the other kind's rows
        ' alone.
        SaveData複数行(adoObj, データ現病名リスト, "T_施設利用管理_R4_1_インテーク_病歴", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}' And [区分] = '{3}'", "T_施設利用管理_R4_1_インテーク_病歴", FCLib.mAdo.AdoMakeSqlWhere("", False), PK_作成ID_入所前, "現病"), String.Format("[FK_作成ID] = '{0}' And [区分] = '{1}'", PK_作成ID_入所前, "現病"))

        For Each buf In データ介護サービスリスト
            buf.FK_利用者 = FK_利用者
            buf.FK_作成ID = PK_作成ID_入所前

            myHac._Myヒストリ項目名 = "サービス種別" : myHac._Myデータ保存(buf.サービス種別)
            myHac._Myヒストリ項目名 = "サービス事業者" : myHac._Myデータ保存(buf.サービス事業者)
        Next
        SaveData複数行(adoObj, データ介護サービスリスト, "T_施設利用管理_R4_1_インテーク_介護サービス", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}'", "T_施設利用管理_R4_1_インテーク_介護サービス", FCLib.mAdo.AdoMakeSqlWhere("", False), PK_作成ID_入所前), String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))

        ' Schedule rows are only re-keyed; no history values are recorded for them.
        For Each buf In データ_スケジュール_Data
            buf.FK_利用者 = FK_利用者
            buf.FK_作成ID = PK_作成ID_入所前
        Next
        SaveData複数行(adoObj, データ_スケジュール_Data, "T_施設利用管理_R4_1_インテーク_一日の過ごし方", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}'", "T_施設利用管理_R4_1_インテーク_一日の過ごし方", FCLib.mAdo.AdoMakeSqlWhere("", False), PK_作成ID_入所前), String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))

        For Each buf In データ添付ファイルリスト
            buf.FK_利用者 = FK_利用者
            buf.FK_作成ID = PK_作成ID_入所前

            myHac._Myヒストリ項目名 = "R4_書類名" : myHac._Myデータ保存(buf.書類名)
        Next
        SaveData複数行(adoObj, データ添付ファイルリスト, "T_施設利用管理_R4_1_インテーク_添付ファイル", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}'", "T_施設利用管理_R4_1_インテーク_添付ファイル", FCLib.mAdo.AdoMakeSqlWhere("", False), PK_作成ID_入所前), String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))

        For Each buf In データ同居家族リスト
            buf.FK_利用者 = FK_利用者
            buf.FK_作成ID = PK_作成ID_入所前

            myHac._Myヒストリ項目名 = "続柄" : myHac._Myデータ保存(buf.続柄)
        Next
        SaveData複数行(adoObj, データ同居家族リスト, "T_施設利用管理_R4_1_インテーク_同居家族", String.Format("Select * From [{0}] {1} [FK_作成ID] = '{2}'", "T_施設利用管理_R4_1_インテーク_同居家族", FCLib.mAdo.AdoMakeSqlWhere("", False), PK_作成ID_入所前), String.Format("[FK_作成ID] = '{0}'", PK_作成ID_入所前))

        ' Runs only after every child list has been written, so a cancel can only change the
        ' return value.
        Dim isCancel = False
        RaiseEvent _MySaveData_Lock直後(adoObj, isCancel)
        If isCancel = True Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Syncs a table with dataList by 更新キー. Stored rows selected by iSqlStr whose key is not in the
    ''' list are deleted. Rows with a matching key are updated, and the remaining list items are
    ''' inserted under new keys. An empty dataList deletes every selected row. T must derive from
    ''' cデータ_基本, or the casts fail at run time.
    ''' </summary>
    Public Shared Function SaveData複数行(Of T As New)(ByVal adoObj As FCLib.cAdo, ByVal dataList As List(Of T), ByVal iTblName As String, ByVal iSqlStr As String, ByVal iFindStr As String) As Boolean
        ' Step 1 reads the stored rows selected by iSqlStr into new T instances. With Option
        ' Strict Off, the CObj value converts to cデータ_基本 implicitly.
        Dim tmpdataList As New List(Of T)
        adoObj.GetRs(iSqlStr)
        Do Until adoObj.EOF
            Dim retrinData As New T
            Dim tmp As cデータ_基本 = CObj(retrinData)
            tmp.LoadData_Ado(adoObj)
            tmpdataList.Add(retrinData)
            adoObj.MoveNext()
        Loop

        ' Collects the 更新キー of each stored row that has no list item with the same key. Each key
        ' is quoted with "'" and joined with ",".
        Dim delSqlStr As New FCLib.cSqlString
        ' A nested scan: each stored row is compared against every list item.
        For Each row In tmpdataList
            Dim crow As cデータ_基本 = CObj(row)

            Dim isFound As Boolean = False
            For Each iRow In dataList
                Dim tmpROw As cデータ_基本 = CObj(iRow)
                If crow.更新キー = tmpROw.更新キー Then
                    isFound = True
                    Exit For
                End If
            Next
            If isFound = False Then
                delSqlStr.Add(crow.更新キー, "'", ",", "")
            End If
        Next
        ' Nothing is deleted when every stored row still has a matching list item.
        If delSqlStr.IsEmpty = False Then
            adoObj.GetRs_Update(iTblName, delSqlStr.Text("更新キー", False, False))
            Do Until adoObj.EOF
                adoObj.Delete()
                adoObj.Update()
                adoObj.MoveNext()
            Loop
        End If

        ' Starts as every list item. Items that match a stored row are removed below, and those
        ' left over are inserted.
        Dim newAry As New List(Of cデータ_基本)
        For Each buf In dataList
            Dim c As cデータ_基本 = CObj(buf)
            newAry.Add(c)
        Next
        ' Re-queries with iFindStr after the deletes. Each stored row whose key matches a list
        ' item is overwritten from that item.
        adoObj.GetRs_Update(iTblName, iFindStr)
        Do Until adoObj.EOF
            For Each buf In dataList
                Dim c As cデータ_基本 = CObj(buf)
                If c.更新キー = adoObj.GetString("更新キー") Then
                    c.SaveData_Ado(adoObj, False)
                    newAry.Remove(c)
                End If
            Next
            adoObj.MoveNext()
        Loop

        ' Items with no matching stored row, such as new rows or rows copied from another record,
        ' are inserted.
        For Each buf In newAry
            ' A row saved as new gets its own key; a copied row still holds its source row's.
            buf.更新キー = ""
            buf.SaveData_Ado(adoObj, True)
        Next
        Return True
    End Function
    '********************************************************************************
    'パブリックファンクション
    '********************************************************************************
    Public Overrides Function SaveData_Ado(ByVal adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        ' Runs the base save first; the user management info is refreshed only if that save
        ' succeeds.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False

        Call Update管理情報_利用者基本(adoObj, FK_利用者)

        Return True
    End Function

    ''' <summary>
    ''' Runs the base delete first, then removes the linked rows from the four tables seeded on
    ''' creation.
    ''' </summary>
    Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False

        Dim tblAry = {"T_施設利用管理_R4_2_適正アセスメント", "T_施設利用管理_R4_3_専門職コメント", "T_施設利用管理_R4_4_判定会議", "T_施設利用管理_R4_5_暫定ケアプラン"}
        For i As Integer = 0 To tblAry.Length - 1
            adoObj.GetRs_Update(tblAry(i), String.Format("[PK_作成ID_入所前] = '{0}'", PK_作成ID_入所前))
            ' At most one row per table is deleted here, namely the first matching row. Update is
            ' still called when nothing matched.
            If adoObj.EOF = False Then
                adoObj.Delete()
            End If
            adoObj.Update()
        Next

        ' Refreshes the user's management info after the linked rows are gone, as SaveData_Ado
        ' does after a save.
        Call Update管理情報_利用者基本(adoObj, FK_利用者)

        Return True
    End Function

End Class
