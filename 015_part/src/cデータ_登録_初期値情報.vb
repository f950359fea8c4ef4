''' <summary>
''' The initial values (the one row of M_初期値情報) the screens start from.
''' </summary>
Public Class cデータ_登録_初期値情報
    Inherits cデータ_基本

    Public 議事録印刷時_判定会メンバー1, 議事録印刷時_判定会メンバー2, 議事録印刷時_判定会メンバー3, 議事録印刷時_判定会メンバー4, 議事録印刷時_判定会メンバー5 As String
    Public 議事録印刷時_判定会メンバー6, 議事録印刷時_判定会メンバー7, 議事録印刷時_判定会メンバー8, 議事録印刷時_判定会メンバー9, 議事録印刷時_判定会メンバー10 As String
    Public 判定会メンバー_職種別1, 判定会メンバー_職種別2, 判定会メンバー_職種別3, 判定会メンバー_職種別4 As String
    Public 判定会メンバー_職種別5, 判定会メンバー_職種別6, 判定会メンバー_職種別7, 判定会メンバー_職種別8 As String
    Public 食事_おやつ As String
    Public バイタル_初期値_脈拍_適正下限値, バイタル_初期値_脈拍_適正上限値, バイタル_初期値_呼吸_適正下限値, バイタル_初期値_呼吸_適正上限値 As String
    Public バイタル_初期値_血圧_適正下限値, バイタル_初期値_血圧_適正上限値, バイタル_初期値_体温_適正下限値, バイタル_初期値_体温_適正上限値 As String
    Public バイタル_初期値_酸素_適正下限値, バイタル_初期値_酸素_適正上限値, バイタル_初期値_血圧低_適正下限値, バイタル_初期値_血圧低_適正上限値 As String
    Public 食事時間_朝食, 食事時間_amおやつ, 食事時間_昼食, 食事時間_pmおやつ, 食事時間_夕食, 夜勤_終了時刻 As Date
    Public 療養食加算_食事箋記録連動 As String
    Public 各種登録情報_部屋情報の家賃を使う, TMSと利用者情報の連携を行う_新規登録, TMSと職員情報の連携を行う As Boolean
    Public 施設利用管理_事業所日報_ファイル名, 施設利用管理_事業所日報_ファイル名_日付形式 As String
    Public 日常業務_レポート_ファイル名, 日常業務_レポート_ファイル名_日付形式 As String
    ''' <summary>Charge codes (課金コード) a new long stay (入所) starts with.</summary>
    Public 施設_課金情報 As String
    ''' <summary>Charge codes a new short stay starts with.</summary>
    Public 施設_短期系_課金情報 As String
    Public 栄養ケア_交付者署名欄文章, 栄養ケア_利用者同意欄文章, 計画書2_利用者同意欄文章 As String
    Public 利用者状況提供サービスフラグ, バイタル画面_経過記録へ反映しない, 排泄管理画面_経過記録へ反映しない As Boolean
    Public 実績_初期値_暫定, 実績_初期値_請求対象外 As Boolean
    Public 食事記入リスト_朝食, 食事記入リスト_amおやつ, 食事記入リスト_昼食, 食事記入リスト_pmおやつ, 食事記入リスト_夕食 As Boolean
    Public 食事記入リスト印刷時_承認欄1, 食事記入リスト印刷時_承認欄2, 食事記入リスト印刷時_承認欄3 As String
    Public バイタル記入リスト印刷時_承認欄1, バイタル記入リスト印刷時_承認欄2, バイタル記入リスト印刷時_承認欄3 As String
    Public 介護経過記録読込み件数 As Integer
    Public 印刷_A3たて_左位置, 印刷_A3たて_上位置, 印刷_A3よこ_左位置, 印刷_A3よこ_上位置 As Integer
    Public 印刷_A4たて_左位置, 印刷_A4たて_上位置, 印刷_A4よこ_左位置, 印刷_A4よこ_上位置 As Integer
    Public 通所_65_アクティビティ実施, 通所_65_運動器機能向上, 通所_65_栄養改善, 通所_65_口腔機能向上, 通所_65_事業所評価 As Boolean
    Public 通所_66_運動器機能向上, 通所_66_栄養改善, 通所_66_口腔機能向上, 通所_66_事業所評価 As Boolean
    Public 短期_22_認知症ケア加算 As Boolean
    Public 短期_22_送迎, 短期_25_送迎 As String
    Public 各種登録情報_部屋情報に体制加算を設定する, 経過記録_内容_FCP入力方法, 経過記録_履歴保存 As Boolean
    Public 利用者請求_ショートステイ限度単位数超過時の食費居住費は保険単価で請求する As Boolean
    Public 施設_食事_主食区分1, 施設_食事_主食区分2, 施設_食事_主食区分3, 施設_食事_主食区分4, 施設_食事_主食区分5, 施設_食事_主食区分6, 施設_食事_主食区分7 As String
    Public 施設_食事_主食区分_パン食時1, 施設_食事_主食区分_パン食時2, 施設_食事_主食区分_パン食時3, 施設_食事_主食区分_パン食時4 As String
    Public 施設_食事_副食形態1, 施設_食事_副食形態2, 施設_食事_副食形態3, 施設_食事_副食形態4, 施設_食事_副食形態5, 食事_目安などコメント As String

    Public Sub New()
        Me.New(Nothing, "M_初期値情報")
    End Sub

    Public Sub New(itemList As List(Of cItemData), tblName As String)
        MyBase.New(itemList, tblName)
        For Each f As Reflection.FieldInfo In GetType(cデータ_登録_初期値情報).GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            ModifyList(f.Name)
        Next
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' Loads the one row through the cache's own connection.
    ''' </summary>
    Public Sub LoadDataキャッシュ専用()
        Dim ado As cAdo = fc.__キャッシュ読込み専用_AdoObj
        ado.GetRs_SelectAll(SQL_TblName, "", "")
        If ado.EOF Then
            ClearData()
        Else
            LoadData_Ado(ado)
        End If
    End Sub

    ''' <summary>
    ''' The row is written, then the cache is told the initial values changed.
    ''' </summary>
    Public Overrides Function SaveData_Ado(ByVal adoObj As cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        If Not MyBase.SaveData_Ado(adoObj, isNew) Then Return False
        mCashManager.Update管理情報_初期値情報(adoObj)
        Return True
    End Function

    ''' <summary>
    ''' Nothing in the program tells which of these values follow the office; none is changed.
    ''' </summary>
    Public Sub Set事業所情報から初期値情報の再設定()
    End Sub

    ''' <summary>
    ''' The charge codes a new stay of that service type starts with: short stays (2x) use
    ''' 施設_短期系_課金情報, the others 施設_課金情報.
    ''' </summary>
    Public Function Get付帯サービス初期値_コードリスト(iサービス種類 As Integer) As String
        Return If(iサービス種類 \ 10 = 2, 施設_短期系_課金情報, 施設_課金情報)
    End Function
End Class
