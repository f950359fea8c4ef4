' Defines a saved pickup/drop-off transport record and a list-row class for a transport management
' screen. The record class holds the transport fields and makes sure an update key exists before
' handing the save to its base class. The list-row class wraps the resident's room, reservation,
' vehicle and driver objects and exposes display strings built from them. Its shared comparison
' sorts rows by one of four orders, breaking ties with further keys in a fixed sequence.
Imports FCLib
Imports FCLib.en
Imports FCLib.cアプリケーション

#Region "データクラス_送迎情報"
Public Class cデータ_送迎情報
    Inherits cデータ_基本

#Region "フィールド"
    Public PK_送迎 As Integer
    Public 送迎区分 As Integer
    Public FK_利用者 As String
    Public FK_部屋コード As String
    Public FK_送迎車 As Integer
    Public 運転手職員コード As String
    Public 同行者職員コードCSV As String
    Public 送迎時メモ As String

#End Region

#Region "プロパティ"
    Public Shadows Function ToString() As String
        Return MyBase.ToString()
    End Function
    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType()
    End Function

    ''' <summary>
    ''' Converts between the stored integer 送迎区分 and 送迎加算_タイプ with a plain cast and no range check,
    ''' so an integer outside the enum's members comes back as an unnamed enum value.
    ''' </summary>
    Public Property 送迎区分AsEnum As 送迎加算_タイプ
        Get
            Return CType(送迎区分, 送迎加算_タイプ)
        End Get
        Set(value As 送迎加算_タイプ)
            送迎区分 = CInt(value)
        End Set
    End Property

#End Region

    Public Sub New(adoObj As cAdo)
        MyBase.New(adoObj)
    End Sub

    ''' <summary>
    ''' A GUID is generated only when 更新キー is empty, so an existing key is kept and repeated saves
    ''' of the same object reuse it.
    ''' </summary>
    Public Overrides Function SaveData(isNew As Boolean, Optional defaultTblName As String = "", Optional defaultUniqueKey As String = "") As Boolean

        ''更新キーを予め発行しておく(サーバー側で送迎車情報を一括更新するため)
        If String.IsNullOrEmpty(Me.更新キー) Then Me.更新キー = Guid.NewGuid.ToString()

        Return MyBase.SaveData(isNew, defaultTblName, defaultUniqueKey)

    End Function

End Class
#End Region


#Region "一覧表示_送迎管理"
Public Class c一覧表示_送迎管理
    Inherits c一覧表示_データクラス

#Region "フィールド"

#End Region

#Region "プロパティ"
    ''' <summary>対象利用者の部屋情報（入所、ショート等）</summary>
    Public Property 部屋情報 As cデータ_NewType_登録_部屋情報
    ''' <summary>対象利用者の予約情報（入所、ショート等）</summary>
    Public Property 予約情報 As cデータ_予約情報
    ''' <summary>登録済みの送迎情報を保持する</summary>
    Public Property 送迎車情報 As cデータ_登録_送迎車
    Public Property 運転手情報 As cデータ_ログイン

    Public Property PK_送迎 As Integer
    Public Property 入所区分 As enum入所区分
    Public Property 入退所区分 As enum入退所区分
    Public Property 送迎区分 As enum送迎区分
    Public Property 入退所時刻 As TimeSpan?

    Public ReadOnly Property 表示用_利用者名 As String
        Get
            Return 利用者キャッシュデータ.simei
        End Get
    End Property
    Public ReadOnly Property 表示用_棟 As String
        Get
            Return 部屋情報.棟名
        End Get
    End Property
    Public ReadOnly Property 表示用_部屋 As String
        Get
            Return 部屋情報.部屋名称
        End Get
    End Property
    Public Property 表示用_ベッド As String
    Public ReadOnly Property 表示用_入所区分 As String
        Get
            ' Two parts are joined: the stay type, then a marker for an unconfirmed reservation.
            ' For example, a ショート row whose 予約確定フラグ is False shows "ショート（予）".
            Return If(入所区分 = enum入所区分.ショート, "ショート", fc_.Get入所Or入居()) &
                    If(予約情報.予約確定フラグ, String.Empty, "（予）")
        End Get
    End Property
    Public ReadOnly Property 表示用_入退所状況 As String
        Get
            Return If(入退所区分 = enum入退所区分.入所, fc_.Get入所Or入居(), fc_.Get退所Or退居())
        End Get
    End Property
    Public ReadOnly Property 表示用_送迎加算有無 As String
        Get
            ' Because enum送迎区分 is a Flags enum, ToString on a combined value lists the member
            ' names, so 迎 Or 送 (3) displays as "迎, 送".
            If 送迎区分 = enum送迎区分.対象外 Then
                Return "---"
            Else
                Return Me.送迎区分.ToString()
            End If
        End Get
    End Property
    Public Property 表示用_入退所時刻 As String
    ''' <summary>登録されていない場合はnullを返す</summary>
    Public ReadOnly Property 表示用_送迎車 As String
        Get
            '新しい場合、登録していない送迎車名を参照すると整合性エラーになるため、空白判定とする
            If 送迎車情報 Is Nothing Then Return Nothing
            Return 送迎車情報.送迎車名
        End Get
    End Property
    Public Property 表示用_運転手 As String
    Public Property 表示用_同行者 As String
    Public Property 表示用_送迎時メモ As String

#Region "制御系プロパティ"

    ''' <summary>　エディター新規登録できない場合、False</summary>
    Public ReadOnly Property CanRegister送迎情報 As Boolean
        Get
            Return True
        End Get
    End Property
#End Region

#End Region

    Public Enum enum表示順
        利用者名 = 0
        入退所時刻 = 1
        送迎車 = 2
        運転手名 = 3
    End Enum

    ''' <summary>
    ''' Adapts Compare for lists typed as the base row class; DirectCast throws if an item is a
    ''' different row subtype.
    ''' </summary>
    Public Shared Function GetComparison(sortBy As enum表示順) As Comparison(Of c一覧表示_データクラス)
        Return Function(x, y) Compare(sortBy, DirectCast(x, c一覧表示_送迎管理), DirectCast(y, c一覧表示_送迎管理))
    End Function

    Public Shared Function Compare(sortBy As enum表示順, x As c一覧表示_送迎管理, y As c一覧表示_送迎管理) As Integer
        ' Rows that are Nothing sort before real rows, and two Nothing rows count as equal.
        If x Is Nothing AndAlso y Is Nothing Then
            Return 0
        ElseIf x Is Nothing Then
            Return -1
        ElseIf y Is Nothing Then
            Return 1
        End If

        ' Null or empty strings sort after non-empty ones, and non-empty strings are compared
        ' ordinally, ignoring case. For example, "" against "ア" gives 1.
        Dim cmp As Comparison(Of String) = Function(xx, yy) If(String.IsNullOrEmpty(xx) AndAlso String.IsNullOrEmpty(yy),
0,
If(String.IsNullOrEmpty(xx),
1,
If(String.IsNullOrEmpty(yy),
-1,
String.Compare(xx, yy, StringComparison.OrdinalIgnoreCase))))

        ' Rows with no time sort after rows that have one, the same rule as for empty strings
        ' above.
        Dim cmp_Nullable As Comparison(Of TimeSpan?) = Function(xx, yy) If(Not xx.HasValue AndAlso Not yy.HasValue,
0,
If(Not xx.HasValue,
1,
If(Not yy.HasValue,
-1,
TimeSpan.Compare(xx.Value, yy.Value))))

        Dim cmp入退所時刻 As Func(Of Integer) = Function() cmp_Nullable(x.入退所時刻, y.入退所時刻)
        Dim cmp送迎車ID As Func(Of Integer) = Function()
                                                ' When the row has no vehicle, or CanRegister送迎情報 is
                                                ' False, Integer.MaxValue is used so it sorts after
                                                ' every registered vehicle's 表示順.
                                                Dim x_表示順 = If(x.CanRegister送迎情報 AndAlso x.送迎車情報 IsNot Nothing, x.送迎車情報.表示順, Integer.MaxValue)
                                                Dim y_表示順 = If(y.CanRegister送迎情報 AndAlso y.送迎車情報 IsNot Nothing, y.送迎車情報.表示順, Integer.MaxValue)
                                                Return x_表示順.CompareTo(y_表示順)
                                            End Function
        ' Sorts by the driver's kana name; a missing driver becomes Nothing, so it sorts last
        ' through cmp.
        Dim cmp運転手 As Func(Of Integer) = Function() cmp(If(x.CanRegister送迎情報 AndAlso x.運転手情報 IsNot Nothing, x.運転手情報.氏名_フリガナ, Nothing),
                                                       If(y.CanRegister送迎情報 AndAlso y.運転手情報 IsNot Nothing, y.運転手情報.氏名_フリガナ, Nothing))
        ' Compares the residents' kana names after both pass through f_Adjustソート用_姓名.
        Dim cmp利用者 As Func(Of Integer) = Function() cmp(cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(x.利用者キャッシュデータ.simeiKana),
                                                     cCashComparer(Of cCashRiyosya).f_Adjustソート用_姓名(y.利用者キャッシュデータ.simeiKana))

        ' Each order is a chain: a later key is used only when every earlier key returns 0. The
        ' vehicle, driver and default orders break ties by time, then resident; the resident order
        ' breaks ties by time, then vehicle.
        Select Case sortBy
            Case enum表示順.送迎車
                Dim ans = cmp送迎車ID()
                If ans <> 0 Then Return ans
                ans = cmp入退所時刻()
                If ans <> 0 Then Return ans
                ans = cmp利用者()
                Return ans
            Case enum表示順.運転手名
                Dim ans = cmp運転手()
                If ans <> 0 Then Return ans
                ans = cmp入退所時刻()
                If ans <> 0 Then Return ans
                ans = cmp利用者()
                Return ans
            Case enum表示順.利用者名
                Dim ans = cmp利用者()
                If ans <> 0 Then Return ans
                ans = cmp入退所時刻()
                If ans <> 0 Then Return ans
                ans = cmp送迎車ID()
                Return ans
            ' Covers 入退所時刻 and any other value: time first, then resident, with no vehicle
            ' tie-break.
            Case Else
                Dim ans = cmp入退所時刻()
                If ans <> 0 Then Return ans
                ans = cmp利用者()
                Return ans
        End Select

    End Function

    ''' <summary>
    ''' The values are distinct powers of two so they can be combined, e.g. 迎 Or 送 = 3; None = 0
    ''' means no flag is set.
    ''' </summary>
    <Flags()>
    Public Enum enum送迎区分
        None = 0
        迎 = 1
        送 = 2
        なし = 4
        対象外 = 8
    End Enum

    Public Enum enum入所区分
        None
        入所
        ショート
    End Enum
    Public Enum enum入退所区分
        None
        入所
        退所
    End Enum

    Public Enum enum時間帯
        None
        午前
        午後
        未設定
    End Enum

End Class
#End Region
