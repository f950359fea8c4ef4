Imports System.Runtime.CompilerServices
Imports FCLib

Partial Public Class cV4_請求_利用者情報

    ''' <summary>
    ''' The leading number of T_利用者情報_負担額.[制度] as the registration dialog writes it
    ''' ("2.社会福祉法人等による利用者負担の減免措置", "4.特定入所者介護サービス費等"), read with fc.ToInt.
    ''' </summary>
    Public Enum en負担限度額減額制度
        社福減額あり = 2
        社福減額あり_本人の支給申請のみ = 4
    End Enum

    ''' <summary>
    ''' 特定施設_医療機関連携 of the month record ("1.なし", "2.あり", or the method's number); its leading
    ''' number is the method. An empty column reads 0 (not set).
    ''' </summary>
    Public Property 月単位_種類3X_医療機関連携加算(ByVal iプランまたは実績 As en.プランまたは実績) As en医療連携加算_算定方法
        Get
            Dim m As cV4_請求_月単位情報 = get月単位(iプランまたは実績)
            If m Is Nothing Then Return en医療連携加算_算定方法.算定しない
            Return CType(fc.ToInt(m.特定施設_医療機関連携), en医療連携加算_算定方法)
        End Get
        Set(value As en医療連携加算_算定方法)
            Dim m As cV4_請求_月単位情報 = get月単位(iプランまたは実績)
            If m IsNot Nothing Then m.特定施設_医療機関連携 = CInt(value) & "." & value.ToString
        End Set
    End Property

    ' The 施設版 month records (T_予定管理_月間個人予定_月単位 / T_実績管理_月間個人実績_月単位) have no column for
    ' the home-nursing (13/63) and day-rehab (16) monthly settings, so these read as unset.
    Public Function get_月単位_種類13_緊急時加算FK_事業所(ByVal iプランまたは実績 As en.プランまたは実績) As String
        Return ""
    End Function
    Public Function get_月単位_種類13_特別管理加算FK_事業所(ByVal iプランまたは実績 As en.プランまたは実績) As String
        Return ""
    End Function
    Public Function get_月単位_種類16_訪問指導加算FK_事業所(ByVal iプランまたは実績 As en.プランまたは実績) As String
        Return ""
    End Function
    Public Function get_月単位_種類63_緊急時加算FK_事業所(ByVal iプランまたは実績 As en.プランまたは実績) As String
        Return ""
    End Function
    Public Function get_月単位_種類63_特別管理加算FK_事業所(ByVal iプランまたは実績 As en.プランまたは実績) As String
        Return ""
    End Function
    Public ReadOnly Property 月単位_種類16_退院日 As Date
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>An insured number beginning with "H" (生活保護単独).</summary>
    Public ReadOnly Property Is被保番号がHの利用者 As Boolean
        Get
            Return 保険証情報 IsNot Nothing AndAlso "H" = UCase(Left(保険証情報.被保険者番号 & "", 1))
        End Get
    End Property

    ''' <summary>
    ''' Reads the month's plan and actual month records, the service rows of T_予定管理_提供票_月間 (under
    ''' the actual record when it has rows, else under the plan record), the unit-management rows and the
    ''' resident's 特別療養費, 特定治療 and 所定疾患/緊急時 rows of the month.
    ''' A month with no record gets an empty one. Non-insurance rows (99) only when asked for.
    ''' </summary>
    Private Sub loadDB(ByVal iプランまたは実績 As en.プランまたは実績, ByVal i初期化オプション As en.請求_初期DB読込み_オプション, ByVal is自社の利用者 As Boolean, ByVal adoObj As cAdo,
                       ByVal i限定 As cデータ_請求手順_利用者別.en請求_スケジュール読込み指定, ByVal is保険外サービスを含める As Boolean,
                       ByVal i新開始日 As Integer, ByVal i新終了日 As Integer, ByVal is月の前半 As Boolean)
        If adoObj Is Nothing Then adoObj = fc.AdoObj_Seq
        Dim ym As Integer = fc.d日付関係.西暦YM_Int(請求年月_月初)
        DB月単位情報_プラン = load月単位(adoObj, "T_予定管理_月間個人予定_月単位", ym)
        DB月単位情報_実績 = load月単位(adoObj, "T_実績管理_月間個人実績_月単位", ym)

        DB提供票_月間_リスト = New List(Of cV4_提供票_月間DB_データ)
        For Each pk As String In {DB月単位情報_実績.PK_メイン, DB月単位情報_プラン.PK_メイン}
            If "" = pk & "" Then Continue For
            adoObj.GetRs("SELECT * FROM [T_予定管理_提供票_月間] WHERE [FK_メイン] = @p0 AND [レコード削除情報] IS NULL", pk)
            Do Until adoObj.EOF
                Dim d As New cV4_提供票_月間DB_データ
                d.LoadData_Ado(adoObj)
                If is保険外サービスを含める OrElse Not cV4_請求_基本.Is保険外サービス種類(d.strサービス種類) Then DB提供票_月間_リスト.Add(d)
                adoObj.MoveNext()
            Loop
            If DB提供票_月間_リスト.Count > 0 Then Exit For
        Next

        DB単位数管理プラン_リスト = load単位数管理(adoObj, "T_予定管理_単位数管理", DB月単位情報_プラン, is自社の利用者)
        DB単位数管理実績_リスト = load単位数管理(adoObj, "T_実績管理_単位数管理", DB月単位情報_実績, is自社の利用者)
        Dim find As String = mV4_Ado.SQL_検索_FK_利用者(FK_利用者) & " And " & mV4_Ado.SQL_検索_任意のキー("対象年月", ym)
        DB特別療養費_リスト = cデータ_基本.MakeList(Of cデータ_特別療養費)(cデータ_特別療養費._TBL名, find, "").ToList
        DB特定治療_リスト = cデータ_基本.MakeList(Of cデータ_特定治療)(cデータ_特定治療._TBL名, find, "").ToList
        DB所定疾患と緊急時_施設療養費_リスト = cデータ_基本.MakeList(Of cデータ_所定疾患と緊急時_施設療養費)(cデータ_所定疾患と緊急時_施設療養費._TBL名, find, "").ToList
    End Sub

    Private Function load月単位(ByVal adoObj As cAdo, ByVal iTBL As String, ByVal ym As Integer) As cV4_請求_月単位情報
        Dim m As New cV4_請求_月単位情報(FK_利用者, ym)
        adoObj.GetRs("SELECT * FROM [" & iTBL & "] WHERE [FK_利用者] = @p0 AND [対象年月] = @p1 AND [レコード削除情報] IS NULL", FK_利用者, ym)
        If Not adoObj.EOF Then m.LoadData_Ado(adoObj)
        Return m
    End Function

    Private Function load単位数管理(ByVal adoObj As cAdo, ByVal iTBL As String, ByVal i月単位 As cV4_請求_月単位情報, ByVal is自社の利用者 As Boolean) As List(Of cV4_単位数管理DB_データ)
        Dim l As New List(Of cV4_単位数管理DB_データ)
        If "" = i月単位.PK_メイン & "" Then Return l
        adoObj.GetRs("SELECT * FROM [" & iTBL & "] WHERE [FK_メイン] = @p0 AND [レコード削除情報] IS NULL", i月単位.PK_メイン)
        Do Until adoObj.EOF
            Dim d As New cV4_単位数管理DB_データ("", "", Date.MinValue, "", "")
            d.LoadData_Ado(adoObj, i月単位, is自社の利用者)
            l.Add(d)
            adoObj.MoveNext()
        Loop
        Return l
    End Function

End Class

''' <summary>The monthly values as callers read them by their getter names (the class's properties keep those names).</summary>
Public Module m請求_利用者情報_月単位
    <Extension> Public Function get_月単位_ターミナルケア加算_終了日(ByVal o As cV4_請求_利用者情報, ByVal iプランまたは実績 As en.プランまたは実績) As Date
        Return o.月単位_ターミナルケア加算_終了日(iプランまたは実績)
    End Function
    <Extension> Public Function get_月単位_種類22_重度療養加算_摘要(ByVal o As cV4_請求_利用者情報, ByVal iプランまたは実績 As en.プランまたは実績) As String
        Return o.月単位_種類22_重度療養加算_摘要(iプランまたは実績)
    End Function
    <Extension> Public Function get_月単位_種類3X_医療機関連携加算(ByVal o As cV4_請求_利用者情報, ByVal iプランまたは実績 As en.プランまたは実績) As cV4_請求_利用者情報.en医療連携加算_算定方法
        Return o.月単位_種類3X_医療機関連携加算(iプランまたは実績)
    End Function
End Module
