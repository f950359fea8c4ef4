''' <summary>
''' Residents' stays and outings in a period, per resident.
''' </summary>
Public Class cデータ_利用者_スケジュール情報
    ''' <summary>How the days of residence in a month are counted.</summary>
    Public Enum en居住日数計算方法
        最初の日から最終日までで途中不在でも関係なし
        正確に居住している日数
    End Enum

    ''' <summary>One resident's stay on a day: its kind, room and whether the resident is out.</summary>
    Public Class cスケジュール情報
        Public FK_利用者 As String = ""
        Public Is入所 As Boolean
        Public Is短期 As Boolean
        Public Is通所 As Boolean
        Public Is外泊 As Boolean
        Public Is個室 As Boolean
        Public Is多床室 As Boolean
        Public フロア情報 As String = ""
        Public ベッドの種類 As String = ""
    End Class
End Class
