''' <summary>
''' Shared enums for print options, business diary permissions and creation modes, and ICF scale
''' output items live in this module. Beside it are plain value structures for the business income
''' trend table, holding burden data, totals and usage counts, and a key structure for billing
''' calculation results. None of these has behaviour: each enum member takes its ordinal from
''' declaration order starting at 0, and each structure is copied field by field on assignment.
''' </summary>
Module en_Brivaria
#Region "介護１－２－２　支援経過"
    ''' <summary>
    ''' 支援経過の印刷順序欄
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum 支援経過_印刷順序
        番号降順
        日付昇順
        日付降順
    End Enum
#End Region

    ''' <summary>
    ''' No values are given, so A4三枚 is 0, A4二枚 is 1 and 両方 is 2; reordering the members changes any
    ''' stored or compared numbers.
    ''' </summary>
    Public Enum 支援計画表印刷形式
        A4三枚
        A4二枚
        両方
    End Enum

#Region "業務日誌"
    ''' <summary>
    ''' The members run from full viewing (0) to no viewing (2).
    ''' </summary>
    Public Enum 業務日誌_ログインユーザ権限
        閲覧可
        閲覧予定のみ可
        閲覧不可
    End Enum

    Public Enum 業務日誌_作成モード
        参照
        作成
        ひな型
    End Enum
#End Region

    Public Enum 計画書1署名欄印刷モード
        両方
        交付のみ
        同意のみ
        印刷しない
    End Enum

#Region "訪問看護計画書"
    ''' <summary>
    ''' 訪問看護計画書の印刷対象
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum 訪問看護計画書_印刷種別
        事業所
        利用者
        医師
    End Enum
#End Region
#Region "ICFスケール(出力用)"
    ''' <summary>
    ''' The twelve items are numbered 0 to 11 in declaration order, so any output that is indexed by
    ''' these values depends on this order.
    ''' </summary>
    Public Enum enumR4_ICFスケール
        S2基本動作
        S3a歩行移動
        S4a認知機能オリエンテーション
        S4b認知機能コミュニケーション
        S4c認知機能精神活動
        S5a食事嚥下機能
        S5b食事動作および食事介助
        S6a排泄の動作
        S7a入浴動作
        S8a整容口腔ケア
        S8b整容整容
        S8c整容衣服
    End Enum
#End Region
End Module

#Region "事業収入推移表"
''' <summary>
''' 事業収入推移表用構造体（負担額情報）
''' </summary>
''' <remarks></remarks>
Public Structure stデータ_負担額データ
    ''' <summary>
    ''' As a Structure, an unset instance holds Nothing in its strings, 0 in its integers and the
    ''' default Date in its dates.
    ''' </summary>
    Public FK_利用者 As String
    Public 保険者番号 As String
    Public 被保険者番号 As String
    Public 制度 As String
    Public 制度_その他 As String
    Public 助成費の支給方法 As String
    Public 小数点以下の調整方法 As String
    Public 軽減額の算定方法 As String
    ''' <summary>
    ''' Several amounts come in pairs: an Integer field and a String "_小数点付き" field.
    ''' </summary>
    Public 食事負担額 As Integer
    Public 食事負担額_小数点付き As String
    Public 利用者負担割合 As Integer
    Public 利用者負担割合_小数点付き As String
    Public 食費居住費負担割合_小数点付き As String
    Public 社福_食費のみ_軽減率 As Integer
    Public 社福_居住費のみ_軽減率 As Integer
    Public 交付年月日 As Date
    Public 有効期間_開始 As Date
    Public 有効期間_終了 As Date
    Public 特定負担限度額_食費 As Integer
    Public 特定負担限度額_ユニット型個室 As Integer
    Public 特定負担限度額_ユニット型準個室 As Integer
    Public 特定負担限度額_従来型個室 As Integer
    Public 特定負担限度額_多床室 As Integer
#Region "サービス種類追加"
    ''' <summary>
    ''' Each service-type field is a String named after its service type code; the grouping of the
    ''' regions does not follow code order.
    ''' </summary>
    Public 種類11_訪問介護 As String
    Public 種類12_訪問入浴 As String
    Public 種類13_訪問看護 As String
    Public 種類14_訪問リハ As String
    Public 種類15_通所介護 As String
    Public 種類16_通所リハ As String
    Public 種類17_用具貸与 As String
    Public 種類21_短期生活 As String
    Public 種類22_短期老健 As String
    Public 種類23_短期医療 As String
#Region "その他の追加分"
    Public 種類31_療養指導 As String
    Public 種類32_痴呆共同 As String
    Public 種類36_地域密着型特定施設 As String
    Public 種類33_特定施設 As String
    Public 種類43_サービス計画 As String
    Public 種類51_老人福祉施設 As String
    Public 種類52_老人保健施設 As String
    Public 種類53_療養医療施設 As String
    Public 種類54_小規模特養 As String
#End Region
#Region "要支援用"
    Public 種類46_介護予防支援 As String
    Public 種類61_介護予防訪問介護 As String
    Public 種類62_介護予防訪問入浴 As String
    Public 種類63_介護予防訪問看護 As String
    Public 種類64_介護予防訪問リハ As String
    Public 種類65_介護予防通所介護 As String
    Public 種類66_介護予防通所リハ As String
    Public 種類67_介護予防用具貸与 As String
    Public 種類24_介護予防短期生活 As String
    Public 種類25_介護予防短期老健 As String
    Public 種類26_介護予防短期医療 As String
#End Region
    Public 種類34_介護予防療養指導 As String
    Public 種類71_地域密着夜間対応訪問介護 As String
    Public 種類72_地域密着通所介護 As String
    Public 種類74_地域密着通所介護 As String
    Public 種類73_小規模多機能 As String
    Public 種類75_介護予防小規模多機能 As String
    Public 種類38_短期痴呆共同 As String
    Public 種類39_介護予防短期痴呆共同 As String
    Public 種類27_特定施設短期利用 As String
    Public 種類28_地域特定施設短期利用 As String
#End Region
#Region "R6年施設建議追加"
    Public 種類2A_短期医療院 As String
    Public 種類2B_介護予防短期医療院 As String
    Public 種類55_介護医療院 As String
#End Region
    Public 段階 As String
End Structure
''' <summary>
''' 事業収入推移表用構造体（施設サービス費用額FT），付粋サービス費用額FT
''' </summary>
''' <remarks></remarks>
Public Structure 事業収入推移表FTデータ
    ''' <summary>
    ''' 合計 and 前年合計 sit side by side, so one value can carry both the current total and the
    ''' prior-year total for comparison.
    ''' </summary>
    Public 付帯サービス As Integer
    Public 合計 As Integer
    Public 前年合計 As Integer
End Structure
''' <summary>
''' 事業収入推移表用構造体（実績HD）
''' </summary>
''' <remarks></remarks>
Public Structure 事業収入推移表HDデータ
    Public 利用実人数 As Integer
    Public 利用延べ人数 As Integer
    Public 入院外泊日数 As Integer
    Public 社福軽減対象実人数 As Integer
    Public 社福軽減対象延べ人数 As Integer
End Structure
#End Region

#Region "請求計算結果"
''' <summary>
''' The default structure equality compares all four fields, so two keys built with the same user,
''' type, insurer number and insured number are equal.
''' </summary>
Public Structure 請求計算結果Key
    Public FK_利用者 As String
    Public 請求_入所または短期または通所_指定 As Integer
    Public 保険者番号 As String
    Public 被保険者番号 As String
End Structure
#End Region
