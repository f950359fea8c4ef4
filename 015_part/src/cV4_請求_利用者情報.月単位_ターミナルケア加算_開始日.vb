' Gives per-user billing code access to month-level add-on values: terminal care start/end dates
' and several 摘要 texts, one per service kind. It also provides a reflection-based shallow Clone
' and the InitLoad entry point. Every month-level property picks one of two month objects by its
' プランまたは実績 argument: DB月単位情報_実績 for 実績, DB月単位情報_プラン otherwise. It then reads or writes a single
' field on that object. InitLoad must run on an instance whose FK_利用者 is still empty, because it
' caches user data first and only then decides whether to call loadDB.
Option Strict Off
Option Explicit On
Imports FCLib

Partial Public Class cV4_請求_利用者情報
    Implements I利用者請求書_データ

    ' パブリック変数/親コレクション参照
    Public FK_利用者 As String

    ' ---------- 月単位情報のプロパティ --------------------------------------------------------------------------------
    '
    ' 　介護----------------------------------------------------------------------------------------------------------
    '
    ' ターミナル加算-----------------------------------------------------------------------------------
    Public WriteOnly Property 月単位_ターミナルケア加算_開始日(ByVal i予定または実績 As FCLib.en.プランまたは実績) As Date
        Set(ByVal value As Date)

            ' Plan is the default target; only the 実績 enum value switches to the result object, so
            ' any other enum value also lands on the plan object.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            ' With no month object for the chosen side, the assignment is dropped without error,
            ' so callers cannot tell a lost write from a stored one.
            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            ' The start date can only be written through this class, unlike the end date below,
            ' which also has a getter.
            o_DB月単位情報.ターミナルケア加算_開始日 = value
        End Set
    End Property
    ''' <summary>
    ''' The argument is required here, whereas the 摘要 properties below default to 実績.
    ''' </summary>
    Public Property 月単位_ターミナルケア加算_終了日(ByVal i予定または実績 As FCLib.en.プランまたは実績) As Date
        Get
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                ' Nothing for a Date yields Date's default (midnight, 1 January of year 1), the
                ' same value an unset date field would hold, so a missing month object and an
                ' empty date look identical.
                Return Nothing
            End If

            Return o_DB月単位情報.ターミナルケア加算_終了日
        End Get
        Set(ByVal value As Date)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            ' Writes go to whichever month object was picked above; the other side's end date is
            ' left untouched.
            o_DB月単位情報.ターミナルケア加算_終了日 = value
        End Set
    End Property

    ' 緊急短期入所-----------------------------------------------------------------------------------
    Public Property 月単位_種類21_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' Omitting the argument reads the 実績 object, so plan-side values need an explicit プラン
            ' argument.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                ' An absent month object reads as an empty string, again indistinguishable from a
                ' stored blank reason.
                Return ""
            End If

            Return o_DB月単位情報.短期生活_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            ' Same silent no-op as the getter path when the chosen month object is Nothing.
            o_DB月単位情報.短期生活_摘要理由 = value
        End Set
    End Property
    Public Property 月単位_種類21_医療連携強化加算_摘要(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' The property name and the stored field differ: this reads and writes
            ' 短期入所_摘要_医療連携強化加算 on the month object.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.短期入所_摘要_医療連携強化加算
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.短期入所_摘要_医療連携強化加算 = value
        End Set
    End Property

    ' 緊急短期入所（予防）-----------------------------------------------------------------------------------
    Public Property 月単位_種類24_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' 種類24 maps to the 予防短期生活_摘要理由 field, separate from 種類21's 短期生活_摘要理由.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.予防短期生活_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.予防短期生活_摘要理由 = value
        End Set
    End Property

    ' 短期入所療養介護_老健短期入所

    Public Property 月単位_種類22_重度療養加算_摘要(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' 種類22 exposes two texts: this one uses 短期老健_摘要_重度療養加算, while the next property uses
            ' 短期老健_摘要理由.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.短期老健_摘要_重度療養加算
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.短期老健_摘要_重度療養加算 = value
        End Set
    End Property

    Public Property 月単位_種類22_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' Shares the plan/result selection rule with every other property here; only the
            ' target field 短期老健_摘要理由 differs.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.短期老健_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.短期老健_摘要理由 = value
        End Set
    End Property

    ' 短期入所療養介護_老健（予防）-----------------------------------------------------------------------------------
    Public Property 月単位_種類25_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' 種類25 maps to 予防短期老健_摘要理由.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.予防短期老健_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.予防短期老健_摘要理由 = value
        End Set
    End Property

    Public Property 月単位_種類51_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' 種類51 maps to 福祉施設_摘要理由.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.福祉施設_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.福祉施設_摘要理由 = value
        End Set
    End Property

    Public Property 月単位_種類52_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' 種類52 maps to 保健施設_摘要理由.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.保健施設_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.保健施設_摘要理由 = value
        End Set
    End Property

    Public Property 月単位_種類2A_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' 種類2A maps to 短期医療院_摘要理由.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.短期医療院_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.短期医療院_摘要理由 = value
        End Set
    End Property
    Public Property 月単位_種類2B_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' 種類2B maps to 予防短期医療院_摘要理由.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.予防短期医療院_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.予防短期医療院_摘要理由 = value
        End Set
    End Property
    Public Property 月単位_種類55_摘要理由(Optional ByVal i予定または実績 As FCLib.en.プランまたは実績 = FCLib.en.プランまたは実績.実績) As String
        Get
            ' 種類55 maps to 介護医療院_摘要理由.
            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Return ""
            End If

            Return o_DB月単位情報.介護医療院_摘要理由
        End Get
        Set(ByVal value As String)

            Dim o_DB月単位情報 As cV4_請求_月単位情報 = DB月単位情報_プラン
            If i予定または実績 = FCLib.en.プランまたは実績.実績 Then o_DB月単位情報 = DB月単位情報_実績

            If o_DB月単位情報 Is Nothing Then
                Exit Property
            End If

            o_DB月単位情報.介護医療院_摘要理由 = value
        End Set
    End Property


    ' 複製生成メソッド --------------------------------------------------------------------------------------------------
    Private Shared ReadOnly Property myPublicFieldList() As Reflection.FieldInfo()
        Get
            ' Built lazily once and then reused; a zero-length array (UBound of -1) is treated
            ' like Nothing and rebuilt. Building it constructs one throwaway instance just to
            ' obtain the type.
            If mPublicFieldList Is Nothing OrElse UBound(mPublicFieldList) < 0 Then
                ' GetFields with no binding flags returns only public fields, so Clone copies
                ' public fields and nothing private.
                mPublicFieldList = New cV4_請求_利用者情報().GetType().GetFields()
            End If
            Return mPublicFieldList
        End Get
    End Property
    ''' <summary>
    ''' Shared across all instances, so the reflection lookup cost is paid at most once while the
    ''' array stays non-empty.
    ''' </summary>
    Private Shared mPublicFieldList() As System.Reflection.FieldInfo

    ''' <summary>指定されたオブジェクトの複製を新しいオブジェクトに生成します.</summary>
    ''' <remarks>値型は複製され，参照型はコピー元と参照先が共有されます。</remarks>
    Public Shared Function Clone(ByRef orgInstance As cV4_請求_利用者情報) As cV4_請求_利用者情報
        ' The clone starts from the constructor's state; any private state is not copied from
        ' orgInstance. orgInstance is passed ByRef but never reassigned.
        Dim cloneInstance As New cV4_請求_利用者情報
        For Each f As Reflection.FieldInfo In myPublicFieldList
            With f
                ' Each public field value is copied as is. Object references end up shared, so
                ' changing a referenced object through the clone also changes it for the original.
                .SetValue(cloneInstance, .GetValue(orgInstance))
            End With
        Next
        Return cloneInstance
    End Function

    ' DB読込み系メソッド ------------------------------------------------------------------------------------------------
    ' 初期読込み
    Public Sub InitLoad(ByVal iプランまたは実績 As FCLib.en.プランまたは実績, _
                        ByVal iKey_利用者 As String, _
                        ByVal i対象年月日 As Date, _
                        ByVal i初期化オプション As FCLib.en.請求_初期DB読込み_オプション, _
                        Optional ByVal is保険証なしメッセージ表示 As Boolean = True, _
                        Optional ByVal adoObj As cAdo = Nothing, _
                        Optional ByVal is月内被保番号変更あり_月の前半 As Boolean = False, _
                        Optional ByVal i月途中被保番号変更時_開始年月日 As Date = Nothing, _
                        Optional ByVal i月途中被保番号変更時_終了年月日 As Date = Nothing, _
                        Optional ByVal i請求_入所または短期または通所_限定 As cデータ_請求手順_利用者別.en請求_スケジュール読込み指定 = cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし, _
                        Optional ByVal is保険外サービスを含める As Boolean = False, _
                        Optional ByVal i新ロジックによる_被保険者番号切り替わりによる_被保険者証開始日付 As Integer = 0, _
                        Optional ByVal i新ロジックによる_被保険者番号切り替わりによる_被保険者証終了日付 As Integer = 0)

        ' Precondition: InitLoad expects a fresh instance that has not yet loaded a user.
        fc._Assert(Me.FK_利用者 = "", "請求_初期化処理：データが未初期化")


        ' When reading is limited to one schedule kind, the mid-month insured-number change dates
        ' are cleared. For example, with 開始 and 終了 dates passed in, Set利用者情報_Cash still receives
        ' Nothing for both.
        If i請求_入所または短期または通所_限定 <> cデータ_請求手順_利用者別.en請求_スケジュール読込み指定.なし Then
            i月途中被保番号変更時_開始年月日 = Nothing
            i月途中被保番号変更時_終了年月日 = Nothing
        End If

        ' Must run before loadDB, because it is expected to fill FK_利用者 and 保険証情報, and both are
        ' read afterwards.
        Me.Set利用者情報_Cash(iKey_利用者, i対象年月日, is保険証なしメッセージ表示, is月内被保番号変更あり_月の前半, i月途中被保番号変更時_開始年月日, i月途中被保番号変更時_終了年月日, _
                              i新ロジックによる_被保険者番号切り替わりによる_被保険者証開始日付, i新ロジックによる_被保険者番号切り替わりによる_被保険者証終了日付)

        ' Postcondition: caching must have set FK_利用者 for the given key, otherwise the user could
        ' not be read.
        fc._Assert(Not Me.FK_利用者 = "", "請求_初期化処理：利用者データ読込み不可 - " & iKey_利用者)

        ' An option value of 0 stops after caching user data; any other value also loads billing
        ' data. Is自社の利用者 is taken from the insurance info that was just cached.
        If i初期化オプション <> 0 Then
            loadDB(iプランまたは実績, i初期化オプション, Me.保険証情報.Is自社の利用者, adoObj, i請求_入所または短期または通所_限定, is保険外サービスを含める, i新ロジックによる_被保険者番号切り替わりによる_被保険者証開始日付, i新ロジックによる_被保険者番号切り替わりによる_被保険者証終了日付, is月内被保番号変更あり_月の前半)
        End If
    End Sub

End Class
