''' <summary>
''' Names of the files a screen publishes: the configured name, then "_" and the date in the chosen form
''' (the form is kept in the settings as its number).
''' </summary>
Public Class cファイル名_共通
    Public Enum en_日付形式
        日付なし = 0
        年月日 = 1
        年_月_日 = 2
    End Enum

    ''' <summary>The form kept in the settings ("" or an unknown number is 日付なし).</summary>
    Public Shared Function IntTo_en_日付形式(ByVal i値 As String) As en_日付形式
        Dim n As Integer
        If Integer.TryParse(i値, n) AndAlso [Enum].IsDefined(GetType(en_日付形式), n) Then Return CType(n, en_日付形式)
        Return en_日付形式.日付なし
    End Function

    ''' <summary>e.g. 事業所日報_20240401 (年月日) or 事業所日報_2024-04-01 (年_月_日), then i拡張子.</summary>
    Public Shared Function Createファイル名_日付形式(ByVal iファイル名 As String, ByVal i日付 As Date, ByVal i形式 As en_日付形式, ByVal i拡張子 As String) As String
        Select Case i形式
            Case en_日付形式.年月日 : Return iファイル名 & "_" & i日付.ToString("yyyyMMdd") & i拡張子
            Case en_日付形式.年_月_日 : Return iファイル名 & "_" & i日付.ToString("yyyy-MM-dd") & i拡張子
        End Select
        Return iファイル名 & i拡張子
    End Function

    ''' <summary>As Createファイル名_日付形式, with the time (_HHmmss) after the date so that each publication keeps its own file.</summary>
    Public Shared Function Createファイル名_日付形式_時間付(ByVal iファイル名 As String, ByVal i日時 As Date, ByVal i形式 As en_日付形式, ByVal i拡張子 As String) As String
        Return Createファイル名_日付形式(iファイル名, i日時, i形式, "") & "_" & i日時.ToString("HHmmss") & i拡張子
    End Function
End Class
