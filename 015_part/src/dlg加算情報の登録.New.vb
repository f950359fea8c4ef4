' A Windows Forms dialog that holds one user's add-on billing data for a target year-month in
' public fields: calculation dates, summary texts, category values, user properties, billing
' calculation info and monthly schedule records. Because the fields are public, code outside the
' form can set them and read them back. The constructor builds the designer controls, and Dispose
' releases the components container before the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlg加算情報の登録
    Inherits System.Windows.Forms.Form

    '対象年月
    Public 対象年月 As Integer
    Public FK_利用者 As String
    '共有するべきフラグ的なもの
    Public Isターミナルケア体制 As Boolean
    ''' <summary>
    ''' Unassigned DateTime fields hold DateTime.MinValue, so that value alone can't show whether a
    ''' date was ever set.
    ''' </summary>
    Public 死亡日 As System.DateTime
    ''' <summary>
    ''' 初期値が設定されたかどうか覚えておく
    ''' </summary>
    ''' <remarks></remarks>
    Private mIs死亡日_初期値は未設定 As Boolean

    Public ターミナルケア開始日 As System.DateTime
    Public ターミナルケア終了日 As System.DateTime
    Public 退所時相談援助加算_算定日 As System.DateTime
    Public 退所前訪問相談援助加算_算定日 As System.DateTime
    Public 退所前連携加算_算定日 As System.DateTime
    Public 退所後相談援助加算_算定日 As System.DateTime

    Public 入所前後訪問指導加算_算定日 As System.DateTime
    ''' <summary>
    ''' Starts at Integer.MinValue, not the enum's default 0 that 看取り介護加算_区分 gets.
    ''' </summary>
    Public 入所前後訪問指導加算_区分 As 請求Utility.入所前後訪問指導加算_区分 = Integer.MinValue

    Public 退所時情報提供加算_算定日 As System.DateTime
    Public 老人訪問看護指示加算_算定日 As System.DateTime
    Public 認知症情報提供加算_算定日 As System.DateTime
    Public 地域連携診療計画加算_算定日 As System.DateTime
    Public かかりつけ医連携調整加算_算定日 As System.DateTime

    Public 退所前訪問指導加算_算定日1 As System.DateTime
    Public 退所前訪問指導加算_算定日2 As System.DateTime
    Public 退所後訪問指導加算_算定日 As System.DateTime
    Public 退所時指導加算_算定日 As System.DateTime

    Public 配置医師緊急時対応加算_早朝夜間_摘要 As String
    Public 配置医師緊急時対応加算_深夜_摘要 As String
    Public 褥瘡マネジメント加算_摘要 As String
    Public 看取り介護加算_摘要 As String

    Public 看取り介護加算_区分 As 請求Utility.看取り介護加算_区分

    Public Is月間スケジュールが存在 As Boolean = False
    Public Is医療連携加算_算定あり As cV4_請求_利用者情報.en医療連携加算_算定方法

    '月途中の区分変更があった場合 その月は全ての介護保険請求情報の加算情報が使いづらくなる
    ''' <summary>
    ''' 介護認定に変更や、予防介護状態の区分変更などがあったか　印刷制御に使用
    ''' </summary>
    ''' <remarks></remarks>
    Public Is月途中_証変または予防介護の区変あり As Boolean = False

    Public 利用者プロパティ As c利用者_プロパティ
    Public 請求計算情報 As cV4_請求_利用者情報
    Public 継続支援加算Orサービス提供体制強化加算 As Integer

    Public DB提供票_リスト As List(Of cV4_提供票_月間DB_データ)
    Public 予定または実績モード As FCLib.en.プランまたは実績

    Private is警告メッセージを抑止 As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on explicit disposal, and skipped when none exist.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

End Class
