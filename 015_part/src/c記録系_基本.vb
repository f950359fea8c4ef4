''' <summary>
''' One row of a record-type list (経過記録-like screens). The flags are "1" or "0" as stored.
''' </summary>
Public Class c記録系_基本
    Implements IComparable
    Public 更新キー As String = ""
    Public FK_利用者 As String = ""
    Public 姓名 As String = ""
    Public Seq番号 As Integer
    Public 行番号 As Integer
    Public _表示用番号 As Integer
    Public IsUpdate As Boolean
    Public 年月日 As Date
    Public 時刻 As Date
    Public レコード作成情報 As Date
    Public レコード更新情報 As Date
    Public 区分 As String = ""
    Public 分類 As String = ""
    Public 場所 As String = ""
    Public 表題 As String = ""
    Public 内容 As String = ""
    Public 報告者 As String = ""
    Public 担当者1 As String = ""
    Public 担当者2 As String = ""
    Public サービス名称 As String = ""
    Public 表示区分 As String = ""
    Public 表示色 As String = ""
    Public Is入所 As String = ""
    Public Is短期 As String = ""
    Public Is通所 As String = ""
    Public 写真あり As String = ""
    Public 写真バイナリキー As String = ""
    Public 写真バイナリデータ As String = ""
    Public 情報公開 As String = ""
    Public 印刷オプション As String = ""
    Public 強調印字オプション As String = ""
    '■ FAX sheet
    Public 宛先_種類 As String = ""
    Public 宛先_内容 As String = ""
    Public 送信先 As String = ""
    Public 送信枚数 As String = ""
    Public TEL As String = ""
    Public FAX As String = ""

    ''' <summary>Rows sort by number (行番号) while m記録系_番号ソートフラグ is set (番号順), else by date and time (時刻昇順 / 降順).</summary>
    Public Function CompareTo(o As Object) As Integer Implements IComparable.CompareTo
        Dim other As c記録系_基本 = CType(o, c記録系_基本)
        If m記録系_番号ソートフラグ Then Return 行番号.CompareTo(other.行番号)
        Dim c As Integer = 年月日.Date.CompareTo(other.年月日.Date)
        Return If(c <> 0, c, 時刻.TimeOfDay.CompareTo(other.時刻.TimeOfDay))
    End Function
End Class
