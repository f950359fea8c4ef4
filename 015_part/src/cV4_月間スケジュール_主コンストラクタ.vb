' Each partial class here gets its long constructor. The constructor sends the dates, keys,
' provider, day list, care level, reduction, service-provision choice, young-onset flag,
' over-30-day flag and reason to the base constructor. If the base left a message in ErrMsg, it
' returns. Otherwise it hands each add-on flag, with its code and the day list, to s_Set加算日. The
' codes are read from Shared fields, either the class's own or, for 24 and 25, those of the 21 and
' 22 classes, so their values at construction decide what each day gets. Option Strict Off allows
' implicit narrowing conversions and late binding anywhere in this file.
Option Strict Off
Option Explicit On

' The main constructors of the short-stay and residential types, as their callers (the bubbles and the room-booking
' expansion) call them. The common part is cV4_請求_基本's; each type sets the daily add-ons whose code it holds.

Partial Public Class cV4_月間スケジュール22_短期老健
    ''' <summary>The reason of 重度療養管理加算 the row was made with.</summary>
    Public 重度療養加算_摘要 As String = ""

    ''' <summary>
    ''' This builds the 22 row. After the base has built the row, the reason text is kept both in
    ''' 重度療養加算_摘要 and through set__対象_短期系_重度療養管理加算の摘要. Then eight flags are each paired with a code
    ''' of this class.
    ''' </summary>
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal i居住の種類 As String, ByVal is個別リハビリ As Boolean, ByVal is認知症ケア As Boolean, ByVal i日帰りショート As String, ByVal is療養食 As Boolean, ByVal i送迎 As String,
                   ByVal is夜勤職員配置 As Boolean, ByVal is認知症緊急対応 As Boolean, ByVal is30日超過 As Boolean, ByVal i減算指定 As String, ByVal is夜勤勤務条件基準外 As Boolean,
                   ByVal isユニットケア体制未整備 As Boolean, ByVal is療養体制維持特別加算 As Boolean, ByVal is療養体制維持特別加算Ⅱ As Boolean, ByVal iサービス提供体制強化加算 As String,
                   ByVal is若年性認知症受入加算 As Boolean, ByVal i摘要理由 As String, ByVal is緊急短期入所受入加算 As Boolean, ByVal is重度療養管理 As Boolean, ByVal i重度療養管理_摘要 As String,
                   ByVal i認知症専門ケア加算 As String, ByVal i在宅復帰在宅療養支援加算 As String)
        ' The reduction, the service-provision choice, the young-onset flag, the over-30-day flag
        ' and the reason are all handled inside the base, and none of them is read again in this
        ' body.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算指定, iサービス提供体制強化加算, is若年性認知症受入加算, is30日超過, i摘要理由)
        ' A non-empty ErrMsg means the base stopped. Returning here leaves the row with no add-on
        ' days and the reason field at "".
        If "" <> ErrMsg Then Return
        重度療養加算_摘要 = i重度療養管理_摘要
        set__対象_短期系_重度療養管理加算の摘要(iプランまたは実績, i重度療養管理_摘要)
        ' Every add-on call gets the same day list and plan-or-result side as the base, so the
        ' add-ons follow the row's own days.
        s_Set加算日(iプランまたは実績, iサービス日List, is療養食, Code療養食加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is個別リハビリ, Code個別リハビリ加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is認知症ケア, Code認知症ケア加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is夜勤職員配置, Code夜勤職員配置加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is緊急短期入所受入加算, Code緊急短期入所受入加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is重度療養管理, Code重度療養管理加算)
        ' Ⅰ and Ⅱ come from separate flags, so both can be True together; nothing here makes them
        ' exclusive.
        s_Set加算日(iプランまたは実績, iサービス日List, is療養体制維持特別加算, Code療養体制維持特別加算Ⅰ)
        s_Set加算日(iプランまたは実績, iサービス日List, is療養体制維持特別加算Ⅱ, Code療養体制維持特別加算Ⅱ)
    End Sub
End Class

Partial Public Class cV4_月間スケジュール24_予防短期生活
    ''' <summary>
    ''' The 24 row declares no add-on codes of its own, so every code below is read from the Shared
    ''' fields of the 21 class, as they stand when this runs.
    ''' </summary>
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal i居住の種類 As String, ByVal is機能訓練 As Boolean, ByVal is療養食 As Boolean, ByVal i送迎 As String, ByVal is認知症緊急対応 As Boolean, ByVal is30日超過 As Boolean,
                   ByVal i減算指定 As String, ByVal is夜勤勤務条件基準外 As Boolean, ByVal isユニットケア体制未整備 As Boolean, ByVal iサービス提供体制強化加算 As String,
                   ByVal is若年性認知症受入加算 As Boolean, ByVal i摘要理由 As String, ByVal is個別機能訓練加算 As Boolean, ByVal is生活相談員配置等加算 As Boolean, ByVal i認知症専門ケア加算 As String)
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算指定, iサービス提供体制強化加算, is若年性認知症受入加算, is30日超過, i摘要理由)
        If "" <> ErrMsg Then Return
        s_Set加算日(iプランまたは実績, iサービス日List, is機能訓練, cV4_月間スケジュール21_短期生活.Code機能訓練体制加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is療養食, cV4_月間スケジュール21_短期生活.Code療養食加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is個別機能訓練加算, cV4_月間スケジュール21_短期生活.Code個別機能訓練加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is生活相談員配置等加算, cV4_月間スケジュール21_短期生活.Code生活相談員配置等加算)
        ' The young-onset flag goes both to the base and here, where it is paired with the 21
        ' class's 受入加算 code.
        s_Set加算日(iプランまたは実績, iサービス日List, is若年性認知症受入加算, cV4_月間スケジュール21_短期生活.Code若年性認知症利用者受入加算)
    End Sub
End Class

Partial Public Class cV4_月間スケジュール25_予防短期老健
    ''' <summary>
    ''' The 25 row likewise borrows its add-on codes, here from the 22 class. Unlike 22, it sets no
    ''' 重度療養管理, 認知症ケア or 緊急短期入所受入 days.
    ''' </summary>
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal i居住の種類 As String, ByVal is個別リハビリ As Boolean, ByVal is療養食 As Boolean, ByVal i送迎 As String, ByVal is夜勤職員配置 As Boolean, ByVal is認知症緊急対応 As Boolean,
                   ByVal is30日超過 As Boolean, ByVal i減算指定 As String, ByVal is夜勤勤務条件基準外 As Boolean, ByVal isユニットケア体制未整備 As Boolean, ByVal is療養体制維持特別加算 As Boolean,
                   ByVal is療養体制維持特別加算Ⅱ As Boolean, ByVal iサービス提供体制強化加算 As String, ByVal is若年性認知症受入加算 As Boolean, ByVal i摘要理由 As String,
                   ByVal i認知症専門ケア加算 As String, ByVal i在宅復帰在宅療養支援加算 As String)
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算指定, iサービス提供体制強化加算, is若年性認知症受入加算, is30日超過, i摘要理由)
        If "" <> ErrMsg Then Return
        s_Set加算日(iプランまたは実績, iサービス日List, is療養食, cV4_月間スケジュール22_短期老健.Code療養食加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is個別リハビリ, cV4_月間スケジュール22_短期老健.Code個別リハビリ加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is夜勤職員配置, cV4_月間スケジュール22_短期老健.Code夜勤職員配置加算)
        ' As in 22, the two 療養体制維持特別加算 flags are passed separately and may both be True.
        s_Set加算日(iプランまたは実績, iサービス日List, is療養体制維持特別加算, cV4_月間スケジュール22_短期老健.Code療養体制維持特別加算Ⅰ)
        s_Set加算日(iプランまたは実績, iサービス日List, is療養体制維持特別加算Ⅱ, cV4_月間スケジュール22_短期老健.Code療養体制維持特別加算Ⅱ)
    End Sub
End Class

Partial Public Class cV4_月間スケジュール27_短期特定施設
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal is30日超過 As Boolean, ByVal i減算指定 As String, ByVal is夜間看護体制加算 As Boolean, ByVal iサービス提供体制強化加算 As String)
        ' The 27 row sets no add-on days in its body. The base gets False for the young-onset flag
        ' and an empty reason, and builds the rest from the shared arguments. Nothing follows the
        ' call, so no ErrMsg check is made.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算指定, iサービス提供体制強化加算, False, is30日超過, "")
    End Sub
End Class

Partial Public Class cV4_月間スケジュール28_短期地域特定施設
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal is30日超過 As Boolean, ByVal i減算指定 As String, ByVal is夜間看護体制加算 As Boolean, ByVal iサービス提供体制強化加算 As String)
        ' This has the same shape as 27: the base alone builds the row, with young-onset fixed at
        ' False and an empty reason.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算指定, iサービス提供体制強化加算, False, is30日超過, "")
    End Sub
End Class

Partial Public Class cV4_月間スケジュール2A_短期医療院
    ''' <summary>
    ''' This builds the 2A row. Four add-ons are set from the class's own Shared codes, while the
    ''' young-onset flag and the reason go only to the base.
    ''' </summary>
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal i居住の種類 As String, ByVal i日帰りショート As String, ByVal is療養食 As Boolean, ByVal i送迎 As String, ByVal is30日超過 As Boolean, ByVal i減算指定 As String,
                   ByVal is夜勤勤務条件基準外 As Boolean, ByVal isユニットケア体制未整備 As Boolean, ByVal iサービス提供体制強化加算 As String, ByVal is若年性認知症受入加算 As Boolean,
                   ByVal i摘要理由 As String, ByVal is緊急短期入所受入加算 As Boolean, ByVal is療養環境減算1 As Boolean, ByVal is療養環境減算2 As Boolean, ByVal i夜間勤務等看護 As String,
                   ByVal is認知症緊急対応加算 As Boolean, ByVal i重度認知症疾患療養体制加算 As String, ByVal i認知症専門ケア加算 As String)
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算指定, iサービス提供体制強化加算, is若年性認知症受入加算, is30日超過, i摘要理由)
        If "" <> ErrMsg Then Return
        ' 療養食 and 緊急短期入所受入 use the 2A class's own codes, not the 22 class's fields of the same
        ' name.
        s_Set加算日(iプランまたは実績, iサービス日List, is療養食, Code療養食加算)
        s_Set加算日(iプランまたは実績, iサービス日List, is緊急短期入所受入加算, Code緊急短期入所受入加算)
        ' The two 療養環境減算 flags are passed independently, so each can put its own code on the same
        ' days.
        s_Set加算日(iプランまたは実績, iサービス日List, is療養環境減算1, Code療養環境減算１)
        s_Set加算日(iプランまたは実績, iサービス日List, is療養環境減算2, Code療養環境減算２)
    End Sub
End Class

Partial Public Class cV4_月間スケジュール32_認知GH
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal i減算区分 As String, ByVal is夜間勤務条件_減算型 As Boolean, ByVal is13 As Boolean, ByVal is初期加算 As Boolean, ByVal is退居時相談援助加算 As Boolean,
                   ByVal i夜間支援体制加算 As String, ByVal i認知症専門ケア加算 As String, ByVal i18 As String, ByVal iサービス提供体制強化加算 As String, ByVal is若年性認知症利用者受入加算 As Boolean)
        ' The reduction class stands where the other types pass 減算指定. The over-30-day flag is
        ' fixed at False and the reason is empty.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算区分, iサービス提供体制強化加算, is若年性認知症利用者受入加算, False, "")
        If "" <> ErrMsg Then Return
        ' 初期加算 is the only add-on set in this body, from the class's own Code初期加算.
        s_Set加算日(iプランまたは実績, iサービス日List, is初期加算, Code初期加算)
    End Sub
End Class

' Types 52 and 55: their callers pass the middle flags as literals (False, "1.なし", "") that no line names; they
' stand as i<position> and take no part until a line tells what they are.
Partial Public Class cV4_月間スケジュール52_保健施設
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal i居住の種類 As String, ByVal i減算指定 As String, ByVal is夜勤勤務条件基準外 As Boolean, ByVal isユニットケア体制未整備 As Boolean,
                   ByVal i15 As Object, ByVal i16 As Object, ByVal i17 As Object, ByVal i18 As Object, ByVal i19 As Object, ByVal i20 As Object, ByVal i21 As Object,
                   ByVal i22 As Object, ByVal i23 As Object, ByVal i24 As Object, ByVal i25 As Object, ByVal i26 As Object, ByVal i27 As Object, ByVal i28 As Object,
                   ByVal i29 As Object, ByVal i30 As Object, ByVal i31 As Object, ByVal i32 As Object, ByVal i33 As Object, ByVal i34 As Object, ByVal i35 As Object,
                   ByVal i36 As Object, ByVal is若年性認知症受入加算 As Boolean, ByVal iサービス提供体制強化加算 As String, ByVal is遠隔 As Boolean, ByVal i摘要理由 As String)
        ' Everything is left to the base, with the over-30-day flag fixed at False. Nothing
        ' follows the call, so no ErrMsg check is made.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算指定, iサービス提供体制強化加算, is若年性認知症受入加算, False, i摘要理由)
    End Sub
End Class

Partial Public Class cV4_月間スケジュール55_介護医療院
    Public Sub New(ByVal iプランまたは実績 As en.プランまたは実績, ByVal iサービス種類_番号 As Object, ByVal isErrAssertなし As Boolean, ByVal i更新キー As String, ByVal iメインKey As String, ByVal i利用者Key As String, ByVal i対象年月 As Integer,
                   ByVal iCash事業所情報 As cCashJigyosyo, ByVal i公費リスト As List(Of c請求_公費情報), ByVal iサービス日List As Boolean(), ByVal i対象日_要介護度 As String,
                   ByVal i居住の種類 As String, ByVal i減算指定 As String, ByVal is夜勤勤務条件基準外 As Boolean, ByVal isユニットケア体制未整備 As Boolean,
                   ByVal i15 As Object, ByVal i16 As Object, ByVal i17 As Object, ByVal i夜間勤務等看護 As String, ByVal i19 As Object, ByVal i20 As Object, ByVal i21 As Object,
                   ByVal i22 As Object, ByVal i23 As Object, ByVal i24 As Object, ByVal i25 As Object, ByVal i26 As Object, ByVal i27 As Object, ByVal i28 As Object,
                   ByVal i29 As Object, ByVal i30 As Object, ByVal i31 As Object, ByVal is若年性認知症受入加算 As Boolean, ByVal i33 As Object, ByVal i34 As Object,
                   ByVal i35 As Object, ByVal i移行定着支援加算 As Object, ByVal i37 As Object, ByVal i38 As Object, ByVal i39 As Object, ByVal iサービス提供体制強化加算 As String,
                   ByVal i重度認知症疾患療養体制加算 As String, ByVal i介護職員処遇改善加算 As String, ByVal i43 As Object, ByVal i摘要理由 As String)
        ' As with 52, the base builds the whole row from the shared arguments, with False for the
        ' over-30-day flag.
        MyBase.New(iプランまたは実績, iサービス種類_番号, isErrAssertなし, i更新キー, iメインKey, i利用者Key, i対象年月, iCash事業所情報, iサービス日List, i対象日_要介護度, i減算指定, iサービス提供体制強化加算, is若年性認知症受入加算, False, i摘要理由)
    End Sub
End Class
