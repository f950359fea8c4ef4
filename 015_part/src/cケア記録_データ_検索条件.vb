''' <summary>
''' Search conditions of the care-record list, kept per staff member in an XML file (public fields
''' for the XmlSerializer).
''' </summary>
Public Class cケア記録_データ_検索条件
    Public Class 検索条件
        Public 職員番号 As String = ""
        Public 期間指定有 As Boolean
        Public 開始日 As Date
        Public 終了日 As Date
        Public キーワード As String = ""
        Public 報告者番号 As String = ""
        Public 経過記録表示 As Boolean
        Public 経過記録分類 As String = ""
        Public 経過記録分類リスト() As 経過記録条件
        Public 経過記録場所リスト() As 経過記録条件
        Public 分類(0) As コントロール情報
        Public 職種(0) As コントロール情報
        Public 連携記録_表示 As Boolean
        Public 連携記録_全て As Boolean
        Public 連携記録_リスト() As 連携記録条件
    End Class
    Public Class 職員一覧
        Public 職員() As 検索条件
    End Class
    Public Class 経過記録条件
        Public 名称 As String = ""
    End Class
    Public Class 連携記録条件
        Public ID As String = ""
        Public 名称 As String = ""
    End Class
    Public Class コントロール情報
        Public 選択 As Integer
        Public 名称 As String = ""
        Public メモありキャプション As String = ""
    End Class
End Class
