' Holds an office record's detail settings, stored as strings per service type and add-on, plus
' shared lookups that pick one of those fields from a service type code. Each shared f_Get
' function turns the code into a string. If no record is passed, it fetches one through
' mCashManager using that code, then returns the matching field, or "" for codes it does not list.
' The constructor sizes the TantoService arrays to indices 0–99, and the two properties read those
' flags. Index 99 is treated as the out-of-insurance provider and indices 11–98 as ordinary
' services.
Imports System.Reflection

Partial Public Class cCashJigyosyo

    ''' <summary>
    ''' Each of these string fields is returned by exactly one case of one shared f_Get function
    ''' below. Because they are public, they are also among the fields that MyPublicFieldList
    ''' collects by reflection.
    ''' </summary>
    Public 詳細_短期生活_共生型サービスの提供 As String
    Public 詳細_短期生活_生活相談員配置等加算 As String
    Public 詳細_短期生活_生活機能向上連携加算 As String
    Public 詳細_特定施設_入居継続支援加算 As String
    Public 詳細_特定施設_生活機能向上連携加算 As String
    Public 詳細_介護予防短期生活_共生型サービスの提供 As String
    Public 詳細_介護予防短期生活_生活相談員配置等加算 As String
    Public 詳細_介護予防短期生活_生活機能向上連携加算 As String
    Public 詳細_介護予防特定施設_生活機能向上連携加算 As String
    Public 詳細_地域密着型特定施設_入居継続支援加算 As String
    Public 詳細_地域密着型特定施設_生活機能向上連携加算 As String
    Public 詳細_福祉施設_生活機能向上連携加算 As String
    Public 詳細_小規模特養_生活機能向上連携加算 As String
    Public 詳細_短期医療院_夜間勤務条件 As String
    Public 詳細_短期医療院_療養環境基準_廊下 As String
    Public 詳細_短期医療院_療養環境基準_療養室 As String
    Public 詳細_短期医療院_重度認知症疾患療養体制加算 As String
    Public 詳細_短期医療院_リハビリ提供体制 As String
    Public 詳細_介護予防短期医療院_夜間勤務条件 As String
    Public 詳細_介護予防短期医療院_療養環境基準_廊下 As String
    Public 詳細_介護予防短期医療院_療養環境基準_療養室 As String
    Public 詳細_介護予防短期医療院_リハビリ提供体制 As String
    Public 詳細_介護医療院_夜間勤務条件 As String
    Public 詳細_介護医療院_療養環境基準_廊下 As String
    Public 詳細_介護医療院_療養環境基準_療養室 As String
    Public 詳細_介護医療院_リハビリ提供体制 As String
    Public 詳細_介護医療院_認知症短期集中リハビリ加算 As String
    Public 詳細_介護医療院_重度認知症疾患療養体制加算 As String
    Public 詳細_介護医療院_移行定着支援加算 As String

#Region " 担当業務 "
    '保険外サービス提供者単独
    Public ReadOnly Property Is保険外サービス提供者_単独 As Boolean
        Get
            ' gtTrue records that index 99 is set and gtFalse records that any index from 11 to 98
            ' is set. Indices 0 to 10 are never examined, so flags there cannot change the result.
            Dim gtTrue As Boolean = False 'True行ある
            Dim gtFalse As Boolean = False 'False行ある
            For lp As Integer = 11 To 99
                If lp = 99 Then
                    '保険外サービス提供者
                    If TantoService(lp) = True Then gtTrue = True
                Else
                    '一般
                    If TantoService(lp) = True Then gtFalse = True
                End If
            Next
            ' True only when index 99 is the sole flag set in 11–99. With TantoService(99)=True
            ' and TantoService(21)=True, gtFalse becomes True and the property returns False. With
            ' only TantoService(99) set, it returns True.
            If gtTrue = True AndAlso gtFalse = False Then Return True
            Return False
        End Get
    End Property
    ''' <summary>
    ''' Unlike the sole-provider property, this ignores every other index and is True whenever index
    ''' 99 is set. It also throws if called on an instance whose TantoService array was never
    ''' allocated.
    ''' </summary>
    Public ReadOnly Property Is保険外サービス提供者でもある As Boolean
        Get
            Return TantoService(99)
        End Get
    End Property

    ''' <summary>
    ''' 共生型サービスの提供
    ''' </summary>
    Public Shared Function f_Get短期21_24_共生型サービス(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        ' Nothing becomes "" so ToString has a value to work on. Other inputs are compared as
        ' exact strings, so an Integer 21 becomes "21" and matches, while " 21" would not.
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        ' The passed record takes priority. The lookup runs only when none is given, and it runs
        ' even for a code the Select below does not list.
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        ' Preset to "" so any code without a case, including an empty one, returns an empty string
        ' rather than Nothing.
        f_Get短期21_24_共生型サービス = ""
        Select Case w_sv
            Case "21"
                f_Get短期21_24_共生型サービス = jjV2.詳細_短期生活_共生型サービスの提供
            Case "24"
                f_Get短期21_24_共生型サービス = jjV2.詳細_介護予防短期生活_共生型サービスの提供
        End Select
    End Function

    ''' <summary>
    ''' 生活相談員配置等加算
    ''' </summary>
    Public Shared Function f_Get短期21_24_生活相談員配置等加算(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get短期21_24_生活相談員配置等加算 = ""
        ' Only codes "21" and "24" are handled, and each reads the matching short-stay field.
        Select Case w_sv
            Case "21"
                f_Get短期21_24_生活相談員配置等加算 = jjV2.詳細_短期生活_生活相談員配置等加算
            Case "24"
                f_Get短期21_24_生活相談員配置等加算 = jjV2.詳細_介護予防短期生活_生活相談員配置等加算
        End Select
    End Function

    ''' <summary>
    ''' 入居継続支援加算
    ''' </summary>
    Public Shared Function f_Get特定施設_入居継続支援加算(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get特定施設_入居継続支援加算 = ""
        ' Only codes "33" and "36" are handled. Code "35" has no 入居継続支援加算 field here and returns
        ' "".
        Select Case w_sv
            Case "33"
                f_Get特定施設_入居継続支援加算 = jjV2.詳細_特定施設_入居継続支援加算
            Case "36"
                f_Get特定施設_入居継続支援加算 = jjV2.詳細_地域密着型特定施設_入居継続支援加算
        End Select
    End Function

    ''' <summary>
    ''' 生活機能向上連携加算
    ''' </summary>
    Public Shared Function f_Get生活機能向上連携加算(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get生活機能向上連携加算 = ""
        ' This lookup covers seven codes, the widest set in the region. Codes "2A", "2B" and "55"
        ' are not among them and return "".
        Select Case w_sv
            Case "51"
                f_Get生活機能向上連携加算 = jjV2.詳細_福祉施設_生活機能向上連携加算
            Case "54"
                f_Get生活機能向上連携加算 = jjV2.詳細_小規模特養_生活機能向上連携加算
            Case "21"
                f_Get生活機能向上連携加算 = jjV2.詳細_短期生活_生活機能向上連携加算
            Case "24"
                f_Get生活機能向上連携加算 = jjV2.詳細_介護予防短期生活_生活機能向上連携加算
            Case "33"
                f_Get生活機能向上連携加算 = jjV2.詳細_特定施設_生活機能向上連携加算
            Case "35"
                f_Get生活機能向上連携加算 = jjV2.詳細_介護予防特定施設_生活機能向上連携加算
            Case "36"
                f_Get生活機能向上連携加算 = jjV2.詳細_地域密着型特定施設_生活機能向上連携加算
        End Select
    End Function

    ''' <summary>
    ''' 療養環境基準_廊下
    ''' </summary>
    Public Shared Function f_Get療養環境基準_廊下(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get療養環境基準_廊下 = ""
        ' This lookup and the 療養室, リハビリ提供体制 and 夜間勤務等看護 lookups share the same three codes: "2A",
        ' "2B" and "55".
        Select Case w_sv
            Case "2A"
                f_Get療養環境基準_廊下 = jjV2.詳細_短期医療院_療養環境基準_廊下
            Case "2B"
                f_Get療養環境基準_廊下 = jjV2.詳細_介護予防短期医療院_療養環境基準_廊下
            Case "55"
                f_Get療養環境基準_廊下 = jjV2.詳細_介護医療院_療養環境基準_廊下
        End Select
    End Function

    ''' <summary>
    ''' 療養環境基準_療養室
    ''' </summary>
    Public Shared Function f_Get療養環境基準_療養室(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get療養環境基準_療養室 = ""
        Select Case w_sv
            Case "2A"
                f_Get療養環境基準_療養室 = jjV2.詳細_短期医療院_療養環境基準_療養室
            Case "2B"
                f_Get療養環境基準_療養室 = jjV2.詳細_介護予防短期医療院_療養環境基準_療養室
            Case "55"
                f_Get療養環境基準_療養室 = jjV2.詳細_介護医療院_療養環境基準_療養室
        End Select
    End Function
    ''' <summary>
    ''' 重度認知症疾患療養体制加算
    ''' </summary>
    Public Shared Function f_Get重度認知症疾患療養体制加算(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get重度認知症疾患療養体制加算 = ""
        ' Code "2B" has no case in this lookup, so its result is "" even though the other "2B"
        ' lookups return a field.
        Select Case w_sv
            Case "2A"
                f_Get重度認知症疾患療養体制加算 = jjV2.詳細_短期医療院_重度認知症疾患療養体制加算
            Case "55"
                f_Get重度認知症疾患療養体制加算 = jjV2.詳細_介護医療院_重度認知症疾患療養体制加算
        End Select
    End Function
    ''' <summary>
    ''' 認知症短期集中リハビリ加算
    ''' </summary>
    Public Shared Function f_Get認知症短期集中リハビリ加算(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get認知症短期集中リハビリ加算 = ""
        ' Only code "55" yields a value. Every other code returns "".
        Select Case w_sv
            Case "55"
                f_Get認知症短期集中リハビリ加算 = jjV2.詳細_介護医療院_認知症短期集中リハビリ加算
        End Select
    End Function
    ''' <summary>
    ''' 移行定着支援加算
    ''' </summary>
    Public Shared Function f_Get移行定着支援加算(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get移行定着支援加算 = ""
        Select Case w_sv
            ' As with the previous lookup, only code "55" has a field, so all other codes give "".
            Case "55"
                f_Get移行定着支援加算 = jjV2.詳細_介護医療院_移行定着支援加算
        End Select
    End Function

    ''' <summary>
    ''' リハビリ提供体制
    ''' </summary>
    Public Shared Function f_Getリハビリ提供体制(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Getリハビリ提供体制 = ""
        Select Case w_sv
            Case "2A"
                f_Getリハビリ提供体制 = jjV2.詳細_短期医療院_リハビリ提供体制
            Case "2B"
                f_Getリハビリ提供体制 = jjV2.詳細_介護予防短期医療院_リハビリ提供体制
            Case "55"
                f_Getリハビリ提供体制 = jjV2.詳細_介護医療院_リハビリ提供体制
        End Select
    End Function

    ''' <summary>
    ''' 夜間勤務等看護
    ''' </summary>
    Public Shared Function f_Get夜間勤務等看護(iサービス種類 As Object, Optional ByVal jjV2 As cCashJigyosyo = Nothing) As String
        Dim w_sv As String = IIf(IsNothing(iサービス種類), "", iサービス種類).ToString
        If jjV2 Is Nothing Then
            jjV2 = mCashManager.Get_サービス事業所情報_PK_Key(mCashManager.Get認証適用後のサービス種類別自社FK_事業所List(w_sv))
        End If
        f_Get夜間勤務等看護 = ""
        ' The result comes from the fields named 夜間勤務条件, chosen by the same three codes as the
        ' 療養環境基準 lookups.
        Select Case w_sv
            Case "2A"
                f_Get夜間勤務等看護 = jjV2.詳細_短期医療院_夜間勤務条件
            Case "2B"
                f_Get夜間勤務等看護 = jjV2.詳細_介護予防短期医療院_夜間勤務条件
            Case "55"
                f_Get夜間勤務等看護 = jjV2.詳細_介護医療院_夜間勤務条件
        End Select
    End Function
#End Region

#Region "変更箇所検出"
    ''' <summary>
    ''' These arrays stay Nothing until the constructor allocates them. After that, each is indexed
    ''' by the same 0–99 positions as TantoService.
    ''' </summary>
    Public TantoService() As Boolean
    Public KobetuMeisyo() As String
    Public KobetuWaribiki() As Double
    Public KobetuComment() As String

    ''' <summary>
    ''' Created empty with each instance and keyed by String, so they are available without any
    ''' constructor step.
    ''' </summary>
    Public dcTantoService As New Dictionary(Of String, Boolean)
    Public dcKobetuMeisyo As New Dictionary(Of String, String)
    Public dcKobetuWaribiki As New Dictionary(Of String, Double)
#Region "リフレクション対応"
    ''' <summary>
    ''' Starts as an empty array, whose UBound is -1. This marks the cache as not yet filled.
    ''' </summary>
    Private mPublicFieldList() As FieldInfo = New FieldInfo() {}
    Private ReadOnly Property MyPublicFieldList() As FieldInfo()
        Get
            ' Fills the cache on first access and reuses it afterwards. The field is not Shared,
            ' so each instance fills its own copy. If GetFields ever returned an empty array, the
            ' lookup would repeat on every access.
            If UBound(mPublicFieldList) < 0 Then
                Dim myType As Type
                'そのインスタンスのタイプを取得する 
                myType = New cCashJigyosyo().GetType
                'フィールド情報を取得する 
                mPublicFieldList = myType.GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
#End Region
    '登録
    Public Sub New()
        ' ReDim with upper bound 99 gives 100 elements, 0 to 99, so the index 99 read by both
        ' properties is valid.
        ReDim TantoService(99)
        ' The other three arrays are sized from TantoService's upper bound, so a given service
        ' index refers to the same slot in all four arrays.
        ReDim KobetuMeisyo(UBound(TantoService))
        ReDim KobetuWaribiki(UBound(TantoService))
        ReDim KobetuComment(UBound(TantoService))
    End Sub
#End Region

End Class
