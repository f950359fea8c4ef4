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
#Region "特別療養費マスター"
    ''' <summary>Columns of a master row "識別番号,単位数,算定単位,制約事項,名称" (行全体: the whole row).</summary>
    Public Enum en特別療養費マスター情報
        行全体 = -1
        識別番号 = 0
        単位数 = 1
        算定単位 = 2
        制約事項 = 3
        名称 = 4
    End Enum

    ''' <summary>
    ''' The official master of the special care fees, one row a fee. It is in no file of the project, so until it is
    ''' loaded every look-up finds nothing.
    ''' </summary>
    Public Shared 特別療養費マスター As New List(Of String)

    ''' <summary>The column iCol of the master row of fee number i識別番号; "" when the master has no such row.</summary>
    Public Shared Function Find特別療養費(ByVal i識別番号 As Integer, ByVal iCol As en特別療養費マスター情報) As String
        For Each row As String In 特別療養費マスター
            Dim a() As String = Split(row, ",")
            If FCLib.fc.ToInt(a(0), False) <> i識別番号 Then Continue For
            If iCol = en特別療養費マスター情報.行全体 Then Return row
            Return If(iCol < a.Length, a(iCol), "")
        Next
        Return ""
    End Function

    ''' <summary>One combo item a master row: "番号 名称", key 識別番号.</summary>
    Public Shared Function f_Make特別療養費コンボ_リスト() As List(Of FCLib.cComboData)
        Dim R As New List(Of FCLib.cComboData)
        For Each row As String In 特別療養費マスター
            Dim a() As String = Split(row, ",")
            R.Add(New FCLib.cComboData(a(0) & " " & a(a.Length - 1), a(0)))
        Next
        Return R
    End Function
#End Region
End Class
