''' <summary>
''' Data record for table T_請求管理_売上情報CSV, built on cデータ_基本, that holds a month, an output type, a
''' creation time, result text and raw CSV text, and reports its own runtime type.
''' </summary>
Public Class cデータ_TMS_DB格納用
    Inherits cデータ_基本

    Public 対象年月 As Integer
    Public 出力区分 As Integer
    Public 作成日時 As DateTime
    Public 実行結果 As String
    Public CSVデータ As String

#Region "テーブル情報"

    Public Shared ReadOnly Property _TBL名() As String
        Get
            Return "T_請求管理_売上情報CSV"
        End Get
    End Property

#End Region

    Public Overrides Function GetDataClassType() As System.Type
        Return Me.GetType()
    End Function

    Public Sub New(ByVal adoObj As FCLib.cAdo)
        MyBase.New(adoObj)
    End Sub

    Public Sub New()
    End Sub

End Class
