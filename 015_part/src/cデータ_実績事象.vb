' Loads one record from an ADO row and stores, per service-type code, the target service, the
' service-provision-system strengthening value and the care-worker treatment improvement value.
' LoadData_Ado fills two parallel stores for each: a 100-slot array indexed by numeric codes and a
' dictionary keyed by the code string, so a non-numeric code such as "2A" reaches only the
' dictionary. The string getter overloads pick the store: numeric strings go to the array,
' anything else to the dictionary, with "" for an unknown key. LoadData_Ado must run before the
' getters return loaded values.
Option Strict Off
Option Explicit On

Imports FCLib

Public Class cデータ_実績事象
    Inherits cデータ_基本
    ''' <summary>
    ''' Filled from the 対象日 column, while 対象終了日 comes from the column of the same name.
    ''' </summary>
    Public TaisyoBi As Date        '  yyyy/mm/dd
    Public 対象終了日 As Date        '  yyyy/mm/dd
    Public Jisyo As String      '事象
    ' 説明：中山間事業所
    '  0:非該当
    '  1:離島に所在している
    '  2:辺地地域に所在している
    '  3:辻地地域に所在している
    '  4:地区準辺地地域に所在している
    Public 中山間事業所(99) As String
    'サービス提供体制強化
    '訪問介護：  (1：加算３)(2：加算２)(3：加算１)
    '通所介護：  (1：着席介助)
    '短期生活：  (1：ハード(大規模)該当)
    '短期老健：  (1：ハードＵＮＩＴ個室区分1)
    'グループホーム：  (1：加算２)(2：加算３)
    '特養(介護・ユニットの両方に該当)：(1：身体拘束廃止未実施減算に該当)
    Public サービス提供体制強化(99) As String

    '介護職員処遇改善
    Public 介護職員処遇改善(99) As String



    ''' <summary>
    ''' Keyed by the code text exactly as read, so they also hold codes the 0-99 arrays cannot
    ''' index.
    ''' </summary>
    Public dc中山間事業所 As New Dictionary(Of String, String)
    Public dcサービス提供体制強化 As New Dictionary(Of String, String)
    Public dc介護職員処遇改善 As New Dictionary(Of String, String)

    ''' <summary>
    ''' Indexes the array directly, so a code outside 0-99 throws IndexOutOfRangeException.
    ''' </summary>
    Public Function Get中山間事業所(ByVal syurui As Integer) As String
        Return 中山間事業所(syurui)
    End Function

    ''' <summary>
    ''' "22" is converted implicitly, with Option Strict Off, and read from the array; "2A" is not
    ''' numeric and goes to the dictionary.
    ''' </summary>
    Public Function Get中山間事業所(ByVal stSyurui As String) As String
        If IsNumeric(stSyurui) Then
            Return 中山間事業所(stSyurui)
        Else
            If dc中山間事業所.ContainsKey(stSyurui) Then
                Return dc中山間事業所(stSyurui)
            Else
                Return ""
            End If
        End If
    End Function

    Public Function Getサービス提供体制強化(ByVal syurui As Integer) As String
        Return サービス提供体制強化(syurui)
    End Function
    Public Function Getサービス提供体制強化(ByVal stSyurui As String) As String
        If IsNumeric(stSyurui) Then
            Return サービス提供体制強化(stSyurui)
        Else
            If dcサービス提供体制強化.ContainsKey(stSyurui) Then
                Return dcサービス提供体制強化(stSyurui)
            Else
                Return ""
            End If
        End If
    End Function

    ''' <summary>
    ''' Me.GetType gives the runtime type, so a derived class reports itself.
    ''' </summary>
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Function GetTaisyoService(ByVal syurui As Integer) As String
        Return TaisyoService(syurui)
    End Function
    ''' <summary>
    ''' A numeric string is turned into an Integer by CInt and handed to the Integer overload.
    ''' </summary>
    Public Function GetTaisyoService(ByVal stSyurui As String) As String
        If IsNumeric(stSyurui) Then
            Return GetTaisyoService(CInt(stSyurui))
        Else
            If dcTaisyoService.ContainsKey(stSyurui) Then
                Return dcTaisyoService(stSyurui)
            Else
                '↑でない場合用
                Return ""
            End If
        End If
    End Function
    Public TaisyoService(99) As String
    ''' <summary>
    ''' 居宅：対象サービス
    ''' </summary>
    ''' <remarks></remarks>
    Public dcTaisyoService As New Dictionary(Of String, String)

    ''' <summary>
    ''' Three passes follow: target services, strengthening, and treatment improvement. Each writes
    ''' the array for numeric codes and the dictionary for every code.
    ''' </summary>
    Public Overrides Function LoadData_Ado(ByVal adoObj As cAdo) As Boolean
        Me.更新キー = adoObj.GetString("更新キー")
        Me.TaisyoBi = adoObj.GetDate("対象日")
        Me.対象終了日 = adoObj.GetDate("対象終了日")
        Me.Jisyo = adoObj.GetString("事象")
        Dim strFieldName As String
        Dim strFldAry As String()
        Dim strSyurui As String
        Dim tmpSyurui As String
        Dim stFld As String
        Dim taisyoSyurui As Integer

        '中山間事業所 老健,グループホーム,特定施設は介護職員処遇改善と区分がかぶってしまう

        '種類を取得するカラム名
        'テーブル内に存在しない場合エラー
        '居宅(介護での内容)
        strFldAry = New String() {"種類11_訪問介護", "種類12_訪問入浴", "種類13_訪問看護", "種類14_訪問リハ", "種類15_通所介護", "種類16_通所リハ", "種類17_用具貸与",
        "種類11_訪問介護", "種類21_短期生活", "種類22_短期老健", "種類23_短期医療", "種類31_療養指導", "種類32_痴呆共同", "種類33_特定施設",
        "種類43_サービス計画_支援費", "種類43_サービス計画_集中減算", "種類51_老人福祉施設", "種類52_老人保険施設",
        "種類46_介護予防支援",
        "種類61_介護予防訪問介護", "種類62_介護予防訪問入浴", "種類63_介護予防訪問看護", "種類64_介護予防訪問リハ", "種類65_介護予防通所介護", "種類66_介護予防通所リハ", "種類67_介護予防用具貸与",
        "種類24_介護予防短期生活", "種類25_介護予防短期老健", "種類26_介護予防短期医療", "種類34_介護予防療養指導", "種類37_介護予防痴呆共同", "種類35_介護予防特定施設",
        "種類72_地域密着通所介護", "種類74_介護予防地域密着通所介護", "種類73_小規模多機能", "種類75_介護予防小規模多機能", "種類54_小規模特養", "種類2A_短期医療院", "種類55_介護医療院"}
        ' Characters 3-4 of the column name give the code, for example "種類15_通所介護" gives "15".
        For Each strFieldName In strFldAry
            strSyurui = "" & Mid(strFieldName, 3, 2)
            ' Both 43 columns yield "43"; the 集中減算 one is moved to "44" so it does not overwrite
            ' the 支援費 value.
            If strSyurui = "43" AndAlso InStr(strFieldName, "集中減算") > 0 Then
                strSyurui = "44"
            End If
            ' Codes such as "2A" skip the array and are kept only in the dictionary.
            If IsNumeric(strSyurui) Then
                Me.TaisyoService(strSyurui) = adoObj.GetString(strFieldName)
            End If
            ' Updating an existing key lets a repeated code, such as the listed-twice 11 column,
            ' overwrite rather than throw on Add.
            If dcTaisyoService.ContainsKey(strSyurui) Then
                Me.dcTaisyoService(strSyurui) = adoObj.GetString(strFieldName)
            Else
                Me.dcTaisyoService.Add(strSyurui, adoObj.GetString(strFieldName))
            End If

        Next


        ' For 15, 16, 21, 22 and 32 the read value is also copied to another slot: 15 to 65, 16 to
        ' 66, 21 to 24, 22 to 25, 32 to 37.
        For Each stFld In {"種類15_サービス提供体制強化", "種類16_サービス提供体制強化",
                "種類21_サービス提供体制強化", "種類22_サービス提供体制強化",
                "種類51_サービス提供体制強化", "種類52_サービス提供体制強化", "種類32_サービス提供体制強化", "種類54_サービス提供体制強化", "種類2A_サービス提供体制強化", _
                "種類55_サービス提供体制強化"}

            If IsNumeric(Mid(stFld, 3, 2)) Then
                taisyoSyurui = fc.ToInt(Mid(stFld, 3, 2), False)
                If 15 = taisyoSyurui Then
                    サービス提供体制強化(taisyoSyurui) = adoObj.GetString(stFld)
                    サービス提供体制強化(65) = サービス提供体制強化(taisyoSyurui)
                End If
                If 16 = taisyoSyurui Then
                    サービス提供体制強化(taisyoSyurui) = adoObj.GetString(stFld)
                    サービス提供体制強化(66) = サービス提供体制強化(taisyoSyurui)
                End If
                If 21 = taisyoSyurui Then
                    サービス提供体制強化(taisyoSyurui) = adoObj.GetString(stFld)
                    サービス提供体制強化(24) = サービス提供体制強化(taisyoSyurui)
                End If
                If 22 = taisyoSyurui Then
                    サービス提供体制強化(taisyoSyurui) = adoObj.GetString(stFld)
                    サービス提供体制強化(25) = サービス提供体制強化(taisyoSyurui)
                End If
                ' Columns 51 and 54 reach the array only when their code equals fc.特養版_サービス種類;
                ' otherwise they go only to the dictionary.
                If fc.特養版_サービス種類 = taisyoSyurui Then
                    サービス提供体制強化(taisyoSyurui) = adoObj.GetString(stFld)
                End If
                If 52 = taisyoSyurui Then
                    サービス提供体制強化(taisyoSyurui) = adoObj.GetString(stFld)
                End If
                If 32 = taisyoSyurui Then
                    サービス提供体制強化(taisyoSyurui) = adoObj.GetString(stFld)
                    サービス提供体制強化(37) = サービス提供体制強化(taisyoSyurui)
                End If
                If 55 = taisyoSyurui Then
                    サービス提供体制強化(taisyoSyurui) = adoObj.GetString(stFld)
                End If
            End If

            ' Taken again outside the numeric check, so "2A" also gets a dictionary entry.
            strSyurui = Mid(stFld, 3, 2)
            If dcサービス提供体制強化.ContainsKey(strSyurui) Then
                dcサービス提供体制強化(strSyurui) = adoObj.GetString(stFld)
            Else
                dcサービス提供体制強化.Add(strSyurui, adoObj.GetString(stFld))
            End If

            '修正体には旧体にも追加する
            Dim itemType As String = cV4_請求_基本.Get居宅To予防_サービス種類(strSyurui)

            ' When the mapping returns a different code, the same value is also stored under that
            ' code; an unchanged code stores nothing extra.
            If Not itemType.Equals(strSyurui) Then
                If dcサービス提供体制強化.ContainsKey(itemType) Then
                    dcサービス提供体制強化(itemType) = dcサービス提供体制強化(strSyurui)
                Else
                    dcサービス提供体制強化.Add(itemType, dcサービス提供体制強化(strSyurui))
                End If
            End If


        Next

        ' The column name is built by replacing "@@", for example "33" gives "種類33_介護職員処遇改善". The
        ' list includes fc.特養版_サービス種類 as text.
        Dim arrSyurui As String() = {"15", "16", "21", "22", "32", "33", "52", fc.特養版_サービス種類.ToString(), "2A", "55"}
        For Each tmpSyurui In arrSyurui
            If IsNumeric(tmpSyurui) Then
                ' After the code's own slot is set, the value is also copied to the slot that
                ' Get居宅To予防_サービス種類 returns for the integer code.
                Me.介護職員処遇改善(tmpSyurui) = adoObj.GetString(Replace("種類@@_介護職員処遇改善", "@@", tmpSyurui))

                介護職員処遇改善(cV4_請求_基本.Get居宅To予防_サービス種類(CInt(tmpSyurui))) = 介護職員処遇改善(tmpSyurui)

            End If

            If Me.dc介護職員処遇改善.ContainsKey(tmpSyurui) Then
                Me.dc介護職員処遇改善(tmpSyurui) = adoObj.GetString(Replace("種類@@_介護職員処遇改善", "@@", tmpSyurui))
            Else
                Me.dc介護職員処遇改善.Add(tmpSyurui, adoObj.GetString(Replace("種類@@_介護職員処遇改善", "@@", tmpSyurui)))
            End If

            Dim itemType As String = cV4_請求_基本.Get居宅To予防_サービス種類(tmpSyurui)

            ' This mirrors the array copy for the dictionary, keyed by the mapped code text.
            If Not itemType.Equals(tmpSyurui) Then
                If dc介護職員処遇改善.ContainsKey(itemType) Then
                    dc介護職員処遇改善(itemType) = dc介護職員処遇改善(tmpSyurui)
                Else
                    dc介護職員処遇改善.Add(itemType, dc介護職員処遇改善(tmpSyurui))
                End If
            End If
        Next


        ' Reaching here returns True, because no branch above returns False.
        Return True
    End Function


End Class
