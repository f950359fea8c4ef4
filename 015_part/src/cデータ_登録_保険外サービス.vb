''' <summary>
''' Holds one registered non-insurance service charge (code, name, price and a flag per
''' long-term-care service type) and runs it through the base data class's load, save and delete
''' flow against the M_登録情報_保険外サービス table. The 介護保険の対象とする text is read two ways: coarsely as meal
''' versus residence cost, and finely as a meal slot or room type. 特定入所者情報を考慮後の金額 combines both
''' readings to cap the price. The default indexer maps a service type code to its flag, and saves
''' and deletes refresh mCashManager, whose mHokengaiService list the shared duplicate lookups scan.
''' </summary>
Public Class cデータ_登録_保険外サービス
    Inherits cデータ_基本

    Public ログ更新情報 As String
    Public 課金コード As String
    Public 名称カナ As String
    Public 課金名称 As String
    Public FK_サービス事業者 As String
    Public 有効フラグ As Boolean
    Public 無効理由 As String
    Public 備考 As String
    Public 分類 As String
    Public 金額 As Integer
    Public 料金計算単位 As String
    Public 刻み単位 As String
    Public 医療費控除の対象とする As Boolean
    Public 保険外単独専用_サービス種類 As String
    Public 回数を印刷しない As Boolean
    Public 介護保険の対象とする As String
    Public 小数点以下処理 As String
    Public 介護保険サービス種類との関連 As String
    Public 種類11_訪問介護 As Boolean
    Public 種類12_訪問入浴 As Boolean
    Public 種類13_訪問看護 As Boolean
    Public 種類14_訪問リハ As Boolean
    Public 種類15_通所介護 As Boolean
    Public 種類16_通所リハ As Boolean
    Public 種類17_用具貸与 As Boolean
    Public 種類31_療養指導 As Boolean
    Public 種類71_夜間対応型訪問介護 As Boolean
    Public 種類72_地域密着通所介護 As Boolean
    Public 種類99_ダミー As Boolean
    Public 種類32_痴呆共同 As Boolean
    Public 種類36_地域密着型特定施設 As Boolean
    Public 種類33_特定施設 As Boolean
    Public 種類22_短期老健 As Boolean
    Public 種類52_保健施設 As Boolean
    Public 種類21_短期生活 As Boolean
    Public 種類51_福祉施設 As Boolean
    Public 種類54_小規模特養 As Boolean
    Public 種類38_短期痴呆共同 As Boolean
    Public 種類27_短期特定施設 As Boolean
    Public 種類28_短期地域密着型特定施設 As Boolean
    Public 種類55_介護医療院 As Boolean
    Public 種類2A_短期医療院 As Boolean
    Public 保険請求時の金額 As Integer
    Public 一括作成情報 As String
    Public 仕訳科目ID As String

    Public Shadows Function ToString() As String
        ' Builds a display line, e.g. code "A01", name "昼食", 金額 1234 and 保険請求時の金額 1000 give "A01
        ' 昼食 1,234円<1,000>". Because it shadows rather than overrides, a call through a base-typed
        ' reference still runs Object.ToString.
        Return 課金コード & " " & 課金名称 & " " & Format(金額, "#,##0") & "円<" & Format(保険請求時の金額, "#,##0") & ">"
    End Function

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Enum en居住費または食費
        対象外
        食費
        居住費
    End Enum
    Public ReadOnly Property _p介護保険の対象 As en居住費または食費
        Get
            ' Checks run in order, so a value containing both "室" and "食" counts as residence
            ' cost. "おやつ" counts as a meal, and any other text falls back to 対象外.
            If 介護保険の対象とする = "" OrElse 介護保険の対象とする = "なし" Then Return en居住費または食費.対象外
            If InStr(介護保険の対象とする, "室") > 0 Then Return en居住費または食費.居住費
            If InStr(介護保険の対象とする, "食") > 0 Then Return en居住費または食費.食費
            If InStr(介護保険の対象とする, "おやつ") > 0 Then Return en居住費または食費.食費
            Return en居住費または食費.対象外
        End Get
    End Property

    Public Enum en居住費または食費_詳細
        対象外
        朝食
        午前おやつ
        昼食
        午後おやつ
        夕食
        食事一日分
        個室
        多床室
        ユニット型個室
        ユニット型個室的多床室
    End Enum
    Public ReadOnly Property _p介護保険の対象_詳細 As en居住費または食費_詳細
        Get
            ' Order matters: "多床室" wins first, and "準" is tested before the ユ plus 個室 pair, so
            ' "ユニット型準個室" becomes ユニット型個室的多床室 rather than ユニット型個室. Meal slots match only when the
            ' whole text equals the enum member name.
            If InStr(介護保険の対象とする, "多床室") > 0 Then Return en居住費または食費_詳細.多床室
            If InStr(介護保険の対象とする, "準") > 0 Then Return en居住費または食費_詳細.ユニット型個室的多床室
            If InStr(介護保険の対象とする, "ユ") > 0 AndAlso InStr(介護保険の対象とする, "個室") > 0 Then Return en居住費または食費_詳細.ユニット型個室
            If InStr(介護保険の対象とする, "個室") > 0 Then Return en居住費または食費_詳細.個室
            If 介護保険の対象とする = en居住費または食費_詳細.朝食.ToString Then Return en居住費または食費_詳細.朝食
            If 介護保険の対象とする = en居住費または食費_詳細.昼食.ToString Then Return en居住費または食費_詳細.昼食
            If 介護保険の対象とする = en居住費または食費_詳細.夕食.ToString Then Return en居住費または食費_詳細.夕食
            If 介護保険の対象とする = en居住費または食費_詳細.食事一日分.ToString Then Return en居住費または食費_詳細.食事一日分
            If 介護保険の対象とする = en居住費または食費_詳細.午前おやつ.ToString Then Return en居住費または食費_詳細.午前おやつ
            If 介護保険の対象とする = en居住費または食費_詳細.午後おやつ.ToString Then Return en居住費または食費_詳細.午後おやつ
            Return en居住費または食費_詳細.対象外
        End Get
    End Property

    Public ReadOnly Property _pIs多床室_201508以降 As Boolean
        Get
            ' Exact comparison only, so plain "多床室" is false here while the detail property still
            ' reports 多床室.
            Return 介護保険の対象とする = "多床室201508"
        End Get
    End Property

    Public ReadOnly Property 特定入所者情報を考慮後の金額 As Integer
        Get
            ' Meal items take the meal cap whatever their slot. Residence items are capped by room
            ' type, and a residence value matching no listed room type returns 金額 unchanged, as
            ' does 対象外.
            If _p介護保険の対象 <> en居住費または食費.対象外 Then
                If _p介護保険の対象 = en居住費または食費.食費 Then
                    Return Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_食費, 金額)
                Else
                    If _p介護保険の対象_詳細 = en居住費または食費_詳細.個室 Then
                        Return Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_従来型個室, 金額)
                    ElseIf _p介護保険の対象_詳細 = en居住費または食費_詳細.多床室 Then
                        ' E.g. "多床室201508" with 金額 1000 returns Min(840, 1000) = 840, while plain
                        ' "多床室" with 金額 300 returns Min(370, 300) = 300.
                        Return Math.Min(CInt(IIf(_pIs多床室_201508以降, 840, 370)), 金額)
                    ElseIf _p介護保険の対象_詳細 = en居住費または食費_詳細.ユニット型個室 Then
                        Return Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_ユニット型個室, 金額)
                    ElseIf _p介護保険の対象_詳細 = en居住費または食費_詳細.ユニット型個室的多床室 Then
                        Return Math.Min(cV4_データ_特定入所者サービス費._p保険請求_上限単価_ユニット型準個室, 金額)
                    End If
                End If
            End If

            Return 金額
        End Get
    End Property

    Public Sub New()
        ' A parameterless instance starts with no item list and binds to the M_登録情報_保険外サービス table.
        Me.New(Nothing, "M_登録情報_保険外サービス")
    End Sub

    Public Sub New(ByVal itemList As List(Of cItemData), ByVal tblName As String)
        MyBase.New(itemList, tblName)
        ' The 一括作成情報 column is passed to ModifyList only after the base constructor has set up the
        ' item list.
        ModifyList("一括作成情報")
    End Sub


    Public Overrides Sub ClearData()
        MyBase.ClearData()

        有効フラグ = True

    End Sub

    Public Overrides Function LoadData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        Dim isLoaded As Boolean = MyBase.LoadData_Ado(adoObj)
        ' An empty relation value is defaulted first, so the check below also forces 料金計算単位 for
        ' records stored with no relation.
        If "" = 介護保険サービス種類との関連 Then 介護保険サービス種類との関連 = "2.あり"
        '''   料金計算単位は相互反映しない ↓で対応
        If "2" = Mid(介護保険サービス種類との関連, 1, 1) Then 料金計算単位 = "1.１回毎"
        Return isLoaded
    End Function

    Public Overrides Function Is保存時に新規追加確認必要(ByRef oMsgInf As String) As Boolean
        ' Always answers False and leaves oMsgInf untouched, so saving never asks about adding a
        ' new record.
        Return False
    End Function
    Public Overrides Function SaveData_Ado(ByVal adoObj As FCLib.cAdo, Optional ByVal isNew As Boolean = False) As Boolean
        ' mCashManager is refreshed only after the base save succeeds. A failed save returns False
        ' with the manager untouched.
        If MyBase.SaveData_Ado(adoObj, isNew) = False Then Return False
        mCashManager.Update管理情報_課金情報(adoObj)
        Return True
    End Function

    Public Overrides Function DeleteData_Ado(ByVal adoObj As FCLib.cAdo) As Boolean
        ' Same pattern as saving: the refresh runs only when the base delete succeeds.
        If MyBase.DeleteData_Ado(adoObj) = False Then Return False
        mCashManager.Update管理情報_課金情報(adoObj)
        Return True
    End Function

    Default Public ReadOnly Property Is対象_サービス種類(ByVal syurui As Object) As Boolean
        Get
            ' Default indexer, so obj("61") works. Several codes share one flag, e.g. "61" reads
            ' 種類11_訪問介護, and any unlisted code returns False.
            Select Case syurui.ToString

                Case "11", "61"
                    Return 種類11_訪問介護
                Case "12"
                    Return 種類12_訪問入浴
                Case "13", "63"
                    Return 種類13_訪問看護
                Case "14", "64"
                    Return 種類14_訪問リハ
                Case "15", "65"
                    Return 種類15_通所介護
                Case "16", "66"
                    Return 種類16_通所リハ
                Case "17", "67"
                    Return 種類17_用具貸与
                Case "31", "34"
                    Return 種類31_療養指導
                Case "72", "74"
                    Return 種類72_地域密着通所介護
                Case "71"
                    Return 種類71_夜間対応型訪問介護
                Case "51", "54"
                    ' Both codes reach this case, and the inner test picks the flag for each.
                    If "51" = syurui.ToString Then
                        Return 種類51_福祉施設
                    Else
                        Return 種類54_小規模特養
                    End If

                Case "21", "24"
                    Return 種類21_短期生活
                Case "52"
                    Return 種類52_保健施設
                Case "22", "25"
                    Return 種類22_短期老健
                Case "32", "37"
                    Return 種類32_痴呆共同
                Case "33", "35", "36"
                    ' "33" and "35" share the 特定施設 flag, and only "36" reads the 地域密着型 flag.
                    If "33" = syurui.ToString OrElse "35" = syurui.ToString Then
                        Return 種類33_特定施設
                    Else
                        Return 種類36_地域密着型特定施設
                    End If

                Case "38", "39"
                    Return 種類38_短期痴呆共同
                Case "27"
                    Return 種類27_短期特定施設
                Case "28"
                    Return 種類28_短期地域密着型特定施設
                Case "55"
                    Return 種類55_介護医療院
                Case "2A", "2B"
                    Return 種類2A_短期医療院
                Case Else
                    Return False
            End Select
        End Get
    End Property

    Public Shared Function duplicate介護保険対象_入所(ByVal target As cデータ_登録_保険外サービス) As List(Of String)
        ' Returns the codes of other cached services flagged for any of the four facility types
        ' whose 介護保険の対象とする text equals the target's exactly. The target itself is excluded by
        ' code, and the list is empty when nothing matches. An empty target value also matches
        ' other services whose value is empty.
        Dim lst() As String = (From service In mCashManager.mHokengaiService _
                                Where (service.種類51_福祉施設 Or service.種類52_保健施設 Or service.種類54_小規模特養 Or service.種類55_介護医療院) = True _
                                And service.介護保険の対象とする = target.介護保険の対象とする _
                                And service.課金コード <> target.課金コード _
                                Select service.課金コード).ToArray
        Return lst.ToList
    End Function

    Public Shared Function duplicate介護保険対象_短期(ByVal target As cデータ_登録_保険外サービス) As List(Of String)
        ' Same lookup as the facility version but for the three short-stay flags, comparing the
        ' exact 介護保険の対象とする text and excluding the target's own code.
        Dim lst() As String = (From service In mCashManager.mHokengaiService _
                                Where (service.種類21_短期生活 Or service.種類22_短期老健 Or service.種類2A_短期医療院) = True _
                                And service.介護保険の対象とする = target.介護保険の対象とする _
                                And service.課金コード <> target.課金コード _
                                Select service.課金コード).ToArray
        Return lst.ToList
    End Function

End Class
