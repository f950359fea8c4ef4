''' <summary>
''' A special care fee (特別療養費) line.
''' </summary>
Public Class cデータ_特別療養費
    Inherits cデータ_共通_特別療養費と特定治療

    Public 特別療養費_識別番号 As Integer
    Public 入所日 As Date

    Public Shared Shadows ReadOnly Property _TBL名 As String
        Get
            Return "T_実績管理_特別療養費"
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        Me.ModifyList("特別療養費_識別番号")
        Me.ModifyList("入所日")
    End Sub

    Public Overrides Function GetDataClassType() As Type
        Return Me.GetType
    End Function

    Public Property _pバックアップ_算定日 As Integer
    Public Property _pバックアップ_算定回数 As Integer
    ''' <summary>Keeps the day and count before editing, so a rejected edit can restore them.</summary>
    Public Sub s_バックアップ_データ()
        _pバックアップ_算定日 = 算定日
        _pバックアップ_算定回数 = 回数
    End Sub

    ''' <summary>Rows by day, then by fee number.</summary>
    Public Overridable Function f_Sortリスト(ByVal dataList As List(Of cデータ_特別療養費)) As List(Of cデータ_特別療養費)
        dataList.Sort(Function(x, y) (x.算定日 * 1000 + x.特別療養費_識別番号).CompareTo(y.算定日 * 1000 + y.特別療養費_識別番号))
        Return dataList
    End Function

#Region "１行表示用処理"
    Public Event evRequest特別療養費_一行データ(ByRef cd As FCLib.cComboData, ByVal data As cデータ_特別療養費)
    Public Event evGet特別療養費データBy行Index(ByVal Index As Integer, ByRef o特別療養費データ As cデータ_特別療養費)
    Public Event evGet特別療養費データBy行Index終了時(ByVal Index As Integer, ByRef o特別療養費データ As cデータ_特別療養費)

    Public Overrides Function f_Make一行データ(Of T)(ByVal data As T) As FCLib.cComboData
        Dim R As FCLib.cComboData = Nothing
        RaiseEvent evRequest特別療養費_一行データ(R, TryCast(data, cデータ_特別療養費))
        Return R
    End Function

    Public Overrides Sub s_Click一覧リストの行(ByVal Index As Integer)
        Dim d As cデータ_特別療養費 = Nothing
        RaiseEvent evGet特別療養費データBy行Index(Index, d)
        Me.s_Data2Screen(d)
        RaiseEvent evGet特別療養費データBy行Index終了時(Index, d)
    End Sub
#End Region
End Class
