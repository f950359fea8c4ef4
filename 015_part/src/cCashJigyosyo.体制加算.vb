' Reads a facility's staffing and add-on settings from a cCashJigyosyo record, picking the field
' that belongs to a given service-type code. Each setting has a plain getter and an f_Get実績事象優先_
' wrapper that also takes a target year-month and forwards the service type and facility to that
' getter. A getter turns the code into a string and fetches the facility through mCashManager when
' the caller passed none. It then maps the code to one field with Select Case and returns an empty
' string for codes it does not list. All members are Shared and keep no state, and passing jjV2
' skips the manager lookup.
Option Strict Off
Option Explicit On

Imports FCLib

Partial Public Class cCashJigyosyo
    ''' <summary>
    ''' Returns the night-shift condition field for the code's facility family, covering the
    ''' welfare, health, short-stay, group-home and medical-institution codes listed below.
    ''' </summary>
    Public Shared Function f_Get夜勤減(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' A Nothing argument becomes "" and any other object goes through ToString, so a numeric
        ' 51 becomes "51" and matches below. Forms such as " 51" or "051" match no case and give
        ' "".
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        ' The facility is resolved before the code is checked, so the manager lookup runs even for
        ' a code that ends up returning "". The service type goes to Get認証適用後のサービス種類別自社FK_事業所List,
        ' and that result is handed to Get_サービス事業所情報_PK_Key.
        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        Dim rtn As String = ""
        ' Codes are compared as strings, including the alphanumeric "2A" and "2B". An unlisted
        ' code leaves rtn at "".
        Select Case サービス種類
            Case "51"
                rtn = jjV2.詳細_福祉施設_夜間勤務条件
            Case "54"
                rtn = jjV2.詳細_小規模特養_夜間勤務条件
            Case "52"
                rtn = jjV2.詳細_保健施設_夜間勤務条件
            Case "21"
                rtn = jjV2.詳細_短期生活_夜間勤務条件
            Case "24"
                rtn = jjV2.詳細_介護予防短期生活_夜間勤務条件
            Case "22"
                rtn = jjV2.詳細_短期老健_夜間勤務条件
            Case "25"
                rtn = jjV2.詳細_介護予防短期老健_夜間勤務条件
            Case "32"
                rtn = jjV2.詳細_認知共同_夜間勤務条件
            Case "37"
                rtn = jjV2.詳細_介護予防認知共同_夜間勤務条件
            Case "38"
                rtn = jjV2.詳細_短期痴呆共同_夜間勤務条件
            Case "39"
                rtn = jjV2.詳細_介護予防短期痴呆共同_夜間勤務条件
            Case "2A"
                rtn = jjV2.詳細_短期医療院_夜間勤務条件
            Case "2B"
                rtn = jjV2.詳細_介護予防短期医療院_夜間勤務条件
            Case "55"
                rtn = jjV2.詳細_介護医療院_夜間勤務条件
        End Select
        Return rtn
    End Function
    ''' <summary>
    ''' Wrapper for callers working by target month. Its result comes from f_Get夜勤職員配置加算 with the
    ''' same service type and facility.
    ''' </summary>
    Public Shared Function f_Get実績事象優先_夜勤職員配置加算(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        ' The getter is called only while エラー is empty; otherwise ret stays "".
        If "" = エラー Then ret = f_Get夜勤職員配置加算(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Night-staff placement add-on, read only for codes 51, 54, 52, 21, 24, 22 and 25. The
    ''' function name serves as the result variable and is preset to "", so other codes return
    ''' empty.
    ''' </summary>
    Public Shared Function f_Get夜勤職員配置加算(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String

        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get夜勤職員配置加算 = ""
        Select Case サービス種類
            Case "51"
                f_Get夜勤職員配置加算 = jjV2.詳細_福祉施設_夜勤職員配置加算
            Case "54"
                f_Get夜勤職員配置加算 = jjV2.詳細_小規模特養_夜勤職員配置加算
            Case "52"
                f_Get夜勤職員配置加算 = jjV2.詳細_保健施設_夜勤職員配置加算
            Case "21"
                f_Get夜勤職員配置加算 = jjV2.詳細_短期生活_夜勤職員配置加算
            Case "24"
                f_Get夜勤職員配置加算 = jjV2.詳細_介護予防短期生活_夜勤職員配置加算
            Case "22"
                f_Get夜勤職員配置加算 = jjV2.詳細_短期老健_夜勤職員配置加算
            Case "25"
                f_Get夜勤職員配置加算 = jjV2.詳細_介護予防短期老健_夜勤職員配置加算
        End Select
    End Function
    ''' <summary>
    ''' Same wrapper pattern as the night-staff one, forwarding to f_Get機能訓練体制.
    ''' </summary>
    Public Shared Function f_Get実績事象優先_機能訓練体制(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get機能訓練体制(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Functional-training system field. Short-stay codes 21 and 24 read the 機能訓練体制 fields, and the
    ''' specified-facility codes 36, 33 and 35 read theirs.
    ''' </summary>
    Public Shared Function f_Get機能訓練体制(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        Dim rtn As String = ""
        Select Case サービス種類
            Case "21"
                rtn = jjV2.詳細_短期生活_機能訓練体制
            Case "24"
                rtn = jjV2.詳細_介護予防短期生活_機能訓練体制
            ' Codes 51 and 54 read the 個別機能訓練体制 fields. f_Get個別機能訓練体制 does not list these codes,
            ' so that setting for 51 or 54 is reached only through this function.
            Case "51"
                rtn = jjV2.詳細_福祉施設_個別機能訓練体制
            Case "54"
                rtn = jjV2.詳細_小規模特養_個別機能訓練体制
            Case "36"
                rtn = jjV2.詳細_地域密着型特定施設_機能訓練体制
            Case "33"
                rtn = jjV2.詳細_特定施設_機能訓練体制
            Case "35"
                rtn = jjV2.詳細_介護予防特定施設_機能訓練体制
        End Select
        Return rtn
    End Function
    Public Shared Function f_Get実績事象優先_個別機能訓練体制(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get個別機能訓練体制(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Returns the individual functional-training field only for short-stay codes 21 and 24. Every
    ''' other code, including 51 and 54, yields "".
    ''' </summary>
    Public Shared Function f_Get個別機能訓練体制(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        Dim rtn As String = ""
        Select Case サービス種類
            Case "21"
                rtn = jjV2.詳細_短期生活_個別機能訓練体制
            Case "24"
                rtn = jjV2.詳細_介護予防短期生活_個別機能訓練体制
        End Select
        Return rtn
    End Function
    ''' <summary>
    ''' Same wrapper pattern, forwarding to f_Get看護体制加算Ⅰ.
    ''' </summary>
    Public Shared Function f_Get実績事象優先_看護体制加算Ⅰ(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get看護体制加算Ⅰ(iサービス種類, jjV2)

        Return ret
    End Function
    Public Shared Function f_Get看護体制加算Ⅰ(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get看護体制加算Ⅰ = ""
        Select Case サービス種類
            Case "21"
                ' The condition groups as (2 = ToInt(...)) = True. Example: a setting converting
                ' to 2 with 看護体制_加算Ⅰ True gives "2.あり", and with it False gives "1.なし". A setting
                ' converting to 1 skips the assignment and returns "".
                If 2 = fc.ToInt(jjV2.詳細_短期生活_看護体制加算, False) = True Then f_Get看護体制加算Ⅰ = IIf(jjV2.詳細_短期生活_看護体制_加算Ⅰ = True, "2.あり", "1.なし")
            Case "51"
                If 2 = fc.ToInt(jjV2.詳細_福祉施設_看護体制, False) = True Then f_Get看護体制加算Ⅰ = IIf(jjV2.詳細_福祉施設_看護体制_加算Ⅰ = True, "2.あり", "1.なし")
            Case "54"
                If 2 = fc.ToInt(jjV2.詳細_小規模特養_看護体制, False) = True Then f_Get看護体制加算Ⅰ = IIf(jjV2.詳細_小規模特養_看護体制_加算Ⅰ = True, "2.あり", "1.なし")
        End Select
    End Function
    ''' <summary>
    ''' Short stay only. It takes no service type, resolves the facility for code 21 when none is
    ''' passed, and returns 詳細_短期生活_看護体制加算Ⅰ又はⅢ as is, without the integer-2 gate used by
    ''' f_Get看護体制加算Ⅰ.
    ''' </summary>
    Public Shared Function f_Get短期21_看護体制加算Ⅰ又はⅢ(Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' Unlike the other getters, this calls 認証適用後のサービス種類別自社FK_事業所List with the integer 21
        ' rather than Get認証適用後のサービス種類別自社FK_事業所List with a string.
        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(21))
        f_Get短期21_看護体制加算Ⅰ又はⅢ = jjV2.詳細_短期生活_看護体制加算Ⅰ又はⅢ
    End Function
    Public Shared Function f_Get実績事象優先_看護体制加算Ⅱ(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get看護体制加算Ⅱ(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Same gate and mapping as f_Get看護体制加算Ⅰ, but reads the add-on II flags. The same setting
    ''' fields control the gate, so for a given code and facility both functions return "" together
    ''' when the setting is not 2.
    ''' </summary>
    Public Shared Function f_Get看護体制加算Ⅱ(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get看護体制加算Ⅱ = ""
        Select Case サービス種類
            Case "21"
                If 2 = fc.ToInt(jjV2.詳細_短期生活_看護体制加算, False) = True Then f_Get看護体制加算Ⅱ = IIf(jjV2.詳細_短期生活_看護体制_加算Ⅱ = True, "2.あり", "1.なし")
            Case "51"
                If 2 = fc.ToInt(jjV2.詳細_福祉施設_看護体制, False) = True Then f_Get看護体制加算Ⅱ = IIf(jjV2.詳細_福祉施設_看護体制_加算Ⅱ = True, "2.あり", "1.なし")
            Case "54"
                If 2 = fc.ToInt(jjV2.詳細_小規模特養_看護体制, False) = True Then f_Get看護体制加算Ⅱ = IIf(jjV2.詳細_小規模特養_看護体制_加算Ⅱ = True, "2.あり", "1.なし")
        End Select
    End Function
    ''' <summary>
    ''' Counterpart of f_Get短期21_看護体制加算Ⅰ又はⅢ for the II-or-IV field, with the same fixed code-21
    ''' lookup and no gate.
    ''' </summary>
    Public Shared Function f_Get短期21_看護体制加算Ⅱ又はⅣ(Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(21))
        f_Get短期21_看護体制加算Ⅱ又はⅣ = jjV2.詳細_短期生活_看護体制加算Ⅱ又はⅣ
    End Function
    ''' <summary>
    ''' Same wrapper pattern, forwarding to f_Get夜間看護体制.
    ''' </summary>
    Public Shared Function f_Get実績事象優先_夜間看護体制(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get夜間看護体制(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Night nursing system, read only for the specified-facility codes 36, 33, 27 and 28. Other
    ''' codes return "".
    ''' </summary>
    Public Shared Function f_Get夜間看護体制(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get夜間看護体制 = ""
        Select Case サービス種類
            Case "36"
                f_Get夜間看護体制 = jjV2.詳細_地域密着型特定施設_夜間看護体制
            Case "33"
                f_Get夜間看護体制 = jjV2.詳細_特定施設_夜間看護体制
            Case "27"
                f_Get夜間看護体制 = jjV2.詳細_短期特定施設_夜間看護体制
            Case "28"
                f_Get夜間看護体制 = jjV2.詳細_短期地域密着型特定施設_夜間看護体制
        End Select
    End Function
    ''' <summary>
    ''' Same wrapper pattern, forwarding to f_Get夜間支援体制加算, so its result is one of the three labels
    ''' below and never empty.
    ''' </summary>
    Public Shared Function f_Get実績事象優先_夜間支援体制加算(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get夜間支援体制加算(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Unlike the other getters, this never returns "". It converts the group-home setting to an
    ''' integer and maps it to a labelled choice.
    ''' </summary>
    Public Shared Function f_Get夜間支援体制加算(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString
        ' Starts at 0, so a code not listed in the first Select keeps 0 and ends in "1.なし".
        Dim 詳細_夜間支援体制加算 As Integer

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        Select Case サービス種類
            Case "32"
                詳細_夜間支援体制加算 = fc.ToInt(jjV2.詳細_認知共同_夜間支援体制加算, False)
            Case "37"
                詳細_夜間支援体制加算 = fc.ToInt(jjV2.詳細_介護予防認知共同_夜間支援体制加算, False)
            Case "38"
                詳細_夜間支援体制加算 = fc.ToInt(jjV2.詳細_短期痴呆共同_夜間支援体制加算, False)
            Case "39"
                詳細_夜間支援体制加算 = fc.ToInt(jjV2.詳細_介護予防短期痴呆共同_夜間支援体制加算, False)
        End Select
        ' Example: code "32" with a setting converting to 3 returns "3.加算Ⅱ". Code "33" is not in
        ' the first Select, so the value stays 0 and the result is "1.なし".
        Select Case 詳細_夜間支援体制加算
            Case 2
                Return "2.加算Ⅰ"
            Case 3
                Return "3.加算Ⅱ"
            ' Any value other than 2 or 3, including 0 and 1, falls here.
            Case Else
                Return "1.なし"
        End Select
    End Function
    Public Shared Function f_Get実績事象優先_医療連携体制(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get医療連携体制(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Medical cooperation system, read only for group-home codes 32 and 38. Codes 37 and 39 are
    ''' not listed and give "".
    ''' </summary>
    Public Shared Function f_Get医療連携体制(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        Dim rtn As String = ""
        Select Case サービス種類
            Case "32"
                rtn = jjV2.詳細_認知共同_医療連携体制
            Case "38"
                rtn = jjV2.詳細_短期痴呆共同_医療連携体制
        End Select
        Return rtn
    End Function
    Public Shared Function f_Get実績事象優先_口腔衛生管理体制加算(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get口腔衛生管理体制加算(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Oral-hygiene management add-on across the welfare, health, group-home, specified-facility
    ''' and medical-institution codes. Short-stay codes are not listed and return "".
    ''' </summary>
    Public Shared Function f_Get口腔衛生管理体制加算(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get口腔衛生管理体制加算 = ""
        Select Case サービス種類
            Case "51"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_福祉施設_口腔衛生管理体制加算
            Case "54"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_小規模特養_口腔衛生管理体制加算
            Case "52"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_保健施設_口腔衛生管理体制加算
            Case "32"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_認知共同_口腔衛生管理体制加算
            Case "37"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_介護予防認知共同_口腔衛生管理体制加算
            Case "33"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_特定施設_口腔衛生管理体制加算
            Case "35"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_介護予防特定施設_口腔衛生管理体制加算
            Case "36"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_地域密着型特定施設_口腔衛生管理体制加算
            Case "55"
                f_Get口腔衛生管理体制加算 = jjV2.詳細_介護医療院_口腔衛生管理体制加算
        End Select
    End Function
    Public Shared Function f_Get実績事象優先_在宅復帰支援機能加算(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get在宅復帰支援機能加算(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Home-return support add-on for codes 51, 54 and 52 only.
    ''' </summary>
    Public Shared Function f_Get在宅復帰支援機能加算(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get在宅復帰支援機能加算 = ""
        Select Case サービス種類
            Case "51"
                f_Get在宅復帰支援機能加算 = jjV2.詳細_福祉施設_在宅復帰支援機能加算
            Case "54"
                f_Get在宅復帰支援機能加算 = jjV2.詳細_小規模特養_在宅復帰支援機能加算
            Case "52"
                f_Get在宅復帰支援機能加算 = jjV2.詳細_保健施設_在宅復帰支援機能加算
        End Select
    End Function
    Public Shared Function f_Get実績事象優先_在宅復帰在宅療養支援加算(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get在宅復帰在宅療養支援加算(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Reads the home-return and home-care support function fields for code 52 and for short-stay
    ''' codes 22 and 25.
    ''' </summary>
    Public Shared Function f_Get在宅復帰在宅療養支援加算(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get在宅復帰在宅療養支援加算 = ""
        Select Case サービス種類
            Case "52"
                f_Get在宅復帰在宅療養支援加算 = jjV2.詳細_保健施設_在宅復帰在宅療養支援機能加算
            Case "22"
                f_Get在宅復帰在宅療養支援加算 = jjV2.詳細_短期老健_在宅復帰在宅療養支援機能加算
            Case "25"
                f_Get在宅復帰在宅療養支援加算 = jjV2.詳細_介護予防短期老健_在宅復帰在宅療養支援機能加算
        End Select
    End Function
    Public Shared Function f_Get実績事象優先_在宅入所相互利用体制(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get在宅入所相互利用体制(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Home and admission shared-use system for codes 51 and 54. The 54 case reads the field
    ''' spelled 在宅_入所相互利用体制.
    ''' </summary>
    Public Shared Function f_Get在宅入所相互利用体制(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get在宅入所相互利用体制 = ""
        Select Case サービス種類
            Case "51"
                f_Get在宅入所相互利用体制 = jjV2.詳細_福祉施設_在宅入所相互利用体制
            Case "54"
                f_Get在宅入所相互利用体制 = jjV2.詳細_小規模特養_在宅_入所相互利用体制
        End Select
    End Function
    Public Shared Function f_Get実績事象優先_小規模拠点集合体制(ByVal iサービス種類 As Object, ByVal i対象年月 As Integer, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim ret As String
        Dim エラー As String = ""

        ret = ""
        If "" = エラー Then ret = f_Get小規模拠点集合体制(iサービス種類, jjV2)

        Return ret
    End Function
    ''' <summary>
    ''' Only code 54 has this setting, so every other code returns "".
    ''' </summary>
    Public Shared Function f_Get小規模拠点集合体制(ByVal iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim サービス種類 As String = IIf(IsNothing(iサービス種類) = True, "", iサービス種類).ToString

        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(サービス種類))

        f_Get小規模拠点集合体制 = ""
        Select Case サービス種類
            Case "54"
                f_Get小規模拠点集合体制 = jjV2.詳細_小規模特養_小規模拠点集合体制
        End Select
    End Function
    ''' <summary>
    ''' Short-stay medical cooperation strengthening add-on. Like the other 短期21 functions, it is
    ''' fixed to code 21 and returns the field without conversion.
    ''' </summary>
    Public Shared Function f_Get短期21_医療連携強化加算(Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        If jjV2 Is Nothing = True Then jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.認証適用後のサービス種類別自社FK_事業所List(21))
        f_Get短期21_医療連携強化加算 = jjV2.詳細_短期生活_医療連携強化加算
    End Function
End Class
