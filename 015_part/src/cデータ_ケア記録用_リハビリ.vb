''' <summary>
''' A rehabilitation record (a row of T_日常業務_リハビリ記録) with the add-on (加算) it counts for.
''' </summary>
Public Class cデータ_ケア記録用_リハビリ
    Inherits cデータ_基本

    ''' <summary>
    ''' The add-on a session counts for, done (実施) or stopped (中止). The longer names are the same
    ''' members as the short ones.
    ''' </summary>
    Public Enum 加算種別
        算定なし実施 = 0
        算定なし中止 = 1
        短期実施 = 2
        短期中止 = 3
        認知症短期実施 = 4
        認知症短期中止 = 5
        個別実施 = 6
        個別中止 = 7
        口腔リハビリ加算_実施 = 8
        口腔リハビリ加算_中止 = 9
        生活行為向上リハビリテーション加算_実施 = 10
        生活行為向上リハビリテーション加算_中止 = 11
        LIFE加算 = 12
        外泊時算定 = 13
        認知症短期集中リハビリテーション実施加算_実施 = 認知症短期実施
        認知症短期集中リハビリテーション実施加算_中止 = 認知症短期中止
        個別リハビリ加算_実施 = 個別実施
        個別リハビリ加算_中止_体長不良 = 個別中止
        個別リハビリ加算_中止_発熱 = 個別中止
        個別リハビリ加算_中止_その他 = 個別中止
    End Enum

    Public FK_利用者 As String
    Public 設定画面ID As String
    Public 記録日時 As Date
    Public 実施日 As Date
    Public 実施開始時刻 As Date
    Public 実施終了時刻 As Date
    Public 実施時間区分 As Integer
    Public リハビリ加算種別 As Integer
    Public メモ As String
    Public 職員コード As String
    Public 職員名 As String
    Public 掲載期限日 As Date
    ''' <summary>Not stored: the resident's name.</summary>
    Public 氏名 As String

    Public Shared ReadOnly Property _TBL名 As String
        Get
            Return "T_日常業務_リハビリ記録"
        End Get
    End Property

    ''' <summary>The fields that are columns of the table.</summary>
    Public Shared ReadOnly Property MyPublicFields As Reflection.FieldInfo()
        Get
            Return (From f In GetType(cデータ_ケア記録用_リハビリ).GetFields Where f.Name <> "氏名" AndAlso Not f.IsStatic).ToArray
        End Get
    End Property

    Public Sub New()
        MyBase.New(Nothing, _TBL名)
    End Sub

    ''' <summary>
    ''' Takes the cursor's current row.
    ''' </summary>
    Public Sub New(adoObj As cAdo)
        Me.New()
        adoObj.Load_1レコード(Me, MyPublicFields)
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    ''' <summary>
    ''' リハビリ加算種別 as the enum; a row without one counts as 算定なし実施.
    ''' </summary>
    Public Property リハビリ加算種別AsEnum As 加算種別
        Get
            Return If([Enum].IsDefined(GetType(加算種別), リハビリ加算種別), CType(リハビリ加算種別, 加算種別), 加算種別.算定なし実施)
        End Get
        Set(value As 加算種別)
            リハビリ加算種別 = value
        End Set
    End Property

    Public Function CreateDlgケア記録(IsNew As Boolean, 設定画面ID As en.設定画面ID) As Form
        Return New dケア記録_リハビリ(Me, IsNew, 設定画面ID)
    End Function
End Class
