' Wraps the license classes and keeps the license state they report in module-level flags.
' Get新認証番号 sends the current mode flags and a license number to certify. It then copies the
' per-service flags into the caller's array and sets the contract, product and option flags that
' ValidateTmsLicense and other code read, so those flags are False until it runs. The Is認証_生活介護版
' properties combine startup parameters with mCashManager's per-service-kind office lists. The
' remaining functions validate license numbers, cloud codes and client counts, or show blocking
' messages.
Imports System.Text
Module m認証
#Region "認証"
    Public NinsyoErrStatus As String = ""
    Public Function s_Get認証番号2番目と3番目から認証日付取得(ByVal i認証番号2番目 As String, ByVal i認証番号3番目 As String) As DateTime

        Dim _c As New MelviNo.LicenseExpirationDate

        Return _c.s_Get認証番号2番目と3番目から認証日付取得(i認証番号2番目, i認証番号3番目)

    End Function

    Private mIs認証_生活介護版_GH As Boolean
    Private mIs認証_生活介護版_特定施設 As Boolean

    ''' <summary>
    ''' Startup parameter first; otherwise true when either the regular or the preventive GH
    ''' office-list entry is non-empty.
    ''' </summary>
    Public ReadOnly Property Is認証_生活介護版_GH As Boolean
        Get
            If 施設版.fc_.Is生活介護版_起動時パラメータ_GH版 Then
                Return True
            Else
                Return mCashManager.認証適用後のサービス種類別自社FK_事業所List(en自社FK_施設サービス種類区分.自社FK_認知症対応型共同生活介護_serviceCode) <> "" Or
                        mCashManager.認証適用後のサービス種類別自社FK_事業所List(en自社FK_施設サービス種類区分.自社FK_介護予防認知症対応型共同生活介護_serviceCode) <> ""

            End If
        End Get
    End Property
    Public ReadOnly Property Is認証_生活介護版_特定施設 As Boolean
        Get
            If 施設版.fc_.Is生活介護版_起動時パラメータ_特定施設版 Then
                Return True
            Else
                ' Also true whenever Is認証_生活介護版_地域密着型特定施設 is true, so the community-based variant
                ' implies this one.
                Return mCashManager.認証適用後のサービス種類別自社FK_事業所List(en自社FK_施設サービス種類区分.自社FK_特定施設入居生活介護_serviceCode) <> "" Or
                       mCashManager.認証適用後のサービス種類別自社FK_事業所List(en自社FK_施設サービス種類区分.自社FK_介護予防特定施設入居生活介護_serviceCode) <> "" Or
                       Is認証_生活介護版_地域密着型特定施設


            End If
        End Get
    End Property
    Public ReadOnly Property Is認証_生活介護版_地域密着型特定施設 As Boolean
        Get
            If 施設版.fc_.Is生活介護版_起動時パラメータ_地域密着型特定施設版 Then
                Return True
            Else
                Return mCashManager.認証適用後のサービス種類別自社FK_事業所List(en自社FK_施設サービス種類区分.自社FK_地域密着型特定施設入居生活介護_serviceCode) <> ""
            End If
        End Get
    End Property
    ''' <summary>
    ''' Set only by Get新認証番号, and only on its 特定施設 branch; other product types leave the previous
    ''' value.
    ''' </summary>
    Public Is認証_生活介護版_地域特定施設 As Boolean
    Public Is認証_複合型サービス版 As Boolean
    Public Is記録パッケージ版 As Boolean
    Public Is医療訪問看護 As Boolean
    Public Is売掛金入金管理 As Boolean
    Public Is自動引落し認証 As Boolean

    Public Is包括支援版 As Boolean

    Public Isヘルパーアサイン認証 As Boolean

    Public IsVer5一般ユーザ As Boolean 'ver5.7.5.3より
    Public IsVer5月額契約ユーザ As Boolean
    Public IsVer5特別顧客ユーザ As Boolean
    Public IsTMSアップロード As Boolean


    Public Is認証期限切れ_機能制限中 As Boolean
    ''' <summary>
    ''' Trial mode gives 99, or 1 when the trial is due to a license mismatch or expiry. A missing
    ''' stored license or a null trial install date also gives 1. Otherwise LicenseClientCounter
    ''' counts from either the given office number and six-digit segment or the stored office number
    ''' and the stored license's second segment.
    ''' </summary>
    Public Function Calc認証番号からクライアント数_計算(Optional ByVal i事業所番号 As String = "", Optional ByVal i認証第n番目６ケタ As String = "") As Integer

        Const cl_Limited As Integer = 99

        If 施設版.fc_.Is体験版モード Then
            If 施設版.fc_.Is認証番号不整合による体験版モード = False AndAlso
               Is認証期限切れ_機能制限中 = False Then
                Return cl_Limited
            Else
                Return 1
            End If
        End If

        If FCLib.PropDB.FC_認証番号 Is Nothing OrElse FCLib.PropDB.FC_認証番号 = "" Then
            Return 1
        Else
            Dim jigyosyoNo As String = ""
            Dim paramNinsyoNo_NDome6layers As String = ""

            If i事業所番号 = "" Then

                If FCLib.mAdo.isNullDate(FCLib.PropDB.FC_体験版用インストール日時) Then
                    Return 1
                Else
                    ' With a stored license "A-B-C", a(1) is "B", the segment passed to
                    ' countClientNumber.
                    Dim a() = Split(FCLib.PropDB.FC_認証番号, "-")
                    jigyosyoNo = FCLib.PropDB.FC_認証時の事業所番号()
                    paramNinsyoNo_NDome6layers = a(1)
                End If
            Else

                jigyosyoNo = i事業所番号
                paramNinsyoNo_NDome6layers = i認証第n番目６ケタ
            End If


            Dim o As New MelviNo.LicenseClientCounter

            Return o.countClientNumber(paramNinsyoNo_NDome6layers, jigyosyoNo)


        End If
    End Function
    Public Sub Get新認証番号(ByVal serviceList() As Boolean)

        Get新認証番号(serviceList, FCLib.PropDB.FC_認証番号)

    End Sub
    Public Sub Get新認証番号(ByVal serviceList() As Boolean, ByVal i認証番号 As String, Optional ByVal iIsGHと特定_DB名と認証の整合性チェックする As Boolean = False)
        Dim c As New MelviNo.LicenseCertification
        Dim d As New MelviNo.LicenseDemoParamater
        ' Mode flags are captured before certify runs, so product flags this call turns on below
        ' reach certify only on the next call.
        With d
            .モード_Is体験版 = 施設版.fc_.Is体験版モード
            .モード_Is認証番号不整合による体験版 = 施設版.fc_.Is認証番号不整合による体験版モード
            .モード_Is認証期限切れ_機能制限中 = Is認証期限切れ_機能制限中
            .モード_Is生活介護版 = FCLib.fc.Is生活介護版 Or FCLib.fc.Is生活介護_ワイド版
            .モード_Is特養版 = FCLib.fc.Is特養版
            .モード_Is老健版 = FCLib.fc.Is老健版
            .モード_Is介護医療院版 = FCLib.fc.Is介護医療院版
            .認証適用後のサービス種類別自社FK_事業所List = mCashManager.認証適用後のサービス種類別自社FK_事業所List

            .Is生活介護版_起動時パラメータ_GH版 = 施設版.fc_.Is生活介護版_起動時パラメータ_GH版
            .Is生活介護版_起動時パラメータ_特定施設版 = 施設版.fc_.Is生活介護版_起動時パラメータ_特定施設版
            .Is生活介護版_起動時パラメータ_地域密着型特定施設版 = 施設版.fc_.Is生活介護版_起動時パラメータ_地域密着型特定施設版
        End With
        Dim _re As MelviNo.LicenseParamater = c.certify(FCLib.PropDB.FC_認証時の事業所番号(), i認証番号, d)
        With _re

            ' Copies indexes 1 to the caller's upper bound and leaves element 0 alone. The array
            ' reference is passed by value, so the writes land in the caller's array.
            For i As Integer = 1 To UBound(serviceList)
                serviceList(i) = .serviceList(i)
            Next
            IsTMSアップロード = .契約オプション_Isトータルマネジメント
            IsVer5一般ユーザ = .契約タイプ_Is一般ユーザ
            IsVer5月額契約ユーザ = .契約タイプ_Is月額契約ユーザ
            IsVer5特別顧客ユーザ = .契約タイプ_Is特別顧客ユーザ

            Is記録パッケージ版 = .製品タイプ_Is記録パッケージ版

            ' Only the first matching product type applies, and these branches only set flags to
            ' True, so a later call with another type never clears one.
            If .製品タイプ_施設_IsGH Then
                mIs認証_生活介護版_GH = True

            ElseIf .製品タイプ_施設_Is特定施設 Then
                mIs認証_生活介護版_特定施設 = True
                Is認証_生活介護版_地域特定施設 = .製品タイプ_施設_Is地域特定施設
            ElseIf .製品タイプ_施設_Is特養版 Or .製品タイプ_施設_Is小規模特養版 Then
                FCLib.fc.Is特養版 = True
            ElseIf .製品タイプ_施設_Is老健版 Then
                FCLib.fc.Is老健版 = True
            ElseIf .製品タイプ_施設_Is介護医療院版 Then
                FCLib.fc.Is介護医療院版 = True
            End If

            Is医療訪問看護 = .オプション_Is医療訪問看護
            Is売掛金入金管理 = .オプション_Is売掛金入金管理
            Is自動引落し認証 = .オプション_Is自動引落し認証
            Isヘルパーアサイン認証 = .オプション_Isヘルパーアサイン認証


        End With
    End Sub
    Public Function Check認証番号の妥当性(ByVal jigyosyoNo As String, ByVal license0 As String, ByVal license1 As String, ByVal license2 As String, ByVal license3 As String, ByVal license4 As String, ByVal license5 As String, ByVal license6 As String, ByVal license7 As String, Optional ByVal iIsGHと特定_DB名と認証の整合性チェックする As Boolean = False) As Boolean
        Dim o As New MelviNo.LicenseChecker
        Return o.isRightLicense(jigyosyoNo,
                           license0,
                           license1,
                           license2,
                           license3,
                           license4,
                           license5,
                           license6,
                           license7)
    End Function
    Public Function Check認証番号の妥当性(ByVal jigyosyoNo As String, ByVal ninsyoNoStr As String, Optional ByVal iIsGHと特定_DB名と認証の整合性チェックする As Boolean = False) As Boolean
        Dim a() As String = Split(ninsyoNoStr, "-")
        ' Forces exactly eight segments: "A-B-C" leaves a(3) to a(7) as Nothing, and segments past
        ' the eighth are dropped.
        ReDim Preserve a(7)
        Return Check認証番号の妥当性(jigyosyoNo,
                           a(0),
                           a(1),
                           a(2),
                           a(3),
                           a(4),
                           a(5),
                           a(6),
                           a(7), iIsGHと特定_DB名と認証の整合性チェックする)
    End Function
    Public Function Checkクラウドコードの妥当性(ByVal クラウドコード1 As String, ByVal クラウドコード2 As String, Optional ByRef outクラウドID As String = "") As Boolean
        Dim c As New MelviNo.LicenseCheckCloudCode
        Return c.Checkクラウドコードの妥当性(クラウドコード1, クラウドコード2, outクラウドID)

    End Function

    ''' <summary>The cloud ID of a cloud code (its two four-digit parts joined); "" when the code is not valid.</summary>
    Public Function GetCloudId(ByVal iクラウドコード As String) As String
        Dim id As String = ""
        ' Splits after the fourth character, so "12345678" is checked as "1234" and "5678".
        Checkクラウドコードの妥当性(Left(iクラウドコード, 4), Mid(iクラウドコード, 5), id)
        Return id
    End Function


    ''' <summary>
    ''' TMSアップロードが認証されているか
    ''' </summary>
    ''' <returns></returns>
    Public Function ValidateTmsLicense() As Boolean
        ' The ini debug switch skips the check after a message and returns True even if no license
        ' was ever certified.
        If FCLib.PropIni.IsDebugTMS_アップロード Then
            MsgBox("ini設定あり - クラウドID確認をスキップ")
            Return True
        End If

        ' IsTMSアップロード comes from the last Get新認証番号 call and is False before any call.
        If IsTMSアップロード = False Then
            Dim msg As New StringBuilder
            msg.Append("失敗：クラウドIDが登録されていません。")
            msg.AppendLine()
            msg.AppendLine()
            msg.Append("本機能は毎月の売上情報から経営支援に役立てる")
            msg.AppendLine()
            msg.Append("「ファーストケア・トータルマネジメント」に連携します。")
            msg.AppendLine()
            msg.Append("ご利用いただくには、別途お申し込みが必要です。")
            msg.AppendLine()
            msg.Append("詳細は弊社営業部までお気軽にご連絡ください。")
            msg.AppendLine()
            msg.Append("　　営業部：０００−０００−００００")
            MsgBox(msg.ToString)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' スマート伝送利用のアラートを出す条件を満たしていたらtrue
    ''' </summary>
    ''' <returns></returns>
    Public Function ShowValderiaAlertIfAdmin() As Boolean
        ' 現在のユーザー名を取得
        Dim userName As String = FCLib.PropRes.LoginUserId
        ' userNameが"admin"かを比較
        If userName <> "admin" Then Return False

        ' Reached only for the login id "admin": the warning is shown and True returned, while any
        ' other id returns False with no message.
        Dim msg As StringBuilder = New StringBuilder()
        msg.AppendLine("adminユーザーではスマート伝送の機能はご利用できません。")
        msg.Append("ログインユーザー設定を行ったユーザーでログインしてください。")
        MsgBox(msg.ToString)
        Return True
    End Function

#End Region

End Module
