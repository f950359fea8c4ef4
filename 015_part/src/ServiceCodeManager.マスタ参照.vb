Option Explicit On

''' <summary>
''' Look-ups in the care-insurance service master (国保連サービスコード). An entry holds the code in
''' characters 1 to 4, the unit count in characters 5 to 10 and the service name from character 12.
''' The official master itself is in no file of the project, so until it is loaded every look-up
''' finds nothing and says so.
''' </summary>
Partial Module ServiceCodeManager
    Public m国保連マスタ As 国保連サービスコード

    ''' <summary>
    ''' The add-on codes of the monthly schedules from the master just loaded: each Shared Code&lt;name&gt; field of a
    ''' cV4_月間スケジュールNN_… class gets the code of the entry &lt;name&gt; of type NN (a field without one keeps its
    ''' value); type 33 then by the order of its master (InitServiceCodeTable_33).
    ''' </summary>
    Public Sub InitServiceCodeTable()
        For Each t As Type In GetType(ServiceCodeManager).Assembly.GetTypes()
            If Not t.Name.StartsWith("cV4_月間スケジュール") OrElse t.Name.Length < 14 Then Continue For
            Dim マスタ() As String = 国保連サービスコード.get介護保険マスタDictionary()(t.Name.Substring(12, 2))
            For Each f As Reflection.FieldInfo In t.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.DeclaredOnly)
                If f.FieldType IsNot GetType(String) OrElse f.IsLiteral OrElse f.IsInitOnly OrElse Not f.Name.StartsWith("Code") Then Continue For
                Dim oCode As String = "", oMeisyo As String = "", oMsg As String = ""
                FindサービスコードFromサービス名称(f.Name.Substring(4), マスタ, oCode, oMeisyo, oMsg)
                If "" <> oCode Then f.SetValue(Nothing, oCode)
            Next
        Next
        If 国保連サービスコード.get介護保険マスタDictionary()("33").Any(Function(e) 0 < InStr(e, "加算")) Then InitServiceCodeTable_33()
    End Sub

    ''' <summary>The entry whose name is iサービス名称: its code and name, or a message.</summary>
    Public Sub FindサービスコードFromサービス名称(ByVal iサービス名称 As String, ByVal iマスタ() As String, ByRef oCode As String, ByRef oMeisyo As String, ByRef oMsg As String)
        oCode = "" : oMeisyo = "" : oMsg = ""
        For Each 要素 As String In If(iマスタ, New String() {})
            If iサービス名称 = Mid(要素, 12) Then
                oCode = Mid(要素, 1, 4) : oMeisyo = iサービス名称
                Return
            End If
        Next
        oMsg = "介護保険マスタに「" & iサービス名称 & "」がありません"
    End Sub

    ''' <summary>Name and unit count of the 6-character key (service type and code) in the master of iDate.</summary>
    Public Sub GetKaigoMasterNameAndTanniSu_V4(ByVal iDate As Date, ByVal iKey As String, ByRef oName As String, ByRef o単位数 As Integer)
        oName = "" : o単位数 = 0
        For Each 要素 As String In If(Ver4対応_サービスコード.Get介護保険マスタList(iDate, Left(iKey, 2)), New String() {})
            If Mid(iKey, 3, 4) = Mid(要素, 1, 4) Then
                oName = Mid(要素, 12) : o単位数 = CInt(Val(Mid(要素, 5, 6)))
                Return
            End If
        Next
    End Sub

    ''' <summary>As GetKaigoMasterNameAndTanniSu_V4 for a month given as YYYYMM (or a date); Nothing is today.</summary>
    Public Sub GetKaigoMasterNameAndTanniSu(ByVal i対象年月 As Object, ByVal iKey As String, ByRef oName As String, ByRef o単位数 As Integer)
        Dim d As Date = If(i対象年月 Is Nothing, FCLib.fc.d日付関係.当日(True), If(TypeOf i対象年月 Is Date, CDate(i対象年月), FCLib.fc.d日付関係.西暦YM_Int2Date月初(CInt(i対象年月))))
        GetKaigoMasterNameAndTanniSu_V4(d, iKey, oName, o単位数)
    End Sub

    ''' <summary>Fills the code and name of iInfo: the entry of its type whose name ends in the care-level digit.</summary>
    Public Sub s_Get介護保険マスター_コードと名称(ByVal iInfo As c介護保険マスター情報)
        iInfo._pサービスコード = "" : iInfo._pサービス名称 = ""
        For Each 要素 As String In If(Ver4対応_サービスコード.Get介護保険マスタList(iInfo._pサービス開始日時, iInfo._pサービス種類), New String() {})
            If Right(要素, 1) = Right(iInfo._pM要介護度, 1) AndAlso (0 < InStr(要素, "欠")) = (0 < InStr(iInfo._pM減算区分, "欠")) Then
                iInfo._pサービスコード = Mid(要素, 1, 4) : iInfo._pサービス名称 = Mid(要素, 12)
                Return
            End If
        Next
        iInfo._wエラー_介護保険マスター = "介護保険マスタにサービスがありません"
    End Sub

    Public Sub Get_54_ServiceProperty(ByVal iYYYYMMDD As Date, ByVal iサービス名称 As String, ByRef oサービスコード As String, ByRef o人欠_超過 As String, ByRef o要介護度 As String,
                                      ByRef o居住の種類 As String, ByRef o夜間勤務条件 As String, ByRef oユニットケア未体制 As String, ByRef o旧措置 As String)
        Get_51_ServiceProperty(iYYYYMMDD, iサービス名称, oサービスコード, o人欠_超過, o要介護度, o居住の種類, o夜間勤務条件, oユニットケア未体制, o旧措置, 54)
    End Sub
    Public Sub Get_52_ServiceProperty(ByVal iYYYYMMDD As Date, ByVal iサービス名称 As String, ByRef oサービスコード As String, ByRef o人欠_超過 As String, ByRef o要介護度 As String,
                                      ByRef o居住の種類 As String, ByRef o夜間勤務条件 As String, ByRef oユニットケア未体制 As String)
        Get_51_ServiceProperty(iYYYYMMDD, iサービス名称, oサービスコード, o人欠_超過, o要介護度, o居住の種類, o夜間勤務条件, oユニットケア未体制, "", 52)
    End Sub
    Public Sub Get_55_ServiceProperty(ByVal iYYYYMMDD As Date, ByVal iサービス名称 As String, ByRef oサービスコード As String, ByRef o人欠_超過 As String, ByRef o要介護度 As String,
                                      ByRef o居住の種類 As String, ByRef o夜間勤務条件 As String, ByRef oユニットケア未体制 As String)
        Get_51_ServiceProperty(iYYYYMMDD, iサービス名称, oサービスコード, o人欠_超過, o要介護度, o居住の種類, o夜間勤務条件, oユニットケア未体制, "", 55)
    End Sub

    ''' <summary>
    ''' The base-service code of types 15, 16, 21, 24, 54, 65 and 66 is found by its official name, and the rules
    ''' that build those names are in no file: the outputs stay empty and oMsg says so.
    ''' </summary>
    Private Sub s名称規則なし(ByVal iサービス種類 As String, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String)
        oMeisyo = "" : oCode = ""
        oMsg = "サービス種類" & iサービス種類 & "のサービス名称の規則がありません"
    End Sub
    Public Sub Get_15_ServiceCode(ByVal iDate As Date, ByVal i減算区分 As Object, ByVal is日常生活上の世話 As Object, ByVal i要介護度 As Object, ByVal i開始 As Date, ByVal i終了 As Date,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal i施設区分 As Object, ByVal i大規模 As Object)
        s名称規則なし("15", oMeisyo, oCode, oMsg)
    End Sub
    Public Sub Get_16_ServiceCode(ByVal iDate As Date, ByVal i減算区分 As Object, ByVal i日常生活上の世話 As Object, ByVal i要介護度 As Object, ByVal i開始 As Date, ByVal i終了 As Date,
                                  ByVal i准資格者 As Object, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal i施設区分 As Object)
        s名称規則なし("16", oMeisyo, oCode, oMsg)
    End Sub
    Public Sub Get_21_ServiceCode(ByVal iDate As Date, ByVal i居住の種類 As Object, ByVal i減算 As Object, ByVal i要介護度 As Object, ByVal i夜勤 As Object, ByVal iユニット As Object,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal i施設区分 As Object, ByVal i施設区分_ユニット型 As Object,
                                  ByVal iユニットケア体制 As Object, ByVal i職員欠員 As Object, ByVal i夜間勤務条件 As Object)
        s名称規則なし("21", oMeisyo, oCode, oMsg)
    End Sub
    Public Sub Get_24_ServiceCode(ByVal iDate As Date, ByVal i居住の種類 As Object, ByVal i減算 As Object, ByVal i要介護度 As Object, ByVal i夜勤 As Object, ByVal iユニット As Object,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal i施設区分 As Object, ByVal i施設区分_ユニット型 As Object,
                                  ByVal iユニットケア体制 As Object, ByVal i職員欠員 As Object, ByVal i夜間勤務条件 As Object)
        s名称規則なし("24", oMeisyo, oCode, oMsg)
    End Sub
    Public Sub Get_54_ServiceCode(ByVal iDate As Date, ByVal i居住の種類 As Object, ByVal i旧措置 As Object, ByVal i減算区分 As Object, ByVal iパターン As Object, ByVal i個室 As Object,
                                  ByVal i要介護度 As Object, ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal i職員欠員 As Object, ByVal i多床室設置基準日 As Object)
        s名称規則なし("54", oMeisyo, oCode, oMsg)
    End Sub
    Public Sub Get_65_ServiceCode(ByVal iDate As Date, ByVal i減算区分 As Object, ByVal is日割 As Boolean, ByVal i要介護度 As Object, ByVal i開始 As Object, ByVal i終了 As Object,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal i職員欠員 As Object)
        s名称規則なし("65", oMeisyo, oCode, oMsg)
    End Sub
    Public Sub Get_66_ServiceCode(ByVal iDate As Date, ByVal i減算区分 As Object, ByVal is日割 As Boolean, ByVal i要介護度 As Object, ByVal i開始 As Object, ByVal i終了 As Object,
                                  ByRef oMeisyo As String, ByRef oCode As String, ByRef oMsg As String, ByVal i職員欠員 As Object)
        s名称規則なし("66", oMeisyo, oCode, oMsg)
    End Sub

    ''' <summary>The name of the continuity add-on of the edition: 入居継続支援加算 (特定施設) or 日常生活継続支援加算.</summary>
    Public Function Get継続支援加算名称() As String
        Return If(FCLib.fc.Is生活介護版, "入居継続支援加算", "日常生活継続支援加算")
    End Function
    ''' <summary>The codes of the continuity add-on of service type i種類 (none for the others).</summary>
    Public Function Get継続支援加算Codes(ByVal i種類 As Integer) As String()
        Select Case i種類
            Case 51 : Return {cV4_月間スケジュール51_福祉施設.Code日常生活継続支援加算１, cV4_月間スケジュール51_福祉施設.Code日常生活継続支援加算２}
            Case 54 : Return {cV4_月間スケジュール54_小規模特養.Code日常生活継続支援加算１, cV4_月間スケジュール54_小規模特養.Code日常生活継続支援加算２}
            Case 33 : Return {cV4_月間スケジュール33_特定施設.Code入居継続支援加算}
        End Select
        Return New String() {}
    End Function
    Public Function Is入所前後訪問指導加算(ByVal iCode As String) As Boolean
        Return {cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ１, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅰ２,
                cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ１, cV4_月間スケジュール52_保健施設.Code入所前後訪問指導加算Ⅱ２}.Contains(iCode)
    End Function
    ''' <summary>The name shown on one line of the 提供票: the master name as it is.</summary>
    Public Function generate短縮名称For提供票1行表示(ByVal iサービス名称 As String, ByVal it As cV4_提供票_画面や印刷など) As String
        Return iサービス名称
    End Function
End Module
