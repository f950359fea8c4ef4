' Plain record with no behavior; callers read and write every field directly, and nothing
' validates them.
Option Strict On
Option Explicit On

Friend Class C負担減額認定データ
    Friend FK_利用者 As String = ""
    Friend 制度 As String = ""
    Friend 制度_その他 As String = ""
    Friend 助成費の支給方法 As String = ""
    Friend 小数点以下の調整方法 As String = ""
    Friend 軽減額の算定方法 As String = ""
    ''' <summary>
    ''' Held as a string, so under Option Strict On callers must convert it explicitly before
    ''' arithmetic.
    ''' </summary>
    Friend 利用者負担割合_小数点付き As String = ""
    Friend 社福_食費のみ_軽減率 As Integer = 0
    Friend 社福_居住費のみ_軽減率 As Integer = 0
    ''' <summary>
    ''' Both period dates stay Date.MinValue until set.
    ''' </summary>
    Friend 有効期間_開始 As Date = Nothing
    Friend 有効期間_終了 As Date = Nothing
    Friend 特定負担限度額_食費 As Integer = 0
    Friend 特定負担限度額_ユニット型個室 As Integer = 0
    Friend 特定負担限度額_ユニット型準個室 As Integer = 0
    Friend 特定負担限度額_従来型個室 As Integer = 0
    Friend 特定負担限度額_多床室 As Integer = 0
    Friend 備考 As String = ""
    Friend 段階 As String = ""
End Class
