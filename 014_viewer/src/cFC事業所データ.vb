''' <summary>
''' Loads the active service-provider offices from M_登録情報_サービス事業者 into a shared list and answers
''' lookups on that list by office number and service code. LoadData first reads the table's column
''' information to learn which optional service columns exist. For each row it then builds the
''' service-column list and the name-column list, which differ when _プログラム開始.is施設() is false. It
''' fills TantoService and KobetuMeisyo, both keyed by the two characters after 種類. Get事業所情報FromNo
''' and the shared Get事業所情報From事業所AndサービスAnd識別番号 only scan that list, so they find nothing until
''' LoadData has run.
''' </summary>
Public Class cFC事業所データ

#Region "メンバー変数"
    ''' <summary>
    ''' Shared by every instance. LoadData appends to it, and the lookups walk it in stored order
    ''' and take the first match.
    ''' </summary>
    Public Shared _My事業所情報リスト As List(Of c事業所情報) = New List(Of c事業所情報)()

    Public Class c事業所情報
        Public 名称 As String
        Public 事業所番号 As String
        Public 住所 As String
        Public 住所_郵便番号 As String
        Public 住所_都道府県 As String
        Public 住所_市区町村 As String
        Public 住所_その他 As String
        Public 住所_その他2 As String
        Public 電話番号 As String
        ''' <summary>
        ''' Per-service display names, keyed by a two-character service code such as "11" or "2A".
        ''' Empty strings are stored as well, and Get個別名称 treats them as missing.
        ''' </summary>
        Public KobetuMeisyo As New Dictionary(Of String, String)
        ''' <summary>
        ''' Set to True for each two-character service code whose service column held a non-empty
        ''' value. Codes the office does not offer are never added, so check ContainsKey before
        ''' reading a value.
        ''' </summary>
        Public TantoService As New Dictionary(Of String, Boolean)
        ''' <summary>
        ''' SQL的に取っているデータでの値(→特約表示の設定は短期医療院だけ見るように)
        ''' </summary>
        ''' <remarks></remarks>
        Public サービス別名称 As String

        ''' <summary>
        ''' Returns the office's name for one service code. A missing or empty per-service name
        ''' falls back to 名称, and codes "0"/"00" return "".
        ''' </summary>
        Public Function Get個別名称(ByVal iSyurui As String) As String

            ' The one-digit form "1" or "01" is treated as service "11". For example, Get個別名称("1")
            ' reads KobetuMeisyo("11").
            If iSyurui = "1" OrElse iSyurui = "01" Then iSyurui = "11"

            If iSyurui <> "0" AndAlso iSyurui <> "00" Then
                ''''名称
                If KobetuMeisyo.ContainsKey(iSyurui) = False OrElse KobetuMeisyo(iSyurui) = "" Then
                    Return Me.名称
                Else
                    Return KobetuMeisyo(iSyurui)
                End If
            End If
            Return ""
        End Function

        '事業所が居宅介護支援のみの事業所なのか
        Public ReadOnly Property Is居宅介護支援のみの事業所() As Boolean
            Get

                ' Becomes True once one of the codes 43, 46 or AF is True. Any other code that is
                ' True returns False at once, so the result is True only when the offered services
                ' are a non-empty subset of 43, 46 and AF. An empty TantoService gives False.
                Dim ret As Boolean = False
                Dim strKey As String
                For Each strKey In Me.TantoService.Keys
                    '' =>[Oracle]対応
                    If "43" <> strKey AndAlso "46" <> strKey AndAlso "AF" <> strKey AndAlso Me.TantoService(strKey) = True Then
                        Return False
                    ElseIf "43" = strKey OrElse "46" = strKey OrElse "AF" = strKey Then
                        If Me.TantoService(strKey) = True Then
                            ret = True
                        End If
                    End If
                Next
                If ret = True Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property
    End Class

#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Sub New()
    End Sub
#End Region

#Region "メソッド"
    ''' <summary>
    ''' 事業所情報をロードする
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LoadData()
        ' The cursor object is shared. If it still holds rows, the viewer's user list is
        ' invalidated before the cursor is reused for the queries below.
        Dim ado = fc.AdoObj_Seq
        If ado.EOF = False Then
            m_V2RiyosyaList.InvalidateRiyosyaList()
        End If

        '' =>[Oracle]対応
        Dim sqlstr As String
        ''''介護医療院が利用可能かどうか
        Dim s小規模特養 As String = "種類54_小規模特養"
        Dim s小規模特養_名称 As String = "種類54_小規模特養_名称"
        Dim b小規模特養 As Boolean = False
        Dim s地域密着 As String = "種類36_地域密着型特定施設"
        Dim b地域密着 As Boolean = False
        Dim s短期生活 As String = "種類27_短期特定施設"
        Dim b短期生活 As Boolean = False
        Dim b看多機 As Boolean = False
        Dim s短期生活地域 As String = "種類28_短期地域密着型特定施設"
        Dim s複合型サービス As String = "種類77_複合型サービス"
        Dim s看多機 As String = "種類76_定期巡回随時訪問介護看護"
        Dim tableName As String = ""
        Dim colName As String = ""
        Dim iDetaType As Integer = 0
        ' Walks the column information of the table until an empty column name comes back, with a
        ' limit of 1000 entries. Each flag records whether one optional service column exists, so
        ' that the column lists below only name columns the table has.
        For i = 1 To 1000
            ado.GetColInf("M_登録情報_サービス事業者",
                          i, tableName, colName, iDetaType)
            If colName = "" Then
                Exit For
            End If
            If s小規模特養 = tableName Then
                b小規模特養 = True
            End If
            If s地域密着 = tableName Then
                b地域密着 = True
            End If
            If s短期生活 = tableName Then
                b短期生活 = True
            End If
            If s看多機 = tableName Then
                b看多機 = True
            End If
        Next

        ' Rows are sorted newest-created first. The lookups stop at the first match, so when an
        ' office number appears more than once, the most recently created row wins.
        sqlstr = "Select * From [M_登録情報_サービス事業者] Where [レコード削除情報] Is Null And [有効フラグ] = '1'"
        sqlstr = sqlstr & " Order by [レコード作成情報] desc"
        '最終更新順に変更
        ado.GetRs(sqlstr)

        Do While ado.EOF = False
            Dim info = New c事業所情報()
            info.事業所番号 = ado.GetString("事業所番号")
            info.名称 = ado.GetString("名称")
            '''''''''''''''''登録のあるサービスだけを抽出する''''''''''''''''''''''''''
            Dim s特約名称2A = "種類2A_短期医療院"
            Dim s特約名称2B = "種類2B_介護予防短期医療院"
            ' The 2A/2B column names differ between the two program modes. Each stays in the same
            ' array position, so the rest of the list is unaffected.
            If Not _プログラム開始.is施設() Then
                s特約名称2A = "種類2A_短期医療"
                s特約名称2B = "種類2B_介護予防短期医療"

            End If

            ' Element 0 is a placeholder. The loop that reads the columns starts at index 1.
            Dim strColName() As String = {"", _
                                            "種類11_訪問介護",
                                            "種類12_訪問入浴",
                                            "種類13_訪問看護",
                                            "種類14_訪問リハ",
                                            "種類15_通所介護",
                                            "種類16_通所リハ",
                                            "種類17_用具貸与",
                                            "種類21_短期生活",
                                            "種類22_短期老健",
                                            "種類23_短期医療",
                                             s特約名称2A,
                                            "種類31_療養指導",
                                            "種類32_痴呆共同",
                                            "種類33_特定施設",
                                            "種類38_短期痴呆共同",
                                            "種類43_サービス計画",
                                            "種類51_老人福祉施設",
                                            "種類52_老人保健施設",
                                            "種類55_介護医療院",
                                            "種類46_介護予防支援",
                                            "種類61_介護予防訪問介護",
                                            "種類62_介護予防訪問入浴",
                                            "種類63_介護予防訪問看護",
                                            "種類64_介護予防訪問リハ",
                                            "種類65_介護予防通所介護",
                                            "種類66_介護予防通所リハ",
                                            "種類67_介護予防用具貸与",
                                            "種類24_介護予防短期生活",
                                            "種類25_介護予防短期老健",
                                            "種類26_介護予防短期医療",
                                             s特約名称2B,
                                            "種類34_介護予防療養指導",
                                            "種類37_介護予防痴呆共同",
                                            "種類35_介護予防特定施設",
                                "種類39_介護予防短期痴呆共同",
                                "種類71_夜間対応型訪問介護",
                                "種類72_地域密着通所介護",
                                "種類73_小規模多機能",
                                "種類74_地域密着通所介護",
                                "種類75_介護予防小規模多機能",
                                "種類99_保険外サービス"
                                          }
            If Not _プログラム開始.is施設() Then
                ' Outside the facility mode, the 介護医療院 column is dropped before the extra columns
                ' are appended.
                strColName = strColName.Where(Function(c) c <> "種類55_介護医療院").ToArray()
                ' ReDim Preserve sets the upper bound, so Length+12 adds 13 slots. With n elements
                ' the array grows to n+13, and the assignments below fill indices n through n+12.
                ReDim Preserve strColName(strColName.Length + 12)
                strColName(strColName.Length - 13) = "種類78_地域密着型通所介護"
                strColName(strColName.Length - 12) = "種類68_短期小規模"
                strColName(strColName.Length - 11) = "種類69_介護予防短期小規模"
                strColName(strColName.Length - 10) = "種類79_短期看護小規模"
                strColName(strColName.Length - 9) = "種類A1_訪問型サービスみなし"
                strColName(strColName.Length - 8) = "種類A2_訪問型サービス独自"
                strColName(strColName.Length - 7) = "種類A3_訪問型サービス独自定率"
                strColName(strColName.Length - 6) = "種類A4_訪問型サービス独自定額"
                strColName(strColName.Length - 5) = "種類A5_通所型サービスみなし"
                strColName(strColName.Length - 4) = "種類A6_通所型サービス独自"
                strColName(strColName.Length - 3) = "種類A7_通所型サービス独自定率"
                strColName(strColName.Length - 2) = "種類A8_通所型サービス独自定額"
                strColName(strColName.Length - 1) = "種類AF_介護予防ケアマネジメント"
            End If
            ''''''''

            If b小規模特養 Then
                ReDim Preserve strColName(strColName.Length)
                strColName(strColName.Length - 1) = s小規模特養
            End If
            If b地域密着 Then
                ReDim Preserve strColName(strColName.Length)
                strColName(strColName.Length - 1) = s地域密着
            End If
            If b短期生活 Then
                ReDim Preserve strColName(strColName.Length)
                strColName(strColName.Length - 1) = s短期生活
            End If
            If b看多機 Then
                ReDim Preserve strColName(strColName.Length + 2)
                strColName(strColName.Length - 1 - 2) = s看多機
                strColName(strColName.Length - 1 - 1) = s複合型サービス
                strColName(strColName.Length - 1 - 0) = s短期生活地域
            End If

            Dim i As Integer
            ' The two-character service code is taken from characters 3–4 of the column name. For
            ' example, "種類2A_短期医療院" gives "2A" and "種類AF_介護予防ケアマネジメント" gives "AF". Only non-empty
            ' column values mark the service as offered.
            For i = 1 To UBound(strColName)
                If ado.GetString(strColName(i)) <> "" Then
                    info.TantoService(Mid(strColName(i), 3, 2)) = True
                End If
            Next
            ''''''''''''''''個別指定があれば特約事業所名称を取得するためのデータ取得''''''''''''''''''''''''''''''
            Dim strMeisyouColName2A = "種類2A_短期医療院_名称"
            Dim strMeisyouColName2B = "種類2B_介護予防短期医療院_名称"
            If Not _プログラム開始.is施設() Then
                strMeisyouColName2A = "種類2A_名称"
                strMeisyouColName2B = "種類2B_介護予防短期医療_名称"
            End If

            ' Name columns use the same two-character code at characters 3–4, so KobetuMeisyo keys
            ' line up with TantoService keys, for example "種類2A_名称" → "2A".
            Dim strMeisyouColName() As String = {"",
                                            "種類11_名称",
                                            "種類12_名称",
                                            "種類13_名称",
                                            "種類14_名称",
                                            "種類15_名称",
                                            "種類16_名称",
                                            "種類17_名称",
                                            "種類21_名称",
                                            "種類22_名称",
                                            "種類23_名称",
                                            strMeisyouColName2A,
                                            "種類31_名称",
                                            "種類32_名称",
                                            "種類33_名称",
                                            "種類43_名称",
                                            "種類51_老人福祉施設_名称",
                                            "種類52_老人保健施設_名称",
                                            "種類55_介護医療院_名称",
                                            "種類46_介護予防支援_名称",
                                            "種類61_介護予防訪問介護_名称",
                                            "種類62_介護予防訪問入浴_名称",
                                            "種類63_介護予防訪問看護_名称",
                                            "種類64_介護予防訪問リハ_名称",
                                            "種類65_介護予防通所介護_名称",
                                            "種類66_介護予防通所リハ_名称",
                                            "種類67_介護予防用具貸与_名称",
                                            "種類24_介護予防短期生活_名称",
                                            "種類25_介護予防短期老健_名称",
                                            "種類26_介護予防短期医療_名称",
                                            strMeisyouColName2B,
                                            "種類34_介護予防療養指導_名称",
                                            "種類37_介護予防痴呆共同_名称",
                                            "種類35_介護予防特定施設_名称",
                "種類71_夜間対応型訪問介護_名称",
                "種類72_地域密着通所介護_名称",
                "種類73_小規模多機能_名称",
                "種類74_介護予防地域密着通所介護_名称",
                "種類75_介護予防小規模多機能_名称"
                                          }
            ' This mirrors the service-column adjustment above: 介護医療院 is removed and 13 trailing
            ' name columns are added outside the facility mode.
            If Not _プログラム開始.is施設() Then
                strMeisyouColName = strMeisyouColName.Where(Function(c) c <> "種類55_介護医療院_名称").ToArray()
                ReDim Preserve strMeisyouColName(strMeisyouColName.Length + 12)
                strMeisyouColName(strMeisyouColName.Length - 13) = "種類78_地域密着型通所介護_名称"
                strMeisyouColName(strMeisyouColName.Length - 12) = "種類68_名称"
                strMeisyouColName(strMeisyouColName.Length - 11) = "種類69_名称"
                strMeisyouColName(strMeisyouColName.Length - 10) = "種類79_名称"
                strMeisyouColName(strMeisyouColName.Length - 9) = "種類A1_訪問型サービスみなし_名称"
                strMeisyouColName(strMeisyouColName.Length - 8) = "種類A2_訪問型サービス独自_名称"
                strMeisyouColName(strMeisyouColName.Length - 7) = "種類A3_訪問型サービス独自定率_名称"
                strMeisyouColName(strMeisyouColName.Length - 6) = "種類A4_訪問型サービス独自定額_名称"
                strMeisyouColName(strMeisyouColName.Length - 5) = "種類A5_通所型サービスみなし_名称"
                strMeisyouColName(strMeisyouColName.Length - 4) = "種類A6_通所型サービス独自_名称"
                strMeisyouColName(strMeisyouColName.Length - 3) = "種類A7_通所型サービス独自定率_名称"
                strMeisyouColName(strMeisyouColName.Length - 2) = "種類A8_通所型サービス独自定額_名称"
                strMeisyouColName(strMeisyouColName.Length - 1) = "種類AF_介護予防ケアマネジメント_名称"
            End If
            If b小規模特養 Then
                ReDim Preserve strMeisyouColName(strMeisyouColName.Length)
                strMeisyouColName(strMeisyouColName.Length - 1) = s小規模特養_名称
            End If
            If b地域密着 Then
                ReDim Preserve strColName(strColName.Length)
                strColName(strColName.Length - 1) = "種類36_名称"
            End If
            If b短期生活 Then
                ReDim Preserve strColName(strColName.Length)
                strColName(strColName.Length - 1) = "種類27_名称"
            End If
            If b看多機 Then
                ReDim Preserve strColName(strColName.Length + 2)
                strColName(strColName.Length - 1 - 2) = "種類76_名称"
                strColName(strColName.Length - 1 - 1) = "種類77_名称"
                strColName(strColName.Length - 1 - 0) = "種類28_名称"
            End If
            ' Each name column's value is stored under its two-character code, even when the value
            ' is empty.
            For i = 1 To UBound(strMeisyouColName)
                info.KobetuMeisyo(Mid(strMeisyouColName(i), 3, 2)) = ado.GetString(strMeisyouColName(i))
            Next

            info.住所_郵便番号 = ado.GetString("住所_郵便番号")
            ' The full address joins the four parts with no separator. The parts are also kept
            ' separately below.
            info.住所 = ado.GetString("住所_都道府県") &
                             ado.GetString("住所_市区町村") &
                             ado.GetString("住所_その他") &
                             ado.GetString("住所_その他2")

            info.住所_都道府県 = ado.GetString("住所_都道府県")
            info.住所_市区町村 = ado.GetString("住所_市区町村")
            info.住所_その他 = ado.GetString("住所_その他")
            info.住所_その他2 = ado.GetString("住所_その他2")

            info.電話番号 = ado.GetString("TEL")
            _My事業所情報リスト.Add(info)

            ado.MoveNext()
        Loop

    End Sub

#End Region

#Region "関数"
    ''' <summary>
    ''' Finds the first listed office with this number. A service code other than "0"/"00" also
    ''' requires that TantoService marks that service True. When nothing matches, a new empty c事業所情報
    ''' comes back, not Nothing.
    ''' </summary>
    Public Function Get事業所情報FromNo(ByVal JigyosyoNo As String, ByVal iServiceNo As String) As c事業所情報
        Dim ret As New c事業所情報
        If iServiceNo = "0" OrElse iServiceNo = "00" Then
            For Each c事業所情報 As c事業所情報 In _My事業所情報リスト
                If JigyosyoNo = c事業所情報.事業所番号 Then
                    ret = c事業所情報
                    Exit For
                End If
            Next
        Else
            For Each c事業所情報 As c事業所情報 In _My事業所情報リスト
                If JigyosyoNo = c事業所情報.事業所番号 AndAlso _
                    c事業所情報.TantoService.ContainsKey(iServiceNo) AndAlso c事業所情報.TantoService(iServiceNo) = True Then
                    ret = c事業所情報
                    Exit For
                End If
            Next
        End If

        Return ret
    End Function

    ''' <summary>
    ''' 事業所番号と識別番号から事業所を求める
    ''' </summary>
    ''' <param name="JigyosyoNo"></param>
    ''' <param name="i識別番号"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function Get事業所情報From事業所AndサービスAnd識別番号(ByVal JigyosyoNo As String, ByVal i識別番号 As String) As c事業所情報
        ' Returns the office for a four-digit identification code. Code "8171" goes through the
        ' shared data object's AF entry. Known codes are mapped to a numeric service code. Any
        ' other code matches on office number alone and skips offices that offer only 43/46/AF.
        Dim ret As New c事業所情報
        ' Setting サービス別名称 writes onto the object held in the shared list, not onto a copy. When no
        ' office matches, it is set on the empty record from Get事業所情報FromNo instead.
        If i識別番号 = "8171" Then
            Dim JigyouInfo = m共通情報.FC事業所情報データ.Get事業所情報FromNo(JigyosyoNo, "AF")
            ' 請求の識別番号"81"の請求は　FC事業所情報の"AF"に保存してある。
            ret = JigyouInfo
            ret.サービス別名称 = JigyouInfo.Get個別名称("AF")
            Return ret
        End If

        Dim ServiceNO As Integer

        ' Codes not listed here leave ServiceNO at 0, which selects the number-only search below.
        Select Case i識別番号
            Case "7143"
                ServiceNO = 21 '短期生活
            Case "7144"
                ServiceNO = 24 '予防短期生活
            Case "7155"
                ServiceNO = 22 '短期老健
            Case "7156"
                ServiceNO = 25 '予防短期老健
            Case "7171"
                ServiceNO = 32 '痴呆共同生活
            Case "7172"
                ServiceNO = 37 '予防痴呆共同生活
            Case "7173"
                ServiceNO = 33 '特定施設入居者生活介護
            Case "7174"
                ServiceNO = 35 '介護予防特定施設入居者生活介護
            Case "7175"
                ServiceNO = 38 '短期痴呆
            Case "7176"
                ServiceNO = 39 '予防短期痴呆
            Case "7183"
                ServiceNO = 51 '老人福祉施設
            Case "7194", "7195"
                ServiceNO = 52 '老人保健施設
        End Select

        If ServiceNO = 0 Then
            For Each c事業所情報 As c事業所情報 In _My事業所情報リスト
                If c事業所情報.Is居宅介護支援のみの事業所 Then Continue For

                If JigyosyoNo = c事業所情報.事業所番号 Then
                    ret = c事業所情報
                    ret.サービス別名称 = c事業所情報.名称
                    Exit For
                End If
            Next
        Else
            For Each c事業所情報 As c事業所情報 In _My事業所情報リスト
                If c事業所情報.Is居宅介護支援のみの事業所 Then Continue For

                Dim iService As Integer = ServiceNO
                ' Service 51 falls back to 54 for an office that does not have 51 marked True. For
                ' example, with code "7183" and an office offering only "54", the office matches
                ' and its name comes from KobetuMeisyo("54"). Service 33 falls back to 36 in the
                ' same way.
                If 51 = iService Then
                    If c事業所情報.TantoService.ContainsKey(iService.ToString("00")) = False OrElse _
                            c事業所情報.TantoService(iService.ToString("00")) = False Then
                        iService = 54
                    End If
                End If

                If 33 = iService Then
                    If c事業所情報.TantoService.ContainsKey(iService.ToString("00")) = False OrElse _
                            c事業所情報.TantoService(iService.ToString("00")) = False Then
                        iService = 36
                    End If
                End If

                ' ToString("00") pads to two digits, which is the form the dictionary keys use,
                ' for example 21 → "21".
                If JigyosyoNo = c事業所情報.事業所番号 AndAlso _
                    c事業所情報.TantoService.ContainsKey(iService.ToString("00")) AndAlso c事業所情報.TantoService(iService.ToString("00")) = True Then
                    ret = c事業所情報
                    ret.サービス別名称 = c事業所情報.Get個別名称(iService.ToString("00"))
                    Exit For
                End If
            Next
        End If

        Return ret
    End Function

#End Region

End Class
