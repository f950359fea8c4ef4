Imports FCLib

''' <summary>
''' The insurance card of a resident for the billing month, built certificate by certificate (each
''' covering i開始日 to i終了日 of the month) by cV4_請求_利用者情報: the care level of each day, the day it
''' changes, and the values of the card in force at the end of the month.
''' </summary>
Public Class c請求_保険証情報
    Public 対象年月 As Date
    Public 要介護リスト(31) As String
    Public 保険者番号, 被保険者番号, 申請区分, 月末の要介護度, 月内_最高要介護度 As String
    Public 月末の居宅サービス計画_事業所番号, 月末の居宅サービス計画_事業所名, 居宅サービス計画_担当, 居宅介護支援事業所の状態_43, 包括支援センター等の状態_44 As String
    Public 月末の包括支援センター_FK_事業所番号, 月末の包括支援センター_事業所名, 包括支援センター_専門員番号 As String
    Public 月末の居宅サービス計画_事業区分, 月末の包括支援センター_事業区分 As String
    Public 種類別制限給付サービス種類1, 種類別制限給付サービス種類2, 種類別制限給付サービス種類3 As String
    Public 種類別制限給付単位数1, 種類別制限給付単位数2, 種類別制限給付単位数3 As Integer
    Public 居宅サービス計画単位, 包括支援センター単位, 月内_最高支給限度額, 月途中_変更日, 月途中_変更日_2回以上のときの月初に近い日 As Integer
    Public 制限給付率 As Double
    Public Is月初受給者証複数, Is自社の利用者 As Boolean
    Public 居宅サービス計画_開始日, サービス開始年月日, サービス終了年月日, 認定有効期間_開始, 認定有効期間_終了 As Date
    Public 月末の印刷用_認定有効期間_開始, 月末の印刷用_認定有効期間_終了, 月末の印刷用_認定日 As Date

    ''' <summary>Adds the certificate for i開始日..i終了日 (a new card for a new month); the last call holds the month-end values.
    ''' A rate of 0 (no restriction on the card) is the usual 90; -1 (償還) leaves no benefit.</summary>
    Public Shared Sub Make保険証情報(ByRef o保険証情報 As c請求_保険証情報, ByVal i対象年月日 As Date, ByVal i開始日 As Date, ByVal i終了日 As Date,
            ByVal i保険者番号 As String, ByVal i被保険者番号 As String, ByVal i要介護度 As String, ByVal i月初受給者証複数 As Boolean,
            ByVal i居宅事業所番号 As String, ByVal i居宅サービス計画 As String, ByVal i担当 As String, ByVal i居宅開始日 As Date, ByVal i居宅単位 As Integer,
            ByVal i状態_43 As String, ByVal i状態_44 As String, ByVal i包括事業所番号 As String, ByVal i包括 As String, ByVal i包括専門員番号 As String, ByVal i包括単位 As Integer,
            ByVal i種類1 As String, ByVal i限度1 As Integer, ByVal i種類2 As String, ByVal i限度2 As Integer, ByVal i種類3 As String, ByVal i限度3 As Integer,
            ByVal i給付率 As Integer, ByVal i申請区分 As String, ByVal iサービス開始年月日 As Date, ByVal iサービス終了年月日 As Date,
            ByVal i認定開始 As Date, ByVal i認定終了 As Date, ByVal i表示開始 As Date, ByVal i表示終了 As Date, ByVal i認定日 As Date)
        Dim 月初 As Date = fc.d日付関係.月初(i対象年月日)
        If o保険証情報 Is Nothing OrElse o保険証情報.対象年月 <> 月初 Then o保険証情報 = New c請求_保険証情報 With {.対象年月 = 月初}
        With o保険証情報
            Dim 末日 As Integer = Date.DaysInMonth(月初.Year, 月初.Month)
            For d As Integer = 1 To 末日
                Dim 日 As Date = 月初.AddDays(d - 1)
                If (mAdo.isNullDate(i開始日) OrElse i開始日.Date <= 日) AndAlso (mAdo.isNullDate(i終了日) OrElse 日 <= i終了日.Date) Then .要介護リスト(d) = i要介護度
            Next
            .保険者番号 = i保険者番号 : .被保険者番号 = i被保険者番号 : .申請区分 = i申請区分 : .Is月初受給者証複数 = i月初受給者証複数
            .月末の居宅サービス計画_事業所番号 = i居宅事業所番号 : .月末の居宅サービス計画_事業所名 = i居宅サービス計画 : .居宅サービス計画_担当 = i担当 : .居宅サービス計画_開始日 = i居宅開始日 : .居宅サービス計画単位 = i居宅単位
            .居宅介護支援事業所の状態_43 = i状態_43 : .包括支援センター等の状態_44 = i状態_44
            .月末の包括支援センター_FK_事業所番号 = i包括事業所番号 : .月末の包括支援センター_事業所名 = i包括 : .包括支援センター_専門員番号 = i包括専門員番号 : .包括支援センター単位 = i包括単位
            .種類別制限給付サービス種類1 = i種類1 : .種類別制限給付単位数1 = i限度1
            .種類別制限給付サービス種類2 = i種類2 : .種類別制限給付単位数2 = i限度2
            .種類別制限給付サービス種類3 = i種類3 : .種類別制限給付単位数3 = i限度3
            .制限給付率 = If(0 = i給付率, 90, Math.Max(0, i給付率)) : .サービス開始年月日 = iサービス開始年月日 : .サービス終了年月日 = iサービス終了年月日
            .認定有効期間_開始 = i認定開始 : .認定有効期間_終了 = i認定終了
            .月末の印刷用_認定有効期間_開始 = If(mAdo.isNullDate(i表示開始), i認定開始, i表示開始)
            .月末の印刷用_認定有効期間_終了 = If(mAdo.isNullDate(i表示終了), i認定終了, i表示終了)
            .月末の印刷用_認定日 = i認定日
            .月末の要介護度 = i要介護度
            ' A resident with no outside care-plan office is managed by the facility itself.
            .Is自社の利用者 = fc.Is施設系 OrElse "" = i居宅事業所番号 & ""
            ' Days the care level changes (the later one in 月途中_変更日), and the month's highest level.
            .月途中_変更日 = 0 : .月途中_変更日_2回以上のときの月初に近い日 = 0 : .月内_最高支給限度額 = 0 : .月内_最高要介護度 = ""
            For d As Integer = 1 To 末日
                Dim v As String = .要介護リスト(d) & ""
                If 1 < d AndAlso "" <> v AndAlso "" <> .要介護リスト(d - 1) & "" AndAlso v <> .要介護リスト(d - 1) Then
                    If 0 < .月途中_変更日 Then .月途中_変更日_2回以上のときの月初に近い日 = .月途中_変更日
                    .月途中_変更日 = d
                End If
                If cV4_請求_基本.Get月内_最高支給限度額(v) > .月内_最高支給限度額 OrElse "" = .月内_最高要介護度 Then
                    .月内_最高支給限度額 = Math.Max(.月内_最高支給限度額, cV4_請求_基本.Get月内_最高支給限度額(v))
                    If "" <> v Then .月内_最高要介護度 = v
                End If
            Next
        End With
    End Sub

    Private Shared Function is予防度(ByVal i要介護度 As String) As Boolean
        Return 0 < InStr(i要介護度 & "", "要支援") OrElse 0 < InStr(i要介護度 & "", "事業対象")
    End Function
    Public ReadOnly Property 月末の包括支援センター_事業所番号 As String
        Get
            If "" = 月末の包括支援センター_FK_事業所番号 & "" Then Return ""
            Return mCashManager.Get_サービス事業所情報_PK_Key(月末の包括支援センター_FK_事業所番号).事業所番号
        End Get
    End Property
    Public ReadOnly Property Is予防 As Boolean
        Get
            Return is予防度(月末の要介護度)
        End Get
    End Property
    Public ReadOnly Property Is居宅 As Boolean
        Get
            Return "" <> 月末の要介護度 & "" AndAlso Not Is予防
        End Get
    End Property
    ''' <summary>The level before and after the change day (月途中_変更日) of the month.</summary>
    Private Function is月途中(ByVal is前予防 As Boolean, ByVal is後予防 As Boolean) As Boolean
        If 月途中_変更日 < 2 Then Return False
        Return is予防度(要介護リスト(月途中_変更日 - 1)) = is前予防 AndAlso is予防度(要介護リスト(月途中_変更日)) = is後予防
    End Function
    Public ReadOnly Property Is月途中_居宅_予防 As Boolean
        Get
            Return is月途中(False, True)
        End Get
    End Property
    Public ReadOnly Property Is月途中_予防_居宅 As Boolean
        Get
            Return is月途中(True, False)
        End Get
    End Property
    Public ReadOnly Property Is月途中_予防_予防 As Boolean
        Get
            Return is月途中(True, True)
        End Get
    End Property
End Class
